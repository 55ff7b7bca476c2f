Partial Module M_GC2X__R2

#Region "Functions associated to MAIN Form"

    ''' <summary>
    ''' Appends the factory default parameter rows for this controller model to the first table of
    ''' frmMain.DataSet_string, and renames that table after the product file name. Each row holds
    ''' group, subgroup, parameter name and default value. A group or subgroup is written only on
    ''' its first row and left empty on the rows under it. Rows are appended without clearing, so
    ''' calling this twice on the same table doubles its contents. Returns True only when every row
    ''' was added.
    ''' </summary>
    Public Function InitialiseDataTable_GC2X_R2() As Boolean

        ' Any exception makes the function return False. This includes a missing Tables(0) and a
        ' table with fewer than four columns, since each Rows.Add passes four values. Rows added
        ' before the failure stay in the table.
        Try
            Dim ProfileReference As String = frmMain.ProductProperties.FileName
            ' The rename happens before any row is added, so it stays in place even when a later
            ' Rows.Add fails and the function returns False. A DataSet does not allow two of its
            ' tables to share a name. If another table in frmMain.DataSet_string already has this
            ' name, setting TableName raises an exception, the Catch returns False, and no rows
            ' are added.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' Parameter names repeat across sections, for example Start Time, R1, Target Speed and
            ' Reserved. The name column alone does not pick out a row. Its place under the nearest
            ' non-empty group and subgroup does.
            With frmMain.DataSet_string.Tables(0)
                ' All values are stored as text, numbers included. Labels and values are kept
                ' exactly as written, spacing included: " Digital Inputs", "Phase Reversal
                ' Detection ", "Auxiliary  Input K" with two spaces, and both "Activation
                ' Delay(Sec)" and "Activation Delay (Sec)" occur.
                .Rows.Add("Module", "General", "Profile Name", "Profile 1")
                ' Every row, the first row of a subgroup included, carries a real parameter and
                ' its value, so the table has no header-only rows. Rows.Add maps its four
                ' arguments to the table's columns by position. The columns must therefore be in
                ' the order group, subgroup, name, value for each value to land in the intended
                ' column.
                .Rows.Add("", "", "Power On Mode", "Manual")
                .Rows.Add("", "", "Power On Lamp Test", "Enable")
                .Rows.Add("", "", "Deep Sleep Mode", "Enable")
                .Rows.Add("", "", "Load Histogram", "Enable")
                .Rows.Add("", "", "Auto Clear Warnings", "Enable")
                .Rows.Add("", "", "Language Support", "English")


                ' Only the subgroup column is filled here and the group column stays empty.
                ' Display and every later subgroup down to Night Restriction Mode therefore still
                ' belong to "Module". That group ends up with 35 rows: 7 General, 2 Display, 4
                ' Communication, 4 BTS, 3 Cyclic Mode, 12 Auto Exercise and 3 Night Restriction
                ' Mode.
                .Rows.Add("", "Display", "Contrast", "50")
                .Rows.Add("", "", "Power Save Mode", "Enable")

                .Rows.Add("", "Communication", "Comm Mode", "None")
                ' The slave ID and the baud rate are stored as the text "26" and "9600". This
                ' function does no numeric conversion or range check on any value it writes.
                .Rows.Add("", "", "Modbus Slave ID", "26")
                .Rows.Add("", "", "Modbus Baudrate", "9600")
                .Rows.Add("", "", "Parity", "None")

                .Rows.Add("", "BTS", "Battery Mon", "Enable")
                ' The two "2.0" rows are the only Module values written with a decimal point.
                ' Every other numeric default in this group is a whole number, so a text
                ' comparison with "2" does not match these rows.
                .Rows.Add("", "", "Low Batt Threshold", "2.0")
                .Rows.Add("", "", "Low Batt Mon Delay", "2.0")
                .Rows.Add("", "", "Low Batt Genset Run Time", "1")

                ' On this row the subgroup label and the parameter name are both "Cyclic Mode". A
                ' lookup by name alone finds the enable switch itself, because no separate heading
                ' row exists.
                .Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
                .Rows.Add("", "", "Genset Off Duration", "1")
                .Rows.Add("", "", "Genset On Duration", "1")


                .Rows.Add("", "Auto Exercise", "Event 1", "Enable")
                .Rows.Add("", "", "Event Occurance", "Monthly")
                .Rows.Add("", "", "Event Day", "Monday")
                ' "1200" is kept as plain text with no separator. The Night Restriction Mode row
                ' further down is also named "Start Time" but holds "1".
                .Rows.Add("", "", "Start Time", "1200")
                .Rows.Add("", "", "Dg On Duration", "5")
                .Rows.Add("", "", "Load Transfer", "Enable")

                ' The second event reuses the subgroup name "Auto Exercise" and every parameter
                ' name of Event 1. The two events differ only in the "Event 1"/"Event 2" row and
                ' in position.
                .Rows.Add("", "Auto Exercise", "Event 2", "Enable")
                ' A lookup that takes the first "Event Occurance" row after an "Auto Exercise"
                ' subgroup always finds Event 1. Event 2's settings are reached only by starting
                ' the search after the "Event 2" row.
                .Rows.Add("", "", "Event Occurance", "Monthly")
                .Rows.Add("", "", "Event Day", "Monday")
                .Rows.Add("", "", "Start Time", "1200")
                .Rows.Add("", "", "Dg On Duration", "5")
                .Rows.Add("", "", "Load Transfer", "Enable")

                ' Night Restriction Mode closes the Module group. The next row writes a new group,
                ' " Digital Inputs".
                .Rows.Add("", "Night Restriction Mode", "Night Mode", "Enable")
                .Rows.Add("", "", "Start Time", "1")
                .Rows.Add("", "", "Off Duration", "1")

                .Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")
                ' Inputs A to J use "Auxiliary Input" with one space in their default names, while
                ' K to P use two spaces. Code that builds these names from a single pattern
                ' matches only one of the two spellings.
                .Rows.Add("", "", "Name", "Auxiliary Input A")
                .Rows.Add("", "", "Polarity", "Close To Activate")
                .Rows.Add("", "", "Action", "Shutdown")
                .Rows.Add("", "", "Activation", "From Monitoring On")
                .Rows.Add("", "", "Activation Delay (Sec)", "1")

                .Rows.Add("", "Digital Input B", "Source", "Not Used")
                .Rows.Add("", "", "Name", "Auxiliary Input B")
                .Rows.Add("", "", "Polarity", "Close To Activate")
                .Rows.Add("", "", "Action", "Shutdown")
                .Rows.Add("", "", "Activation", "From Monitoring On")
                .Rows.Add("", "", "Activation Delay (Sec)", "1")

                .Rows.Add("", "Digital Input C", "Source", "Not Used")
                .Rows.Add("", "", "Name", "Auxiliary Input C")
                .Rows.Add("", "", "Polarity", "Close To Activate")
                .Rows.Add("", "", "Action", "Shutdown")
                .Rows.Add("", "", "Activation", "From Monitoring On")
                .Rows.Add("", "", "Activation Delay (Sec)", "1")

                .Rows.Add("", "Digital Input D", "Source", "Not Used")
                .Rows.Add("", "", "Name", "Auxiliary Input D")
                .Rows.Add("", "", "Polarity", "Close To Activate")
                .Rows.Add("", "", "Action", "Shutdown")
                .Rows.Add("", "", "Activation", "From Monitoring On")
                .Rows.Add("", "", "Activation Delay (Sec)", "1")

                .Rows.Add("", "Digital Input E", "Source", "Not Used")
                .Rows.Add("", "", "Name", "Auxiliary Input E")
                .Rows.Add("", "", "Polarity", "Close To Activate")
                .Rows.Add("", "", "Action", "Shutdown")
                .Rows.Add("", "", "Activation", "From Monitoring On")
                .Rows.Add("", "", "Activation Delay (Sec)", "1")

                .Rows.Add("", "Digital Input F", "Source", "Not Used")
                .Rows.Add("", "", "Name", "Auxiliary Input F")
                .Rows.Add("", "", "Polarity", "Close To Activate")
                .Rows.Add("", "", "Action", "Shutdown")
                .Rows.Add("", "", "Activation", "From Monitoring On")
                .Rows.Add("", "", "Activation Delay (Sec)", "1")

                .Rows.Add("", "Digital Input G", "Source", "Not Used")
                .Rows.Add("", "", "Name", "Auxiliary Input G")
                .Rows.Add("", "", "Polarity", "Close To Activate")
                .Rows.Add("", "", "Action", "Shutdown")
                .Rows.Add("", "", "Activation", "From Monitoring On")
                .Rows.Add("", "", "Activation Delay (Sec)", "1")

                .Rows.Add("", "Digital Input H", "Source", "Not Used")
                .Rows.Add("", "", "Name", "Auxiliary Input H")
                .Rows.Add("", "", "Polarity", "Close To Activate")
                .Rows.Add("", "", "Action", "Shutdown")
                .Rows.Add("", "", "Activation", "From Monitoring On")
                .Rows.Add("", "", "Activation Delay (Sec)", "1")

                .Rows.Add("", "Digital Input I", "Source", "Not Used")
                .Rows.Add("", "", "Name", "Auxiliary Input I")
                .Rows.Add("", "", "Polarity", "Close To Activate")
                .Rows.Add("", "", "Action", "Shutdown")
                .Rows.Add("", "", "Activation", "From Monitoring On")
                .Rows.Add("", "", "Activation Delay (Sec)", "1")

                ' Each combined analog/digital pin lists its digital-input rows first, then its
                ' sensor rows, then its calibration table. Here the table is ten R/V pairs stored
                ' as alternating rows, 20 rows in all.
                .Rows.Add("Analog Inputs", "LOP / DIG IN J", "Sensor Selection", "Not Used")

                ' The analog pins reuse the digital-input names Source, Name, Polarity, Action and
                ' Activation. Those names occur under " Digital Inputs" and again under "Analog
                ' Inputs", and only the group and subgroup written on earlier rows separate them.
                .Rows.Add("", "", "Source", "Not Used")
                .Rows.Add("", "", "Name", "Auxiliary Input J")
                .Rows.Add("", "", "Polarity", "Close To Activate")
                .Rows.Add("", "", "Action", "Shutdown")
                .Rows.Add("", "", "Activation", "From Monitoring On")
                ' Pins J and M to P use this spelling, with no space before "(Sec)". Pins A to I,
                ' K and L use "Activation Delay (Sec)". An exact-name lookup finds only the pins
                ' whose spelling it uses.
                .Rows.Add("", "", "Activation Delay(Sec)", "1")
                .Rows.Add("", "", "LOP Shutdown", "Enable")
                ' The shutdown threshold, 10, lies below the warning threshold, 15. The fuel level
                ' shutdown and warning rows further down use the same two numbers.
                .Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
                .Rows.Add("", "", "LOP Warning", "Enable")
                .Rows.Add("", "", "LOP Warning threshold (bar)", "15")
                .Rows.Add("", "", "LOP Open Ckt Alarm Action", "None")
                ' The R column rises 10, 30, 48, 64, 80, 96, in steps of 20, 18, 16, 16 and 16,
                ' while V rises by exactly 1 per point from 0 to 5. The LOP block holds 32 rows:
                ' one sensor selection row, six digital-input rows, five LOP alarm rows and these
                ' 20 calibration rows.
                .Rows.Add("", "", "R1", "10")
                .Rows.Add("", "", "V1", "0")
                .Rows.Add("", "", "R2", "30")
                .Rows.Add("", "", "V2", "1")
                .Rows.Add("", "", "R3", "48")
                .Rows.Add("", "", "V3", "2")
                .Rows.Add("", "", "R4", "64")
                .Rows.Add("", "", "V4", "3")
                .Rows.Add("", "", "R5", "80")
                .Rows.Add("", "", "V5", "4")
                .Rows.Add("", "", "R6", "96")
                .Rows.Add("", "", "V6", "5")
                ' Points 6 to 10 all hold 96 / 5, the same as point 6.
                .Rows.Add("", "", "R7", "96")
                .Rows.Add("", "", "V7", "5")
                .Rows.Add("", "", "R8", "96")
                .Rows.Add("", "", "V8", "5")
                .Rows.Add("", "", "R9", "96")
                .Rows.Add("", "", "V9", "5")
                .Rows.Add("", "", "R10", "96")
                .Rows.Add("", "", "V10", "5")
                ' K and L write "Sensor selection" with a lower-case s, while J and M to P write
                ' "Sensor Selection". An exact, case-sensitive match treats these as different
                ' parameter names.
                .Rows.Add("", "Fuel Level / DIG IN K", "Sensor selection", "Fuel Level sensor")
                .Rows.Add("", "", "Source", "Not Used")
                .Rows.Add("", "", "Name", "Auxiliary  Input K")
                .Rows.Add("", "", "Polarity", "Close To Activate")
                .Rows.Add("", "", "Action", "Shutdown")
                .Rows.Add("", "", "Activation", "From Monitoring On")
                .Rows.Add("", "", "Activation Delay (Sec)", "1")

                ' A new subgroup opens here. The fuel alarm rows and the R/L calibration table
                ' below therefore belong to "Fuel Level Monitoring", and the "Fuel Level / DIG IN
                ' K" block holds only the seven rows above.
                .Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
                .Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
                .Rows.Add("", "", "Low Fuel Level Warning", "Enable")
                .Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")
                .Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
                .Rows.Add("", "", "Fuel Theft Alarm", "Enable")
                .Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
                .Rows.Add("", "", "LFL Open Ckt Action", "None")
                .Rows.Add("", "", "Fuel Sensor Reference", "Enable")
                ' Ten R/L pairs in alternating rows. Resistance rises from 14 to 184 while level
                ' rises from 0 to 100 in steps of 10, except the last step, which goes from 80 to
                ' 100.
                .Rows.Add("", "", "R1", "14")
                .Rows.Add("", "", "L1", "0")
                .Rows.Add("", "", "R2", "22")
                .Rows.Add("", "", "L2", "10")
                .Rows.Add("", "", "R3", "37")
                .Rows.Add("", "", "L3", "20")
                .Rows.Add("", "", "R4", "74")
                .Rows.Add("", "", "L4", "30")
                .Rows.Add("", "", "R5", "110")
                .Rows.Add("", "", "L5", "40")
                ' The resistance steps between points are 8, 15, 37, 36, 29, 20, 12, 3 and 10. For
                ' example, R8 = 171 and R9 = 174 are only 3 apart while the level moves from 70 to
                ' 80.
                .Rows.Add("", "", "R6", "139")
                .Rows.Add("", "", "L6", "50")
                .Rows.Add("", "", "R7", "159")
                .Rows.Add("", "", "L7", "60")
                .Rows.Add("", "", "R8", "171")
                .Rows.Add("", "", "L8", "70")
                .Rows.Add("", "", "R9", "174")
                .Rows.Add("", "", "L9", "80")
                .Rows.Add("", "", "R10", "184")
                .Rows.Add("", "", "L10", "100")

                ' Like the LOP pin, this block has 32 rows: one sensor selection row, six
                ' digital-input rows, five alarm rows and 20 R/T calibration rows. Its alarm names
                ' have no "LOP" prefix, so "Shutdown", "Warning" and their thresholds recur under
                ' S1 to S4 and are told apart only by subgroup.
                .Rows.Add("", "Engine Temp / DIG IN L", "Sensor selection", "Engine temperature Sensor")
                .Rows.Add("", "", "Source", "Not Used")
                .Rows.Add("", "", "Name", "Auxiliary  Input L")
                .Rows.Add("", "", "Polarity", "Close To Activate")
                .Rows.Add("", "", "Action", "Shutdown")
                .Rows.Add("", "", "Activation", "From Monitoring On")
                .Rows.Add("", "", "Activation Delay (Sec)", "1")
                .Rows.Add("", "", "Shutdown", "Enable")
                ' Shutdown sits at 110. The warning is set to "None" but still stores a threshold,
                ' 25.
                .Rows.Add("", "", "Shutdown Threshold", "110")
                .Rows.Add("", "", "Warning", "None")
                .Rows.Add("", "", "Warning Threshold", "25")
                .Rows.Add("", "", "Open Ckt Alarm Action", "None")
                ' Temperature falls as resistance rises. For example, R1 = 35 pairs with T1 = 125
                ' and R10 = 1000 pairs with T10 = 25.
                .Rows.Add("", "", "R1", "35")
                .Rows.Add("", "", "T1", "125")
                .Rows.Add("", "", "R2", "50")
                .Rows.Add("", "", "T2", "110")
                .Rows.Add("", "", "R3", "70")
                .Rows.Add("", "", "T3", "100")
                .Rows.Add("", "", "R4", "93")
                .Rows.Add("", "", "T4", "90")
                .Rows.Add("", "", "R5", "120")
                .Rows.Add("", "", "T5", "85")
                ' Both columns are strictly monotonic: R rises from 35 to 1000 while T falls from
                ' 125 to 25 at every point. The largest temperature drops, 20 each, run from R5 =
                ' 120 to R6 = 220 and from R6 to R7 = 458.
                .Rows.Add("", "", "R6", "220")
                .Rows.Add("", "", "T6", "65")
                .Rows.Add("", "", "R7", "458")
                .Rows.Add("", "", "T7", "45")
                .Rows.Add("", "", "R8", "700")
                .Rows.Add("", "", "T8", "35")
                .Rows.Add("", "", "R9", "850")
                .Rows.Add("", "", "T9", "30")
                .Rows.Add("", "", "R10", "1000")
                .Rows.Add("", "", "T10", "25")

                ' The S1 block has 38 rows: sensor selection, six digital-input rows, threshold
                ' type, four alarm rows, the open-circuit action, four Shelt Temp rows, the sensor
                ' name and 20 calibration rows. S2, S3 and S4 have 34 rows each, because only S1
                ' carries the Shelt Temp rows.
                .Rows.Add("", "S1 SENSOR / Dig IN M", "Sensor Selection", "Resistive")
                .Rows.Add("", "", "Source", "Not Used")
                .Rows.Add("", "", "Name", "Auxiliary  Input M")
                .Rows.Add("", "", "Polarity", "Close To Activate")
                .Rows.Add("", "", "Action", "Shutdown")
                .Rows.Add("", "", "Activation", "From Monitoring On")
                .Rows.Add("", "", "Activation Delay(Sec)", "1")
                ' All four S pins use "Less Than Threshold" with shutdown at 10 and warning at 20.
                ' As on the LOP pin, the shutdown value is the lower of the two.
                .Rows.Add("", "", "Threshold Type", "Less Than Threshold")
                .Rows.Add("", "", "Shutdown", "Enable")
                .Rows.Add("", "", "Shutdown Threshold", "10")
                .Rows.Add("", "", "Warning", "None")
                .Rows.Add("", "", "Warning Threshold", "20")

                .Rows.Add("", "", "Open Ckt Alarm Action", "None")
                ' Only S1 has these four rows. Its "Sensor Name" row therefore sits 17 rows after
                ' "Sensor Selection", against 13 for S2 to S4, and any fixed offset must allow for
                ' the difference. Two of the four rows hold numbers, 110 and 10, and two hold
                ' "Enable".
                .Rows.Add("", "", "Shelt Temp Threhold", "110")
                .Rows.Add("", "", "Shelt Temp Hysteresis", "10")
                .Rows.Add("", "", "Shelt Temp Mon Delay", "Enable")
                .Rows.Add("", "", "Shelt Temp Run Duration", "Enable")

                .Rows.Add("", "", "Sensor Name", "S1 Sensor")
                ' S1 and S2 calibration points hold a single space, not an empty string, and carry
                ' no numbers by default.
                .Rows.Add("", "", "S1 R1", " ")
                .Rows.Add("", "", "S1 V1", " ")
                .Rows.Add("", "", "S1 R2", " ")
                .Rows.Add("", "", "S1 V2", " ")
                .Rows.Add("", "", "S1 R3", " ")
                .Rows.Add("", "", "S1 V3", " ")
                .Rows.Add("", "", "S1 R4", " ")
                .Rows.Add("", "", "S1 V4", " ")
                .Rows.Add("", "", "S1 R5", " ")
                .Rows.Add("", "", "S1 V5", " ")
                .Rows.Add("", "", "S1 R6", " ")
                .Rows.Add("", "", "S1 V6", " ")
                .Rows.Add("", "", "S1 R7", " ")
                .Rows.Add("", "", "S1 V7", " ")
                .Rows.Add("", "", "S1 R8", " ")
                .Rows.Add("", "", "S1 V8", " ")
                .Rows.Add("", "", "S1 R9", " ")
                .Rows.Add("", "", "S1 V9", " ")
                .Rows.Add("", "", "S1 R10", " ")
                .Rows.Add("", "", "S1 V10", " ")

                ' M and N default to "Resistive" and O and P to "Not Used", yet all four keep full
                ' 20-row calibration tables. M and N start with blank points, O and P with
                ' numbers.
                .Rows.Add("", "S2 SENSOR / Dig IN N", "Sensor Selection", "Resistive")
                .Rows.Add("", "", "Source", "Not Used")
                .Rows.Add("", "", "Name", "Auxiliary  Input N")
                .Rows.Add("", "", "Polarity", "Close To Activate")
                .Rows.Add("", "", "Action", "Shutdown")
                .Rows.Add("", "", "Activation", "From Monitoring On")
                .Rows.Add("", "", "Activation Delay(Sec)", "1")
                .Rows.Add("", "", "Threshold Type", "Less Than Threshold")
                .Rows.Add("", "", "Shutdown", "Enable")
                .Rows.Add("", "", "Shutdown Threshold", "10")
                .Rows.Add("", "", "Warning", "None")
                .Rows.Add("", "", "Warning Threshold", "20")
                .Rows.Add("", "", "Open Ckt Alarm Action", "None")
                .Rows.Add("", "", "Sensor Name", "S2 Sensor")

                ' Every S1 to S4 point name carries its sensor prefix, so "S2 R1" and the others
                ' each occur once in the table. The bare R1 to R10 names of the LOP, fuel and
                ' temperature tables each occur several times.
                .Rows.Add("", "", "S2 R1", " ")
                .Rows.Add("", "", "S2 V1", " ")
                .Rows.Add("", "", "S2 R2", " ")
                .Rows.Add("", "", "S2 V2", " ")
                .Rows.Add("", "", "S2 R3", " ")
                .Rows.Add("", "", "S2 V3", " ")
                .Rows.Add("", "", "S2 R4", " ")
                .Rows.Add("", "", "S2 V4", " ")
                .Rows.Add("", "", "S2 R5", " ")
                .Rows.Add("", "", "S2 V5", " ")
                .Rows.Add("", "", "S2 R6", " ")
                .Rows.Add("", "", "S2 V6", " ")
                .Rows.Add("", "", "S2 R7", " ")
                .Rows.Add("", "", "S2 V7", " ")
                .Rows.Add("", "", "S2 R8", " ")
                .Rows.Add("", "", "S2 V8", " ")
                .Rows.Add("", "", "S2 R9", " ")
                .Rows.Add("", "", "S2 V9", " ")
                .Rows.Add("", "", "S2 R10", " ")
                .Rows.Add("", "", "S2 V10", " ")
                .Rows.Add("", "S3 SENSOR / Dig IN O", "Sensor Selection", "Not Used")
                .Rows.Add("", "", "Source", "Not Used")
                .Rows.Add("", "", "Name", "Auxiliary  Input O")
                .Rows.Add("", "", "Polarity", "Close To Activate")
                .Rows.Add("", "", "Action", "Shutdown")
                .Rows.Add("", "", "Activation", "From Monitoring On")
                .Rows.Add("", "", "Activation Delay(Sec)", "1")
                .Rows.Add("", "", "Threshold Type", "Less Than Threshold")
                .Rows.Add("", "", "Shutdown", "Enable")
                .Rows.Add("", "", "Shutdown Threshold", "10")
                .Rows.Add("", "", "Warning", "None")
                .Rows.Add("", "", "Warning Threshold", "20")
                .Rows.Add("", "", "Open Ckt Alarm Action", "None")
                .Rows.Add("", "", "Sensor Name", "S3 Sensor")

                ' S3 and S4 use I/V pairs instead of R/V. They hold the same numbers as the LOP
                ' table: 10 / 0 up to 96 / 5, with point 6 repeated through point 10.
                .Rows.Add("", "", "S3 I1", "10")
                .Rows.Add("", "", "S3 V1", "0")
                .Rows.Add("", "", "S3 I2", "30")
                .Rows.Add("", "", "S3 V2", "1")
                .Rows.Add("", "", "S3 I3", "48")
                .Rows.Add("", "", "S3 V3", "2")
                .Rows.Add("", "", "S3 I4", "64")
                .Rows.Add("", "", "S3 V4", "3")
                .Rows.Add("", "", "S3 I5", "80")
                .Rows.Add("", "", "S3 V5", "4")
                .Rows.Add("", "", "S3 I6", "96")
                .Rows.Add("", "", "S3 V6", "5")
                .Rows.Add("", "", "S3 I7", "96")
                .Rows.Add("", "", "S3 V7", "5")
                .Rows.Add("", "", "S3 I8", "96")
                .Rows.Add("", "", "S3 V8", "5")
                .Rows.Add("", "", "S3 I9", "96")
                .Rows.Add("", "", "S3 V9", "5")
                .Rows.Add("", "", "S3 I10", "96")
                .Rows.Add("", "", "S3 V10", "5")

                .Rows.Add("", "S4 SENSOR / Dig IN P", "Sensor Selection", "Not Used")
                .Rows.Add("", "", "Source", "Not Used")
                .Rows.Add("", "", "Name", "Auxiliary  Input P")
                .Rows.Add("", "", "Polarity", "Close To Activate")
                .Rows.Add("", "", "Action", "Shutdown")
                .Rows.Add("", "", "Activation", "From Monitoring On")
                .Rows.Add("", "", "Activation Delay(Sec)", "1")
                .Rows.Add("", "", "Threshold Type", "Less Than Threshold")
                .Rows.Add("", "", "Shutdown", "Enable")
                .Rows.Add("", "", "Shutdown Threshold", "10")
                .Rows.Add("", "", "Warning", "None")
                .Rows.Add("", "", "Warning Threshold", "20")
                ' This row is named "Open Ckt Alarm", without the word "Action" used for S1 to S3.
                .Rows.Add("", "", "Open Ckt Alarm", "None")
                .Rows.Add("", "", "Sensor Name", "S4 Sensor")

                ' S4's table repeats S3's I/V numbers point for point, from 10 / 0 to 96 / 5.
                .Rows.Add("", "", "S4 I1", "10")
                .Rows.Add("", "", "S4 V1", "0")
                .Rows.Add("", "", "S4 I2", "30")
                .Rows.Add("", "", "S4 V2", "1")
                .Rows.Add("", "", "S4 I3", "48")
                .Rows.Add("", "", "S4 V3", "2")
                .Rows.Add("", "", "S4 I4", "64")
                .Rows.Add("", "", "S4 V4", "3")
                .Rows.Add("", "", "S4 I5", "80")
                .Rows.Add("", "", "S4 V5", "4")
                .Rows.Add("", "", "S4 I6", "96")
                .Rows.Add("", "", "S4 V6", "5")
                .Rows.Add("", "", "S4 I7", "96")
                .Rows.Add("", "", "S4 V7", "5")
                .Rows.Add("", "", "S4 I8", "96")
                .Rows.Add("", "", "S4 V8", "5")
                .Rows.Add("", "", "S4 I9", "96")
                .Rows.Add("", "", "S4 V9", "5")
                .Rows.Add("", "", "S4 I10", "96")
                .Rows.Add("", "", "S4 V10", "5")

                ' Outputs A to G each take two rows, source then polarity. All of them start
                ' disabled and de-energised.
                .Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
                ' "Polarity" repeats for every output. Each occurrence is identified by the
                ' subgroup written on the row just above it.
                .Rows.Add("", "", "Polarity", "De-energise")


                ' Outputs A to G give 14 rows. With the four PFC or Reserved rows that follow, the
                ' Outputs group always totals 18 rows.
                .Rows.Add("", "Digital Output B", "Source", "Disable")
                .Rows.Add("", "", "Polarity", "De-energise")

                .Rows.Add("", "Digital Output C", "Source", "Disable")
                .Rows.Add("", "", "Polarity", "De-energise")

                .Rows.Add("", "Digital Output D", "Source", "Disable")
                .Rows.Add("", "", "Polarity", "De-energise")
                .Rows.Add("", "Digital Output E", "Source", "Disable")
                .Rows.Add("", "", "Polarity", "De-energise")

                .Rows.Add("", "Digital Output F", "Source", "Disable")
                .Rows.Add("", "", "Polarity", "De-energise")

                .Rows.Add("", "Digital Output G", "Source", "Disable")
                .Rows.Add("", "", "Polarity", "De-energise")
                ' PFCRelays = 1 adds two named relay outputs. Any other value adds four "Reserved"
                ' rows with the same values in the same order. Either way exactly four rows are
                ' added, so the Timers section starts at the same position.
                If frmMain.ProductProperties.PFCRelays = 1 Then
                    .Rows.Add("", "Digital Output PFC A", "Source", "Disable")
                    .Rows.Add("", "", "Polarity", "De-energise")
                    .Rows.Add("", "Digital Output PFC B", "Source", "Disable")
                    .Rows.Add("", "", "Polarity", "De-energise")
                Else
                    ' These four rows mirror the PFC A and PFC B Source/Polarity pairs, so the
                    ' values are "Disable", "De-energise", "Disable", "De-energise" in that order.
                    .Rows.Add("", "", "Reserved", "Disable")
                    .Rows.Add("", "", "Reserved", "De-energise")
                    .Rows.Add("", "", "Reserved", "Disable")
                    .Rows.Add("", "", "Reserved", "De-energise")
                End If

                ' The Timers group holds 19 rows: 4 under Cranking and 15 under General. "General"
                ' was already used as a subgroup under "Module", and only the group column,
                ' "Timers" or "Module", separates the two.
                .Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
                .Rows.Add("", "", "Crank Rest Time (sec)", "5")
                .Rows.Add("", "", "Manual Start Delay (sec)", "5")
                .Rows.Add("", "", "Auto Start Delay (sec)", "5")

                ' Most names in this subgroup end in "(sec)", one ends in "(min)", and "Deep Sleep
                ' Time" and "Auto Config Mode Exit" name no unit. The values carry no unit, so the
                ' unit is known only where the name gives it.
                .Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
                .Rows.Add("", "", "Mains Detect Delay (sec)", "2")
                .Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
                .Rows.Add("", "", "Warm-up Delay (sec)", "5")
                .Rows.Add("", "", "Return To Mains Delay (sec)", "5")
                .Rows.Add("", "", "Engine Cooling Time (sec)", "5")
                .Rows.Add("", "", "Stop Action Time (sec)", "5")
                .Rows.Add("", "", "Additional Stopping Time (sec)", "5")
                .Rows.Add("", "", "Load Transfer Delay (sec)", "5")
                .Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
                .Rows.Add("", "", "Screen Changeover Time (sec)", "5")
                .Rows.Add("", "", "Deep Sleep Time", "5")
                .Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
                .Rows.Add("", "", "Test Mode Time (min)", "600")
                .Rows.Add("", "", "Auto Config Mode Exit", "100")

                ' Alternator Config holds nine rows. Its "Phase Reversal Detection " and "Phase
                ' Reversal Action" names recur under Mains Config, where the group column keeps
                ' them apart.
                .Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
                .Rows.Add("", "", "Number of Poles", "4")
                .Rows.Add("", "", "Alt AC System", "1 Phase")
                .Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
                .Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")

                .Rows.Add("", "", "Phase Reversal Detection ", "Disable")
                .Rows.Add("", "", "Phase Reversal Action", "None")
                .Rows.Add("", "", "Auto-load Transfer", "Disable")
                .Rows.Add("", "", "Alternator Wave Detection", "Disable")
                ' Warning thresholds start equal to the shutdown thresholds, 180 V and 260 V, with
                ' the warnings themselves switched off.
                .Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
                .Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
                .Rows.Add("", "", "UV Warning Enable", "No")
                .Rows.Add("", "", "UV Warning Threshold (volt)", "180")
                .Rows.Add("", "", "OV Shutdown Enable", "Yes")
                .Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
                .Rows.Add("", "", "OV Warning Enable", "No")
                ' Unlike the other three voltage threshold names, this name has no space before
                ' "(volt)". An exact-name lookup has to use this spelling.
                .Rows.Add("", "", "OV Warning Threshold(volt)", "260")

                ' The frequency warnings follow the same pattern: thresholds equal to shutdown at
                ' 45 Hz and 55 Hz, warnings off.
                .Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
                .Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
                .Rows.Add("", "", "UF Warning Enable", "No")
                .Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
                .Rows.Add("", "", "OF Shutdown Enable", "Yes")
                .Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")
                .Rows.Add("", "", "OF Warning Enable", "No")
                .Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

                ' This subgroup writes "monitoring" in lower case, unlike the subgroups around it.
                ' Its "CT Ratio" row holds "200", while the row of the same name under "Earth/Fan
                ' Monitoring" holds "40".
                .Rows.Add("", "Current monitoring", "CT Ratio", "200")
                .Rows.Add("", "", "Over-current Action", "Shutdown")
                .Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                .Rows.Add("", "", "Over-current Delay (sec)", "10")
                .Rows.Add("", "", "CT Location", "On Alt Output Cable")

                .Rows.Add("", "Earth/Fan Monitoring", "Monitoring", "Earth")
                .Rows.Add("", "", "CT Ratio", "40")
                .Rows.Add("", "", "High Current Action", "110")
                .Rows.Add("", "", "High Current Threshold", "30")
                .Rows.Add("", "", "Current Delay (sec)", "30")
                .Rows.Add("", "", "Low Current Action", "110")
                .Rows.Add("", "", "Low Current Threshold", "30")

                .Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                .Rows.Add("", "", "Over-load Action", "Shutdown")
                .Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
                .Rows.Add("", "", "Over-load Delay time (sec)", "30")
                .Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                .Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                .Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
                .Rows.Add("", "", "Ext Overload Trip", "Enable")
                .Rows.Add("", "", "Ext Overload Trip Threshold", "10")

                ' Mains Monitoring defaults to "Disable", while each of the four trip subgroups
                ' below sets its own "Monitoring Enable" to "Enable". This function stores both
                ' kinds of row without relating them.
                .Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                .Rows.Add("", "", "Mains AC system", "3 Phase")
                .Rows.Add("", "", "Phase Reversal Detection ", "Disable")
                .Rows.Add("", "", "Phase Reversal Action", "None")
                .Rows.Add("", "", "Partial Healthy Detection ", "Disable")

                ' "Monitoring Enable" occurs under four subgroups in a row. Only the subgroup
                ' tells which trip a given row switches.
                .Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")
                ' The return value lies above the trip value for the two under- limits and below
                ' it for the two over- limits. Under-voltage trips at 150 and returns at 180,
                ' over-voltage at 280 and 250, under-frequency at 20 and 30 Hz, and over-frequency
                ' at 65 and 60 Hz.
                .Rows.Add("", "", "Under-voltage Trip (Volt)", "150")
                .Rows.Add("", "", "Under-voltage Return (Volt)", "180")

                .Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")
                .Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
                .Rows.Add("", "", "Over-voltage Return (Volt)", "250")

                .Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")
                .Rows.Add("", "", "Under-frequency Trip (Hz)", "20")
                .Rows.Add("", "", "Under-frequency Return (Hz)", "30")

                .Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")
                .Rows.Add("", "", "Over-frequency Trip (Hz)", "65")
                .Rows.Add("", "", "Over-frequency Return (Hz)", "60")

                ' Crank Disconnect holds 11 rows. The blank source lines between them do not
                ' change the subgroup, so all eleven rows sit under "Crank Disconnect".
                .Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
                .Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
                .Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
                .Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
                .Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")

                .Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
                .Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
                ' These two rows, 20 Hz and 600 RPM, belong to Crank Disconnect. They are separate
                ' from "Min Healthy Frequency (Hz)" under Generator, which holds 50.
                .Rows.Add("", "", "Alternator Frequency (Hz)", "20")
                .Rows.Add("", "", "Engine Speed (RPM)", "600")

                .Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
                .Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

                .Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
                ' Both branches add exactly one row holding "110". The under-speed and over-speed
                ' rows therefore keep their positions whether or not MPUSupport is 1.
                If frmMain.ProductProperties.MPUSupport = 1 Then
                    ' The subgroup stays "Speed Monitoring" in both branches. Whichever name is
                    ' added, the row sits between the sense-source row and "Under-speed Shutdown".
                    .Rows.Add("", "", "Flywheel Teeth", "110")
                Else
                    ' Holds the same default as "Flywheel Teeth", so the stored value in this
                    ' position is "110" in both branches.
                    .Rows.Add("", "", "Reserved", "110")
                End If
                .Rows.Add("", "", "Under-speed Shutdown", "Enable")
                .Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
                .Rows.Add("", "", "Under-speed Delay (sec)", "3")
                ' Under-speed is set at 700 RPM and over-speed at 1600 RPM, both with 3-second
                ' delays. The gross over-speed row is stated in percent, 100, not in RPM.
                .Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
                .Rows.Add("", "", "Over-speed Delay (sec)", "3")
                .Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

                ' Low battery is set at 9 V and high battery at 18 V. Both use the "Warning"
                ' action and 30-second delays.
                .Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
                .Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
                .Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
                .Rows.Add("", "", "High Battery Voltage Action", "Warning")
                .Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
                .Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

                .Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
                .Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
                .Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

                ' Preheat is the last subgroup of the Engine group. The two "Engine Temperature
                ' Limit" rows below leave the subgroup empty, so they belong to Preheat.
                .Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")

                .Rows.Add("", "", "Engine Temperature Limit", "Disable")

                .Rows.Add("", "", "Engine Temperature Limit (degC)", "60")
                ' The due day, month and year rows start as empty strings, unlike the S1/S2
                ' calibration rows, which hold a single space.
                .Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
                .Rows.Add("", "", "Due At Engine Hours", "100")
                .Rows.Add("", "", "Alarm Due Day", "")
                .Rows.Add("", "", "Alarm Due Month", "")
                .Rows.Add("", "", "Alarm Due Year", "")

                ' Without a governing mode, the governor block is filled with "Reserved" rows
                ' instead of named ones. When the mode is anything other than none, the Else
                ' branch adds 59 rows: 4 general, 30 Econoseek, 10 generator governor, 8 engine
                ' governor, 6 start strategy and 1 start/stop.
                If frmMain.ProductProperties.GoverningMode = ENUM_GOV_MODE.ID_GOV_MODE_NONE Then
                    ' Both bounds are inclusive, so this adds 503 minus ID_EGOV_ACT_APPLICATION
                    ' rows. Each of them holds "1600".
                    For i As Integer = ID_CALIB_DATA_GC2X_R2.ID_EGOV_ACT_APPLICATION To 502
                        ' A For loop with the default step runs zero times when its start is
                        ' greater than its end, so if ID_EGOV_ACT_APPLICATION exceeds 502 this
                        ' branch adds no rows. Each iteration adds an identical row, and because
                        ' group and subgroup are empty these rows fall under
                        ' "Maintenance"/"Filter".
                        .Rows.Add("", "", "Reserved", "1600")
                    Next
                Else

                    ' The "Rotary Actuator" group starts only in this branch. In the other branch
                    ' the governor positions are filled under Maintenance instead.
                    .Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                    .Rows.Add("", "", "Actuator Speed", "4")
                    .Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
                    ' "Variable" is stored whatever ProductProperties.GoverningMode holds. The
                    ' mode only decides which rows follow.
                    .Rows.Add("", "", "Governing Mode", "Variable")
                    ' Only Econoseek gets the 30 named rows below: 8 settings plus 11 RPM/load
                    ' pairs. Any other mode gets the inclusive loop instead, which adds 478 minus
                    ' ID_EGOV_RPM_RECOVERY empty "Reserved" rows. The generator and engine
                    ' governor rows that follow move if that count is not 30.
                    If frmMain.ProductProperties.GoverningMode = ENUM_GOV_MODE.ID_GOV_MODE_ECONOSEEK Then


                        .Rows.Add("", "Econoseek", "RPM Recovery", "1500")
                        .Rows.Add("", "", "Low Voltage Recovery", "300")
                        .Rows.Add("", "", "Low Load Limit Entry", "100")
                        .Rows.Add("", "", "Low Load Limit Exit", "100")
                        .Rows.Add("", "", "Recovery Time", "10")
                        .Rows.Add("", "", "Voltage Low Saturation", "300")
                        .Rows.Add("", "", "RPM Stepup Rate", "10")
                        .Rows.Add("", "", "RPM Stepdown Rate", "10")

                        ' Eleven RPM/load pairs. The first nine are 1500 / 10, then 1450 / 95 and
                        ' 1500 / 100. Several values carry a leading or trailing space.
                        .Rows.Add("", "RPM-load Table", "RPM R1", "1500 ")
                        .Rows.Add("", "", "Load L1", " 10")
                        .Rows.Add("", "", "RPM R2", " 1500")
                        .Rows.Add("", "", "Load L2", "10 ")
                        .Rows.Add("", "", "RPM R3", " 1500")
                        .Rows.Add("", "", "Load L3", "10 ")
                        .Rows.Add("", "", "RPM R4", " 1500")
                        .Rows.Add("", "", "Load L4", "10 ")
                        .Rows.Add("", "", "RPM R5", "1500 ")
                        .Rows.Add("", "", "Load L5", " 10")
                        .Rows.Add("", "", "RPM R6", "1500 ")
                        .Rows.Add("", "", "Load L6", "10 ")
                        .Rows.Add("", "", "RPM R7", "1500 ")
                        .Rows.Add("", "", "Load L7", "10 ")
                        .Rows.Add("", "", "RPM R8", " 1500")
                        .Rows.Add("", "", "Load L8", "10 ")
                        .Rows.Add("", "", "RPM R9", " 1500")
                        .Rows.Add("", "", "Load L9", " 10")
                        .Rows.Add("", "", "RPM R10", " 1450")
                        .Rows.Add("", "", "Load L10", " 95")
                        .Rows.Add("", "", "RPM R11", " 1500")
                        .Rows.Add("", "", "Load L11", " 100")
                    Else
                        ' Unlike the "1600" filler rows in the no-governor branch, these rows hold
                        ' an empty string and fall under "Rotary Actuator"/"General". If
                        ' ID_EGOV_RPM_RECOVERY is greater than 477, the loop adds no rows.
                        For i As Integer = ID_CALIB_DATA_GC2X_R2.ID_EGOV_RPM_RECOVERY To 477
                            .Rows.Add("", "", "Reserved", "")
                        Next
                    End If

                    ' Gen EGov Config holds 10 rows. Its last eight names and values, from Target
                    ' Speed 1500 to Unloading Factor 100, repeat exactly under "Engine EGov
                    ' Configuration".
                    .Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
                    .Rows.Add("", "", "Droop %", "0")
                    .Rows.Add("", "", "Target Speed", "1500")
                    .Rows.Add("", "", "Proportional Gain", "25")
                    .Rows.Add("", "", "Integral Gain", "100")
                    .Rows.Add("", "", "Derivative Gain", "50")
                    .Rows.Add("", "", "Friction Setoff", "100")
                    .Rows.Add("", "", "Gain schedule trigger (%)", "1")
                    .Rows.Add("", "", "Loading Factor", "100")
                    .Rows.Add("", "", "Unloading Factor", "100")

                    .Rows.Add("", "Engine EGov Configuration", "Target Speed", "1500")
                    .Rows.Add("", "", "Proportional Gain", "25")
                    .Rows.Add("", "", "Integral Gain", "100")
                    .Rows.Add("", "", "Derivative Gain", "50")
                    .Rows.Add("", "", "Friction Setoff", "100")
                    .Rows.Add("", "", "Gain schedule trigger (%)", "1")
                    .Rows.Add("", "", "Loading Factor", "100")
                    .Rows.Add("", "", "Unloading Factor", "100")

                    ' Engine Start Strategy holds six rows. The last three, Crank Sense Speed,
                    ' Ramp Up Time and PID On Time, all hold "1600".
                    .Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                    .Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                    .Rows.Add("", "", "Initial Low-speed", "Enable")
                    .Rows.Add("", "", "Crank Sense Speed", "1600")
                    .Rows.Add("", "", "Ramp Up Time", "1600")
                    .Rows.Add("", "", "PID On Time", "1600")

                    ' No row is added after the governor block. How many rows it contributes
                    ' therefore sets the final length of the table.
                    .Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")

                End If

            End With

            ' Reached only when every row above was added without an exception.
            Return True
        Catch
            ' The Catch declares no exception variable, so the reason for the failure is lost. The
            ' caller sees only False, and the renamed table keeps any rows added so far.
            Return False
        End Try

    End Function

#End Region

End Module
