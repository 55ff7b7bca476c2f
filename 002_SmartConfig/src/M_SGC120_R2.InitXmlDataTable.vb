' Builds the default parameter table for the SGC120 and SGC121 R2.0 devices by appending rows to
' the first table of frmMain.FileSavingDataSet, then reports success or failure as a Boolean. Each
' row holds four values: a top-level group, a sub-group, a parameter label and a default value.
' The two group fields are filled only on the first row of each block. Five capability flags read
' from frmMain.ProductProperties choose between named rows and rows labelled Reserved. A delimiter
' row separates the setting rows from a closing block of text captions.
Partial Module M_SGC120_R2

    ''' <summary>
    ''' Takes no arguments and works entirely through frmMain. It returns True once every row has
    ''' been appended and False if any step throws. The table must already exist at index 0 with at
    ''' least four columns, because each Rows.Add call passes four values and DataRowCollection.Add
    ''' throws when it is given more values than there are columns. Existing rows are not cleared,
    ''' so calling the function a second time appends a second full set after the first.
    ''' </summary>
    Public Function InitXmlDataTable_SGC120_R2() As Boolean

        ' The Try covers the rename and every Rows.Add call. The first exception stops appending
        ' at that row and jumps to the Catch, so the table is left with only the rows added before
        ' the failure.
        Try
            ' The device name is matched by exact string equality. SGC120 (R2.0) renames the table
            ' to ParameterSet_SGC120_R2 and SGC121 (R2.0) renames it to ParameterSet_SGC121_R2.
            ' Any other name leaves the table's current name unchanged, and the rows below are
            ' still added.
            If (frmMain.ProductProperties.DeviceName = "SGC120 (R2.0)") Then
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC120_R2"
            ElseIf (frmMain.ProductProperties.DeviceName = "SGC121 (R2.0)") Then
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC121_R2"
            End If

            ' Opens the Module group. The first column carries the group name only on this row,
            ' and the second column opens the General sub-group. The following rows leave both
            ' fields empty, so they read as members of the block that is open. Every value,
            ' numbers included, is passed as a string: for example, the contrast default is the
            ' text 50. Whether that value stays text or is converted depends on the DataType of
            ' the fourth column.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Power On Mode", "Stop")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language", "English")
            ' Display opens a new sub-group inside Module, so the first column is empty here and
            ' the second column is not.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' When RS485Support equals 0, four rows labelled Reserved are added. Any other value,
            ' not only 1, selects the named Modbus rows. Both branches add exactly four rows with
            ' the values None, 2, 9600 and None in that order. The table length therefore stays
            ' the same, and every later row keeps its index, whichever branch runs. A row added to
            ' or removed from one branch would shift all later rows for that flag value only.
            If (frmMain.ProductProperties.RS485Support.Equals(0)) Then
                ' Reserved rows keep the same values as the named rows, so the two branches differ
                ' only in the third-column label.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                ' Named branch: communication mode None, slave ID 2, 9600 baud and no parity,
                ' matching the Reserved values position by position.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If

            ' When RTC equals 0, twelve Reserved rows are added; otherwise two six-row exercise
            ' schedules are added. Both branches add twelve rows with the same value sequence. In
            ' the Reserved branch the Auto Exercise sub-group label sits on the first and seventh
            ' rows. This matches where the named branch opens Exercise 1 and Exercise 2, so the
            ' block boundaries also fall on the same rows.
            If (frmMain.ProductProperties.RTC.Equals(0)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            Else
                ' Each exercise block holds six rows in this order: enable, occurrence, start day,
                ' start time, on duration and load-transfer enable. The start time is stored as
                ' the four-character string 1200 and the duration as 5. Both schedules get
                ' identical defaults.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 1 Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Occurrence", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Start Day", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 On Duration", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Load Transfer Enable", "Enable")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 2 Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Occurrence", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Start Day", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 On Duration", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Load Transfer Enable", "Enable")
            End If

            ' Inputs begins with digital inputs A to E. Each is a fixed five-row block: source,
            ' polarity, action, activation, and activation delay in seconds. All five blocks have
            ' the same defaults (Not Used, Close To Activate, Shutdown, From Monitoring On, 1).
            ' Only the first row of each block names its sub-group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Digital Input B Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Digital Input C Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Digital Input D Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Digital Input E Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 1", "Engine Temp Sensor Selection", "Engine temperature Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")

            ' Coolant temperature curve: one fault action row, then ten pairs in which each R row
            ' comes directly before its T row. Resistance rises from 35 to 1000 while temperature
            ' falls from 125 to 25. For example, pair 4 is R4 93 with T4 90 and pair 5 is R5 120
            ' with T5 85. This gives a curve that decreases steadily as resistance grows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Coolant Temperature", "Engine Coolant Temp Circuit Fault Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R1", "35")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T1", "125")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R2", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T2", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R3", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T3", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R4", "93")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T4", "90")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R5", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T5", "85")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R6", "220")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T6", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R7", "458")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T7", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R8", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T8", "35")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R9", "850")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T9", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R10", "1000")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T10", "25")

            ' Analog input 2 uses the same pattern, a selection row followed by a digital input
            ' block, here for digital input H.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 2 ", "Fuel Sensor Selection", "Fuel Level sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")

            ' Fuel settings: the LFL notification threshold of 15 percent sits above the LFL
            ' shutdown threshold of 10 percent. Tank capacity is in litres, and the theft
            ' threshold is a rate in percent per hour with a default of 50.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' Fuel sensor curve: ten R/L pairs in which resistance rises from 14 to 184 and level
            ' rises from 0 to 100. For example, R5 110 maps to L5 40 and R6 139 maps to L6 50.
            ' Unlike the coolant curve, both columns increase together.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R1", "14")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R2", "22")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L2", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R3", "37")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L3", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R4", "74")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L4", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R5", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L5", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R6", "139")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L6", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R7", "159")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L7", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R8", "171")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L8", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R9", "174")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L9", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R10", "184")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L10", "100")

            ' Analog input 3 is paired with digital input F, so F appears after H in the table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 3", "LOP Resistive Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")

            ' Lube oil pressure resistive curve: one fault action row and ten R/V pairs. R rises
            ' through 10, 30, 48, 64, 80 and 96 while V rises from 0 to 5. Pairs 7 to 10 repeat
            ' the sixth pair's 96 and 5, so the defaults hold six distinct points.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Circuit Fault Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V10", "5")

            ' Analog input 4 carries digital input I, its own shutdown and warning settings, an
            ' open-circuit action, and a ten-pair I/O curve. The curve's default numbers copy the
            ' resistive curve above: 10 to 96 against 0 to 5, with pairs 7 to 10 repeating 96 and
            ' 5.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 4", "LOP Current Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay (Sec)", "1")
            ' These threshold rows stay inside the Analog Input 4 block because the second column
            ' remains empty. The shutdown threshold is 10 and the warning threshold 20, with the
            ' warning disabled (None) by default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O10", "5")

            ' Outputs: six digital outputs, A to F. Each is a two-row block of source and
            ' polarity, and every block defaults to Disable and Active High.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Output A Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output A Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Output B Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output B Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Output C Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output C Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Output D Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output D Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Output E Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output E Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Output F Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output F Polarity", "Active High")

            ' Timers opens with the Cranking sub-group, and the labels give every delay in
            ' seconds. The General sub-group that follows reuses the label already used under
            ' Module. A second-column label therefore identifies a block only together with its
            ' first-column group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")

            ' MainsSensing is tested at two separate points inside the timer list. Each test swaps
            ' one row between a Reserved label and a mains delay label that share the same value:
            ' 2 here and 5 below. Each test adds exactly one row either way, so the timers after
            ' it keep their positions.
            If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")

            ' Second mains-dependent timer. Both branches place it between Warm-Up Delay and
            ' Engine Cooling Time, with the value 5.
            If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' Power save and deep sleep delays default to 30 and 60 seconds, and they pair with
            ' the Enable and Disable mode rows under Module.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")

            ' Generator group: the alternator is present, with 4 poles and a single-phase default
            ' system. The minimum healthy levels are 200 volt and 50 Hz, and phase reversal
            ' detection and auto load transfer are disabled.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset AC System", "1 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Phase Reversal Detection", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")

            ' Voltage and frequency protections come in shutdown/warning pairs, each written as an
            ' enable row followed by a threshold row. Shutdowns default to Yes and warnings to No.
            ' Each warning threshold equals its shutdown threshold: 180 and 260 volt for under and
            ' over voltage, and 45 and 55 Hz for under and over frequency below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "180")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold (volt)", "260")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold(Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "55")

            ' When CTLoad equals 0, thirteen Reserved rows are added; otherwise the named current
            ' and load monitoring rows are added. Both branches add thirteen rows and open the
            ' Current monitoring and Load Monitoring sub-groups on their first and seventh rows.
            ' They carry the same values in order, including the text 0.1 and the text On Alt
            ' Output Cable.
            If (frmMain.ProductProperties.CTLoad.Equals(0)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0.1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Reserved", "40")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
            Else
                ' Named branch: CT ratio 200, and over-current at 120 Amp after 10 seconds. The
                ' load limits are relative to a 40 kW rating, so an overload threshold of 110
                ' percent of 40 kW corresponds to 44 kW.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            End If


            ' When MainsSensing equals 0, the whole Mains group is written as seventeen Reserved
            ' rows; otherwise it is written as seventeen named rows. Both branches put Mains in
            ' the first column of their first row, so the group opens whichever branch runs. In
            ' both, the sub-group boundaries fall on rows 1, 6, 9, 12 and 15 of the block.
            If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "150")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "180")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "250")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "280")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "20")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "30")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "65")
            Else
                ' Each mains limit has a trip value and a return value. For under voltage the trip
                ' is 150 and the return 180; for over voltage the trip is 280 and the return 250.
                ' Each return point lies inside its trip point, and frequency follows the same
                ' pattern with 20/30 and 65/60 Hz.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Partial Healthy Phase", "Disable")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Under Voltage Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Over Voltage Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Under Frequency Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Over Frequency Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If

            ' Engine group, starting with crank disconnect: three start attempts, then several
            ' disconnect conditions, each with its threshold. The conditions are the LOP sensor (4
            ' bar), the LLOP switch with a 4 second transient time, alternator frequency (20 Hz),
            ' engine speed (600 RPM) and charging alternator voltage (1).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            ' Speed monitoring defaults to alternator frequency as the source. The flywheel teeth
            ' and W-point rows both hold 110. Under-speed and over-speed thresholds are 700 and
            ' 1600 RPM, each with a 3 second delay, and gross over-speed is 100 percent.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "W-point Frequency", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' Battery limits give warnings below 9 volt or above 18 volt, each after 30 seconds.
            ' Charging alternator failure triggers a shutdown below 10 volt after 30 seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            ' The preheat timer defaults to 0 seconds. The coolant temperature limit is disabled,
            ' but its 60 degC value is still stored so the row exists either way.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temperature Limit", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temperature Limit (degC)", "60")

            ' ECU block: engine type None and source address 1, then read-from-ECU and
            ' command-to-ECU enables, all set to Disable. Five ECU alarm sources share one
            ' three-row layout of action, activation and activation delay: communication failure,
            ' amber, red, malfunction and protect. Each defaults to None, Never and 0.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Control Unit", "Engine Type", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source Address", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Target Speed", "500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Oil Pressure From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Coolant Temperature From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Run Hours From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Battery Voltage From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Preheat Command To ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Command To ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Command To ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Communication Failure Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Communication Failure Activation", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Communication Failure Activation Delay", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Amber Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Amber Activation", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Amber Activation Delay", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Red Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Red Activation", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Red Activation Delay", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Malfunction Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Malfunction Activation", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Malfunction Activation Delay", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Protect Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Protect Activation", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Protect Activation Delay", "0")

            ' The Engine group reuses the sub-group labels Lube Oil Pressure and Engine Coolant
            ' Temperature that already appear under Inputs. Here they hold protection thresholds,
            ' while the Inputs rows hold sensor curves. The LOP shutdown threshold of 20 sits
            ' below the warning threshold of 30, and both are disabled.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Shutdown", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown Threshold (bar)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning Threshold (bar)", "30")

            ' The coolant warning threshold of 25 sits below the shutdown threshold of 27, and
            ' both protections are disabled by default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Coolant Temperature", "Engine Coolant Temp Shutdown", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temp Shutdown Threshold", "27")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temp Warning", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temp Warning Threshold", "25")

            ' Maintenance has a single Filter sub-group: a Notification alarm action and a due
            ' value of 100 engine hours, followed by three date rows chosen by RTC.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' RTC is tested again with the same rule as the exercise block. A value of 0 gives
            ' three Reserved rows; any other value gives the day, month and year rows. Both
            ' branches add three rows whose value column is an empty string, not a number.
            If (frmMain.ProductProperties.RTC.Equals(0)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If

            ' When GoverningMode equals 0, the Rotary Actuator group is written as twenty Reserved
            ' rows; otherwise it is written as twenty named rows. In both, the sub-groups open on
            ' rows 1, 4, 10 and 20 of the block, and the values match position by position. For
            ' example, Cranking Steps is 50, Crank Sense Speed 1600 and Gen Target Speed 1500.
            If (frmMain.ProductProperties.GoverningMode.Equals(0)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")


                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Reserved", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PID On Time", "60")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Gen Set Speed Selection", "Isochronous")
                ' CTLoad is checked again inside the named actuator branch. With governing present
                ' but CTLoad 0, only the droop row is labelled Reserved. When GoverningMode is 0,
                ' that row is Reserved whatever CTLoad holds. Either way one row with value 0 is
                ' added, so the Gen EGov Config block stays at ten rows.
                If (frmMain.ProductProperties.CTLoad.Equals(0)) Then
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Droop %", "0")
                End If
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Target Speed", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Proportional Gain", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Integral Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Derivative Gain", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Friction Setoff", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Gain schedule trigger (%)", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Loading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Unloading Factor", "100")

                ' Running Steps is the only row of its sub-group and the last setting row before
                ' the delimiter.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If

            ' Delimiter row: the literal text |END| in the value column, with empty group fields.
            ' It sits after the last setting row and before the Strings group, so every row above
            ' it is a setting and every row below it is a caption. New settings belong above it
            ' and new captions below it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            ' Strings group: nine auxiliary input captions, A to I, each defaulting to Auxiliary
            ' Input followed by its letter. The profile name Profile 1 comes last.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

            ' Reached only when the rename and every Rows.Add call above completed without an
            ' exception.
            Return True

        Catch ex As Exception
            ' Any exception ends here and yields False, for example a missing table at index 0, a
            ' table with fewer than four columns, or ProductProperties being Nothing. Rows
            ' appended before the failure stay in the table because nothing removes them. The
            ' exception object is not used or logged.
            Return False
        End Try

    End Function

End Module
