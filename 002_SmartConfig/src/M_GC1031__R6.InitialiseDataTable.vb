' Builds this product's default configuration profile as rows of the first table in
' frmMain.DataSet_string, one row per parameter with its default value. One function adds the rows
' in a fixed order, section by section. It reads several capability flags on
' frmMain.ProductProperties to choose between named parameter rows and rows labelled "Reserved".
' The table is reached through frmMain, so it must already exist with its columns defined before
' the call. The function only adds rows and never clears them, and it reports success or failure
' through a Boolean result instead of letting an exception escape.
Partial Module M_GC1031__R6

    ''' <summary>
    ''' Returns True once every row has been added and False if any step throws. Each row carries
    ''' four values: top-level section, subgroup, parameter name and default value, all as text. A
    ''' section or subgroup cell is filled only on the row that opens it and left as an empty string
    ''' on the rows that follow, so the grouping depends on row order. Calling this twice on the
    ''' same table adds a second full set of rows.
    ''' </summary>
    Function InitialiseDataTable_GC1031_R6() As Boolean
        Try

            ' Renames table 0 to the product's file name before any row is added. If the data set
            ' has no tables, Tables(0) throws, the catch returns False and no rows are written.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName
            ' Opens the "Module" section and its "General" subgroup. Rows.Add with four values
            ' needs the table to have at least four columns. With fewer columns,
            ' DataRowCollection.Add throws an ArgumentException, which reaches the catch and gives
            ' False at this first row.
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' The remaining General rows hold power-on, sleep, histogram, alarm-clearing and
            ' language defaults as plain text such as "Stop", "Enable" and "English".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")

            ' "Display" opens a new subgroup inside "Module" because the first cell is empty while
            ' the second is filled. The contrast default is stored as the text "50", not as a
            ' number.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' Only an RS485Support value exactly equal to MaybeBoolean.False takes the placeholder
            ' branch, and any other value adds the named MODBUS rows. Both branches add four rows
            ' with the same defaults in the same order (None, 2, 9600, None). The rows that follow
            ' therefore sit at the same positions however the flag is set.
            If frmMain.ProductProperties.RS485Support.Equals(MaybeBoolean.False) Then
                ' Placeholder rows keep the "Communication" subgroup heading but replace every
                ' parameter name with "Reserved". Within the block they can be told apart only by
                ' position.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If

            ' The RTC flag chooses between the named auto-exercise schedule and thirteen
            ' "Reserved" rows. Both branches add thirteen rows with the same defaults in the same
            ' order, including a second "Auto Exercise" heading on the seventh row, so later rows
            ' keep their positions.
            If frmMain.ProductProperties.RTC.Equals(MaybeBoolean.False) Then

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20 min run")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Weekly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")

            Else
                ' The default schedule is disabled, set to a 20 min run, Weekly, on day 1,
                ' starting at 1200. The start time is stored as the digits "1200", not as a
                ' formatted time.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise Option", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Standard Cycle", "20 min run")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Weekly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event Day", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise Skip Enable", "Disable")
                ' The subgroup cell repeats "Auto Exercise" here instead of being left empty, so
                ' this row opens the same subgroup a second time. The two dated events that follow
                ' each take a month, a day and a start time, with defaults January, 1 and 1200.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "45 min Burn Off", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Month", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Day", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Month", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Day", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Start Time", "1200")
            End If


            ' Opens the "Inputs" section. Digital inputs A to E each get six rows in the same
            ' order: source, name, polarity, action, activation and activation delay. The blocks
            ' differ only in their letter, so each letter spans six rows in a row, and input C,
            ' for example, starts twelve rows after input A.
            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Digital Input B Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Digital Input C Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Digital Input D Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Digital Input E Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation Delay (Sec)", "1")

            ' Each analog-input subgroup starts with a sensor-selection row and then carries a
            ' full six-row digital-input block. Analog Input 1 carries letter G, 2 carries H, 3
            ' carries F and 4 carries I, so the letters do not follow the analog input numbers in
            ' alphabetical order.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Engine Temp Sensor selection", "Engine temperature Sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' Holds the engine temperature curve as ten R/T pairs on alternating rows, R1 then T1
            ' through R10 then T10, so point n sits at rows 2n-1 and 2n of the curve. R rises from
            ' 35 to 1000 while T falls from 125 to 25; for example, point 4 pairs R4 93 with T4
            ' 90.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R1", "35")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T1", "125")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R2", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T2", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R3", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T3", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R4", "93")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T4", "90")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R5", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T5", "85")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R6", "220")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T6", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R7", "458")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T7", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R8", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T8", "35")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R9", "850")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T9", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T10", "25")

            ' Analog Input 2 follows the same layout as Analog Input 1: a selection row defaulting
            ' to the fuel level sensor, then the six rows of digital input H.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Fuel Sensor selection", "Fuel Level sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")
            ' "Fuel Level Monitoring" is its own subgroup within "Inputs". The default shutdown
            ' threshold is 10 percent and the notification threshold sits above it at 15 percent,
            ' with a 50 litre tank and a theft threshold of 50 percent per hour.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' Holds the fuel curve as ten R/L pairs, R before L, as in the temperature curve. R
            ' rises from 14 to 184 as L rises from 0 to 100; for example, point 5 pairs R5 110
            ' with L5 40.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R1", "14")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R2", "22")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L2", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R3", "37")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L3", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R4", "74")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L4", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R5", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L5", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R6", "139")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L6", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R7", "159")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L7", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R8", "171")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L8", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R9", "174")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L9", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R10", "184")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L10", "100")

            ' Analog Input 3 defaults its sensor selection to "Not Used" and carries the six rows
            ' of digital input F.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "LOP Resistive Sensor selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")
            ' The "LOP Sensor" subgroup enables both shutdown and warning by default, with
            ' thresholds stored as "10" and "15" under names that give bar as the unit.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' Holds the resistive oil-pressure curve as ten R/V pairs. The defaults climb from R1
            ' 10 with V1 0 to R6 96 with V6 5, and points 7 to 10 repeat the pair 96 and 5
            ' exactly.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V6", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V10", "5")

            ' Analog Input 4 also starts as "Not Used" and carries the six rows of digital input
            ' I.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 4", "LOP Current Sensor selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay(Sec)", "1")

            ' These shutdown, warning and open-circuit rows have no subgroup heading of their own,
            ' so by position they belong to "Analog Input 4". Shutdown is enabled at 10, and
            ' warning is off with a threshold of 20.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")

            ' Holds the current-sensor curve as ten I/O pairs whose default numbers copy the
            ' resistive curve pair for pair. The pairs are 10/0, 30/1, 48/2, 64/3 and 80/4, then
            ' 96/5 for points 6 to 10.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O6", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O10", "5")


            ' Opens the "Outputs" section. Digital outputs A to F get two rows each, source then
            ' polarity, all defaulting to Disable and Active High.
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Output A Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output A Polarity", "Active High")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Output B Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output B Polarity", "Active High")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Output C Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output C Polarity", "Active High")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Output D Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output D Polarity", "Active High")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Output E Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output E Polarity", "Active High")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Output F Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output F Polarity", "Active High")

            ' Opens the "Timers" section. The "Cranking" subgroup holds four crank and start-delay
            ' times, each 5 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' The General timer subgroup mixes mains-dependent rows with fixed ones. Each
            ' MainsSensing check below adds exactly one row either way, with the same default, so
            ' the timers after it keep their positions.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")

            ' Only MaybeBoolean.False gives the "Reserved" name here. The default "2" is the same
            ' in both branches.
            If frmMain.ProductProperties.MainsSensing.Equals(MaybeBoolean.False) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")

            ' The second mains check follows the same rule, with "5" as the default on both sides.
            If frmMain.ProductProperties.MainsSensing.Equals(MaybeBoolean.False) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If


            ' The remaining timers are fixed. Most default to 5 seconds, the power save delay is
            ' 30, and the LIM ramp, sounder and auto-exit times are each 60.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LIM Ramp Time (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")

            ' Opens the "Generator" section. Alternator defaults describe a 1 phase, 4 pole
            ' machine at a nominal 230 volt and 50 Hz, with minimum healthy levels of 200 volt and
            ' 50 Hz.
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Phase Reversal Detection", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Nominal Voltage (volt)", "230")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Nominal Frequency (Hz)", "50")

            ' Voltage shutdown is enabled at 180 volt under and 260 volt over. The warnings are
            ' off, with thresholds equal to the shutdown values. Enable rows here store Yes or No,
            ' while most other sections store Enable or Disable.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold (volt)", "260")

            ' Frequency shutdown is enabled at 45 Hz under and 55 Hz over. The warnings are No,
            ' with the same thresholds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "55")

            ' When CTLoad is False, this adds fourteen "Reserved" rows: five under "Current
            ' monitoring" and nine under "Load Monitoring". The named branch adds the same
            ' fourteen rows with the same defaults in the same order, so the mains rows that
            ' follow keep their positions.
            If frmMain.ProductProperties.CTLoad.Equals(MaybeBoolean.False) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Reserved", "40")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "110")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
            Else
                ' The current defaults are a CT ratio of 200 and an over-current shutdown at 120
                ' amp after 10 seconds.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

                ' The load defaults are a 40 kW rating and an over-load shutdown at 110 percent
                ' after 30 seconds. Unbalanced-load shutdown is set at 10 percent after 10
                ' seconds.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")
            End If

            ' When MainsSensing is False, the whole "Mains" section is written as sixteen
            ' "Reserved" rows under the usual subgroup headings. The named branch also adds
            ' sixteen rows, grouped four, three, three, three, three, so the "Engine" section
            ' starts at the same position either way.
            If frmMain.ProductProperties.MainsSensing.Equals(MaybeBoolean.False) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "180")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "250")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "280")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "30")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "65")
            Else
                ' The named mains defaults set under-voltage trip at 150 volt and return at 180,
                ' and over-voltage trip at 280 and return at 250. Both return values lie between
                ' the two trips. Frequency uses 20 trip and 30 return under, and 65 trip and 60
                ' return over.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Under Voltage Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Over Voltage Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Under Frequency Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Over Frequency Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If


            ' Opens the "Engine" section. Crank disconnect defaults to 3 start attempts, with
            ' disconnect at 4 bar on the oil pressure sensor, at 20 Hz alternator frequency or at
            ' 600 RPM.
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")

            ' Speed is taken from alternator frequency, with 110 flywheel teeth. Under-speed is
            ' set at 700 RPM and over-speed at 1600 RPM, each after 3 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' Battery defaults give a warning below 9 volt and above 18 volt, each after 30
            ' seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            ' Opens the "Maintenance" section with a single "Filter" subgroup. Its alarm is a
            ' notification due at 100 engine hours.
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")

            ' RTC decides only the names of the three due-date rows. Both branches add three rows,
            ' and all of them have empty default values.
            If frmMain.ProductProperties.RTC.Equals(MaybeBoolean.False) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If

            ' GoverningMode chooses the layout of the final "Rotary Actuator" section, and its two
            ' branches differ in length. The False branch adds 28 "Reserved" rows in five
            ' subgroups, including "Engine EGov Configuration". The other branch adds 25 named
            ' rows in four subgroups, with eleven rows under "Engine Start Strategy" instead of
            ' six and no engine governor subgroup. Because these are the last rows, the difference
            ' changes only the table's total row count.
            If frmMain.ProductProperties.GoverningMode.Equals(MaybeBoolean.False) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
            Else
                ' The named actuator defaults are PID application, speed 4 and a clockwise
                ' direction towards stop.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "60")
                ' The LIM gains default to P 150, I 100 and D 0. Cold sweep is enabled, with a 70
                ' degree angle.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LIM P Gain", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LIM I Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LIM D Gain", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cold Sweep Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cold Sweep Angle (deg)", "70")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
                ' The CTLoad flag is read again inside the governing branch. Either way exactly
                ' one row is added with default "0" and only its name changes, so the gain rows
                ' below stay in place.
                If frmMain.ProductProperties.CTLoad.Equals(MaybeBoolean.False) Then
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Droop %", "0")
                End If
                ' The generator governor defaults are a 1500 target speed with proportional,
                ' integral and derivative gains of 25, 100 and 50. The friction, loading and
                ' unloading factors are each 100.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

                ' This is the last row added. "Start / Stop Device Config" holds one row in both
                ' branches, with a default of 100.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If

            ' Reached only when every Rows.Add above has succeeded.
            Return True

        Catch ex As Exception
            ' The exception is discarded, so callers learn only that initialisation failed, not
            ' which row or why. Rows added before the failure stay in the table, and the table
            ' keeps its new name.
            Return False
        End Try
    End Function
End Module
