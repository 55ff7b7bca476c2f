' Fills the first table of frmMain.DataSet_string with the default configuration for this product,
' one row per parameter. Each row holds a top-level group, a subgroup, a parameter name and a
' default value. The table is first renamed to the product's file name, then rows are appended in
' a fixed order from the Module group through to Rotary Actuator. Five flags on
' frmMain.ProductProperties (RS485Support, RTC, MainsSensing, CTLoad and GoverningMode) choose,
' block by block, between real parameter names and "Reserved" placeholders, and both choices add
' the same number of rows. The function returns True once every row is added and False if any step
' throws.
Partial Module M_GC1031__R1
#Region "Data Table"

    ''' <summary>
    ''' Rows are appended, never replaced, so the table must already exist with at least four
    ''' columns. Calling this twice on the same table adds a second full set of defaults after the
    ''' first. The Boolean result is the only failure signal, because the caught exception itself is
    ''' discarded.
    ''' </summary>
    Public Function InitialiseDataTable_GC1031_R1() As Boolean
        ' Any exception from here on ends the function with False. Examples are a missing table 0,
        ' a table-name clash in the DataSet on the rename, or more values than the table has
        ' columns. Rows added before the failure stay in the table, because nothing here removes
        ' them.
        Try
            ' The rename runs before any row is added, so a failing rename returns False with no
            ' new rows in the table.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' Each Rows.Add passes four strings in column order: group, subgroup, parameter name
            ' and default value. A group or subgroup is written only on the row that opens it and
            ' left empty on the rows that follow. The grouping of a row therefore depends on the
            ' rows above it, and moving rows changes which group they fall under.
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' The remaining Module/General rows use the literal words Enable, Disable and Stop,
            ' and English for the language, not numeric codes.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")
            ' Display Contrast starts a Display subgroup with the text 50. Every default in this
            ' function, numeric or not, is passed as a string literal.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' When RS485Support equals 0, the four Communication rows are still added with the
            ' same defaults but named Reserved. The total row count and the position of every
            ' later row therefore stay the same for both values of the flag. The same pattern
            ' recurs below for RTC, MainsSensing, CTLoad and GoverningMode.
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                ' The non-zero branch names the MODBUS settings, with slave ID 2, 9600 baud and
                ' parity None as defaults.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If

            ' RTC decides whether the fifteen scheduling rows (two Auto Exercise events plus
            ' Cyclic Mode) get real names. Both branches add fifteen rows with matching defaults
            ' in matching order.
            If frmMain.ProductProperties.RTC.Equals(0) Then

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                ' The Auto Exercise subgroup name is written again here. The second event's six
                ' rows therefore open a new block of the same name instead of continuing the
                ' first.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
            Else

                ' Each event has six rows in the same order: enable, occurrence, starting day,
                ' start time, duration and load enable. Start Time 1200 and Duration 5 are plain
                ' text like every other default.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Duration", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Duration", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Enable", "Enable")
                ' Cyclic Mode repeats its subgroup name as its first parameter name. The off and
                ' on times both default to 1.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Time", "1")
            End If

            ' Inputs begins a new top-level group. Digital inputs A to E each take six rows in a
            ' fixed order (Source, Name, Polarity, Action, Activation and Activation Delay), and
            ' every input starts as Not Used.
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
            ' Each analog input opens with a Sensor selection row and then repeats the six
            ' digital-input rows. The auxiliary name letters do not follow the input numbers:
            ' input 1 is G, input 2 is H, input 3 is F and input 4 is I.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The HWT Sensor subgroup enables both shutdown and warning, with the warning
            ' threshold of 25 below the shutdown threshold of 30.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "HWT Sensor", "HWT Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Shutdown threshold (Deg C)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning threshold (Deg C)", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' Ten R/T pairs follow as alternating rows R1, T1 through R10, T10. R rises from 35 to
            ' 1000 while T falls from 125 to 25; for example, the fourth pair is R4 = 93 with T4 =
            ' 90. Parameter names such as R1 recur under several sensors, so a name alone does not
            ' identify a row.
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
            ' The subgroup name Analog Input 2 ends with a space, so anything that finds this
            ' block by exact text has to include that space.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' Fuel Level Monitoring defaults put the shutdown threshold at 10 and the notification
            ' threshold at 15, with tank capacity 50, theft threshold 50, and the sensor
            ' referenced to Engine Body.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' Ten R/L pairs use the same alternating layout as the R/T curve, but here both
            ' columns rise together. R goes from 14 to 184, and L steps by 10 from 0 to 80 and
            ' then jumps to 100 at the last point; for example, R5 = 110 pairs with L5 = 40.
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
            ' Analog Input 3 starts as Not Used in both its Sensor Selection and Source rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The LOP Sensor subgroup places the shutdown threshold of 10 below the warning
            ' threshold of 15, the reverse of the HWT rows above. Its open circuit alarm row is
            ' added with an empty default.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' The R/V pairs follow the same alternating layout. From R6 onward every point is R =
            ' 96 with V = 5, so the last five pairs are identical.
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
            ' Analog Input 4 keeps its shutdown, warning and open-circuit settings in the same
            ' subgroup as its input rows rather than in a separate sensor subgroup. Its warning
            ' and open-circuit actions default to None.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 4", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            ' The I/O pairs carry exactly the numbers of the LOP R/V curve: I1 = 10 with O1 = 0,
            ' rising to I6 = 96 with O6 = 5, and I7 to I10 repeat 96 and 5.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O6", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O10", "5")
            ' Outputs has six digital outputs, A to F, each with two rows: Source defaulting to
            ' Disable and Polarity defaulting to Active High.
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
            ' Timers opens with four Cranking rows of 5 seconds each. A General subgroup follows;
            ' the name General is reused from Module, so subgroup names repeat across groups.
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")

            ' MainsSensing is tested at this point so that the mains row stays between Safety
            ' Monitoring Delay and Alternator Detect Delay. Either branch adds exactly one row
            ' with the value 2.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")

            ' Return To Mains Delay sits between Warm-Up Delay and Engine Cooling Time, so this
            ' test cannot be merged with the one above without moving rows.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If

            ' The remaining General timer rows are added unconditionally, as whole seconds from 5
            ' to 60. The power save delay is 30, and the deep sleep, sounder and auto exit times
            ' are 60 each.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")
            ' Generator defaults describe an alternator that is present, with 4 poles and a 1
            ' Phase AC system. It has minimum healthy levels of 200 volts and 50 Hz, and nominal
            ' values of 230 volts and 50 Hz.
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' Phase Reversal Detection ends with a space here and again in the named Mains block,
            ' so exact-text matches must include it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Nominal Voltage (volt)", "230")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Nominal Frequency (Hz)", "50")
            ' The voltage limits bracket the 230 volt nominal: under-voltage at 180 and
            ' over-voltage at 260. Shutdown is enabled and warning disabled at the same
            ' thresholds, and these rows use Yes and No instead of Enable and Disable.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")
            ' The frequency limits bracket the 50 Hz nominal in the same way, at 45 and 55, again
            ' with shutdown Yes and warning No.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' CTLoad is tested for three places: Current monitoring (five rows), Load Monitoring
            ' (nine rows) and the single Droop row inside the governor block. In each place the
            ' zero branch adds the same defaults under Reserved names.
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")
            Else
                ' Current defaults are a CT ratio of 200, an over-current threshold of 120 Amp
                ' acted on after 10 seconds with Shutdown, and the CT on the alternator output
                ' cable.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
            End If

            ' This second CTLoad test adds the nine Load Monitoring rows directly after the
            ' current rows. The values 40, Shutdown, 110, 30, Shutdown, 10, 10, Enable and 10 are
            ' the same in both branches.
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Reserved", "40")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "110")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")

            Else
                ' Load defaults are a 40 kW rating, overload at 110 percent after 30 seconds,
                ' unbalance at 10 percent after 10 seconds, and the extended overload trip enabled
                ' at 10 percent.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")
            End If

            ' MainsSensing also chooses the entire Mains group. Both branches open the Mains
            ' top-level group and add sixteen rows, so the Engine group that follows lands at the
            ' same position either way.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "180")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "250")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "280")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "65")
            Else
                ' With mains sensing, each monitored quantity gets an enable row, a trip level and
                ' a return level. Under-voltage trips at 150 and returns at 180; over-voltage
                ' trips at 280 and returns at 250. Frequency follows the same pattern at 20/30 and
                ' 65/60.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If

            ' Engine opens with Crank Disconnect. Defaults are three start attempts, a pressure
            ' threshold of 4 bar, an LLOP transient time of 4 seconds, an alternator frequency of
            ' 20 Hz, a speed of 600 RPM and a charging alternator voltage threshold of 1.
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")
            ' Speed Monitoring defaults to alternator frequency as the source, with 110 flywheel
            ' teeth. Under-speed is 700 RPM and over-speed 1600 RPM, each with a 3 second delay,
            ' and gross over-speed is 100 percent.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            ' Battery limits default to Warning actions at 9 volts low and 18 volts high, each
            ' after 30 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            ' The charging alternator fails at 10 volts after 30 seconds with Shutdown. The
            ' Preheat rows that follow start with a 0 second timer and the temperature limit
            ' disabled at 60 degC.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")
            ' Maintenance has one Filter subgroup: a Notification action due at 100 engine hours,
            ' followed by three date rows that depend on RTC.
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")

            ' The three date rows have empty defaults in both branches. RTC only decides whether
            ' they are named Reserved or Alarm Due Day, Month and Year.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If

            ' GoverningMode selects the names for the last group, Rotary Actuator, which has
            ' twenty-eight rows in each branch. They split into General 3, Engine Start Strategy
            ' 6, Gen EGov Config 10, Engine EGov Configuration 8 and Start / Stop Device Config 1.
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
            Else
                ' The named branch uses the same values, row for row, as the Reserved branch, so
                ' switching GoverningMode changes only the parameter names.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "60")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")

                ' CTLoad is checked again here for the single Droop % row, so Gen EGov Config
                ' keeps ten rows whichever CTLoad value applies.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Droop %", "0")
                End If

                ' The generator and engine governor subgroups hold the same eight settings with
                ' the same defaults. These are target speed 1500, proportional gain 25, integral
                ' gain 100, derivative gain 50, friction setoff 100, trigger 1 percent, and
                ' loading and unloading factors of 100.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")
                ' Running Steps is the only row of Start / Stop Device Config and the last row the
                ' function adds.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If

        Catch ex As Exception
            ' Any failure yields False without the exception being reported, so callers learn only
            ' that initialisation did not complete.
            Return False
        End Try

        ' True is reached only when the rename and every Rows.Add call have finished without
        ' throwing.
        Return True

    End Function

#End Region

End Module
