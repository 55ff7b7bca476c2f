Partial Module M_GC1100_R6
    ''' <summary>
    ''' Appends this controller's default parameter rows to the first table of
    ''' frmMain.FileSavingDataSet, and names that table after the device variant. Every row is a
    ''' four-value array of group, section, parameter name and default value. New Object(3) gives
    ''' four slots because Visual Basic takes the upper bound, not the length. The table is not
    ''' cleared first, so it must be empty on entry. Otherwise a second call leaves two copies of
    ''' every row.
    ''' </summary>
    Public Function InitXmlDataTable_GC1100_R6() As Boolean
        ' The whole build runs inside one Try, the renaming included, so a failure in Tables(0) or
        ' in any Rows.Add reaches the caller only as the Boolean result. On an empty table, a full
        ' run adds 342 rows at indices 0 to 341, whichever feature flags are set and whichever
        ' device name is given. The row indices quoted in the comments below are counted from that
        ' empty start.
        Try
            ' Only this exact device name selects the SGC120 table name; every other device name
            ' gets the GC1100_R6 name. The rows added afterwards are the same for both names. Only
            ' the feature flags in ProductProperties change them.
            If frmMain.ProductProperties.DeviceName = "SGC120 (R1.0)" Then
                ' The test needs the whole device name, including the revision text in
                ' parentheses. A name that differs in any other way, for example by an extra space
                ' or a different revision, takes the Else branch and gets the GC1100_R6 table
                ' name.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC120_R1"
            Else
                ' Renaming happens before any row is added. If another table in the same DataSet
                ' already has this name, the DataSet rejects the rename with an exception. The
                ' Catch then returns False while the table is still empty.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC1100_R6"
            End If

            ' Only the first row of each group and section carries its label. The rows after it
            ' leave those fields empty, so the section a setting belongs to is decided purely by
            ' row order. Moving a row moves it into whatever section precedes it. These first six
            ' rows carry no group or section at all.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Power On Mode", "Stop"})
            ' On an empty table these six ungrouped rows take indices 0 to 5. Power On Mode is
            ' index 0, this lamp test row index 1, and Language index 5.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Power On Lamp Test", "Enable"})
            ' Deep Sleep Mode starts disabled here. Its timing row, Deep Sleep Mode Delay (sec)
            ' with 60, is added much later in the Timers group at index 207, so the switch and its
            ' delay are far apart in the table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Deep Sleep Mode", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Load Histogram", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Auto-clear Warning Alarm", "Enable"})
            ' Language takes a text choice rather than Enable or Disable. Every default in this
            ' method is handed to Rows.Add as a String, so numeric settings further down, such as
            ' "50" or "9600", are strings too.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Language", "English"})

            '1 - Display
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Display", "Display Contrast (%)", "50"})
            ' Power Save Mode is index 7, directly after Display Contrast at index 6. Its delay
            ' row, Power Save Mode Delay (sec) with 30, sits in the Timers group at index 205.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Power Save Mode", "Enable"})

            'Communication
            If frmMain.ProductProperties.RS485Support.Equals(EnumFeatureSupport.No) Then
                ' When RS485 is not supported, the same four rows are still added. They are named
                ' "Reserved" but keep the normal defaults (None, 2, 9600, None). Both branches add
                ' the same number of rows in the same order, so every later row sits at the same
                ' position whichever branch runs. Any change to one branch has to keep the row
                ' counts of both branches equal.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Communication", "Reserved", "None"})
                ' In this reserved branch the four Communication rows still take indices 8 to 11.
                ' Only the name column separates them from the named rows of the other branch.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "2"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "9600"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "None"})
            Else
                ' Any RS485Support value other than EnumFeatureSupport.No lands here, not only an
                ' explicit Yes. Communication Mode defaults to None, yet the slave ID, baud rate
                ' and parity rows below it are still stored with their values.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Communication", "Communication Mode", "None"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "MODBUS Slave ID", "2"})
                ' The baud rate is kept as the text "9600", not as a number, like the other
                ' numeric defaults.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "MODBUS Baudrate", "9600"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Parity Bit", "None"})
            End If


            'Auto Exercise
            If frmMain.ProductProperties.RTC.Equals(EnumFeatureSupport.No) Then
                ' Without an RTC, the scheduling rows are still written as 15 "Reserved" rows: two
                ' blocks of six for the two exercises and three for cyclic mode. These match the
                ' 15 rows of the Else branch one for one, with the same default values, so the row
                ' count does not depend on the RTC flag.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Auto Exercise", "Reserved", "Enable"})
                ' The reserved exercise rows keep the first block's shape: enable, occurrence,
                ' start day, start time, duration and load transfer. Only the names are replaced.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "Monthly"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "Monday"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "1200"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "5"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "Enable"})

                ' This second reserved block repeats the first block's six values exactly,
                ' matching Exercise 2 in the Else branch, whose defaults equal those of Exercise
                ' 1.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Auto Exercise", "Reserved", "Enable"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "Monthly"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "Monday"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "1200"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "5"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "Enable"})

                ' Cyclic Mode keeps its own section label even here, so by the row-order rule its
                ' three reserved rows form a separate section at indices 24 to 26 rather than
                ' extending Auto Exercise.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Cyclic Mode", "Reserved", "Enable"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "1"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "1"})
            Else
                ' With an RTC present, the first exercise block takes indices 12 to 17 on an empty
                ' table. It defaults to enabled, Monthly, Monday, "1200", a duration of 5 and load
                ' transfer enabled.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Auto Exercise", "Exercise 1 Enable", "Enable"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Exercise 1 Occurrence", "Monthly"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Exercise 1 Start Day", "Monday"})
                ' The start time is the four-character text "1200", with no separator between its
                ' digits.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Exercise 1 Start Time", "1200"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Exercise 1 On Duration", "5"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Exercise 1 Load Transfer Enable", "Enable"})

                ' The second exercise repeats the label "Auto Exercise" instead of leaving it
                ' empty. By the row-order rule the two exercises are therefore two consecutive
                ' sections with the same label, the second at indices 18 to 23.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Auto Exercise", "Exercise 2 Enable", "Enable"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Exercise 2 Occurrence", "Monthly"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Exercise 2 Start Day", "Monday"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Exercise 2 Start Time", "1200"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Exercise 2 On Duration", "5"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Exercise 2 Load Transfer Enable", "Enable"})

                ' Here the section label and the first parameter name are both "Cyclic Mode". Off
                ' and On times both default to 1.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Cyclic Mode", "Cyclic Mode", "Enable"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Genset Off Time", "1"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Genset On Time", "1"})
            End If

            'Inputs
            '4 - Digital Input A
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"Inputs", "Digital Input A", "Digital Input A Source", "Not Used"})
            ' The group label "Inputs" appears only on the first row of block A. Blocks B to E and
            ' the four analog input sections after them inherit it by row order. Block A takes
            ' indices 27 to 31.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input A Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input A Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input A Activation", "From Monitoring On"})
            ' Each of blocks A to E has the same five rows and the same defaults: Not Used, Close
            ' To Activate, Shutdown, From Monitoring On and a delay of 1 second. Changing one
            ' default therefore usually means editing five places.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input A Activation Delay (Sec)", "1"})

            '5 - Digital Input B
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Digital Input B", "Digital Input B Source", "Not Used"})
            ' Block B starts at index 32. Each later letter starts five rows after the one before,
            ' so C is at 37, D at 42 and E at 47.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input B Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input B Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input B Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input B Activation Delay (Sec)", "1"})

            '6 - Digital Input C
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Digital Input C", "Digital Input C Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input C Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input C Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input C Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input C Activation Delay (Sec)", "1"})

            '7 - Digital Input D
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Digital Input D", "Digital Input D Source", "Not Used"})
            ' Block D is index 42 only while every row above stays in place. Inserting or removing
            ' a row anywhere earlier shifts this row and every later one by one.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input D Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input D Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input D Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input D Activation Delay (Sec)", "1"})

            '8 - Digital Input E
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Digital Input E", "Digital Input E Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input E Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input E Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input E Activation", "From Monitoring On"})
            ' Block E ends at index 51. Analog Input 1 starts right after it at index 52.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input E Activation Delay (Sec)", "1"})

            '9 - Analog Input 1
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Analog Input 1", "Engine Temp Sensor Selection", "Engine temperature Sensor"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input G Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input G Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input G Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input G Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input G Activation Delay (Sec)", "1"})

            ' HWT Sensor opens a new section. By the row-order rule, the rows from here to Engine
            ' Temp T10 fall under HWT Sensor, not Analog Input 1, even though their names refer to
            ' engine temperature.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "HWT Sensor", "HWT Shutdown", "Enable"})
            ' The shutdown threshold of 30 Deg C is above the warning threshold of 25. A rising
            ' reading therefore crosses the warning level before the shutdown level.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "HWT Shutdown threshold (Deg C)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "HWT Warning", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "HWT Warning threshold (Deg C)", "25"})
            ' This is the last setting before the curve. On an empty table the twenty curve rows
            ' follow at indices 63 to 82.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp Circuit Open Alarm", "Enable"})
            ' The engine temperature curve has ten R/T pairs. Resistance rises while temperature
            ' falls, from R1 = 35 with T1 = 125 to R10 = 1000 with T10 = 25; for example, R5 = 120
            ' gives T5 = 85. In the defaults, R increases and T decreases from point 1 to point
            ' 10.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp R1", "35"})
            ' Each curve point is two rows, R before T. Point n sits 2n−2 and 2n−1 rows after R1;
            ' for example, R5 is 8 rows and T5 is 9 rows after R1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp T1", "125"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp R2", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp T2", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp R3", "70"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp T3", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp R4", "93"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp T4", "90"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp R5", "120"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp T5", "85"})
            ' The default curve is far from linear. From R1 to R2, a rise of 15 in R drops T by 15
            ' degrees (125 to 110). From R5 to R6, a rise of 100 in R drops it by only 20 (85 to
            ' 65).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp R6", "220"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp T6", "65"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp R7", "458"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp T7", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp R8", "700"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp T8", "35"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp R9", "850"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp T9", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp R10", "1000"})
            ' T9 = 30 and T10 = 25 are the lowest tabled temperatures, and they equal the HWT
            ' shutdown and warning thresholds set above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temp T10", "25"})

            '10 - Analog Input 2 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Analog Input 2 ", "Fuel Sensor Selection", "Fuel Level sensor"})
            ' Analog Input 2 begins at index 83 on an empty table with its sensor selection row.
            ' Digital input H follows at indices 84 to 88.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input H Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input H Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input H Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input H Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input H Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable"})
            ' The fuel section holds nine settings before its curve, at indices 89 to 97. The
            ' shutdown threshold of 10 % is below the notification threshold of 15 %, so a falling
            ' level reaches the notification first.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LFL Shutdown threshold (%)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LFL Notification", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LFL Notification threshold (%)", "15"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Tank Capacity(Ltr)", "50"})
            ' Fuel Theft Alarm is enabled by default. The Fuel Lvl Open Circuit Alarm two rows
            ' down is enabled as well.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Theft Alarm", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Theft Threshold (%/Hr)", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Lvl Open Circuit Alarm", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor Reference", "Engine Body"})
            ' The fuel level curve has ten R/L pairs. L steps 0, 10, 20 … 100 while R rises from
            ' 14 to 184; for example, R4 = 74 gives L4 = 30 and R7 = 159 gives L7 = 60.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor R1", "14"})
            ' The fuel curve takes indices 98 to 117, R before L for each of the ten points.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor L1", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor R2", "22"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor L2", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor R3", "37"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor L3", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor R4", "74"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor L4", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor R5", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor L5", "40"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor R6", "139"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor L6", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor R7", "159"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor L7", "60"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor R8", "171"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor L8", "70"})
            ' The curve is much steeper near the top. From R8 = 171 to R9 = 174, a rise of only 3
            ' in R covers the same 10-step in L that needs a rise of 8 between R1 = 14 and R2 =
            ' 22.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor R9", "174"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor L9", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor R10", "184"})
            ' L10 = 100 is the last fuel curve row. Analog Input 3 starts at index 118 right after
            ' it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Fuel Sensor L10", "100"})

            '11 - Analog Input 3
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Analog Input 3", "LOP Resistive Sensor Selection", "Not Used"})
            ' Digital input F sits here under Analog Input 3, after G and H under inputs 1 and 2.
            ' Its five rows take indices 119 to 123.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input F Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input F Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input F Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input F Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input F Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "LOP Sensor", "LOP Shutdown", "Enable"})
            ' The LOP Sensor section takes indices 124 to 128. The shutdown threshold of 10 bar is
            ' below the warning threshold of 15 bar, so a falling reading passes 15 before 10.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Shutdown threshold (bar)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Warning", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Warning threshold (bar)", "15"})
            ' The HWT and fuel open-circuit rows default to Enable, but this open-circuit row's
            ' default value is empty.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Open circuit alarm", ""})
            ' The LOP resistive curve has R/V pairs that rise together up to R6 = 96 with V6 = 5.
            ' Points 6 to 10 all repeat 96 and 5, so the default curve is flat from the sixth
            ' point on.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive R1", "10"})
            ' The resistive curve takes indices 129 to 148. R runs 10, 30, 48, 64, 80, 96 for V 0
            ' to 5. From point 3 onward each unit of V adds 16 to R, after steps of 20 and 18 for
            ' the first two.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive V1", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive R2", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive V2", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive R3", "48"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive V3", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive R4", "64"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive V4", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive R5", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive V5", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive R6", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive V6", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive R7", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive V7", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive R8", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive V8", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive R9", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive V9", "5"})
            ' Points 7 to 10 copy point 6 exactly. Changing the flat end of the curve means
            ' editing all five pairs from R6 to V10.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive R10", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Resistive V10", "5"})

            '12 - Analog Input 4
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Analog Input 4", "LOP Current Sensor Selection", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input I Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input I Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input I Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input I Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Digital Input I Activation Delay (Sec)", "1"})
            ' These rows use generic names with no LOP prefix. They take their meaning only from
            ' their place under Analog Input 4.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Shutdown", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Shutdown Threshold", "10"})
            ' The warning defaults to None here, while the LOP Sensor section above uses Enable
            ' for its warning. The warning threshold of 20 sits above the shutdown threshold of
            ' 10.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Warning", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Warning Threshold", "20"})
            ' The open-circuit action defaults to None, whereas the matching row of the resistive
            ' LOP section above has an empty value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Open Ckt Alarm Action", "None"})
            ' The current sensor curve reuses the resistive curve's numbers pair for pair. It runs
            ' from I1 = 10 with O1 = 0 up to 96 with 5, and repeats that last pair from point 6 to
            ' point 10.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor I1", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor O1", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor I2", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor O2", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor I3", "48"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor O3", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor I4", "64"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor O4", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor I5", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor O5", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor I6", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor O6", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor I7", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor O7", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor I8", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor O8", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor I9", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor O9", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor I10", "96"})
            ' O10 = 5 is the last row of the Inputs group. Outputs start right after it at index
            ' 180.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LOP Curr Sensor O10", "5"})

            'Outputs
            '13 - Digital Output A
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"Outputs", "Digital Output A", "Output A Source", "Disable"})
            ' The group label "Outputs" sits only on block A's first row. Each of the six blocks A
            ' to F has two rows, source Disable and polarity Active High.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Output A Polarity", "Active High"})

            '14 - Digital Output B
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Digital Output B", "Output B Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Output B Polarity", "Active High"})

            '15 - Digital Output C
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Digital Output C", "Output C Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Output C Polarity", "Active High"})

            '16 - Digital Output D
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Digital Output D", "Output D Source", "Disable"})
            ' Block D starts at index 186, that is 180 plus three blocks of two rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Output D Polarity", "Active High"})

            '17 - Digital Output E
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Digital Output E", "Output E Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Output E Polarity", "Active High"})

            '18 - Digital Output F
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Digital Output F", "Output F Source", "Disable"})
            ' Block F, at indices 190 and 191, is the last output block. The Timers group starts
            ' directly after it at index 192.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Output F Polarity", "Active High"})

            'Timers
            '19 - Cranking
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"Timers", "Cranking", "Crank Hold Time (sec)", "5"})
            ' Crank Hold and Crank Rest are both 5 s, at indices 192 and 193 under the Cranking
            ' section.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Crank Rest Time (sec)", "5"})

            'General
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Manual Start Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Auto Start Delay (sec)", "5"})
            ' The General label first appears on this third timer row, at index 196. By the
            ' row-order rule, Manual Start Delay and Auto Start Delay above therefore still belong
            ' to the Cranking section that began at index 192.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "General", "Safety Monitoring Delay (sec)", "10"})
            ' Mains Detect Delay here and Return To Mains Delay a few rows down each become a
            ' single "Reserved" row with the same default when mains sensing is absent. The timer
            ' section therefore has the same length with or without mains sensing.
            If frmMain.ProductProperties.MainsSensing.Equals(EnumFeatureSupport.No) Then
                ' This reserved row holds index 197, the same slot that Mains Detect Delay takes
                ' when mains sensing is present.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "2"})
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Mains Detect Delay (sec)", "2"})
            End If
            ' Alternator Detect Delay of 3 s sits at index 198, between the two rows that depend
            ' on mains sensing at 197 and 200.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Alternator Detect Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Warm-Up Delay (sec)", "5"})
            ' The same MainsSensing test as for Mains Detect Delay chooses the row added here.
            ' Whichever name it gets, that row lands at index 200.
            If frmMain.ProductProperties.MainsSensing.Equals(EnumFeatureSupport.No) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "5"})
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Return To Mains Delay (sec)", "5"})
            End If
            ' Engine Cooling Time through Auto Exit Time do not depend on any flag and take
            ' indices 201 to 209.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Cooling Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Stop Action Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Additional Stopping Time(sec)", "5"})
            ' Load Transfer Delay is 5 s. Auto Load Transfer, in the Generator section below,
            ' defaults to Disable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Load Transfer Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Power Save Mode Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Screen Changeover Time (sec)", "5"})
            ' Deep Sleep Mode Delay is 60 s at index 207, twice the 30 s of Power Save Mode Delay
            ' two rows above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Deep Sleep Mode Delay (sec)", "60"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Sounder Alarm Time (sec)", "60"})
            ' Auto Exit Time is the last timer row, at index 209. The Generator group starts at
            ' index 210.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Auto Exit Time (sec)", "60"})

            'Generator
            ' 20 - Alternator Config
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"Generator", "Alternator Config", "Alternator Present", "Yes"})
            ' With 4 poles and the 50 Hz minimum healthy frequency, synchronous speed is 120 × 50
            ' / 4 = 1500 RPM. This agrees with the Gen Target Speed and Engine Target Speed
            ' defaults of 1500 further down. Changing the pole count without those speeds breaks
            ' that agreement.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Number of Poles", "4"})
            ' The genset system defaults to 1 Phase, while the mains configuration further down
            ' defaults to 3 Phase. The two are stored as separate settings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Genset AC System", "1 Phase"})
            ' The healthy values sit inside the shutdown limits set below. For voltage: 180 < 200
            ' < 260 volt. For frequency: 45 < 50 < 55 Hz.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Min Healthy Voltage (volt)", "200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Min Healthy Frequency (Hz)", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Genset Phase Reversal Detection", "Disable"})
            ' Phase reversal detection is disabled, and its action defaults to None.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Genset Phase Reversal Action", "None"})
            ' Auto Load Transfer closes the Alternator Config section. The section takes indices
            ' 210 to 217, and Voltage Monitoring starts at 218.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Auto Load Transfer", "Disable"})

            ' 20.1 - Genset Config - Voltage Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Yes"})
            ' Each warning threshold defaults to the same value as its shutdown threshold, and
            ' each warning is off ("No"). By default only the shutdowns act at these limits.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Under Voltage Shutdown Threshold (volt)", "180"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Under Voltage Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Under Voltage Warning Threshold (volt)", "180"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over Voltage Shutdown Enable", "Yes"})
            ' The over-voltage block repeats the under-voltage shape of four rows (enable,
            ' threshold, warning enable, warning threshold) at indices 222 to 225.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over Voltage Shutdown Threshold (volt)", "260"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over Voltage Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over Voltage Warning Threshold (volt)", "260"})

            ' 20.2 - Genset Config - Frequency Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Yes"})
            ' Frequency Monitoring takes indices 226 to 233, again in two blocks of four rows,
            ' under then over.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Under Frequency Shutdown Threshold (Hz)", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Under Frequency Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Under Frequency Warning Threshold (Hz)", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over Frequency Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over Frequency Shutdown Threshold(Hz)", "55"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over Frequency Warning Enable", "No"})
            ' This warning threshold of 55 Hz ends the frequency block. Current monitoring starts
            ' at index 234 in either CTLoad branch.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over Frequency Warning Threshold (Hz)", "55"})

            ' 20.3 - Genset Config - Current Monitoring
            If frmMain.ProductProperties.CTLoad.Equals(EnumFeatureSupport.No) Then
                ' Without CT load support, the 6 current-monitoring rows and the 9 load-monitoring
                ' rows are replaced by "Reserved" rows. These hold the same values in the same
                ' order as CT Ratio through Ext Over-load Trip Threshold in the Else branch,
                ' keeping both sections at a fixed size.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Current monitoring", "Reserved", "200"})
                ' Reserved rows keep their text values as well as their numbers. The second row
                ' here stays "Shutdown" and the last stays "On Alt Output Cable".
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "Shutdown"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "120"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "10"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "0.1"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "On Alt Output Cable"})

                ' 20.3 - Genset Config - Load Monitoring
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Load Monitoring", "Reserved", "40"})
                ' The reserved Load Monitoring block keeps its own section label. Current
                ' monitoring and Load Monitoring therefore stay two sections in both branches, at
                ' 234 to 239 and 240 to 248.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "Shutdown"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "110"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "30"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "Shutdown"})

                ' The blank line before this row only splits the block visually. These four rows
                ' still belong to Load Monitoring and line up with Unbalanced Load Threshold
                ' through Ext Over-load Trip Threshold in the named branch.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "10"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "10"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "Enable"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "10"})
            Else
                ' Any CTLoad value other than EnumFeatureSupport.No lands here. CT Ratio 200 then
                ' takes index 234 on an empty table.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Current monitoring", "CT Ratio", "200"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over-current Action", "Shutdown"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over-current Threshold (Amp)", "120"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over-current Delay (sec)", "10"})
                ' CT Correction Factor is the text "0.1", the only default in this method written
                ' with a decimal point.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "CT Correction Factor", "0.1"})
                ' CT Location takes a text choice and ends the Current monitoring section at index
                ' 239.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "CT Location", "On Alt Output Cable"})

                ' 20.3 - Genset Config - Load Monitoring
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Load Monitoring", "Generator Rating (kW)", "40"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over-load Action", "Shutdown"})
                ' With Generator Rating at 40 kW, an over-load threshold of 110 % would correspond
                ' to 44 kW if it is read against that rating.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over-load Threshold (%)", "110"})
                ' The over-load delay of 30 s is three times the over-current delay of 10 s set
                ' above.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over-load Delay time (sec)", "30"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Unbalanced Load Action", "Shutdown"})
                ' The unbalanced load threshold of 10 % comes with a 10 s delay, and its action is
                ' Shutdown like the over-current and over-load actions.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Unbalanced Load Threshold (%)", "10"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Unbalanced Load Delay (sec)", "10"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Extended Over-load Trip", "Enable"})
                ' This threshold closes Load Monitoring at index 248. The Mains group starts at
                ' index 249.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Ext Over-load Trip Threshold (%)", "10"})
            End If

            'Mains
            ' 22 - Mains Config
            If frmMain.ProductProperties.MainsSensing.Equals(EnumFeatureSupport.No) Then
                ' Without mains sensing, all 17 mains rows are still added as "Reserved": 5 config
                ' rows, then 3 rows for each of the four monitoring blocks. They carry the same
                ' defaults as the Else branch. The group label "Mains" stays on the first row in
                ' both branches, so the Mains group starts at the same place either way.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"Mains", "Mains Config", "Reserved", "Disable"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "3 Phase"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "Disable"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "None"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "Disable"})

                ' 22.1 - Mains Config - Under Voltage Monitoring
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Under Voltage Monitoring", "Reserved", "Enable"})
                ' The under-voltage rows in this reserved branch take indices 254 to 256, right
                ' after the five reserved config rows at 249 to 253.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "150"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "180"})

                ' 22.2 - Mains Config - Over voltage Monitoring
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Over voltage Monitoring", "Reserved", "Enable"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "250"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "280"})

                ' 22.3 - Mains Config - Under Frequency Monitoring
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Under Frequency Monitoring", "Reserved", "Enable"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "20"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "30"})

                ' 22.4 - Mains Config - Over Frequency Monitoring
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Over Frequency Monitoring", "Reserved", "Enable"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "60"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "65"})
            Else
                ' With mains sensing, the Mains group starts at index 249 with Mains Monitoring
                ' disabled and a 3 Phase system.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"Mains", "Mains Config", "Mains Monitoring", "Disable"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Mains AC system", "3 Phase"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Mains Phase Reversal Detection", "Disable"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Mains Phase Reversal Action", "None"})
                ' Partial Healthy Phase is disabled. It is the fifth and last config row, at index
                ' 253.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Partial Healthy Phase", "Disable"})

                ' 22.1 - Mains Config - Under Voltage Monitoring
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Under Voltage Monitoring", "Under Voltage Monitoring Enable", "Enable"})
                ' Under voltage trips at 150 volt and returns at 180, a 30 volt gap above the trip
                ' point.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Under Voltage Trip (Volt)", "150"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Under Voltage Return (Volt)", "180"})

                ' 22.2 - Mains Config - Over voltage Monitoring
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Over voltage Monitoring", "Over Voltage Monitoring Enable", "Enable"})
                ' Over voltage trips at 280 volt and returns at 250. The return value lies 30 volt
                ' inside the trip, mirroring the under-voltage pair.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over Voltage Trip (Volt)", "280"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over Voltage Return (Volt)", "250"})

                ' 22.3 - Mains Config - Under Frequency Monitoring
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Under Frequency Monitoring", "Under Frequency Monitoring Enable", "Enable"})
                ' Under frequency trips at 20 Hz and returns at 30 Hz, a 10 Hz gap.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Under Frequency Trip (Hz)", "20"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Under Frequency Return (Hz)", "30"})

                ' 22.4 - Mains Config - Over Frequency Monitoring
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Over Frequency Monitoring", "Over Frequency Monitoring Enable", "Enable"})
                ' Over frequency trips at 65 Hz and returns at 60 Hz, a 5 Hz gap, half the
                ' under-frequency gap. These rows end the Mains group at index 265.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over Frequency Trip (Hz)", "65"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over Frequency Return (Hz)", "60"})
            End If

            'Engine
            ' 23 - Crank Disconnect
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"Engine", "Crank Disconnect", "Start Attempts", "3"})
            ' The Engine group starts at index 266 with three start attempts. The crank hold and
            ' rest times for those attempts are in the Timers group, 5 s each.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Disconnect On LOP Sensor", "Enable"})
            ' The disconnect pressure of 4 bar is below both LOP thresholds set earlier, the 10
            ' bar shutdown and the 15 bar warning.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Disconnect Pressure Threshold (bar)", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Mon Pres Switch Before Start", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Mon Pres Sensor Before Start", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Disconnect On LLOP Switch", "Enable"})
            ' The LLOP switch transient time is 4 s. The next two rows give the crank disconnect
            ' point once as a frequency and once as a speed.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "LLOP Switch Transient Time (sec)", "4"})
            ' Crank disconnect frequency and speed agree for the 4-pole default: 20 Hz × 120 / 4 =
            ' 600 RPM, the Engine Speed default on the next row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Alternator Frequency (Hz)", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Speed (RPM)", "600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Disconnect On Charging Alt Voltage", "Enable"})
            ' The charging alternator voltage threshold is 1. The parameter name carries no unit,
            ' unlike most rows here.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Charging Alt Voltage Threshold", "1"})

            ' 24 - Speed Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency"})
            ' Engine speed is sensed from alternator frequency by default. Flywheel Teeth and
            ' W-point Frequency both default to 110. Speed Monitoring starts at index 277.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Flywheel Teeth", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "W-point Frequency", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Under-speed Shutdown", "Enable"})
            ' Under-speed at 700 RPM sits between the 600 RPM crank disconnect speed and the 1500
            ' RPM target speeds. Over-speed at 1600 RPM is 100 RPM above target.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Under-speed Threshold (RPM)", "700"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Under-speed Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over-speed Threshold (RPM)", "1600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Over-speed Delay (sec)", "3"})
            ' The gross over-speed threshold is a percentage, 100, while the two speed limits
            ' above it are in RPM.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Gross Over-speed Threshold (%)", "100"})

            ' 25 - Battery Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Battery Monitoring", "Low Battery voltage action", "Warning"})
            ' Low battery voltage is 9 volt and high is 18 volt, both with action Warning and a 30
            ' s delay. Battery Monitoring takes indices 286 to 291.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Low Battery Voltage Threshold (volt)", "9"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Low Battery Voltage Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "High Battery Voltage Action", "Warning"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "High Battery Voltage Threshold (volt)", "18"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "High Battery Voltage Delay (sec)", "30"})

            '26 - Charging Alt Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown"})
            ' A charging alternator failure uses action Shutdown, where both battery rows use
            ' Warning. It triggers at 10 volt after 30 s.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Chrg Alt Fail Threshold (volt)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Chrg Alt Fail Delay (sec)", "30"})

            '27 - Preheat
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Preheat", "Preheat Timer (sec)", "0"})
            ' The preheat timer is 0 s. The engine temperature limit is disabled but keeps its 60
            ' degC value in the next row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temperature Limit", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Temperature Limit (degC)", "60"})

            'Maintenance
            '28 - Filter
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"Maintenance", "Filter", "Alarm Action", "Notification"})
            ' Maintenance starts at index 298 with action Notification and service due at 100
            ' engine hours. The due-date rows follow at indices 300 to 302.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Due At Engine Hours", "100"})

            ' The maintenance due-date block is three rows in both branches, and every value is
            ' empty. Only the names change with the RTC flag, so later rows keep their positions.
            If frmMain.ProductProperties.RTC.Equals(EnumFeatureSupport.No) Then
                ' These three reserved rows hold indices 300 to 302 with empty values, like the
                ' named day, month and year rows.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", ""})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", ""})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", ""})
            Else
                ' The due day, month and year are stored as three separate rows with no default
                ' value.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Alarm Due Day", ""})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Alarm Due Month", ""})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Alarm Due Year", ""})
            End If

            ' Without governing mode support, this branch adds 28 "Reserved" rows: 3 general, 6
            ' start strategy, 10 Gen EGov, 8 Engine EGov and 1 start/stop. The Else branch adds
            ' the same 28 rows, counting the single droop row chosen further down, so the
            ' Delimiter and string rows keep their positions. The reserved values copy the named
            ' defaults one for one.
            If frmMain.ProductProperties.GoverningMode.Equals(EnumFeatureSupport.No) Then
                'Rotary Actuator            
                '29 - General
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"Rotary Actuator", "General", "Reserved", "PID"})
                ' Reserved rotary rows start at index 303, with the Rotary Actuator group label
                ' kept on the first row as in the named branch.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "4"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "Clockwise"})

                '30 - Engine Start Strategy
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Engine Start Strategy", "Reserved", "50"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "Isochronous"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "Enable"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "1600"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "1600"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "60"})
                '31 - Genset EGov Configuration
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Gen EGov Config", "Reserved", "Isochronous"})
                ' This 0 sits in the slot at index 313, where the named branch adds its single
                ' droop row, Gen Droop % or a CTLoad-dependent Reserved row, also with 0.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "0"})
                ' From here on, the reserved Gen EGov values follow the named rows from Gen Target
                ' Speed onward: 1500, 25, 100, 50, 100, 1, 100, 100.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "1500"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "25"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "100"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "50"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "100"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "1"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "100"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "100"})
                '32 - Engine EGov Configuration
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Engine EGov Configuration", "Reserved", "1500"})
                ' The reserved Engine EGov rows repeat the same eight values as the Gen block from
                ' 1500 onward, matching the named Engine EGov block.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "25"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "100"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "50"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "100"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "1"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "100"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "100"})
                '33 - Start / Stop Device Config
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Start / Stop Device Config", "Reserved", "100"})
            Else
                'Rotary Actuator            
                '29 - General
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"Rotary Actuator", "General", "Actuator Application", "PID"})
                ' Named rotary rows also start at index 303. Actuator Speed 4 and Direction
                ' Clockwise follow at 304 and 305.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Actuator Speed", "4"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Actuator Direction (towards stop)", "Clockwise"})

                '30 - Engine Start Strategy
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Engine Start Strategy", "Cranking Steps", "50"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Initial Low-speed Delay", "Isochronous"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Initial Low-speed", "Enable"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Crank Sense Speed", "1600"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Ramp Up Time", "1600"})
                ' Engine Start Strategy takes indices 306 to 311. Gen EGov Config starts at 312
                ' with the speed selection row.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "PID On Time", "60"})
                '31 - Genset EGov Configuration
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Gen EGov Config", "Gen Set Speed Selection", "Isochronous"})

                ' This nested test runs only when GoverningMode is not No. The single row it adds
                ' always lands at index 313, between Gen Set Speed Selection and Gen Target Speed.
                If frmMain.ProductProperties.CTLoad.Equals(EnumFeatureSupport.No) Then
                    ' Gen Droop depends on CT load support as well as governing mode. Either way
                    ' exactly one row is added here, so the Gen EGov section stays at ten rows and
                    ' matches the ten reserved rows of the other governing branch.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Reserved", "0"})
                Else
                    ' The droop default of 0 % goes with the Isochronous speed selection on the
                    ' row above.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Gen Droop %", "0"})
                End If

                ' Gen Target Speed takes index 314 and matches the 1500 RPM worked out from the
                ' pole count and healthy frequency.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Gen Target Speed", "1500"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Gen Proportional Gain", "25"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Gen Integral Gain", "100"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Gen Derivative Gain", "50"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Gen Friction Setoff", "100"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Gen Gain schedule trigger (%)", "1"})
                ' The loading and unloading factors are both 100, the same as the friction setoff
                ' and integral gain.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Gen Loading Factor", "100"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Gen Unloading Factor", "100"})

                '32 - Engine EGov Configuration
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Engine EGov Configuration", "Engine Target Speed", "1500"})
                ' Engine EGov Config starts at index 322. Its eight values equal the Gen block's
                ' values from Target Speed on, so a change to one block is not carried into the
                ' other.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Proportional Gain", "25"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Integral Gain", "100"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Derivative Gain", "50"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Friction Setoff", "100"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Gain schedule trigger (%)", "1"})
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Loading Factor", "100"})
                ' Engine Unloading Factor is index 329. The single Start / Stop row follows at
                ' 330, and the delimiter at 331.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Engine Unloading Factor", "100"})

                '33 - Start / Stop Device Config
                frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "Start / Stop Device Config", "Running Steps", "100"})
            End If

            ' 34 - Delimiter
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Delimiter", "|END|"})

            'Strings------------------------------
            '1 - General
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"Strings", "General", "Aux Input A", "Auxiliary Input A"})
            ' The string rows come after the "|END|" delimiter row, which closes the parameter
            ' rows. The Aux Input names run A to I.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Aux Input B", "Auxiliary Input B"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Aux Input C", "Auxiliary Input C"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Aux Input D", "Auxiliary Input D"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Aux Input E", "Auxiliary Input E"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Aux Input F", "Auxiliary Input F"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Aux Input G", "Auxiliary Input G"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Aux Input H", "Auxiliary Input H"})
            ' Aux Input I, index 340, is the last auxiliary label. The Profile Name row that
            ' follows, with default "Profile 1", is the final row at index 341, and no closing
            ' marker follows the strings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Aux Input I", "Auxiliary Input I"})
            '36- Profile Name
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object(3) {"", "", "Profile Name", "Profile 1"})
        Catch ex As Exception
            ' Any exception ends the build here, for example a missing Tables(0) or a table with
            ' fewer than four columns. Rows added before the failure stay in the table, and the
            ' table name may already have been changed. The caller gets only False, with a partial
            ' table and no error detail.
            Return False
        End Try
        ' Reached only when every row was added without an exception.
        Return True
    End Function
End Module
