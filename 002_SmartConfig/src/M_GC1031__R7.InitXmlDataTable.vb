Imports System.IO.Ports
Imports System.Xml.XPath

Partial Module M_GC1031__R7

    ''' <summary>
    ''' Builds the default parameter set in the first table of frmMain.FileSavingDataSet and returns
    ''' True only once every row has been added. Rows are appended to whatever the table already
    ''' holds and nothing here clears it first, so running this twice on the same table lists each
    ''' parameter twice. Each row passes four text values in order: section, group, parameter label
    ''' and default value. The table needs at least four columns, because DataTable.Rows.Add throws
    ''' when given more values than there are columns, and the Catch turns that into False.
    ''' </summary>
    Public Function InitXmlDataTable_GC1031_R7() As Boolean
        ' Every statement here, including the reads of frmMain.FileSavingDataSet and the
        ' ProductProperties flags, sits inside this Try. A missing data set or a failing flag read
        ' therefore ends the method the same way a failed Rows.Add does: it returns False and
        ' keeps whatever rows were already added.
        Try


            ' The new name ties the table to this model. Tables(0) must already exist, otherwise
            ' indexing throws and the Catch returns False before any row is added.
            frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC1031_R7"
            ' A section or group name appears only on the first row of its block. The following
            ' rows leave those cells empty, so a row's section and group come from the nearest
            ' earlier row that names them, and moving a row across a block boundary changes where
            ' it belongs.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Power On Mode", "Stop")
            ' Every value in this method is passed as a string literal, numbers included, so a
            ' default such as "50" or "9600" reaches Rows.Add as text. The empty strings are real
            ' empty cells, and they mark rows that take the Module section and the General group
            ' from the row above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            ' Language is the last of the six General rows. The next row names only a group,
            ' Display, and leaves the section empty, so Display and every row up to the Inputs row
            ' still belong to the Module section.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language", "English")

            ' Power save mode is enabled by default here, and its 30 second delay is set later
            ' under Timers.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            ' Display has two rows, contrast at 50 and this switch. Module then goes on with
            ' Communication, Auto Exercise and Auto Exercise1. With General and Display that makes
            ' 25 Module rows, whichever feature flags are set.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' The RS485, RTC, mains sensing and CT load checks each write the same number of rows
            ' in both branches, with the same default values, and only the label changes to
            ' "Reserved". Every later row therefore sits at the same position whether or not the
            ' product has the feature, so a row added to or removed from one branch has to be
            ' matched in the other.
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                ' The Reserved branch still names the Communication group on its first row, so the
                ' group starts at the same row in both branches and only the parameter labels
                ' change.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                ' Against the Reserved branch, position by position: None is the communication
                ' mode, 2 the MODBUS slave ID, 9600 the baud rate and None the parity. Both
                ' branches hold the same four values in the same order.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If

            ' Both branches write 13 rows with identical values: 6 under "Auto Exercise" and 7
            ' under "Auto Exercise1". Only the labels depend on the RTC flag.
            If frmMain.ProductProperties.RTC.Equals(0) Then

                ' As with Communication, the Reserved rows keep the Auto Exercise and Auto
                ' Exercise1 group names, so the second group starts on the seventh row of this
                ' block in both branches.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "20 min run")
                ' This row and the next three line up with Occurance, Event Day, Start Time and
                ' Exercise Skip Enable in the other branch, holding Weekly, 1, 1200 and Disable.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Weekly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise1", "Reserved", "Disable")
                ' The last six rows here form two identical triplets, January, 1 and 1200. The
                ' other branch labels them as the month, day and start time of event 1 and then of
                ' event 2.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")

            Else

                ' The exercise option defaults to Disable. The 20 minute cycle, weekly occurrence,
                ' day 1, start time 1200 and skip setting after it are written either way. Labels
                ' such as "Occurance" are stored exactly as spelled here.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Exercise Option", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Standard Cycle", "20 min run")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Occurance", "Weekly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Day", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise Skip Enable", "Disable")
                ' Auto Exercise1 opens with the 45 minute burn-off, which is also disabled. Two
                ' events follow with the same defaults, January, day 1 and 1200, so the two event
                ' triplets can be told apart only by label and position, not by value.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise1", "45 min Burn Off", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Month", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Day", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Month", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Day", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Start Time", "1200")

            End If

            ' Every digital input starts as "Not Used". Its other four rows are still written, so
            ' each input always occupies a fixed five-row block with the same label pattern.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            ' Every digital input written in this method gets the same polarity, action,
            ' activation and delay defaults: Close To Activate, Shutdown, From Monitoring On and 1
            ' second.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Digital Input B Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input B Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Digital Input C Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input C Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Digital Input D Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input D Activation Delay (Sec)", "1")

            ' Input E is the last input with its own group. From the next row on, the group column
            ' names analog inputs instead of digital ones.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Digital Input E Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Activation Delay (Sec)", "1")

            ' Analog Input 1 covers 27 rows: this sensor selection, the five-row block for input
            ' G, the open-circuit alarm and the twenty-row R/T curve. No row after this one names
            ' a new group until Analog Input 2, so all of them inherit this group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 1", "Engine Temp Sensor selection", "Engine temperature Sensor")

            ' Input G's block has no group name of its own, so its rows are told apart from the
            ' other inputs only by the letter inside each label.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")
            ' The open-circuit alarm for the engine temperature input is enabled by default. It
            ' sits between input G's block and the curve, still inside Analog Input 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")

            ' Ten pairs, each R row directly followed by its T row. Resistance rises from 35 to
            ' 1000 while temperature falls from 125 to 25, so a lower resistance pairs with a
            ' higher temperature. For example, 93 pairs with 90 and 220 pairs with 65. All ten
            ' pairs are written in rising resistance order.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R1", "35")
            ' T1 pairs with R1, so the lowest resistance, 35, gives the highest temperature, 125.
            ' Keep each pair adjacent: only the number in the label and the row order link an R
            ' value to its T value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T1", "125")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R2", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T2", "110")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R3", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T3", "100")

            ' From R4 to R5 resistance rises by 27, from 93 to 120, while temperature drops by
            ' only 5, from 90 to 85. From R6 to R7 it rises by 238, from 220 to 458, for a drop of
            ' 20, from 65 to 45, so the points are far from evenly spaced.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R4", "93")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T4", "90")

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

            ' R10 and T10, 1000 and 25, close the curve. The ten points are stored exactly as
            ' given, and nothing in this method checks that R keeps rising or T keeps falling.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R10", "1000")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T10", "25")


            ' Analog Input 2 owns only this row and the five-row block for input H. The Fuel Level
            ' Monitoring row after them starts a new group, so the fuel settings and the fuel
            ' sensor curve belong to that group and not to Analog Input 2.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 2 ", "Fuel Sensor selection", "Fuel Level sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")


            ' The notification threshold (15%) is above the shutdown threshold (10%), so as the
            ' fuel level falls the notification level is crossed first. With the 50 L tank
            ' default, 10% is 5 L and 15% is 7.5 L.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            ' Both low fuel actions start enabled, so by default a falling level raises the
            ' notification first and then reaches the shutdown.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            ' The fuel theft alarm is enabled by default, and its rate threshold comes next.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            ' With the default 50 L tank, 50 %/Hr comes to 25 L per hour.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            ' The fuel level input's open-circuit alarm is enabled by default, like the engine
            ' temperature one.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")

            ' Fuel Sensor Reference, default Engine Body, has no group of its own. It sits between
            ' the alarm rows and the curve, so it and the twenty curve rows belong to Fuel Level
            ' Monitoring, which ends up with 29 rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")


            ' Ten pairs, each R row followed by its L row, and both values rise: 14 pairs with 0
            ' and 184 pairs with 100. L steps by 10 up to 80 at point 9, then goes to 100 at point
            ' 10, so the last segment spans 20 rather than 10.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R1", "14")
            ' Reading the pairs together, a resistance of 110 (R5) corresponds to a level of 40
            ' (L5), and 14 (R1) to 0.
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

            ' The steps in R shrink toward the top of the curve: 37 from R3 to R4, then 36, 29, 20
            ' and 12, and only 3 from R8 to R9. The step from R9 to R10 grows back to 10.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R9", "174")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L9", "80")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R10", "184")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L10", "100")


            ' Analog Inputs 1 and 2 default to a named sensor, but Analog Input 3 defaults to Not
            ' Used. Its group holds this row and the five-row block for input F, and the LOP
            ' Sensor group after it takes the thresholds and the curve.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 3", "LOP Resistive Sensor selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")


            ' The warning threshold (15 bar) is above the shutdown threshold (10 bar), so as
            ' pressure falls the warning level is reached first.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            ' Both the low oil pressure shutdown and the warning start enabled.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' This is one of the few setting rows written with an empty value. Apart from it and
            ' the three maintenance due date rows, every row before the Delimiter gets a non-empty
            ' default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")

            ' R rises from 10 to 96 and V from 0 to 5 over points 1 to 6. Points 7 to 10 repeat 96
            ' and 5, so all ten pairs are still written, but only the first six differ from one
            ' another.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R1", "10")
            ' V rises by exactly 1 per point, while R rises by 20, 18, 16, 16 and 16. So R1 = 10
            ' gives V1 = 0, and R6 = 96 gives V6 = 5.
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

            ' From here to point 10 every pair repeats R6 and V6, 96 and 5. These rows keep the
            ' same ten-pair layout as the engine temperature and fuel curves.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V7", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V8", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V9", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V10", "5")


            ' Analog Input 4 is the last analog group and the largest, with 31 rows. It holds this
            ' selection, input I's block, the shutdown, warning and open-circuit rows, and the
            ' twenty-row I/O curve, all under this group because none of them names a new one.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 4", "LOP Current Sensor selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay (Sec)", "1")

            ' These rows use short labels with no LOP prefix. They are told apart from the LOP
            ' Sensor rows above only by the Analog Input 4 group they inherit.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")

            ' The warning threshold, 20, is above the shutdown threshold, 10, the same order as in
            ' LOP Sensor. Here, though, the warning action defaults to None while the shutdown is
            ' enabled.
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

            ' As in the resistive curve, points 7 to 10 repeat point 6, 96 and 5.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O7", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O8", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O9", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor I10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Curr Sensor O10", "5")


            ' Each output is a two-row block: source and polarity. All outputs start disabled and
            ' active high.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Output A Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Output A Polarity", "Active High")

            ' The Outputs section holds six such blocks, A to F, twelve rows in all, each under a
            ' group named after its output.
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

            ' Timers opens with the Cranking group. The two start delays below name no group, so
            ' they belong to Cranking too, which gives it four rows, all at 5 seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' This is a second group named General, the first being under Module. A group name
            ' alone does not identify a row; section and group have to be read together.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' One row is written either way, with value 2, so Alternator Detect Delay and the rows
            ' after it stay in place when mains sensing is absent.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")

            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")

            End If

            ' Alternator detection waits 3 seconds, one more than the 2 written for mains
            ' detection just above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")

            ' From warm-up on, most timer defaults are 5 seconds. The exceptions are the power
            ' save delay at 30 and the LIM ramp, sounder alarm and auto exit times at 60.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            ' As with the mains detect delay, a single row with value 5 is written in both
            ' branches so the cooling and stopping timers keep their positions.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If


            ' Nine fixed timers follow, none of them feature-dependent. So the Timers section
            ' always has 4 Cranking rows and 14 General rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LIM Ramp Time (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")
            ' Generator opens with Alternator Config: ten rows from Alternator Present to the
            ' nominal frequency, written for every product.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            ' The generator's AC system defaults to 1 Phase, while the Mains section further down
            ' defaults its AC system to 3 Phase.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            ' The minimum healthy voltage, 200, is 30 V below the 230 V nominal and 20 V above the
            ' 180 V under-voltage shutdown threshold written below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            ' The minimum healthy frequency, 50, is the same as the nominal frequency written a
            ' few rows below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Phase Reversal Detection", "Disable")
            ' Genset phase reversal detection is disabled and its action is None, so neither
            ' setting acts by default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Phase Reversal Action", "None")
            ' Auto load transfer starts disabled.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Nominal Voltage (volt)", "230")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Nominal Frequency (Hz)", "50")
            ' voltage monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Yes")
            ' Under and over voltage limits of 180 and 260 sit 50 V below and 30 V above the 230 V
            ' nominal. Each warning threshold equals its shutdown threshold, but the warnings are
            ' set to "No", so only the shutdowns act by default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "180")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "180")

            ' Each voltage and frequency setting is an enable row followed by its threshold row.
            ' These enable values use Yes and No, not the Enable and Disable used in most other
            ' groups.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "260")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold (volt)", "260")

            'frequency monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Yes")
            ' The frequency limits are 5 Hz either side of the 50 Hz minimum healthy frequency. As
            ' with voltage, each warning uses the same threshold as its shutdown and is set to
            ' "No".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "45")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold(Hz)", "55")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "55")
            ' Both branches write 14 rows with identical values, 5 under "Current monitoring" and
            ' 9 under "Load Monitoring". Only the labels depend on CT load support.
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                ' The Reserved rows keep both group names, Current monitoring and Load Monitoring,
                ' so Load Monitoring starts on the sixth row of this block in either branch.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Reserved", "40")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
            Else
                ' The defaults are a CT ratio of 200 and an over-current threshold of 120 A with a
                ' 10 second delay, and an over-current triggers a shutdown.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
                ' With the default rating of 40 kW, an over-load threshold of 110% comes to 44 kW.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
                ' Unbalanced load also triggers a shutdown, at 10% after 10 seconds. The extended
                ' over-load trip is enabled with a threshold of 10%.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")

            End If

            ' Both branches write 16 rows with identical values, so a product without mains
            ' sensing still stores the mains defaults under "Reserved" labels and the engine rows
            ' keep their positions.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' The Mains section name is on the first row of both branches, so the section
                ' starts at the same row whichever branch runs.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Reserved", "Enable")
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
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Under Voltage Monitoring Enable", "Enable")
                ' Under voltage trips at 150 and returns at 180, 30 above the trip. Over voltage
                ' trips at 280 and returns at 250, 30 below it. Each return value lies on the
                ' normal side of its trip value.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Over Voltage Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Under Frequency Monitoring Enable", "Enable")
                ' Under frequency trips at 20 and returns at 30, a 10 Hz band. Over frequency
                ' trips at 65 and returns at 60, a 5 Hz band.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Over Frequency Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")

            End If

            ' Engine opens with Crank Disconnect, ten rows. The defaults allow three start
            ' attempts and a disconnect pressure of 4 bar.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' The crank disconnect thresholds default to 20 Hz alternator frequency, 600 RPM
            ' engine speed and 30 V minimum alternator voltage.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            ' This 600 RPM disconnect speed is below the 700 RPM under-speed threshold written
            ' under Speed Monitoring.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Minimum Alternator Voltage (Volt)", "30")
            ' Speed monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' The flywheel tooth count, 110, is written even though the speed source defaults to
            ' alternator frequency.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")

            ' Under-speed at 700 RPM and over-speed at 1600 RPM both wait 3 seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")


            ' Gross over-speed is the last of the 8 Speed Monitoring rows. It is given in percent,
            ' 100, not in RPM like the thresholds above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")


            ' Battery monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            ' Battery monitoring warns at 9 V on the low side and at 18 V on the high side, each
            ' after 30 seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")


            ' Maintenance has five rows in either branch: the alarm action, the engine-hours due
            ' point and three due date rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' The due date cells are empty in both branches. Only the labels depend on the RTC
            ' flag, and the default due point is set by engine hours alone (100).
            If frmMain.ProductProperties.RTC.Equals(0) Then

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")

            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If

            ' Here the two branches write different numbers of rows. The Reserved branch writes 30
            ' rows in five groups and the other writes 25 in four. So the Delimiter row and the
            ' string rows after it sit at positions that depend on GoverningMode.
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' The Rotary Actuator section is named on the first row of both branches, and the
                ' first three values, PID, 4 and Clockwise, are the same in each.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")

                ' These six Engine Start Strategy values, 50, Isochronous, Enable, 1600, 1600 and
                ' 60, are the first six of the other branch. That branch then adds five more:
                ' three LIM gains and two cold sweep rows.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")

                ' These ten values match, in order, the ten Gen EGov Config rows of the other
                ' branch, from Set Speed Selection through Unloading Factor. The 0 here sits where
                ' that branch writes the droop row.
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

                ' Engine EGov Configuration exists only in this branch. Its eight values repeat
                ' the last eight Gen EGov Config values above, from 1500 to the final 100.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")

                ' Start / Stop Device Config gets three rows here: 100, then Dummy1 and Dummy2 at
                ' 0. The other branch writes a single Running Steps row.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dummy1", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dummy2", "0")

            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PID On time", "60")
                ' The LIM gains default to P 150, I 100 and D 0. Neither they nor the cold sweep
                ' rows have a counterpart in the Reserved branch.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LIM P Gain", "150")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LIM I Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LIM D Gain", "0")
                ' Cold sweep is enabled, with an angle of 70 degrees by its label.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Cold Sweep Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Cold Sweep Angle (Deg)", "70")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
                ' Inside the actuator branch, the droop row also depends on CT load support. One
                ' row with value "0" is written either way, so the gain rows after it keep their
                ' position.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then

                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")

                Else
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Droop %", "0")
                End If
                ' The target speed, 1500, lies between the 700 RPM under-speed and 1600 RPM
                ' over-speed thresholds written under Speed Monitoring.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Target Speed", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")

                ' The gain schedule trigger is 1%, and the loading and unloading factors both
                ' start at 100.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

                ' Running Steps is the only Start / Stop Device Config row in this branch and the
                ' last row before the Delimiter.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")

            End If
            ' This row marks the end of the parameter rows. It is added after both actuator
            ' branches, so every configuration ends its settings with it, and the text label rows
            ' follow.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            ' These labels run A to I, the order in which FinaliseXmlConfig writes the input
            ' names. If an input block moves, keep this list in step with it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            ' Each string row pairs a short label such as "Aux Input B" with its default display
            ' text, "Auxiliary Input B". All of them inherit the Strings section and General group
            ' from the first row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")
            ' Profile Name, default "Profile 1", is the last row added. It belongs to Strings and
            ' General like the aux input labels.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

        Catch ex As Exception
            ' Any exception ends filling early and returns False. Rows added before the failure
            ' stay in the table and the table keeps its new name, because nothing here removes
            ' them, so a False result leaves a partial parameter set behind.
            Return False
        End Try
        ' This is reached only when every Rows.Add inside the Try ran without throwing. On any
        ' failure the Catch returns False before this point.
        Return True

    End Function

End Module
