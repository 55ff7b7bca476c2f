' Fills the first table of frmMain.DataSet_string with this product's default configuration, one
' Rows.Add call per setting, each row holding a section, a group, a parameter label and a default
' value as text. The rows are appended in a fixed sequence, so a row's position in the table
' depends only on the order of the calls below. Five ProductProperties flags (RS485Support, RTC,
' MainsSensing, CTLoad and GoverningMode) choose between branches. When a flag equals 0, its rows
' are added with the label "Reserved" instead of a named parameter. The function reports success
' or failure through its Boolean result and does not throw.
Partial Module M_GC1031__R4
    ''' <summary>
    ''' Returns True once every row has been appended, or False if any step throws; the exception
    ''' itself is discarded. The table is not cleared first, so each call appends a complete new set
    ''' of rows after whatever the table already holds.
    ''' </summary>
    Public Function InitialiseDataTable_GC1031_R4() As Boolean
        ' A single Try covers every step, including the access to Tables(0) itself. An empty
        ' Tables collection, or a Nothing value in DataSet_string or ProductProperties, therefore
        ' ends in the Catch and not in an unhandled exception.
        Try


            ' The table is named after the product's file name before any rows go in.
            ' DataTable.Rows.Add with four values fills the first four columns in order, so the
            ' table must already define at least four columns; otherwise Add throws and the
            ' function returns False.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName
            ' Every row uses this column layout: section, group, parameter label, default value.
            ' The section column is filled only on the first row of each section (here "Module"),
            ' and the group column only on the first row of each group. Later rows in the same
            ' section or group leave those columns as empty strings, so a row's section and group
            ' are found by looking back to the nearest row above with a non-empty value.
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")

            ' Starts the Display group inside the Module section; the empty first column keeps
            ' these rows under "Module".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' When RS485Support equals 0, the Communication group still gets four rows, with the
            ' same default values as the Else branch but every label set to "Reserved". Both
            ' branches add the same count in the same order, so this block never shifts the
            ' positions of the rows that follow it.
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                ' Four communication settings in a fixed order. Their defaults ("None", "2",
                ' "9600", "None") match the Reserved rows above slot for slot.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If

            ' RTC chooses between named Auto Exercise rows and twelve "Reserved" rows. Both
            ' branches add twelve rows with the same values in the same order, including a second
            ' "Auto Exercise" group heading on the sixth row, so the rows that follow keep their
            ' positions.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20 min run")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Weekly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
            Else
                ' Regular exercise settings take five rows: option, cycle, occurrence, event day
                ' and start time.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise Option", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Standard Cycle", "20 min run")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Weekly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event Day", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
                ' A second "Auto Exercise" group heading begins here. It is followed by two events
                ' of three rows each (month, day, start time), seven rows in this sub-block.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "45 min Burn Off", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Month", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Day", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Month", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Day", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Start Time", "1200")
            End If

            ' The Inputs section opens with five digital inputs, A to E. Each is a six-row block
            ' with labels in the same order: Source, Name, Polarity, Action, Activation,
            ' Activation Delay (Sec). Only the group heading and the Name value change from block
            ' to block.
            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Each analog input begins with an extra sensor selection row and then repeats the
            ' six-row block used for the digital inputs, seven rows before any sensor-specific
            ' rows. The analog inputs carry the Name defaults G, H, F and I, in that order.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Sensor settings for Analog Input 1 start with one open-circuit alarm row. Ten points
            ' follow as alternating R and T rows (R1, T1 up to R10, T10), twenty rows in all.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' Across the ten points, R rises from 35 to 1000 while T falls from 125 to 25. For
            ' example, point 4 pairs R 93 with T 90, and point 5 pairs R 120 with T 85.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "35")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T1", "125")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T2", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T3", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "93")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T4", "90")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T5", "85")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "220")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T6", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "458")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T7", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T8", "35")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "850")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T9", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T10", "25")

            ' The group heading text is "Analog Input 2 " with a trailing space, and any exact
            ' text comparison against this heading has to include it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' A separate group, Fuel Level Monitoring, follows the Analog Input 2 block: nine
            ' setting rows, then ten points. The shutdown threshold default (10) sits below the
            ' notification threshold default (15).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' Ten points follow as alternating R and L rows, and both values rise: R from 14 to
            ' 184 and L from 0 to 100. For example, point 6 is R 139 with L 50.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "14")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "22")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L2", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "37")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L3", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "74")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L4", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L5", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "139")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L6", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "159")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L7", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "171")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L8", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "174")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L9", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "184")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L10", "100")

            ' Analog Input 3 defaults its sensor selection to "Not Used" and carries Name
            ' "Auxiliary Input F". Its label is spelled "Sensor Selection" with a capital S, while
            ' inputs 1 and 2 use "Sensor selection".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' The LOP Sensor group follows Analog Input 3's block: four shutdown and warning rows,
            ' one open-circuit alarm row and ten points.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' This row's default value is an empty string, while the open-circuit alarm rows for
            ' Analog Inputs 1 and 2 default to "Enable".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' Ten points follow as alternating R and V rows. Points 1 to 6 step R through 10, 30,
            ' 48, 64, 80 and 96 with V from 0 to 5; points 7 to 10 repeat the sixth pair, R 96 and
            ' V 5.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V6", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V10", "5")


            ' Analog Input 4 has the same seven-row opening as the other analog inputs, with Name
            ' "Auxiliary Input I".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 4", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' This label is "Activation Delay(Sec)" with no space before the bracket, while the
            ' other inputs use "Activation Delay (Sec)". Lookups by label text must match each
            ' spelling exactly.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' These five rows have no group heading of their own, so they fall under the Analog
            ' Input 4 group.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O6", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O10", "5")


            ' The Outputs section has six digital outputs, A to F, each exactly two rows (Source,
            ' then Polarity). Every output defaults to "Disable" and "Active High".
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")


            ' The Timers section opens with the Cranking group: four delays, each 5 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' The General timer group contains two MainsSensing checks. Each adds exactly one row
            ' with the same value either way, so the rows after them keep fixed positions whatever
            ' the flag.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' When MainsSensing equals 0, this delay row keeps its value "2" but its label becomes
            ' "Reserved".
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")

            ' Same pattern as above: one row either way, value "5", labelled "Reserved" when
            ' MainsSensing equals 0.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If

            ' These are the remaining General timers. Most default to 5 seconds; the power save
            ' delay is 30, and the last three are 60.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")

            ' The Generator section opens with the Alternator Config group of ten rows. The label
            ' "Phase Reversal Detection " ends in a space, as does the same label in the Mains
            ' section.
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' Phase reversal detection defaults to "Disable" and its action to "None".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Nominal Voltage (volt)", "230")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Nominal Frequency (Hz)", "50")

            ' Voltage Monitoring holds four pairs of enable and threshold rows, in the order UV
            ' shutdown, UV warning, OV shutdown, OV warning. Each warning threshold defaults to
            ' the same value as its shutdown threshold (180 and 260), and the warnings default to
            ' disabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")

            ' Frequency Monitoring follows the voltage group's order and pattern, with thresholds
            ' of 45 for UF and 55 for OF. Its label "OF Shutdown Threshold(Hz)" has no space
            ' before the bracket.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' CTLoad chooses between named current and load rows and "Reserved" rows. Both
            ' branches add five Current monitoring rows and nine Load Monitoring rows, with the
            ' same values in the same order, so these fourteen positions are fixed either way.
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")
                ' The Load Monitoring heading appears at the same position as in the named branch,
                ' after the five current rows.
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
                ' Current monitoring covers the CT ratio, the over-current action, threshold and
                ' delay, and the CT location.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

                ' Load Monitoring covers the generator rating, then the over-load, unbalanced-load
                ' and extended over-load settings, nine rows in all.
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

            ' When MainsSensing equals 0, the Mains section gets sixteen "Reserved" rows under the
            ' same five group headings, in the same positions, as the Else branch.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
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
                ' Mains Config holds the monitoring switch, the AC system and the phase-reversal
                ' settings. Four monitoring groups follow, each an enable row, then a trip row and
                ' a return row.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
                ' In the over-limit groups the trip value is above the return value (280 over 250
                ' volts here, 65 over 60 Hz below). In the under-limit groups the trip value is
                ' below the return value (150 under 180, 20 under 30).
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If

            ' The Engine section opens with the Crank Disconnect group of nine rows: start
            ' attempts, pressure-based disconnect options, and the frequency and speed defaults.
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")

            ' In Speed Monitoring the speed source defaults to alternator frequency, and the
            ' Flywheel Teeth row is still added, with 110. The under-speed threshold defaults to
            ' 700 RPM and the over-speed threshold to 1600 RPM.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' Battery Monitoring covers low and high voltage checks, each with action, threshold
            ' and delay rows; both actions default to "Warning".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            ' The Maintenance section has a Filter group: an alarm action row and an engine-hours
            ' due point, then three date rows whose labels depend on RTC.
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' Either branch adds three rows with empty values, so the count stays at three; only
            ' the labels change, to "Reserved" when RTC equals 0.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If

            ' GoverningMode chooses the Rotary Actuator rows. When it equals 0, every parameter
            ' label is "Reserved", under five group headings: General (3 rows), Engine Start
            ' Strategy (6), Gen EGov Config (10), Engine EGov Configuration (8) and Start / Stop
            ' Device Config (1), 28 rows in all.
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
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
                ' The eight values in this group repeat the last eight values of the Gen EGov
                ' Config group above: 1500, 25, 100, 50, 100, 1, 100, 100.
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
                ' When GoverningMode is non-zero, the labels are named and the rows fall under
                ' four group headings. This section ends the table.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "60")
                ' Gen EGov Config holds ten rows here too, and CTLoad chooses the label of its
                ' second row.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
                ' With GoverningMode non-zero, CTLoad equal to 0 keeps this row but labels it
                ' "Reserved". Its value is "0" either way, so the rows after it stay in place.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Droop %", "0")
                End If
                ' The target speed and gain-related defaults run 1500, 25, 100, 50, 100, 1, 100,
                ' 100.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")
                ' Start / Stop Device Config has one running-steps row, followed by rows labelled
                ' Dummy1 and Dummy2, each with value "0".
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Dummy1", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Dummy2", "0")
            End If

        Catch ex As Exception
            ' Any exception during the build ends here. The variable ex is not used, and the
            ' function reports only False. Rows added before the failing call are not removed, so
            ' the table can be left partly filled.
            Return False
        End Try
        ' This line is reached only when the TableName assignment and every Add completed without
        ' an exception.
        Return True
    End Function

End Module
