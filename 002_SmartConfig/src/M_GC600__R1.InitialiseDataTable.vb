Partial Module M_GC600__R1

    ''' <summary>
    ''' Appends this model's default parameters to the first table of frmMain.DataSet_string, one
    ''' row per parameter. Each row is four strings: section, group, parameter name and default
    ''' value. Returns True only when every row was added.
    ''' </summary>
    Public Function InitialiseDataTable_GC600_R1() As Boolean

        ' Precondition: Tables(0) must exist and have at least four columns, because every Add
        ' passes four values. A missing table or too few columns throws inside this Try and ends
        ' in False.
        Try
            '##############################################################################################
            frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_GC600_R1"
            ' Rows are only appended, never cleared. Calling this on a table that already holds
            ' rows puts the defaults after them, and a second call adds every default twice. The
            ' section and group values appear only on the row that opens them; the rows after it
            ' leave both empty until the next one begins. Defaults are strings even when numeric.
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' On a table that starts empty, every row lands at a fixed index. Module takes rows 0
            ' to 27, Inputs 28 to 189, Outputs 190 to 201, Timers 202 to 219, Generator 220 to
            ' 258, Mains 259 to 275, Engine 276 to 307, Maintenance 308 to 312 and Rotary Actuator
            ' 313 to 340, for 341 rows in all. Each flag branch pair below adds equal counts, so
            ' these totals hold for every combination of product flags.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")

            ' Deep Sleep Mode defaults to Disable here. Its delay row in the Timers section still
            ' gets a default of 60 seconds, so the delay carries a value even while the mode is
            ' off by default.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")

            ' Language is the last row of the General group. The next row changes only the group
            ' column, to Display, and leaves the section column empty, so Display Contrast and
            ' Power Save Mode still belong to the Module section.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")
            ' The percentage is stored as the text "50". The row carries no numeric type or range,
            ' and nothing in this method limits the value a caller later writes into it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            ' Power Save Mode defaults to Enable. Its timing lives far from this row, as Power
            ' Save Mode Delay (sec) with 30 in the Timers section.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' A flag equal to 0 selects placeholder rows named ReservedN; any other value selects
            ' the named rows. Both branches add the same number of rows, with the same defaults,
            ' in the same order. That keeps the row count and the index of every later row the
            ' same for every product. A row added to or removed from one branch must be matched in
            ' the other.
            If (frmMain.ProductProperties.RS485Support.Equals(0) = True) Then
                ' Reserved numbers run from 1 to 85 across the whole method and each is used once,
                ' so a new placeholder takes the next unused number.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Reserved1", "None")
                ' On an empty table both branches fill rows 9 to 12, so row 10 holds "2" and row
                ' 11 holds "9600" whatever RS485Support says. Only the text in the name column
                ' differs between the branches.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved2", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved3", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved4", "None")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                ' The slave ID and baud rate are strings like every other default. Any code that
                ' needs them as numbers has to parse "2" and "9600" itself.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If
            '##############################################################################################
            If (frmMain.ProductProperties.RTC.Equals(0) = True) Then
                ' Fifteen placeholders stand in for the named rows: two exercise schedules of six
                ' rows each, then three cyclic-mode rows, in the same order and with the same
                ' defaults.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved5", "Enable")
                ' Reserved6 to Reserved10 follow the Occurrence, Start Day, Start Time, On
                ' Duration and Load Transfer Enable rows of the first schedule. On an empty table
                ' row 16 therefore holds "1200" and row 17 holds "5" in either branch.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved6", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved7", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved8", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved9", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved10", "Enable")
                ' The group label repeats here, as it does on the first row of the second named
                ' schedule, so both branches open a new group at the same row.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved11", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved12", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved13", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved14", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved15", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved16", "Enable")
                ' The cyclic rows open their own group at row 25 on an empty table. Reserved18 and
                ' Reserved19 hold the defaults of the off and on time rows, 1 each.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Reserved17", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved18", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved19", "1")
            Else
                ' Start Time is the text "1200" with no separator, and On Duration carries no unit
                ' in its name. Both schedules get identical defaults, so in a fresh profile the
                ' two differ only in the digit inside their parameter names.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 1 Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Occurrence", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Start Day", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 On Duration", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Load Transfer Enable", "Enable")

                ' The second schedule opens at row 19 on an empty table, six rows after the first
                ' at row 13. Any field of schedule 2 therefore sits at the index of the same field
                ' in schedule 1 plus six; for example, Exercise 2 Start Time is row 22 against row
                ' 16.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 2 Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Occurrence", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Start Day", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 On Duration", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Load Transfer Enable", "Enable")

                ' The parameter name Cyclic Mode is the same text as its group. A search for that
                ' text over both the group and name columns finds this row in two columns.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
                ' Both times default to "1", and neither name states a unit.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Time", "1")
            End If
            '##############################################################################################
            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")

            ' Each of inputs A to E opens its own group on its Source row. On an empty table input
            ' A starts at row 28, B at 34 and E at 52, six rows apart.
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

            ' Each analog input group also carries the six rows of one digital input. The letters
            ' do not follow the analog numbering: input 1 carries G, input 2 carries H, input 3
            ' carries F and input 4 carries I.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Engine Temp Sensor Selection", "Engine temperature Sensor")
            ' Input G's six rows carry an empty group column. They therefore still fall under
            ' Analog Input 1 and sit between the sensor selection row and the HWT Sensor group; on
            ' an empty table they are rows 59 to 64.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")
            ' HWT Sensor opens a new group inside the same Inputs section. Its five threshold and
            ' alarm rows come first, and the twenty calibration rows that follow keep an empty
            ' group column, so they also belong to HWT Sensor.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "HWT Sensor", "HWT Shutdown", "Enable")
            ' The warning threshold of 25 sits 5 below the shutdown threshold of 30. The LOP, fuel
            ' and Analog Input 4 pairs run the other way, with the warning or notification value
            ' above the shutdown value.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Shutdown threshold (Deg C)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning threshold (Deg C)", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' The ten R/T pairs are listed in rising R order, from 35 to 1000, while T falls from
            ' 125 to 25.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R1", "35")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T1", "125")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R2", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T2", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R3", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T3", "100")
            ' The points are not evenly spaced. From point 1 to 2, R rises 15 while T falls 15;
            ' from point 4 to 5, R rises 27 (93 to 120) while T falls only 5 (90 to 85).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R4", "93")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T4", "90")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R5", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T5", "85")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R6", "220")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T6", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R7", "458")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T7", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R8", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T8", "35")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R9", "850")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T9", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T10", "25")

            ' This group label ends in a space, unlike the other analog input labels. Any
            ' comparison against it must include the space.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Fuel Sensor Selection", "Fuel Level sensor")
            ' Input H's six rows stay in the Analog Input 2 group, and the label keeps its
            ' trailing space. On an empty table they are rows 91 to 96.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")
            ' Fuel Level Monitoring opens a new group. Nine rows run from here to Fuel Sensor
            ' Reference, and the twenty R/L rows after them keep an empty group column, so they
            ' belong to this group as well.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' As the level falls, the 15% notification is reached before the 10% shutdown.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            ' With these defaults, a theft threshold of 50 %/Hr on a 50 Ltr tank works out to 25
            ' Ltr per hour. The capacity name has no space before its unit, unlike most other
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' The ten R/L pairs both rise: R runs from 14 to 184 while L runs from 0 to 100 in
            ' steps of 10.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R1", "14")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R2", "22")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L2", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R3", "37")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L3", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R4", "74")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L4", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R5", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L5", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R6", "139")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L6", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R7", "159")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L7", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R8", "171")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L8", "70")
            ' The R steps narrow near the top of the table. R rises only 3 from point 8 to 9 (171
            ' to 174) for the same 10-step rise in L that needs 37 from point 3 to 4 (37 to 74).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R9", "174")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L9", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R10", "184")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L10", "100")

            ' This selection defaults to Not Used, unlike Analog Inputs 1 and 2, whose selection
            ' rows name a sensor. The threshold and calibration rows below still receive values.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "LOP Resistive Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            ' The shutdown threshold of 10 and the warning threshold of 15 keep a 5-point gap,
            ' with the warning above, the same as the LFL pair.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' This row's default is an empty string, the only one in the Inputs section. The three
            ' date rows under Maintenance are the only other rows in the method with no default
            ' text.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' V rises by 1 per point from 0 to 5 over the first six pairs. Pairs 6 to 10 all hold
            ' R 96 and V 5, so the last five points are identical.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V6", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V10", "5")

            ' This selection also defaults to Not Used. The group holds 32 rows, rows 158 to 189
            ' on an empty table, the same count as Analog Inputs 1 and 3.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 4", "LOP Current Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay (Sec)", "1")
            ' These five rows do not open a group of their own. Their group column is empty, so
            ' they stay under Analog Input 4, unlike Analog Inputs 1 to 3, whose threshold rows
            ' open a named group such as LOP Sensor. Their bare names, Shutdown and Warning, carry
            ' no unit and no sensor prefix.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            ' Warning defaults to None here, while the matching warning row of Analog Input 3
            ' defaults to Enable. The warning threshold of 20 sits 10 above the shutdown threshold
            ' of 10.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            ' These I/V pairs use the same numbers as the LOP Resistive R/V pairs above, including
            ' the repeated 96 and 5 for points 6 to 10.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor V1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor V2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor V3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor V4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor V5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor V6", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor V7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor V8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor V9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor V10", "5")
            '##############################################################################################
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Output A Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output A Polarity", "Active High")
            ' Each output opens its own group on its Source row and adds two rows. On an empty
            ' table output A starts at row 190, B at 192 and F at 200, that is 190 + 2 for each
            ' letter after A.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Output B Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output B Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Output C Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output C Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Output D Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output D Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Output E Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output E Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Output F Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output F Polarity", "Active High")
            '##############################################################################################
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' This group text repeats the General group of the Module section, and Rotary Actuator
            ' uses it too. The group column alone therefore cannot tell which section a row
            ' belongs to; only the nearest section label above it can.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' This single row depends on mains sensing. The placeholder keeps Alternator Detect
            ' Delay and every row after it at the same index.
            If (frmMain.ProductProperties.MainsSensing.Equals(0) = True) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved20", "2")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If
            ' On an empty table this row is index 208 in either mains branch, right after the slot
            ' at 207 that holds either Mains Detect Delay or Reserved20.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            ' Same rule as the mains detect row: the placeholder holds the slot of Return To Mains
            ' Delay with the same default.
            If (frmMain.ProductProperties.MainsSensing.Equals(0) = True) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved21", "5")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            ' Unit suffixes are part of the name text, and their spacing varies. This name has no
            ' space before "(sec)", while most timer names do, so any lookup by name must use the
            ' text exactly as written.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' These delays pair with switches in the Module section. Power Save Mode (Enable) gets
            ' 30 seconds, and Deep Sleep Mode (Disable) gets 60 seconds two rows below.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")
            '##############################################################################################
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' With 4 poles at 50 Hz, synchronous speed is 120 × 50 / 4 = 1500 RPM, which equals
            ' the Gen and Engine Target Speed defaults further down. Nothing here updates those
            ' rows if the pole count or frequency changes.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            ' The generator defaults to 1 Phase, while the Mains AC system row in the Mains
            ' section defaults to 3 Phase.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset AC System", "1 Phase")
            ' The healthy limits sit between the protection thresholds set below. 200 volt lies
            ' between the 180 under-voltage and 260 over-voltage shutdowns, and 50 Hz lies midway
            ' between the 45 and 55 Hz shutdowns.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Phase Reversal Detection", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")

            ' The Voltage and Frequency Monitoring groups, like Alternator Present, use Yes and
            ' No. Most other switch rows use Enable and Disable, so text comparisons must use the
            ' right pair for each row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Yes")
            ' Each warning threshold defaults to the same value as its shutdown threshold (180 V,
            ' 260 V, 45 Hz, 55 Hz), with the warning disabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold (volt)", "260")

            ' The frequency shutdown thresholds sit 5 Hz on either side of the 50 Hz Min Healthy
            ' Frequency: 45 below and 55 above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "55")

            ' Each branch adds fifteen rows: six for current monitoring and nine for load
            ' monitoring. The load group is opened only by its first row, Generator Rating or
            ' Reserved28.
            If (frmMain.ProductProperties.CTLoad.Equals(0) = True) Then
                ' On an empty table both branches place the current-monitoring rows at 244 to 249
                ' and the load rows at 250 to 258.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "Reserved22", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved23", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved24", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved25", "10")
                ' "0.1" is the only default in this method with a decimal point. Parsing it under
                ' a culture whose decimal separator is a comma would not give 0.1.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved26", "0.1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved27", "On Alt Output Cable")


                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Reserved28", "40")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved29", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved30", "110")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved31", "30")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved32", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved33", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved34", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved35", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved36", "10")
            Else

                ' The CT ratio defaults to 200. The over-current threshold is 120 Amp with a
                ' 10-second delay.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

                ' With these defaults, the 110 % over-load threshold on a 40 kW rating works out
                ' to 44 kW, and the action after the 30-second delay is Shutdown.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")

                ' The unbalanced load threshold and the extended over-load trip threshold both
                ' default to 10 %. The unbalanced load delay is also 10 seconds.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")
            End If


            '##############################################################################################
            If (frmMain.ProductProperties.MainsSensing.Equals(0) = True) Then
                ' Each branch adds seventeen rows. The placeholder branch still writes the Mains
                ' section label, so the section opens at the same row on every product.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved37", "Disable")
                ' Reserved38 carries "3 Phase", the same text as Mains AC system in the other
                ' branch. On an empty table both branches fill rows 259 to 275.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved38", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved39", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved40", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved41", "Disable")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Reserved42", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved43", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved44", "180")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Reserved45", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved46", "250")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved47", "280")


                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Reserved48", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved49", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved50", "30")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Reserved51", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved52", "60")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved53", "65")
            Else
                ' Mains Monitoring defaults to Disable even when mains sensing is present. Each
                ' voltage and frequency group below still defaults its own enable row to Enable.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Partial Healthy Phase", "Disable")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Under Voltage Monitoring Enable", "Enable")
                ' Return sits 30 V above Trip (150 V to 180 V).
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")

                ' This group label writes "voltage" in lower case, unlike Under Voltage
                ' Monitoring, so comparisons must use it as written.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Over Voltage Monitoring Enable", "Enable")
                ' The over-voltage trip is 280 and its return is 250, 30 below. The frequency
                ' pairs use a 10 Hz gap going up (trip 20, return 30) and a 5 Hz gap going down
                ' (trip 65, return 60).
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Under Frequency Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Over Frequency Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If
            '##############################################################################################
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            ' The crank disconnect threshold of 4 bar is below the LOP shutdown threshold of 10
            ' bar set in the Inputs section.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' At the 4 poles set in the Generator section, 20 Hz corresponds to 120 × 20 / 4 = 600
            ' RPM, the Engine Speed default on the next row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' Flywheel Teeth and W-point Frequency share the default of 110, even though the speed
            ' source defaults to Alternator frequency.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-point Frequency", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' The under-speed threshold of 700 RPM is 800 below the 1500 target speed and 100
            ' above the 600 RPM crank disconnect speed.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            ' 1600 RPM is 100 RPM, about 6.7%, above the 1500 RPM target speed.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            ' This threshold is a percentage, 100, while the plain over-speed threshold two rows
            ' up is in RPM. The two are not given in the same unit.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            ' The low battery threshold is 9 volt and the high is 18 volt, both with a 30-second
            ' delay and the action Warning. The charging alternator fail threshold below is 10
            ' volt.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")
            ' The preheat timer defaults to 0 seconds. The temperature limit is off but still
            ' carries 60 degC.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")
            '##############################################################################################
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' Filter is the only group in Maintenance. On an empty table its five rows are 308 to
            ' 312, and the date slots are 310 to 312.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' Both branches add three date rows and leave their default value empty. Only Due At
            ' Engine Hours gets a numeric default in this group.
            If (frmMain.ProductProperties.RTC.Equals(0) = True) Then
                ' These placeholders match the named date rows in count and in their empty
                ' defaults, so rows 310 to 312 exist on every product.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved54", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved55", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved56", "")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If
            '##############################################################################################
            If (frmMain.ProductProperties.GoverningMode.Equals(0) = True) Then
                ' Each branch adds twenty-eight rows, across the General, Engine Start Strategy,
                ' Gen EGov Config, Engine EGov Configuration and Start / Stop Device Config
                ' groups. The named branch reaches the same count because its droop row is always
                ' added, either named or as Reserved85.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved57", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved58", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved59", "Clockwise")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved60", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved61", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved62", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved63", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved64", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved65", "60")
                '##############################################################################################
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Reserved66", "Isochronous")
                ' Reserved67 holds the droop slot's default, 0. When governing is on but CTLoad is
                ' 0, the same slot is named Reserved85 instead, so this slot can carry three
                ' different names depending on two flags.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved67", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved68", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved69", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved70", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved71", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved72", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved73", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved74", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved75", "100")
                '##############################################################################################
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved76", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved77", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved78", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved79", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved80", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved81", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved82", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved83", "100")
                '##############################################################################################
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved84", "100")
            Else
                ' On an empty table the Rotary Actuator section is rows 313 to 340, the last 28
                ' rows of the table.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")

                ' On an empty table the Engine Start Strategy group fills rows 316 to 321. The
                ' placeholder branch holds the same six defaults in the same order.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "60")
                '##############################################################################################
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Gen Set Speed Selection", "Isochronous")
                ' A second flag is checked inside the governing branch. A product with governing
                ' but a CTLoad of 0 gets Reserved85 in the droop slot, which keeps Gen Target
                ' Speed and the rows after it at the same index.
                If (frmMain.ProductProperties.CTLoad.Equals(0) = True) Then
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved85", "0")
                Else
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Droop %", "0")
                End If
                ' 1500 matches 120 × 50 Hz / 4 poles from the Generator section defaults.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Target Speed", "1500")
                ' On an empty table Gen Target Speed is row 324 and Engine Target Speed row 332.
                ' Each Engine row is its Gen counterpart plus eight, with the same default.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Unloading Factor", "100")
                '##############################################################################################
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Engine Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Unloading Factor", "100")
                '##############################################################################################
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If

        Catch ex As Exception
            ' The exception is discarded and nothing is undone. Rows added before the failure stay
            ' in the table, so a False result can leave it partly filled.
            Return False
        End Try

        ' Reached only after every Add has succeeded.
        Return True
    End Function

End Module
