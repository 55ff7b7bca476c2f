' Builds the default parameter set for a controller model by filling the first table of
' frmMain.FileSavingDataSet with one row per setting. Each row holds four values in order: a
' section label, a group label, a parameter name and its default value as text. Section and group
' labels appear only on the first row of their block and are left empty on the rows that follow.
' Flags on frmMain.ProductProperties choose between named rows and "Reserved" rows that occupy the
' same positions, so every path adds the same 342 rows. A "|END|" row separates the settings from
' a trailing block of display strings, and the function reports success or any exception as a
' Boolean.
Partial Module M_GC1200_R6

    ''' <summary>
    ''' Returns True once every row is added and False if anything throws. It reads
    ''' frmMain.ProductProperties and writes frmMain.FileSavingDataSet, so both must be set up
    ''' before the call. The first table must already exist with at least four columns, because each
    ''' Rows.Add passes four values in column order.
    ''' </summary>
    Function InitXmlDataTable_GC1200_R6() As Boolean
        ' One Try covers the whole build, so a failure partway through returns False but leaves
        ' the rows already added in the table. DataTable.Rows.Add has no rollback, so a caller
        ' that does not want a partial set must clear or discard the table itself.
        Try

            ' Only the table name depends on the device name; every row added below is the same
            ' for both names. The test uses "=" against the exact text "SGC121 (R1.0)", so any
            ' other text falls to the GC1200 R6 name, including one that differs only in spacing.
            If frmMain.ProductProperties.DeviceName = "SGC121 (R1.0)" Then
                ' If the DataSet is later written with WriteXml, this table name becomes the
                ' element name of every row, so changing it changes what a saved file contains.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC121_R1"
            Else
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC1200_R6"
            End If
            ' Rows are appended, never replaced, and nothing here clears the table, so a second
            ' call on the same DataSet adds a second full copy of every parameter. The first block
            ' has no section or group label, so its rows start with two empty values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language", "English")
            ' "Display" labels this row's group only; the next row leaves the label empty,
            ' following the pattern used throughout where a label appears once at the head of its
            ' block.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' When RS485Support.Equals(0) is True, the four communication rows are added under the
            ' name "Reserved", otherwise under their real names. Both branches add four rows with
            ' the same defaults ("None", "2", "9600", "None") in the same order, so every later
            ' row keeps its index either way.
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                ' The group label "Communication" opens the block here just as in the reserved
                ' branch, so the grouping is the same whichever branch runs.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If
            ' The RTC flag swaps fifteen named exercise and cyclic rows for fifteen "Reserved"
            ' rows carrying the same defaults in the same order. The group labels ("Auto Exercise"
            ' twice, then "Cyclic Mode") appear in both branches, so only the parameter names
            ' differ.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                ' The second six-row reserved block repeats the first one's defaults, matching the
                ' slot-2 rows of the named branch.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                ' The last three reserved rows hold the cyclic mode switch and its two times, both
                ' defaulting to "1".
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
            Else
                ' Each exercise slot has six rows in this order: enable, occurrence, start day,
                ' start time, on duration and load transfer enable. Slot 2 repeats slot 1's
                ' defaults exactly and writes "Auto Exercise" again at its head, so each slot
                ' starts its own labelled block.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 1 Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Occurrence", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Start Day", "Monday")
                ' The start time is stored as the text "1200" with no separator, and the duration
                ' as "5". The rows carry no unit, so any conversion is left to whatever reads the
                ' table.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 On Duration", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Load Transfer Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 2 Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Occurrence", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Start Day", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 On Duration", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Load Transfer Enable", "Enable")
                ' Here the group label and the parameter name are both "Cyclic Mode"; the off and
                ' on times that follow both default to "1".
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Time", "1")
            End If
            ' "Inputs" opens a new top-level section. Each digital input gets five rows in a fixed
            ' order: source, polarity, action, activation and activation delay (Sec). Inputs A to
            ' E are written back to back with identical defaults.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")
            ' Input B's block starts five rows after input A's, and the same spacing holds for C,
            ' D and E. Input E's source row is therefore the 21st row of the Inputs section.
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
            ' The shutdown threshold of 30 sits above the warning threshold of 25 (Deg C), and
            ' both are enabled by default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "HWT Sensor", "HWT Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Shutdown threshold (Deg C)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Warning threshold (Deg C)", "25")
            ' The open-circuit alarm row belongs to the same block as the HWT rows and defaults to
            ' "Enable".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' Ten resistance/temperature points follow, written as an R row then a T row for each
            ' point. R rises 35, 50, 70 … 1000 while T falls 125, 110, 100 … 25. For example, the
            ' default curve maps 93 to 90 and 220 to 65.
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
            ' Analog input 2 carries the fuel sensor choice and digital input H, followed by the
            ' fuel level monitoring settings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 2 ", "Fuel Sensor Selection", "Fuel Level sensor")
            ' Digital input H's five rows follow the same order and defaults as inputs A to E.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")
            ' The thresholds are percentages: shutdown at 10 and notification at 15. The tank
            ' capacity defaults to 50 (Ltr) and the theft threshold to 50 (%/Hr).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            ' The sensor reference defaults to "Engine Body" and is the last setting before the
            ' calibration pairs.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' Ten resistance/level points follow as R, L pairs, and both columns rise together. R
            ' runs 14 to 184 and L runs 0 to 100, so the default curve goes from level 0 at 14 to
            ' level 100 at 184. Point 5, for example, pairs R5 110 with L5 40.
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
            ' Analog input 3 holds the LOP resistive sensor selection, defaulting to "Not Used",
            ' followed by digital input F's five rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 3", "LOP Resistive Sensor Selection", "Not Used")
            ' Digital input F appears here, after H, so the input letters do not follow row order.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")
            ' The thresholds are in bar: shutdown at 10 and warning at 15, both enabled by
            ' default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' This row's default is an empty string, so its value column holds zero-length text
            ' rather than a setting word.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' Ten R, V pairs follow. Points 1 to 6 rise from 10 → 0 up to 96 → 5. Points 7 to 10
            ' repeat 96 → 5, so the default table has six distinct points and its last five pairs
            ' are identical.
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
            ' Analog input 4 holds the LOP current sensor selection plus digital input I. Its
            ' shutdown, warning and open-circuit rows below have generic names with no LOP prefix
            ' but sit in the same block.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 4", "LOP Current Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay (Sec)", "1")
            ' Shutdown defaults to "Enable" at threshold 10, and warning to "None" at threshold
            ' 20. These row names carry no unit.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            ' The I, O pairs reuse the resistive table's numbers. I1 to I6 are 10, 30, 48, 64, 80
            ' and 96, with O1 to O6 running 0 to 5.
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
            ' From I6 onward every pair is 96 → 5, matching the resistive table point for point.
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
            ' The "Outputs" section covers six digital outputs, A to F, with two rows each
            ' (source, polarity). All default to "Disable" and "Active High", giving twelve rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Output A Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output A Polarity", "Active High")
            ' Every output follows the same two-row pattern, so output B begins two rows after
            ' output A.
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
            ' The "Timers" section opens here, and the four cranking rows each default to 5
            ' seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            ' "General" starts the second timer group on this row, beginning with the safety
            ' monitoring delay of 10 seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' When MainsSensing.Equals(0) is True, the mains detect delay row is named "Reserved".
            ' Its default "2" is the same either way, so this one-row slot stays between the
            ' safety monitoring and alternator detect rows.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If
            ' This row is common to all variants and follows the mains slot whatever MainsSensing
            ' holds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            ' MainsSensing is tested again here because this slot sits after warm-up, not next to
            ' the detect delay slot. The default "5" is the same in both branches.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If
            ' The remaining timer rows are common to every variant and hold seconds, as their
            ' names state.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' Power save mode delay defaults to 30 sec and deep sleep mode delay to 60. The enable
            ' switches for both modes sit in the first block of the table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")
            ' The "Generator" section opens here. The alternator config block defaults to 4 poles
            ' and minimum healthy limits of 200 volt and 50 Hz.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            ' "Genset AC System" defaults to "1 Phase", while the mains AC system further down
            ' defaults to "3 Phase"; they are separate rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset AC System", "1 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Phase Reversal Detection", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Phase Reversal Action", "None")
            ' Auto load transfer defaults to "Disable" and closes the alternator config block
            ' before voltage monitoring begins.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            ' Each voltage limit has a shutdown pair and a warning pair, each made of an enable
            ' row and a threshold row. Shutdowns default to "Yes" and warnings to "No".
            ' Under-voltage is 180 and over-voltage is 260 volt for both kinds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold (volt)", "260")
            ' Frequency monitoring uses the same four-pair layout as voltage: under-frequency at
            ' 45 Hz, over-frequency at 55 Hz, shutdowns on ("Yes") and warnings off ("No").
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold(Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "55")
            ' CTLoad picks between fifteen named current and load monitoring rows and fifteen
            ' "Reserved" rows. Group labels and default values are the same in both, for example
            ' CT ratio "200" and generator rating "40", so only the names change.
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                ' The reserved branch keeps the group labels "Current monitoring" and "Load
                ' Monitoring" at the same rows as the named branch.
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
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
            Else
                ' Six current-monitoring rows follow: CT ratio 200, over-current action, threshold
                ' 120 (Amp), delay 10 (sec), correction factor "0.1" and location.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
                ' Nine load-monitoring rows follow. The rating is 40 (kW). Over-load trips at 110%
                ' after 30 sec, unbalanced load at 10% after 10 sec, and extended over-load trip
                ' is enabled at 10%.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")
            End If
            ' The "Mains" section is written in both cases. With MainsSensing.Equals(0) it holds
            ' seventeen "Reserved" rows, otherwise seventeen named ones. Both branches add the
            ' same count, so the Engine section that follows starts at the same row index.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' The reserved mains rows keep all five group labels, so the section's grouping
                ' matches the named branch even though the parameter names are hidden.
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
                ' Mains monitoring defaults to "Disable" on a 3-phase system. Each limit block
                ' below has an enable row followed by a trip value and a return value.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Partial Healthy Phase", "Disable")
                ' Under-voltage trips at 150 and returns at 180, so its return value lies above
                ' its trip value.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Under Voltage Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
                ' Over-voltage trips at 280 and returns at 250, the reverse order of the
                ' under-voltage pair.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Over Voltage Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
                ' Frequency follows the same pattern: under-frequency trips at 20 and returns at
                ' 30 Hz, and over-frequency trips at 65 and returns at 60 Hz.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Under Frequency Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Over Frequency Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If
            ' The "Engine" section is common to all variants. Crank disconnect allows 3 start
            ' attempts.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' Disconnect on LOP sensor is enabled, with its threshold of 4 bar on the next row.
            ' Monitoring of the pressure switch and the pressure sensor before start is also
            ' enabled.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' Alternator frequency 20 Hz and engine speed 600 RPM are separate threshold rows in
            ' the Crank Disconnect group. The charging alternator voltage threshold follows with
            ' "1".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")
            ' Speed is sensed from alternator frequency by default. Under-speed shutdown is set at
            ' 700 RPM after 3 sec, over-speed at 1600 RPM after 3 sec, and gross over-speed at
            ' 100%.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            ' Flywheel teeth and W-point frequency both default to 110.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "W-point Frequency", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            ' Low battery voltage raises a warning at 9 volt after 30 sec.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            ' High battery voltage uses the same action and delay defaults as low battery voltage,
            ' with a threshold of 18 instead of 9.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            ' Charging alternator failure defaults to a shutdown, with a threshold of 10 volt and
            ' a delay of 30 sec.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")
            ' Preheat defaults to 0 sec. Its engine temperature limit is disabled, with a value of
            ' 60 degC.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")
            ' The "Maintenance" section opens here. The filter alarm defaults to a notification,
            ' due at 100 engine hours.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' The RTC flag again chooses between three "Reserved" rows and the day, month and year
            ' rows. All six rows carry an empty default value, so the branch changes only the
            ' names and keeps three rows in this slot.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If
            ' GoverningMode swaps the whole "Rotary Actuator" section, which is 28 rows either
            ' way. The reserved branch writes the same group labels and defaults as the named
            ' branch, including the droop slot that the named branch further splits on CTLoad.
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' The groups run in this order: General (3 rows), Engine Start Strategy (6), Gen
                ' EGov Config (10), Engine EGov Configuration (8) and Start / Stop Device Config
                ' (1). That gives 3 + 6 + 10 + 8 + 1 = 28 rows.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
                ' "Isochronous" opens the gen governor group. The reserved "0" after it sits where
                ' the named branch puts the droop row.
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
                ' The engine governor group has eight reserved rows whose defaults repeat the last
                ' eight of the gen group.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                ' The start / stop device group is a single reserved row, with default "100".
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
            Else
                ' The named rows follow the same group order and row counts as the reserved
                ' branch.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                ' Defaults line up one-to-one with the reserved branch: cranking steps 50, the two
                ' initial low-speed rows, crank sense speed and ramp up time both 1600, and PID on
                ' time 60.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PID On Time", "60")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Gen Set Speed Selection", "Isochronous")
                ' Inside the named branch, CTLoad decides only the name of the droop row.
                ' CTLoad.Equals(0) yields "Reserved", otherwise "Gen Droop %", and the default
                ' stays "0". This nested test therefore adds exactly one row either way, keeping
                ' the gen group at ten rows.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Droop %", "0")
                End If
                ' The gen governor defaults are target speed 1500, proportional 25, integral 100,
                ' derivative 50, friction setoff 100, gain schedule trigger 1%, and loading and
                ' unloading factors of 100.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Target Speed", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Proportional Gain", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Integral Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Derivative Gain", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Friction Setoff", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Gain schedule trigger (%)", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Loading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Unloading Factor", "100")
                ' These eight engine rows mirror the eight gen rows that come after the speed
                ' selection and droop rows, and they repeat the gen block's defaults.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Engine Target Speed", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Proportional Gain", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Integral Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Derivative Gain", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Friction Setoff", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Gain schedule trigger (%)", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Loading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Unloading Factor", "100")
                ' The one-row Start / Stop Device Config group closes the section in both
                ' branches, with running steps defaulting to 100.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If
            ' The delimiter row is added unconditionally after every variant branch. Counting all
            ' the rows above, it always lands as the table's 332nd row (index 331) if the table
            ' started empty. Every row after it belongs to the Strings section.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")
            ' The "Strings" section holds nine auxiliary input labels, one for each digital input
            ' A to I, then the profile name. Each label defaults to "Auxiliary Input" followed by
            ' its letter.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            ' The remaining labels run in letter order B to I, unlike the input rows above, where
            ' F comes after H.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")
            ' "Profile 1" is the last row; with it, every path has added 342 rows in total.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")
            ' Reaching this line means every row was added without an exception.
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function


End Module
