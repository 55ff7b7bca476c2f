Imports System.Windows.Forms

Partial Module M_SGC110__R3

    ''' <summary>
    ''' Appends this model's factory default parameter set to FileSavingDataSet.Tables(0). Each
    ''' setting becomes one row of four values: category, group, parameter name and value. Rows are
    ''' added to whatever the table already holds, and nothing here clears it, so a second call
    ''' appends a second full set. The feature flags below never change the row count or the default
    ''' values. They only replace parameter names with "Reserved", so each setting keeps the same
    ''' row position on every unit of this model.
    ''' </summary>
    Public Function InitXmlDataTable_SGC110_R3() As Boolean
        ' The method only appends to frmMain.FileSavingDataSet.Tables(0) and reads
        ' frmMain.ProductProperties, so Tables(0) must already exist, with its columns defined,
        ' before the call. Rows land in the order of the Add statements, so that order is the row
        ' layout. Counted from the first row this method adds, a complete run appends 355 rows:
        ' 344 parameter rows at offsets 0 to 343, the delimiter at offset 344 and ten label rows
        ' at offsets 345 to 354.
        Try
            ' The device name must match exactly. For any other name the table keeps its current
            ' name, but all the rows below are still added.
            If frmMain.ProductProperties.DeviceName = "SGC110 (R3.0)" Then
                ' Visual Basic string equality treats Nothing as an empty string, so a DeviceName
                ' of Nothing fails this test instead of throwing. The empty parentheses after
                ' TableName change nothing, and this is an ordinary property assignment. It is the
                ' only statement in the method whose effect depends on the device name.
                frmMain.FileSavingDataSet.Tables(0).TableName() = "ParameterSet_SGC110_R3"
            End If


            ' Only the first row of a section fills the category and group cells, and the rows
            ' after it leave them empty until the next group begins. Every row passes four values.
            ' DataRowCollection.Add throws when it is given more values than Tables(0) has
            ' columns, and the Catch below then returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Power On Mode", "Stop")
            ' Counted from the first row this method adds, the Module / General rows take offsets
            ' 0 to 4 and the two Display rows take offsets 5 and 6. These offsets, like all the
            ' later ones given here, hold only while every flag branch keeps its row count.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            ' Deep Sleep Mode defaults to Disable, yet the Deep Sleep Mode Delay row in the Timers
            ' section still carries 60 sec, so the delay value is saved even while its mode is
            ' off.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            ' Every value is passed as a plain string such as "Enable" or "English", and nothing
            ' is converted here. A value column typed as something other than String could reject
            ' text like "Stop", and the failure would send control to the Catch.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language", "English")
            ' The display contrast default is 50 %.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            ' Power Save Mode is enabled here, but its delay of 30 sec is set much further down,
            ' in the Timers section at offset 194, so the mode and its delay sit in different
            ' sections.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")


            ' RS485Support, RTC, MainsSensing, CTLoad and GoverningMode each pick one of two
            ' branches. Both branches add the same number of rows with the same values and differ
            ' only in the parameter names. A row added to or dropped from one branch has to be
            ' matched in the other, or every later row shifts by that many places.
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                ' The test is Equals(0), so the reserved names are written only when Equals
                ' matches the flag to 0. Any other value, not only 1, takes the Else branch and
                ' its named rows. Either way these four rows fill offsets 7 to 10.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                ' In the named branch the defaults are Communication Mode None, slave ID 2, 9600
                ' baud and parity None. "9600" is stored as text and is not checked against any
                ' list of allowed rates here.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If

            ' Each branch adds twelve rows, six for each exercise slot, with identical values. The
            ' reserved branch also starts its second block with the "Auto Exercise" group name, so
            ' both branches put a group heading on the same rows.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                ' Offsets 11 to 16 hold the first exercise slot and offsets 17 to 22 hold the
                ' second. Both slots carry the same six defaults, Enable, Monthly, Monday, 1200, 5
                ' and Enable, so with the defaults the two exercises are set alike.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            Else
                ' Row by row, Exercise 1 Enable through Exercise 1 Load Transfer Enable line up
                ' with the six Reserved rows of the If branch. For example, the row at offset 14
                ' is the Exercise 1 Start Time slot, whichever name it carries.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 1 Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Occurrence", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Start Day", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 On Duration", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 1 Load Transfer Enable", "Enable")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 2 Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Occurrence", "Monthly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Start Day", "Monday")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 On Duration", "5")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Exercise 2 Load Transfer Enable", "Enable")
            End If

            ' Digital inputs A to E take five rows each, always in this order: source, polarity,
            ' action, activation, delay. Inputs G, H and F use the same five rows but sit inside
            ' the analog input sections below, under Analog Input 1, 2 and 3 respectively.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            ' Inputs A to E fill offsets 23 to 47, five rows each, so input n, counting A as 0,
            ' starts at 23 + 5n. Input C, with n = 2, starts at 33. All eight inputs, A to H, get
            ' the same five defaults: Not Used, Close To Activate, Shutdown, From Monitoring On
            ' and a 1 second delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")


            ' Input B starts at offset 28, which is 23 + 1 × 5. Each later input adds five, giving
            ' 33, 38 and 43 for C, D and E.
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


            ' Input E, at offsets 43 to 47, is the last input with a group of its own. The
            ' remaining input rows sit inside the analog input groups that follow.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Digital Input E Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input E Activation Delay (Sec)", "1")


            ' Analog Input 1 begins at offset 48 with its sensor selection row, and input G
            ' follows at offsets 49 to 53. The selection row therefore always comes before the
            ' digital input that shares its section. The same shape of one selection row plus five
            ' input rows repeats for Analog Input 2 with H and for Analog Input 3 with F.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 1", "Engine Temp Sensor Selection", "Engine temperature Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")

            ' The circuit open alarm at offset 54 opens a new group within the Inputs category.
            ' The twenty calibration rows after it stay in that group because their category and
            ' group cells are empty.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Coolant Temperature", "Engine Coolant Temp Circuit Open Alarm", "Enable")
            ' These are ten R/T pairs, each R row directly followed by its T row. In the defaults
            ' R rises from 35 to 1000 while T falls from 125 to 25, so each pair is listed in
            ' order of rising R. For example, R4 = 93 goes with T4 = 90 and R5 = 120 with T5 = 85.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R1", "35")
            ' The twenty R/T rows take offsets 55 to 74, and pair n sits at offsets 53 + 2n and 54
            ' + 2n. For example, R4 is at 61 and T4 at 62, while R10 and T10 are at 73 and 74.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T1", "125")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R2", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T2", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R3", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T3", "100")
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
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp R10", "1000")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp T10", "25")


            ' The group text "Analog Input 2 " ends with a space, unlike the other analog group
            ' names, and is stored exactly as written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 2 ", "Fuel Sensor Selection", "Fuel Level sensor")
            ' Analog Input 2 starts at offset 75. Input H takes offsets 76 to 80, and the Fuel
            ' Level Monitoring group starts at offset 81.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")
            ' Low Fuel Level Shutdown is on by default at offset 81. Its threshold row follows at
            ' 82, the notification pair at 83 and 84, and the tank capacity at 85.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' The shutdown threshold of 10 % sits below the notification threshold of 15 %. With
            ' the default 50 L tank these come to 5 L and 7.5 L.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            ' The theft threshold is a rate in percent per hour. On the default 50 L tank, 50 %/Hr
            ' comes to 50 × 50 / 100 = 25 L per hour, half the tank.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            ' Fuel Sensor Reference defaults to Engine Body at offset 89. It is the last fuel
            ' setting before the twenty calibration rows at offsets 90 to 109.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' These are ten R/L pairs, with both values rising: R runs from 14 to 184 while L runs
            ' from 0 to 100. L1 = 0 and L10 = 100 are the two ends of the table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R1", "14")
            ' Fuel pair n sits at offsets 88 + 2n and 89 + 2n, so R1 is at 90, L1 at 91, and R10
            ' and L10 are at 108 and 109.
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
            ' The R steps shrink toward the top of the table. From R8 = 171 to R9 = 174, R rises
            ' by only 3 while L rises by 10, against a rise of 37 from R3 = 37 to R4 = 74 for the
            ' same 10 step in L.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R9", "174")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L9", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor R10", "184")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor L10", "100")


            ' Analog Input 3 takes offsets 110 to 136: the sensor selection row at 110, input F at
            ' 111 to 115, the open circuit alarm at 116 and the twenty R/V rows at 117 to 136. LOP
            ' Resistive Sensor Selection defaults to Not Used, but the calibration values are
            ' still written in full.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 3", "LOP Resistive Sensor Selection", "Not Used")
            ' Input F comes last of the eight digital inputs in row order, after G and H, even
            ' though its letter comes before theirs. In all, 8 × 5 = 40 digital input rows are
            ' written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")
            ' Of the three open circuit alarm rows under Inputs, this is the one whose value is an
            ' empty string. The engine coolant and fuel level ones hold Enable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Open circuit alarm", "")
            ' These are ten R/V pairs. From R6 onward every pair repeats 96 and 5, so the ten-row
            ' table is kept while the values stop changing after the sixth point.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive R1", "10")
            ' LOP pair n sits at offsets 115 + 2n and 116 + 2n, so R1 is at 117 and V10 at 136.
            ' From R1 to R6 the steps in R are 20, 18, 16, 16 and 16, while V rises by 1 at each
            ' step, from 0 to 5.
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
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Resistive V10", "5")


            ' Analog Input 4 is always written as 31 reserved rows, with no feature flag to check.
            ' The last twenty values repeat the ten R/V pairs of the Lube Oil Pressure table
            ' above, from 10/0 through the repeated 96/5.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 4", "Reserved", "Not Used")
            ' The first six rows of this block, at offsets 137 to 142, carry the same six values
            ' as the start of Analog Input 3. These are Not Used for the selection and for the
            ' input source, then Close To Activate, Shutdown, From Monitoring On and 1. The
            ' repeated R/V values sit at offsets 148 to 167.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
            ' The five values Enable, 10, None, 20 and None, at offsets 143 to 147, sit between
            ' the input-shaped rows and the R/V values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")

            ' Outputs A to F take two rows each, source then polarity, and all default to Disable
            ' and Active High.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Output A Source", "Disable")
            ' Outputs fill offsets 168 to 179, two rows each. Output n, counting A as 0, has its
            ' source at 168 + 2n and its polarity at 169 + 2n, so output F, with n = 5, lands at
            ' 178 and 179.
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

            ' Every timer value in this section is in seconds, as its label states.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' The Timers section runs from offset 180 to 197, 18 rows in all, whichever way
            ' MainsSensing is set, because each of the two flag tests below adds exactly one row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' MainsSensing gates this row, the return-to-mains delay row and the whole Mains
            ' section below. The reserved rows keep the values 2 and 5, so the timer rows that
            ' follow stay in place.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If
            ' The Mains Detect Delay slot is at offset 185, Alternator Detect at 186, Warm-Up at
            ' 187 and the return-to-mains slot at 188.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If
            ' The nine rows from Engine Cooling Time to Auto Exit Time take offsets 189 to 197.
            ' Deep Sleep Mode Delay, Sounder Alarm Time and Auto Exit Time are 60 sec, Power Save
            ' Mode Delay is 30 sec, and the other five are 5 sec.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")

            ' The defaults fit together: 4 poles at 50 Hz gives 120 × 50 / 4 = 1500 RPM, which
            ' matches Gen Target Speed further down. Changing the pole count or the healthy
            ' frequency moves that relation.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' The Generator rows start at offset 198. Number of Poles sits at 199 and Min Healthy
            ' Frequency at 202, and those two values feed the speed relation given above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            ' The genset AC system defaults to 1 Phase, while the Mains section below defaults to
            ' 3 Phase, so the two AC system rows are set independently.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset AC System", "1 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Phase Reversal Detection", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Phase Reversal Action", "None")
            ' Auto Load Transfer defaults to Disable, as does genset phase reversal detection,
            ' whose action row above it is None.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            ' The shutdown limits of 180 V and 260 V bracket the 200 V healthy minimum. The
            ' warning thresholds equal the shutdown limits, but the warnings default to No.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold (volt)", "260")
            ' The shutdown limits of 45 Hz and 55 Hz bracket the 50 Hz healthy minimum. The
            ' warnings again share those thresholds and default to No.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold(Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "55")

            ' CTLoad gates these 13 current and load rows and also the Gen Droop row in the
            ' actuator block. Both branches carry the same values.
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                ' These 13 rows take offsets 222 to 234, six under Current monitoring and seven
                ' under Load Monitoring.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                ' The CT correction factor "0.1" is text with a period as its separator. Nothing
                ' is parsed here, so the current culture's decimal separator does not change what
                ' is stored.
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
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                ' Over-current defaults to Shutdown at a threshold of 120 A with a delay of 10
                ' sec.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                ' With a 40 kW rating and a 110 % threshold, the over-load level comes to 40 × 110
                ' / 100 = 44 kW, with a 30 sec delay.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            End If
            ' Both Mains branches add 17 rows with identical values.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' The Mains rows take offsets 235 to 251: five under Mains Config, then three for
                ' each of the four monitoring groups, for 5 + 4 × 3 = 17.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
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
                ' Mains Monitoring defaults to Disable, so the trip and return values below are
                ' written while monitoring itself is off.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Partial Healthy Phase", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Under Voltage Monitoring Enable", "Enable")
                ' Each named trip has a return value on the healthy side. Under-voltage trips at
                ' 150 V and returns at 180 V, a 30 V gap, and over-voltage trips at 280 V and
                ' returns at 250 V, also a 30 V gap.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Over Voltage Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Under Frequency Monitoring Enable", "Enable")
                ' Frequency follows the same pattern. Under-frequency trips at 20 Hz and returns
                ' at 30 Hz, a 10 Hz gap, while over-frequency trips at 65 Hz and returns at 60 Hz,
                ' a 5 Hz gap.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Over Frequency Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If

            ' The crank disconnect values also fit the 4-pole default: 20 Hz alternator frequency
            ' gives 120 × 20 / 4 = 600 RPM, the same as the Engine Speed (RPM) row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' The Engine section starts at offset 252, and these 11 crank disconnect rows run
            ' through offset 262.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            ' Disconnect on charging alternator voltage is enabled with a threshold of 1, and this
            ' row's label names no unit.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")
            ' Under-speed at 700 RPM and over-speed at 1600 RPM bracket the 1500 RPM target of the
            ' defaults.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' Flywheel Teeth and W-point Frequency both default to 110. The speed sense source
            ' defaults to Alternator frequency, so both values are stored while the source named
            ' is the alternator.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "W-point Frequency", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            ' The low battery limit of 9 V and the high battery limit of 18 V both default to
            ' Warning, each with a 30 s delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            ' Charging alternator failure defaults to Shutdown at 10 V after 30 sec, the same
            ' delay that both battery checks above use.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")
            ' Preheat Timer defaults to 0 sec. The coolant temperature limit rows in the same
            ' Preheat group default to Disable with a limit of 60 degC.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temperature Limit", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temperature Limit (degC)", "60")
            ' The ECU, measurement, control and communication setup groups are always reserved,
            ' with no feature flag, for 1 + 5 + 4 + 17 = 27 rows in fixed positions.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Control Unit", "Reserved", "None")
            ' The ECU row is at offset 284, the measurements at 285 to 289, the controls at 290 to
            ' 293 and the communication setup at 294 to 310.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Measurements From ECU", "Reserved", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Controls To ECU", "Reserved", "Disable")
            ' The reserved value 1500 here equals Gen Target Speed in the Rotary Actuator section.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            ' The 17 rows here are one "3", then five repeats of 0, None, Never, and a final 0.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication Setup", "Reserved", "3")
            ' After the "3" at offset 294, the triples of 0, None and Never start at offsets 295,
            ' 298, 301, 304 and 307, and the final 0 lands at 310.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Never")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
            ' "Lube Oil Pressure" and "Engine Coolant Temperature" also appear as groups under
            ' Inputs. Here they hold the engine shutdown and warning settings, so the same group
            ' name occurs under two categories.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Shutdown", "Disable")
            ' These eight shutdown and warning rows take offsets 311 to 318, and all four of the
            ' enable rows among them default to Disable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown Threshold (bar)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning Threshold (bar)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Coolant Temperature", "Engine Coolant Temp Shutdown", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temp Shutdown Threshold", "27")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temp Warning", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Coolant Temp Warning Threshold", "25")

            ' RTC decides only the names of the three due-date rows. Both branches add them with
            ' empty values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' Maintenance occupies offsets 319 to 323: the alarm action, the engine-hours due
            ' value of 100 and the three date slots.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            If (frmMain.ProductProperties.RTC.Equals(0)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If

            ' Both GoverningMode branches add 20 rows. In the zero branch the droop slot is
            ' "Reserved" whatever CTLoad holds.
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' Both branches fill offsets 324 to 343, the last parameter rows before the
                ' delimiter. Under General, the values PID, 4 and Clockwise take offsets 324 to
                ' 326.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
                ' Engine Start Strategy spans six rows at offsets 327 to 332 and Gen EGov Config
                ' spans ten rows at 333 to 342. That leaves the Start / Stop Device Config row at
                ' 343 in both branches.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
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
                ' This single row makes up the whole Start / Stop Device Config group, in this
                ' branch and in the named one.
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
                ' CTLoad decides only this one row's name here, and a row is added in this slot
                ' either way, so the rows after it keep their positions.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    ' This slot is offset 334, counted from the first row the method adds,
                    ' whichever name CTLoad gives it.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Droop %", "0")
                End If

                ' After the 1500 target speed come the defaults of 25 for proportional gain, 100
                ' for integral gain and 50 for derivative gain. They are followed by a friction
                ' setoff of 100, a 1 % gain schedule trigger, and loading and unloading factors of
                ' 100 each.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Target Speed", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Proportional Gain", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Integral Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Derivative Gain", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Friction Setoff", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Gain schedule trigger (%)", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Loading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gen Unloading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If

            ' This is the only row named "Delimiter". Parameter rows sit above it and the label
            ' strings sit below it, so new parameter rows belong above this line.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            ' The labels start at offset 345 under the Strings category. The nine Aux Input rows,
            ' A to I, each default to the text Auxiliary Input followed by the same letter, and
            ' Profile Name closes the list.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")
            ' Profile Name, with the default Profile 1, is the final row of a complete run, at
            ' offset 354.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")


        Catch ex As Exception
            ' Any exception stops the fill here, including a missing Tables(0) or a row with too
            ' many values, and the function returns False. Rows added before the failure stay in
            ' the table, and ex is not passed on.
            Return False
        End Try
        ' True is returned only when every row above was added without an exception.
        Return True
    End Function

End Module
