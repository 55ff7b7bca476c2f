' Fills the first table of frmMain.DataSet_string with this controller's default configuration,
' one row per setting. Each row holds a group label, a subgroup label, the setting's name and its
' default value as text. The single function runs top to bottom, appending rows in a fixed order.
' It reads three fields of frmMain.ProductProperties (PFCRelays, MPUSupport, GoverningMode) to
' choose between named rows and placeholder rows, and every such choice adds the same number of
' rows on both sides. As a result, the total row count and each row's position never depend on
' those properties. Success returns True; any exception returns False and leaves the rows already
' added in the table.
Imports SmartConfig.frmMain

Partial Module M_GC2X__R4

    ''' <summary>
    ''' Returns True once the last row has been added. The table is not cleared first, so a caller
    ''' that wants a single set of defaults must pass in an empty table, and a second call appends
    ''' another full set with duplicate names. Every Rows.Add call passes four values, so the table
    ''' needs at least four columns; with fewer, DataRowCollection.Add throws ArgumentException,
    ''' which the catch below turns into False.
    ''' </summary>
    Public Function InitialiseDataTable_GC2X_R4() As Boolean
        ' All the adds share one Try. A failure at any row, such as DataSet_string holding no
        ' table at index 0 or a null reference, ends the sequence at that row. Rows.Add puts each
        ' row into the table immediately and nothing here removes them, so the rows added before
        ' the failure remain and the caller gets a partly filled table along with False.
        Try
            ' The row layout is positional. Column one is filled only on the first row of a
            ' top-level group, and column two only on the first row of a subgroup; the rows that
            ' follow in the same block pass empty strings in both. Here "Module" and "General"
            ' open the first block, and the profile name defaults to "Profile 1".
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' Switches and modes are passed as the words shown ("Manual", "Disable", "English"),
            ' not as flags or list indexes. Any comparison against these defaults therefore sees
            ' exactly these strings, with their spelling and case.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Manual")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-Clear Warning Alarm", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")

            ' Numbers are passed as strings too: Contrast is "50", not the integer 50. Any
            ' conversion to a number happens wherever the value is read, not here.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Contrast", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Disable")

            ' The slave ID (2), baud rate (9600) and parity rows are added even though the
            ' communication mode defaults to "None". The row count therefore stays the same
            ' whatever mode is later chosen.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Modbus Slave ID", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Modbus Baudrate", "9600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity", "None")

            ' Site battery monitoring is the one block in this group that is enabled by default.
            ' Its voltage threshold is written with a decimal point ("60.0"), while its delay (20)
            ' and genset run duration (270) are whole numbers.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Site Battery Monitoring", "Battery Monitoring", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Voltage Threshold", "60.0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Battery Monitoring Delay", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Run Duration", "270")

            ' Cyclic mode defaults to off, with equal off and on times of 15 each, so switching it
            ' on without editing the times gives a symmetric cycle.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Time", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Time", "15")

            ' Each auto-exercise event takes six rows in the same order: enable, occurrence, day,
            ' start time, duration and load transfer. The start time is written as four digits
            ' ("1200"), while Night Mode below writes its start time with a colon ("9:59"); both
            ' are passed exactly as shown.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 1 Auto Exercise", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Event Occurance", "Daily")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Event Day", "Runs Everyday")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Start Time", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Duration", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Load Transfer", "Disable")

            ' Event 2 repeats the subgroup label on its first row, so both event blocks open with
            ' "Auto Exercise" in column two. Its six rows mirror Event 1 in order and default
            ' values.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 2 Auto Exercise", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Event Occurance", "Daily")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Event Day", "Runs Everyday")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Start Time", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Duration", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Load Transfer", "Disable")

            ' Night mode is off by default, with a start time of "9:59" and an off duration of 10.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Night Mode", "Night Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Night Mode Start Time", "9:59")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Night Mode Off Duration", "10")

            frmMain.DataSet_string.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")

            ' Same six-row layout and defaults as input A, with the letter B in the names.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Digital Input B Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Digital Input C Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Activation Delay (Sec)", "1")

            ' Input D follows the same pattern; only the letter in the names and in the default
            ' name changes from block to block.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Digital Input D Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Digital Input E Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Digital Input F Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Digital Input G Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")

            ' Input H keeps the six-row pattern. Renumbering or inserting an input here shifts the
            ' index of every row below it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Digital Input H Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input I", "Digital Input I Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay (Sec)", "1")

            ' Each analog input opens with a sensor selection row, followed by a full digital
            ' input block (J here). The selection and the input source both default to "Not Used".
            ' The alarm settings for the analog input come only after the digital input rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("Analog Inputs", "Analog Input 1", "LOP Resistive Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input J Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input J Name", "Auxiliary Input J")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input J Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input J Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input J Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input J Activation Delay(Sec)", "1")

            ' The lube oil pressure block has a shutdown threshold of 20 and a warning threshold
            ' of 30 (the labels give bar), and both are disabled. With these defaults the shutdown
            ' level sits below the warning level.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown Threshold (bar)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning Threshold (bar)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Circuit Fault Action", "None")
            ' The resistive curve is ten R/Val pairs that alternate row by row. R runs 10 to 100
            ' in steps of 10, and each Val equals its R. Pair n sits at offsets 2n−2 and 2n−1
            ' after the fault-action row; for example, R3 is the fifth row of the curve and Val3
            ' the sixth.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R2", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val2", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R3", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val3", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R4", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val4", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R5", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val5", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R6", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val6", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R7", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val7", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R8", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val8", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R9", "90")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val9", "90")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R10", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val10", "100")

            ' Analog input 2 repeats the analog pattern: a fuel sensor selection row, then the
            ' seven rows of Digital Input K, before the fuel level settings.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2", "Fuel Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input K Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input K Name", "Auxiliary  Input K")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input K Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input K Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input K Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input K Activation Delay (Sec)", "1")
            ' The fuel level notification threshold of 12% sits 2 points above the shutdown
            ' threshold of 10%, and both are disabled. The fuel theft alarm is enabled at 50 %/Hr,
            ' and the tank capacity defaults to 100 litres.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "Low Fuel Level Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Notification", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Notification threshold (%)", "12")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Circuit Fault Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' The fuel curve alternates R and L rows over ten pairs. R runs 100 to 1000 in steps
            ' of 100 and L runs 10 to 100 in steps of 10, so each L is its R divided by ten; for
            ' example, R4 400 pairs with L4 40.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R1", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R2", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L2", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R3", "300")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L3", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R4", "400")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L4", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R5", "500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L5", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R6", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L6", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R7", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L7", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R8", "800")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L8", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R9", "900")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L9", "90")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L10", "100")

            ' Analog input 3 follows the same order: engine temperature sensor selection, then the
            ' seven rows of Digital Input L, then the temperature alarm and curve rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "Engine Temp Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input L Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input L Name", "Auxiliary  Input L")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input L Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input L Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input L Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input L Activation Delay (Sec)", "1")
            ' The engine temperature shutdown threshold of 27 sits above the warning threshold of
            ' 25, the opposite order from the oil pressure block (shutdown 20 below warning 30).
            ' Both are disabled by default.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temperature Sensor", "Engine Temp Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Shutdown Threshold", "27")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Warning", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Warning Threshold", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Fault Action", "None")
            ' In the temperature curve, R rises by 400 per point (R_n = 400n) while T falls by 10
            ' per point (T_n = 95 − 10n). For example, R6 is 2400 and T6 is 95 − 60 = 35. T10 is
            ' "-5", the only negative default in the file, passed with its minus sign.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R1", "400")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T1", "85")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R2", "800")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T2", "75")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R3", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T3", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R4", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T4", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R5", "2000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T5", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R6", "2400")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T6", "35")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R7", "2800")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T7", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R8", "3200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T8", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R9", "3600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R10", "4000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T10", "-5")

            ' The S1 sensor opens with its selection row and the seven rows of Digital Input M.
            ' Its threshold type, shutdown (20), warning (30) and circuit-fault rows then follow,
            ' with "S1 Sensor" repeated in column two on the threshold type row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S1 Sensor", "S1 Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input M Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input M Name", "Auxiliary  Input M")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input M Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input M Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input M Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input M Activation Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S1 Sensor", "S1 Sensor Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Shutdown Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Warning", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Warning Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Circuit Fault Action", "None")

            ' The four shelter temperature rows (threshold 60, hysteresis 5, monitoring delay 10
            ' s, run duration 60 min) sit between the S1 alarm rows and the S1 name and curve
            ' rows. Moving them changes the index of every row after them.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Shelter Temperature Sensor", "Shelt Temp Threhold", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shelt Temp Hysteresis", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shelt Temp Monitoring Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shelt Temp Run Duration (min)", "60")

            ' The S1 sensor name defaults to "S1 Sensor". The ten R and V/T pairs that follow both
            ' run 100 to 1000 in steps of 100, so every default pair has equal numbers (R5 500,
            ' V5/T5 500).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Name", "S1 Sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R1", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V1/T1", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R2", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V2/T2", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R3", "300")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V3/T3", "300")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R4", "400")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V4/T4", "400")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R5", "500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V5/T5", "500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R6", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V6/T6", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R7", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V7/T7", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R8", "800")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V8/T8", "800")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R9", "900")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V9/T9", "900")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V10/T10", "1000")

            ' S2 uses the S1 layout without the shelter rows: selection, the seven rows of Digital
            ' Input N, then threshold type, alarms, fault action and name directly after one
            ' another. None of these later rows repeats the subgroup label.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S2 Sensor", "S2 Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input N Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input N Name", "Auxiliary  Input N")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input N Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input N Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input N Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input N Activation Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Shutdown Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Warning", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Warning Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Circuit Fault Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Name", "S2 Sensor")
            ' The S2 curve labels its second column "Val" rather than S1's "V/T". The defaults are
            ' the same: both columns run 100 to 1000 in steps of 100.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R1", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val1", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R2", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val2", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R3", "300")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val3", "300")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R4", "400")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val4", "400")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R5", "500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val5", "500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R6", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val6", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R7", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val7", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R8", "800")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val8", "800")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R9", "900")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val9", "900")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val10", "1000")

            ' S3 puts the label "4-20mA / 0-5V Sensor" in column two of its threshold type row
            ' rather than on the selection row. Its alarm defaults (shutdown 20, warning 30,
            ' less-than threshold) match S1 and S2.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S3 Sensor", "S3 Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input O Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input O Name", "Auxiliary  Input O")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input O Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input O Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input O Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input O Activation Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "4-20mA / 0-5V Sensor", "S3 Sensor Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Shutdown Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Warning", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Warning Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Circuit Fault Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Name", "S3 Sensor")
            ' The S3 curve maps an input of 4 to 0 and an input of 20 to 90. The I/V column rises
            ' by 1 for the first two steps (4, 5, 6) and by 2 after that (8 to 20), while Val
            ' rises evenly by 10.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I1/V1", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I2/V2", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val2", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I3/V3", "6")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val3", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I4/V4", "8")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val4", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I5/V5", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val5", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I6/V6", "12")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val6", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I7/V7", "14")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val7", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I8/V8", "16")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val8", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I9/V9", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val9", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I10/V10", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val10", "90")

            ' S4 repeats S3's rows and defaults, with Digital Input P as its embedded input. Its
            ' threshold type row leaves column two empty.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S4 Sensor", "S4 Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input P Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input P Name", "Auxiliary  Input P")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input P Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input P Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input P Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input P Activation Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Shutdown Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Warning", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Warning Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Circuit Fault Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Name", "S4 Sensor")
            ' The S4 curve has the same ten pairs as S3: from 4 to 0 up to 20 to 90.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I1/V1", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I2/V2", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val2", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I3/V3", "6")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val3", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I4/V4", "8")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val4", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I5/V5", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val5", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I6/V6", "12")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val6", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I7/V7", "14")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val7", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I8/V8", "16")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val8", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I9/V9", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val9", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I10/V10", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val10", "90")

            ' Outputs A to G take two rows each (14 rows): a source row defaulting to "Disable"
            ' and a polarity row defaulting to "De-energise". Each source row carries the output's
            ' subgroup label.
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Digital Output A Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output A Polarity", "De-energise")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Digital Output B Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output B Polarity", "De-energise")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Digital Output C Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output C Polarity", "De-energise")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Digital Output D Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output D Polarity", "De-energise")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Digital Output E Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output E Polarity", "De-energise")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Digital Output F Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output F Polarity", "De-energise")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output G", "Digital Output G Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output G Polarity", "De-energise")

            ' Only a PFCRelays value of exactly 1 adds the named PFC output rows; 0, 2 or any
            ' other value takes the Else branch. Both branches add four rows, so the Timers group
            ' below starts at the same index either way.
            If frmMain.ProductProperties.PFCRelays = 1 Then
                ' The two PFC outputs follow the same two-row source and polarity pattern, with
                ' the same defaults, as outputs A to G.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output PFC A", "Digital Output PFC A Source", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output PFC A Polarity", "De-energise")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output PFC B", "Digital Output PFC B Source", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output PFC B Polarity", "De-energise")
            Else
                ' Each placeholder row leaves both labels empty and uses its own name as its
                ' value. Reserved numbering continues through the file (1–4, then 5, 6–64 and
                ' 65–94), so within one call no placeholder name appears twice.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved1", "Reserved1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved2", "Reserved2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved3", "Reserved3")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved4", "Reserved4")
            End If

            ' The Timers group opens with cranking: crank hold and crank rest default to 5 s each,
            ' and the manual and auto start delays to 3 s each.
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "3")

            ' The start/stop timers default to whole seconds, from a load transfer delay of 1 s up
            ' to a stop action time of 30 s.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Start/Stop", "Safety Monitoring Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "1")

            ' "General" appears in column two three times in this file (under Module, Timers and
            ' Rotary Actuator). A subgroup label alone therefore cannot identify a block; the
            ' column-one group label placed above it is also needed.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Test Mode Timer (min)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Exit Config Mode", "10")

            ' Alternator defaults: alternator present, 4 poles, 3-phase, minimum healthy voltage
            ' 55 and frequency 45. Phase reversal detection, auto load transfer and wave detection
            ' are all disabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator Present", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator AC System", "3 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Phase Reversal Detection", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Wave Detection", "Disable")

            ' All four voltage checks are enabled, and the defaults are ordered 55 < 90 < 270 <
            ' 280. Each warning level therefore lies inside the band bounded by its shutdown
            ' level: under-voltage warning 90 above shutdown 55, over-voltage warning 270 below
            ' shutdown 280.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "90")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "280")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold(volt)", "270")

            ' The frequency defaults follow the same nesting as voltage: 45 < 47 < 52 < 55, with
            ' each warning threshold on the inner side of its shutdown threshold. All four are
            ' enabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "47")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold (Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "52")

            ' Generator current monitoring defaults to a CT ratio of 150, an over-current
            ' threshold of 5 A after a 1 s delay, and action "None", with the CT placed "On Alt
            ' Output Cable".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "Current Monitoring CT Ratio", "150")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Threshold (Amp)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Delay (sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Current Monitoring CT Location", "On Alt Output Cable")

            ' Fan current monitoring defaults to "Earth Current" with a CT ratio of 0, a delay of
            ' 0 and thresholds of 1 (high) and 0 (low). Both actions are "None".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fan Current Monitoring", "Current Monitoring", "Earth Current")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Monitoring CT Ratio", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Current Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Current Threshold", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Current Delay (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Current Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Current Threshold", "0")

            ' Load monitoring uses a 15 kW rating, an overload threshold of 90% and an unbalance
            ' threshold of 5%, each after a 1 s delay and each with action "None". The external
            ' overload trip is enabled at 10.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Load Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Load Threshold (%)", "90")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Load Nonitoring Delay(sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ext Overload Trip", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ext Overload Trip Threshold", "10")

            ' The Mains group is enabled and 3-phase by default. Phase reversal and
            ' partial-healthy detection are off. The partial-healthy setting's name ends with a
            ' trailing space, passed as written.
            frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Configuration", "Mains Monitoring", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Partial Healthy Detection ", "Disable")

            ' Each mains trip has a return value on the healthy side of it: under-voltage trips at
            ' 55 and returns at 57, over-voltage trips at 280 and returns at 270. The frequency
            ' pairs below follow the same pattern (45/47 and 55/52), matching the generator
            ' shutdown levels above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Under-Voltage Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "57")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Over-voltage Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "270")

            ' The under-frequency return of 47 lies 2 Hz above the trip of 45.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Under-frequency Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "47")

            ' The over-frequency return of 52 lies 3 Hz below the trip of 55.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Over-frequency Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "52")

            ' The Engine group starts with 3 start attempts. The crank disconnect defaults of 20
            ' Hz and 600 RPM agree under the usual speed relation of 120 × f / poles with the 4
            ' poles set above: 120 × 20 / 4 = 600.
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure Sensor", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Sensor Monitoring Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Monitor Pressure Switch Before Crank", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Monitor Pressure Sensor Before Crank", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure Switch", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "1.5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect At Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect At Engine Speed (RPM)", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Disconnect Voltage Threshold", "50")


            ' Engine speed defaults to being sensed from alternator frequency, so the next row's
            ' tooth count is not in use until the source is changed.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' Only an MPUSupport value of exactly 1 gives the named flywheel row. Otherwise a
            ' single "Reserved5" row takes its place with the same value, "110", unlike the other
            ' placeholders, whose value is their own name or "0". One row is added either way.
            If frmMain.ProductProperties.MPUSupport = 1 Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth/W-Point Frequency", "110")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved5", "110")
            End If
            ' Under-speed shutdown is disabled, with a threshold of 1400 RPM after 3 s. Over-speed
            ' is 1600 RPM after 3 s, and gross over-speed is 120 (a percentage, per its label).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "1400")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "120")

            ' The battery voltage limits default to low 8 V after 30 s and high 15 V after 10 s,
            ' both with action "None".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "8")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "10")

            ' A charging alternator failure is judged at 10 V after a 20 s delay, with action
            ' "None".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator Fail Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Delay (sec)", "20")

            ' Preheat runs for 10 s. Its engine temperature condition is disabled, with a
            ' threshold of 25 degC.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Threshold (degC)", "25")

            ' The filter maintenance alarm defaults to a notification, due at 250 engine hours.
            ' Its due date is split into separate day, month and year rows (day 15, month 1).
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "250")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "2020")

            ' A GoverningMode of 0 adds 59 placeholders (Reserved6 to Reserved64); any other value
            ' takes the actuator branch, which also adds 59 rows: 4 + 30 + 10 + 8 + 6 + 1. These
            ' are the last rows added, so the table ends at the same length in both cases.
            If frmMain.ProductProperties.GoverningMode = 0 Then
                ' These placeholders have the value "0" rather than their own name, unlike
                ' Reserved1 to Reserved4.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved6", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved7", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved8", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved9", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved10", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved11", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved12", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved13", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved14", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved15", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved16", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved17", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved18", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved19", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved20", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved21", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved22", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved23", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved24", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved25", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved26", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved27", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved28", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved29", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved30", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved31", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved32", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved33", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved34", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved35", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved36", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved37", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved38", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved39", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved40", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved41", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved42", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved43", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved44", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved45", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved46", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved47", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved48", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved49", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved50", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved51", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved52", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved53", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved54", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved55", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved56", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved57", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved58", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved59", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved60", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved61", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved62", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved63", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved64", "0")
            Else
                ' The actuator branch opens a new top-level group with a four-row "General"
                ' subgroup. The "Governing Mode" row defaults to "Fixed Speed" whichever non-zero
                ' GoverningMode chose this branch: the property decides which rows exist, not this
                ' default.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "As Start/Stop Device")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Anti Clockwise")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Governing Mode", "Fixed Speed")

                ' Only a GoverningMode of exactly 2 adds the Econoseek rows and the RPM-load table
                ' (8 + 22 = 30 rows). A value of 1 or any other non-zero value adds Reserved65 to
                ' Reserved94 (30 rows), so the EGov rows that follow keep the same positions.
                If frmMain.ProductProperties.GoverningMode = 2 Then
                    ' The Econoseek defaults pair a recovery speed of 1500 with low-voltage
                    ' recovery and saturation values of 300 each. Entry and exit limits are both
                    ' 100, the recovery time is 10, and the step-up and step-down rates are 10
                    ' each.
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "Econoseek", "RPM Recovery", "1500")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Voltage Recovery", "300")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Load Limit Entry", "100")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Load Limit Exit", "100")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Recovery Time", "10")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Voltage Low Saturation", "300")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM Stepup Rate", "10")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM Stepdown Rate", "10")

                    ' The RPM-load table has 11 alternating RPM/Load pairs. R1 to R9 are 1500 at
                    ' load 10, R10 is 1450 at load 95 and R11 is 1500 at load 100. Several values
                    ' carry a leading or trailing space ("1500 ", " 10"), passed as written, so
                    ' any numeric reading of them sees that padding.
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "RPM-load Table", "RPM R1", "1500 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L1", " 10")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R2", " 1500")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L2", "10 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R3", " 1500")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L3", "10 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R4", " 1500")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L4", "10 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R5", "1500 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L5", " 10")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R6", "1500 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L6", "10 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R7", "1500 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L7", "10 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R8", " 1500")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L8", "10 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R9", " 1500")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L9", " 10")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R10", " 1450")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L10", " 95")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R11", " 1500")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L11", " 100")
                Else
                    ' These 30 placeholders continue the numbering after Reserved64 and match the
                    ' Econoseek branch's 30 rows one for one.
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved65", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved66", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved67", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved68", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved69", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved70", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved71", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved72", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved73", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved74", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved75", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved76", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved77", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved78", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved79", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved80", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved81", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved82", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved83", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved84", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved85", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved86", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved87", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved88", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved89", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved90", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved91", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved92", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved93", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved94", "0")
                End If

                ' The generator EGov block has ten rows. Set speed "Fixed Speed (0 % Droop)"
                ' agrees with Gen Droop % "0", the target speed defaults to 500, and every gain,
                ' offset and factor defaults to 0.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Generator EGov Config", "Set Speed Selection", "Fixed Speed (0 % Droop)")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Droop %", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen EGov Target Speed", "500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen EGov Proportional Gain", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen EGov Integral Gain", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen EGov Derivative Gain", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen EGov Friction Setoff", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen EGov Gain schedule trigger (%)", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen EGov Loading Factor", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen EGov Unloading Factor", "0")

                ' The engine EGov block mirrors the generator one without the set-speed and droop
                ' rows: eight rows, target speed 500, everything else 0.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Engine EGov Target Speed", "500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine EGov Proportional Gain", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine EGov Integral Gain", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine EGov Derivative Gain", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine EGov Friction Setoff", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine EGov Gain schedule trigger (%)", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine EGov Loading Factor", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine EGov Unloading Factor", "0")

                ' Start strategy defaults: 50 cranking steps, an initial low speed of 1100 held
                ' for 2, a PID trigger speed of 100, a ramp-up time of 3 and a PID on time of 3.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low Speed Delay", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low Speed", "1100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID Trigger Speed", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "3")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "3")

                ' This single row closes the 59-row actuator branch, so it must stay inside the
                ' Else block if the counts are to keep matching the 59 placeholders above.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If


            ' Reached only after every Rows.Add above has run without throwing, whichever branches
            ' were taken.
            Return True
        Catch ex As Exception
            ' The exception object is not used, so the caller learns only that something failed,
            ' not which row failed or why. Rows added before the failure stay in the table.
            Return False
        End Try
    End Function
End Module
