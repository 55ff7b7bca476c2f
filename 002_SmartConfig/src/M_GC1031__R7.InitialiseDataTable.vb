' Builds the default parameter set for this controller profile by appending rows to the first
' table of frmMain.DataSet_string, and returns True when every row was added or False when any
' step threw. Each row holds four strings: a top-level category, a group, a parameter name and a
' default value. The category and group cells are filled only on the row that opens a new category
' or group and left empty after it, so the table reads as an outline in the order the rows are
' added. Values from frmMain.ProductProperties decide, section by section, whether a block gets
' its real parameter names or rows named "Reserved" that still carry default values. The method
' never clears the table, so calling it twice on the same table appends a second full copy of
' every row.
Partial Module M_GC1031__R7


    ''' <summary>
    ''' Returns True only when every step inside the Try runs without an exception, and False as
    ''' soon as any one throws. It needs frmMain.DataSet_string to already hold at least one table,
    ''' and that table needs at least four columns that accept strings. DataRowCollection.Add with a
    ''' value list fills columns in order, so each call's four arguments map to category, group,
    ''' name and value by position. Rows are appended in source order, which makes the position of
    ''' each setting depend on every row and branch above it.
    ''' </summary>
    Public Function InitialiseDataTable_GC1031_R7() As Boolean

        ' One Try wraps the whole fill, so a missing table, too few columns or a rejected value
        ' all end in the same False result with no detail passed back to the caller.
        Try
            'Initializing table name to generic name 
            frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_GC1031_R7"


            '************************** General **************************
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' This is the first data row, so it sets both the category ("Module") and the group
            ' ("General"). The six rows that follow leave those two cells empty and belong to the
            ' same group. Every value in the table, numbers included, is passed as a string, for
            ' example "50" for contrast below.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            ' Settings that are switched on or off use the words "Enable" and "Disable" in this
            ' section. Later sections use "Yes" and "No" instead, so code reading a value has to
            ' match the wording used for that particular row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")
            '************************ Display ******************************
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            ' Empty category and group cells carry "Module" and "Display" down from the row above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            '********************* Communication**************************
            If frmMain.ProductProperties.RS485Support.Equals(0) Then

                ' A zero RS485Support value gives four rows named "Reserved". They keep the same
                ' values in the same order as the named branch (None, 2, 9600, None). Both
                ' branches append exactly four rows, so every row after this section lands at the
                ' same position whichever branch runs.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")

            Else
                ' With RS485 support present, the same four defaults appear under their real
                ' names: communication mode None, MODBUS slave ID 2, 9600 baud and no parity.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")

            End If

            '**************************** Auto Exercise**************************
            If frmMain.ProductProperties.RTC.Equals(0) Then

                ' A zero RTC value fills the Auto Exercise block with 13 "Reserved" rows whose
                ' values match the named branch row for row. Keeping the count at 13 holds the
                ' Inputs section and everything after it at fixed positions.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20 min run")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Weekly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                ' The group label "Auto Exercise" appears a second time at the seventh row of the
                ' block, so the block splits into two groups with the same label. Both branches do
                ' this at the same row.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")

            Else
                ' With a clock available, the first Auto Exercise group holds the recurring
                ' schedule defaults: disabled, a 20 min run, weekly, on day 1, starting at 1200.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise Option", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Standard Cycle", "20 min run")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Weekly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event Day", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise Skip Enable", "Disable")
                ' The second "Auto Exercise" group starts at the burn-off switch. It holds two
                ' fixed-date events, each with a month, a day and a start time, all defaulting to
                ' January, day 1, at 1200.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "45 min Burn Off", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Month", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Day", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Month", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Day", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Start Time", "1200")

            End If

            ' '************************** INPUTS ****************************************
            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            ' The "Inputs" category opens with digital inputs A through E. Each input adds six
            ' rows in a fixed order: source, name, polarity, action, activation and delay. Five
            ' inputs times six rows gives 30 rows, and each input's group label sits only on its
            ' source row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")
            ' Input B repeats input A's six-row layout with only the letter changed. Each default
            ' is the same: not used, close to activate, shutdown, active from monitoring on, 1
            ' second delay.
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

            ''*****************analog input 1*****************************

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Engine Temp Sensor selection", "Engine temperature Sensor")
            ' Inside the Analog Input 1 group, right after the sensor selection row, comes a full
            ' six-row digital input block lettered G. It uses the same order and defaults as
            ' inputs A to E, and it comes before this input's sensor settings.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")
            ' From here the rows belong to the engine temperature sensor: its open-circuit alarm,
            ' followed by the points of its curve.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' The curve has ten points, each stored as an R row followed by its T row. R rises
            ' from 35 to 1000 while T falls from 125 to 25. For example, point 4 pairs 93 with 90
            ' and point 7 pairs 458 with 45. Point n sits 2n-1 and 2n rows below the alarm row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R1", "35")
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
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R7", "458")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T7", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R8", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T8", "35")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R9", "850")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T9", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T10", "25")

            '*****************analog input 2*****************************
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Fuel Sensor selection", "Fuel Level sensor")
            ' The group label in the row above ends with a space, kept as written. The lettered
            ' digital input block inside this analog input is H, so the letters follow the analog
            ' input number rather than the alphabet (G, H, F, I).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")

            ' A new group label, "Fuel Level Monitoring", starts here and covers the fuel
            ' thresholds and curve. The default shutdown threshold of 10 sits below the
            ' notification threshold of 15.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' Ten R and L points make up the fuel curve. R rises 14, 22, 37, 74, 110, 139, 159,
            ' 171, 174, 184. L climbs by 10 from 0 up to 80 at point 9, then jumps to 100 at point
            ' 10 (R 184).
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
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R9", "174")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L9", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R10", "184")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L10", "100")

            '*****************analog input 3*****************************

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "LOP Resistive Sensor selection", "Not Used")
            ' Analog Input 3 carries the six-row block lettered F, with the same row order and
            ' defaults as the other lettered inputs.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")
            ' The "LOP Sensor" group label starts the pressure thresholds. The default shutdown
            ' threshold is 10 and the default warning threshold is 15.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' This row's default value is an empty string rather than a word such as "Enable".
            ' Code reading this value has to handle an empty value here.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' Ten R and V points make up this curve. R goes 10, 30, 48, 64, 80, 96 while V goes 0
            ' through 5. Points 7 to 10 repeat point 6's values of 96 and 5, so the last five
            ' points are identical.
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

            '*****************analog input 4*****************************
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 4", "LOP Current Sensor selection", "Not Used")
            ' Analog Input 4 carries block I. Its delay row name below is spelled "Activation
            ' Delay(Sec)" with no space before the bracket, so a lookup by exact name must use
            ' that spelling.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay(Sec)", "1")
            ' Names such as "Shutdown", "Warning" and "Reserved" appear more than once in the
            ' table, and group labels such as "General" appear under several categories. A setting
            ' is therefore told apart by where its row sits, not by its name alone.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O6", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O10", "5")

            '**************************************** Outputs ************************************
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Output A Source", "Disable")
            ' Outputs A through F each add two rows, a source defaulting to "Disable" and a
            ' polarity defaulting to "Active High", for 12 rows in total.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output A Polarity", "Active High")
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
            '************************************************************************************

            '*************************************Timers******************************************
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' The "Timers" category opens with the "Cranking" group, and all four of its delays
            ' default to 5 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            '*************************************************************************************
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")

            ' The mains detect delay row is named by the MainsSensing value, while its default
            ' value of 2 stays the same. Either branch adds one row, so the rows after it keep
            ' their positions. This value is read again below, both inside this group and for the
            ' Mains category.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If

            ' Alternator detection and warm-up are added whichever way MainsSensing reads, between
            ' the two rows that depend on it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            ' The second mains-dependent timer comes after warm-up. Each branch adds one row with
            ' the value 5, so the delays that follow stay in place.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' Most of the later timers default to 5 seconds. The power save delay defaults to 30
            ' seconds, and the ramp, sounder and auto exit times each default to 60 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LIM Ramp Time (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")
            ''********************************************************************************************
            '*********** generator*****************************

            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' The "Generator" category opens with the alternator configuration defaults:
            ' alternator present, 4 poles and a single-phase AC system.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            ' The healthy limits start at 200 V and 50 Hz, against nominal values of 230 V and 50
            ' Hz set a few rows below.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Phase Reversal Detection", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Nominal Voltage (volt)", "230")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Nominal Frequency (Hz)", "50")

            '**********************************voltage monitoring*************************************************
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Yes")
            ' Shutdown is on by default below 180 V and above 260 V, on either side of the 230 V
            ' nominal. The warnings are off but carry the same 180 and 260 thresholds. These
            ' switches use "Yes" and "No" rather than "Enable" and "Disable".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold (volt)", "260")
            '*******************************************frequency*****************************************

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Yes")
            ' Frequency follows the same pattern as voltage: shutdown on below 45 Hz and above 55
            ' Hz, around the 50 Hz nominal, with the warnings off at the same thresholds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "55")

            '******************************load*************************

            '****************************************current*******************************************'
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                ' A zero CTLoad value gives 14 "Reserved" rows split across the "Current
                ' monitoring" and "Load Monitoring" groups. Their values match the named branch
                ' one for one, from 200 through to the final 10. The Mains rows therefore start at
                ' the same position either way.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")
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
                ' With CT load sensing present, the same 14 defaults get their real names: a CT
                ' ratio of 200, shutdown on over-current above 120 A after 10 seconds, and a 40 kW
                ' generator rating with its overload settings.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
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

            '**********************************Mains****************************************
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' Both branches write "Mains" in the category cell of their first row, so the
                ' category appears even when mains sensing is absent. Each branch adds 16 rows,
                ' which keeps the Engine section at a fixed position.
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
                ' Each limit has a trip value and a return value, with the return value inside the
                ' healthy band. Under voltage trips at 150 and returns at 180, and over voltage
                ' trips at 280 and returns at 250. Frequency has the same shape, with 20 and 30
                ' for under frequency and 65 and 60 for over frequency.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Under Voltage Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Over Voltage Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Under Frequency Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Over Frequency Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If
            '***************************************** Engine*******************************************************
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' The "Engine" category opens with crank disconnect defaults: 3 start attempts, with
            ' disconnect on the pressure sensor at 4 bar enabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' The other crank disconnect criteria default to 20 Hz alternator frequency, 600 RPM
            ' and 30 V alternator voltage.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Minimum Alternator Voltage (Volt)", "30")

            '******************************speed*****************************************
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' Engine speed is sensed from alternator frequency by default. The flywheel teeth
            ' count of 110 is stored as well. The under-speed limit is 700 RPM and the over-speed
            ' limit is 1600 RPM, each with a 3 second delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            '****************************************Battery**********************************************
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            ' Low and high battery limits of 9 V and 18 V both default to a warning after 30
            ' seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            '**************************************** Maintenance*********************************************
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' The "Maintenance" category's filter group holds a notification due at 100 engine
            ' hours, followed by three rows whose names depend on RTC.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' RTC is read a second time here, the same value that chose the Auto Exercise rows.
            ' Both branches add three rows with empty values, so no due date is set by default.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                ' The due day, month and year start as empty strings and are filled only if
                ' something later writes them.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")

            End If
            '*************************************************************************************************
            '*******************************************Rotary Actuator*****************************************
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' A zero GoverningMode value gives "Reserved" rows under the "Rotary Actuator"
                ' category. This branch appends 28 rows and the other appends 25. Because this is
                ' the last section, that difference changes only the table's length.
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
                ' With a governing mode present, the "General" group here holds actuator
                ' application PID, speed 4 and clockwise direction towards stop. This "General"
                ' group sits under "Rotary Actuator", separate from the ones under "Module" and
                ' "Timers".
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")

                ' The "Engine Start Strategy" group adds 11 rows: five timing and speed values,
                ' three LIM gains (150, 100, 0) and the cold sweep switch with its 70 degree
                ' angle.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "60")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LIM P Gain", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LIM I Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LIM D Gain", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cold Sweep Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cold Sweep Angle (deg)", "70")
                ' The "Gen EGov Config" group starts with isochronous set speed selection. The
                ' next row's name depends on CTLoad.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
                ' CTLoad is read again inside the governing branch. Only the name of the droop row
                ' changes, while its value of 0 stays the same, so the group has the same length
                ' either way.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Droop %", "0")
                End If

                ' The governor defaults are a 1500 target speed, gains of 25, 100 and 50, friction
                ' setoff 100, a 1 % gain schedule trigger, and loading and unloading factors of
                ' 100.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")
                ' "Start / Stop Device Config" holds a single row, running steps 100, which is the
                ' last row this method adds.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")

            End If

            ' '*************************************************************************************************

        Catch ex As Exception
            ' Rows appended before the failure stay in the table, because nothing here removes
            ' them. The exception itself is dropped, so the caller sees only False.
            Return False
        End Try
        ' Execution reaches this line only after every Add call and the table rename have
        ' completed.
        Return True

    End Function

End Module
