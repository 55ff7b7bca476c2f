' Fills the first table of frmMain.DataSet_string with a default parameter set, one row per
' parameter, and reports success as a Boolean. Each row carries four strings: a top-level group, a
' sub-group, a parameter label and its default value. The group columns are filled only on the
' first row of each group and left blank on the rows after it, so a row's group is read from the
' nearest named row above it. The table is renamed to match the device name first, and the rows
' are then appended in a fixed order; any exception stops the fill and becomes a False result.
' Nothing in the method clears the table, so the caller decides whether it starts empty, and a
' second call appends a second copy of every row.
Partial Module M_GC2111__R3
    ''' <summary>
    ''' Initialise data Sets of datatable
    ''' </summary>
    ''' <returns>Returns True if initialise is success, if not, it will return False</returns>
    ''' <remarks></remarks>
    Public Function InitialiseDataTable_GC2111_R3() As Boolean
        ' Everything, including the rename, sits inside one Try, so any failure ends the method
        ' with False. Rows appended before the failing call are not removed, and a rename that
        ' already happened stays in place, so a False result can leave the table partly filled.
        Try
            ' The device name is compared to each literal as an exact string. A name that matches
            ' neither branch leaves the table name as it was, but the rows below are still added.
            ' If another table in the same DataSet already uses the new name, setting TableName
            ' raises DuplicateNameException, which the Catch turns into False.
            If frmMain.ProductProperties.DeviceName = "GC2111 (R3.0)" Then
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_GC2111_R3"
            ElseIf frmMain.ProductProperties.DeviceName = "GC2112_(R3.0)" Then
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_GC2112_R3"
            End If

            ' Rows.Add with four values fills the table's first four columns in order. The table
            ' needs at least four columns, or Rows.Add throws ArgumentException and the method
            ' returns False; any extra columns get their default values. If the table starts
            ' empty, this row is index 0. Every row is appended at the end, so inserting or
            ' removing a row here shifts the index of every later row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Active Profile", "1")
            ' This is the first row that names a group and a sub-group; the row above it leaves
            ' both blank.
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Manual")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Password Lock", "Enable")

            ' This starts a new sub-group under the same top-level group, which is why only the
            ' second column is filled. The row takes index 5 when the table starts empty.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' Sub-group of four rows, indices 7 to 10 from an empty table. The defaults here, like
            ' every value in this method, are stored as text, not numbers.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "RS485 Communication", "Comm Mode", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")

            ' Four rows at indices 11 to 14. The label "Genset Run Duration" appears again further
            ' down with a different default, so the label alone does not pick out one row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "BTS", "Battery Montoring", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Threshold", "2.0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Monitoring Delay", "2.0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Run Duration", "1")

            ' Three rows at indices 15 to 17. The first label repeats the sub-group name in the
            ' third column.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Time", "1")

            ' Three rows at indices 18 to 20, the last rows before the input groups start.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Night Restriction Mode", "Night Mode", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Off Duration", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Same six labels and defaults as block A; only the sub-group name and the Name value
            ' change. Index 27 from an empty table.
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
            ' The Name default here contains two spaces between "Input" and "E", unlike the single
            ' space in the other blocks, so an exact text match must use that form.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input  E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Last digital block, indices 69 to 74.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Each analog input block from J onward has seven rows: a "Sensor Selection" row in
            ' front of the six-row digital layout. This block starts at index 75. The exact delay
            ' label differs between blocks, with or without a space before "(Sec)", so code that
            ' matches on label text must use each block's own spelling.
            frmMain.DataSet_string.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG J", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input J")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' These rows have blank group columns, so they fall under the "LOP / DIG J" sub-group.
            ' They take indices 82 to 86, and the shutdown threshold of 10 lies below the warning
            ' threshold of 15.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' The default here is an empty string, not "Enable" or "Disable" like the neighbouring
            ' switch rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "")

            ' Ten R/V pairs follow as 20 rows at indices 87 to 106, each pair on two consecutive
            ' rows with R first. R rises 10, 30, 48, 64, 80, 96 as V steps 0 to 5. For example, R3
            ' = 48 pairs with V3 = 2.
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
            ' R7 to R10 repeat 96 and V7 to V10 repeat 5, so the last four pairs hold the same
            ' point as the sixth.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V10", "5")

            ' Block K starts at index 107. Unlike J, its sensor selection defaults to a named
            ' sensor instead of "Not Used".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level / DIG K", "Sensor selection", "Fuel Level sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input K")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Nine monitoring rows at indices 114 to 122. The shutdown and warning thresholds, 10
            ' and 15, match the LOP pair above in number.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity (Litre)", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Consumption (Ltr/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            ' Ten R/L pairs, indices 123 to 142. R rises 14 to 184. L rises by 10 per pair from 0
            ' to 80, and L10 is 100. For example, R5 = 110 pairs with L5 = 40.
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

            ' Block L starts at index 143 and follows the same seven-row layout as J and K.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temp / DIG L", "Sensor selection", "Engine temperature Sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input L")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Three rows at indices 150 to 152. The action defaults to "None" while a threshold of
            ' 10 is still stored.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Temp Sensor", "HWT Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Open Ckt Alarm", "Enable")
            ' Ten R/T pairs, indices 153 to 172. R rises 35 to 1000 while T falls 125 to 25, so
            ' unlike the two tables above, the second value of each pair goes down as R goes up.
            ' For example, R4 = 93 pairs with T4 = 90.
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

            ' Block M starts at index 173 with the seven-row layout.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Shelter Temp Sensor/Dig M", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input M")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' Four rows at indices 180 to 183. "Genset Run Duration" here defaults to 10, while
            ' the same label at index 14 holds 1.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Shelter Sensor Monitoring", "High Temp Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Temp Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Monitoring Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Run Duration", "10")

            ' Index 184. It has blank group columns, so it stays under the "Shelter Sensor
            ' Monitoring" sub-group.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Open ckt alarm", "Enable")
            ' These twenty R/Val rows, indices 185 to 204, hold a single space, not an empty
            ' string. String.IsNullOrEmpty returns False for them, and a numeric parse of a space
            ' fails, so they carry no usable default.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val1", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val2", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val3", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val4", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val5", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val6", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val7", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val8", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val9", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val10", " ")

            ' Block N starts at index 205 with the seven-row layout.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S2 SENSOR / Dig N", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input N")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' Five rows at indices 212 to 216. Unlike the other monitoring groups, this one
            ' includes a "Sensor Name" row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S2 SENSOR MONITORING", "Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Open ckt alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sensor Name", "S2 Sensor")
            ' Another twenty single-space placeholders, indices 217 to 236, with the same R/Val
            ' labels as the shelter table.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val1", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val2", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val3", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val4", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val5", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val6", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val7", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val8", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val9", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val10", " ")

            ' Block O starts at index 237 with the seven-row layout.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S3 SENSOR / Dig O", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input O")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' These five rows repeat the labels and values at indices 82 to 86, but sit at 244 to
            ' 248 under block O. A lookup by label alone finds two rows with the same text.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "")
            ' I/V pairs at indices 249 to 268. The numbers repeat the R/V table at index 87: I1 =
            ' 10 with V1 = 0 up to I6 = 96 with V6 = 5, and then the same point for pairs 7 to 10.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V6", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V10", "5")

            ' Block P at indices 269 to 275. No monitoring rows follow it, so the next row opens a
            ' new top-level group.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S4 SENSOR / Dig P", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input P")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' Nine output blocks of two rows each, 18 rows at indices 276 to 293. For example,
            ' output D starts at 276 + 2 × 3 = 282.
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output G", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            ' In each reserved block the second label is "Reserved" instead of "Polarity", though
            ' its value matches the polarity default of the named outputs.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "De-energise")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "De-energise")

            ' The top-level group begins at index 294. Its four cranking rows each default to 5.
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' Fourteen rows at indices 298 to 311. Most units are seconds, but the last row is in
            ' minutes, so a value read from here must be taken with its own label's unit.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-up Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Test Mode Timer (min)", "600")

            ' Nine rows at indices 312 to 320. The minimum healthy voltage 200 and frequency 50
            ' stored here lie between the shutdown thresholds in the two sub-groups that follow.
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' This label ends with a trailing space, as does the same label at 422, so an exact
            ' text match must include that space.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-load Transfer", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Wave Detection", "Disable")

            ' Eight rows at indices 321 to 328. This sub-group switches on and off with "Yes" and
            ' "No" rather than "Enable" and "Disable", so text checks must accept whichever
            ' vocabulary the row uses. The shutdown thresholds 180 and 260 bracket the 200 set
            ' above, and each warning threshold equals its shutdown threshold.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

            ' Eight rows at indices 329 to 336, with the same Yes/No form. The limits 45 and 55
            ' bracket the 50 Hz minimum set above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")


            ' Six rows at indices 337 to 342. The location value is free text, not a number.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
            ' A new sub-group starts directly after the previous one, at indices 343 to 349, and
            ' defaults to disabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fan Current Monitoring", "Monitoring Enable", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan CT Ratio", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Current High Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Current High Action", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Current Low Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Current Low Action", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Current Delay (sec)", "30")

            ' Seven rows at indices 350 to 356.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")

            ' The mains group covers 16 rows, indices 357 to 372: four configuration rows, then
            ' four sub-groups of three rows each.
            frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            ' Each trip value sits on the far side of its return value. Under-voltage trips at 150
            ' and returns at 180, while over-voltage trips at 280 and returns at 250. Frequency
            ' follows the same pattern: under-frequency 20 and 30, over-frequency 65 and 60.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")

            ' The top-level group starts at index 373. This sub-group has eleven rows, 373 to 383,
            ' mixing Enable switches with numeric thresholds.
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (Speed)", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")


            ' Eight rows at indices 384 to 391. The under-speed threshold 700 lies below the
            ' over-speed threshold 1600, and the last threshold is a percentage.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' Six rows at indices 392 to 397. The low and high battery thresholds are 9 and 18
            ' volts, each with a 30-second delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            ' Three rows at indices 398 to 400.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            ' Three rows at indices 401 to 403. The preheat timer defaults to 0, and the
            ' temperature limit is stored even though the switch above it is "Disable".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            ' The last group covers indices 404 to 408. From an empty table, the method therefore
            ' leaves 409 rows, and the final row is index 408.
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' The three due-date rows default to empty strings, not a single space like the sensor
            ' tables above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")

        Catch ex As Exception
            ' The exception object is discarded, so the caller learns only that something failed,
            ' not which step or why.
            Return False
        End Try

        ' Reached only when the rename and every Rows.Add call completed without throwing.
        Return True
    End Function
End Module
