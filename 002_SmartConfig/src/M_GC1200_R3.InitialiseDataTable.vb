' Fills the first table of the main form's string data set with the default parameter list for the
' v1_23 layout, one row per setting. Each row has four text cells: section, group, parameter label
' and default value. A section or group name is written only on the first row of its block, and
' the rows below it leave that cell empty. Because of this, a row's section and group are known
' only from the nearest filled cell above it, and the order of the rows carries meaning. The
' single function renames the table and then appends every row in a fixed order. It returns True
' on success, or shows a message box and returns False if any step throws.
Imports System.Data.OleDb

Partial Module M_GC1200_R3
    ''' <summary>
    ''' Returns True only after every row has been appended. Rows are appended and the table is
    ''' never cleared, so the caller must supply an empty table 0 for these defaults to begin at row
    ''' 0; calling it twice on the same table adds a second copy. If any step throws, nothing is
    ''' rolled back, and the rows added before the failure stay in the table.
    ''' </summary>
    Public Function InitialiseDataTable_1_23() As Boolean
        Try
            ' The table is renamed before any row is added. If the data set has no table 0, this
            ' line throws, and the Catch below turns that into a False return with no rows added.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_23"


            ' Each Rows.Add call maps its four values to columns 0 to 3 by position, so table 0
            ' needs at least four columns or the call throws. This is the only row that names the
            ' "Module" section; every later row with an empty first cell belongs to it until the
            ' "Inputs" row.
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Active Profile", "1")

            ' The second cell is empty, so these five switches belong to the "General" group named
            ' on the Profile Name row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")


            ' Display starts a new group inside Module. Numeric defaults such as the contrast of
            ' 50 are stored as text, like every other value in the table.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' The mode defaults to None, yet slave ID 2, baud rate 9600 and parity rows are still
            ' added, so these rows exist whatever the mode.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")


            ' Both exercise events repeat the group name "Auto Exercise" instead of leaving it
            ' empty. Their six labels are identical, so Occurance, Start Time and the others can
            ' only be told apart by the Event row above them. Start Time is stored as the
            ' four-character text "1200".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Duration", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Enable", "Enable")

            ' A row-for-row copy of Event 1. Each event has its own rows, so changing one event's
            ' defaults leaves the other unchanged.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Duration", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Enable", "Enable")

            ' The group and the label share the text "Cyclic Mode". The off time and the on time
            ' both default to 1.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Time", "1")

            ' The Inputs section starts here. Digital inputs A to E each form the same six-row
            ' block (Source, Name, Polarity, Action, Activation, Activation Delay), and only the
            ' letter in the Name value changes. Inserting a row inside one block moves every row
            ' after it.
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

            ' Analog inputs reuse the six-row digital block and put a Sensor selection row in
            ' front of it, giving seven rows. Text is stored exactly as written, including the two
            ' spaces in the Name value here. This input selects the engine temperature sensor, and
            ' its HWT group follows directly.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input  G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' The shutdown threshold defaults to 30 and the warning threshold to 25, so the
            ' shutdown value is 5 degrees higher. Each enable switch sits directly above its
            ' threshold row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "HWT Sensor", "HWT Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Shutdown threshold (Deg C)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning threshold (Deg C)", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' Ten R/T pairs follow, with each Rn row directly before its Tn row. R rises from 35
            ' to 1000 while T falls from 125 to 25. For example, pair 4 is R 93 with T 90, and
            ' pair 7 is R 458 with T 45. Keeping this interleaved order keeps each R next to its
            ' T.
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

            ' The group text here ends with a space ("Analog Input 2 "), unlike inputs 1 and 3.
            ' The input selects the fuel level sensor, and the Fuel Level Monitoring group follows
            ' it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' The low fuel shutdown defaults to 10 %, below the notification threshold of 15 %.
            ' The theft threshold is a rate, 50 %/Hr, not a level.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' Ten R/L pairs in the same interleaved order as the temperature table. R rises from
            ' 14 to 184. L goes 0, 10, 20 and so on up to 80, then 100 at pair 10. Pair 5, for
            ' example, is R 110 with L 40.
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

            ' The sensor defaults to Not Used, yet the LOP Sensor group and its table still
            ' follow, so those rows are present whatever the selection.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Here the shutdown threshold (10 bar) is lower than the warning threshold (15 bar),
            ' the opposite of the HWT pair, where shutdown is the higher value.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' Unlike the other alarm switches, this row's value cell is empty rather than Enable
            ' or Disable.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' Ten R/V pairs, with R at 10, 30, 48, 64 and 80 against V from 0 to 4. Pairs 6 to 10
            ' all repeat R 96 with V 5, so the last five pairs hold identical values.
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

            ' The Outputs section: digital outputs A to F, each a two-row block that defaults
            ' Source to Disable and Polarity to Active High.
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

            ' The Timers section; each value is a count in the unit its label gives, mostly
            ' seconds. All four cranking timers default to 5.
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' This is a second group named "General", separate from the one in the Module section,
            ' so a group name alone does not identify a block; the section above it does.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' The power save delay (30) and the deep sleep delay (60) are the two longest timer
            ' defaults apart from the sounder alarm, which is also 60.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")


            ' The Generator section: the alternator defaults to 4 poles and a 1 Phase system, with
            ' healthy limits of 200 V and 50 Hz. The Phase Reversal Detection label ends with a
            ' space and is the same text as in Mains Config, so only the section tells the two
            ' rows apart.
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")

            ' Each limit is an enable row followed by its threshold row. Warnings default to No,
            ' but their thresholds equal the shutdown values (180 V under, 260 V over).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")

            ' Frequency follows the same four-pair layout: shutdown at 45 Hz under and 55 Hz over,
            ' with warnings disabled at the same thresholds. The OF Shutdown label has no space
            ' before "(Hz)", so its text differs in form from the other three.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' CT Ratio 200 and an over-current threshold of 120 A after a 10 s delay. The
            ' correction factor is stored as the text "0.1", the only value in the table with a
            ' decimal point.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

            ' The rating is 40 kW, and the over-load threshold is 110 % with a 30 s delay. The
            ' unbalanced-load rows use 10 % with a 10 s delay. The extended trip threshold is also
            ' 10 %.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")


            ' The Mains section. Mains monitoring defaults to Disable, while each of the four
            ' limit groups below defaults to Enable. The mains system is 3 Phase, where the
            ' alternator's is 1 Phase.
            frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")

            ' Each mains limit group has an enable row, a trip value and a return value. For
            ' under-voltage the return value (180) is above the trip (150); for over-voltage the
            ' return (250) is below the trip (280). In both cases the return value is 30 V inside
            ' the trip point.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")

            ' Under-frequency trips at 20 Hz and returns at 30 Hz, a gap of 10 Hz. Over-frequency
            ' trips at 65 Hz and returns at 60 Hz, a gap of 5 Hz.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")


            ' The Engine section starts with 3 start attempts. Each disconnect method is an Enable
            ' row followed by its value: 4 bar for the LOP sensor, a 4 s transient time for the
            ' LLOP switch, and 1 for the charging alternator voltage. Alternator frequency 20 Hz
            ' and engine speed 600 sit between them.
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




            ' The speed source defaults to alternator frequency, but the flywheel teeth count of
            ' 110 is still stored. Under-speed is 700 RPM and over-speed 1600 RPM, each with a 3 s
            ' delay. Only under-speed has its own enable row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' Low and high battery voltage both default to the action Warning after 30 s, at 9 V
            ' and 18 V respectively.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            ' A charging alternator failure defaults to Shutdown, with a 10 V threshold and a 30 s
            ' delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            ' The preheat timer defaults to 0. The temperature limit is disabled, but its value of
            ' 60 degC is still stored.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            ' The Maintenance filter alarm is a Notification due at 100 engine hours. The three
            ' due-date rows carry empty values.
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")


            ' The Rotary Actuator section: application PID, speed 4, clockwise direction towards
            ' stop.
            frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")

            ' "Initial Low-speed Delay" holds the text Isochronous, and "Initial Low-speed" holds
            ' Enable. Crank Sense Speed and Ramp Up Time both default to 1600.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")

            ' This group has Set Speed Selection and Droop % first, followed by eight tuning rows
            ' from Target Speed to Unloading Factor, with defaults 1500, 25, 100, 50, 100, 1, 100
            ' and 100.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Droop %", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Target Speed", "1500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

            ' Repeats the same eight labels and values as the Gen EGov group, without the
            ' speed-selection and droop rows. Because the labels repeat, only the group row above
            ' decides which set a row belongs to.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Target Speed", "1500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

            ' The final row forms a one-row group under the Rotary Actuator section, so the table
            ' ends with Running Steps set to 100.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")

        Catch ex As Exception
            ' Any exception above lands here, such as a missing table 0, fewer than four columns,
            ' or a value the column type rejects. The message box blocks until it is dismissed,
            ' and the rows already appended stay in the table.
            MsgBox("Error in reading some files. Please reinstall the software.")
            Return False
        End Try
        ' Reached only when the rename and every Rows.Add call have completed without throwing.
        Return True

    End Function
End Module
