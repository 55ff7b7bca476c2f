Imports System.Data.SqlClient
Imports System.IO.File

Partial Module M_SGC110__R3
    ''' <summary>
    ''' Fills Tables(0) of frmMain.DataSet_string with default settings. Each row has four values:
    ''' group, sub-group, parameter name and default value. Rows are only appended and the table is
    ''' never cleared here, so a second call on the same table adds a second full set. The table
    ''' needs at least four columns, because Rows.Add throws when given more values than there are
    ''' columns. Returns True once every row is added and False on any exception.
    ''' </summary>
    Public Function InitialiseDataTable_SGC110_R3() As Boolean
        ' Everything, including the rename and every property read, sits inside this Try, so any
        ' exception ends in the Catch below. That covers a missing table, a duplicate table name,
        ' a value a typed column cannot store, or a constraint the table enforces. Nothing is
        ' undone there: the new table name and every row added before the failing call stay in
        ' place.
        Try
            ' The table is renamed only on an exact match of this device name. For any other name
            ' the rows are still added, under the table's existing name.
            If frmMain.ProductProperties.DeviceName = "SGC110 (R3.0)" Then
                ' Table names in one DataSet must be distinct, so if another table in
                ' DataSet_string already has this name the assignment throws, and the method
                ' returns False before a single row is added. Giving the same table its own name
                ' again does not throw, so a repeat call on this device gets past this line and
                ' appends rows.
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_SGC110_R3"
            End If

            ' The group name is filled only on the first row of each group, and the sub-group name
            ' only on the first row of each sub-group. Later rows leave those two columns as empty
            ' strings.
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' Rows.Add fills columns in table order from the four values: the first column gets
            ' the group, the second the sub-group, the third the parameter name and the fourth the
            ' default. Any further columns get their own default value. If the table started
            ' empty, Profile Name is row 0 and this row is row 1.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")
            ' Display opens a new sub-group inside the Module group, so its group column is empty
            ' while its sub-group column is filled. From an empty table this is row 6, and the
            ' Module group ends with the next row at row 7.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' Every hardware check in this method follows one rule. When the property equals 0,
            ' the block is still added with the same number of rows, in the same order and with
            ' the same default values, but each parameter name becomes "Reserved". This keeps the
            ' table the same length and layout for every hardware option. A row added to or
            ' removed from one branch must be matched in the other; here each branch adds four
            ' rows.
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                ' The reserved rows keep the Communication sub-group label and the four defaults
                ' of the named branch. From an empty table, None, 2, 9600 and None therefore sit
                ' at rows 8 to 11 whichever branch runs.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                ' The two branches differ only in the third column. If a default here changes but
                ' its reserved twin above does not, the fourth column at that position then
                ' depends on RS485Support as well as the name.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If


            ' RTC gates two places: the two auto exercise schedules here and the due-date rows of
            ' the Maintenance group. Each branch here adds 12 rows as two blocks of six. The
            ' reserved second block repeats the "Auto Exercise" sub-group label, just as the named
            ' second block does.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                ' With RTC at 0 these 12 rows take rows 12 to 23 from an empty table, the same
                ' positions as the named exercise rows, and their defaults match those rows value
                ' for value.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")

                ' The second reserved block stands in for Exercise 2. Its six defaults repeat the
                ' first block's Enable, Monthly, Monday, 1200, 5 and Enable.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            Else
                ' Start Time 1200 and On Duration 5 are stored as text like every other default.
                ' Nothing here parses them or checks a range.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 1 Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Occurrence", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Start Day", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 On Duration", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Load Transfer Enable", "Enable")

                ' Exercise 2 carries the same six defaults as Exercise 1, so both schedules start
                ' out identical and enabled. From an empty table this block fills rows 18 to 23.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 2 Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Occurrence", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Start Day", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 On Duration", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Load Transfer Enable", "Enable")
            End If


            ' Digital inputs A to E each add six rows in the same order: source, name, polarity,
            ' action, activation, delay. The five blocks give 30 rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            ' The Name default follows the input's letter, Auxiliary Input A here. The other five
            ' defaults are the same for every digital input block in the method, including the
            ' lettered blocks inside the analog inputs below.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")

            ' Worked from an empty table, block A fills rows 24 to 29. B therefore starts at row
            ' 30, C at 36, D at 42 and E at 48, and E's delay row ends the plain inputs at row 53.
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

            ' Input E is the last plain digital input. The next row opens Analog Input 1 under the
            ' same Inputs group, so its group column stays empty and only the sub-group column
            ' changes.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Digital Input E Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation Delay (Sec)", "1")

            ' Each analog input block starts with its sensor selection row, then carries one
            ' six-row digital input block. The letters follow the analog inputs, not the alphabet:
            ' input 1 holds G, input 2 holds H and input 3 holds F. These come after the plain
            ' digital inputs A to E.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Engine Temp Sensor Selection", "Engine temperature Sensor")
            ' From an empty table, Analog Input 1's selection row is row 54 and its G block fills
            ' rows 55 to 60. The G rows leave the sub-group column empty, so by position they fall
            ' under Analog Input 1.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")
            ' Ten R/T pairs follow this row, each R row directly before its T row, making 21 rows
            ' with the enable row. By default R rises from 35 to 1000 while T falls from 125 to
            ' 25. Keep each pair together and in this order.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Coolant Temperature", "Engine Coolant Temp Circuit Fault Action", "Enable")
            ' Worked from an empty table, the enable row is 61, R1 is 62 and T1 is 63. Pair n
            ' therefore sits at rows 60 + 2n and 61 + 2n, so R10 and T10 end at rows 80 and 81.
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
            ' From R5 to R7 the default T falls in two steps of 20, from 85 to 65 to 45, while R
            ' grows from 120 to 458. Every other T step falls by 5 to 15.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R7", "458")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T7", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R8", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T8", "35")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R9", "850")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T9", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T10", "25")

            ' The sub-group label here is "Analog Input 2 " with a trailing space, unlike "Analog
            ' Input 1" and "Analog Input 3". Matching this label by exact text needs the space.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Fuel Sensor Selection", "Fuel Level sensor")
            ' From an empty table the Analog Input 2 selection row is row 82 and its H block fills
            ' rows 83 to 88. The letter H belongs to input 2, as the comment above the Analog
            ' Input 1 block sets out.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")
            ' Fuel Level Monitoring opens a sub-group inside the same Inputs group, not a new
            ' group. Its nine rows, 89 to 97 from an empty table, sit between the H block and the
            ' fuel curve.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            ' This default of 15 is above the shutdown threshold default of 10 two rows up. The
            ' code stores both as text and does not compare them.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' Ten R/L pairs follow, each R row before its L row. By default both rise together: R1
            ' 14 goes with L1 0, and R10 184 with L10 100.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R1", "14")
            ' Worked from an empty table, R1 is row 98 and L1 is row 99. Pair n therefore sits at
            ' rows 96 + 2n and 97 + 2n, ending with R10 at 116 and L10 at 117, just before Analog
            ' Input 3 at 118.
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
            ' The L defaults step by 10 per pair, from 0 to 100, while the R steps vary. The
            ' largest is 37, from 37 to 74 between R3 and R4, and the smallest is 3, from 171 to
            ' 174 between R8 and R9.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L6", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R7", "159")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L7", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R8", "171")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L8", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R9", "174")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L9", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R10", "184")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L10", "100")

            ' From an empty table the Analog Input 3 selection row is row 118. Unlike the
            ' selection rows of inputs 1 and 2, it defaults to Not Used.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "LOP Resistive Sensor Selection", "Not Used")
            ' The F block fills rows 119 to 124 from an empty table, after the G and H blocks.
            ' Across the table the lettered inputs therefore appear in the order A to E, G, H, F.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")

            ' Unlike the other enable rows, this one defaults to an empty string.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Open circuit alarm", "")
            ' Points 6 to 10 all repeat 96 and 5, so the default curve has six distinct points
            ' while still filling all ten pairs. The block stays at 20 rows whatever the values.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R1", "10")
            ' Worked from an empty table, the open-circuit row is 125, R1 is 126 and V1 is 127.
            ' Pair n therefore sits at rows 124 + 2n and 125 + 2n, so V10 lands at row 145.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R5", "80")
            ' Over the six distinct points, V rises by exactly 1 per point while R steps by 20,
            ' 18, 16, 16 and 16, from 10 up to 96.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V6", "5")
            ' R7 to R10 and V7 to V10 are separate copies of point 6, not references to it.
            ' Changing R6 or V6 alone leaves these four pairs at 96 and 5.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V10", "5")

            ' Analog Input 4 is always reserved, with no hardware check, and adds 32 rows. From
            ' the thirteenth row on, the values repeat the ten LOP resistive pairs above, from 10
            ' and 0 up to 96 and 5.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 4", "Reserved", "Not Used")
            ' Counting from the Analog Input 4 row, the 32 rows run as follows. First a
            ' selection-style row. Then six rows holding a digital input block's defaults with the
            ' name Auxiliary Input I. Then five rows of Enable, 10, None, 20 and None. Then the 20
            ' curve values. From an empty table they fill rows 146 to 177.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
            ' This thirteenth row of the block is where the copy of the LOP Resistive values
            ' begins. The values are repeated as text, so a change to the LOP curve above does not
            ' carry over here.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "96")
            ' Last of the 32 reserved rows, row 177 from an empty table. The next row starts the
            ' Outputs group, so it fills the group column again.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")

            ' Six outputs, A to F, two rows each, all disabled and active high by default.
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Output A Source", "Disable")
            ' From an empty table the outputs fill rows 178 to 189. Output letter k, counting A as
            ' 0, has its Source row at 178 + 2k and its Polarity row one row later; F's Source is
            ' at 188.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output A Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Output B Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output B Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Output C Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output C Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Output D Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output D Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Output E Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output E Polarity", "Active High")
            ' Output F's pair ends the Outputs group at row 189 from an empty table, and the
            ' Timers group starts on the next row with its own group label.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Output F Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output F Polarity", "Active High")

            ' Timer defaults are in seconds. Only the two mains timers below depend on hardware.
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' The Cranking sub-group holds four rows, all defaulting to 5. From an empty table
            ' they are rows 190 to 193.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            ' General keeps the Timers group but starts a new sub-group. From an empty table
            ' Safety Monitoring Delay is row 194, so the first mains timer row below is row 195.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")

            ' MainsSensing is checked twice inside the timers and again for the whole Mains group,
            ' not once. The two mains timer rows sit between other timers: one after Safety
            ' Monitoring Delay, one after Warm-Up Delay. A single combined check would move them
            ' and change the row order.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' Both branches add one row with default 2. That keeps Alternator Detect Delay at
                ' row 196 from an empty table whatever MainsSensing holds.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            ' From an empty table Warm-Up Delay is row 197, so the second mains timer below is row
            ' 198 and Engine Cooling Time is row 199.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")

            ' Second MainsSensing check. In both branches it keeps this row between Warm-Up Delay
            ' and Engine Cooling Time.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                ' Both branches default this row to 5, so only the third column tells the two
                ' cases apart.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If

            ' From an empty table these nine rows are 199 to 207. None of them depends on
            ' hardware, so their positions move only if a row above them is added or removed.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' Power Save Mode Delay and Deep Sleep Mode Delay share their names with the Power
            ' Save Mode and Deep Sleep Mode rows of the Module group, which default to Enable and
            ' Disable. The delays default to 30 and 60.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")

            ' The warning threshold defaults equal the shutdown thresholds: 180 and 260 volts, 45
            ' and 55 Hz. The warnings are off and the shutdowns on.
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' From an empty table the Generator group starts at row 208 with Alternator Present,
            ' and Alternator Config runs to Auto Load Transfer at row 215.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset AC System", "1 Phase")
            ' The Min Healthy Voltage default of 200 lies between the default voltage shutdown
            ' thresholds of 180 and 260. The Min Healthy Frequency default of 50 lies between 45
            ' and 55.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Phase Reversal Detection", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold (volt)", "260")
            ' Frequency Monitoring repeats the eight-row layout of Voltage Monitoring. Each has an
            ' enable and a threshold for under shutdown, under warning, over shutdown and over
            ' warning, in that order. From an empty table it fills rows 224 to 231.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "55")

            ' CTLoad gates 13 rows in both branches: six under Current monitoring and seven under
            ' Load Monitoring. The same flag also gates the droop row in the actuator group
            ' further down.
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                ' In both branches, from an empty table, Current monitoring fills rows 232 to 237
                ' and Load Monitoring fills rows 238 to 244.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0.1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")

                ' The reserved Load Monitoring rows keep the named branch's defaults in the same
                ' order: 40, Shutdown, 110, 30, Shutdown, 10 and 10. That way the fourth column at
                ' each position does not depend on CTLoad.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Reserved", "40")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "110")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                ' 0.1 is the only default in the method with a decimal point. Like every value
                ' here it is passed as a string, so a fourth column of a numeric type would have
                ' to convert it.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")

            End If

            ' Without mains sensing, all 17 rows of the Mains group are still added. The group and
            ' sub-group labels stay; only the parameter names become "Reserved".
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' From an empty table the Mains group fills rows 245 to 261 in both branches. This
                ' row starts a new group, so it carries both the group and the sub-group label.
                ' The five sub-groups hold 5, 3, 3, 3 and 3 rows.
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

                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Partial Healthy Phase", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Under Voltage Monitoring Enable", "Enable")
                ' In this branch the under limits have trip below return and the over limits have
                ' trip above return. Voltage runs trip 150 with return 180, then trip 280 with
                ' return 250. Frequency runs trip 20 with return 30, then trip 65 with return 60.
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


            ' The Engine group has no hardware check. Its ECU rows are reserved in every case.
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' From an empty table the Engine group starts at row 262, and Crank Disconnect fills
            ' rows 262 to 272 with eleven rows.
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
            ' From an empty table Speed Monitoring fills rows 273 to 281. Its defaults give an
            ' under-speed threshold of 700 RPM and an over-speed threshold of 1600 RPM, each with
            ' a 3 second delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-point Frequency", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            ' Battery Monitoring uses the same three-row pattern of action, threshold and delay
            ' for low and then high voltage. The defaults are Warning, 9 and 30, then Warning, 18
            ' and 30.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooalnt Temperature Limit", "Disable")
            ' From an empty table this is row 293, the last Engine row before the reserved ECU
            ' rows at 294 to 320.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooalnt Temperature Limit (degC)", "60")
            ' The ECU rows, 27 in all, are always reserved, with no hardware check. Under
            ' Communication Setup, the first value 3 is followed by five repeats of 0, None, Never
            ' and a final 0.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Control Unit", "Reserved", "None")
            ' The 27 reserved ECU rows split as one under Engine Control Unit, five under
            ' Measurements From ECU, four under Controls To ECU and 17 under Communication Setup.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Measurements From ECU", "Reserved", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Controls To ECU", "Reserved", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication Setup", "Reserved", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Never")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Never")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Never")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Never")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Never")
            ' This closing 0 brings Communication Setup to 17 rows: the opening 3, five groups of
            ' three, and this row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
            ' This sub-group has the same label as the "Lube Oil Pressure" block under Inputs. The
            ' label alone does not tell the two blocks apart; their position does.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Shutdown", "Disable")
            ' From an empty table these Lube Oil Pressure rows are 321 to 324, and the Engine
            ' Coolant Temp Sensor rows below are 325 to 328. Both blocks default their shutdown
            ' and warning enables to Disable.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown Threshold (bar)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning Threshold (bar)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Coolant Temp Sensor", "Engine Coolant Temp Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Coolant Temp Shutdown Threshold", "27")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Coolant Temp Warning", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Coolant Temp Warning Threshold", "25")
            ' Maintenance has a single sub-group, Filter. These two rows are added whatever the
            ' hardware; the three due-date rows after them depend on RTC.
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' From an empty table Alarm Action is row 329 and this row is 330. The three due-date
            ' rows below then fill rows 331 to 333 in either RTC branch.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' Second RTC check. Both branches add three due-date rows, all with empty defaults.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If


            ' With GoverningMode 0 the whole Rotary Actuator group is reserved. Both branches add
            ' 20 rows: three under General, six under Engine Start Strategy, ten under Gen EGov
            ' Config and one under Start / Stop Device Config.
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' From an empty table the Rotary Actuator group fills rows 334 to 353 in both
                ' branches. General takes rows 334 to 336, Engine Start Strategy 337 to 342, Gen
                ' EGov Config 343 to 352, and Start / Stop Device Config 353.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
                ' The reserved branch keeps the named branch's defaults position by position, down
                ' to the droop slot two rows into Gen EGov Config, which holds 0 here as it does
                ' in either CTLoad case below.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Reserved", "Isochronous")
                ' This is the droop slot, row 344 from an empty table. On this branch CTLoad is
                ' not read for it.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
            Else
                ' In the named branch the CTLoad check nested below adds exactly one row in either
                ' case. That keeps the droop row at row 344 from an empty table, so this branch
                ' also adds 20 rows.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "60")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Gen Set Speed Selection", "Isochronous")
                ' This nested CTLoad check means the droop row is named only when both
                ' GoverningMode and CTLoad are non-zero. When GoverningMode is 0, the droop row is
                ' one of the reserved rows above, whatever CTLoad holds.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    ' The reserved droop row keeps the default 0 of Gen Droop %, so with
                    ' GoverningMode non-zero only the third column changes with CTLoad.
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Droop %", "0")
                End If

                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Unloading Factor", "100")
                ' Running Steps is the last row the method adds. From an empty table it is row
                ' 353, which gives 354 rows in all.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")

            End If

            ' Each pair of branches adds the same number of rows, so every combination of
            ' RS485Support, RTC, MainsSensing, CTLoad and GoverningMode gives 354 rows per call.
            ' In order, the blocks add 8, 4, 12, 30, 28, 36, 28, 32, 12, 18, 24, 13, 17, 32, 27,
            ' 8, 5 and 20 rows.
            Return True
        Catch ex As Exception
            ' The exception is dropped, so the caller learns only that some step failed, not which
            ' one. Rows added before the failure remain, so the table can hold a partial set, and
            ' a later call on the same table appends after those rows.
            Return False

        End Try


    End Function

End Module
