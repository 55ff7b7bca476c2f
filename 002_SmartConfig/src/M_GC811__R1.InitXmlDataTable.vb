' Renames the first table of frmMain.FileSavingDataSet to ParameterSet_GC811_R1 and appends 337
' fixed rows to it. Each row has four string cells: section, group, parameter name and value. A
' row fills in its section or group only where a new one begins, and the following rows leave
' those cells empty, so a row's section and group are known only from the nearest non-empty cells
' above it. Reordering rows changes which heading a row falls under. The function clears nothing
' first and works only by changing that shared DataSet, so a second call appends a second full
' copy of the list.
Partial Module M_GC811__R1

    ''' <summary>
    ''' Returns True only after every row is added. Any exception returns False, but nothing is
    ''' rolled back: the table keeps its new name and any rows added before the failing call. For
    ''' example, if the eleventh Add threw, the caller would get False while the table still held
    ''' the ten Module rows.
    ''' </summary>
    Public Function InitXmlDataTable_GC811_R1() As Boolean
        ' One Try covers the whole body, so three failures all end in the same False result
        ' instead of reaching the caller: an empty Tables collection (Tables(0) throws), a table
        ' with fewer than four columns (Rows.Add throws when the array is longer than the column
        ' list), or a string value a typed column cannot convert.
        Try
            ' The rename runs before any row is added, so even a run that fails on the first Add
            ' leaves the table under this name. If the DataSet is later written with WriteXml, the
            ' table name is what each row's element is called.
            frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC811_R1"

            ' Cells go in column order: section, group, parameter name, value. Row index follows
            ' call order, so this row is index 0 and the final Profile Name row is index 336.
            ' Every value is passed as a String, including numbers such as the contrast 50. If the
            ' table has more than four columns, the extra cells get their column defaults.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Module", "General", "Power On Mode", "Stop"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Power On Lamp Test", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Mode", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Auto-clear Warning Alarm", "Enable"})
            ' A new group cell with an empty section cell starts the Display group while keeping
            ' the row under the Module section opened at index 0.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Display", "Display Contrast (%)", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Power Save Mode", "Enable"})
            ' Communication starts at index 6 and runs four rows. The slave ID 2 and baud rate
            ' 9600 are stored as text, the same as the word values around them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Communication", "Communication Mode", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Slave ID", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Baudrate", "9600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Parity Bit", "None"})
            ' Inputs opens at index 10 and runs 153 rows to index 162. It holds five digital
            ' inputs of five rows each (25 rows), then four sensor blocks of 31, 31, 35 and 31
            ' rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Inputs", "Digital Input A", "Source", "Not Used"})
            ' Each digital input repeats the same five parameter names, so a name such as Polarity
            ' alone does not identify a row; only its place under the nearest group heading does.
            ' Input A covers indices 10–14, B 15–19, and so on up to E at 30–34.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input B", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input C", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input D", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input E", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            ' The LOP block begins at index 35. A Sensor Selection row comes first, then the same
            ' five names the digital inputs use, giving six rows (indices 35–40).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "LOP Sensor", "Sensor Selection", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            ' Here the group cell repeats "LOP Sensor" instead of being left blank. The LOP rows
            ' therefore form two runs that each begin with a named group cell: six rows (35–40)
            ' and twenty-five rows (41–65). Shutdown 10 bar sits below warning 15 bar.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "LOP Sensor", "LOP Shutdown", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Shutdown threshold (bar)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Warning", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Warning threshold (bar)", "15"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Open circuit alarm", ""})
            ' Twenty rows follow as ten R/V pairs, R first and then V, at indices 46–65. R rises
            ' 10, 30, 48, 64, 80, 96 while V steps from 0 to 5. Pairs 6 to 10 all repeat 96 and 5,
            ' so only the first six points differ from each other.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R1", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V1", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R2", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V2", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R3", "48"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V3", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R4", "64"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V4", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R5", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V5", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R6", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V6", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R7", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V7", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R8", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V8", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R9", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V9", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R10", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V10", "5"})
            ' The HWT block covers indices 66–96 with the same layout as LOP: six selection and
            ' switch rows, five limit rows and twenty curve rows. Its Sensor selection value is a
            ' sensor description rather than Not Used.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "HWT Sensor", "Sensor selection", "Engine temperature Sensor"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            ' As with LOP, the group name repeats on the first limit row. Here the shutdown value
            ' 30 is above the warning value 25, while the LOP rows had shutdown below warning.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "HWT Sensor", "HWT Shutdown", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "HWT Shutdown threshold (Deg C)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "HWT Warning", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "HWT Warning threshold (Deg C)", "25"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp Circuit Open Alarm", "Enable"})
            ' Ten R/T pairs sit at indices 77–96. R rises strictly from 35 to 1000 while T falls
            ' strictly from 125 to 25, so every point is distinct. For example, pair 4 is R 93
            ' with T 90, and pair 5 is R 120 with T 85.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R1", "35"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T1", "125"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R2", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T2", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R3", "70"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T3", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R4", "93"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T4", "90"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R5", "120"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T5", "85"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R6", "220"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T6", "65"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R7", "458"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T7", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R8", "700"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T8", "35"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R9", "850"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T9", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R10", "1000"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T10", "25"})
            ' The FLS block covers indices 97–131 (35 rows): six selection and switch rows, nine
            ' fuel-level setting rows, then twenty curve rows. It is the only sensor block longer
            ' than 31 rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "FLS Sensor", "Sensor selection", "Fuel Level sensor"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            ' The group cell changes to "Fuel Level Monitoring" instead of repeating the sensor
            ' name as the LOP and HWT blocks do. Shutdown at 10 % sits below the notification
            ' level of 15 %, and the 50 litre tank capacity is the only volume in the table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LFL Shutdown threshold (%)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LFL Notification", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LFL Notification threshold (%)", "15"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Tank Capacity(Ltr)", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Alarm", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Threshold (%/Hr)", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Lvl Open Circuit Alarm", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor Reference", "Engine Body"})
            ' Ten R/L pairs sit at indices 112–131. Both columns rise: R from 14 to 184, and L
            ' from 0 in steps of 10 up to 80, then straight to 100 for the last pair (R 174 to R
            ' 184).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R1", "14"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L1", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R2", "22"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L2", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R3", "37"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L3", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R4", "74"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L4", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R5", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L5", "40"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R6", "139"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L6", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R7", "159"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L7", "60"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R8", "171"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L8", "70"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R9", "174"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L9", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R10", "184"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L10", "100"})
            ' The coolant block covers indices 132–162 and keeps the 6 + 5 + 20 shape. Its delay
            ' name is spelled "Activation Delay(Sec)" without the space the other input blocks
            ' use, so a text comparison against that name sees two spellings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Coolant Temp Sensor", "Sensor Selection", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
            ' These limit names carry no unit, unlike the bar, Deg C and % thresholds above.
            ' Warning and the open-circuit action hold "None", where the other sensors' switch
            ' rows hold Enable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Shutdown", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Shutdown Threshold", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Warning", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Warning Threshold", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Open Ckt Alarm Action", "None"})
            ' The pairs here are V then T, and their numbers repeat the LOP R/V sequence: 10/0,
            ' 30/1, 48/2, 64/3, 80/4, then 96/5 five times. The block ends at index 162.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V1", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T1", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V2", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T2", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V3", "48"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T3", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V4", "64"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T4", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V5", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T5", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V6", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T6", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V7", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T7", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V8", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T8", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V9", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T9", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V10", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T10", "5"})
            ' Outputs covers indices 163–174: six outputs, A to F, each a Source row followed by a
            ' Polarity row. Every output starts at Disable and Active High.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Outputs", "Digital Output A", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output B", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output C", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output D", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output E", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output F", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            ' Timers covers indices 175–193: four Cranking rows, then fifteen General rows. Each
            ' timer's unit appears only in its name, and the values range from 2 (Mains Detect
            ' Delay) to 60.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Timers", "Cranking", "Crank Hold Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank Rest Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Manual Start Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Auto Start Delay (sec)", "5"})
            ' A second group called "General" appears here, after the one under Module. Since
            ' group names repeat across sections, a group is identified only together with the
            ' section heading above it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "General", "Safety Monitoring Delay (sec)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains Detect Delay (sec)", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alternator Detect Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Warm-Up Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Return To Mains Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Cooling Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Stop Action Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Additional Stopping Time(sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load Transfer Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Power Save Mode Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Screen Changeover Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Mode Delay (sec)", "60"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Sounder Alarm Time (sec)", "60"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Radiator Fan Time (sec)", "60"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Auto Exit Time (sec)", "60"})
            ' Generator covers indices 194–231 in five groups of 8, 8, 8, 5 and 9 rows. The 1
            ' Phase AC system set here is separate from the Mains AC system row further down.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Generator", "Alternator Config", "Alternator Present", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Number of Poles", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "AC System", "1 Phase"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Min Healthy Voltage (volt)", "200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Min Healthy Frequency (Hz)", "50"})
            ' This parameter name ends in a space, and the Mains section repeats it exactly. The
            ' stored text includes that trailing space, so anything matching on the name has to
            ' include it too.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Detection ", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Auto Load Transfer", "Disable"})
            ' Shutdown and warning each get an Enable row and a Threshold row. The 180 V
            ' under-voltage and 260 V over-voltage shutdown values lie either side of the 200 V
            ' minimum healthy voltage. Both warnings start as No, with thresholds equal to the
            ' shutdown ones.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Voltage Monitoring", "UV Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UV Shutdown Threshold (volt)", "180"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Threshold (volt)", "180"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Threshold (volt)", "260"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Threshold (volt)", "260"})
            ' Frequency follows the voltage pattern, with shutdown limits of 45 Hz and 55 Hz. The
            ' warnings are off and set to the same values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Frequency Monitoring", "UF Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UF Shutdown Threshold (Hz)", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Threshold (Hz)", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Threshold(Hz)", "55"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Threshold (Hz)", "55"})
            ' Current monitoring has five rows and Load monitoring nine. The 120 A over-current
            ' threshold, the 40 kW rating and the 110 % over-load threshold are separate rows, and
            ' no row is derived from another.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Current monitoring", "CT Ratio", "200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-current Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-current Threshold (Amp)", "120"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-current Delay (sec)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "CT Location", "On Alt Output Cable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Load Monitoring", "Generator Rating (kW)", "40"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-load Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-load Threshold (%)", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-load Delay time (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Threshold (%)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Delay (sec)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Extended Over-load Trip", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Ext Over-load Trip Threshold (%)", "10"})
            ' Mains covers indices 232–247. Its config group starts with monitoring disabled and a
            ' 3 Phase system, independent of the generator's 1 Phase row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Mains", "Mains Config", "Mains Monitoring", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains AC system", "3 Phase"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Detection ", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Action", "None"})
            ' Each of the four limit groups has an Enable row, then a Trip value and a Return
            ' value. For the two under-limits Return is above Trip (150 to 180 V, 20 to 30 Hz).
            ' For the two over-limits Return is below Trip (280 to 250 V, 65 to 60 Hz).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Under Voltage Monitoring", "Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Voltage Trip (Volt)", "150"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Voltage Return (Volt)", "180"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Over voltage Monitoring", "Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Voltage Trip (Volt)", "280"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Voltage Return (Volt)", "250"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Under Frequency Monitoring", "Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Frequency Trip (Hz)", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Frequency Return (Hz)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Over Frequency Monitoring", "Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Frequency Trip (Hz)", "65"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Frequency Return (Hz)", "60"})
            ' Engine covers indices 248–279 in groups of 11, 9, 6, 3 and 3 rows. Start Attempts at
            ' 3 is the first crank-disconnect row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Engine", "Crank Disconnect", "Start Attempts", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On LOP Sensor", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect Pressure Threshold (bar)", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mon Pres Switch Before Start", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mon Pres Sensor Before Start", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On LLOP Switch", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LLOP Switch Transient Time (sec)", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alternator Frequency (Hz)", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Speed (RPM)", "600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On Charging Alt Voltage", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Charging Alt Voltage Threshold", "1"})
            ' The speed limits of 700 RPM (under-speed) and 1600 RPM (over-speed) lie either side
            ' of the 1500 target speed set under Rotary Actuator. Flywheel Teeth and W-Point
            ' Frequency both start at 110.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Flywheel Teeth", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "W-Point Frequency", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Shutdown", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Threshold (RPM)", "700"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-speed Threshold (RPM)", "1600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-speed Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gross Over-speed Threshold (%)", "100"})
            ' Battery monitoring has a low limit of 9 V and a high limit of 18 V, each with
            ' Warning as its action and a 30 s delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Battery Monitoring", "Low Battery voltage action", "Warning"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Threshold (volt)", "9"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Action", "Warning"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Threshold (volt)", "18"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Chrg Alt Fail Threshold (volt)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Chrg Alt Fail Delay (sec)", "30"})
            ' Every setting gets a row whether or not its switch enables it. Here the limit value
            ' 60 is stored even though Engine Temperature Limit starts as Disable, and Preheat
            ' Timer starts at 0.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Preheat", "Preheat Timer (sec)", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature Limit", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature Limit (degC)", "60"})
            ' Maintenance covers indices 280–285: three filters, each with an Alarm Action row and
            ' a Due At Engine Hours row. All three start at Notification and 100 hours.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Maintenance", "Oil filter", "Alarm Action", "Notification"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Due At Engine Hours", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Air filter", "Alarm Action", "Notification"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Due At Engine Hours", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fuel filter", "Alarm Action", "Notification"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Due At Engine Hours", "100"})
            ' Rotary Actuator covers indices 286–326. At 41 rows it is the largest section after
            ' Inputs: General 3, start strategy 6, two governor groups of 10 and 8, one Start/Stop
            ' row and 13 Engine ID rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Rotary Actuator", "General", "Actuator Application", "PID"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Actuator Speed", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Actuator Direction (towards stop)", "Clockwise"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Engine Start Strategy", "Cranking Steps", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Initial Low-speed Delay", "Isochronous"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Initial Low-speed", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank Sense Speed", "1600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Ramp Up Time", "1600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "PID On Time", "60"})
            ' The Gen and Engine governor groups share eight names with identical values: target
            ' 1500, gains 25/100/50, friction 100, trigger 1 %, and loading and unloading 100.
            ' Only this group adds Set Speed Selection and Droop %, which makes it two rows
            ' longer.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Gen EGov Config", "Set Speed Selection", "Isochronous"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Droop %", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Target Speed", "1500"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Proportional Gain", "25"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Integral Gain", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Derivative Gain", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Friction Setoff", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gain schedule trigger (%)", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Loading Factor", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unloading Factor", "100"})
            ' These eight names repeat the previous group's names exactly. A name such as
            ' Proportional Gain therefore occurs twice in this section (indices 298 and 306) and
            ' is told apart only by the group heading above it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Engine EGov Configuration", "Target Speed", "1500"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Proportional Gain", "25"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Integral Gain", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Derivative Gain", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Friction Setoff", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gain schedule trigger (%)", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Loading Factor", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unloading Factor", "100"})
            ' This group has a single row; the next row already opens another group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Start / Stop Device Config", "Running Steps", "100"})
            ' The engine ID is stored one character per row: twelve rows, Char 1 to Char 12, each
            ' starting as "A". They occupy indices 314–325, and the Delimiter row after them at
            ' index 326 holds the literal text |END|.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Engine ID", "Char 1", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 2", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 3", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 4", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 5", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 6", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 7", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 8", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 9", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 10", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 11", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 12", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Delimiter", "|END|"})
            ' Strings covers indices 327–336: nine Aux Input labels A to I, then the profile name.
            ' These values are free text, unlike the enumerated words and numbers elsewhere.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Strings", "General", "Aux Input A", "Auxiliary Input A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input B", "Auxiliary Input B"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input C", "Auxiliary Input C"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input D", "Auxiliary Input D"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input E", "Auxiliary Input E"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input F", "Auxiliary Input F"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input G", "Auxiliary Input G"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input H", "Auxiliary Input H"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input I", "Auxiliary Input I"})
            ' This is the 337th and last row. Adding or removing any row before it shifts the
            ' index of every later row by one.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Profile Name", "Profile 1"})

        Catch ex As Exception
            ' The exception is discarded without logging or rethrow. The caller learns only that
            ' setup did not finish, not which row failed or why.
            Return False
        End Try

        ' This line is reached only when the rename and all 337 Add calls finished without
        ' throwing.
        Return True
    End Function
End Module
