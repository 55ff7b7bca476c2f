Partial Module M_GC1100_R3

    ''' <summary>
    ''' Fills the default profile into the first table of frmMain.DataSet_string, one row per
    ''' setting. Each row has four cells: group, subgroup, setting name and default value. A group
    ''' or subgroup cell is filled only on the first row of its block and left empty on the rows
    ''' after it. The table must already exist with at least four columns, since
    ''' DataRowCollection.Add throws when given more values than there are columns. Rows are
    ''' appended and the table is not cleared first, so running this on a filled table adds a second
    ''' copy of every row. Returns True only when every row was added.
    ''' </summary>
    Public Function InitialiseDataTable_1_83() As Boolean
        ' Every Rows.Add call sits inside this one Try, so the first exception skips all remaining
        ' rows and goes to the Catch. Nothing is rolled back: rows added before the failing call
        ' stay in the table, and so does the new table name.
        Try
            ' The name carries the same 1_83 suffix as this function. If another table in the same
            ' DataSet already has this name, the setter throws and the function returns False
            ' before any row is added.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_83"
            'Add rows===========================================
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1") '(strage the settings)
            ' On continuation rows the group and subgroup cells hold empty strings, not Nothing.
            ' Code that rebuilds the hierarchy must carry forward the last non-empty group and
            ' subgroup, so this row belongs to Module and General.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Active Profile", "1")
            ' Every value is passed as a String. If a column's type cannot take the given text,
            ' Rows.Add throws, and the function returns False at that row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            ' Module settings use the words Enable and Disable. Generator, Voltage Monitoring and
            ' Alternator Config use Yes and No instead, so a parser cannot assume one on/off pair
            ' across the whole table.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            ' A non-empty subgroup cell with an empty group cell starts a new subgroup inside the
            ' current group, so Display still belongs to Module.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            ' Power Save Mode is enabled here. Its delay of 30 seconds is set much later, under
            ' Timers and General, so the two related settings sit in different groups.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' Communication Mode defaults to None, yet the three MODBUS rows after it still carry
            ' values.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
            ' The slave ID "2" and the baud rate "9600" are stored as text. Turning them into
            ' numbers is left to the code that reads the cell.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            ' Event 2 below repeats this block under the same subgroup with the same setting names
            ' (Occurance, Starting Day, Start Time, Duration, Load Enable). Those rows differ only
            ' by whether they follow the Event 1 row or the Event 2 row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable")
            ' Occurance is the stored setting name, and Event 2 uses the same spelling, so a
            ' lookup must use this exact text.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
            ' Start Time is stored as the four-character text "1200", with no separator in it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
            ' Duration carries no unit in its name, unlike the timer rows further down, which end
            ' in (sec).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Duration", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Enable", "Enable")

            ' This row repeats the subgroup cell "Auto Exercise". Code that starts a new block on
            ' every non-empty subgroup cell therefore sees two blocks with the same subgroup name,
            ' and only row order separates Event 1 settings from Event 2.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Duration", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Enable", "Enable")

            ' The subgroup and the first setting here share the text Cyclic Mode. Matching on text
            ' alone cannot tell a subgroup cell from a name cell, so the column must be known.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            ' Both the off time and the on time default to 1, and neither name gives a unit.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Time", "1")
            'Inputs
            '1
            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
            ' Digital inputs A to E each get six rows with the same names in the same order:
            ' Source, Name, Polarity, Action, Activation and Activation Delay (Sec). A lookup by
            ' setting name alone, for example "Polarity", finds Digital Input A's row first.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' Activation Delay defaults to 1 second in every input block of this table, digital
            ' and analog alike.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            ' This block differs from input A's only in the subgroup cell above it and in the
            ' default Name text.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            '3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            '4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            '5
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            '6
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            ' Analog Input 1 has seven rows: the Sensor selection row above, then the same six
            ' rows the digital inputs use.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            ' The default name holds two spaces before G, and the text is stored as written.
            ' Default names run A to E for the digital inputs, then G here, H for Analog Input 2
            ' and F for Analog Input 3.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input  G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            '7 resistance
            'Engine temperature sensor
            frmMain.DataSet_string.Tables(0).Rows.Add("", "HWT Sensor", "HWT Shutdown", "Enable")
            ' HWT Sensor follows Analog Input 1 as its own subgroup with its own first row. Its
            ' group cell stays empty, so it still belongs to Inputs.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Shutdown threshold (Deg C)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning", "Enable")
            ' The warning threshold of 25 sits below the shutdown threshold of 30 set two rows
            ' above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning threshold (Deg C)", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' The next twenty rows are ten Rn/Tn pairs, each R row followed by its T row. R rises
            ' from 35 to 1000 while T falls from 125 to 25, so each step up in R comes with a step
            ' down in T.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "35")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T1", "125")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T2", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T3", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "93")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T4", "90")
            ' As a worked case, the fifth pair is read from the ninth and tenth rows counted from
            ' R1: R5 = 120 and T5 = 85.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T5", "85")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "220")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T6", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "458")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T7", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T8", "35")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "850")
            ' T9 of 30 and T10 of 25 equal the HWT shutdown and warning thresholds set above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T9", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T10", "25")
            'Analog input2 fuel
            '8
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            ' The subgroup cell on the row above is "Analog Input 2 ", with a trailing space,
            ' while Analog Input 1 and Analog Input 3 have none. An exact match on "Analog Input
            ' 2" finds nothing.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            '9
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' Shutdown at 10% sits below the notification level of 15%, so a falling level crosses
            ' 15% first.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            ' This block says Notification where the HWT and LOP blocks say Warning, so the alarm
            ' names are not shared across sensor blocks.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            ' Fuel Theft Threshold is the only rate in this block, given in percent per hour.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            ' Fuel Sensor Reference holds a text choice, Engine Body, not a number.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' Ten pairs again, each Rn row followed by its Ln row. R rises from 14 to 184 as L
            ' goes from 0 to 100 in steps of 10, except the last step, which goes from 80 to 100.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "14")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "22")
            ' The steps in R are uneven: 8 from R1 to R2, 37 from R3 to R4, and only 3 from R8 to
            ' R9.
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
            'Analog input3 lopl pressure
            '10
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            ' Sensor Selection here has a capital S, while the two earlier analog inputs store
            ' Sensor selection. A case-sensitive match finds only one of the three, and this one
            ' defaults to Not Used instead of naming a sensor.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            '11
            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            ' LOP Shutdown at 10 bar sits below LOP Warning at 15 bar, the same order as the fuel
            ' level thresholds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            ' The Crank Disconnect block under Engine uses 4 bar as its disconnect pressure, below
            ' both LOP thresholds here.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")

            ' The default here is an empty string, not DBNull. Code that parses this value as a
            ' number or as Enable/Disable meets an empty cell.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' Ten Rn/Vn pairs, each R row followed by its V row. R rises from 10 to 96 as V goes
            ' from 0 to 5. Pairs 6 to 10 all hold 96 and 5, so every point after the sixth repeats
            ' the sixth.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "10")
            ' R rises from 10 in steps of 20, then 18, then 16 three times, while V rises by 1 per
            ' pair.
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
            ' From R6 to R10 the R values are equal. A search that expects each R to be larger
            ' than the one before meets equal neighbours here.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V10", "5")

            'Outputs
            '12
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' Outputs use "Disable" for an unused Source, while inputs use "Not Used". The word
            ' for an unused source therefore depends on the block.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            '13
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            ' Outputs A to F each get the same two rows, Source and Polarity, with the same
            ' defaults. Only the subgroup cell and row position tell them apart.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            '14
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            '15
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            '16
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            '17
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            'Timers
            '18
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' All four cranking timers default to 5 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' The subgroup name "General" is also used for the first block under Module, so
            ' subgroup names repeat across groups.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
            ' Monotoring is the stored spelling of this setting name, so a lookup must use the
            ' text as it stands.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            ' This name has no space before (sec), unlike the rows around it, and must be matched
            ' exactly as written.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' This delay belongs by name to Power Save Mode under Module and Display, which
            ' defaults to Enable.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            ' The 60-second delay belongs to Deep Sleep Mode, which defaults to Disable under
            ' Module and General.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")

            'Generator
            '19
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' With 4 poles and the 50 Hz minimum healthy frequency, speed = 120 × f / poles = 120
            ' × 50 / 4 = 1500 RPM. That lies between the 700 RPM under-speed and 1600 RPM
            ' over-speed defaults under Speed Monitoring.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            ' AC System is 1 Phase here, while Mains AC system under Mains defaults to 3 Phase.
            ' The two names also differ in the case of "system".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            ' The Voltage Monitoring thresholds sit on either side of this 200 V: under-voltage at
            ' 180 V below it, over-voltage at 260 V above it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            ' Frequency works the same way: under-frequency at 45 Hz and over-frequency at 55 Hz
            ' sit on either side of 50 Hz.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' The trailing space in "Phase Reversal Detection " is part of the stored name, and
            ' the same name appears again under Mains Config. Neither an exact match without the
            ' space nor the name alone picks out one of the two rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            ' The action defaults to None, matching detection being disabled on the row above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            '20
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            ' Each warning threshold equals its shutdown threshold, 180 V here and 260 V for
            ' over-voltage, and both warnings default to No.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")
            '21
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            ' As with voltage, the frequency warning threshold repeats the 45 Hz shutdown value,
            ' and the warning is off.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            ' Only this name in the block lacks a space before (Hz), so an exact lookup must copy
            ' it as written.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")
            '22
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            ' The over-current threshold is given directly in amps, next to a CT Ratio of 200
            ' stored as plain text.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            ' "0.1" uses a dot as decimal separator. Parsing it under a culture that uses a comma,
            ' for example with Double.Parse, gives a different number or fails.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
            ' CT Location holds a text choice, not a number.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
            '23
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            ' Over-load Threshold is 110 percent, while Ext Over-load Trip Threshold further down
            ' is 10 percent. Both are stored as bare numbers without the % sign.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            ' Unbalanced Load uses Shutdown with 10 percent and 10 seconds as its defaults.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")

            'Mains
            '24
            frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            ' Mains Monitoring defaults to Disable, yet each of the four monitoring subgroups
            ' below stores Monitoring Enable as Enable.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            ' The Generator block comes first, so a search by this name alone returns the
            ' Generator row, not this one.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            ' Phase Reversal Action also repeats the Generator row's name and its default of None.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            '25
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
            ' Trip at 150 V and return at 180 V leave a 30 V gap between the two levels.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
            '26
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
            ' Over voltage returns at 250 V, below the 280 V trip, the opposite of under voltage,
            ' where the return sits above the trip. The name Monitoring Enable heads all four
            ' Mains monitoring subgroups, so only its subgroup tells them apart.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
            '27
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
            ' Trip at 20 Hz and return at 30 Hz are 10 Hz apart. The 20 Hz trip equals the
            ' Alternator Frequency default under Crank Disconnect.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
            '28
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
            ' As with over voltage, the return of 60 Hz lies below the trip of 65 Hz.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")


            'Engine
            '29
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' Start Attempts is a count, stored as the text "3".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            ' The 4 bar disconnect pressure is below the 10 bar LOP shutdown threshold under
            ' Inputs.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            ' The LLOP transient time of 4 seconds happens to share its value with the 4 bar
            ' pressure two rows above. The units differ.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' At the 4 poles set under Alternator Config, 20 Hz corresponds to 120 × 20 / 4 = 600
            ' RPM, the same as the Engine Speed default on the next row. The two defaults describe
            ' the same speed only while the pole count stays 4.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (Speed)", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            ' This threshold has no unit in its name. The Charging Alt Monitoring fail threshold
            ' further down is given as 10 volts.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")
            '30
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' Flywheel Teeth keeps its default of 110 even though the sense source defaults to
            ' alternator frequency.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' The 700 RPM under-speed threshold is above the 600 RPM Engine Speed default under
            ' Crank Disconnect.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            ' Gross over-speed is given in percent, while the other two speed thresholds are in
            ' RPM.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            '31
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            ' The low battery threshold of 9 V and the high threshold of 18 V both lead to
            ' Warning, each after 30 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            '32
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            ' A charging alternator below 10 V for 30 seconds leads to Shutdown, the action set on
            ' the row above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            '34
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            ' The preheat timer is 0 seconds, and the temperature limit is disabled, although its
            ' 60 degC value is still stored.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")


            'Maintain
            '35
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' The filter is due at 100 engine hours. The three date rows after it hold empty
            ' strings.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' These three due-date cells default to empty strings rather than numbers. Code that
            ' parses day, month or year must allow for an empty cell.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")

            'reserved
            '36
            frmMain.DataSet_string.Tables(0).Rows.Add("Reserved", "Reserved", "Reserved", "PID")
            ' From the row above through the end, every setting name reads Reserved. These 27 rows
            ' can only be told apart by their position after the Reserved group row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
            ' This value is an empty string, like the other empty defaults in the table.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1500")
            ' This name is stored as "Reserved " with a trailing space, as is one more row further
            ' down. An exact match on "Reserved" skips both.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            ' Second of the two Reserved names with a trailing space.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            '================================================================================================
        Catch ex As Exception
            ' An exception at any row, including a missing table or a failed conversion, leads to
            ' this same message. MsgBox is modal, so the function returns only after the user
            ' closes it.
            MsgBox("Error in reading some files. Please reinstall the software.")
            ' Rows appended before the failure stay in the table. Calling this function again
            ' without clearing the table adds those rows a second time.
            Return False
        End Try

        ' Reached only when every row above was added without an exception.
        Return True

    End Function

End Module
