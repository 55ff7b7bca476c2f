' Fills the first table of frmMain.DataSet_string with the default settings, one Rows.Add call per
' setting, and returns True. Each row passes four strings: a category, a group, a setting label
' and its default value. The category cell is filled only on the row that starts a category
' ("Module", "Inputs", "Outputs", "Timers", "Generator", "Mains", "Engine", "Maintenance",
' "Electronic Governor"), and the group cell only on the row that starts a group; the rows that
' follow leave those cells blank. A row's grouping and its index in the table therefore both
' depend on the order of the calls here. Nothing is cleared first, so each call appends the full
' set after whatever rows the table already holds.
Partial Module M_GC1211__R8

    Public Function InitialiseDataTable_GC1211R8() As Object

        ' Tables(0) must already exist and have at least four columns, because
        ' DataRowCollection.Add maps the values to columns by position and throws
        ' ArgumentException if there are more values than columns. This row opens both the
        ' "Module" category and its "General" group.
        frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
        ' A blank first and second cell means the row belongs to the nearest category and group
        ' set on an earlier row. Moving a row above or below a header row changes its group, and
        ' inserting or removing a row shifts the index of every later row.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine ID", "ABXPW3505CD")

        ' A new group inside the same category fills only the second cell, so "Display" is still
        ' under "Module".
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
        ' Numbers such as "2" and "9600" are passed as String literals. What is stored depends on
        ' the type of the fourth column.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")


        'Inputs
        frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
        ' Each of the nine digital input blocks, A to I, has six rows in the same order: Source,
        ' Name, Polarity, Action, Activation, Activation Delay. A field's offset from the start of
        ' its block is therefore the same for every letter. All blocks default to "Not Used",
        ' "Close To Activate", "Shutdown", "From Monitoring On" and a 1 second delay.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Name", "Auxiliary Input A")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")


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

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Digital Input E Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Name", "Auxiliary Input E")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation Delay (Sec)", "1")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure/Fuel Level Sensor", "Sensor Selection", "Lube Oil Pressure Sensor")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Digital Input F Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Name", "Auxiliary  Input  F")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")

        ' The group name "Pressure Monitoring" appears again further down with different labels
        ' and defaults. A group name alone does not identify a single group.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (bar)", "2.0")
        ' This value is an empty string, not one of the "Enable"/"Disable" words used by similar
        ' rows.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Open Circuit Alarm", "")

        'LOP Sensor
        frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "R1", "10")
        ' The "LOP Sensor" table has ten points stored as alternating rows: R1, P1, R2, P2 and so
        ' on, 20 rows in all. The labels P1 to P10 appear again in the "LOP" group further down,
        ' so a lookup by label alone matches two rows.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P1", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P2", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "48")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P3", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "64")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P4", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "80")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P5", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P6", "5")
        ' From point 6 onward every point holds the same pair, 96 and 5. Across points 1 to 6, R
        ' rises 10, 30, 48, 64, 80, 96 while P rises 0 to 5 in steps of 1.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P7", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P8", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P9", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P10", "5")

        ' This group holds a single selection row. The label uses lower-case "selection", unlike
        ' "Sensor Selection" at the lube oil sensor row.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temperature Sensor", "Sensor selection", "Engine temperature Sensor")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Digital Input G Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Name", "Auxiliary  Input  G")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Temperature Monitoring", "High Engine Temp Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Engine Temperature Threshold (deg C)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Circuit Open Alarm", "Enable")

        ' The engine temperature table also alternates rows, R then T, for ten points. R rises
        ' from 35 to 1000 while T falls from 125 to 25. For example, point 4 is R 93 with T 90 and
        ' point 5 is R 120 with T 85.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temp Sensor", "Engine Temp R1", "35")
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
        ' The R steps grow at this end of the table: 220 to 458 to 700, while T falls only 65 to
        ' 45 to 35.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R7", "458")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T7", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R8", "700")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T8", "35")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R9", "850")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T9", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R10", "1000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T10", "25")

        ' "Fuel Level Sensor" is also the group name of the resistance table further down. The two
        ' groups are separated by the "Digital Input H" and "Fuel Level Monitoring" groups.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "Sensor selection", "Fuel Level sensor")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Digital Input H Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Name", "Auxiliary  Input  H")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")


        ' The default shutdown threshold (10%) is below the notification threshold (15%) set two
        ' rows later.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown Threshold (%)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Notification", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Notification Threshold (%)", "15")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Litre)", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
        ' This threshold is in percent per hour, unlike the plain percent thresholds above it.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pump Start Threshold (%)", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pump Stop Threshold (%)", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sensor Vtg Lower Limit (Volt)", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sensor Vtg Higher Limit (Volt)", "500")

        ' The six tank rows stay in the "Fuel Level Monitoring" group because their first two
        ' cells are blank. The width row applies to both steps; each step then has its own length
        ' and height row.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Tank Type", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Tank Width (mm) - For Both Steps", "600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Tank Step 1 Length (mm)", "1000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Tank Step 1 Heigth (mm)", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Tank Step 2 Length (mm)", "600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Tank Step 2 Heigth (mm)", "150")

        'FUEL LEVEL SENSOR
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "Fuel Sensor R1", "10")
        ' The fuel table alternates R and L rows for ten points. R rises in steps of 17 (10, 27,
        ' 44, 61, 78, 95, 112, 129, 146) while L rises in steps of 10 (0 to 80). The last point
        ' jumps to R 180 and L 100, a step of 34 and 20.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L1", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R2", "27")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L2", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R3", "44")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L3", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R4", "61")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L4", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R5", "78")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L5", "40")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R6", "95")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L6", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R7", "112")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L7", "60")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R8", "129")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L8", "70")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R9", "146")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L9", "80")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R10", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L10", "100")

        ' This group holds only its selection row, with default "Not Used".
        frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP 0-5V/4-20mA Sensor", "Sensor Selection", "Not Used")

        'Digital Input I
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input I", "Digital Input I Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Name", "Auxiliary  Input I")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
        ' This label has no space before "(Sec)", unlike blocks A to H. It must be matched exactly
        ' as written.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay(Sec)", "1")

        'Pressure Monitoring
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Pressure Monitoring", "Action", "Shutdown")
        ' In this second "Pressure Monitoring" group the labels have no "Low Oil Pressure" prefix,
        ' and the threshold defaults to 10 rather than the 2.0 used earlier.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold (bar)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Circuit Alarm", "Enable")

        'LOP
        frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP", "I1", "10")
        ' The "LOP" table pairs I1 to I10 with P1 to P10 and repeats the numbers of the "LOP
        ' Sensor" table (10, 30, 48, 64, 80, 96 against 0 to 5, with points 6 to 10 all 96 and 5).
        ' Only the first label letter differs.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P1", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I2", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P2", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I3", "48")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P3", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I4", "64")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P4", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I5", "80")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P5", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I6", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P6", "5")
        ' Points 7 to 10 repeat point 6 here as well.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I7", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P7", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I8", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P8", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I9", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P9", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I10", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P10", "5")

        ''Outputs
        frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Digital Output A Source", "Disable")
        ' There are six output blocks, A to F, with two rows each: Source then Polarity. Every
        ' block defaults to "Disable" and "Active High".
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output A Polarity", "Active High")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Digital Output B Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output B Polarity", "Active High")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Digital Output C Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output C Polarity", "Active High")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Digital Output D Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output D Polarity", "Active High")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Digital Output E Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output E Polarity", "Active High")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Digital Output F Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output F Polarity", "Active High")

        ''Timer
        frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time(sec)", "5")
        ' The "Timers" category starts with a three-row "Cranking" group. Its hold time label has
        ' no space before "(sec)", unlike the other two rows.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Start Delay (sec)", "5")

        ' "General" was already used as a group name under "Module". A group name is only unique
        ' within its category here.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Solenoid Hold Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Failed to Stop Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
        ' The delay values sit in the "Timers" category. The related "Power Save Mode" and "Deep
        ' Sleep Mode" switches are separate rows under "Module".
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")

        ''Generator
        frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Present", "Alternator Fitted", "Yes")
        ' With 4 poles and 50 Hz, the standard synchronous-speed relation 120 × 50 / 4 gives 1500
        ' rpm. That matches the "Target Speed" defaults and the "@1500 rpm" in the W-Point label.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1ph 2wire")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Voltage (volt)", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Frequency (Hz)", "50")
        ' This label ends with a trailing space, so its text differs from the "Reserved" label on
        ' the next row and from the one under "Module".
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")

        ' The voltage group pairs a shutdown and a warning for under-voltage and over-voltage.
        ' Each warning defaults to "No", with the same threshold as its shutdown: 180 and 260
        ' volts.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold(volt)", "260")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

        ' The frequency limits, 45 and 55 Hz, sit 5 Hz either side of the 50 Hz loading frequency.
        ' As with voltage, warnings default to "No" with the same thresholds as the shutdowns.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold(Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
        ' This label has a space before "(Hz)", while the other threshold labels in this group do
        ' not.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold(Hz)", "55")

        ' All nine current monitoring values, from CT primary to the unbalance activation
        ' threshold, are passed as plain strings. The percentage thresholds (120 and 10) and the 0
        ' activation threshold have no unit in the value itself.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Primary", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Full Load Rating (Amp per phase)", "66")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Threshold (%)", "120")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Delay (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Activation Threshold (%)", "0")

        ' The load threshold of 110% and the 30 second delay go with the 40 KW rating on this row.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (KW)", "40")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Monitoring Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Action", "Shutdown")


        ' The "Mains" category opens here. The group on this row and the label on the next both
        ' read "Mains Monitoring", and the mains AC system text ("3ph 4 wire") is written
        ' differently from the generator's "1ph 2wire".
        frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Monitoring", "Mains AC system", "3ph 4 wire")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Monitoring", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal", "Enable")
        ' This label ends with a trailing space.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action ", "None")
        ' A new group starts on this row even though no blank line separates it. All four mains
        ' limit groups use the same label, "Monitoring Enable", so it only identifies a row
        ' together with its group or position.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
        ' Each limit has a trip value and a return value. For the under-limits the return is above
        ' the trip (150/180 volts); for the over-limits it is below (280/250 volts).
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
        ' The frequency pairs follow the same pattern: under-frequency trips at 20 and returns at
        ' 30, and over-frequency trips at 65 and returns at 60.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
      

        ' The "Engine" category opens with eight crank disconnect rows. The default is three start
        ' attempts.
        frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Oil Pressure Threshold (bar)", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Monitoring Before Start", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure Switch", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Switch Time (sec)", "4")
        ' Using the 4 poles set under "Generator", 120 × 20 / 4 gives 600 rpm. That matches the
        ' engine speed value on the next row.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Frequency (Hz)", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Engine Speed (Speed)", "600")

        ' The default speed source is "Alternator frequency". The flywheel teeth count (110) and
        ' the W-Point frequency (0) are stored alongside it regardless.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-Point Frequency (Hz @1500 rpm)", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Shutdown Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
        ' The default under-speed (700) and over-speed (1600) thresholds bracket the 1500 target
        ' speed used in the governor groups. Both use a 3 second delay.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")

        ' The low and high battery limits (9 and 18 volts) both default to "Warning" with a 30
        ' second delay.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery Voltage Action", "Warning")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

        ' Unlike the battery rows, the charging alternator failure defaults to "Shutdown".
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator Fail Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Threshold (volt)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Delay (sec)", "30")

        ' A preheat timer of 0 seconds and "Disable" for the temperature condition are stored as
        ' the defaults.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Enable", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Value (deg C)", "60")

        ' The "Engine Control Unit" group starts with five on/off rows: J1939 and four "From ECU"
        ' sources. It then has five conditions (communication failure, amber, red, malfunction,
        ' protect), each as an Action, Activation and Activation Delay triplet in that order. All
        ' default to "None", "Never" and "0".
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Control Unit", "J1939 Communication", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed From ECU", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Lube Oil Pressure From ECU", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Coolant Temperature From ECU", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Running Hours From ECU", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Communication Failure Action", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Communication Failure Activation", "Never")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Communication Failure Activation Delay", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Amber Action", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Amber Activation", "Never")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Amber Activation Delay", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Red Action", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Red Activation", "Never")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Red Activation Delay", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Malfunction Action", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Malfunction Activation", "Never")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Malfunction Activation Delay", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Protect Action", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Protect Activation", "Never")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Protect Activation Delay", "0")

        ' These two single-setting groups default to "None", with thresholds of 0 and 10.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure", "Low LOP Action", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low LOP Threshold", "0")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Coolant Temperature", "High Temp Action", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Temp Threshold", "10")
        ' A new category, "Maintenance", starts on this row with no gap after the engine rows. Its
        ' three filter groups each repeat the labels "Alarm Action" and "Engine Hours", defaulting
        ' to "Notification" at 100 hours.
        frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Oil Filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Air Filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")

        ' The "Electronic Governor" category reuses the group name "General" for a third time.
        frmMain.DataSet_string.Tables(0).Rows.Add("Electronic Governor", "General", "Actuator Speed", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Governing Mode", "PID isochronous")
        ' The 1400 and 1600 rpm values for 0 and 5 volts have the 1500 rpm target speed exactly
        ' midway between them.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM for 0 Volt", "1400")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM for 5 Volt", "1600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cranking Steps", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Droop", "0")

        ' The generator and engine PID groups have the same eight labels in the same order with
        ' the same defaults. Only the group cell, and the position in the table, tells them apart.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Generator PID Parameters", "Target Speed", "1500")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain Schedule Trigger (%)", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine PID Parameters", "Target Speed", "1500")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain Schedule Trigger (%)", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

        ' Six reserved parameter rows close the table with fixed values: 180, 50, 5, 10, 90 and
        ' 100.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved Parameters", "Parameter 1", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 2", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 3", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 4", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 5", "90")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 6", "100")

        ' True is returned boxed as Object, and no path returns anything else. An exception from
        ' Tables(0) or Rows.Add leaves the function before this line, with the rows added so far
        ' still in the table.
        Return True

    End Function

End Module
