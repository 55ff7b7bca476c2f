Option Strict Off
Option Explicit On

Imports SmartConfig.frmMain


Partial Module M_GC701__R1

#Region "Import"

    ''' <summary>
    ''' Appends the default parameter rows for this controller to the first table of DataSet_string
    ''' and returns True if every row was added. Nothing clears the table first, so it must be empty
    ''' beforehand, or a second call adds a second copy of every row. The table needs at least four
    ''' columns, because Rows.Add throws when the array holds more values than there are columns.
    ''' </summary>
    Public Function InitialiseDataTable_GC701_R1() As Boolean

        ' Any exception stops row filling partway through. Rows added before the failure stay in
        ' the table, so a False result can leave a partial table behind.
        Try
            ' DataSet rejects a table name that another table in the same set already uses. That
            ' exception lands in the Catch, and the function returns False before any row is
            ' added.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' Each row is {group, subgroup, parameter, default}. A blank group or subgroup means
            ' the row belongs to the nearest heading above it, so group and subgroup names appear
            ' only on the first row of their block. Rows must stay in this order to keep that
            ' grouping.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Module", "General", "Profile Name", "Profile 1"})
            ' When the table starts empty, positions are fixed: counting from 0, Profile Name is
            ' row 0, this row is row 1 and Language at the end of the block is row 6. Every
            ' flag-dependent block below adds the same number of rows on both branches, so the row
            ' positions quoted in these comments hold on every product variant.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power On Mode", "Stop"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power On Lamp Test", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Mode", "Disable"})
            ' The group and subgroup cells here hold empty strings rather than Nothing, so each of
            ' the four cells in every row added by this function holds a String.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load Histogram", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Auto-clear Warning Alarm", "Enable"})
            ' Language is the last General row, at 6. The Display subgroup that follows starts at
            ' row 7 and writes out its own subgroup name, while its group cell stays blank because
            ' it still belongs to Module.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Language", "English"})

            ' Contrast is stored as the text "50", not a number. Every default in this table is a
            ' String literal, and a unit such as a percentage appears only in the parameter label.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Display", "Display Contrast (%)", "50"})
            ' The timer for this mode is a separate row under Timers, at row 215, holding "30".
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power Save Mode", "Enable"})

            ' Feature flags choose only the label, never the row count. With support off, the same
            ' number of rows is added with the same default values under "Reserved", so every
            ' later row keeps its index on every product variant. Here each branch adds four rows.
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                ' This branch runs only when RS485Support.Equals(0) returns True. Any other result
                ' takes the labelled branch. The four Reserved defaults copy the labelled ones row
                ' for row: None, 2, 9600, None.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Communication", "Reserved", "None"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "2"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "9600"})
                ' Communication fills rows 9 to 12, so Auto Exercise starts at row 13 on both
                ' branches.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "None"})
            Else
                ' Communication Mode defaults to None. The MODBUS rows after it still carry
                ' concrete defaults (slave ID 2, 9600 baud, parity None).
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Communication", "Communication Mode", "None"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Slave ID", "2"})
                ' The baud rate is the string "9600", the same text the Reserved branch stores, so
                ' switching RS485Support changes the parameter label but not the stored default.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Baudrate", "9600"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Parity Bit", "None"})
            End If

            ' Both branches add fifteen rows: two six-row events, then three Cyclic Mode rows. The
            ' defaults match, so a value changed in one branch must also change in the other.
            If (frmMain.ProductProperties.RTC.Equals(0)) Then
                ' Without an RTC the fifteen rows keep the event layout. The first row of each
                ' six-row run names the Auto Exercise subgroup again, as Event 1 and Event 2 do in
                ' the other branch.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Auto Exercise", "Reserved", "Enable"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Monthly"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Monday"})
                ' The fourth row of each run holds "1200" and the fifth holds "5", the same order
                ' as Start Time then Duration in the labelled branch. A value read by position
                ' therefore lines up with the same setting on both variants.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1200"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "5"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Enable"})
                ' The second run begins at row 19 (13 + 6), the same place Event 2 starts in the
                ' RTC branch.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Auto Exercise", "Reserved", "Enable"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Monthly"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Monday"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1200"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "5"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Enable"})
                ' The Cyclic Mode rows take positions 25 to 27, so the Inputs group that follows
                ' starts at row 28 on every variant.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Cyclic Mode", "Reserved", "Enable"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1"})
            Else
                ' Event 1 and Event 2 each add the same six rows, and each repeats the "Auto
                ' Exercise" subgroup name on its first row.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Auto Exercise", "Event 1", "Enable"})
                ' Event 1 fills rows 13 to 18 in a fixed order: enable, occurrence, starting day,
                ' start time, duration, load enable. Event 2 repeats that order six rows later, so
                ' field k of Event 2 sits six rows after field k of Event 1.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Occurance", "Monthly"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Starting Day", "Monday"})
                ' Start Time is held as the digits "1200" with no separator. Both events share
                ' this value and the Duration of "5" on the next row.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Start Time", "1200"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Duration", "5"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load Enable", "Enable"})
                ' Event 2 starts at row 19. Its Start Time lands at row 22, against row 16 for
                ' Event 1.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Auto Exercise", "Event 2", "Enable"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Occurance", "Monthly"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Starting Day", "Monday"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Start Time", "1200"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Duration", "5"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load Enable", "Enable"})
                ' Cyclic Mode has its own subgroup heading and three rows, 25 to 27: an enable
                ' flag, then the off and on times, both "1".
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Cyclic Mode", "Cyclic Mode", "Enable"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Genset Off Time", "1"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Genset On Time", "1"})

            End If

            ' Digital inputs A to E each add the same six rows, in order: Source, Name, Polarity,
            ' Action, Activation, delay. Adding an input means adding all six rows.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Inputs", "Digital Input A", "Source", "Not Used"})
            ' Input A fills rows 28 to 33. Every digital input block is six rows, so input n (A =
            ' 0) starts at row 28 + 6n: B at 34, C at 40, D at 46, E at 52.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input A"})
            ' All five inputs default to Close To Activate with a Shutdown action. Only the Name
            ' row differs, by its trailing letter.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            ' The delay is the text "1", and its unit, seconds, appears only in the label.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            ' Input B starts at row 34. Its subgroup name is written again on its first row, while
            ' the group cell stays blank because B still sits under Inputs.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input B", "Source", "Not Used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input B"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            ' Input C starts at row 40. The 28 + 6n positions hold only while each input keeps
            ' exactly these six rows in this order.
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

            ' Input E ends at row 57, so Analog Input 1 opens at row 58.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input E", "Source", "Not Used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input E"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            ' Each analog input block adds a Sensor selection row in front of the six rows the
            ' digital inputs use, making seven rows. This block fills rows 58 to 64 and names
            ' Engine temperature Sensor as its sensor.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Analog Input 1", "Sensor selection", "Engine temperature Sensor"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            ' The auxiliary letters do not follow the analog input numbers: Input 1 uses G, Input
            ' 2 uses H, Input 3 uses F and Input 4 uses I.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input G"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            ' Analog Input 1 ends at row 64, and the HWT Sensor subgroup starts at row 65.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            ' For this sensor the shutdown level (30) is above the warning level (25).
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "HWT Sensor", "HWT Shutdown", "Enable"})
            ' The threshold is in degrees C, stored as "30". With the warning at 25, a rising
            ' temperature reaches the warning level 5 degrees before the shutdown level.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "HWT Shutdown threshold (Deg C)", "30"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "HWT Warning", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "HWT Warning threshold (Deg C)", "25"})
            ' The five HWT rows take positions 65 to 69. The curve that follows runs from row 70
            ' (R1) to row 89 (T10).
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp Circuit Open Alarm", "Enable"})
            ' Ten resistance/temperature points follow, as alternating Rn and Tn rows. Resistance
            ' rises while temperature falls, for example R4 93 pairs with T4 90 and R7 458 pairs
            ' with T7 45. Inserting or dropping one row breaks every pair after it.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R1", "35"})
            ' Pair n sits at rows 68 + 2n and 69 + 2n. For n = 5 that gives row 78 (R5 120) and
            ' row 79 (T5 85).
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
            ' From R6 220 to R7 458 the resistance roughly doubles while the temperature drops 20
            ' degrees, from 65 to 45.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T7", "45"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R8", "700"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T8", "35"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R9", "850"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T9", "30"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R10", "1000"})
            ' T10 at row 89 is the coldest point, 25 at R10 1000. This is the same number as the
            ' HWT warning threshold.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T10", "25"})

            ' Analog Input 2 fills rows 90 to 96 with the same seven-row shape as Input 1, naming
            ' Fuel Level sensor on its first row.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input H"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            ' The low fuel shutdown level (10 %) is below the notification level (15 %).
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable"})
            ' The shutdown threshold is at row 98 and the notification threshold at row 100. A
            ' falling level crosses 15 % first and 10 % five points later.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LFL Shutdown threshold (%)", "10"})

            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LFL Notification", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LFL Notification threshold (%)", "15"})

            ' Capacity sits at row 101 and the theft threshold at row 103, with the theft alarm
            ' switch between them at row 102.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Tank Capacity(Ltr)", "50"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Alarm", "Enable"})
            ' The theft rate is a percentage of tank capacity per hour. With the 50 L capacity
            ' above, 50 %/Hr works out to 25 L per hour.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Threshold (%/Hr)", "50"})
            ' The open-circuit alarm switch and the sensor reference (Engine Body) are the last
            ' two fuel settings, at rows 104 and 105, just before the curve starts at row 106.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Lvl Open Circuit Alarm", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Sensor Reference", "Engine Body"})
            ' Ten resistance/level points as alternating Rn and Ln rows, both rising from R1 14
            ' with L1 0 to R10 184 with L10 100. Keep each L directly after its R.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R1", "14"})
            ' The pairs run from R1 at row 106 and L1 at row 107 up to L10 at row 125. The level
            ' steps by 10 at each point except the last, which jumps from 80 to 100.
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
            ' The resistance steps shrink toward the top of the range: R6 139 to R7 159 is 20 for
            ' a 10 % step, while R8 171 to R9 174 is only 3.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R7", "159"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L7", "60"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R8", "171"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L8", "70"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R9", "174"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L9", "80"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R10", "184"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L10", "100"})

            ' Analog Input 3 fills rows 126 to 132 and defaults its sensor to Not Used, unlike
            ' Inputs 1 and 2. Its LOP block and curve are still added after it.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Analog Input 3", "Sensor Selection", "Not Used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input F"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            ' For pressure the order is reversed from the HWT pair: the shutdown level (10) is
            ' below the warning level (15).
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "LOP Sensor", "LOP Shutdown", "Enable"})
            ' The LOP thresholds are in bar: shutdown "10" at row 134 and warning "15" at row 136.
            ' A falling pressure therefore crosses the warning level 5 bar before the shutdown
            ' level.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LOP Shutdown threshold (bar)", "10"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LOP Warning", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LOP Warning threshold (bar)", "15"})
            ' This row closes the LOP block at row 137, and the curve starts at row 138.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LOP Open circuit alarm", ""})
            ' Ten resistance/pressure points as alternating Rn and Vn rows. Points 6 to 10 all
            ' hold 96 and 5, so the values only change up to point 6 while the table keeps its
            ' ten-point length.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R1", "10"})
            ' R1 sits at row 138 and V1 at row 139. Each Vn follows its Rn, so R6 96 and V6 5 sit
            ' at rows 148 and 149.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V1", "0"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R2", "30"})
            ' From R1 to R6 the resistance rises by 20, 18, 16, 16 and 16 per point, while V rises
            ' by exactly 1 each time.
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
            ' V10 at row 157 ends the LOP curve, and Analog Input 4 starts at row 158.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "V10", "5"})

            ' Analog Input 4 has eight rows before its thresholds: the usual seven, then a
            ' Shutdown switch. Together they fill rows 158 to 165.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Analog Input 4", "Sensor Selection", "Not Used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary Input I"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
            ' Unlike the sensor blocks above, this input keeps its shutdown and warning settings
            ' inside the Analog Input 4 subgroup, with no separate subgroup heading.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Shutdown", "Enable"})
            ' The shutdown threshold (10) is below the warning threshold (20). Warning defaults to
            ' None.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Shutdown Threshold", "10"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Warning", "None"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Warning Threshold", "20"})
            ' The open-circuit action defaults to None at row 169, the last row before the I/O
            ' curve starts at row 170.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Open Ckt Alarm Action", "None"})
            ' These In/On pairs start with the same numbers as the LOP curve: 10/0, 30/1, 48/2,
            ' 64/3, 80/4, then 96/5 repeated up to point 10.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "I1", "10"})
            ' I1 sits at row 170 and O1 at row 171. Pair n is at rows 168 + 2n and 169 + 2n, so
            ' I10 and O10 end at rows 188 and 189.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "O1", "0"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "I2", "30"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "O2", "1"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "I3", "48"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "O3", "2"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "I4", "64"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "O4", "3"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "I5", "80"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "O5", "4"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "I6", "96"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "O6", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "I7", "96"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "O7", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "I8", "96"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "O8", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "I9", "96"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "O9", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "I10", "96"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "O10", "5"})

            ' Outputs A to F each add a Source row then a Polarity row, so the group is twelve
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Outputs", "Digital Output A", "Source", "Disable"})
            ' Output n (A = 0) has its Source row at 190 + 2n and its Polarity row one row later.
            ' F, with n = 5, lands at rows 200 and 201.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output B", "Source", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output C", "Source", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output D", "Source", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            ' Every output defaults to Disable as its source with Active High polarity, so the six
            ' blocks differ only in the subgroup letter.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output E", "Source", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output F", "Source", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})

            ' Cranking timers are in seconds. With three start attempts set under Engine, these
            ' hold and rest times apply to each attempt.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Timers", "Cranking", "Crank Hold Time (sec)", "5"})
            ' The cranking timers take rows 202 to 205, and every default in them is "5".
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Crank Rest Time (sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Manual Start Delay (sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Auto Start Delay (sec)", "5"})

            ' The General timer subgroup starts at row 206 with a safety monitoring delay of 10 s
            ' and runs to Auto Exit Time at row 219.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "General", "Safety Monitoring Delay (sec)", "10"})

            ' One row either way, holding "2", so the timer group keeps its length when mains
            ' sensing is absent.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' This branch runs only when MainsSensing.Equals(0) returns True. Either branch
                ' writes row 207.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "2"})
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mains Detect Delay (sec)", "2"})
            End If

            ' This Reserved row at 208 holds "3" on every variant and depends on no flag.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "3"})

            ' Warm-up is row 209, between the two MainsSensing rows. Both flag checks must stay on
            ' either side of it to keep rows 207 and 210 in place.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Warm-Up Delay (sec)", "5"})

            ' One row either way, holding "5". This mirrors the Mains Detect Delay row above.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' The property is read a second time here. When it returns the same result both
                ' times, rows 207 and 210 get matching kinds of label.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "5"})
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Return To Mains Delay (sec)", "5"})
            End If

            ' The cooling, stop action and additional stopping times are rows 211 to 213, all "5".
            ' A Reserved "5" follows at row 214.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Cooling Time (sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Stop Action Time (sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Additional Stopping Time(sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power Save Mode Delay (sec)", "30"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Screen Changeover Time (sec)", "5"})
            ' The deep sleep delay (60 s) is twice the power save delay (30 s) set just above.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Mode Delay (sec)", "60"})
            ' The sounder alarm and auto exit times both hold "60", like the deep sleep delay.
            ' Auto Exit Time at row 219 is the last timer.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Sounder Alarm Time (sec)", "60"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Auto Exit Time (sec)", "60"})

            ' The Generator groups use only Reserved labels and are not tied to any flag. Each
            ' group adds eight rows on every variant.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Generator", "Alternator Config", "Reserved", "No"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "4"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1 Phase"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "200"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "50"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "None"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Disable"})

            ' The values alternate a Yes/No row with a number, in the pattern Yes 180, No 180, Yes
            ' 260, No 260. The frequency block below repeats that pattern with 45 and 55.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Voltage Monitoring", "Reserved", "Yes"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "180"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "No"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "180"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Yes"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "260"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "No"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "260"})

            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Frequency Monitoring", "Reserved", "Yes"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "45"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "No"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "45"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Yes"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "55"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "No"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "55"})

            ' Both branches add fifteen rows: six for current monitoring and nine for load
            ' monitoring, with matching values. Keep the two branches the same length.
            If (frmMain.ProductProperties.CTLoad.Equals(0)) Then

                ' When CTLoad.Equals(0) is True, the Reserved rows from row 244 on still hold the
                ' labelled branch's values: 200, Shutdown, 120, 10, 0.1 and the cable location.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Current monitoring", "Reserved", "200"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Shutdown"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "120"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "10"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "0.1"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "On Alt Output Cable"})

                ' Load Monitoring starts at row 250 on both branches, after the six current rows.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Load Monitoring", "Reserved", "40"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Shutdown"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "110"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "30"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Shutdown"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "10"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "10"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Enable"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "10"})
            Else

                ' Current monitoring fills rows 244 to 249. The 120 A threshold and the 10 s delay
                ' are at rows 246 and 247.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Current monitoring", "CT Ratio", "200"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-current Action", "Shutdown"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-current Threshold (Amp)", "120"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-current Delay (sec)", "10"})
                ' The correction factor is the decimal text "0.1". Like every default here it is
                ' stored as a string, so no number formatting is applied when the row is added.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "CT Correction Factor", "0.1"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "CT Location", "On Alt Output Cable"})

                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Load Monitoring", "Generator Rating (kW)", "40"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-load Action", "Shutdown"})
                ' This is a percentage of the generator rating above. 110 % of 40 kW is 44 kW.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-load Threshold (%)", "110"})
                ' The 30 s over-load delay sits at row 253, right after the threshold at row 252.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-load Delay time (sec)", "30"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Action", "Shutdown"})
                ' The unbalanced load threshold is 10 % and its delay 10 s, at rows 255 and 256.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Threshold (%)", "10"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Delay (sec)", "10"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Extended Over-load Trip", "Enable"})
                ' This row is also a percentage. It is 10 by default.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Ext Over-load Trip Threshold (%)", "10"})
            End If

            ' Both branches add seventeen rows: five config rows, then four monitoring groups of
            ' three. Only the labels differ.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then

                ' The Mains group begins at row 259. With MainsSensing at 0, the Reserved rows
                ' copy the labelled defaults: Disable, 3 Phase, Disable, None, Disable.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Mains", "Mains Config", "Reserved", "Disable"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "3 Phase"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Disable"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "None"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Disable"})

                ' Each monitoring subgroup here is an enable row followed by two numbers. Under
                ' Voltage holds 150 then 180, in the same order as trip then return in the other
                ' branch.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Under Voltage Monitoring", "Reserved", "Enable"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "150"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "180"})

                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Over voltage Monitoring", "Reserved", "Enable"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "250"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "280"})

                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Under Frequency Monitoring", "Reserved", "Enable"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "20"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "30"})

                ' Over Frequency is the last Mains subgroup, at rows 273 to 275.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Over Frequency Monitoring", "Reserved", "Enable"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "60"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "65"})
            Else

                ' Mains Monitoring defaults to Disable on this branch as well. The flag changes
                ' only the labels in this group.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Mains", "Mains Config", "Mains Monitoring", "Disable"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mains AC system", "3 Phase"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Detection ", "Disable"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Action", "None"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Partial Healthy Phase", "Disable"})

                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Under Voltage Monitoring", "Monitoring Enable", "Enable"})
                ' The return level sits above the trip level, giving a 30 V gap: trip at 150,
                ' return at 180.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Voltage Trip (Volt)", "150"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Voltage Return (Volt)", "180"})

                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Over voltage Monitoring", "Monitoring Enable", "Enable"})
                ' Over-voltage trips at 280 and returns at 250, so the return level lies 30 V
                ' below the trip level, the same size of gap as the under-voltage pair.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Voltage Trip (Volt)", "280"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Voltage Return (Volt)", "250"})

                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Under Frequency Monitoring", "Monitoring Enable", "Enable"})
                ' The frequency return level is 10 Hz above the trip level: trip at 20, return at
                ' 30.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Frequency Trip (Hz)", "20"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Frequency Return (Hz)", "30"})

                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Over Frequency Monitoring", "Monitoring Enable", "Enable"})
                ' Over-frequency trips at 65 and returns at 60, a 5 Hz gap, which is half the 10
                ' Hz gap of the under-frequency pair.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Frequency Trip (Hz)", "65"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Frequency Return (Hz)", "60"})
            End If


            ' The start attempts count works together with the crank hold and rest times set under
            ' Timers.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Engine", "Crank Disconnect", "Start Attempts", "3"})
            ' Crank disconnect fills rows 276 to 286. The LOP disconnect switch at row 277 is
            ' followed by its 4 bar threshold at row 278.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On LOP Sensor", "Enable"})
            ' The 4 bar disconnect pressure is below both LOP defaults above: the 10 bar shutdown
            ' and the 15 bar warning.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect Pressure Threshold (bar)", "4"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mon Pres Switch Before Start", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mon Pres Sensor Before Start", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On LLOP Switch", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "LLOP Switch Transient Time (sec)", "4"})
            ' This Reserved "20" sits at row 283, between the LLOP transient time and the engine
            ' speed, and keeps the speed row at 284.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "20"})
            ' This 600 RPM crank disconnect speed sits below the 700 RPM under-speed threshold set
            ' under Speed Monitoring.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Speed (RPM)", "600"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On Charging Alt Voltage", "Enable"})
            ' This threshold is the text "1". The Chrg Alt Fail Threshold later in the table is 10
            ' (volt).
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Charging Alt Voltage Threshold", "1"})

            ' Speed sensing defaults to MPU, and Speed Monitoring fills rows 287 to 295.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Speed Monitoring", "Engine Speed Sense Source", "MPU"})
            ' With 110 teeth passing the pickup per revolution, 1500 RPM gives 110 × 1500 / 60 =
            ' 2750 pulses per second. The 1600 RPM over-speed default gives about 2933.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Flywheel Teeth", "110"})
            ' W-Point Frequency also holds 110, the same number as the teeth count above it, but
            ' the two are separate rows with separate values.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "W-Point Frequency", "110"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Shutdown", "Enable"})
            ' Under-speed at 700 RPM and over-speed at 1600 RPM, each with a 3 s delay, leave a
            ' 900 RPM band between them.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Threshold (RPM)", "700"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Delay (sec)", "3"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-speed Threshold (RPM)", "1600"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over-speed Delay (sec)", "3"})
            ' Gross over-speed is the percentage "100" and is the last Speed Monitoring row, at
            ' 295.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Gross Over-speed Threshold (%)", "100"})

            ' The low battery default (9 V) and the high battery default (18 V) both raise a
            ' Warning after 30 s.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Battery Monitoring", "Low Battery voltage action", "Warning"})
            ' The low battery threshold of 9 V sits at row 297 and the high threshold of 18 V at
            ' row 300, exactly twice the low value.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Threshold (volt)", "9"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Delay (sec)", "30"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Action", "Warning"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Threshold (volt)", "18"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Delay (sec)", "30"})

            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown"})
            ' Charging alternator fail fills rows 302 to 304. Unlike the battery limits, it
            ' defaults to a Shutdown action, with a 10 V threshold and a 30 s delay.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Chrg Alt Fail Threshold (volt)", "10"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Chrg Alt Fail Delay (sec)", "30"})

            ' A preheat time of 0 s is the default here.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Preheat", "Preheat Timer (sec)", "0"})
            ' The temperature limit switch defaults to Disable, while its limit on row 307 still
            ' holds 60 degC.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature Limit", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature Limit (degC)", "60"})

            ' The Maintenance filter due time is given in engine hours. The date rows that follow
            ' depend on RTC support.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Maintenance", "Filter", "Alarm Action", "Notification"})
            ' Due At Engine Hours holds "100" at row 309. The filter alarm action above it is
            ' Notification.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Due At Engine Hours", "100"})

            ' Three rows either way. The date rows get real labels only when the product has an
            ' RTC.
            If frmMain.ProductProperties.RTC.Equals(0) Then

                ' The three date rows are 310 to 312. They hold the same default text on both
                ' branches, so only their labels differ.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", ""})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", ""})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", ""})


            Else

                ' With an RTC, the day, month and year rows take the same positions, 310, 311 and
                ' 312.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Alarm Due Day", ""})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Alarm Due Month", ""})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Alarm Due Year", ""})


            End If

            ' Both GoverningMode branches add the same 28 rows in the same order with the same
            ' values. The flag does not change this table's contents, so any edit to one branch
            ' must be repeated in the other to keep them identical.
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' The Rotary Actuator rows start at 313. The last one, Start / Stop Device Config,
                ' lands at row 340, so an empty table ends up with 341 rows on every variant.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Rotary Actuator", "General", "Reserved", "PID"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "4"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Clockwise"})
                ' Engine Start Strategy holds six rows, 316 to 321.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Engine Start Strategy", "Reserved", "50"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Isochronous"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Enable"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1600"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1600"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "60"})

                ' Gen EGov Config is ten rows, 322 to 331. Its second row holds "0" here, the same
                ' value the CTLoad check writes in the other branch.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Gen EGov Config", "Reserved", "Isochronous"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "0"})
                ' The Gen EGov values 1500, 25, 100, 50, 100, 1, 100, 100 recur in the same order
                ' under Engine EGov Configuration.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1500"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "25"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "50"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})

                ' Engine EGov Configuration takes eight rows, 332 to 339.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Engine EGov Configuration", "Reserved", "1500"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "25"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "50"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})

                ' This single row at 340 is the last one added before the return value is set.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Start / Stop Device Config", "Reserved", "100"})
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Rotary Actuator", "General", "Reserved", "PID"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "4"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Clockwise"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Engine Start Strategy", "Reserved", "50"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Isochronous"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Enable"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1600"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1600"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "60"})

                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Gen EGov Config", "Reserved", "Isochronous"})

                ' Either branch adds one Reserved row holding "0". Gen EGov Config therefore stays
                ' ten rows long whatever CTLoad is.
                If (frmMain.ProductProperties.CTLoad.Equals(0)) Then
                    ' This path runs only when CTLoad.Equals(0) returns True, yet both paths add
                    ' the identical row.
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "0"})
                Else
                    frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "0"})
                End If

                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1500"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "25"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "50"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})

                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Engine EGov Configuration", "Reserved", "1500"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "25"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "50"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved)", "1"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})

                ' This branch also ends at row 340, so both GoverningMode branches stop at the
                ' same index.
                frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Start / Stop Device Config", "Reserved", "100"})
            End If

            ' In VB, assigning to the function name sets the return value. True is reached only
            ' after every row has been added.
            InitialiseDataTable_GC701_R1 = True

        Catch ex As Exception

            ' The exception itself is dropped. Callers see only False, alongside whatever rows
            ' were already added.
            InitialiseDataTable_GC701_R1 = False

        End Try

    End Function


#End Region


End Module
