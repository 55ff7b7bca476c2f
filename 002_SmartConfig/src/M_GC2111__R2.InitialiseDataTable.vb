Partial Module M_GC2111__R2

    ''' <summary>
    ''' Fills the one parameter table with this model's factory defaults, one row per setting, in a
    ''' fixed order. Each row is section, group, parameter name and value, all strings. Section and
    ''' group are filled only on the first row of their block and left blank on the rows that
    ''' follow. Nothing clears the table first, so calling this on a filled table appends a second
    ''' full set after the existing rows. Inserting, removing or reordering any row moves every
    ''' later row by one index.
    ''' </summary>
    Public Function InitialiseDataTable_GC2111_R2() As Boolean
        ' Every row below is added through DataRowCollection.Add with four values, which fill the
        ' table's first four columns in order. Counting from a table with no rows before the call,
        ' one full run adds 380 rows at indices 0 to 379. The row indices given in the comments
        ' below assume that empty start. A second call on the same table adds indices 380 to 759
        ' with the same names, so a lookup that takes the first match by name still finds the
        ' first set.
        Try
            ' Tables(0) must already exist with at least four columns. If the Tables collection is
            ' empty or DataSet_string is Nothing, this line throws and the function returns False
            ' before any row is added.
            frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_GC2111_R2"
            ' This row comes before the parameter rows, so in a table that starts empty "Profile
            ' Name" lands at index 1.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Active Profile", "1")

            'This should always be the first parameter's row.
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' Module/General holds indices 1 to 4: Profile Name at 1, then Power On Mode at 2,
            ' Power On Lamp Test at 3 and Password Lock at 4. Active Profile at index 0 has a
            ' blank section and group because there is no earlier row for it to continue.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Manual")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Password Lock", "Enable")
            ' The Display group covers indices 5 and 6. Contrast is a percentage held as the
            ' string "50". Every value in this table is a string literal, and nothing here
            ' converts any of them to a number.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' RS485 Communication covers indices 7 to 10. Comm Mode defaults to None, yet the
            ' slave ID, baud rate and parity rows still carry 2, 9600 and None, so those rows
            ' exist whatever mode is chosen.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "RS485 Communication", "Comm Mode", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            ' BTS covers indices 11 to 14. Both battery values here are written as "2.0", with one
            ' decimal place, while the other numeric defaults in the Module section are
            ' whole-number strings.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "BTS", "Battery Montoring", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Threshold", "2.0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Monitoring Delay", "2.0")
            ' The name Genset Run Duration appears twice in the table: here at index 14 with "1",
            ' and again under Shelter Sensor Monitoring at index 180 with "10". A search on the
            ' name alone returns this row first, so only the group or the index tells the two
            ' apart.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Run Duration", "1")
            ' Cyclic Mode is both the group and the first parameter name, at index 15. The Off
            ' Time and On Time rows follow at 16 and 17, both "1", and index 17 is the last row of
            ' the Module section.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Time", "1")


            'Digital Inputs
            frmMain.DataSet_string.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            ' Every digital input starts with Source set to Not Used, but Action is already
            ' Shutdown, Polarity is Close To Activate and Activation is From Monitoring On. A
            ' table that changes only Source therefore still carries Shutdown as the action.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' Blocks J, M, N, O and P write this name as "Activation Delay(Sec)", with no space.
            ' Blocks A to I, K and L keep the space, so an exact lookup has to use the spelling of
            ' its own block.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            'Digital Inputs
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            ' Input B covers indices 24 to 29 and repeats A's six rows. Only the group label and
            ' the Name value differ, and the same holds for every later digital block.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            'Digital Inputs
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            ' Input C covers indices 30 to 35.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Input D keeps the same six rows at indices 36 to 41.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            'Digital Inputs
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            ' Input E covers indices 42 to 47, and its Name value is the row at index 43.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input  E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
            ' Input F covers indices 48 to 53.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")



            ' Blank source lines add no rows, so this Activation row is index 52, directly after
            ' Action at 51.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            'Digital Inputs
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
            ' Input G covers indices 54 to 59.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            'Digital Inputs
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
            ' Input H covers indices 60 to 65.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            'Digital Inputs
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            'Analog Input J
            frmMain.DataSet_string.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG J", "Sensor Selection", "Not Used")
            ' The analog blocks put a Sensor Selection row in front of the six rows used by the
            ' digital inputs. In J that gives Sensor Selection at 72, Source at 73 and Activation
            ' Delay at 78, and its extra settings start at 79 with LOP Shutdown.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input J")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' LOP Shutdown, its threshold, LOP Warning and its threshold take indices 79 to 82,
            ' and the open-circuit alarm row is 83. That alarm row holds an empty string, whereas
            ' the matching rows for the engine temperature, S1 and S2 sensors hold Enable.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            ' The 15 bar warning level sits 5 bar above the 10 bar shutdown level.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            ' LOP Warning at index 81 is Enable, like LOP Shutdown at 79, so both levels are
            ' switched on by default.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "")
            ' Curve points alternate Rn then its value, from R1/V1 to R10/V10, so each pair must
            ' stay adjacent and in order. Points 6 to 10 all repeat 96 and 5. The values therefore
            ' change only across the first six points: R goes 10, 30, 48, 64, 80, 96 while V goes
            ' 0 to 5.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "10")
            ' With R1 at index 84, point k has its R row at 84 + 2(k − 1) and its V row one
            ' higher. For k = 10 that gives R10 at 102 and V10 at 103, the last row of block J.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "30")
            ' Between points 1 and 6 the R steps are 20, 18, 16, 16 and 16, while V goes up by
            ' exactly 1 each time. The first unit of V therefore spans 20 in R, and each of the
            ' last three spans 16.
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

            'Analog Input K

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level / DIG K", "Sensor selection", "Fuel Level sensor")
            ' Block K runs from Sensor selection at index 104 to Activation Delay at 110. K and L
            ' spell that first name with a lower-case s, unlike Sensor Selection in J, M, N, O and
            ' P, which matters to any case-sensitive match on the name. K's sensor defaults to
            ' Fuel Level sensor, where J's is Not Used.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input K")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' Fuel Level Monitoring spans indices 111 to 119: the shutdown pair at 111 and 112,
            ' the warning pair at 113 and 114, tank capacity at 115, theft alarm and threshold at
            ' 116 and 117, consumption at 118 and the Reserved row at 119.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' The 10% shutdown and 15% warning levels are 10 and 15 litres on the 100 litre tank,
            ' with the warning 5 points above the shutdown.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")
            ' On a 100 litre tank, the 50 %/Hr theft threshold equals 50 litres per hour, the same
            ' figure as the consumption default on the next rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity (Litre)", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Consumption (Ltr/Hr)", "50")
            ' Reserved rows still take a row and carry a value, so dropping one shifts every row
            ' after it by one.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            ' This curve has the same ten-pair layout as the pressure curve, with Ln after each
            ' Rn. R rises from 14 to 184 while L rises from 0 to 100. L9 is 80 and L10 goes
            ' straight to 100.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "14")
            ' The fuel curve's R rows start at index 120, so Rk sits at 120 + 2(k − 1) and Lk one
            ' after it, ending with L10 at 139. L climbs by 10 per point up to L9, while the gaps
            ' between neighbouring R values run 8, 15, 37, 36, 29, 20, 12, 3 and 10.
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
            'Analog Input L

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temp / DIG L", "Sensor selection", "Engine temperature Sensor")
            ' Block L runs from index 140 to 146, with Sensor selection defaulting to Engine
            ' temperature Sensor. The usual six input rows still follow, with Source at 141 set to
            ' Not Used.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input L")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' Temp Sensor uses indices 147 to 149. HWT Action defaults to None while its threshold
            ' row still holds 10, and the open-circuit alarm is Enable.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Temp Sensor", "HWT Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Open Ckt Alarm", "Enable")
            ' Here R rises from 35 to 1000 while T falls from 125 to 25. This curve runs the
            ' opposite way to the pressure and fuel curves, where both columns rise together.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "35")
            ' This curve fills indices 150 to 169, with R1 at 150 and T10 at 169. The T steps are
            ' 15, 10, 10, 5, 20, 20, 10, 5 and 5, so the largest drops lie between R5 (120) and R7
            ' (458).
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
            'Analog Input M 
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Shelter Temp Sensor/Dig M", "Sensor Selection", "Not Used")
            ' Block M covers indices 170 to 176, starting with Sensor Selection at 170 set to Not
            ' Used.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input M")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' Shelter Sensor Monitoring covers indices 177 to 181. The high and low temperature
            ' thresholds both start at 10, so the two limits coincide until one is changed. Genset
            ' Run Duration here is index 180, the second row with that name.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Shelter Sensor Monitoring", "High Temp Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Temp Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Monitoring Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Run Duration", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Open ckt alarm", "Enable")
            ' These ten points each hold a single space rather than an empty string, so a
            ' comparison with "" does not treat them as empty.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", " ")
            ' The blank curve fills indices 182 to 201. Rk sits at 182 + 2(k − 1) and Valk one
            ' higher, so Val10 is at 201.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val1", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val2", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val3", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val4", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val5", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val6", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val7", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val8", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val9", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val10", " ")
            'Analog Input N 
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S2 SENSOR / Dig N", "Sensor Selection", "Not Used")
            ' Block N covers indices 202 to 208, with Sensor Selection at 202.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input N")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' S2 SENSOR MONITORING spans indices 209 to 213. Its first parameter is named Action,
            ' the same name as the input row at index 206 just above, so these two Action rows
            ' differ only by group and position. Threshold Type defaults to Less Than Threshold,
            ' against the value 10.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S2 SENSOR MONITORING", "Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Open ckt alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sensor Name", "S2 Sensor")
            ' This curve uses the same blank ten-point layout as the shelter sensor curve above,
            ' with each value a single space.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", " ")
            ' The S2 curve fills indices 214 to 233, with Rk at 214 + 2(k − 1) and Valk after it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val1", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val2", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val3", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val4", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val5", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val6", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val7", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val8", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val9", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Val10", " ")

            'Analog Inputs
            'Analog Input O
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S3 SENSOR / Dig O", "Sensor Selection", "Not Used")
            ' Blocks O and P stop after their seven input rows, and neither has a monitoring group
            ' or a curve. O covers indices 234 to 240.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input O")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            'Analog Input P
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S4 SENSOR / Dig P", "Sensor Selection", "Not Used")
            ' Block P covers indices 241 to 247 and is the last analog block, so the next row,
            ' index 248, opens the Outputs section.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input P")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            'digital outputs
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' Each digital output is a two-row pair, Source then Polarity, starting at Disable and
            ' De-energise. Output A's Source is index 248, so output k, counted from A at 0,
            ' begins at 248 + 2k, and G takes 260 and 261.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'digital outputs
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'digital outputs
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'digital outputs
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'digital outputs
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'digital outputs
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'digital outputs
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output G", "Source", "Disable")
            ' Output G ends at index 261, and the Reserved pairs that follow take indices 262 to
            ' 265.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            ' The two Reserved blocks keep the two-row shape of outputs A to G, with Source first
            ' and a second row after it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Source", "Disable")
            ' In these pairs the second parameter is named Reserved instead of Polarity, though it
            ' holds the same De-energise value as outputs A to G.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "De-energise")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "De-energise")

            'timers
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' Timers start at index 266. The Cranking group fills indices 266 to 269, and all four
            ' rows are 5 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            ' This group is named General, the same as the Module section's first group, so a
            ' group name alone does not identify one block. The Timers General group covers
            ' indices 270 to 283.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-up Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' Power Save Mode Delay is index 279 with 30 seconds. The Module section's Power Save
            ' Mode row at index 6 starts as Enable.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            ' This Reserved row, index 281, holds 60, the same value as Sounder Alarm Time at 282.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            ' 600 minutes is 10 hours.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Test Mode Timer (min)", "600")

            'generator
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' The Engine defaults for crank-disconnect frequency and the speed limits line up with
            ' a count of 4. The worked numbers are given at those rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            ' The generator AC System row at index 286 is 1 Phase, while the Mains AC system row
            ' at index 329 defaults to 3 Phase. The two are stored as separate rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            ' The healthy limits of 200 V and 50 Hz sit inside the shutdown bands set below, 180
            ' to 260 V and 45 to 55 Hz.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' Phase Reversal Detection and Phase Reversal Action appear here at indices 289 and
            ' 290 and again under Mains at 330 and 331, with the same names and defaults, so only
            ' section, group or index separates them.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            ' Auto-load Transfer and Alternator Wave Detection, at indices 291 and 292, both start
            ' as Disable and close the Alternator Config group.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-load Transfer", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Wave Detection", "Disable")

            ' The voltage warnings default to No and start out with the same thresholds as the
            ' shutdowns, 180 V and 260 V.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            ' The voltage monitoring rows run from index 293 to 300 in this order: shutdown
            ' enable, shutdown threshold, warning enable and warning threshold, first for UV and
            ' then for OV.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

            ' The frequency rows follow the same pattern: warnings are off, and each shares its
            ' shutdown value of 45 Hz or 55 Hz.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")

            ' Frequency monitoring fills indices 301 to 308 in the same four-row order as voltage,
            ' with UF first.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")
            ' Current monitoring covers indices 309 to 313. The over-current threshold of 120 A
            ' and delay of 10 s sit beside a CT Ratio of 200, which is also a plain string.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
            ' Fan Current Monitoring covers indices 314 to 320 and starts disabled. The name
            ' Monitoring Enable recurs in the four Mains monitoring groups, at 332, 335, 338 and
            ' 341.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fan Current Monitoring", "Monitoring Enable", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan CT Ratio", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Current High Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Current High Action", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Current Low Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Current Low Action", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Current Delay (sec)", "30")

            ' A 110% threshold on the 40 kW rating puts the overload point at 44 kW.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            ' Over-load waits 30 s, three times the 10 s over-current delay at index 312.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            ' The unbalanced load settings take indices 325 to 327, and 327 is the last row of the
            ' Generator section.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            'mains

            frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            ' The Mains section spans indices 328 to 343. Mains Monitoring itself is Disable,
            ' while each of the four monitoring groups below starts at Enable.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            ' The under-voltage return of 180 V sits 30 V above the 150 V trip.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")
            ' Over-voltage mirrors the under-voltage pair: the 250 V return is 30 V below the 280
            ' V trip. Together the two return values bound a band from 180 V to 250 V.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")

            ' The under-frequency return of 30 Hz is 10 Hz above the 20 Hz trip.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")
            ' The over-frequency return of 60 Hz is 5 Hz below the 65 Hz trip, so the two
            ' frequency returns bound a band from 30 to 60 Hz.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")
            'engine

            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' The Engine section starts at index 344 with Start Attempts at 3, and the Crank
            ' Disconnect group runs to index 354.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            ' The 4 bar crank-disconnect pressure is below both the 10 bar shutdown and 15 bar
            ' warning thresholds on input J.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            ' Indices 347 to 350 hold the pressure-before-start checks and the LLOP switch
            ' settings. The three switches are Enable, and the transient time is 4 s.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' With Number of Poles at 4, 20 Hz matches the 600 RPM on the next row: 120 × 20 / 4 =
            ' 600. Changing the pole count, or either of these two values alone, breaks that
            ' match.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (Speed)", "600")
            ' The charging alternator disconnect rows are indices 353 and 354. The threshold value
            ' 1 carries no unit in its name.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")
            ' Speed Monitoring spans indices 355 to 362, and its Reserved row at 356 holds 110.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' At 4 poles a 50 Hz alternator turns at 1500 RPM (120 × 50 / 4). That lies between
            ' the 700 RPM under-speed default and the 1600 RPM over-speed default.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            ' Both speed delays are 3 s, at indices 359 and 361.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' Battery Monitoring covers indices 363 to 368. The low and high battery actions are
            ' both Warning, with thresholds of 9 V and 18 V that are 9 V apart, and each has a 30
            ' s delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            ' Charging Alt Monitoring covers indices 369 to 371. Unlike the battery rows, its
            ' action defaults to Shutdown, with a 10 V threshold and a 30 s delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")
            ' Preheat covers indices 372 to 374. The timer is 0 seconds and the temperature limit
            ' is Disable, but the 60 degC value is still stored at 374.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            ' The due-date rows start as empty strings. Only the engine-hours due point has a
            ' default, 100.
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' Maintenance takes the last five rows, 375 to 379. Alarm Due Year at 379 is the final
            ' row, so one call on an empty table leaves it holding 380 rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            ' Day, month and year are kept as three separate empty-string rows rather than one
            ' combined date row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")

        Catch ex As Exception
            ' Any exception ends up here, including a row with more values than the table has
            ' columns. Rows added before the failure stay in the table. The exception itself is
            ' dropped, and the caller gets only False.
            Return False
        End Try
        ' This line is reached only when every row was added without an exception.
        Return True
    End Function
End Module
