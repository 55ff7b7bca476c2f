' Fills the first table of frmMain's shared DataSet with the default GC1213_R1 parameter set,
' giving one row per setting. First the table is renamed after the product's file name. Then rows
' are appended in a fixed order, each as four strings: section, group, parameter label and default
' value. A blank first or second column means the row carries on the section or group named by the
' nearest row above that filled it. The table must already exist with at least four columns, and
' the function only appends, so it expects to run on an empty table.
Partial Module M_GC1213_R1

    ' Description:  Function to initialise the data table for GC1213_R1

    ' Parameters:   None

    ' Returns:      Boolean 

    '******************************************************************************

    Public Function InitialiseDataTable_GC1213R1() As Object


        ' Renaming table 0 sets the identity the whole default set is filed under. Tables(0) must
        ' already exist, or the indexer throws before any row is added. ADO.NET also rejects a
        ' TableName that another table in the same DataSet already uses, so a clash with an
        ' existing table throws here and leaves the table without rows.
        frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

        ' Rows.Add takes the values as a ParamArray, builds a new row and fills the columns left
        ' to right, so the column order must be section, group, label, value. Passing more values
        ' than the table has columns throws an ArgumentException. This first row names both the
        ' section and the group, and each later row in the Module section leaves those columns
        ' blank.
        frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PowerOn Mode", "Stop")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PowerOn Lamp Test", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Enable", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine ID", "ABXPW3505CD")
        ' The first column stays blank, so this row still belongs to the Module section, while the
        ' new text in the second column opens the Display group.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
        ' The three phone-number defaults are ten-character strings of zeros, not numbers, and
        ' they are stored exactly as written.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Phone Numbers", "Server Number", "0000000000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Dealer Number", "0000000000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Owner Number", "0000000000")
        ' This row opens the Inputs section. Digital inputs A to E use identical blocks of six
        ' labels (Source, Name, Polarity, Action, Activation, Activation Delay), so only the group
        ' text on each block's first row tells the blocks apart.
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
        ' From here the pattern changes. Each of inputs F, G and H comes after its own
        ' sensor-selection row, and after the input come that sensor's monitoring settings and a
        ' ten-point table. The lube oil, engine temperature and fuel level blocks all follow this
        ' order.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure Sensor", "Sensor Selection", "Lube Oil Pressure Sensor")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
        ' The default names for inputs F, G and H contain double spaces between words, unlike the
        ' single-spaced names for A to E. Code that compares these strings exactly will see the
        ' difference.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  F")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (bar)", "2.0")
        ' This is the one row in the table whose default value is an empty string. The matching
        ' engine-temperature open-circuit row below defaults to "Enable".
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Open Circuit Alarm", "")

        ' The LOP Sensor table is ten point pairs added as alternating rows, an R row then a P
        ' row, so the rows R1, P1, R2, P2 and on through P10 give twenty rows in that order. Only
        ' the row order pairs each R with its P.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "R1", "10")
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
        ' Points 7 to 10 repeat the sixth point, 96 and 5. After R rises through 10, 30, 48, 64,
        ' 80 and 96, the last five pairs are all the same.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P7", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P8", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P9", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P10", "5")
        ' The label here is "Sensor selection" with a lower-case s, while the lube oil row above
        ' uses "Sensor Selection". The two labels differ under a case-sensitive comparison.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temperature Sensor", "Sensor selection", "Engine temperature Sensor")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  G")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Temperature Monitoring", "High Engine Temp Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Engine Temperature Threshold (deg C)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Circuit Open Alarm", "Enable")


        ' The Engine Temp Sensor table uses the same alternating layout with R and T labels. Here
        ' R rises from 35 to 1000 while T falls from 125 to 25, so the T values run in the
        ' opposite direction to the LOP table's P values.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temp Sensor", "R1", "35")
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
        ' The group text "Fuel Level Sensor" appears again at the start of the fuel table below. A
        ' lookup by group name alone therefore matches two separate blocks, the selection row and
        ' the ten-point table.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "Sensor selection", "Fuel Level sensor")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  H")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        ' In the fuel defaults the warning threshold of 15 percent sits above the shutdown
        ' threshold of 10 percent, and both checks start enabled.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown Threshold (%)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning Threshold (%)", "15")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Litre)", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
        ' In the fuel table, R climbs from 14 to 184 and L climbs from 0 to 100. The steps are
        ' uneven: L moves in tens up to 80 and then jumps to 100 at the last point, where R goes
        ' from 174 to 184.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "R1", "14")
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
        ' The Radiator Level Monitoring group has only this single row.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Radiator Level Monitoring", "Low Water Level Action", "Shutdown")

        ' The six rows of this block have the same label columns after the first one: blank
        ' section, blank group and the label "Reserved". Only their position in the table and
        ' their values (Custom Alarm, Activate Above Threshold, None, 10, 20, NA) tell them apart.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Reserved", "Custom Alarm")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Activate Above Threshold")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "NA")

        ' The Outputs section holds six groups, A to F, of two rows each. Every output defaults to
        ' Source "Disable" with Polarity "Active High".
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
        ' The Timers section starts with the Cranking group, crank and rest times of 5 seconds
        ' each. The group text "General" on the next row repeats the name of the Module section's
        ' first group, so a group name is not unique across sections.
        frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank time(sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Rest Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Generator Transient Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop solenoid hold delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Failed to Stop Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")

        ' The first two columns stay blank, so these last two timer rows belong to the Timers
        ' General group opened above.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
        ' The Generator section opens with the alternator settings. Its AC system text "1ph 2wire"
        ' is spelled differently from the Mains value "3ph 4 wire" further down, so the two
        ' strings do not follow one format.
        frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator Fitted", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1ph 2wire")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Voltage (volt)", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Frequency (Hz)", "50")
        ' This label has a trailing space, so "Reserved " and the plain "Reserved" on the next row
        ' are different strings under exact comparison.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
        ' Each voltage check is added as an enable row followed by its threshold row. The warning
        ' rows default to "No" and reuse the shutdown thresholds, 180 for under voltage and 260
        ' for over voltage. The frequency group below uses the same scheme with 45 and 55.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold(volt)", "260")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold(Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold(Hz)", "55")
        ' The current and load groups mix thresholds, delays and actions within one group. The
        ' rows give CT primary 200, full load 66, over-current 120 percent after 10 seconds, and
        ' unbalance 10 percent after 10 seconds.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Primary", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Full Load Rating (Amp per phase)", "66")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Threshold (%)", "120")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over current Delay Time (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (KW)", "40")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Delay Time (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Action", "Shutdown")
        ' The Mains section begins. The Yes/No style of the Generator rows gives way to
        ' Enable/Disable values here.
        frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Monitoring", "Mains AC system", "3ph 4 wire")

        ' This parameter label is the same text as its group, "Mains Monitoring", so a search of
        ' both label columns for that text matches two rows. The label on the phase-reversal
        ' action row below ends with a trailing space.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Monitoring", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action ", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
        ' In the mains voltage defaults each return value lies on the far side of the trip value:
        ' under voltage trips at 150 and returns at 180, and over voltage trips at 280 and returns
        ' at 250.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")


        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
        ' The mains frequency defaults follow the same pattern: under frequency trips at 20 and
        ' returns at 30, and over frequency trips at 65 and returns at 60.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
        ' The Engine section opens with the crank-disconnect group. This group holds oil-pressure,
        ' frequency and speed conditions, each as its own row, with 3 start attempts.
        frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Oil Pressure Threshold (bar)", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Monitoring Before Start", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure Switch", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Switch Time (sec)", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Frequency (Hz)", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Engine Speed (Speed)", "600")
        ' The Speed Monitoring defaults take speed from alternator frequency, with 110 flywheel
        ' teeth, a W-point value of 0, an under-speed limit of 700 after 3 seconds and an
        ' over-speed limit of 1600 after 3 seconds.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-Point Frequency (Hz @1500 rpm)", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Shutdown Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")
        ' The battery and charging-alternator groups each use an action, threshold and delay
        ' triple. The battery actions default to "Warning" and the charging alternator's action to
        ' "Shutdown".
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery Voltage Action", "Warning")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator Fail Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Threshold (volt)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Enable", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Value (deg C)", "60")
        ' In the Maintenance section the Oil Filter, Air Filter and Fuel Filter groups share the
        ' same two labels and defaults, so only the group text on each pair's first row tells them
        ' apart.
        frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Oil Filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Air Filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        ' The Electronic Governor section starts with its General group. This is the third group
        ' in the table named "General", after those under Module and Timers.
        frmMain.DataSet_string.Tables(0).Rows.Add("Electronic Governor", "General", "Actuator Speed", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Governing Mode", "PID isochronous")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM for 0 Volt", "1400")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM for 5 Volt", "1600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cranking Steps", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Droop", "0")
        ' The Generator PID and Engine PID groups are built from the same eight labels with the
        ' same defaults, target speed 1500 and gains 25, 100 and 50. Telling their rows apart
        ' depends on which group block they fall in.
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
        ' The Reserved Parameters group closes the table with six numbered labels and fixed
        ' defaults.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved Parameters", "Parameter 1", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 2", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 3", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 4", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 5", "90")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 6", "100")

        ' The Boolean True is returned boxed as Object once every row has been added. Any
        ' exception before this point propagates instead, and the rows already added stay in the
        ' table, since nothing here removes them.
        Return True

    End Function

End Module
