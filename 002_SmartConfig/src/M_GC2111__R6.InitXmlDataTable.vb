Partial Module M_GC2111__R6

    ''' <summary>
    ''' Appends one model's factory default rows to the first table of the save data set, one row
    ''' per setting, as group, subgroup, parameter and value. The group and subgroup columns are
    ''' filled only on the first row of a section and left empty on the rows that follow, so a row
    ''' belongs to the nearest filled header above it. The table is not cleared here, so any rows
    ''' already in it stay ahead of these. Returns True when every row was added and False at the
    ''' first exception.
    ''' </summary>
    Function InitXmlDataTable_GC2111_R6() As Boolean
        ' Every Add below runs inside this one Try, so an exception from any row ends the run at
        ' that row. Rows added before it stay in the table, because nothing here removes them, and
        ' the function returns False with a partial set. On a table that starts empty, a full run
        ' adds 441 rows: 422 settings rows, then the Delimiter row at zero-based index 422, then
        ' 18 display-text rows.
        Try
            Dim strProductName = frmMain.ProductProperties.DeviceName

            ' Only these two device names rename the table. Any other name leaves the table name
            ' as it was but still adds the same rows. The rows are identical for both models, so
            ' only the table name tells them apart.
            If frmMain.ProductProperties.DeviceName = "GC2111 (R6.0)" Then
                ' A table that belongs to a DataSet throws when it is given a TableName that
                ' another table of the same set already holds. A clash like that jumps to the
                ' Catch before any row is added, so the function returns False with no rows added.
                ' The test compares the whole device name, including the space and the bracketed
                ' suffix.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2111_R6"
            ElseIf frmMain.ProductProperties.DeviceName = "GC2112 (R6.0)" Then
                ' This test runs only when the first one fails, so at most one rename happens per
                ' call. A device name that matches neither leaves the table with whatever
                ' TableName it already had, including a name set by an earlier call.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2112_R6"
            End If
            ' Parameter names repeat, even inside one subgroup ("Activation" four times under
            ' CAN-J1939, "R1" in several curves), so a row is identified by its place in the
            ' sequence rather than by its name. Inserting, removing or reordering a row shifts
            ' every row after it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Active Profile", "1")

            ' DataRowCollection.Add with a list of values fills the columns in their order. Every
            ' call here therefore relies on the first four columns being group, subgroup,
            ' parameter and value, and Add throws when it gets more values than the table has
            ' columns. The Module group runs for 33 rows, from Active Profile to the Night
            ' Restriction Off Duration row, before another row fills the group column.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Manual")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Password Lock", "Enable")

            ' "Display" fills only the subgroup column, so the group stays "Module" for this row
            ' and for the 28 rows after it. Subgroup names are not unique across groups: "General"
            ' appears again under Timers, and only the "Timers" group header above it tells the
            ' two apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' Numbers are passed as text, such as the slave ID "2" and the baud rate "9600", and
            ' nothing in this function parses them. Comm Mode defaults to "None", yet the slave
            ' ID, baud rate and parity rows still carry their own defaults.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Modbus Communication", "Comm Mode", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")

            ' The CAN-J1939 subgroup holds 13 rows: this enable row, then four sets of three, each
            ' an ECU action followed by its Activation and Activation Delay. All four actions
            ' default to "Shutdown", with a 1 second delay counted From Monitoring On.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "CAN-J1939 Communication", "CAN-J1939", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU-Amber Action", "Shutdown")
            ' Activation and its delay belong to the ECU action row just above. The same pair
            ' follows each of the four ECU actions under the one subgroup, so only their order
            ' ties them to their action.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU-Red Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU-Malfun Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU-Protect Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' The BTS low battery threshold of 2.0 is a separate row from the Low Battery Voltage
            ' Threshold of 9 volts under the Engine Battery Monitoring subgroup, and each keeps
            ' its own default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "BTS", "Battery Montoring", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Threshold", "2.0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Monitoring Delay", "2.0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Run Duration", "1")

            ' Cyclic Mode and Night Restriction Mode each take three rows: an enable row, which
            ' defaults to "Enable", followed by two timing rows that both default to 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Time", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Night Restriction Mode", "Night Mode", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Off Duration", "1")

            'Digital Input
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Each digital input is the same five rows, Source through delay, with the input
            ' letter only on the first row. Inputs run A to I; J to P are the dual analog channels
            ' further down.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")



            'Analog input
            'LOP/ DIG J
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG J", "Sensor Selection", "Not Used")
            ' For this dual channel, Source through the delay are the same five rows a digital
            ' input has, for its DIG J side. The LOP rows after them hold its sensor settings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            ' LOP / DIG J spans 31 rows: the Sensor Selection row, five digital rows, five LOP
            ' rows and a 20-row curve. Every dual channel from J to P starts the same way, with
            ' Sensor Selection followed by these five digital rows, and the channels differ only
            ' in the rows that come after.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' From here the channel's analog settings follow. There are two enable rows, each
            ' followed by its threshold in bar, and then the open-circuit row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            ' The warning at 15 bar sits above the shutdown at 10 bar, so falling pressure reaches
            ' the warning first.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' This row is added with an empty value, as are the matching LOP row in the S3 block
            ' and the three Filter due-date rows. The open-circuit rows of the Engine Temp, S1 and
            ' S2 sensors carry "Enable" instead.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "")
            ' A curve of ten pairs, always written R then V (for example R3 48 goes with V3 2).
            ' Points 6 to 10 all repeat 96 and 5, so the default curve has six distinct points but
            ' is still written as ten pairs.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "10")
            ' From point 1 to point 6, R steps by 20, 18, 16, 16 and 16 while V steps by exactly 1
            ' each time. So the first V unit covers 20 resistance units and each of the last three
            ' covers 16.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")

            'Fuel level / DIG K
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level / DIG K", "Sensor selection", "Fuel Level sensor")
            ' Channels J, M, N, O and P default their sensor selection to "Not Used". K and L
            ' default to a named sensor: "Fuel Level sensor" here and "Engine temperature Sensor"
            ' for L.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' The notification at 15 % sits above the shutdown at 10 %, so a falling level
            ' notifies before it shuts down.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            ' The fuel thresholds are percentages. With the 100 litre tank set two rows down, the
            ' 10 % shutdown is 10 L and the 15 % notification is 15 L.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity (Litre)", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            ' With the 100 litre capacity, a theft threshold of 50 %/Hr is 50 L per hour, the same
            ' figure as the Fuel Consumption default on the next row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Consumption (Ltr/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            ' Ten R/L pairs in which resistance and level rise together, from 14 with 0 up to 184
            ' with 100.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "14")
            ' Level rises by 10 per point up to L9 = 80, then jumps by 20 to L10 = 100. The
            ' resistance steps are uneven: 8, 15, 37, 36, 29, 20, 12, 3 and 10. Between R8 171 and
            ' R9 174, for example, only 3 resistance units cover 10 level points.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "22")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L2", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "37")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L3", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "74")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L4", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L5", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "139")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L6", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "159")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L7", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "171")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L8", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "174")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L9", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "184")
            ' This closes the 35-row Fuel Level / DIG K channel: six selection and digital rows,
            ' nine monitoring rows and the 20-row curve.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L10", "100")

            'Engine Temp / DIG L
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temp / DIG L", "Sensor selection", "Engine temperature Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' HWT Action defaults to "None", so the HWT threshold of 10 has a value but no action
            ' set for it by default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Temp Sensor", "HWT Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Open Ckt Alarm", "Enable")
            ' Here resistance and temperature run in opposite directions: 35 goes with 125 and
            ' 1000 goes with 25, so T falls as R rises down the list. The fuel curve above has
            ' both rising together.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "35")
            ' The temperature steps are 15, 10, 10, 5, 20, 20, 10, 5 and 5, while the resistance
            ' steps grow from 15 to as much as 242. For example, the first pair of points spans 15
            ' resistance units for 15 degrees, and the last pair spans 150 units (850 to 1000) for
            ' 5 degrees.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T1", "125")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T2", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T3", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "93")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T4", "90")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T5", "85")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "220")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T6", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "458")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T7", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T8", "35")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "850")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T9", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "1000")
            ' This closes the 29-row Engine Temp / DIG L channel. It is the only dual channel with
            ' exactly three monitoring rows before its curve.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T10", "25")

            'Shelter Temp Sensor/ Dig M
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Shelter Temp Sensor / Dig M", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")


            ' The High and Low Temp Thresholds both default to 10, so the two limits start out
            ' equal. The Genset Run Duration of 10 here is a separate row from the BTS Genset Run
            ' Duration of 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Shelter Sensor Monitoring", "High Temp Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Temp Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Monitoring Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Run Duration", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor Open ckt alarm", "Enable")
            ' The S1 curve values are a single space rather than a number, so this sensor carries
            ' no numeric curve default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", " ")
            ' This curve names its second column Val rather than the V, L or T used by the LOP,
            ' fuel and temperature curves. It still runs to ten pairs, which is 20 rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", " ")
            ' The Shelter block ends here after 31 rows: six selection and digital rows, five
            ' monitoring rows and 20 placeholder curve rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val10", " ")
            'S2 Sensor/ Dig N
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR / Dig N", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR MONITORING", "Action", "None")
            ' S2 is the only sensor whose monitoring subgroup has a Threshold Type row, and that
            ' row defaults to "Less Than Threshold". Its action defaults to "None".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Open ckt alarm", "Enable")
            ' The S2 curve uses the same single-space placeholders as the S1 curve, with no
            ' numeric default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", " ")
            ' S2 ends here after 30 rows, one fewer than Shelter, because its monitoring subgroup
            ' has four rows rather than five.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val10", " ")
            'S3 Sensor/ Dig O
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S3 SENSOR / Dig O", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' These LOP rows have no subgroup header of their own, so by position they fall under
            ' "S3 SENSOR / Dig O". Its curve uses I1 to I10 where the LOP curve uses R1 to R10,
            ' with the same numbers.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            ' The S3 LOP values copy those of LOP / DIG J: a 10 bar shutdown, a 15 bar warning,
            ' both enabled, and an empty open-circuit value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")

            'S4 Sensor/ Dig P
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S4 SENSOR / Dig P", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' This reuses the subgroup name "Fuel Level Monitoring" from the Fuel Level / DIG K
            ' channel but with a different row set: no tank capacity, and tank step rows added.
            ' The two blocks can only be told apart by position.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Consumption (Ltr/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")

            ' By position, the two sensor voltage rows belong to the second "Fuel Level
            ' Monitoring" block, between its Reserved row and the tank step rows. Their defaults
            ' span 0 to 500 volts.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor Low Voltage (Volt)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor High Voltage (Volt)", "500")
            ' One width of 600 mm serves both steps. At these sizes step 1 holds 600 × 1000 × 200
            ' mm³ = 120 L and step 2 holds 600 × 600 × 150 mm³ = 54 L.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank With Step", "Enable")
            ' Together the two steps give 120 + 54 = 174 L over a total height of 200 + 150 = 350
            ' mm. The step 2 length of 600 is equal to the shared width.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Width (mm) - For Both Steps", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 1 Length (mm)", "1000")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 1 Heigth (mm)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 2 Length (mm)", "600")
            ' S4 is the last dual channel and spans 22 rows. That makes the Analog Inputs group
            ' 209 rows, from the LOP / DIG J header to this row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 2 Heigth (mm)", "150")

            'outputs
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' Outputs A to G are two rows each, and all of them default to disabled and
            ' de-energised.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output G", "Source", "Disable")
            ' With Digital Output G the Outputs group reaches 14 rows. The next row fills the
            ' group column with "Timers".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")


            ' timers
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' All four Cranking timers default to 5 seconds. With Start Attempts set to 3 under
            ' Crank Disconnect, three holds of 5 seconds come to 15 seconds of hold time.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' The Timers General subgroup holds 11 rows, from the safety monitoring delay to the
            ' screen changeover time. With the Reserved, Sounder and Test Mode rows after it, the
            ' Timers group comes to 18 rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-up Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' This 30 second delay goes with the Power Save Mode row under Module / Display, which
            ' defaults to "Enable".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            ' Reserved rows still carry a value and hold their slot. Removing one would shift
            ' every later row, and the same goes for the other Reserved rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
            ' The sounder time of 60 seconds equals the value held by the Reserved slot just above
            ' it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            ' This is the only timer given in minutes. 600 min is 10 hours.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Test Mode Timer (min)", "600")

            'Generator
            'Alternator Config
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' With 4 poles, speed and frequency relate as rpm = 120 × Hz / 4 = 30 × Hz, so the 50
            ' Hz minimum healthy frequency is 1500 rpm.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-load Transfer", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Wave Detection", "Disable")

            'Voltage Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            ' The 180 V shutdown lies below the 200 V minimum healthy voltage. The warning limits
            ' equal the shutdown ones, and the warnings are off by default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            ' The 260 V over-voltage shutdown is 60 V above the 200 V minimum healthy voltage,
            ' while the 180 V under-voltage shutdown is 20 V below it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

            'Frequency Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            ' The frequency limits of 45 Hz and 55 Hz lie 5 Hz either side of the 50 Hz minimum
            ' healthy frequency.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            'Current monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            ' 120 A is 120 % of the 100 A full load current set under Load Monitoring.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            ' Over-current waits 10 seconds, compared with 30 seconds for over-load under Load
            ' Monitoring. Its 120 A limit is above the 110 A over-load level, so the higher level
            ' has the shorter delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

            'Fan Current Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fan Current Monitoring", "Monitoring Enable", "Disable")
            ' The "Fan CT Ratio" subgroup header sits on the Earth CT Ratio row. So "Monitoring
            ' Enable" alone makes up the "Fan Current Monitoring" subgroup, and by position the
            ' six rows from here on fall under "Fan CT Ratio".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fan CT Ratio", "Earth CT Ratio", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current High Threshold", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current High Action", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Low Threshold", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Low Action", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Delay (sec)", "30")

            'Load Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Full Load Current (Amp/Phase)", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            ' 110 % of the 100 A full load current is 110 A, so over-load sits between full load
            ' and the 120 A over-current limit.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            ' Against the 100 A full load current, the 60 % activation threshold is 60 A and the
            ' 10 % unbalance threshold is 10 A.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Activation Threshold (%)", "60")

            'mains
            'Mains Config
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            ' Mains defaults to 3 Phase, while the alternator AC System above defaults to 1 Phase.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            ' These two rows use the same names and defaults as the phase reversal rows under
            ' Alternator Config, "Disable" and "None". Only the group and subgroup headers above
            ' each pair tell them apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "3Ph Calculation Enable For 1Ph", "Disable")

            'Under-voltage Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")
            ' The trip at 150 V and return at 180 V leave a 30 V gap between the two limits.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")

            'Over-voltage Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            ' Over-voltage returns 30 V below its 280 V trip, which mirrors the 30 V gap between
            ' the under-voltage trip and its return. Mains Monitoring defaults to "Disable" while
            ' each of the four trip monitors defaults to "Enable".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")

            'Under-frequency Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")

            'Over-frequency Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")
            ' Under-frequency returns 10 Hz above its 20 Hz trip, and over-frequency returns 5 Hz
            ' below its 65 Hz trip, so the two frequency gaps are not equal.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")

            'engine
            'Crank Disconnect
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' The 4 bar disconnect pressure is below both LOP limits of the sensor channels, the
            ' 10 bar shutdown and the 15 bar warning. The LLOP switch transient time further down
            ' is also 4, in seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' At 4 poles, 20 Hz is 30 × 20 = 600 rpm, the same as the Engine Speed value below.
            ' The two crank-disconnect limits agree only while the pole count stays at 4.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (Speed)", "600")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            ' This threshold of 1 is a separate row from the 10 volt Chrg Alt Fail Threshold under
            ' Charging Alt Monitoring.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            'Speed Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' In alternator terms at 4 poles, the 700 rpm under-speed limit is about 23.3 Hz and
            ' the 1600 rpm over-speed limit is about 53.3 Hz.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            ' At 4 poles, 50 Hz gives 1500 rpm. That is 800 rpm above the 700 rpm under-speed
            ' limit and 100 rpm below the 1600 rpm over-speed limit, and both speed limits have a
            ' 3 second delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            'Battery Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            ' Both battery limits default to "Warning" with a 30 second delay. The 18 V high limit
            ' is twice the 9 V low limit.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            ' This row and the Charging Alternator By J1939 row below both default to "Enable", as
            ' does the CAN-J1939 enable under Module.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Battery Monitoring By J1939", "Enable")


            'Charging Alt Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            ' A charging alternator failure defaults to "Shutdown", unlike the battery voltage
            ' limits above, which only warn. It uses the same 30 second delay as they do.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alternator By J1939", "Enable")

            'Preheat
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            ' The preheat timer defaults to 0 and the temperature limit to "Disable". The 60 degC
            ' value on the next row is still stored.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ambient Temp", "Disable")

            'maintenance
            'Filter
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            ' All three due-date rows are added empty, so by default the Filter alarm has only the
            ' 100 engine hour figure set.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")

            ' This row marks the end of the settings rows, and every row added after it is a
            ' display text rather than a setting. "Delimiter" and "|END|" are literal text.
            ' Renaming either one, or moving the row, changes where that boundary falls in the
            ' saved table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            'Strings
            'General
            'auxInput 

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input J", "Auxiliary Input J")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input K", "Auxiliary Input K")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input L", "Auxiliary Input L")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input M", "Auxiliary Input M")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input N", "Auxiliary Input N")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input O", "Auxiliary Input O")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input P", "Auxiliary Input P")
            ' Of the four sensors S1 to S4, only S2 has a name row in the Strings group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S2 Name", "S2 Sensor")
            ' "Profile 1" pairs with the Active Profile value "1" in the first row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")
        Catch ex As Exception
            ' The rows added before the failing Add stay in the table. For example, if the 100th
            ' Add throws, 99 rows of this set remain. Because nothing clears the table, calling
            ' the function again appends a full set after those partial rows.
            Return False
        End Try
        ' This is reached only when the rename test and all 441 Adds finish without an exception.
        Return True
    End Function

End Module
