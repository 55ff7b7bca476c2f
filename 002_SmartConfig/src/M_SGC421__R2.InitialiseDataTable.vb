' Fills the first table of frmMain.DataSet_string with a long, fixed list of default configuration
' rows. Each row holds four strings: a top-level group, a subgroup, a parameter name and its
' default value, and the group and subgroup are left empty on rows that continue the ones above.
' The single function appends every row in one sequence inside a Try block and returns True on
' success or False on any exception. Three properties of frmMain.ProductProperties choose between
' alternative row blocks, and each alternative adds as many rows as the block it replaces, so the
' row count is the same whatever the flags are. Nothing is cleared first, so the table must
' already exist with at least four compatible columns, and a second call appends a second full
' copy.
Partial Module M_SGC421__R2

    '------------Initialise_Datatable()--------------------------------
    Public Function InitialiseDataTable_SGC421_R2() As Boolean
        ' The result is True once every row has been added. Any exception thrown along the way
        ' jumps to the Catch and returns False. Examples are a null data set, an empty Tables
        ' collection, a table with fewer than four columns, or a column type that cannot take
        ' these text values. Rows added before the failure stay in the table, because each
        ' DataTable.Rows.Add commits its own row. A False result can therefore leave a partly
        ' filled table, which the caller has to clear before trying again.
        Try

            ' frmMain.DataSet_string is read once for the whole With block, and every .Tables(0)
            ' below refers to that same data set. Each Rows.Add passes its four strings by
            ' position, so argument order maps to the table's first four columns and call order
            ' fixes each row's index.
            With frmMain.DataSet_string
                ' This is the only row until the Digital Inputs entry that fills the first column.
                ' Every row after it leaves that column empty and is grouped with it by position
                ' alone. Profile Name is free text, unlike most defaults here, which are switch
                ' words or numbers held as strings.
                .Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
                ' The power-on, lamp test, deep sleep, histogram and auto-clear switches all
                ' default to either Manual or Disable, so a fresh profile starts with these
                ' features off.
                .Tables(0).Rows.Add("", "", "Power On Mode", "Manual")
                .Tables(0).Rows.Add("", "", "Power On Lamp Test", "Disable")
                .Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
                .Tables(0).Rows.Add("", "", "Load Histogram", "Disable")
                .Tables(0).Rows.Add("", "", "Auto-Clear Warning Alarm", "Disable")
                .Tables(0).Rows.Add("", "", "Language", "English")
                ' A non-empty second column starts a new subgroup. Contrast is stored as the
                ' string "50", and like every value in this table it stays text, so any numeric
                ' conversion is left to whoever reads the row.
                .Tables(0).Rows.Add("", "Display", "Contrast", "50")
                .Tables(0).Rows.Add("", "", "Power Save Mode", "Disable")
                ' The Modbus slave ID, baud rate and parity rows are written even though
                ' Communication Mode defaults to None. The four communication rows therefore
                ' always exist and keep their positions whatever mode a user later picks.
                .Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                .Tables(0).Rows.Add("", "", "Modbus Slave ID", "2")
                .Tables(0).Rows.Add("", "", "Modbus Baudrate", "9600")
                .Tables(0).Rows.Add("", "", "Parity", "None")
                ' Battery Monitoring here defaults to Enable, unlike most feature switches in the
                ' file. The low-voltage threshold is written with a decimal point as "60.0", while
                ' the delay and run duration are whole numbers.
                .Tables(0).Rows.Add("", "Site Battery Monitoring", "Battery Monitoring", "Enable")
                .Tables(0).Rows.Add("", "", "Low Voltage Threshold", "60.0")
                .Tables(0).Rows.Add("", "", "Battery Monitoring Delay", "20")
                .Tables(0).Rows.Add("", "", "Genset Run Duration", "270")


                ' The subgroup and its first parameter share the name Cyclic Mode, so the subgroup
                ' column alone does not identify a parameter. The off and on times both default to
                ' 15.
                .Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Disable")
                .Tables(0).Rows.Add("", "", "Genset Off Time", "15")
                .Tables(0).Rows.Add("", "", "Genset On Time", "15")

                ' Each exercise event takes six rows in a fixed order: switch, occurrence, day,
                ' start time, duration and load transfer. Start Time is the four-digit string
                ' 1200, with no colon.
                .Tables(0).Rows.Add("", "Auto Exercise", "Event 1 Auto Exercise", "Disable")
                .Tables(0).Rows.Add("", "", "Event 1 Event Occurance", "Daily")
                .Tables(0).Rows.Add("", "", "Event 1 Event Day", "Runs Everyday")
                .Tables(0).Rows.Add("", "", "Event 1 Start Time", "1200")
                .Tables(0).Rows.Add("", "", "Event 1 Duration", "5")
                .Tables(0).Rows.Add("", "", "Event 1 Load Transfer", "Disable")

                ' The second event repeats the Auto Exercise subgroup label instead of leaving the
                ' column empty. The same subgroup text therefore appears twice in a row sequence,
                ' and only the Event 1 or Event 2 prefix in the parameter name tells the two
                ' blocks apart.
                .Tables(0).Rows.Add("", "Auto Exercise", "Event 2 Auto Exercise", "Disable")
                .Tables(0).Rows.Add("", "", "Event 2 Event Occurance", "Daily")
                .Tables(0).Rows.Add("", "", "Event 2 Event Day", "Runs Everyday")
                .Tables(0).Rows.Add("", "", "Event 2 Start Time", "1200")
                .Tables(0).Rows.Add("", "", "Event 2 Duration", "5")
                .Tables(0).Rows.Add("", "", "Event 2 Load Transfer", "Disable")

                .Tables(0).Rows.Add("", "Night Mode", "Night Mode", "Disable")
                ' Night Mode Start Time uses the colon form 9:59, while the exercise start times
                ' use the four-digit form 1200. A reader that parses times from these rows meets
                ' both formats.
                .Tables(0).Rows.Add("", "", "Night Mode Start Time", "9:59")
                .Tables(0).Rows.Add("", "", "Night Mode Off Duration", "10")

                .Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input A Name", "Auxiliary Input A")
                ' Every input defaults to Close To Activate polarity, no action, activation From
                ' Monitoring On and a 1 second delay. The only per-input differences are the
                ' letter in the parameter names and the default display name.
                .Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
                .Tables(0).Rows.Add("", "", "Digital Input A Action", "None")
                .Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
                .Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")

                .Tables(0).Rows.Add("", "Digital Input B", "Digital Input B Source", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input B Name", "Auxiliary Input B")
                .Tables(0).Rows.Add("", "", "Digital Input B Polarity", "Close To Activate")
                .Tables(0).Rows.Add("", "", "Digital Input B Action", "None")
                .Tables(0).Rows.Add("", "", "Digital Input B Activation", "From Monitoring On")
                .Tables(0).Rows.Add("", "", "Digital Input B Activation Delay (Sec)", "1")

                .Tables(0).Rows.Add("", "Digital Input C", "Digital Input C Source", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input C Name", "Auxiliary Input C")
                .Tables(0).Rows.Add("", "", "Digital Input C Polarity", "Close To Activate")
                .Tables(0).Rows.Add("", "", "Digital Input C Action", "None")
                .Tables(0).Rows.Add("", "", "Digital Input C Activation", "From Monitoring On")
                .Tables(0).Rows.Add("", "", "Digital Input C Activation Delay (Sec)", "1")

                .Tables(0).Rows.Add("", "Digital Input D", "Digital Input D Source", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input D Name", "Auxiliary Input D")
                .Tables(0).Rows.Add("", "", "Digital Input D Polarity", "Close To Activate")
                .Tables(0).Rows.Add("", "", "Digital Input D Action", "None")
                .Tables(0).Rows.Add("", "", "Digital Input D Activation", "From Monitoring On")
                .Tables(0).Rows.Add("", "", "Digital Input D Activation Delay (Sec)", "1")

                .Tables(0).Rows.Add("", "Digital Input E", "Digital Input E Source", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input E Name", "Auxiliary Input E")
                .Tables(0).Rows.Add("", "", "Digital Input E Polarity", "Close To Activate")
                .Tables(0).Rows.Add("", "", "Digital Input E Action", "None")
                .Tables(0).Rows.Add("", "", "Digital Input E Activation", "From Monitoring On")
                .Tables(0).Rows.Add("", "", "Digital Input E Activation Delay (Sec)", "1")

                .Tables(0).Rows.Add("", "Digital Input F", "Digital Input F Source", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input F Name", "Auxiliary Input F")
                .Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
                .Tables(0).Rows.Add("", "", "Digital Input F Action", "None")
                .Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
                .Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")

                .Tables(0).Rows.Add("", "Digital Input G", "Digital Input G Source", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input G Name", "Auxiliary Input G")
                .Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
                .Tables(0).Rows.Add("", "", "Digital Input G Action", "None")
                .Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
                .Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")

                .Tables(0).Rows.Add("", "Digital Input H", "Digital Input H Source", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input H Name", "Auxiliary Input H")
                .Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
                .Tables(0).Rows.Add("", "", "Digital Input H Action", "None")
                .Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
                .Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")

                .Tables(0).Rows.Add("", "Digital Input I", "Digital Input I Source", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input I Name", "Auxiliary Input I")
                .Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
                .Tables(0).Rows.Add("", "", "Digital Input I Action", "None")
                .Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
                .Tables(0).Rows.Add("", "", "Digital Input I Activation Delay (Sec)", "1")


                ' Each analog channel opens with a sensor selection row defaulting to Not Used. It
                ' is followed by the six rows of one digital input in the same order used for A to
                ' I, and here that input is J.
                .Tables(0).Rows.Add("Analog Inputs", "Analog Input 1", "LOP Resistive Sensor Selection", "Not Used")

                .Tables(0).Rows.Add("", "", "Digital Input J Source", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input J Name", "Auxiliary Input J")
                .Tables(0).Rows.Add("", "", "Digital Input J Polarity", "Close To Activate")
                .Tables(0).Rows.Add("", "", "Digital Input J Action", "None")
                .Tables(0).Rows.Add("", "", "Digital Input J Activation", "From Monitoring On")
                ' This delay name has no space before (Sec), unlike inputs A to I, K and L. J, M,
                ' N, O and P are all written this way. Names are stored exactly as written, so a
                ' lookup by parameter name has to use each input's own spelling.
                .Tables(0).Rows.Add("", "", "Digital Input J Activation Delay(Sec)", "1")

                ' The Lube Oil Pressure subgroup gets only its circuit fault action here. Its
                ' shutdown and warning rows come much later, after the ECU rows and again under
                ' the label Lube Oil Pressure, so this subgroup label appears in two separate
                ' places.
                .Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Circuit Fault Action", "None")

                ' Ten R/Val pairs, twenty rows in all, alternate a point and its value. The
                ' defaults are identity pairs stepping by 10, so Rn = Valn = 10 × n; for example
                ' R4 = Val4 = 40 and R10 = Val10 = 100.
                .Tables(0).Rows.Add("", "", "LOP Resistive R1", "10")
                .Tables(0).Rows.Add("", "", "LOP Resistive Val1", "10")
                .Tables(0).Rows.Add("", "", "LOP Resistive R2", "20")
                .Tables(0).Rows.Add("", "", "LOP Resistive Val2", "20")
                .Tables(0).Rows.Add("", "", "LOP Resistive R3", "30")
                .Tables(0).Rows.Add("", "", "LOP Resistive Val3", "30")
                .Tables(0).Rows.Add("", "", "LOP Resistive R4", "40")
                .Tables(0).Rows.Add("", "", "LOP Resistive Val4", "40")
                .Tables(0).Rows.Add("", "", "LOP Resistive R5", "50")
                .Tables(0).Rows.Add("", "", "LOP Resistive Val5", "50")

                ' The second half continues the same step with no extra rows between the halves,
                ' from R6 = Val6 = 60 up to R10 = Val10 = 100.
                .Tables(0).Rows.Add("", "", "LOP Resistive R6", "60")
                .Tables(0).Rows.Add("", "", "LOP Resistive Val6", "60")
                .Tables(0).Rows.Add("", "", "LOP Resistive R7", "70")
                .Tables(0).Rows.Add("", "", "LOP Resistive Val7", "70")
                .Tables(0).Rows.Add("", "", "LOP Resistive R8", "80")
                .Tables(0).Rows.Add("", "", "LOP Resistive Val8", "80")
                .Tables(0).Rows.Add("", "", "LOP Resistive R9", "90")
                .Tables(0).Rows.Add("", "", "LOP Resistive Val9", "90")
                .Tables(0).Rows.Add("", "", "LOP Resistive R10", "100")
                .Tables(0).Rows.Add("", "", "LOP Resistive Val10", "100")


                ' Analog Input 2 repeats the pattern of input 1: a selection row, then the six
                ' rows of digital input K. The fuel level rows follow under their own subgroup.
                .Tables(0).Rows.Add("", "Analog Input 2", "Fuel Sensor Selection", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input K Source", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input K Name", "Auxiliary  Input K")
                .Tables(0).Rows.Add("", "", "Digital Input K Polarity", "Close To Activate")
                .Tables(0).Rows.Add("", "", "Digital Input K Action", "None")
                .Tables(0).Rows.Add("", "", "Digital Input K Activation", "From Monitoring On")
                .Tables(0).Rows.Add("", "", "Digital Input K Activation Delay (Sec)", "1")

                ' The notification threshold (12 %) sits above the shutdown threshold (10 %), and
                ' both switches default to Disable. Fuel Theft Alarm defaults to Enable with a 50
                ' %/Hr threshold.
                .Tables(0).Rows.Add("", "Fuel Level Sensor", "Low Fuel Level Shutdown", "Disable")
                .Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
                .Tables(0).Rows.Add("", "", "Low Fuel Level Notification", "Disable")
                .Tables(0).Rows.Add("", "", "Low Fuel Level Notification threshold (%)", "12")
                .Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "100")
                .Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
                .Tables(0).Rows.Add("", "", "Fuel Theft Alarm Threshold (%/Hr)", "50")
                .Tables(0).Rows.Add("", "", "Fuel Circuit Fault Action", "None")

                ' The reference row is a text setting and not part of the table that follows.
                ' After it come ten R/L pairs with Rn = 100 × n and Ln = 10 × n, so R3 = 300 pairs
                ' with L3 = 30 and R10 = 1000 with L10 = 100.
                .Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
                .Tables(0).Rows.Add("", "", "Fuel Sensor R1", "100")
                .Tables(0).Rows.Add("", "", "Fuel Sensor L1", "10")
                .Tables(0).Rows.Add("", "", "Fuel Sensor R2", "200")
                .Tables(0).Rows.Add("", "", "Fuel Sensor L2", "20")
                .Tables(0).Rows.Add("", "", "Fuel Sensor R3", "300")
                .Tables(0).Rows.Add("", "", "Fuel Sensor L3", "30")
                .Tables(0).Rows.Add("", "", "Fuel Sensor R4", "400")
                .Tables(0).Rows.Add("", "", "Fuel Sensor L4", "40")
                .Tables(0).Rows.Add("", "", "Fuel Sensor R5", "500")
                .Tables(0).Rows.Add("", "", "Fuel Sensor L5", "50")

                .Tables(0).Rows.Add("", "", "Fuel Sensor R6", "600")
                .Tables(0).Rows.Add("", "", "Fuel Sensor L6", "60")
                .Tables(0).Rows.Add("", "", "Fuel Sensor R7", "700")
                .Tables(0).Rows.Add("", "", "Fuel Sensor L7", "70")
                .Tables(0).Rows.Add("", "", "Fuel Sensor R8", "800")
                .Tables(0).Rows.Add("", "", "Fuel Sensor L8", "80")
                .Tables(0).Rows.Add("", "", "Fuel Sensor R9", "900")
                .Tables(0).Rows.Add("", "", "Fuel Sensor L9", "90")
                .Tables(0).Rows.Add("", "", "Fuel Sensor R10", "1000")
                .Tables(0).Rows.Add("", "", "Fuel Sensor L10", "100")

                ' Analog Input 3 follows the same layout as inputs 1 and 2: a selection row, then
                ' digital input L. The coolant temperature rows come next.
                .Tables(0).Rows.Add("", "Analog Input 3", "Engine Temp Sensor Selection", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input L Source", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input L Name", "Auxiliary  Input L")
                .Tables(0).Rows.Add("", "", "Digital Input L Polarity", "Close To Activate")
                .Tables(0).Rows.Add("", "", "Digital Input L Action", "None")
                .Tables(0).Rows.Add("", "", "Digital Input L Activation", "From Monitoring On")
                .Tables(0).Rows.Add("", "", "Digital Input L Activation Delay (Sec)", "1")

                ' Like Lube Oil Pressure, this subgroup label comes back later for the shutdown
                ' and warning rows. Only the circuit fault action and the lookup table sit here.
                .Tables(0).Rows.Add("", "Engine Coolant Temp Sensor", "Engine Coolant Temp Circuit Fault Action", "None")

                ' In this table the value falls as R rises: Rn = 400 × n and Tn = 95 − 10 × n. So
                ' R1 = 400 gives 85, R5 = 2000 gives 45 and R10 = 4000 gives -5, the only negative
                ' default in the file.
                .Tables(0).Rows.Add("", "", "Engine Temp R1", "400")
                .Tables(0).Rows.Add("", "", "Engine Temp T1", "85")
                .Tables(0).Rows.Add("", "", "Engine Temp R2", "800")
                .Tables(0).Rows.Add("", "", "Engine Temp T2", "75")
                .Tables(0).Rows.Add("", "", "Engine Temp R3", "1200")
                .Tables(0).Rows.Add("", "", "Engine Temp T3", "65")
                .Tables(0).Rows.Add("", "", "Engine Temp R4", "1600")
                .Tables(0).Rows.Add("", "", "Engine Temp T4", "55")
                .Tables(0).Rows.Add("", "", "Engine Temp R5", "2000")
                .Tables(0).Rows.Add("", "", "Engine Temp T5", "45")
                .Tables(0).Rows.Add("", "", "Engine Temp R6", "2400")
                .Tables(0).Rows.Add("", "", "Engine Temp T6", "35")
                .Tables(0).Rows.Add("", "", "Engine Temp R7", "2800")
                .Tables(0).Rows.Add("", "", "Engine Temp T7", "25")
                .Tables(0).Rows.Add("", "", "Engine Temp R8", "3200")
                .Tables(0).Rows.Add("", "", "Engine Temp T8", "15")
                .Tables(0).Rows.Add("", "", "Engine Temp R9", "3600")
                .Tables(0).Rows.Add("", "", "Engine Temp T9", "5")
                .Tables(0).Rows.Add("", "", "Engine Temp R10", "4000")
                .Tables(0).Rows.Add("", "", "Engine Temp T10", "-5")


                ' The S1 block is split into parts. First come the selection row and digital input
                ' M, then the threshold rows, then the four Shelter Temperature rows. Only after
                ' those does the S1 name and R/V table appear, and because those rows carry an
                ' empty subgroup, by position they follow the Shelter Temperature Sensor label.
                .Tables(0).Rows.Add("", "S1 Sensor", "S1 Sensor Selection", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input M Source", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input M Name", "Auxiliary  Input M")
                .Tables(0).Rows.Add("", "", "Digital Input M Polarity", "Close To Activate")
                .Tables(0).Rows.Add("", "", "Digital Input M Action", "None")
                .Tables(0).Rows.Add("", "", "Digital Input M Activation", "From Monitoring On")
                .Tables(0).Rows.Add("", "", "Digital Input M Activation Delay(Sec)", "1")

                ' The threshold rows repeat the S1 Sensor subgroup label. The defaults use Less
                ' Than Threshold with a warning threshold of 30 above a shutdown threshold of 20,
                ' and S2, S3 and S4 use the same three values.
                .Tables(0).Rows.Add("", "S1 Sensor", "S1 Sensor Threshold Type", "Less Than Threshold")
                .Tables(0).Rows.Add("", "", "S1 Sensor Shutdown", "Disable")
                .Tables(0).Rows.Add("", "", "S1 Sensor Shutdown Threshold", "20")
                .Tables(0).Rows.Add("", "", "S1 Sensor Warning", "Disable")
                .Tables(0).Rows.Add("", "", "S1 Sensor Warning Threshold", "30")
                .Tables(0).Rows.Add("", "", "S1 Sensor Circuit Fault Action", "None")

                ' There are four shelter temperature rows: a threshold of 60, hysteresis of 5, a
                ' monitoring delay of 10 s and a run duration of 60 min. They sit between the S1
                ' threshold rows and the S1 table, so S1's settings are not contiguous.
                .Tables(0).Rows.Add("", "Shelter Temperature Sensor", "Shelt Temp Threhold", "60")
                .Tables(0).Rows.Add("", "", "Shelt Temp Hysteresis", "5")
                .Tables(0).Rows.Add("", "", "Shelt Temp Monitoring Delay (sec)", "10")
                .Tables(0).Rows.Add("", "", "Shelt Temp Run Duration (min)", "60")


                ' Both Rn and Vn/Tn default to 100 × n, for example R7 = 700 with V7/T7 = 700. The
                ' value rows are named Vn/Tn here but Valn for S2, so any name-based lookup needs
                ' the label used by each sensor.
                .Tables(0).Rows.Add("", "", "S1 Sensor Name", "S1 Sensor")
                .Tables(0).Rows.Add("", "", "S1 Sensor R1", "100")
                .Tables(0).Rows.Add("", "", "S1 Sensor V1/T1", "100")
                .Tables(0).Rows.Add("", "", "S1 Sensor R2", "200")
                .Tables(0).Rows.Add("", "", "S1 Sensor V2/T2", "200")
                .Tables(0).Rows.Add("", "", "S1 Sensor R3", "300")
                .Tables(0).Rows.Add("", "", "S1 Sensor V3/T3", "300")
                .Tables(0).Rows.Add("", "", "S1 Sensor R4", "400")
                .Tables(0).Rows.Add("", "", "S1 Sensor V4/T4", "400")
                .Tables(0).Rows.Add("", "", "S1 Sensor R5", "500")

                .Tables(0).Rows.Add("", "", "S1 Sensor V5/T5", "500")
                .Tables(0).Rows.Add("", "", "S1 Sensor R6", "600")
                .Tables(0).Rows.Add("", "", "S1 Sensor V6/T6", "600")
                .Tables(0).Rows.Add("", "", "S1 Sensor R7", "700")
                .Tables(0).Rows.Add("", "", "S1 Sensor V7/T7", "700")
                .Tables(0).Rows.Add("", "", "S1 Sensor R8", "800")
                .Tables(0).Rows.Add("", "", "S1 Sensor V8/T8", "800")
                .Tables(0).Rows.Add("", "", "S1 Sensor R9", "900")
                .Tables(0).Rows.Add("", "", "S1 Sensor V9/T9", "900")
                .Tables(0).Rows.Add("", "", "S1 Sensor R10", "1000")
                .Tables(0).Rows.Add("", "", "S1 Sensor V10/T10", "1000")
                ' ------------------------------------------S2 sensor----------------------------------

                .Tables(0).Rows.Add("", "S2 Sensor", "S2 Sensor Selection", "Not Used")
                ' S2 repeats the S1 layout without the shelter rows: a selection row, digital
                ' input N, the threshold rows, then the name and ten R/Val pairs. The defaults are
                ' the same 100 × n values.
                .Tables(0).Rows.Add("", "", "Digital Input N Source", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input N Name", "Auxiliary  Input N")
                .Tables(0).Rows.Add("", "", "Digital Input N Polarity", "Close To Activate")
                .Tables(0).Rows.Add("", "", "Digital Input N Action", "None")
                .Tables(0).Rows.Add("", "", "Digital Input N Activation", "From Monitoring On")
                .Tables(0).Rows.Add("", "", "Digital Input N Activation Delay(Sec)", "1")

                .Tables(0).Rows.Add("", "S2 Sensor", "S2 Sensor Threshold Type", "Less Than Threshold")
                .Tables(0).Rows.Add("", "", "S2 Sensor Shutdown", "Disable")
                .Tables(0).Rows.Add("", "", "S2 Sensor Shutdown Threshold", "20")
                .Tables(0).Rows.Add("", "", "S2 Sensor Warning", "Disable")
                .Tables(0).Rows.Add("", "", "S2 Sensor Warning Threshold", "30")
                .Tables(0).Rows.Add("", "", "S2 Sensor Circuit Fault Action", "None")

                ' Here the name row follows the threshold rows directly, with no other subgroup in
                ' between, so every S2 row after the selection row belongs to S2 by position.
                .Tables(0).Rows.Add("", "", "S2 Sensor Name", "S2 Sensor")
                .Tables(0).Rows.Add("", "", "S2 Sensor R1", "100")
                .Tables(0).Rows.Add("", "", "S2 Sensor Val1", "100")
                .Tables(0).Rows.Add("", "", "S2 Sensor R2", "200")
                .Tables(0).Rows.Add("", "", "S2 Sensor Val2", "200")
                .Tables(0).Rows.Add("", "", "S2 Sensor R3", "300")
                .Tables(0).Rows.Add("", "", "S2 Sensor Val3", "300")
                .Tables(0).Rows.Add("", "", "S2 Sensor R4", "400")
                .Tables(0).Rows.Add("", "", "S2 Sensor Val4", "400")
                .Tables(0).Rows.Add("", "", "S2 Sensor R5", "500")
                .Tables(0).Rows.Add("", "", "S2 Sensor Val5", "500")
                .Tables(0).Rows.Add("", "", "S2 Sensor R6", "600")
                .Tables(0).Rows.Add("", "", "S2 Sensor Val6", "600")
                .Tables(0).Rows.Add("", "", "S2 Sensor R7", "700")
                .Tables(0).Rows.Add("", "", "S2 Sensor Val7", "700")
                .Tables(0).Rows.Add("", "", "S2 Sensor R8", "800")
                .Tables(0).Rows.Add("", "", "S2 Sensor Val8", "800")
                .Tables(0).Rows.Add("", "", "S2 Sensor R9", "900")
                .Tables(0).Rows.Add("", "", "S2 Sensor Val9", "900")
                .Tables(0).Rows.Add("", "", "S2 Sensor R10", "1000")
                .Tables(0).Rows.Add("", "", "S2 Sensor Val10", "1000")
                ' ------------------------------------------S3 sensor----------------------------------

                .Tables(0).Rows.Add("", "S3 Sensor", "S3 Sensor Selection", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input O Source", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input O Name", "Auxiliary  Input O")
                .Tables(0).Rows.Add("", "", "Digital Input O Polarity", "Close To Activate")
                .Tables(0).Rows.Add("", "", "Digital Input O Action", "None")
                .Tables(0).Rows.Add("", "", "Digital Input O Activation", "From Monitoring On")
                .Tables(0).Rows.Add("", "", "Digital Input O Activation Delay(Sec)", "1")

                ' S3's threshold rows use the subgroup label 4-20mA / 0-5V Sensor instead of
                ' repeating the sensor's own name, as S1 and S2 do.
                .Tables(0).Rows.Add("", "4-20mA / 0-5V Sensor", "S3 Sensor Threshold Type", "Less Than Threshold")
                .Tables(0).Rows.Add("", "", "S3 Sensor Shutdown", "Disable")
                .Tables(0).Rows.Add("", "", "S3 Sensor Shutdown Threshold", "20")
                .Tables(0).Rows.Add("", "", "S3 Sensor Warning", "Disable")
                .Tables(0).Rows.Add("", "", "S3 Sensor Warning Threshold", "30")
                .Tables(0).Rows.Add("", "", "S3 Sensor Circuit Fault Action", "None")

                .Tables(0).Rows.Add("", "", "S3 Sensor Name", "S3 Sensor")
                .Tables(0).Rows.Add("", "", "S3 Sensor I1/V1", "4")
                .Tables(0).Rows.Add("", "", "S3 Sensor Val1", "0")
                .Tables(0).Rows.Add("", "", "S3 Sensor I2/V2", "5")
                .Tables(0).Rows.Add("", "", "S3 Sensor Val2", "10")
                .Tables(0).Rows.Add("", "", "S3 Sensor I3/V3", "6")
                .Tables(0).Rows.Add("", "", "S3 Sensor Val3", "20")
                .Tables(0).Rows.Add("", "", "S3 Sensor I4/V4", "8")
                .Tables(0).Rows.Add("", "", "S3 Sensor Val4", "30")
                .Tables(0).Rows.Add("", "", "S3 Sensor I5/V5", "10")
                .Tables(0).Rows.Add("", "", "S3 Sensor Val5", "40")
                .Tables(0).Rows.Add("", "", "S3 Sensor I6/V6", "12")
                .Tables(0).Rows.Add("", "", "S3 Sensor Val6", "50")
                .Tables(0).Rows.Add("", "", "S3 Sensor I7/V7", "14")
                .Tables(0).Rows.Add("", "", "S3 Sensor Val7", "60")
                .Tables(0).Rows.Add("", "", "S3 Sensor I8/V8", "16")
                .Tables(0).Rows.Add("", "", "S3 Sensor Val8", "70")
                .Tables(0).Rows.Add("", "", "S3 Sensor I9/V9", "18")
                .Tables(0).Rows.Add("", "", "S3 Sensor Val9", "80")
                .Tables(0).Rows.Add("", "", "S3 Sensor I10/V10", "20")
                .Tables(0).Rows.Add("", "", "S3 Sensor Val10", "90")

                '----------------------- S4 Sensor -------------------------------
                .Tables(0).Rows.Add("", "S4 Sensor", "S4 Sensor Selection", "Not Used")
                ' S4 copies S3 row for row, with digital input P and the same I/Val defaults. Its
                ' threshold rows, however, are labelled S4 Sensor rather than with the 4-20mA /
                ' 0-5V label.
                .Tables(0).Rows.Add("", "", "Digital Input P Source", "Not Used")
                .Tables(0).Rows.Add("", "", "Digital Input P Name", "Auxiliary  Input P")
                .Tables(0).Rows.Add("", "", "Digital Input P Polarity", "Close To Activate")
                .Tables(0).Rows.Add("", "", "Digital Input P Action", "None")
                .Tables(0).Rows.Add("", "", "Digital Input P Activation", "From Monitoring On")
                .Tables(0).Rows.Add("", "", "Digital Input P Activation Delay(Sec)", "1")

                .Tables(0).Rows.Add("", "S4 Sensor", "S4 Sensor Threshold Type", "Less Than Threshold")
                .Tables(0).Rows.Add("", "", "S4 Sensor Shutdown", "Disable")
                .Tables(0).Rows.Add("", "", "S4 Sensor Shutdown Threshold", "20")
                .Tables(0).Rows.Add("", "", "S4 Sensor Warning", "Disable")
                .Tables(0).Rows.Add("", "", "S4 Sensor Warning Threshold", "30")
                .Tables(0).Rows.Add("", "", "S4 Sensor Circuit Fault Action", "None")

                .Tables(0).Rows.Add("", "", "S4 Sensor Name", "S4 Sensor")
                ' The defaults match S3 exactly, from I1 = 4 with Val1 = 0 up to I10 = 20 with
                ' Val10 = 90. Changing one sensor's defaults does not change the other's.
                .Tables(0).Rows.Add("", "", "S4 Sensor I1/V1", "4")
                .Tables(0).Rows.Add("", "", "S4 Sensor Val1", "0")
                .Tables(0).Rows.Add("", "", "S4 Sensor I2/V2", "5")
                .Tables(0).Rows.Add("", "", "S4 Sensor Val2", "10")
                .Tables(0).Rows.Add("", "", "S4 Sensor I3/V3", "6")
                .Tables(0).Rows.Add("", "", "S4 Sensor Val3", "20")
                .Tables(0).Rows.Add("", "", "S4 Sensor I4/V4", "8")
                .Tables(0).Rows.Add("", "", "S4 Sensor Val4", "30")
                .Tables(0).Rows.Add("", "", "S4 Sensor I5/V5", "10")
                .Tables(0).Rows.Add("", "", "S4 Sensor Val5", "40")
                .Tables(0).Rows.Add("", "", "S4 Sensor I6/V6", "12")
                .Tables(0).Rows.Add("", "", "S4 Sensor Val6", "50")
                .Tables(0).Rows.Add("", "", "S4 Sensor I7/V7", "14")
                .Tables(0).Rows.Add("", "", "S4 Sensor Val7", "60")
                .Tables(0).Rows.Add("", "", "S4 Sensor I8/V8", "16")
                .Tables(0).Rows.Add("", "", "S4 Sensor Val8", "70")
                .Tables(0).Rows.Add("", "", "S4 Sensor I9/V9", "18")
                .Tables(0).Rows.Add("", "", "S4 Sensor Val9", "80")
                .Tables(0).Rows.Add("", "", "S4 Sensor I10/V10", "20")
                .Tables(0).Rows.Add("", "", "S4 Sensor Val10", "90")


                ' ------------------------ Digital output A -----------------------------
                .Tables(0).Rows.Add("Outputs", "Digital Output A", "Digital Output A Source", "Disable")
                ' Digital outputs A to G each take two rows, a source defaulting to Disable and a
                ' polarity defaulting to De-energise, for fourteen rows. Only output A's source
                ' row carries the Outputs group label.
                .Tables(0).Rows.Add("", "", "Digital Output A Polarity", "De-energise")

                .Tables(0).Rows.Add("", "Digital Output B", "Digital Output B Source", "Disable")
                .Tables(0).Rows.Add("", "", "Digital Output B Polarity", "De-energise")

                .Tables(0).Rows.Add("", "Digital Output C", "Digital Output C Source", "Disable")
                .Tables(0).Rows.Add("", "", "Digital Output C Polarity", "De-energise")

                .Tables(0).Rows.Add("", "Digital Output D", "Digital Output D Source", "Disable")
                .Tables(0).Rows.Add("", "", "Digital Output D Polarity", "De-energise")

                .Tables(0).Rows.Add("", "Digital Output E", "Digital Output E Source", "Disable")
                .Tables(0).Rows.Add("", "", "Digital Output E Polarity", "De-energise")

                .Tables(0).Rows.Add("", "Digital Output F", "Digital Output F Source", "Disable")
                .Tables(0).Rows.Add("", "", "Digital Output F Polarity", "De-energise")

                .Tables(0).Rows.Add("", "Digital Output G", "Digital Output G Source", "Disable")
                .Tables(0).Rows.Add("", "", "Digital Output G Polarity", "De-energise")
                '------------------------------------------------------------------------------------
                'adding only if productproperties.pfc_relay==1
                If frmMain.ProductProperties.PFCRelays = 1 Then
                    ' When PFCRelays equals 1, two extra outputs add four rows. Any other value,
                    ' including 0, adds four Reserved rows instead, so the Timers rows that follow
                    ' start at the same index either way.
                    .Tables(0).Rows.Add("", "Digital Output PFC A", "Digital Output PFC A Source", "Disable")
                    .Tables(0).Rows.Add("", "", "Digital Output PFC A Polarity", "De-energise")
                    .Tables(0).Rows.Add("", "Digital Output PFC B", "Digital Output PFC B Source", "Disable")
                    .Tables(0).Rows.Add("", "", "Digital Output PFC B Polarity", "De-energise")
                Else
                    ' These Reserved rows leave the subgroup empty and repeat their own name as
                    ' the value. Reserved5 holds 110, and Reserved6 onward hold 0.
                    .Tables(0).Rows.Add("", "", "Reserved1", "Reserved1")
                    .Tables(0).Rows.Add("", "", "Reserved2", "Reserved2")
                    .Tables(0).Rows.Add("", "", "Reserved3", "Reserved3")
                    .Tables(0).Rows.Add("", "", "Reserved4", "Reserved4")
                End If

                ' Timer values are in seconds unless the name says otherwise. Test Mode Timer is
                ' in minutes, and Deep Sleep Mode Delay and Auto Exit Config Mode have no unit in
                ' their names.
                .Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
                .Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
                .Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "3")
                .Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "3")
                ' The nine start/stop delays run from 1 s for load transfer to 30 s for the stop
                ' action, with 10 s each for safety monitoring and additional stopping time.
                .Tables(0).Rows.Add("", "Start/Stop", "Safety Monitoring Delay (sec)", "10")
                .Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
                .Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
                .Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "3")
                .Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
                .Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
                .Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "30")
                .Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "10")
                .Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "1")
                ' General is reused as a subgroup label here, after also appearing under the first
                ' group. Subgroup text alone does not locate a row, even within the file.
                .Tables(0).Rows.Add("", "General", "Power Save Mode Delay (sec)", "30")
                .Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "3")
                .Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay", "10")
                .Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "5")
                .Tables(0).Rows.Add("", "", "Test Mode Timer (min)", "3")
                .Tables(0).Rows.Add("", "", "Auto Exit Config Mode", "10")

                '-----------------------------------------------------------------------------------------------------------
                '---------------------------------New Module Alternator Configuration -------------------------------------
                '-----------------------------------------------------------------------------------------------------------
                .Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator Present", "Yes")
                ' Min Healthy Voltage (55) and Min Healthy Frequency (45) have the same defaults
                ' as the under-voltage and under-frequency shutdown thresholds set below. Changing
                ' one default does not change the other, because each is a separate row.
                .Tables(0).Rows.Add("", "", "Number of Poles", "4")
                .Tables(0).Rows.Add("", "", "Alternator AC System", "3 Phase")
                .Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "55")
                .Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "45")
                .Tables(0).Rows.Add("", "", "Gen Phase Reversal Detection", "Disable")
                .Tables(0).Rows.Add("", "", "Gen Phase Reversal Action", "None")
                .Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
                .Tables(0).Rows.Add("", "", "Alternator Wave Detection", "Disable")
                '--------------------------------Alternator Voltage Monitoring ---------------------------------------------
                .Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Enable")
                ' Each warning limit lies inside its shutdown limit. On the low side the shutdown
                ' is 55 and the warning 90; on the high side the warning is 270 and the shutdown
                ' 280. All four switches default to Enable.
                .Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "55")
                .Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "Enable")
                .Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "90")
                .Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Enable")
                .Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "280")
                .Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "Enable")
                .Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold(volt)", "270")
                '-----------------Alternator Frequency Monitoring --------------------------------------------
                .Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Enable")
                ' The frequency limits follow the same shape as the voltage ones. On the low side
                ' the shutdown is 45 Hz and the warning 47 Hz; on the high side the warning is 52
                ' Hz and the shutdown 55 Hz.
                .Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
                .Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "Enable")
                .Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "47")
                .Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Enable")
                .Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold (Hz)", "55")
                .Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "Enable")
                .Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "52")
                '---------------------------Alternator Current monitoring --------------------------------------------
                .Tables(0).Rows.Add("", "Current monitoring", "Current Monitoring CT Ratio", "150")
                ' The CT ratio is 150, with an over-current threshold of 5 A after 1 s. Because
                ' the action defaults to None, the threshold and delay are stored but paired with
                ' no action.
                .Tables(0).Rows.Add("", "", "Over Current Action", "None")
                .Tables(0).Rows.Add("", "", "Over Current Threshold (Amp)", "5")
                .Tables(0).Rows.Add("", "", "Over Current Delay (sec)", "1")
                .Tables(0).Rows.Add("", "", "Current Monitoring CT Location", "On Alt Output Cable")
                '-------------------------Fan Current Monitoring-------------------------------------
                .Tables(0).Rows.Add("", "Fan Current Monitoring", "Current Monitoring", "Earth Current")
                ' The fan CT ratio, current delay and low-current threshold all default to 0,
                ' while the high-current threshold defaults to 1. Both current actions default to
                ' None.
                .Tables(0).Rows.Add("", "", "Fan Monitoring CT Ratio", "0")
                .Tables(0).Rows.Add("", "", "High Current Action", "None")
                .Tables(0).Rows.Add("", "", "High Current Threshold", "1")
                .Tables(0).Rows.Add("", "", "Current Delay (sec)", "0")
                .Tables(0).Rows.Add("", "", "Low Current Action", "None")
                .Tables(0).Rows.Add("", "", "Low Current Threshold", "0")
                '-------------------------------------- Alternator ExtOverload trip -------------------------------
                .Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "15")
                ' The rating is 15 kW and the overload threshold 90 %. As a worked figure, 90 % of
                ' 15 kW is 13.5 kW, but the table stores only the rating and the percentage, not
                ' their product. The unbalanced load defaults are 5 % after 1 s.
                .Tables(0).Rows.Add("", "", "Over Load Action", "None")
                .Tables(0).Rows.Add("", "", "Over Load Threshold (%)", "90")
                .Tables(0).Rows.Add("", "", "Over Load Nonitoring Delay(sec)", "1")
                .Tables(0).Rows.Add("", "", "Unbalanced Load Action", "None")
                .Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "5")
                .Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "1")
                .Tables(0).Rows.Add("", "", "Ext Overload Trip", "Enable")
                .Tables(0).Rows.Add("", "", "Ext Overload Trip Threshold", "10")

                '------------------------------------------------------------------------------------------------------------------
                '------------------------------------New Module Mains Configuration---------------------------------------------------------------------
                '------------------------------------------------------------------------------------------------------------------
                .Tables(0).Rows.Add("Mains", "Mains Configuration", "Mains Monitoring", "Enable")
                ' The Partial Healthy Detection name ends with a space, and the stored text keeps
                ' it. Mains monitoring itself defaults to Enable, while phase reversal detection
                ' defaults to Disable.
                .Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                .Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
                .Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
                .Tables(0).Rows.Add("", "", "Partial Healthy Detection ", "Disable")
                '-----------------------------Mains Under-voltage Monitoring ---------------------------------------------

                .Tables(0).Rows.Add("", "Under-voltage Monitoring", "Under-Voltage Monitoring Enable", "Enable")
                ' Each mains limit has a trip value and a return value. Here the under-voltage
                ' return, 57, sits 2 V above the trip, 55.
                .Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "55")
                .Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "57")
                '-------------------------------Mains Over-voltage Monitoring -----------------------------------------

                .Tables(0).Rows.Add("", "Over-voltage Monitoring", "Over-voltage Monitoring Enable", "Enable")
                ' For over-voltage the return, 270, sits 10 V below the trip, 280. In both voltage
                ' pairs the return lies on the side of the trip away from the fault.
                .Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
                .Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "270")
                '------------------------------Mains Under-frequency Monitoring ---------------------------------------

                .Tables(0).Rows.Add("", "Under-frequency Monitoring", "Under-frequency Monitoring Enable", "Enable")
                ' The under-frequency return, 47 Hz, lies 2 Hz above the 45 Hz trip.
                .Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "45")
                .Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "47")
                '---------------------------------Mains Over-frequency Monitoring ------------------------------------
                .Tables(0).Rows.Add("", "Over-frequency Monitoring", "Over-frequency Monitoring Enable", "Enable")
                ' The over-frequency return, 52 Hz, lies 3 Hz below the 55 Hz trip, mirroring the
                ' over-voltage pair.
                .Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "55")
                .Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "52")
                '-----------------------------------------------------------------------------------------------------------------
                '---------------------------------- ENGINE -----------------------------------------------------------------------
                '-----------------------------------------------------------------------------------------------------------------
                .Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
                ' Start Attempts is 3, and every disconnect switch defaults to Disable. LLOP
                ' Switch Transient Time is written as the fractional string 1.5. The frequency and
                ' speed disconnect points are 20 Hz and 600 RPM.
                .Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure Sensor", "Disable")
                .Tables(0).Rows.Add("", "", "Pressure Sensor Monitoring Threshold (bar)", "4")
                .Tables(0).Rows.Add("", "", "Monitor Pressure Switch Before Crank", "Disable")
                .Tables(0).Rows.Add("", "", "Monitor Pressure Sensor Before Crank", "Disable")
                .Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure Switch", "Disable")
                .Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "1.5")
                .Tables(0).Rows.Add("", "", "Crank Disconnect At Alternator Frequency (Hz)", "20")
                .Tables(0).Rows.Add("", "", "Crank Disconnect At Engine Speed (RPM)", "600")
                .Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Disable")
                .Tables(0).Rows.Add("", "", "Charging Alt Disconnect Voltage Threshold", "50")
                '-----------------------------------------------------------------------------------------------------------------------
                '------------------------Engine speed monitoring --------------------------------------------------------------------------
                '------------------------------------------------------------------------------------------------------------------------
                .Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")

                ' When MPUSupport equals 1, the teeth count row is added. Otherwise a Reserved5
                ' row takes its place but still holds 110, so the row count and stored number
                ' match in both cases and only the parameter name differs.
                If frmMain.ProductProperties.MPUSupport = 1 Then
                    .Tables(0).Rows.Add("", "", "Flywheel Teeth/W-Point Frequency", "110")
                Else
                    .Tables(0).Rows.Add("", "", "Reserved5", "110")
                End If

                ' Under-speed defaults to 1400 RPM after 3 s, and over-speed to 1600 RPM after 3
                ' s. Gross over-speed is given as a percentage, 120, rather than in RPM.
                .Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Disable")
                .Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "1400")
                .Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
                .Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
                .Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
                .Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "120")

                ' ------------------------------------------------------------------------------------------------------------------
                ' ------------------------------------ Engine Battery Monitoring
                ' ------------------------------------------------------------------------------------------------------------------
                .Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "None")
                ' The low-voltage threshold is 8 V after 30 s and the high-voltage threshold 15 V
                ' after 10 s. Both actions default to None.
                .Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "8")
                .Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
                .Tables(0).Rows.Add("", "", "High Battery Voltage Action", "None")
                .Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "15")
                .Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "10")

                ' ------------------------------------------------------------------------------------------------------------------
                ' ------------------------------------ Charging Alternator Monitoring
                ' ------------------------------------------------------------------------------------------------------------------
                .Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator Fail Action", "None")
                ' The charging alternator fail threshold is 10 V after 20 s, with the action
                ' defaulting to None.
                .Tables(0).Rows.Add("", "", "Charging Alternator Fail Threshold (volt)", "10")
                .Tables(0).Rows.Add("", "", "Charging Alternator Fail Delay (sec)", "20")

                ' ------------------------------------------------------------------------------------------------------------------
                ' ------------------------------------ PreHeat
                '  ------------------------------------------------------------------------------------------------------------------
                .Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "10")
                ' The preheat timer defaults to 10 s. The coolant temperature condition is
                ' switched off, with a 25 degC threshold kept ready.
                .Tables(0).Rows.Add("", "", "Engine Coolant Temperature", "Disable")
                .Tables(0).Rows.Add("", "", "Engine Coolant Temperature Threshold (degC)", "25")
                '--------------------------------------------------------------------------------------------------------------------
                '-----------------------------------------------------------------------------------------------------------------------
                '-----------------------------------ECU PARAMETERS ------------------------------------------------------
                '----------------------------------------------------------------------------------------------------------------------
                .Tables(0).Rows.Add("", "Engine Control Unit", "Engine Type", "None")
                ' Engine Type defaults to None. Eleven setup rows come first: type, source
                ' address, target speed 500, then eight ECU feature switches all defaulting to
                ' Disable.
                .Tables(0).Rows.Add("", "", "Source Address", "1")
                .Tables(0).Rows.Add("", "", "Target Speed", "500")
                .Tables(0).Rows.Add("", "", "Lube Oil Pressure From ECU", "Disable")
                .Tables(0).Rows.Add("", "", "Coolant Temperature From ECU", "Disable")
                .Tables(0).Rows.Add("", "", "Engine Speed From ECU", "Disable")
                .Tables(0).Rows.Add("", "", "Engine Run Hours From ECU", "Disable")
                .Tables(0).Rows.Add("", "", "Battery Voltage From ECU", "Disable")
                .Tables(0).Rows.Add("", "", "Preheat Command To ECU", "Disable")
                .Tables(0).Rows.Add("", "", "Start Command To ECU", "Disable")
                .Tables(0).Rows.Add("", "", "Stop Command To ECU", "Disable")
                ' Five alarm sources, from Communication Failure to ECU Protect, each take three
                ' rows in the same order: action, activation and activation delay. All default to
                ' None, Never and 0, which gives 5 × 3 = 15 rows.
                .Tables(0).Rows.Add("", "", "Communication Failure Action", "None")
                .Tables(0).Rows.Add("", "", "Communication Failure Activation", "Never")
                .Tables(0).Rows.Add("", "", "Communication Failure Activation Delay", "0")
                .Tables(0).Rows.Add("", "", "ECU Amber Action", "None")
                .Tables(0).Rows.Add("", "", "ECU Amber Activation", "Never")
                .Tables(0).Rows.Add("", "", "ECU Amber Activation Delay", "0")
                .Tables(0).Rows.Add("", "", "ECU Red Action", "None")
                .Tables(0).Rows.Add("", "", "ECU Red Activation", "Never")
                .Tables(0).Rows.Add("", "", "ECU Red Activation Delay", "0")
                .Tables(0).Rows.Add("", "", "ECU Malfunction Action", "None")
                .Tables(0).Rows.Add("", "", "ECU Malfunction Activation", "Never")
                .Tables(0).Rows.Add("", "", "ECU Malfunction Activation Delay", "0")
                .Tables(0).Rows.Add("", "", "ECU Protect Action", "None")
                .Tables(0).Rows.Add("", "", "ECU Protect Activation", "Never")
                .Tables(0).Rows.Add("", "", "ECU Protect Activation Delay", "0")

                ' These rows belong to the Lube Oil Pressure subgroup opened under Analog Inputs,
                ' but they come after the ECU rows. The shutdown default, 20 bar, is below the
                ' warning default, 30 bar.
                .Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Shutdown", "Disable")
                .Tables(0).Rows.Add("", "", "LOP Shutdown Threshold (bar)", "20")

                .Tables(0).Rows.Add("", "", "LOP Warning", "Disable")
                .Tables(0).Rows.Add("", "", "LOP Warning Threshold (bar)", "30")
                ' Here the shutdown threshold (27) is above the warning threshold (25), the
                ' reverse of the pressure pair just before. Both switches default to Disable.
                .Tables(0).Rows.Add("", "Engine Coolant Temp Sensor", "Engine Coolant Temp Shutdown", "Disable")
                .Tables(0).Rows.Add("", "", "Engine Coolant Temp Shutdown Threshold", "27")
                .Tables(0).Rows.Add("", "", "Engine Coolant Temp Warning", "Disable")
                .Tables(0).Rows.Add("", "", "Engine Coolant Temp Warning Threshold", "25")

                ' ------------------------------------------------------------------------------------------------------------------
                ' ------------------------------------ Maintenance -----------------------------------------------------------------
                ' ------------------------------------------------------------------------------------------------------------------
                .Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
                ' The filter alarm is due at 250 engine hours. The due date is split across
                ' separate day, month and year rows, and the alarm action defaults to
                ' Notification.
                .Tables(0).Rows.Add("", "", "Due At Engine Hours", "250")
                .Tables(0).Rows.Add("", "", "Alarm Due Day", "15")
                .Tables(0).Rows.Add("", "", "Alarm Due Month", "1")
                .Tables(0).Rows.Add("", "", "Alarm Due Year", "2020")

                'bypassing rotary actuator and searchs for next section
                'for Engine SG
                If frmMain.ProductProperties.GoverningMode = 0 Then
                    ' When GoverningMode is 0, the rotary actuator rows are replaced by 59
                    ' Reserved rows numbered 6 to 64, each holding 0. The Else branch adds 3 + 1 +
                    ' 30 + 10 + 8 + 6 + 1 = 59 rows as well, so the table length does not depend
                    ' on the governing mode.
                    .Tables(0).Rows.Add("", "", "Reserved6", "0")
                    .Tables(0).Rows.Add("", "", "Reserved7", "0")
                    .Tables(0).Rows.Add("", "", "Reserved8", "0")
                    .Tables(0).Rows.Add("", "", "Reserved9", "0")
                    .Tables(0).Rows.Add("", "", "Reserved10", "0")
                    .Tables(0).Rows.Add("", "", "Reserved11", "0")
                    .Tables(0).Rows.Add("", "", "Reserved12", "0")
                    .Tables(0).Rows.Add("", "", "Reserved13", "0")
                    .Tables(0).Rows.Add("", "", "Reserved14", "0")
                    .Tables(0).Rows.Add("", "", "Reserved15", "0")
                    .Tables(0).Rows.Add("", "", "Reserved16", "0")
                    .Tables(0).Rows.Add("", "", "Reserved17", "0")
                    .Tables(0).Rows.Add("", "", "Reserved18", "0")
                    .Tables(0).Rows.Add("", "", "Reserved19", "0")
                    .Tables(0).Rows.Add("", "", "Reserved20", "0")
                    .Tables(0).Rows.Add("", "", "Reserved21", "0")
                    .Tables(0).Rows.Add("", "", "Reserved22", "0")
                    .Tables(0).Rows.Add("", "", "Reserved23", "0")
                    .Tables(0).Rows.Add("", "", "Reserved24", "0")
                    .Tables(0).Rows.Add("", "", "Reserved25", "0")
                    .Tables(0).Rows.Add("", "", "Reserved26", "0")
                    .Tables(0).Rows.Add("", "", "Reserved27", "0")
                    .Tables(0).Rows.Add("", "", "Reserved28", "0")
                    .Tables(0).Rows.Add("", "", "Reserved29", "0")
                    .Tables(0).Rows.Add("", "", "Reserved30", "0")
                    .Tables(0).Rows.Add("", "", "Reserved31", "0")
                    .Tables(0).Rows.Add("", "", "Reserved32", "0")
                    .Tables(0).Rows.Add("", "", "Reserved33", "0")
                    .Tables(0).Rows.Add("", "", "Reserved34", "0")
                    .Tables(0).Rows.Add("", "", "Reserved35", "0")
                    .Tables(0).Rows.Add("", "", "Reserved36", "0")
                    .Tables(0).Rows.Add("", "", "Reserved37", "0")
                    .Tables(0).Rows.Add("", "", "Reserved38", "0")
                    .Tables(0).Rows.Add("", "", "Reserved39", "0")
                    .Tables(0).Rows.Add("", "", "Reserved40", "0")
                    .Tables(0).Rows.Add("", "", "Reserved41", "0")
                    .Tables(0).Rows.Add("", "", "Reserved42", "0")
                    .Tables(0).Rows.Add("", "", "Reserved43", "0")
                    .Tables(0).Rows.Add("", "", "Reserved44", "0")
                    .Tables(0).Rows.Add("", "", "Reserved45", "0")
                    .Tables(0).Rows.Add("", "", "Reserved46", "0")
                    .Tables(0).Rows.Add("", "", "Reserved47", "0")
                    .Tables(0).Rows.Add("", "", "Reserved48", "0")
                    .Tables(0).Rows.Add("", "", "Reserved49", "0")
                    .Tables(0).Rows.Add("", "", "Reserved50", "0")
                    .Tables(0).Rows.Add("", "", "Reserved51", "0")
                    .Tables(0).Rows.Add("", "", "Reserved52", "0")
                    .Tables(0).Rows.Add("", "", "Reserved53", "0")
                    .Tables(0).Rows.Add("", "", "Reserved54", "0")
                    .Tables(0).Rows.Add("", "", "Reserved55", "0")
                    .Tables(0).Rows.Add("", "", "Reserved56", "0")
                    .Tables(0).Rows.Add("", "", "Reserved57", "0")
                    .Tables(0).Rows.Add("", "", "Reserved58", "0")
                    .Tables(0).Rows.Add("", "", "Reserved59", "0")
                    .Tables(0).Rows.Add("", "", "Reserved60", "0")
                    .Tables(0).Rows.Add("", "", "Reserved61", "0")
                    .Tables(0).Rows.Add("", "", "Reserved62", "0")
                    .Tables(0).Rows.Add("", "", "Reserved63", "0")
                    .Tables(0).Rows.Add("", "", "Reserved64", "0")
                Else
                    '  ------------------------------------------------------------------------------------------------------------------
                    '  --------------------- ----------- Rotary  Actuator-- Parameters ---------------------------------------------
                    '  ------------------------------------------------------------------------------------------------------------------
                    .Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "As Start/Stop Device")
                    ' Any GoverningMode other than 0 starts the Rotary Actuator group here. A
                    ' value of 1, or any value except 2, still takes this path but fills the
                    ' middle section with Reserved rows.
                    .Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                    .Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Anti Clockwise")
                    ' ------------------------------------------------------------------------------------------------------------------
                    ' ------------------------------------ Generator eGOV Configuration -----------------------------------------------
                    ' ------------------------------------------------------------------------------------------------------------------
                    .Tables(0).Rows.Add("", "", "Governing Mode", "Fixed Speed")
                    If frmMain.ProductProperties.GoverningMode = 2 Then
                        ' There are eight Econoseek rows followed by eleven RPM/load pairs, 8 + 22
                        ' = 30 rows. That matches the 30 Reserved rows, numbered 65 to 94, in the
                        ' Else branch.
                        .Tables(0).Rows.Add("", "Econoseek", "RPM Recovery", "1500")
                        .Tables(0).Rows.Add("", "", "Low Voltage Recovery", "300")
                        .Tables(0).Rows.Add("", "", "Low Load Limit Entry", "100")
                        .Tables(0).Rows.Add("", "", "Low Load Limit Exit", "100")
                        .Tables(0).Rows.Add("", "", "Recovery Time", "10")
                        .Tables(0).Rows.Add("", "", "Voltage Low Saturation", "300")
                        .Tables(0).Rows.Add("", "", "RPM Stepup Rate", "10")
                        .Tables(0).Rows.Add("", "", "RPM Stepdown Rate", "10")

                        ' Several RPM and load strings carry a leading or trailing space, for
                        ' example "1500 " and " 10", and are stored that way. Exact comparisons
                        ' against them must include the spaces. Pairs 1 to 9 default to 1500 with
                        ' load 10, then pair 10 is 1450 with 95 and pair 11 is 1500 with 100.
                        .Tables(0).Rows.Add("", "RPM-load Table", "RPM R1", "1500 ")
                        .Tables(0).Rows.Add("", "", "Load L1", " 10")
                        .Tables(0).Rows.Add("", "", "RPM R2", " 1500")
                        .Tables(0).Rows.Add("", "", "Load L2", "10 ")
                        .Tables(0).Rows.Add("", "", "RPM R3", " 1500")
                        .Tables(0).Rows.Add("", "", "Load L3", "10 ")
                        .Tables(0).Rows.Add("", "", "RPM R4", " 1500")
                        .Tables(0).Rows.Add("", "", "Load L4", "10 ")
                        .Tables(0).Rows.Add("", "", "RPM R5", "1500 ")
                        .Tables(0).Rows.Add("", "", "Load L5", " 10")
                        .Tables(0).Rows.Add("", "", "RPM R6", "1500 ")
                        .Tables(0).Rows.Add("", "", "Load L6", "10 ")
                        .Tables(0).Rows.Add("", "", "RPM R7", "1500 ")
                        .Tables(0).Rows.Add("", "", "Load L7", "10 ")
                        .Tables(0).Rows.Add("", "", "RPM R8", " 1500")
                        .Tables(0).Rows.Add("", "", "Load L8", "10 ")
                        .Tables(0).Rows.Add("", "", "RPM R9", " 1500")
                        .Tables(0).Rows.Add("", "", "Load L9", " 10")
                        .Tables(0).Rows.Add("", "", "RPM R10", " 1450")
                        .Tables(0).Rows.Add("", "", "Load L10", " 95")
                        .Tables(0).Rows.Add("", "", "RPM R11", " 1500")
                        .Tables(0).Rows.Add("", "", "Load L11", " 100")
                    Else
                        ' Thirty Reserved rows, numbered 65 to 94, each holding 0, stand in for
                        ' the Econoseek and RPM-load rows. This keeps the Generator EGov rows
                        ' below at the same index for every GoverningMode other than 0.
                        .Tables(0).Rows.Add("", "", "Reserved65", "0")
                        .Tables(0).Rows.Add("", "", "Reserved66", "0")
                        .Tables(0).Rows.Add("", "", "Reserved67", "0")
                        .Tables(0).Rows.Add("", "", "Reserved68", "0")
                        .Tables(0).Rows.Add("", "", "Reserved69", "0")
                        .Tables(0).Rows.Add("", "", "Reserved70", "0")
                        .Tables(0).Rows.Add("", "", "Reserved71", "0")
                        .Tables(0).Rows.Add("", "", "Reserved72", "0")
                        .Tables(0).Rows.Add("", "", "Reserved73", "0")
                        .Tables(0).Rows.Add("", "", "Reserved74", "0")
                        .Tables(0).Rows.Add("", "", "Reserved75", "0")
                        .Tables(0).Rows.Add("", "", "Reserved76", "0")
                        .Tables(0).Rows.Add("", "", "Reserved77", "0")
                        .Tables(0).Rows.Add("", "", "Reserved78", "0")
                        .Tables(0).Rows.Add("", "", "Reserved79", "0")
                        .Tables(0).Rows.Add("", "", "Reserved80", "0")
                        .Tables(0).Rows.Add("", "", "Reserved81", "0")
                        .Tables(0).Rows.Add("", "", "Reserved82", "0")
                        .Tables(0).Rows.Add("", "", "Reserved83", "0")
                        .Tables(0).Rows.Add("", "", "Reserved84", "0")
                        .Tables(0).Rows.Add("", "", "Reserved85", "0")
                        .Tables(0).Rows.Add("", "", "Reserved86", "0")
                        .Tables(0).Rows.Add("", "", "Reserved87", "0")
                        .Tables(0).Rows.Add("", "", "Reserved88", "0")
                        .Tables(0).Rows.Add("", "", "Reserved89", "0")
                        .Tables(0).Rows.Add("", "", "Reserved90", "0")
                        .Tables(0).Rows.Add("", "", "Reserved91", "0")
                        .Tables(0).Rows.Add("", "", "Reserved92", "0")
                        .Tables(0).Rows.Add("", "", "Reserved93", "0")
                        .Tables(0).Rows.Add("", "", "Reserved94", "0")
                    End If

                    ' The Set Speed Selection text names 0 % droop, matching Gen Droop % = 0. The
                    ' target speed of 500 equals the ECU Target Speed default, and every gain,
                    ' offset and factor defaults to 0.
                    .Tables(0).Rows.Add("", "Generator EGov Config", "Set Speed Selection", "Fixed Speed (0 % Droop)")
                    .Tables(0).Rows.Add("", "", "Gen Droop %", "0")
                    .Tables(0).Rows.Add("", "", "Gen EGov Target Speed", "500")
                    .Tables(0).Rows.Add("", "", "Gen EGov Proportional Gain", "0")
                    .Tables(0).Rows.Add("", "", "Gen EGov Integral Gain", "0")
                    .Tables(0).Rows.Add("", "", "Gen EGov Derivative Gain", "0")
                    .Tables(0).Rows.Add("", "", "Gen EGov Friction Setoff", "0")
                    .Tables(0).Rows.Add("", "", "Gen EGov Gain schedule trigger (%)", "0")
                    .Tables(0).Rows.Add("", "", "Gen EGov Loading Factor", "0")
                    .Tables(0).Rows.Add("", "", "Gen EGov Unloading Factor", "0")
                    ' ------------------------------------------------------------------------------------------------------------------
                    ' ------------------------------------ Engine eGov Configuration ------------------------------------------------
                    ' ------------------------------------------------------------------------------------------------------------------
                    .Tables(0).Rows.Add("", "Engine EGov Configuration", "Engine EGov Target Speed", "500")
                    ' The engine governor takes eight rows that mirror the generator governor rows
                    ' minus the selection and droop rows. Again the target speed is 500 and
                    ' everything else is 0.
                    .Tables(0).Rows.Add("", "", "Engine EGov Proportional Gain", "0")
                    .Tables(0).Rows.Add("", "", "Engine EGov Integral Gain", "0")
                    .Tables(0).Rows.Add("", "", "Engine EGov Derivative Gain", "0")
                    .Tables(0).Rows.Add("", "", "Engine EGov Friction Setoff", "0")
                    .Tables(0).Rows.Add("", "", "Engine EGov Gain schedule trigger (%)", "0")
                    .Tables(0).Rows.Add("", "", "Engine EGov Loading Factor", "0")
                    .Tables(0).Rows.Add("", "", "Engine EGov Unloading Factor", "0")

                    ' ------------------------------------------------------------------------------------------------
                    ' ------------------------------------ Engine Start Strategy ------------------------------------
                    ' ------------------------------------------------------------------------------------------------
                    .Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                    ' Cranking Steps is 50, followed by an initial low speed of 1100 held for 2, a
                    ' PID trigger speed of 100, and ramp-up and PID-on times of 3 each. The names
                    ' give no units for these values.
                    .Tables(0).Rows.Add("", "", "Initial Low Speed Delay", "2")
                    .Tables(0).Rows.Add("", "", "Initial Low Speed", "1100")
                    .Tables(0).Rows.Add("", "", "PID Trigger Speed", "100")
                    .Tables(0).Rows.Add("", "", "Ramp Up Time", "3")
                    .Tables(0).Rows.Add("", "", "PID On Time", "3")
                    ' ----------------------------------------------------------------------------------------------
                    ' ------------------------------------ Start / Stop Device Config
                    ' ------------------------------------------------------------------------------------------
                    .Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
                End If




            End With
        Catch ex As Exception
            ' The exception object is neither used nor rethrown, so False is the only signal. The
            ' caller cannot tell which row or which cause stopped the fill.
            Return False

        End Try
        ' This line is reached only when every Rows.Add in the With block has completed, including
        ' whichever conditional branches ran.
        Return True
    End Function

End Module
