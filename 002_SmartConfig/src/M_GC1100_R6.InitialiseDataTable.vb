Partial Module M_GC1100_R6
    ''' <summary>
    ''' Initialise the Datatable with the default parameter set
    ''' </summary>
    ''' <returns>Returns true for successful Initialisation,false for failed</returns>
    ''' <remarks>This is First Function that need to be used in Reading or validating any setpoints or General configuration parameters for GC1100 R6 controller</remarks>
    Public Function InitialiseDataTable_GC1100_R6() As Boolean
        ' Appends one row per parameter to the first table of the data set. The four columns are
        ' group, subgroup, parameter name and default value. An empty group or subgroup means the
        ' row belongs to the last non-empty one above it. Nothing is cleared first, so the table
        ' must be empty on entry or a second set of defaults follows the first. Any exception
        ' makes the function return False, and rows added before it stay in the table. Examples
        ' are a data set with no tables, a Nothing ProductProperties, or a table with fewer than
        ' four columns.
        Try
            ' The table name depends on the device name matching this string exactly. Every other
            ' device name, including unknown ones, gets the GC1100 R6 name. Renaming to a name
            ' another table in the data set already uses throws. That exception is caught and the
            ' function returns False before any row is added.
            If frmMain.ProductProperties.DeviceName = "SGC120 (R1.0)" Then
                ' This assignment is the only thing that differs between the two device names.
                ' Every row added below depends only on the ProductProperties flags, so an SGC120
                ' (R1.0) device gets the same rows and defaults as any other device with the same
                ' flags.
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_SGC120_R1"
            Else
                ' After this line runs, the new name stays even if a later Rows.Add throws. A
                ' False return can therefore still leave the table renamed and partly filled.
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_GC1100_R6"
            End If


            ' Each top group, here "Module", is named only on its first row. The rows after it
            ' leave the group column empty until the next group starts.
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' Counting from 0 on an empty table, Profile Name is row 0. This row and the five
            ' after it take rows 1 to 6, all in the General subgroup of Module.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")
            ' Display starts a new subgroup inside Module, so Display Contrast and Power Save Mode
            ' are rows 7 and 8. The contrast percentage is a string literal, like every default
            ' value in this table.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' Every feature check below adds the same number of rows in both branches, with the
            ' same default values. When the feature is absent, only the parameter name becomes
            ' "Reserved". This keeps the row count and order the same for every model, so a row
            ' added, removed or moved in one branch must be matched in the other. Here it is four
            ' rows either way.
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                ' "Reserved" is the name of many rows in this table, so the parameter name alone
                ' does not identify a row. Only its place in the table tells these rows apart.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                ' These reserved rows still carry the named branch's defaults, slave ID 2 and baud
                ' 9600. Switching RS485Support changes what a row is called, not what it holds.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                ' Rows 9 to 12 hold the mode, slave ID, baud rate and parity, in that order. Mode
                ' and parity both default to None, so the value alone cannot tell the first and
                ' last of these rows apart.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If
            ' Both branches add fifteen rows: two exercise blocks of six and a cyclic block of
            ' three. The "Auto Exercise" subgroup label appears twice in each branch, once per
            ' exercise block.
            If frmMain.ProductProperties.RTC.Equals(0) Then

                '================Removed since on 04.04.2016 Realtime Clock is removed from GC===================
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                ' The first reserved exercise block, rows 13 to 18, holds the same six defaults in
                ' the same order as Exercise 1 in the other branch.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")

                ' The second block, rows 19 to 24, repeats the first block's six values exactly.
                ' In this branch the two exercise blocks differ only by position.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                ' Rows 25 to 27. In both RTC branches the subgroup labels Auto Exercise, Auto
                ' Exercise and Cyclic Mode sit on the same rows, so only the name column changes
                ' with the flag.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
            Else
                ' Rows 13 to 18. Each exercise has six settings in this order: enable, occurrence,
                ' start day, start time, on duration and load transfer enable. The start time
                ' default 1200 is stored as a plain string.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 1 Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Occurrence", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Start Day", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 On Duration", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Load Transfer Enable", "Enable")

                ' Rows 19 to 24 mirror the Exercise 1 block setting for setting, with the same
                ' defaults. Only the number in each name changes.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 2 Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Occurrence", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Start Day", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 On Duration", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Load Transfer Enable", "Enable")
                ' Rows 25 to 27. Here the first parameter name, Cyclic Mode, has the same text as
                ' its own subgroup label, so a text search across both columns finds that string
                ' twice on this row.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
                ' Off time and on time both default to 1, and neither name gives a unit.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Time", "1")
            End If




            ' Inputs is the next top group, starting at row 28. Digital Inputs A to E each take
            ' six rows in a fixed order: source, name, polarity, action, activation and activation
            ' delay. Input A is rows 28 to 33 and input E is rows 52 to 57.
            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            ' Each default name is Auxiliary Input followed by the input's own letter.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")

            ' Input B takes rows 34 to 39, with the same six defaults as A apart from its name.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Digital Input B Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Activation Delay (Sec)", "1")
            ' Input C takes rows 40 to 45. No blank line separates it from B; the new subgroup
            ' label is what starts the block.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Digital Input C Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Activation Delay (Sec)", "1")
            ' Input D takes rows 46 to 51.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Digital Input D Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Activation Delay (Sec)", "1")

            ' Input E, rows 52 to 57, is the last of the plain digital inputs. The remaining
            ' letters appear inside the analog input subgroups.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Digital Input E Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation Delay (Sec)", "1")

            'Engine Temprature
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Engine Temp Sensor Selection", "Engine temperature Sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")

            ' In the defaults, the warning threshold (25) is below the shutdown threshold (30).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "HWT Sensor", "HWT Shutdown", "Enable")
            ' HWT Sensor covers rows 65 to 69: shutdown enable and threshold, warning enable and
            ' threshold, then the open circuit alarm. The calibration rows after it stay in this
            ' subgroup because their subgroup column is empty.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Shutdown threshold (Deg C)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning threshold (Deg C)", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")

            ' Ten calibration pairs. In these defaults R rises from 35 to 1000 while T falls from
            ' 125 to 25, so each point has a higher R and a lower T than the one before it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R1", "35")
            ' Each point is an R row followed by its T row, so R n is at row 68 + 2n and T n at
            ' row 69 + 2n. For point 4, R4 (93) is row 76 and T4 (90) is row 77.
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

            'Fuel level
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Fuel Sensor Selection", "Fuel Level sensor")
            ' The subgroup label on the row above is "Analog Input 2 " with a trailing space,
            ' unlike the other analog labels. Text matching on that label has to include the
            ' space.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Source", "Not Used")
            ' The input H block takes rows 91 to 96. The Fuel Sensor Selection row above it is row
            ' 90.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")
            ' In the defaults, the notification threshold (15%) is above the shutdown threshold
            ' (10%).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' Rows 97 to 103 are, in order: shutdown enable, shutdown threshold, notification
            ' enable, notification threshold, tank capacity, theft alarm enable and theft
            ' threshold. The tank capacity defaults to 50 litres. The theft threshold, also 50, is
            ' a rate in percent per hour.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")

            ' The blank line does not start a new subgroup. Rows 104 and 105 still belong to Fuel
            ' Level Monitoring because their subgroup column is empty.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' Ten calibration pairs. R rises from 14 to 184 while L rises from 0 to 100, in steps
            ' of 10 except the last step from 80 to 100.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R1", "14")
            ' R n is at row 104 + 2n and L n at row 105 + 2n. For point 5, R5 (110) is row 114 and
            ' L5 (40) is row 115.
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

            'LOP Resistive Sensor
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "LOP Resistive Sensor Selection", "Not Used")
            ' The input F block sits under Analog Input 3 in rows 127 to 132. Its selection row,
            ' row 126, defaults to Not Used, while the selection rows of the first two analog
            ' inputs name a sensor.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")
            ' In the defaults, the warning threshold (15) is above the shutdown threshold (10).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            ' LOP Sensor spans rows 133 to 137 and follows the HWT layout: enable, threshold,
            ' enable, threshold, then the open circuit row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")

            ' Only points 1 to 6 differ, with R rising from 10 to 96 and V from 0 to 5. Points 7
            ' to 10 repeat point 6 (R 96, V 5).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R1", "10")
            ' R n is at row 136 + 2n and V n at row 137 + 2n, so R1 is row 138 and V10 is row 157.
            ' From point 1 to point 6, each step raises V by 1, while R rises by 20, 18, 16, 16
            ' and 16.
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

            'LOP Current Sensor
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 4", "LOP Current Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay (Sec)", "1")
            ' Unlike the other three analog inputs, no new subgroup label comes before these alarm
            ' rows, so rows 165 to 169 stay in the Analog Input 4 subgroup. Their names carry no
            ' sensor prefix, so only subgroup and position identify Shutdown and Warning here.
            ' Warning defaults to None, where the HWT and LOP warnings default to Enable. Its
            ' threshold of 20 sits above the shutdown threshold of 10.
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


            'Starting Outputs
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Output A Source", "Disable")
            ' Outputs start at row 190. Outputs A to F take two rows each, source then polarity,
            ' so output k (counting A as 0) has its source at row 190 + 2k and its polarity one
            ' row later. Output F ends at row 201. Every output defaults to Disable and Active
            ' High.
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


            'Starting Timers
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' Timers start at row 202 with Crank Hold. The four Cranking rows are 202 to 205, each
            ' defaulting to 5 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' General is a subgroup label under Module, here under Timers, and again under Rotary
            ' Actuator. The label identifies a row only together with the group above it. Safety
            ' Monitoring Delay is row 206.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' A single row either way, so Alternator Detect Delay keeps its place after this slot.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' This is row 207 in either branch. The 2 second default is kept even when the
                ' name is Reserved.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If
            ' Alternator Detect Delay is row 208, followed by Warm-Up at row 209.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")

            ' A single row either way. MainsSensing is tested separately here, at the mains detect
            ' slot above and again for the Mains group. A change to its meaning must be applied at
            ' all three.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' This is row 210, and it keeps the 5 second default under either name.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If
            ' Rows 211 to 219 end the Timers group, with Auto Exit Time at row 219. Every name
            ' here gives its unit in brackets. Additional Stopping Time has no space before its
            ' bracket, so text matching must reproduce it exactly.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")


            ' Generator is the next top group, starting with Alternator Present at row 220.
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' With 4 poles, RPM = 120 × frequency / poles gives 120 × 50 / 4 = 1500 RPM at the 50
            ' Hz healthy frequency. That matches the Gen and Engine Target Speed defaults.
            ' Changing the pole count alone breaks that match.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            ' The genset defaults to 1 Phase, while the Mains Config group further down defaults
            ' to 3 Phase. Each group keeps its own AC system setting.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset AC System", "1 Phase")
            ' The 200 V healthy minimum sits between the under-voltage (180) and over-voltage
            ' (260) shutdown thresholds below. The 50 Hz healthy frequency sits between the 45 and
            ' 55 Hz frequency thresholds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' Rows 225 and 226. Reversal detection is off and its action is None by default, so
            ' the pair agrees when left unchanged.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Phase Reversal Detection", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Phase Reversal Action", "None")
            ' Row 227 closes Alternator Config. Voltage Monitoring follows under the same
            ' Generator group, which is why the group column is empty.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")

            ' Each limit has a shutdown and a warning row with the same default threshold. Only
            ' the shutdown rows are enabled by default.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Yes")
            ' Voltage Monitoring spans rows 228 to 235 in four-row sets: shutdown enable, shutdown
            ' threshold, warning enable and warning threshold. These enable rows use Yes and No
            ' rather than the Enable and Disable used in most other groups, so anything comparing
            ' them as text has to match Yes and No.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold (volt)", "260")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Yes")
            ' Frequency Monitoring spans rows 236 to 243 with the same four-row layout. The
            ' over-frequency shutdown threshold name has no space before (Hz), unlike its three
            ' siblings.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "55")


            ' Fifteen rows in either branch: six for current monitoring and nine for load
            ' monitoring.
            If frmMain.ProductProperties.CTLoad.Equals(0) Then

                '================Removed Load and Current Monitoring since on 04.04.2016===================
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                ' The reserved current rows, 244 to 249, keep the same six defaults in the same
                ' order as the CT rows of the named branch, including the text value On Alt Output
                ' Cable.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0.1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")

                ' The reserved load rows, 250 to 258, again match the named branch value for
                ' value.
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
                ' Rows 244 to 249 hold the CT ratio, over-current action, threshold in amps,
                ' delay, correction factor and CT location. The correction factor 0.1 is the only
                ' decimal default in the table.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

                ' Rows 250 to 258. Over-load and unbalanced load each take an action, a threshold
                ' in percent and a delay, in that order. The extended over-load trip enable and
                ' its threshold follow.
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


            ' Seventeen rows in either branch: five config rows, then four groups of three for the
            ' voltage and frequency limits. Both branches put the "Mains" label on their first
            ' row, so the group starts at the same place.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' Mains starts at row 259. The five reserved config rows hold the same defaults as
                ' the named Mains Config rows.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")

                ' Under voltage takes rows 264 to 266: enable, then 150 and 180, the same values
                ' in the same places as the named trip and return rows.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "180")

                ' Rows 267 to 269 hold an enable row followed by two voltage values.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "250")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "280")

                ' Rows 270 to 272 hold enable, then 20 and 30, matching the named under-frequency
                ' trip and return rows.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "30")

                ' Rows 273 to 275 are the last rows of the Mains group.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "65")

            Else
                ' Rows 259 to 263. Mains Monitoring defaults to Disable, and phase reversal
                ' detection and partial healthy phase are off as well.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Partial Healthy Phase", "Disable")

                ' Each limit takes three rows: enable, trip and return. For the under limits the
                ' trip value is the lower one: 150 V against a return of 180 V, so the return
                ' point sits 30 V above the trip.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Under Voltage Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")

                ' For the over limit the order reverses: the trip at 280 V is above the return at
                ' 250 V, a 30 V gap on the other side.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Over Voltage Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")

                ' Under frequency trips at 20 Hz and returns at 30 Hz.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Under Frequency Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

                ' Over frequency trips at 65 Hz and returns at 60 Hz. These rows end the Mains
                ' group at row 275.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Over Frequency Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If


            ' Engine starts at row 276. Crank Disconnect covers rows 276 to 286: start attempts,
            ' then the LOP, LLOP, alternator frequency, engine speed and charging alternator
            ' disconnect settings.
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            ' Row 279. This row and the one after it, covering the pressure switch and the
            ' pressure sensor, both default to Enable.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            ' Row 282. The LLOP transient time default of 4 seconds has the same number as the
            ' pressure threshold above, but it is a separate setting.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' At the default 4 poles, 20 Hz equals 120 × 20 / 4 = 600 RPM. That is the same as the
            ' Engine Speed default on the next row, so the two disconnect conditions agree.
            ' Changing one without the other makes them disagree.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            ' Rows 285 and 286. The charging alternator threshold name gives no unit, and its
            ' default is 1.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")


            ' Speed Monitoring spans rows 287 to 295. Flywheel Teeth and W-point Frequency, the
            ' next two rows, both default to 110.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-point Frequency", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' The under-speed (700) and over-speed (1600) defaults bracket the 1500 RPM target
            ' speed set in the actuator group.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            ' Both speed delays default to 3 seconds. The gross over-speed threshold at row 295 is
            ' a percentage, not an RPM value.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' Battery Monitoring takes rows 296 to 301. Low and high voltage each have an action,
            ' a threshold and a delay. Both actions default to Warning, with thresholds of 9 V and
            ' 18 V and a 30 second delay each.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            ' Rows 302 to 304. Unlike the battery limits, a charging alternator failure defaults
            ' to Shutdown, at 10 V after 30 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            ' Preheat takes rows 305 to 307. The timer defaults to 0 seconds and the temperature
            ' limit to Disable, with 60 degC kept as its threshold.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")
            ' The Maintenance group starts here. The rows below with an empty group, including the
            ' three due-date rows, belong to Maintenance / Filter, not to Engine.
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' Due At Engine Hours is row 309, with Alarm Action at row 308.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")


            '================Removed since on 04.04.2016 Realtime Clock is removed from GC===================

            If frmMain.ProductProperties.RTC.Equals(0) Then
                ' These are rows 310 to 312 in either branch. RTC is tested here a second time,
                ' separately from the Auto Exercise check, so both tests have to agree on what
                ' zero means.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                ' The due date is split over day, month and year rows, in that order.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If

            '==============Rotary Actuator==========================
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then

                '================Removed PID Controller and Speed Bias(%) Configuration since on 04.04.2016===================
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
                ' Rows 316 to 321.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
                ' Rows 322 to 331. The second row here is the slot the named branch fills from its
                ' CTLoad check, so it is Reserved whenever GoverningMode is zero, whatever CTLoad
                ' holds.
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
                ' Rows 332 to 339 hold the same eight values as rows 324 to 331.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                ' Row 340 is the final row. A successful call leaves 341 rows in a table that was
                ' empty on entry, for every combination of the flags.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
            Else
                ' The named values match the reserved branch one for one, so GoverningMode changes
                ' only the parameter names, not the defaults.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                ' Rows 313 to 315 hold the actuator application, speed and direction towards stop.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
                ' Rows 316 to 321.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "60")
                ' Row 322. The Gen EGov subgroup runs to row 331.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Gen Set Speed Selection", "Isochronous")


                ' One row in either case, which keeps the slot between Gen Set Speed Selection and
                ' Gen Target Speed in place.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    ' Row 323. CTLoad is tested here as well as for the Current and Load
                    ' Monitoring rows, so a change to its meaning has to be made in both places.
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Droop %", "0")
                End If
                ' Rows 324 to 331 hold the target speed, the three PID gains, the friction setoff,
                ' the gain schedule trigger, and the loading and unloading factors.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Unloading Factor", "100")
                ' Rows 332 to 339 repeat the Gen EGov defaults in the same order, from target
                ' speed 1500 to unloading factor 100. Only the Gen or Engine prefix in the names
                ' differs.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Engine Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Unloading Factor", "100")
                ' Row 340, which is also the last row on this branch. Running Steps defaults to
                ' 100, twice the Cranking Steps default of 50.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If

            ' True is returned only after every row has been added. An exception at any earlier
            ' point returns False and leaves the table partly filled.
            Return True
        Catch ex As Exception
            ' The exception object is never read or recorded here. The caller learns only that
            ' initialisation failed, not which row or step threw.
            Return False
        End Try
    End Function


End Module
