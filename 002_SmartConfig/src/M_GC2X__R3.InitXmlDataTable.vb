' Fills the first table of frmMain.FileSavingDataSet with a fixed, ordered list of default
' settings, one row per parameter, each row holding a section heading, a group heading, a
' parameter label and a value string. The table is renamed after the product's file name and then
' rows are appended top to bottom in a set order. Three product properties (PFCRelays, MPUSupport,
' GoverningMode) choose between named rows and "Reserved" placeholder rows. A "|END|" delimiter
' row comes next, followed by a block of input and sensor name strings and a profile name. The
' single function returns True on success and turns any exception into False, leaving the rows
' added before the failure in place.
Partial Module M_GC2X__R3

    ''' <summary>
    ''' Returns True once every default row has been appended and False if any step throws. In the
    ''' False case the rows added before the exception stay in the table, since nothing here removes
    ''' them. The target is frmMain.FileSavingDataSet.Tables(0), which must already exist and accept
    ''' four values per row, because every Add call passes exactly four.
    ''' </summary>
    Public Function InitXmlDataTable_GC2X_R3() As Boolean
        ' One Try covers the whole build. A missing table (Tables(0) on an empty collection
        ' throws), a table that cannot take four values, or a rename clash all end in the same
        ' Catch and give False instead of reaching the caller.
        Try
            ' The rename happens before any row is added. If another table in the same DataSet
            ' already has this name, the DataSet rejects the rename with an exception and the
            ' method returns False with no rows appended. Rows below are added after whatever the
            ' table already holds, so a second call on the same table appends a second copy of
            ' every row.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' Each row is section, group, parameter label, default value. Only the first row of a
            ' section fills column one, and only the first row of a group fills column two. Later
            ' rows leave those columns empty and belong to the nearest filled heading above. Every
            ' value is passed as a string, numbers included ("50", "2.0").
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Power On Mode", "Manual")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Clear Warnings", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language Support", "English")
            ' A new group inside the Module section starts here, because column two is filled
            ' while column one is empty. The same rule opens RS485 Communication, BTS, Cyclic
            ' Mode, both Auto Exercise groups and Night Restriction below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Contrast", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' Comm Mode defaults to "None", yet Slave ID 26, baud rate 9600 and parity still get
            ' their own rows with values, so this group is always four rows whatever the mode
            ' value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "RS485 Communication", "Comm Mode", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Modbus Slave ID", "26")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Modbus Baudrate", "9600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity", "None")
            ' The BTS threshold and delay default to "2.0" with a decimal point, while the run
            ' time is "1". As strings, each is stored exactly in the form written here.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "BTS", "Battery Mon", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Batt Threshold", "2.0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Batt Mon Delay", "2.0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Batt Genset Run Time", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Duration", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Duration", "1")

            ' Both Auto Exercise groups repeat the same group heading and the same five follow-on
            ' labels. Only the first label ("Event 1" or "Event 2") and their position tell them
            ' apart, so a search that stops at the first "Start Time" under Module finds Event 1's
            ' row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Occurance", "Monthly")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Day", "Monday")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dg On Duration", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer", "Enable")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Occurance", "Monthly")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Day", "Monday")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dg On Duration", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer", "Enable")

            ' Night Restriction closes the Module section, which then totals 34 rows: 19 general,
            ' 6 + 6 for the two exercise events and 3 here.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Night Restriction Mode", "Night Mode", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Off Duration", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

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

            ' The LOP channel combines the same five switch rows a digital input has (Source to
            ' Activation Delay) with sensor rows. Here the label is "Activation Delay(Sec)" with
            ' no space, unlike the digital-input rows, so any match on label text must use this
            ' exact spelling.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG IN J", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' These rows appear only in this channel: two enable/threshold pairs (shutdown at 10,
            ' warning at 15, both in bar by label) and an open-circuit setting, ahead of the R/V
            ' table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "None")
            ' Ten R/V pairs follow, interleaved as R1, V1, R2, V2 and so on. Each pair is two
            ' adjacent rows and the table spans 20 rows. R rises 10, 30, 48, 64, 80, 96 while V
            ' rises 0 to 5. Pairs 6 to 10 all repeat 96 and 5, so the last five points add no new
            ' values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "10")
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

            ' The Fuel Level channel has the same six leading rows as the LOP channel. Its
            ' monitoring settings sit under a separate "Fuel Level Monitoring" group heading on
            ' the next-but-five row, so a reader grouping by column two sees two groups for this
            ' one channel.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level / DIG IN K", "Sensor selection", "Fuel Level sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The fuel thresholds repeat LOP's 10 and 15 defaults, here labelled in percent. The
            ' group also holds tank capacity 50 and the theft settings, nine rows in all before
            ' its R/L table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Open Ckt Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Enable")
            ' In the R/L pairs, R climbs 14, 22, 37, 74, 110, 139, 159, 171, 174, 184 while L
            ' climbs 0 to 80 in steps of 10. The last step is 80 to 100 (L9 to L10), so no pair
            ' has L = 90. The table is again 20 interleaved rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "14")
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
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L10", "100")

            ' The Engine Temp channel puts its shutdown and warning rows straight after the
            ' activation rows in the same group. These use generic labels ("Shutdown", "Warning
            ' Threshold", "Open Ckt Alarm") that recur in S1 to S4, so such a label identifies a
            ' setting only together with the group heading above it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temp / DIG IN L", "Sensor selection", "Engine temperature Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' Unlike the LOP and fuel channels, the warning here defaults to "None" (threshold
            ' 25), while shutdown is "Enable" at 110.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")
            ' The R/T pairs run opposite ways: R rises from 35 to 1000 while T falls from 125 to
            ' 25. For example, R1 = 35 pairs with T1 = 125 and R10 = 1000 with T10 = 25. Code
            ' reading these pairs cannot assume the second value of each pair increases.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "35")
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
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T10", "25")

            ' S1 to S4 share a 12-row head: sensor selection, the five switch rows, Threshold
            ' Type, and shutdown, warning and open-circuit rows. S1 and S2 default to "Resistive",
            ' S3 and S4 to "Not Used".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S1 SENSOR / Dig IN M", "Sensor Selection", "Resistive")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' Threshold Type appears only in S1 to S4, between the activation rows and the
            ' shutdown rows. The Engine Temp and LOP channels have no such row, so their following
            ' rows sit one place earlier within the group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")
            ' Only S1 has these four Shelt Temp rows. S2 to S4 go straight from Open Ckt Alarm to
            ' their tables, which makes S1 36 rows and each of the others 32. The label "Shelt
            ' Temp Threhold" is stored with this exact spelling.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Threhold", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Hysteresis", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Mon Delay", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Run Duration", "Enable")
            ' S1's twenty table rows hold a single space, not an empty string, so a test for an
            ' empty value does not treat them as blank. Their labels carry the "S1 " prefix,
            ' unlike the unprefixed R/V labels of the LOP table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R10", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V10", " ")

            ' S2 is S1 without the four Shelt Temp rows. Its table labels take the "S2 " prefix,
            ' and its values are also a single space.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR / Dig IN N", "Sensor Selection", "Resistive")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R10", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V10", " ")

            ' S3 and S4 default to "Not Used" but, unlike S1 and S2, come with filled tables
            ' labelled I/V. Their numbers are the same ten pairs as the LOP table (10/0, 30/1,
            ' 48/2, 64/3, 80/4, then 96/5 five times).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S3 SENSOR / Dig IN O", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V10", "5")

            ' S4 repeats S3 row for row apart from the "S4 " prefix. Counting from an empty table,
            ' the inputs sections end after 308 rows: 34 + 45 + 31 + 35 + 31 + 36 + 32 + 32 + 32.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S4 SENSOR / Dig IN P", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V10", "5")

            ' Outputs A to G take two rows each (Source, Polarity), 14 rows in all. The first
            ' Outputs row lands at index 308 when the table started empty.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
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
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            ' Both branches add exactly four rows, so every later row keeps the same position
            ' whatever PFCRelays holds. Only the value 1 selects the named PFC rows. Any other
            ' value, 0 or otherwise, writes Reserved rows.
            If (frmMain.ProductProperties.PFCRelays = 1) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output PFC A", "Source", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output PFC B", "Source", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            Else
                ' The Reserved rows repeat Disable / De-energise in the same alternating order as
                ' the PFC rows. They carry no group heading and share one label, so only their
                ' position tells them apart.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "De-energise")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "De-energise")
            End If

            ' The Timers section has four Cranking rows followed by fifteen rows in a second
            ' group. Most labels state seconds, while "Test Mode Time (min)" states minutes.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' This "General" group is not the one under Module at the top. Group headings repeat
            ' across sections, so a group is identified only together with the section heading
            ' above it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-up Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Time", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Test Mode Time (min)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Config Mode Exit", "100")

            ' The Generator section runs 46 rows: 9 + 8 + 8 + 5 + 7 + 9 across its six groups. The
            ' label "Phase Reversal Detection " here, and again under Mains, ends with a space, so
            ' exact-text lookups must include it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alt AC System", "1 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-load Transfer", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Wave Detection", "Disable")

            ' Each shutdown/warning pair starts with the same threshold: 180 and 180 for
            ' under-voltage, 260 and 260 for over-voltage. Only the shutdown side is "Yes". "OV
            ' Warning Threshold(volt)" has no space before the bracket, unlike the three other
            ' threshold labels.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

            ' Frequency rows follow the same eight-row layout as the voltage group, with paired
            ' thresholds 45/45 and 55/55 and only the shutdowns set to "Yes".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' Five rows: CT ratio 200, then over-current action, threshold 120, delay 10 and CT
            ' location.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current Monitoring", "CT Ratio", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

            ' "CT Ratio" also appears in Current Monitoring with a different default (200 there,
            ' 40 here), so the label is unique only within its group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Earth/Fan Monitoring", "Monitoring", "Earth")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Ratio", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Current Action", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Current Threshold", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Current Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Current Action", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Current Threshold", "30")

            ' This is the last Generator group: rating 40, then overload and unbalanced-load
            ' action/threshold/delay triples, and two external-trip rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Overload Trip", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Overload Trip Threshold", "10")

            ' Mains has one config group of five rows and four monitoring groups of three rows
            ' each, 17 in all. Every monitoring group repeats the label "Monitoring Enable", so
            ' only the group heading separates them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Partial Healthy Detection ", "Disable")
            ' The trip/return defaults are 150/180 V, 280/250 V, 20/30 Hz and 65/60 Hz. Under
            ' pairs have the return above the trip, and over pairs have the return below it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")

            ' The Engine section opens with eleven Crank Disconnect rows. Start attempts is 3, and
            ' the remaining rows switch each disconnect source on and give its threshold.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            ' The Speed Monitoring group always has eight rows: the source row, one row chosen
            ' below, and six under-speed and over-speed rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' Both branches add one row with value "110", so the speed rows that follow keep their
            ' positions. Only MPUSupport = 1 labels it "Flywheel Teeth"; any other value labels it
            ' "Reserved".
            If (frmMain.ProductProperties.MPUSupport = 1) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")
            End If
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' The battery rows repeat the action, threshold, delay order twice: low voltage at 9
            ' and high voltage at 18, both with 30-second delays and "Warning" actions.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            ' Three rows: the charging-alternator fail action "Shutdown", threshold 10 and delay
            ' 30.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            ' Preheat defaults to 0 with the temperature limit disabled, though its limit value 60
            ' is still written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            ' Maintenance is the last fixed section before the governing block. Counting every row
            ' above from an empty table, it ends at index 443, so the governing block begins at
            ' index 444.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' The three due-date rows hold empty strings, not the single space used in the S1/S2
            ' tables. The Reserved rows written by one governing branch below are also empty.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")

            ' GoverningMode picks one of three layouts. 0 writes only Reserved placeholder rows. 2
            ' writes the actuator block with Econoseek and RPM-load rows. Any other value writes
            ' the actuator block with Reserved rows in place of Econoseek. The delimiter and
            ' string rows follow directly, so their positions depend on how many rows this block
            ' adds.
            If frmMain.ProductProperties.GoverningMode = 0 Then
                ' This loop adds 502 − ID_EGOV_ACT_APPLICATION + 1 rows, all "Reserved" with value
                ' "1600". The other branch adds 59 rows when GoverningMode is 2 (4 + 30 + 10 + 8 +
                ' 6 + 1), so the counts match when that member equals 444, the index where this
                ' block starts in a table that began empty. idx is only a loop counter.
                For idx As Integer = ID_CALIB_DATA_GC2X_R3.ID_EGOV_ACT_APPLICATION To 502 Step +1
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                Next idx
            Else
                ' With governing enabled, the block opens with four Rotary Actuator rows. This
                ' section heading is written only in this branch, so under GoverningMode 0 the
                ' table has no "Rotary Actuator" heading.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Governing Mode", "Variable")
                ' Only GoverningMode 2 writes these rows: eight Econoseek settings plus eleven
                ' RPM/Load pairs, 30 rows in all.
                If (frmMain.ProductProperties.GoverningMode = 2) Then
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Econoseek", "RPM Recovery", "1500")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Voltage Recovery", "300")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Load Limit Entry", "100")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Load Limit Exit", "100")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Recovery Time", "10")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Voltage Low Saturation", "300")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM Stepup Rate", "10")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM Stepdown Rate", "10")
                    ' The eleven RPM/Load pairs use R1–R9 = 1500 with L = 10, R10 = 1450 with L10
                    ' = 95, and R11 = 1500 with L11 = 100. The strings carry leading or trailing
                    ' spaces that vary from row to row. They are stored as written, so a text
                    ' comparison sees "1500 " and " 1500" as different values.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "RPM-load Table", "RPM R1", "1500 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L1", " 10")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R2", " 1500")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L2", "10 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R3", " 1500")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L3", "10 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R4", " 1500")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L4", "10 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R5", "1500 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L5", " 10")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R6", "1500 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L6", "10 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R7", "1500 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L7", "10 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R8", " 1500")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L8", "10 ")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R9", " 1500")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L9", " 10")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R10", " 1450")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L10", " 95")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R11", " 1500")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L11", " 100")
                Else
                    ' This loop adds 477 − ID_EGOV_RPM_RECOVERY + 1 empty Reserved rows in place
                    ' of the 30 Econoseek rows. The counts agree when that member is 448, which is
                    ' 444 plus the four actuator rows above. iidx is only a loop counter.
                    For iidx As Integer = ID_CALIB_DATA_GC2X_R3.ID_EGOV_RPM_RECOVERY To 477 Step +1
                        frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                    Next iidx
                End If
                ' Gen EGov Config and Engine EGov Configuration share eight labels with identical
                ' defaults (Target Speed 1500, gains 25/100/50, friction 100, trigger 1, factors
                ' 100/100). Gen EGov adds Set Speed Selection and Droop % ahead of them, so the
                ' shared labels are told apart only by group.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Droop %", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Target Speed", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Target Speed", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

                ' Six Engine Start Strategy rows. "Initial Low-speed Delay" holds the text
                ' "Isochronous", and the last three rows each hold "1600".
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PID On Time", "1600")

                ' Running Steps is a single-row group and the last row of this branch, which makes
                ' the branch 4 + 30 + 10 + 8 + 6 + 1 = 59 rows when GoverningMode is 2.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If
            ' The delimiter is added after whichever governing branch ran, so it always sits
            ' between the numbered settings and the string rows. With an empty starting table and
            ' GoverningMode 2 it lands at index 503 (444 + 59).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Dig IN A", "Auxiliary Input A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN I", "Auxiliary Input I")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN J", "Auxiliary Input J")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN K", "Auxiliary Input K")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN L", "Auxiliary Input L")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN M", "Auxiliary Input M")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN N", "Auxiliary Input N")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN O", "Auxiliary Input O")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN P", "Auxiliary Input P")

            ' Four sensor names follow for S1 to S4, in the same order as the sensor groups above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S1 Name", "S1 Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S2 Name", "S2 Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S3 Name", "S3 Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S4 Name", "S4 Sensor")

            ' Profile Name is the final row. With an empty starting table and GoverningMode 2, the
            ' table ends with 504 + 16 + 4 + 1 = 525 rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

            ' Reached only when every Add has succeeded.
            Return True
        Catch ex As Exception
            ' Any exception ends here, whatever its kind. The exception object is not used, so the
            ' caller learns only that the build failed, and the rows already added stay in the
            ' table.
            Return False
        End Try
    End Function

End Module
