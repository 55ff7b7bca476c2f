''' <summary>
''' Fills the first table of frmMain.DataSet_string with the default parameter set: it renames the
''' table "Parameter_set_v2_3" and then appends one row per setting. Each row passes four strings: a
''' top-level group label, a subgroup label, the parameter label and its default value. The group
''' and subgroup labels appear only on the first row of their block and are empty on the rows that
''' follow, so a row's block is known only from the rows above it. Rows are appended in a fixed
''' order, which makes each setting's position part of the layout. The table is never cleared, so a
''' second call appends a second copy of every row.
''' </summary>
Module M_GC2112__R1

    ''' <summary>
    ''' Reports failure only through the return value, because the exception is discarded. The table
    ''' must already exist and have at least four columns that accept strings. A null data set, a
    ''' data set with no tables, or a row with more values than the table has columns throws inside
    ''' the Try, and the function then returns False.
    ''' </summary>
    Public Function InitialiseDataTable_2_3() As Boolean

        ' One Try wraps every step, so a failure stops at the failing row with no rollback; rows
        ' appended before it stay in the table.
        Try


            ' Renaming happens before any row is added. Table names in a DataSet must be unique,
            ' so if another table in the set already has this name, the assignment throws, no rows
            ' are added and the function returns False.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v2_3"

            ''General Settings
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Active Profile", "1")

            ' "Module" and "General" are the first group and subgroup labels. The next four rows
            ' leave both empty and so fall under them by position. The label "General" is used
            ' again as a subgroup under Timers, so a subgroup name alone does not identify a
            ' block.
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Manual")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            ' The contrast default is stored as the text "50", not as a number. Every value in
            ' this table is passed as a string, so readers must parse numbers themselves.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' The RS485 subgroup holds four rows. Comm Mode defaults to "None", slave ID to "2",
            ' baud rate to "9600" and parity to "None".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "RS485 Communication", "Comm Mode", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            ' The label is stored exactly as written here. A lookup by label text must use this
            ' spelling.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "BTS", "Battery Montoring", "Enable")
            ' The two BTS defaults are written with a decimal point ("2.0"), while most other
            ' numeric defaults in the table are whole numbers. A parser for these rows must accept
            ' decimals.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Threshold", "2.0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Monitoring Delay", "2.0")
            ' The label "Genset Run Duration" appears again under Shelter Sensor Monitoring. Only
            ' the subgroup above it or its position tells the two apart.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Run Duration", "1")
            ' The subgroup label and the first parameter label here are the same text, "Cyclic
            ' Mode". Off and on times both default to 1, with no unit in the label.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Time", "1")

            ''Digital Inputs
            frmMain.DataSet_string.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")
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


            ' Input C uses the same six rows and defaults. Only the letter in its name differs.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            ' Input D uses the same six rows and defaults.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input  E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            ' Input F uses the same six rows and defaults.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Input G uses the same six rows and defaults.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Input H uses the same six rows and defaults.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            ' Analog Inputs
            frmMain.DataSet_string.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG J", "Sensor Selection", "Not Used")
            ' The J block begins on the row above with "Sensor Selection" and the group label
            ' "Analog Inputs". Next come the same six rows the digital inputs use, then its own
            ' settings. The whole block is 32 rows: 1 + 6 + 4 + 1 + 20.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input J")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' Here the label is "Activation Delay(Sec)" with no space before the parenthesis.
            ' Blocks A to I, K and L use "Activation Delay (Sec)", so label text differs between
            ' blocks.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' The shutdown default of 10 bar sits below the warning default of 15 bar, so a
            ' falling reading crosses the warning value first.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' This open-circuit row starts with an empty value. The matching rows for the engine
            ' temperature, S1 and S2 sensors start at "Enable".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "")
            ' Ten R/V pairs follow, always in the order R then V. R rises 10, 30, 48, 64, 80, 96
            ' while V goes 0 to 5.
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
            ' Pairs 7 to 10 repeat pair 6 exactly (R 96, V 5). Every pair from R6 onward holds the
            ' same point.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V10", "5")

            ' Fuel level
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level / DIG K", "Sensor selection", "Fuel Level sensor")
            ' The K block starts at index 103 in an empty table, which is 71 + 32. Its "Sensor
            ' selection" label on the row above has a lower-case "s", unlike the J block.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input K")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' This subgroup holds nine settings. With the 100 L capacity below, the 10 % shutdown
            ' and 15 % warning defaults work out to 10 L and 15 L.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity (Litre)", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            ' Theft threshold and consumption both default to 50, but their labels give different
            ' units (%/Hr and Ltr/Hr).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Consumption (Ltr/Hr)", "50")
            ' "Reserved" is used as a label in several places in this table, so it cannot identify
            ' a row by itself.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            ' Ten R/L pairs follow, both ascending: R goes 14, 22, 37, 74, 110, 139, 159, 171,
            ' 174, 184. L goes 0 to 80 in steps of 10 and then jumps to 100 at the last pair.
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

            ' Engine Temperature
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temp / DIG L", "Sensor selection", "Engine temperature Sensor")
            ' The L block keeps the same opening: a sensor selection row, then the six
            ' digital-input rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input L")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The HWT action defaults to "None" with a threshold of 10. No unit is given in the
            ' label.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Temp Sensor", "HWT Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT threshold", "10")
            ' This open-circuit alarm defaults to "Enable". The LOP equivalent in the J block is
            ' empty.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Open Ckt Alarm", "Enable")
            ' Ten R/T pairs follow. R rises from 35 to 1000 while T falls from 125 to 25, the
            ' opposite direction to the fuel pairs.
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

            '' Shelter temperature sensor
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Shelter Temp Sensor/Dig M", "Sensor Selection", "Not Used")
            ' The M block starts with the same sensor selection row and six digital-input rows as
            ' J, K and L.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input M")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' The delay label here again has no space before "(Sec)".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' The high and low temperature thresholds both default to 10.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Shelter Sensor Monitoring", "High Temp Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Temp Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Monitoring Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Run Duration", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Open ckt alarm", "Enable")
            ' The R and Val pairs in this block default to a single space, not to an empty string.
            ' Code that parses them as numbers receives whitespace until a user fills them in.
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

            ' S2 SENSOR
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S2 SENSOR / Dig N", "Sensor Selection", "Not Used")
            ' The N block uses the same seven opening rows. Its monitoring subgroup then adds a
            ' second "Action" row, so the label "Action" appears twice inside this one sensor
            ' block.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input N")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' The monitoring Action defaults to "None" and is separate from the input Action
            ' above, which defaults to "Shutdown". The subgroup label "S2 SENSOR MONITORING" is
            ' what separates them.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S2 SENSOR MONITORING", "Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold", "10")
            ' The threshold type is stored as text, here "Less Than Threshold", alongside the
            ' numeric threshold of 10.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Open ckt alarm", "Enable")
            ' "S2 Sensor" is the default display name, which the user can replace.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sensor Name", "S2 Sensor")
            ' As with S1, all ten R/Val pairs default to a single space.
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

            ' S3 SENSOR
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S3 SENSOR / Dig O", "Sensor Selection", "Not Used")
            ' The O block has only the sensor selection row and the six digital-input rows, with
            ' no monitoring rows or R/value table.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input O")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' S4 SENSOR
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S4 SENSOR / Dig P", "Sensor Selection", "Not Used")
            ' The P block matches O and closes the sensor blocks before Outputs begins.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input P")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")


            ' Digital Outputs
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' Each output has two rows, Source and Polarity, with defaults "Disable" and
            ' "De-energise". Seven named outputs (A to G) are followed by two reserved entries.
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

            ' In the reserved entries the second row's label is "Reserved" rather than "Polarity",
            ' though the value is still "De-energise".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "De-energise")

            ' This entry matches the one above in every column, so only row position tells the two
            ' apart.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "De-energise")


            ' Timers
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' The Timers group is labelled on the row above. All four cranking timers default to 5
            ' seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' This second "General" subgroup belongs to Timers, not to Module. It is told apart
            ' from the first only by its position.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-up Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' At 30 s, the power-save delay is the longest seconds-based default in this subgroup
            ' apart from the two 60 s rows below.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            ' This is the only timer in minutes. 600 min equals 10 hours, whereas the other timers
            ' in this group count seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Test Mode Timer (min)", "600")


            ' Alternator Config
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' The rows below are consistent with rpm = 120 × Hz ÷ poles. With 4 poles, the 50 Hz
            ' minimum healthy frequency equals 1500 rpm.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            ' The minimum healthy values of 200 V and 50 Hz sit between the shutdown limits set
            ' below: 180 and 260 V, and 45 and 55 Hz.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' The label ends in a trailing space, and the identical label under Mains does too. An
            ' exact-text match must include it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-load Transfer", "Disable")

            'Voltage Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            ' The voltage rows use "Yes" and "No" rather than "Enable" and "Disable", so code
            ' reading them must accept both vocabularies.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            ' Warnings start disabled with the same thresholds as the shutdowns (180 V here, 260 V
            ' for over-voltage). Enabling a warning without changing its value has it trip at the
            ' same point as the shutdown.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

            'Frequency Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            ' The frequency limits default to 45 and 55 Hz, 5 Hz either side of the 50 Hz minimum
            ' healthy frequency. That is ±10 %.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            'Current monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            ' The CT ratio defaults to 200. An over-current above 120 A, by the labels, for 10 s
            ' triggers the "Shutdown" action.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
            ' The subgroup label and its first parameter label are the same text, "Earth CT
            ' Ratio".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Earth CT Ratio", "Earth CT Ratio", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Leak Current Action", "Shutdown")
            ' The leak-current threshold label gives no unit. Its default, 30, equals the delay
            ' default below it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Leak Current Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Leak Current Delay (sec)", "30")

            'Load Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            ' With a 40 kW rating and the 110 % threshold below, the overload point is 40 × 1.10 =
            ' 44 kW, if the percentage is taken on the rating.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            ' The unbalanced-load threshold (10 %) and its delay (10 s) have different units but
            ' the same default number.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")

            ' Mains
            frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            ' The Mains group starts with monitoring disabled and a "3 Phase" system. The
            ' generator AC system above defaults to "1 Phase", so the two are set independently.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            ' Each of the four Mains subgroups opens with a "Monitoring Enable" row set to
            ' "Enable". The label repeats four times, so only the subgroup label above it tells
            ' them apart.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")
            ' Trip at 150 V and return at 180 V, a 30 V gap, with the return value on the higher
            ' side of the trip.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")
            ' Trip at 280 V and return at 250 V. This is also a 30 V gap, here with the return
            ' value below the trip.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")
            ' Trip at 20 Hz and return at 30 Hz, a 10 Hz gap.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")
            ' Trip at 65 Hz and return at 60 Hz, a 5 Hz gap.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")

            ' Engine-Crank Disconnect
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' The Engine group is labelled on the row above, with 3 start attempts. Each
            ' enable/disable row that follows defaults to "Enable".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            ' The disconnect pressure of 4 bar is lower than the 10 bar LOP shutdown default in
            ' the J block.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' These two defaults agree with the 4-pole setting: 120 × 20 ÷ 4 = 600, matching the
            ' 600 on the next row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (Speed)", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            ' The threshold defaults to 1, and the label gives no unit.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            ' Speed Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' The speed source defaults to "Alternator frequency". The reserved row holds 110.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' With 4 poles, the 700 rpm under-speed limit equals 700 × 4 ÷ 120 ≈ 23.3 Hz. The 1600
            ' rpm over-speed limit two rows down equals ≈ 53.3 Hz, on either side of 1500 rpm at
            ' 50 Hz.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            ' Gross over-speed is given as a percentage (100), unlike the RPM-based limits above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")


            ' Battery Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            ' Low and high battery limits default to 9 V and 18 V, each with a 30 s delay, and
            ' both actions are "Warning".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            ' Charging Alt Monitorinfg
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            ' A charging alternator failure below 10 V lasting 30 s defaults to "Shutdown".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            ' Preheat
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            ' The preheat timer defaults to 0. The temperature limit is disabled, but its value of
            ' 60 degC is still stored for use if enabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")


            ' Maintenance
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' The Maintenance group is labelled on the row above. The filter alarm defaults to
            ' "Notification", due at 100 engine hours.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' The due day, month and year start empty, so no calendar date is set until the user
            ' supplies one.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")



        Catch ex As Exception
            ' The exception is discarded and any rows already appended remain, so a False result
            ' can leave the table partly filled.
            Return False
        End Try


        ' Reached only when the rename and every Add call finished without throwing.
        Return True

    End Function


End Module
