Partial Module M_SGC120_R3

    ''' <summary>
    ''' Appends the default parameter rows for this controller to the first table of
    ''' frmMain.FileSavingDataSet and returns True once every row is added. The table is never
    ''' cleared here, so calling this twice leaves two full sets of rows in it; the caller has to
    ''' empty it first. Each row has four values: section, group, parameter label and default value.
    ''' The section and group are filled only on the first row of each block and left empty on the
    ''' rows that follow.
    ''' </summary>
    Public Function InitXmlDataTable_SGC120_R3() As Boolean
        ' Any exception makes the function return False, for example when the dataset has no
        ' table, or has fewer than four columns. Rows added before the failure stay in the table,
        ' so after a False result it holds a partial list.
        Try
            'Add the table name to the dataset.
            If frmMain.ProductProperties.DeviceName = "SGC120 (R3.0)" Then
                ' The rename runs before any row is added, and only for these two device names.
                ' For any other name the table keeps its current name, but the same rows are still
                ' appended below. A DataSet will not let two of its tables share a name, so a
                ' clash throws here and the function returns False with no rows added. The name
                ' does not change the row content. That content depends only on five
                ' ProductProperties values tested further down: RS485Support, RTC, MainsSensing,
                ' CTLoad and GoverningMode.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC120_R3"
            ElseIf frmMain.ProductProperties.DeviceName = "SGC121 (R3.0)" Then
                ' Both device names lead to the same rows. Nothing below tests DeviceName again,
                ' so any difference in labels between the two devices comes from the
                ' ProductProperties values and not from this name.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC121_R3"
            End If

            ' Every value is written as a literal string, numbers included. No number formatting
            ' or culture is applied, so "0.1" and "9600" are stored exactly as typed.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Power On Mode", "Stop")
            ' Counting from 0 in an empty table, the Module rows fill indices 0 to 6. Section and
            ' group are stored as empty strings, not Nothing. A reader that needs a row's section
            ' or group has to carry forward the last non-empty value above it. If
            ' ProductProperties were Nothing, the device-name test above would already have
            ' thrown, so that case returns False with the table unchanged.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            ' Deep Sleep Mode defaults to Disable and Power Save Mode to Enable. Their timer rows
            ' are separate rows in the Timers section, at indices 195 and 193, so changing a
            ' default here leaves those delays as they are.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language", "English")
            ' "Display" opens a second group inside the Module section while the section cell
            ' stays empty. The contrast percentage is the string "50", so a reader has to parse it
            ' before using it as a number.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' Both branches add four rows with the same defaults. Only the labels change to
            ' "Reserved" when the device has no RS485 support. This keeps the row count fixed, so
            ' every later row sits at the same position on every device variant.
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                ' With RS485Support at zero, indices 7 to 10 still hold None, 2, 9600 and None. A
                ' file saved for either variant has the same values at the same positions, and
                ' only the label column tells the two apart.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                ' Labels such as "MODBUS Slave ID" exist only when RS485Support is non-zero. The
                ' other variant has "Reserved" in these positions, so code that must handle both
                ' variants finds these rows by index (7 to 10), not by label.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If

            ' Each branch adds twelve rows, six for each of the two exercise schedules, so the row
            ' count does not depend on RTC support. The defaults are identical in both branches;
            ' only the labels differ.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                ' With RTC at zero, all twelve exercise rows are labelled "Reserved" at indices 11
                ' to 22, so only position tells them apart. Index 12 holds the occurrence
                ' "Monthly", 13 the start day, 14 the start time "1200" and 15 the on duration
                ' "5".
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")

                ' The group label "Auto Exercise" is repeated here to open the second schedule,
                ' matching the other branch row for row.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            Else
                ' The first schedule sits at indices 11 to 16 and the second at 17 to 22. The
                ' start time is the four-character string "1200", not a time value, so any check
                ' or conversion happens wherever the table is read.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 1 Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Occurrence", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Start Day", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 On Duration", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Load Transfer Enable", "Enable")

                ' The second schedule repeats the first one value for value. Both are "Enable",
                ' "Monthly", "Monday", "1200", "5" and "Enable", so editing one schedule's
                ' defaults leaves the other unchanged.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 2 Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Occurrence", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Start Day", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 On Duration", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Load Transfer Enable", "Enable")
            End If

            ' Digital inputs A to E each take five rows in the same order: source, polarity,
            ' action, activation and delay. A new input has to keep that order.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            ' Only Digital Input A's first row carries the section text "Inputs". Every later
            ' input row, the analog blocks included, leaves the section empty, so everything up to
            ' the "Outputs" row belongs to that section. Input A covers indices 23 to 27.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")

            ' Each input block is five rows long. The first row of an input is at 23 plus five
            ' times its position counted from A as 0. For example, B starts at 23 + 5 × 1 = 28 and
            ' E at 23 + 5 × 4 = 43.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Digital Input B Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Activation Delay (Sec)", "1")

            ' These labels include the input letter, so unlike the "Reserved" rows they can be
            ' found by label. The group name, however, appears only on each block's source row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Digital Input C Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Activation Delay (Sec)", "1")

            ' Input D covers indices 38 to 42. Its defaults match A, B, C and E exactly, so the
            ' five blocks differ only in their letter.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Digital Input D Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Activation Delay (Sec)", "1")

            ' Input E covers indices 43 to 47, the last of the plain digital inputs. The analog
            ' input blocks start at index 48 with the engine temperature sensor selection.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Digital Input E Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Activation Delay (Sec)", "1")

            ' Each analog input opens with its sensor selection row, followed by the five rows of
            ' a digital input (G here). The same pin can then be set up either as a sensor or as a
            ' digital input.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 1", "Engine Temp Sensor Selection", "Engine temperature Sensor")
            ' Analog Input 1 starts at index 48 with its sensor selection. Digital input G then
            ' takes indices 49 to 53, in the same five-row order and with the same defaults as
            ' inputs A to E.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")
            ' "Engine Coolant Temperature" is used as a group name here and again in the Engine
            ' section, so group names are not unique keys. This group holds the circuit fault
            ' action at index 54 and the twenty curve rows at 55 to 74.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Coolant Temperature", "Engine Coolant Temp Circuit Fault Action", "None")
            ' The calibration curve is stored as ten resistance and temperature pairs, each R row
            ' followed by its T row. Resistance rises from 35 to 1000 while temperature falls from
            ' 125 to 25, so a higher resistance maps to a cooler engine.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R1", "35")
            ' For pair n, the R row is at index 55 + 2 × (n − 1) and the T row is the next index.
            ' Pair 4, for example, has R "93" at index 61 and T "90" at index 62.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T1", "125")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R2", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T2", "110")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R3", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T3", "100")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R4", "93")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T4", "90")

            ' The resistance steps are uneven. From pair 1 to pair 2, resistance rises 15 for a
            ' 15-degree drop, one unit per degree. From pair 7 to pair 8 it rises 242 (458 to 700)
            ' for a 10-degree drop, about 24 per degree.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R5", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T5", "85")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R6", "220")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T6", "65")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R7", "458")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T7", "45")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R8", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T8", "35")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R9", "850")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T9", "30")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R10", "1000")
            ' Pair 10 ends the curve at index 74. No row stores how many pairs are in use, so the
            ' curve length is fixed at ten by the row layout itself.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T10", "25")

            ' The group text "Analog Input 2 " ends with a space and is stored exactly as written.
            ' An exact-match lookup on this group name must include that space.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 2 ", "Fuel Sensor Selection", "Fuel Level sensor")
            ' Analog input 2 carries digital input H, not F. The letter order across the analog
            ' inputs is G, H, F, I.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Source", "Not Used")
            ' Digital input H takes indices 76 to 80, right after the fuel sensor selection at 75.
            ' In each analog block, the digital input sits at the same offset from the block's
            ' first row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")
            ' Nine fuel monitoring rows, at indices 81 to 89, sit between input H and the fuel
            ' curve. Low Fuel Level Shutdown defaults to "Enable", so the shutdown row below is
            ' active by default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' The shutdown threshold (10 %) sits below the notification threshold (15 %), so the
            ' notification is reached first as the fuel level falls.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            ' Read against the 50 litre tank capacity two rows down, the 15 % notification
            ' threshold is 7.5 litres and the 10 % shutdown threshold is 5 litres.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            ' This percentage is taken against the tank capacity above. With the defaults, 50 %
            ' per hour of a 50 litre tank is a loss of 25 litres per hour.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            ' "Fuel Sensor Reference" ends the monitoring rows at index 89. Its default is a
            ' literal choice string like the other option rows, not a number.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")

            ' Ten resistance and level pairs, each R row followed by its L row. Both values rise
            ' together, from 14 at 0 % level to 184 at 100 % level.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R1", "14")
            ' The fuel curve fills indices 90 to 109, with each R row at an even offset from 90
            ' and its L row right after it. From R1 to R2, resistance rises 8 (14 to 22) for 10 %
            ' of level. From R8 to R9 it rises only 3 (171 to 174) for the same 10 %.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L1", "0")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R2", "22")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L2", "10")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R3", "37")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L3", "20")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R4", "74")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L4", "30")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R5", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L5", "40")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R6", "139")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L6", "50")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R7", "159")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L7", "60")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R8", "171")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L8", "70")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R9", "174")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L9", "80")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R10", "184")
            ' L10 is "100" at index 109, matching the top of the level range stated above. The
            ' next row starts Analog Input 3.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L10", "100")

            ' Analog Input 3 starts at index 110. Its sensor selection defaults to "Not Used",
            ' while Analog Inputs 1 and 2 default to named sensors.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 3", "LOP Resistive Sensor Selection", "Not Used")
            ' Analog input 3 carries digital input F, which is why F appears after G and H in this
            ' section.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Source", "Not Used")
            ' Digital input F takes indices 111 to 115, using the same row order and defaults as
            ' every other digital input block.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")
            ' This is the first of two "Lube Oil Pressure" groups; the second is in the Engine
            ' section at index 311. This one holds the circuit fault action at 116 and the
            ' resistive curve at 117 to 136.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Circuit Fault Action", "None")
            ' Ten resistance and value pairs are always written. Here pairs 6 to 10 all hold 96
            ' and 5, so the curve stays at that point past pair 6 while the row count stays at
            ' ten.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R1", "10")
            ' Over pairs 1 to 6, resistance steps by 20, 18, 16, 16 and 16 while V rises by 1 each
            ' time. So resistance 48 pairs with V 2, and 96 pairs with V 5.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V1", "0")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V2", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V3", "2")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V4", "3")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V5", "4")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V6", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V7", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V8", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V9", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R10", "96")
            ' V10 ends the resistive curve at index 136, and Analog Input 4 begins at 137.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V10", "5")

            ' Analog input 4 carries digital input I. It also has its own shutdown, warning and
            ' open circuit rows ahead of its ten calibration pairs.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 4", "LOP Current Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay (Sec)", "1")
            ' The shutdown row defaults to "Enable" and the warning row to "None". The shutdown
            ' threshold of 10 sits below the warning threshold of 20, so a falling value crosses
            ' the warning level first.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O1", "0")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O2", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O3", "2")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O4", "3")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O5", "4")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O6", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O7", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O8", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O9", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O10", "5")

            ' Outputs A to F each take exactly two rows, source then polarity.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Output A Source", "Disable")
            ' The outputs fill indices 168 to 179. The source row of the output at position n (A =
            ' 0) is at 168 + 2n, with polarity right after it. For output F, that is source at 178
            ' and polarity at 179.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output A Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Output B Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output B Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Output C Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output C Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Output D Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output D Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Output E Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output E Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Output F Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output F Polarity", "Active High")

            ' The Timers section starts at index 180 and has eighteen rows for any MainsSensing
            ' value, because each of its two mains-dependent branches adds one row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            ' "General" is used as a group name here, in Module, in Rotary Actuator and in
            ' Strings. A group name only identifies rows together with the section above it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' One row in either branch, so the timer rows that follow keep their positions when
            ' mains sensing is absent.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' This row is at index 185. Its value "2" is the same as in the mains branch, so
                ' only the label depends on MainsSensing.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If
            ' Alternator Detect Delay defaults to 3 seconds at index 186, one second longer than
            ' the 2-second mains detect delay just above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            ' As above, this is a single row whose default stays 5 whether or not mains sensing is
            ' present.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' This row is at index 188. Here too only the label depends on MainsSensing, as
                ' for the detect delay.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            ' The 60-second deep sleep delay and the 30-second power save delay at index 193 are
            ' stored apart from the Module rows that enable or disable those modes.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            ' Auto Exit Time closes the Timers section at index 197. The Generator section begins
            ' at 198.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' With 4 poles and 50 Hz, synchronous speed is 120 × 50 / 4 = 1500 RPM. This matches
            ' the 1500 RPM target and requested speed set further down.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            ' The generator AC system defaults to "1 Phase", while the Mains section defaults its
            ' AC system to "3 Phase". The two defaults are independent rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset AC System", "1 Phase")
            ' The 200-volt healthy minimum lies between the 180-volt under-voltage and 260-volt
            ' over-voltage shutdown thresholds below. The 50 Hz healthy minimum likewise lies
            ' between the 45 Hz and 55 Hz frequency limits.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Phase Reversal Detection", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            ' Each limit has separate shutdown and warning rows. By default only the shutdowns are
            ' enabled, and the warning thresholds repeat the shutdown values (180 V, 260 V, 45 Hz,
            ' 55 Hz).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Yes")
            ' The voltage rows fill indices 206 to 213 and the frequency rows 214 to 221. Each
            ' limit takes four rows in a fixed order: shutdown enable, shutdown threshold, warning
            ' enable, warning threshold.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Yes")
            ' Labels are stored exactly as typed. This one has no space before "(Hz)", unlike its
            ' neighbours, so a label lookup has to match it character for character.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold(Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "55")
            ' Both branches add thirteen rows: six for current monitoring and seven for load
            ' monitoring. The defaults are identical, so a device without CT load sensing still
            ' produces the same row layout.
            If frmMain.ProductProperties.CTLoad.Equals(0) Then

                ' With CTLoad at zero, indices 222 to 234 are all labelled "Reserved", and
                ' position alone identifies each value. For example, 222 holds "200" for the CT
                ' ratio, 224 the threshold "120", and 226 the "0.1" correction factor.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0.1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Reserved", "40")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
            Else
                ' The CT ratio is "200" and the over-current threshold is 120 amps, tripping after
                ' 10 seconds. Both rows are plain strings that a reader has to convert.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")


                ' With the defaults, an over-load threshold of 110 % of a 40 kW rating trips at 44
                ' kW, after a 30 second delay.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                ' The over-load action defaults to "Shutdown", the same as the over-current and
                ' unbalanced-load actions in this branch.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
                ' The unbalanced load threshold of 10 % and its 10-second delay close the CT block
                ' at index 234. The Mains section starts at 235.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")

            End If
            ' Both branches add seventeen mains rows with identical defaults. Without mains
            ' sensing they are written under "Reserved" labels so the engine section starts at the
            ' same row either way.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then


                ' The section text "Mains" is on the first row of both branches, so the section
                ' boundary at index 235 stays visible even when every label reads "Reserved".
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Reserved", "Enable")
                ' Under-voltage trip "150" and return "180" are at indices 241 and 242, matching
                ' the named branch position for position.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "150")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "180")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "250")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "280")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "20")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "65")



            Else


                ' The Mains Monitoring master row defaults to "Disable", while each limit's own
                ' enable row below defaults to "Enable". The two settings are separate rows.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Partial Healthy Phase", "Disable")
                ' Each mains limit has an enable row, a trip value and a return value. For
                ' under-voltage the return value (180 V) sits above the trip value (150 V).
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Under Voltage Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Over Voltage Monitoring Enable", "Enable")
                ' Over-limits reverse the order of the under-limits: trip 280 V is above return
                ' 250 V, and over-frequency trip 65 Hz is above return 60 Hz. Each voltage limit
                ' keeps a 30-volt gap between trip and return, under-frequency a 10 Hz gap, and
                ' over-frequency 5 Hz.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Under Frequency Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Over Frequency Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")

            End If
            ' The crank disconnect speed here (600 RPM) is below the under-speed threshold (700
            ' RPM) set in speed monitoring.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' The Engine section starts at index 252 with "Start Attempts" set to 3. The crank
            ' disconnect rows fill 252 to 262.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' With the 4 poles set in the Generator section, 20 Hz corresponds to 120 × 20 / 4 =
            ' 600 RPM. That is the same speed as the engine-speed disconnect row just below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' Flywheel teeth and W-point frequency have no effect by default, because engine speed
            ' is sensed from alternator frequency.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "W-point Frequency", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' At 4 poles, the 700 RPM under-speed threshold corresponds to 700 × 4 / 120 ≈ 23.3
            ' Hz. The 1600 RPM over-speed threshold two rows down is 100 RPM above the 1500 RPM
            ' target.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            ' The battery rows fill indices 272 to 277. Low (9 V) and high (18 V) battery voltage
            ' both default to "Warning" after 30 seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            ' A charging alternator failure defaults to "Shutdown" at 10 volts after 30 seconds.
            ' This threshold is separate from the crank-disconnect charging voltage threshold of
            ' "1" above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")
            ' The preheat timer defaults to 0 seconds. The coolant temperature limit row is
            ' "Disable", but its 60 degC value is still written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temperature Limit", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temperature Limit (degC)", "60")
            ' "Engine Type" is at index 284. Every ECU measurement and control enable row from 285
            ' to 293 defaults to "Disable", except the requested speed, which holds "1500".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Control Unit", "Engine Type", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Measurements From ECU", "Lube Oil Pressure From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Coolant Temperature From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Running Hours From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Battery Voltage From ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Controls To ECU", "Speed To ECU", "Disable")
            ' 1500 RPM matches the 4 pole, 50 Hz alternator speed set in the generator section.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Requested Speed To ECU", "1500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start/Stop To ECU", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Preheat To ECU", "Disable")
            ' Each ECU fault (communication failure, amber, red, malfunction, protect) takes three
            ' rows in the same order: action, activation and delay. All of them default to no
            ' action.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication Setup", "SGC Source Address", "3")
            ' The source addresses are at indices 294 and 295. The ECU fault triples start at 296,
            ' so the fault at position n (counting from 0) starts at 296 + 3n. The protect fault,
            ' at position 4, starts at 308.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Source Address", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Communication Failure Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Communication Failure Activation", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Communication Failure Activation Delay", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Amber Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Amber Activation", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Amber Activation Delay", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Red Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Red Activation", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Red Activation Delay", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Malfunction Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Malfunction Activation", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Malfunction Activation Delay", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Protect Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Protect Activation", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU Protect Activation Delay", "0")
            ' These rows fill indices 311 to 314. The shutdown threshold of 20 bar is below the
            ' 30-bar warning, so falling pressure crosses the warning value first. Both rows
            ' default to "Disable".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Shutdown", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown Threshold (bar)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning Threshold (bar)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Coolant Temperature", "Engine Coolant Temp Shutdown", "Disable")
            ' The coolant warning threshold of 25 sits below the shutdown threshold of 27, so a
            ' rising temperature crosses the warning value first. Both are "Disable" by default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temp Shutdown Threshold", "27")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temp Warning", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temp Warning Threshold", "25")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' The Maintenance section fills indices 319 to 323. It has the filter alarm action and
            ' a due point of 100 engine hours, followed by three date rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' The due date rows are written with empty values in both branches. Without an RTC
            ' they keep their places under "Reserved" labels, so the row count does not change.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If

            ' Both branches add twenty actuator rows with identical defaults, so the rows before
            ' the delimiter total the same on every device variant.
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' The actuator rows fill indices 324 to 343. "Rotary Actuator" is on the first row
                ' of both branches. In this branch, index 324 holds "PID", 333 the speed selection
                ' "Isochronous" and 335 the target "1500".
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
                ' Gen EGov Config starts at index 333. In this branch, the droop row at 334 is
                ' "Reserved" whatever CTLoad is.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Reserved", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PID On Time", "60")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Gen Set Speed Selection", "Isochronous")
                ' Inside the actuator branch, the droop row is still a single row when CT load
                ' sensing is absent. It is only relabelled, so the gain rows after it do not
                ' shift.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    ' This row is index 334. It reads "Gen Droop %" only when GoverningMode and
                    ' CTLoad are both non-zero. In every other combination, the label at this
                    ' index is "Reserved" and the value is "0".
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Droop %", "0")
                End If
                ' This target speed and the ECU requested speed are separate rows that both hold
                ' "1500". Changing one default leaves the other at 1500.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Target Speed", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Proportional Gain", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Integral Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Derivative Gain", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Friction Setoff", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Gain schedule trigger (%)", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Loading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Unloading Factor", "100")
                ' "Running Steps" is the last parameter row, at index 343. It is the only row in
                ' its group, and the delimiter follows at 344.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If
            ' The "|END|" row closes the parameter rows. Every row added after it is a display
            ' string, so new parameter rows have to be added above this line.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")
            ' Profile Name is the last row, at index 354. On success, an empty table ends with 355
            ' rows for every combination of the five ProductProperties values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

        Catch ex As Exception
            ' Returns False on any exception, including a missing table or too few columns. Rows
            ' already added are not removed.
            Return False
        End Try
        ' Only reached after every row, the strings included, has been added without an exception.
        Return True

    End Function
End Module
