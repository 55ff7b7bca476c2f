' Fills the first table of the main form's string data set with default parameter settings, one
' row per setting. Each row holds four text values: a group, a subgroup, a parameter name and a
' default value. The group and subgroup columns are filled only on the first row of each block and
' left empty below it, so a reader of the table must carry the last non-empty heading forward.
' Five feature flags on frmMain.ProductProperties choose, block by block, between real parameter
' names and rows named Reserved. Each pair of branches adds the same number of rows, so every
' later row keeps its position whatever the flags are. Rows are appended to whatever the table
' already holds, and the result is True on success or False on any exception.
Partial Module M_GC1200_R6

    ''' <summary>
    ''' Returns True after every row is added and False if anything throws. With no As clause the
    ''' declared result type is Object, here holding a Boolean. Tables(0) must exist and have at
    ''' least four columns that accept string values, or Rows.Add throws and the result is False.
    ''' Nothing clears the table first, so a second call appends a second full copy of the parameter
    ''' set after the first.
    ''' </summary>
    Public Function InitialiseDataTable_GC1200_R6()

        Try
            ' Only this exact device name text selects the SGC121 table name, and every other name
            ' gets the GC1200 one. The rows added below are the same whichever name is chosen.
            If frmMain.ProductProperties.DeviceName = "SGC121 (R1.0)" Then
                ' Renaming throws a DuplicateNameException if another table in the same data set
                ' already has this name. That lands in the Catch before any row has been added.
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_SGC121_R1"
            Else
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_GC1200_R6"
            End If

            ' Counting from zero on an empty table, this row is index 0. The Module group spans
            ' indices 0 to 27 whichever flags are set: 9 general and display rows, 4 communication
            ' rows and 15 exercise and cyclic rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' Every value is stored as text, so Enable/Disable words and digit strings such as
            ' "50" sit side by side in the same column.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")
            ' A new subgroup starts while the group column stays empty, so this row still belongs
            ' to the Module group opened at index 0.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' RS485
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                ' When RS485Support is zero, the four communication rows are named Reserved but
                ' keep the defaults None, 2, 9600 and None. The else branch gives the same values
                ' their real names. Both branches add exactly four rows (indices 9 to 12), so the
                ' exercise rows always start at index 13.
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

            'Exercise
            If (frmMain.ProductProperties.RTC.Equals(0)) Then
                ' When RTC is zero, two six-row exercise blocks and a three-row cyclic block are
                ' added under Reserved names. They hold the same defaults, in the same order, as
                ' the named rows in the else branch. Both branches add 15 rows, indices 13 to 27
                ' on an empty table.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")

                ' The second block repeats the Auto Exercise subgroup text on its first row. The
                ' two blocks therefore share one heading and differ only by position.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
            Else
                ' Exercise 1 and Exercise 2 get identical defaults, and only the number inside the
                ' parameter name separates them.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 1 Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Occurrence", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Start Day", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 On Duration", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Load Transfer Enable", "Enable")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 2 Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Occurrence", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Start Day", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 On Duration", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Load Transfer Enable", "Enable")

                ' The subgroup heading and the first parameter name are both Cyclic Mode. Genset
                ' Off Time and Genset On Time both default to 1.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Time", "1")
            End If

            'Input
            'Digital Input A
            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            ' Each digital input block is six rows in a fixed order: source, name, polarity,
            ' action, activation and activation delay. The Inputs group starts one row above at
            ' index 28 on an empty table. Inputs A to E repeat the pattern with only the letter
            ' changed, so input B starts at 34, C at 40, D at 46 and E at 52.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")

            'Digital Input B
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Digital Input B Source", "Not Used")
            ' Input B's block opens on the row above with its own subgroup heading and an empty
            ' group column, so it stays in the Inputs group.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Activation Delay (Sec)", "1")

            'Digital Input C
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Digital Input C Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Activation Delay (Sec)", "1")

            'Digital Input D
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Digital Input D Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Activation Delay (Sec)", "1")

            'Digital Input E
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Digital Input E Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation Delay (Sec)", "1")

            'Analog Input 1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Engine Temp Sensor Selection", "Engine temperature Sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")
            ' HWT Sensor opens a new subgroup within Analog Input 1's span. The shutdown threshold
            ' defaults to 30 and the warning threshold to 25, both stored as text.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "HWT Sensor", "HWT Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Shutdown threshold (Deg C)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning threshold (Deg C)", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' Ten R and T pairs follow as alternating rows, R1 then T1 up to R10 then T10. In the
            ' defaults R rises from 35 to 1000 while T falls from 125 to 25. Each point's two
            ' values sit on adjacent rows, and the point number appears only inside the name.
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

            'Analog Input 2 
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Fuel Sensor Selection", "Fuel Level sensor")
            ' Digital input H gets the same six-row block, in the same order as inputs A to E,
            ' nested inside Analog Input 2.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")
            ' Fuel Level Monitoring opens a subgroup with shutdown at 10 and notification at 15 by
            ' default. Tank capacity, theft alarm, open circuit and sensor reference rows follow
            ' before the value table.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' Fuel Sensor pairs run R1/L1 to R10/L10 as alternating rows. L goes 0, 10, 20 and so
            ' on up to 80, then jumps to 100 at the tenth point, while R rises from 14 to 184.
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

            'Analog Input 3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "LOP Resistive Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")

            ' LOP Sensor opens a subgroup inside Analog Input 3. It has shutdown and warning
            ' enables with thresholds 10 and 15, then an open circuit row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' LOP Resistive pairs run R1/V1 to R10/V10. Points 1 to 6 rise from 10/0 to 96/5, and
            ' points 7 to 10 repeat 96/5, so the last five points all hold the same value pair.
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

            'Analog Input 4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 4", "LOP Current Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay (Sec)", "1")

            ' These rows carry an empty subgroup column, so they stay under Analog Input 4 rather
            ' than opening a new subgroup. Warning and Open Ckt Alarm Action default to None here,
            ' where the other sensors default to Enable.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            ' LOP Curr Sensor pairs I1/O1 to I10/O10 use the same default numbers as the LOP
            ' Resistive pairs: 10/0 rising to 96/5, with points 7 to 10 repeating 96/5.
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

            'Output
            'Digital Output A
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Output A Source", "Disable")
            ' Polarity is always the second and last row of an output block, so output B's source
            ' row follows directly.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output A Polarity", "Active High")

            'Digital Output B
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Output B Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output B Polarity", "Active High")

            'Digital Output C
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Output C Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output C Polarity", "Active High")

            'Digital Output D
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Output D Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output D Polarity", "Active High")

            'Digital Output E
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Output E Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output E Polarity", "Active High")

            'Digital Output F
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Output F Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output F Polarity", "Active High")

            'Timers
            'Cranking
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            'General
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' MainsSensing is tested twice in this subgroup. Each test swaps one row name for
            ' Reserved and keeps the value, 2 here and 5 at the second test. The subgroup
            ' therefore always has 14 rows, and Generator starts at index 220.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            ' Deep Sleep Mode Delay, Sounder Alarm Time and Auto Exit Time default to 60 seconds,
            ' and Power Save Mode Delay above them to 30.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")

            'Parameters
            'Generator:
            'Alternator Config
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset AC System", "1 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Phase Reversal Detection", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")

            'Voltage Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "180")
            ' Warnings default to No, but their thresholds default to the same numbers as the
            ' shutdown thresholds: 180 for under-voltage and 260 for over-voltage.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold (volt)", "260")
            ' Frequency Monitoring repeats the voltage pattern with 45 Hz under and 55 Hz over.
            ' Both shutdowns are enabled by default and both warnings disabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "55")

            'Current monitoring
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                ' When CTLoad is zero, all 15 current and load rows are named Reserved but keep
                ' the same defaults as the named branch, from 200 through the final 10. Both
                ' branches add 6 rows under Current monitoring and 9 under Load Monitoring, so
                ' Mains begins at index 259 either way.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0.1")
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
                ' The defaults match the Reserved rows above in the same order. CT Correction
                ' Factor is stored as the text 0.1, with a decimal point.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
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


            'Mains:
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' When MainsSensing is zero, all 17 Mains rows are named Reserved, across Mains
                ' Config and the four monitoring subgroups. Both branches add 17 rows, so the
                ' Engine group begins at index 276 on an empty table.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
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
                ' Each branch writes the Mains group heading on its own first row, so the heading
                ' is present whichever branch runs.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Partial Healthy Phase", "Disable")
                ' Each monitoring subgroup has an enable row followed by a trip row and a return
                ' row. For under-voltage, trip 150 sits below return 180.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Under Voltage Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Over Voltage Monitoring Enable", "Enable")
                ' Over-voltage lists trip 280 before return 250, and over-frequency below lists
                ' trip 65 before return 60. The Reserved branch stores these two pairs in the
                ' opposite order, 250 then 280 and 60 then 65.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Under Frequency Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Over Frequency Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If

            'Engine:
            'Crank Disconnect
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            'Speed Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-point Frequency", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            'Battery Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            'Charging Alt Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            'Preheat
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            'Maintenance
            'Filter
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            If frmMain.ProductProperties.RTC.Equals(0) Then
                ' Without RTC the three date rows are named Reserved, and with it they are day,
                ' month and year. Both branches store empty text and add three rows, keeping
                ' Rotary Actuator at index 313.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If

            'Rotary Actuator
            'General
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' When GoverningMode is zero, every Rotary Actuator row is named Reserved but
                ' keeps the same default as the named branch. Both branches add 28 rows: 3
                ' General, 6 Engine Start Strategy, 10 Gen EGov Config, 8 Engine EGov
                ' Configuration and 1 Start / Stop Device Config. On an empty table the final row
                ' is index 340, for 341 rows in total.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")

                'Engine Start Strategy
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")

                'Gen EGov Config
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Reserved", "Isochronous")
                ' This Reserved row sits at the same offset as the Gen Droop row in the other
                ' branch. That row is itself renamed Reserved when CTLoad is zero.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")

                'Engine EGov Configuration
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")

                'Start / Stop Device Config
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
            Else
                ' The named branch writes the Rotary Actuator group heading on its own first row.
                ' PID, 4 and Clockwise match the Reserved defaults above.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")

                'Engine Start Strategy
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                ' Values follow row position rather than name. Initial Low-speed Delay holds
                ' Isochronous and Initial Low-speed holds Enable, matching the Reserved rows at
                ' the same offsets.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "60")

                'Gen EGov Config
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Gen Set Speed Selection", "Isochronous")
                ' Inside the governing branch, CTLoad chooses the name of a single row and leaves
                ' its value at 0. One row either way keeps Gen EGov Config at 10 rows.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Droop %", "0")
                End If

                ' The Gen and Engine EGov blocks carry the same eight defaults in the same order:
                ' target speed 1500, gains 25, 100 and 50, friction 100, trigger 1, and loading
                ' and unloading factors of 100.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Unloading Factor", "100")

                'Engine EGov Configuration
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Engine Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Unloading Factor", "100")

                'Start / Stop Device Config
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If
        Catch ex As Exception
            ' Any exception in the Try block lands here, such as a missing table, too few columns,
            ' a null object on the frmMain path or a duplicate table name. The exception is
            ' discarded, and rows added before the failure stay in the table, so a False result
            ' can leave a partly filled parameter set.
            InitialiseDataTable_GC1200_R6 = False
            Exit Function
        End Try
        ' Reached only when the Try block completes, because the Catch leaves through Exit
        ' Function. The caller then gets True.
        InitialiseDataTable_GC1200_R6 = True

    End Function

End Module
