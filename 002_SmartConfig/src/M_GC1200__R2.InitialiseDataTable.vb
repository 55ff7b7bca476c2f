' Builds the default parameter set for version 1.22 by renaming the first table of
' frmMain.DataSet_string and appending one row per setting. Each row holds four strings: a
' top-level group, a subgroup, a parameter name and its default value. A group or subgroup label
' appears only on the first row of its block, and the rows below hold empty strings in those
' columns until the next block starts, so a row's meaning depends on its position as well as its
' text. The function returns True once every row is added. It returns False, after a message box,
' if any step throws.
Partial Module M_GC1200__R2
    ''' <summary>
    ''' The caller gets only a Boolean. True means the table was renamed and every row below was
    ''' appended in order. False means an exception stopped the sequence part way.
    ''' </summary>
    Public Function InitialiseDataTable_1_22() As Boolean
        ' Any exception lands in the Catch, such as a Nothing dataset, a dataset with no table at
        ' index 0, or a table with fewer than four columns, where DataRowCollection.Add throws on
        ' the longer value array. Rows added before the failure are not removed, so a False result
        ' can leave a partly filled table.
        Try

            ' The table is renamed before any row is added, so a failure while adding still leaves
            ' the new name in place. Existing rows are not cleared here, so a second call appends
            ' a second copy of every row after the first.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_22"
            ' Column order is group, subgroup, parameter name, default value. Each value, numeric
            ' ones included, is a string literal such as "1" or "50", so any code that needs
            ' numbers must convert them itself.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Module", "General", "Profile Name", "Profile 1"})
            ' From here until the Display row, the first two columns are empty, so these rows sit
            ' under the "Module" group and its "General" subgroup by position alone.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Active Profile", "1"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power On Mode", "Stop"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power On Lamp Test", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Mode", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load Histogram", "Enable"})
            ' A new subgroup starts whenever the second column is non-empty while the first stays
            ' empty. Here "Display" opens under the same "Module" group with a contrast default of
            ' 50 percent.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Display", "Display Contrast (%)", "50"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power Save Mode", "Enable"})
            ' The communication block has four rows: mode "None", slave ID "2", baud rate "9600"
            ' and parity "None". All are text, so "9600" must be parsed before it can be used as a
            ' number.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Communication", "Communication Mode", "None"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Slave ID", "2"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Baudrate", "9600"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Parity Bit", "None"})
            ' Each auto exercise event takes six consecutive rows: the enable flag, occurrence,
            ' starting day, start time, duration and load enable. The start time is stored as the
            ' four-character text "1200" rather than as a time value.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Auto Exercise", "Event 1", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Occurance", "Monthly"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Starting Day", "Monday"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Start Time", "1200"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Duration", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load Enable", "Enable"})
            ' The second event repeats the subgroup label "Auto Exercise" and the same six
            ' parameter names as the first. Neither the label nor a name tells the two events
            ' apart; only row order or the "Event 2" name in the third column does, so a lookup by
            ' name alone would match event 1 first.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Auto Exercise", "Event 2", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Occurance", "Monthly"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Starting Day", "Monday"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Start Time", "1200"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Duration", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load Enable", "Enable"})
            ' The "Inputs" group opens with five digital inputs, A to E, each taking the same six
            ' rows in the same order: Source, Name, Polarity, Action, Activation and Activation
            ' Delay. That is 30 rows in all, with every input defaulting to "Not Used" and
            ' "Shutdown".
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Inputs", "Digital Input A", "Source", "Not Used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input A"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            ' Same six-row layout as input A. Only the subgroup label and the default name differ,
            ' so reordering these rows would change which input they describe.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input B", "Source", "Not Used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input B"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input C", "Source", "Not Used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input C"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input D", "Source", "Not Used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input D"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input E", "Source", "Not Used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input E"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            ' The analog input block begins with a "Sensor selection" row and then repeats the six
            ' digital-input rows, so each analog input here takes seven rows before its
            ' sensor-specific block.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Analog Input 1", "Sensor selection", "Engine temperature Sensor"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input  G"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            ' "Eng Temp" holds three alarm settings followed by ten points, stored as alternating
            ' R and T rows from R1, T1 through R10, T10. Each point is therefore two adjacent
            ' rows, and inserting a row between them would break the pairing.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Eng Temp", "High Engine Temp Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Engine Temp Threshold(degC)", "110"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp Circuit Open Alarm", "Enable"})
            ' Across the ten points R rises from 35 to 1000 while T falls from 125 to 25. For
            ' example, the second point pairs R2 = 50 with T2 = 110, and the seventh pairs R7 =
            ' 458 with T7 = 45.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R1", "35"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T1", "125"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R2", "50"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T2", "110"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R3", "70"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T3", "100"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R4", "93"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T4", "90"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R5", "120"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T5", "85"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R6", "220"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T6", "65"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R7", "458"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T7", "45"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R8", "700"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T8", "35"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R9", "850"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T9", "30"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R10", "1000"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T10", "25"})

            ' The second analog input follows the same seven-row layout as the first, with "Fuel
            ' Level sensor" as the default sensor and "Auxiliary Input H" as the default name.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input H"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            ' The fuel level block has seven alarm rows before its table. The default shutdown
            ' threshold of 10 percent sits below the notification threshold of 15 percent, and the
            ' theft threshold is given as 50 percent per hour.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LFL Shutdown threshold (%)", "10"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LFL Notification", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LFL Notification threshold (%)", "15"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Alarm", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Threshold (%/Hr)", "50"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Lvl Open Circuit Alarm", "Enable"})
            ' Ten R and L points follow, stored as alternating rows like the temperature table.
            ' Here both values rise together: R1 = 14 pairs with L1 = 0, R5 = 110 with L5 = 40,
            ' and R10 = 184 with L10 = 100.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R1", "14"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L1", "0"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R2", "22"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L2", "10"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R3", "37"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L3", "20"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R4", "74"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L4", "30"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R5", "110"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L5", "40"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R6", "139"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L6", "50"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R7", "159"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L7", "60"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R8", "171"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L8", "70"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R9", "174"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L9", "80"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R10", "184"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L10", "100"})

            ' The third analog input follows the same seven-row layout, but its default sensor is
            ' "Not Used" instead of a named sensor.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Analog Input 3", "Sensor Selection", "Not Used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input F"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            ' The lube oil pressure sensor block uses the "LOP" prefix throughout. Its shutdown
            ' threshold of 10 bar sits below its warning threshold of 15 bar.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "LOP Sensor", "LOP Shutdown", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LOP Shutdown threshold (bar)", "10"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LOP Warning", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LOP Warning threshold (bar)", "15"})
            ' This value is an empty string. It is one of four such defaults in the table, with
            ' the three maintenance due-date rows further down, so code reading values must accept
            ' empty text.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LOP Open circuit alarm", ""})
            ' Ten R and V points follow as alternating rows. V rises by one per point while R
            ' climbs: R1 = 10 pairs with V1 = 0, R3 = 48 with V3 = 2, and R6 = 96 with V6 = 5.
            ' Points 6 to 10 all hold R = 96 and V = 5, so the last five pairs are identical.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R1", "10"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V1", "0"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R2", "30"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V2", "1"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R3", "48"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V3", "2"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R4", "64"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V4", "3"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R5", "80"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V5", "4"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R6", "96"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V6", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R7", "96"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V7", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R8", "96"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V8", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R9", "96"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V9", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R10", "96"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V10", "5"})



            ' The "Outputs" group has six digital outputs, A to F, each taking two rows: Source
            ' "Disable" and Polarity "Active High". That gives twelve rows in a fixed order.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Outputs", "Digital Output A", "Source", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output B", "Source", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output C", "Source", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output D", "Source", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output E", "Source", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output F", "Source", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})

            ' The "Timers" group starts with three cranking timers of 5 seconds each. The units
            ' are carried only in the parameter-name text, such as "(sec)".
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Timers", "Cranking", "Crank Hold Time (sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Crank Rest Time (sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Crank Start Delay (sec)", "5"})
            ' This block reuses the subgroup label "General", which also appears under "Module" at
            ' the top, so a subgroup label is unique only together with its group.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "General", "Safety Monotoring Delay (sec)", "10"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mains Detect Delay (sec)", "2"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Alternator Detect Delay (sec)", "3"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Warm-Up Delay (sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Return To Mains Delay (sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Cooling Time (sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Stop Action Time (sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Additional Stopping Time(sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load Transfer Delay (sec)", "5"})
            ' Most timer defaults here are 5 seconds. The exceptions are the monitoring delay of
            ' 10, the mains and alternator detect delays of 2 and 3, power save at 30, and deep
            ' sleep and sounder at 60.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power Save Mode Delay (sec)", "30"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Screen Changeover Time (sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Mode Delay (sec)", "60"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Sounder Alarm Time (sec)", "60"})



            ' The "Generator" group defaults to a single-phase, four-pole alternator with healthy
            ' limits of 200 V and 50 Hz. Phase reversal detection and auto load transfer are both
            ' off.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Generator", "Alternator Config", "Alternator Present", "Yes"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Number of Poles", "4"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "AC System", "1 Phase"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Min Healthy Voltage (volt)", "200"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Min Healthy Frequency (Hz)", "50"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Detection ", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Action", "None"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Auto Load Transfer", "Disable"})
            ' The voltage and frequency blocks use "Yes" and "No" where most other blocks use
            ' "Enable" and "Disable", so the accepted value words differ from block to block. Each
            ' warning threshold defaults to the same number as its shutdown threshold, 180 V and
            ' 260 V here, with the warnings off.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Voltage Monitoring", "UV Shutdown Enable", "Yes"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UV Shutdown Threshold (volt)", "180"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Enable", "No"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Threshold (volt)", "180"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Enable", "Yes"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Threshold (volt)", "260"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Enable", "No"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Threshold (volt)", "260"})
            ' Frequency limits mirror the voltage block: shutdown is on at 45 Hz and 55 Hz, and
            ' the disabled warnings default to the same two numbers.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Frequency Monitoring", "UF Shutdown Enable", "Yes"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UF Shutdown Threshold (Hz)", "45"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Enable", "No"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Threshold (Hz)", "45"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Enable", "Yes"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Threshold(Hz)", "55"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Enable", "No"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Threshold (Hz)", "55"})
            ' The current block sets a CT ratio of 200, over-current shutdown at 120 A after 10
            ' seconds, and a correction factor of "0.1". That is the one default in this table
            ' written with a decimal point.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Current monitoring", "CT Ratio", "200"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-current Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-current Threshold (Amp)", "120"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-current Delay (sec)", "10"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "CT Correction Factor", "0.1"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "CT Location", "On Alt Output Cable"})
            ' Load monitoring defaults to a 40 kW rating, with overload shutdown at 110 percent
            ' after 30 seconds and unbalanced-load shutdown at 10 percent after 10 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Load Monitoring", "Generator Rating (kW)", "40"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-load Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-load Threshold (%)", "110"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-load Delay time (sec)", "30"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Threshold (%)", "10"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Delay (sec)", "10"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Extended Over-load Trip", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Ext Over-load Trip Threshold (%)", "10"})


            ' The "Mains" group is off by default and set to three-phase, while the generator
            ' block above defaults to single-phase. The two AC system settings are independent
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Mains", "Mains Config", "Mains Monitoring", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mains AC system", "3 Phase"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Detection ", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Action", "None"})
            ' Each mains limit is a trip and return pair: under-voltage 150 V and 180 V,
            ' over-voltage 280 V and 250 V, under-frequency 20 Hz and 30 Hz, over-frequency 65 Hz
            ' and 60 Hz.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Under Voltage Monitoring", "Monitoring Enable", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Voltage Trip (Volt)", "150"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Voltage Return (Volt)", "180"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Over voltage Monitoring", "Monitoring Enable", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Voltage Trip (Volt)", "280"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Voltage Return (Volt)", "250"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Under Frequency Monitoring", "Monitoring Enable", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Frequency Trip (Hz)", "20"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Frequency Return (Hz)", "30"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Over Frequency Monitoring", "Monitoring Enable", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Frequency Trip (Hz)", "65"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Frequency Return (Hz)", "60"})

            ' The "Engine" group starts with crank disconnect settings: three start attempts and
            ' several disconnect sources, each enabled. Each source pairs an enable row with its
            ' threshold row, such as 4 bar for oil pressure.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Engine", "Crank Disconnect", "Start Attempts", "3"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On LOP Sensor", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect Pressure Threshold (bar)", "4"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mon Pres Switch Before Start", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mon Pres Sensor Before Start", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On LLOP Switch", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LLOP Switch Transient Time (sec)", "4"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Alternator Frequency (Hz)", "20"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Speed (Speed)", "600"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On Charging Alt Voltage", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Charging Alt Voltage Threshold", "1"})
            ' Engine speed is sensed from alternator frequency by default, with 110 flywheel
            ' teeth. Under-speed shutdown is at 700 RPM and over-speed at 1600 RPM, each after a
            ' 3-second delay.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Flywheel Teeth", "110"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Shutdown", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Threshold (RPM)", "700"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Delay (sec)", "3"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-speed Threshold (RPM)", "1600"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-speed Delay (sec)", "3"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Gross Over-speed Threshold (%)", "100"})
            ' Both battery limits default to a warning, not a shutdown: low at 9 V and high at 18
            ' V, each after 30 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Battery Monitoring", "Low Battery voltage action", "Warning"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Threshold (volt)", "9"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Delay (sec)", "30"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Action", "Warning"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Threshold (volt)", "18"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Delay (sec)", "30"})
            ' Charging alternator failure defaults to shutdown when below 10 V for 30 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Chrg Alt Fail Threshold (volt)", "10"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Chrg Alt Fail Delay (sec)", "30"})

            ' The preheat block sits under "Engine" because its first column is empty. A preheat
            ' time of 0 seconds is its default, and the temperature limit of 60 degC is stored
            ' even though that limit is disabled.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Preheat", "Preheat Timer (sec)", "0"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature Limit", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature Limit (degC)", "60"})

            ' The "Maintenance" group sets a filter notification at 100 engine hours. Day, month
            ' and year are left as empty strings.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Maintenance", "Filter", "Alarm Action", "Notification"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Due At Engine Hours", "100"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Alarm Due Day", ""})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Alarm Due Month", ""})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Alarm Due Year", ""})

            ' The "Rotary Actuator" group starts with a general block whose application defaults
            ' to "PID", with speed 4 and direction "Clockwise".
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Rotary Actuator", "General", "Actuator Application", "PID"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Actuator Speed", "4"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Actuator Direction (towards stop)", "Clockwise"})
            ' The start strategy block holds five rows. Both "Crank Sense Speed" and "Ramp Up
            ' Time" default to 1600.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Engine Start Strategy", "Cranking Steps", "50"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Initial Low-speed Delay", "Isochronous"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Initial Low-speed", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Crank Sense Speed", "1600"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Ramp Up Time", "1600"})
            ' The generator governor block and the engine governor block below share eight
            ' parameter names with identical defaults: target 1500, gains 25, 100 and 50, friction
            ' 100, trigger 1 percent, and loading and unloading factors of 100. Only this block
            ' adds the speed selection and droop rows.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Gen EGov Config", "Set Speed Selection", "Isochronous"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Droop %", "0"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Target Speed", "1500"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Proportional Gain", "25"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Integral Gain", "100"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Derivative Gain", "50"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Friction Setoff", "100"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Gain schedule trigger (%)", "1"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Loading Factor", "100"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unloading Factor", "100"})
            ' The second governor block repeats the names above. A name such as "Proportional
            ' Gain" therefore matches two rows, and only the subgroup label or row position
            ' separates them.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Engine EGov Configuration", "Target Speed", "1500"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Proportional Gain", "25"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Integral Gain", "100"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Derivative Gain", "50"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Friction Setoff", "100"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Gain schedule trigger (%)", "1"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Loading Factor", "100"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unloading Factor", "100"})

            ' This single-row block is the last row appended. Its subgroup has no further rows, so
            ' the table ends with "Running Steps" set to 100.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Start / Stop Device Config", "Running Steps", "100"})



        Catch ex As Exception
            ' Every exception type gets this same modal message. The exception object is neither
            ' shown nor rethrown, so the caller learns of the failure only through the False
            ' return.
            MsgBox("Error in reading some files. Please reinstall the software.")
            Return False
        End Try
        ' This line is reached only when the Try block finished without throwing, so True
        ' guarantees that every row above was appended.
        Return True
    End Function

End Module
