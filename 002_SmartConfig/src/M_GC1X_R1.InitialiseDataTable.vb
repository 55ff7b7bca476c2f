' Builds the default configuration table for one product profile by appending rows to the first
' table of frmMain.DataSet_string, after renaming that table to ProductProperties.FileName. Each
' row passes four strings: a top-level group, a sub-group, a parameter label and its default
' value. The first two cells stay empty until a new group or sub-group starts. Five
' ProductProperties flags (RS485Support, RTC, MainsSensing, CTLoad and GoverningMode) each switch
' some blocks between named labels and rows labelled "Reserved". Each such pair of branches adds
' the same number of rows, so every later row keeps its position whatever the flags hold. The
' table must already exist with at least four columns, and the caller learns of success or failure
' only through the Boolean result.
Partial Module M_GC1X_R1

#Region "Function -- Initialise DATA TABLE GC1X R1"
    ''' <summary>
    ''' Returns True once every row has been appended, and False if anything in the body throws. The
    ''' table is not cleared first, so calling this twice on the same table appends a second full
    ''' set of rows after the first. Row order is the real output here: each block below is written
    ''' in a fixed sequence, and inserting or removing a row shifts the index of every row after it.
    ''' </summary>
    Public Function InitialiseDataTable_GC1X_R1() As Boolean
        ' The table rename just inside the Try can fail before any row is added. If the DataSet
        ' has no table at index 0, the indexer throws. If another table in the same DataSet
        ' already carries the new name, DataTable raises a duplicate-name exception. Either way
        ' the Catch turns the failure into a False result.
        Try
            ' Define table name in default DataSet
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' Add rows into default DataSet
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' The row just above opens both the "Module" group and its "General" sub-group. This
            ' row and the five after it leave both group cells empty, so the General sub-group
            ' spans seven rows in all. Every default is passed as a string, even numeric ones, so
            ' whatever reads the table gets text and must convert it itself.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")

            'For Display changes
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' A flag value equal to 0 selects the Reserved labels, and any other value selects the
            ' named MODBUS labels. Both branches add exactly four rows with the same defaults in
            ' the same order ("None", "2", "9600", "None"). Only the third cell differs, so the
            ' Auto Exercise rows that follow land at the same indexes either way.
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Reserved", "None") 'X2-E 21 ver Change
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                ' The named branch carries the same four default values as the Reserved branch
                ' above. A change to a default here needs the matching change there, or the two
                ' flag settings start from different values.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If

            ''''''''''''''''''X2-E change (from September version)

            If frmMain.ProductProperties.RTC.Equals(0) Then
                ' An RTC value equal to 0 selects fifteen Reserved rows. That is two six-row event
                ' blocks plus a three-row cyclic block, 6 + 6 + 3 = 15, which matches the named
                ' branch row for row. Each event block repeats "Auto Exercise" in the second cell,
                ' so the second event opens a fresh sub-group row of the same name instead of
                ' continuing the first.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable") 'X2-E 07 ver Change 'no relevanr parameters for Profile 1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable") ' =====X2-E no reg change =================================================
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                ' The three cyclic rows default to "Enable", "1" and "1", the same values the
                ' named branch gives its Cyclic Mode, Genset Off Time and Genset On Time rows.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Reserved", "Enable") '=========================================================================
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
            Else
                ' Both events carry identical defaults: enabled, monthly, starting Monday, start
                ' time "1200", duration "5", load enabled. Each event is a fixed six-row run from
                ' the enable row to Load Enable, so any new per-event field must be added to both
                ' events and to both RTC branches to keep the counts equal.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable") 'no relevanr parameters for Profile 1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Duration", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable") ' =====X2-E no reg change =================================================
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Duration", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Enable", "Enable")
                ' "Cyclic Mode" appears as both the sub-group label and the first parameter label.
                ' The two following rows carry the off and on times.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable") '=========================================================================
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Time", "1")
            End If

            ' For Inputs and their sub menu items
            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
            ' The unnumbered row above opens the "Inputs" group with Digital Input A. Each digital
            ' input from A to E is the same six-row run: Source, Name, Polarity, Action,
            ' Activation and the activation delay. Five inputs give 30 rows. Only the Name default
            ' changes from block to block, following the input letter.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Same six-row layout as input A. Only the default name differs.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Same six-row layout as input A. Only the default name differs.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Same six-row layout as input A. Only the default name differs.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' The last digital input block. After it come the analog inputs, which reuse this
            ' six-row run after their own sensor selection row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            '======X2-E change====(for Profile 1 some parameters configured to Enable and change in R3/4 to disable)======================

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            ' Analog Input 1 opens with its sensor selection row just above, then repeats the six
            ' digital-input rows, giving seven rows. Its HWT sub-group (5 rows) and ten R/T pairs
            ' (20 rows) follow, so this input occupies 7 + 5 + 20 = 32 rows. Its default name uses
            ' letter G, while the analog inputs below use H, F and I, so the letters do not follow
            ' the analog numbering.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used") 'X2-E-07 Version changes
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' "HWT Sensor" starts a new sub-group inside Inputs. Shutdown and warning each take an
            ' enable row followed by a threshold row, with defaults of 30 and 25, and a final row
            ' enables the open-circuit alarm.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "HWT Sensor", "HWT Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Shutdown threshold (Deg C)", "30") ' for HWT sensor
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning threshold (Deg C)", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")

            'R1, T1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "35")
            ' The ten pairs are written as alternating rows, R then T, so pair n sits at positions
            ' 2n-1 and 2n of this 20-row run. For example, pair 4 is rows 7 and 8, holding 93 and
            ' 90. Across the run R rises from 35 to 1000 while T falls from 125 to 25, and the
            ' pairs must stay in this order for that to hold.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T1", "125")

            'R2, T2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T2", "110")

            'R3, T3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T3", "100")

            'R4, T4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "93")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T4", "90")

            'R5, T5
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T5", "85")

            'R6, T6
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "220")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T6", "65")

            'R7, T7
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "458")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T7", "45")

            'R8, T8
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T8", "35")

            'R9, T9
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "850")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T9", "30")

            'R10, T10
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T10", "25")

            ' Analog Input 2 repeats the seven-row header of Analog Input 1, defaulting to the
            ' fuel level sensor. The sub-group label keeps the exact text written here, including
            ' its trailing space.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used") 'X2-E change
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' The "Fuel Level Monitoring" sub-group has nine rows. Shutdown and notification each
            ' take an enable row followed by a percentage threshold, with defaults of 10 and 15.
            ' These are followed by tank capacity, a theft alarm with its rate threshold, an
            ' open-circuit alarm and the sensor reference.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")

            'R1, L1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "14")
            ' These ten R/L pairs follow the same alternating layout as the R/T pairs above, but
            ' here both columns rise. R goes from 14 to 184, and L goes from 0 to 80 in steps of
            ' 10 and then jumps to 100 at the tenth pair.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L1", "0")

            'R2, L2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "22")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L2", "10")

            'R3, L3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "37")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L3", "20")

            'R4, L4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "74")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L4", "30")

            'R5, L5
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L5", "40")

            'R6, L6
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "139")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L6", "50")

            'R7, L7
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "159")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L7", "60")

            'R8, L8
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "171")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L8", "70")

            'R9, L9
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "174")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L9", "80")

            'R10, L10
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "184")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L10", "100")

            ' Analog Input 3 defaults to "Not Used" for its sensor selection and reuses the
            ' seven-row header. It is followed by a five-row LOP sub-group and ten R/V pairs, 7 +
            ' 5 + 20 = 32 rows in total, the same size as Analog Input 1.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")  'Only active when LOP Sensor is Continuous
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15") 'Only active when LOP Sensor is Continuous
            ' This is the only row in the Inputs group whose default value is left empty.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")   '•	Value set by SW and Cannot be changed.

            'R1, V1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "10")
            ' Pairs 1 to 6 climb from 10/0 to 96/5, and pairs 6 to 10 all repeat 96 and 5, so the
            ' last five points of this curve are identical.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V1", "0")

            'R2, V2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V2", "1")

            'R3, V3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V3", "2")

            'R4, V4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V4", "3")

            'R5, V5
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V5", "4")

            'R6, V6
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V6", "5")

            'R7, V7
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V7", "5")

            'R8, V8
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V8", "5")

            'R9, V9
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V9", "5")

            'R10, V10
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V10", "5")

            ' Analog Input 4 has no separate sub-group for its thresholds. Its seven header rows
            ' are followed directly by five rows of shutdown, warning and open-circuit settings,
            ' then ten I/O pairs. That gives 7 + 5 + 20 = 32 rows, the same total as Analog Inputs
            ' 1 and 3.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 4", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")

            'I1, O1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I1", "10")
            ' The I/O pairs carry exactly the same numbers as the R/V pairs of Analog Input 3:
            ' 10/0 up to 96/5, then four more repeats of 96/5.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O1", "0")

            'I2, O2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O2", "1")

            'I3, O3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O3", "2")

            'I4, O4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O4", "3")

            'I5, O5
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O5", "4")

            'I6, O6
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O6", "5")

            'I7, O7
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O7", "5")

            'I8, O8
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O8", "5")

            'I9, O9
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O9", "5")

            'I10, O10
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O10", "5")

            '======X2-E change(for Profile 1 some parameters configured to Disable)====================================================================

            'For Outputs and their sub menu items
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' The unnumbered row above opens the "Outputs" group. Outputs A to F each take two
            ' rows, Source then Polarity, giving 12 rows. Every output defaults to "Disable" and
            ' "Active High".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            ' Same two-row layout as output A.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            ' Same two-row layout as output A.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            ' Same two-row layout as output A.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            ' Same two-row layout as output A.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            ' The last output block. The Timers group starts on the next row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")


            'For Timer and subitems only GENERAL subitem listed here
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' The row above opens "Timers" with the "Cranking" sub-group. That sub-group has four
            ' rows, hold, rest, manual start delay and auto start delay, each defaulting to 5
            ' seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            ' "General" starts a new sub-group here. Every later timer row down to Auto Exit Time
            ' belongs to it, including the two rows chosen by MainsSensing.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")

            ' ------------------------------------------------------------------------
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' A MainsSensing value equal to 0 writes a Reserved label. Otherwise the mains
                ' detect label is written. Either way exactly one row with value "2" is added, so
                ' the alternator delay stays at the next index.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If
            ' ------------------------------------------------------------------------
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")

            ' Warm-Up sits between the two MainsSensing-dependent rows. Moving it would change
            ' which index each mains row lands on.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")

            ' --------------------------------------------------------
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' This uses the same flag as the earlier timer row and again adds exactly one row
                ' with value "5", Reserved or named.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If
            ' --------------------------------------------------------
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5") 'not used
            ' Power Save Mode and the three 60-second timers below are the only General timers
            ' whose defaults differ from 5 and 10 seconds; the alternator detect delay uses 3 and
            ' the mains detect delay 2.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")

            '==================================================================================
            ' For Generator and subitems
            'X2-E Master change
            'X2-E 04 change
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' The unnumbered row above opens the "Generator" group and its Alternator Config
            ' sub-group, which has eight rows. The defaults are four poles, single phase, 200 volt
            ' and 50 Hz healthy limits, and phase reversal and auto load transfer switched off.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")


            ' "Voltage Monitoring" holds four enable/threshold pairs. By default shutdown is "Yes"
            ' and warning is "No", and each warning threshold equals its shutdown threshold: 180
            ' for under-voltage, 260 for over-voltage.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")

            ' "Frequency Monitoring" follows the same four-pair layout as voltage. The under and
            ' over thresholds are 45 and 55 Hz, with warnings again equal to the shutdown values.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' A CTLoad value equal to 0 selects Reserved labels for both the current and load
            ' sub-groups. That is 6 + 9 = 15 rows, the same count as the named branch, and the
            ' default values match position by position.
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0.1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")

                ' The Load Monitoring sub-group has nine Reserved rows, mirroring the nine named
                ' load rows in the other branch.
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
                ' The named current rows cover the CT ratio, the over-current action, threshold
                ' and delay, a correction factor kept as the text "0.1", and the CT location.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

                ' The named load rows cover the generator rating, then over-load, unbalanced-load
                ' and extended over-load settings, in the same order as the Reserved values above.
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

            '====================================================================================
            ' For Mains and subitems
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' Both MainsSensing branches write "Mains" in the first cell of their first row,
                ' so the group heading is present whichever flag is set. Each branch adds 17 rows:
                ' five config rows and four three-row monitoring sub-groups.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable") 'change by X2-E 11 version change in 13 version (changed again)
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                ' Each Reserved monitoring sub-group has an enable row followed by two threshold
                ' rows, matching the named layout.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "180")

                ' Reserved over-voltage rows take positions 2 and 3 of this sub-group, in the same
                ' slots as the named trip and return rows.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "250")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "280")
                ' Reserved under-frequency rows follow the same three-row layout as under-voltage.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "30")

                ' The Reserved over-frequency sub-group closes the 17-row Reserved Mains block.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "65")

            Else
                ' The named branch starts the Mains group with monitoring disabled by default and
                ' a three-phase AC system, followed by phase reversal and partial healthy phase
                ' rows.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable") 'change by X2-E 11 version change in 13 version (changed again)
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Partial Healthy Phase", "Disable")
                ' Each named monitoring sub-group opens with an enable row, then a trip value and
                ' a return value. For under-voltage, the trip default of 150 is below the return
                ' default of 180.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")

                ' For over-voltage the order is trip then return, with the trip default of 280
                ' above the return default of 250.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
                ' Under-frequency uses the same layout as under-voltage, trip 20 and return 30.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

                ' Over-frequency uses the same layout as over-voltage, trip 65 and return 60. This
                ' ends the Mains group.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If

            'For Engine and subitems

            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' The unnumbered row above opens "Engine" with the Crank Disconnect sub-group of
            ' eleven rows. It defaults to three start attempts, with disconnection enabled on the
            ' LOP sensor, the LLOP switch and the charging alternator voltage.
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

            'X2-E 04 change
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' "Speed Monitoring" has eight rows. Speed is sensed from alternator frequency by
            ' default, followed by flywheel teeth and the under-speed, over-speed and gross
            ' over-speed settings.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            '==================================================================================

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            ' "Battery Monitoring" has six rows: low and high battery each take an action, a
            ' threshold and a delay. Both actions default to "Warning", with thresholds of 9 and
            ' 18 volts and 30-second delays.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            ' "Charging Alt Monitoring" has three rows: action, threshold and delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            ' "Preheat" has three rows. The preheat timer defaults to 0 and the temperature limit
            ' to "Disable", with a limit value of 60.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            'For Maintenance and subitems
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' The unnumbered row above opens "Maintenance" with the Filter sub-group. This row and
            ' the three date rows chosen by RTC below complete it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")

            ' The RTC flag is read a second time here. Either branch adds three rows with empty
            ' values, so the Rotary Actuator block starts at the same index whatever RTC holds.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If

            '=============================================================================================

            ' For Rotary Actuator and subitems
            'X2-E 17 version change -Actuator speed default set as 4 sec
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' A GoverningMode value equal to 0 writes 28 Reserved rows: 3 general, 6
                ' start-strategy, 10 Gen EGov, 8 Engine EGov and 1 start/stop row. The named
                ' branch adds the same 28 rows, and its values match these position by position.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")

                ' The six start-strategy values ("50", "Isochronous", "Enable", "1600", "1600",
                ' "60") are the same ones the named branch places under Cranking Steps through PID
                ' On Time.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")

                ' The ten Gen EGov values mirror the named branch, including the "0" that sits in
                ' the slot the named branch fills with Droop % or Reserved depending on CTLoad.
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

                ' The eight Engine EGov values repeat the Gen EGov values from target speed
                ' onward: 1500, 25, 100, 50, 100, 1, 100, 100.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")

                ' This single start/stop row closes the Reserved branch and the table.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100") 'R3/4
            Else
                ' The named branch uses the same values and order as the Reserved branch. It
                ' writes the "Rotary Actuator" heading again in its first row, so the group
                ' heading exists whichever flag is set.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                ' The values in this sub-group sit in the same slots as in the Reserved branch, so
                ' each label here takes the value at its position. For example, "Initial Low-speed
                ' Delay" holds "Isochronous".
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "60") 'same change as ver 18

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
                ' This is the only place where two flags combine: CTLoad, nested inside the named
                ' GoverningMode branch, picks the label for the second Gen EGov row. Both choices
                ' add one row with value "0", so the eight Gen EGov rows after it keep their
                ' positions.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Droop %", "0")
                End If
                ' From Target Speed through Unloading Factor, these eight rows carry the same
                ' defaults as the Engine EGov sub-group below. That keeps the two governor
                ' configurations identical out of the box.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50") 'X2-E change
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")  'Default changed as per HW 5
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

                ' The Engine EGov sub-group repeats the eight Gen EGov rows that follow the droop
                ' slot, with the same labels and defaults.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")           'X2=E Change
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")              'X2-E Change
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")             'X2-E Change
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1") 'Default changed as per HW 5
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

                ' This single start/stop row is the last row the function writes. Success is
                ' reported immediately after it.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100") 'R3/4
            End If
            '=============================================================================================
            Return True
        Catch ex As Exception
            ' The exception is discarded, and the table keeps the new name and every row added
            ' before the failure. A caller that retries after a False result therefore appends
            ' onto a partly filled table.
            Return False
        End Try
    End Function
#End Region

End Module
