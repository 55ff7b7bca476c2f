Partial Module M_GC2113__R1

    ''' <summary>
    ''' Appends the factory default parameter rows for this model to the first table of the saving
    ''' data set and returns True; any exception ends the fill and returns False. Existing rows are
    ''' not cleared, so a second call on the same table adds every row again. Each row is section,
    ''' group, parameter name and value, and every value is stored as text.
    ''' </summary>
    Function InitXmlDataTable_GC2113_R1() As Boolean
        ' Each Add below writes into Tables(0) of the same data set, so that data set needs at
        ' least one table and the table needs at least four columns. A missing table throws on the
        ' index. DataRowCollection.Add throws when it gets more values than there are columns.
        ' Either failure jumps to the Catch at the end, and no later row is written.
        Try
            Dim MyDeviceName = frmMain.ProductProperties.DeviceName
            ' The table is renamed only when the device name equals this exact string. For any
            ' other name the rows are still added, but the table keeps whatever name it had.
            If frmMain.ProductProperties.DeviceName = "GC2113 (R1.0)" Then
                ' A data set does not allow two of its tables to share a name. If another table in
                ' FileSavingDataSet already has this name, the assignment throws and the function
                ' returns False before any row is added.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2113_R1"
            End If

            '- General Configuration
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Active Profile", "1")
            ' The General group continues here, so its first two cells stay empty.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Manual")
            ' A row's section is taken from the nearest earlier row with a non-empty first cell,
            ' and its group from the nearest earlier non-empty second cell. Here that gives Module
            ' and General, both set on the Active Profile row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Password Lock", "Enable")

            ' Display starts a new group inside the Module section. Only the group cell is filled;
            ' the section stays Module because no later row has named a new section yet.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            '- Comm Config - MODBUS
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Modbus Communication", "Comm Mode", "None")
            ' These values apply only once Comm Mode is changed from None.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            ' Parity Bit and Comm Mode both hold None, so these two rows can be told apart only by
            ' their parameter names, not by their values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")

            '- Comm Config - Can J1939
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "CAN-J1939 Communication", "CAN-J1939", "Enable")
            ' The CAN-J1939 group has 13 rows. The first is the CAN-J1939 switch. Then come four
            ' ECU signals, Amber, Red, Malfun and Protect, each with three rows: its action,
            ' Activation, then Activation Delay (Sec).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU-Amber Action", "Shutdown")
            ' Activation and Activation Delay (Sec) occur four times in this group with the same
            ' section and group. Section, group and name together therefore do not pick out a
            ' single row. This pair belongs to ECU-Amber because it comes right after the
            ' ECU-Amber Action row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU-Red Action", "Shutdown")
            ' This Activation pair belongs to ECU-Red only by its position after the ECU-Red
            ' Action row. Reordering rows inside this block would attach the settings to a
            ' different ECU signal.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU-Malfun Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' ECU-Protect is the fourth and last signal. All four actions default to Shutdown with
            ' From Monitoring On and a delay of 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU-Protect Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            '- BTS
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "BTS", "Battery Montoring", "Enable")
            ' Numbers are written as fixed text literals with '.' as the decimal mark. They read
            ' the same whatever the system culture is.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Threshold", "2.0")
            ' Both low battery rows default to the decimal text 2.0, while Genset Run Duration
            ' below is the whole number 1. Values in one group can differ in whether they carry a
            ' decimal point.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Monitoring Delay", "2.0")
            ' This row shares its name with Genset Run Duration under Shelter Sensor Monitoring.
            ' The two are different parameters with different defaults, 1 here and 10 there.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Run Duration", "1")

            '- Cyclic Mode
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            ' Cyclic Mode defaults to Enable, and its off and on times both default to 1, so the
            ' two default figures are equal.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Time", "1")

            '- Night restriction
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Night Restriction Mode", "Night Mode", "Enable")
            ' Night Mode defaults to Enable, like Cyclic Mode above it, and both of its figures,
            ' Start Time and Off Duration, default to 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Off Duration", "1")

            '+-----------------------'
            '- Digital Inputs     -'
            '+-----------------------'


            '- Input Digital A
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")
            ' Each digital input group has the same five rows in the same order.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' Groups A to I, K and L spell this name Activation Delay (Sec) with a space. Groups
            ' J, M, N, O and P use Activation Delay(Sec) without it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            '- FP7
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            ' Input B repeats input A row for row. Only the group cell on its Source row changes.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            '- FP8
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            ' Input C follows the same five-row pattern as A and B.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            '- FP9
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            ' Input D again has the five-row pattern with Source Not Used.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            '- FP10
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            '- FP11
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            '- FP12
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            '- FP13
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
            ' Input H is the eighth of the nine digital groups, again with the same five defaults.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            '- FP14
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            '+--------------------+
            '- ANALOG INPUTS J  -
            '+--------------------+
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG J", "Sensor Selection", "Not Used")
            ' Input J puts a Sensor Selection row before the five rows the digital inputs use. Its
            ' Source row is therefore the second row of its group, not the first as in groups A to
            ' I.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' This name has no space before (Sec), while most other groups use Activation Delay
            ' (Sec). The two spellings are different keys for anything that matches names.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' LOP Shutdown and LOP Warning both default to Enable, and each is followed by its own
            ' threshold row in bar.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            ' The warning level, 15 bar, is above the shutdown level, 10 bar, so a falling
            ' pressure crosses the warning level first.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            ' The same four LOP rows, with the same 10 and 15 bar values, are repeated later
            ' inside input O's group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")


            '-LOP sensor open ckt alarm
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "")
            ' The open circuit alarm row just above has an empty value. The curve that follows has
            ' ten points, each stored as an R row followed directly by its V row. Point 1 is R1 =
            ' 10 with V1 = 0.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V1", "0")
            ' From R1 to R6 the gaps are 20, 18, 16, 16 and 16. V rises by exactly 1 at each
            ' point, from 0 to 5.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V3", "2")
            ' Point 4 pairs R4 = 64 with V4 = 3. Reading the table two rows at a time keeps each R
            ' with its V, while an odd offset would pair a V with the next R.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V6", "5")
            ' Points 6 to 10 all hold 96 and 5, so the default curve goes no further after its
            ' sixth point. Each of the last four points can still be edited on its own.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "96")
            ' Input J's group ends here with 31 rows: six selection and digital rows, four LOP
            ' rows, the open circuit row and twenty curve rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")

            ''''''''''''''''''''''''''''
            '-Fuel Level Monitoring K-'
            ''''''''''''''''''''''''''''
            '-Fuel sensor

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level / DIG K", "Sensor selection", "Fuel Level sensor")
            ' Input K's selection defaults to Fuel Level sensor. Its name is spelled Sensor
            ' selection with a lower case s, as on input L, while J, M, N, O and P use Sensor
            ' Selection. A case-sensitive name match treats these as different keys.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' Input K keeps the spaced Activation Delay (Sec) name, like the digital inputs.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            '-Fuel Level Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' As with oil pressure, the 15% notification level is above the 10% shutdown level.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            ' Fuel Level Monitoring occurs twice as a group name in this table, here and after
            ' input P. This first group is the one that holds Fuel Tank Capacity (Litre); the
            ' second group has no such row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity (Litre)", "100")
            ' With the 100 L tank, the 10% shutdown level is 10 L and the 15% notification level
            ' is 15 L.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            ' With the 100 L tank default, 50 %/Hr is 50 L per hour, the same figure as the
            ' consumption row that follows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Consumption (Ltr/Hr)", "50")
            ' Reserved rows carry a value like any other row. Removing one shifts the position of
            ' every row after it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")

            '-LEVEL SENSOR-
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "14")
            ' R1 to R10 are also used as names in the J, Temp Sensor and S1 and S2 curves. Only
            ' the nearest earlier group row, here Fuel Level Monitoring, tells this curve's R rows
            ' apart from those. Point 1 is R1 = 14 with L1 = 0.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "22")
            ' L rises by 10 at each point from L1 = 0 to L9 = 80, then L10 is 100. The last step
            ' therefore covers 20, while R moves only from 174 to 184.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L2", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "37")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L3", "20")
            ' R and L both rise along the list, but R's gaps vary. The step from 37 to 74 is 37,
            ' while the first step of the same size in L, 14 to 22, is only 8.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "74")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L4", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L5", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "139")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L6", "50")
            ' Point 7 pairs R7 = 159 with L7 = 60. From R6 onward the R gaps shrink to 20, 12, 3
            ' and 10.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "159")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L7", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "171")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L8", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "174")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L9", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "184")
            ' This last point, R10 = 184 with L10 = 100, closes the first Fuel Level Monitoring
            ' group. The next row opens input L's group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L10", "100")

            '''''''''''''''''''''''''''''''''''
            '-Engine Temperature Monitoring L-'
            '''''''''''''''''''''''''''''''''''
            '-Engine Temperature sensor
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temp / DIG L", "Sensor selection", "Engine temperature Sensor")
            ' Input L's selection defaults to Engine temperature Sensor. Like K, it uses the lower
            ' case Sensor selection name and the spaced Activation Delay (Sec) name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            '-Temperature sensor
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Temp Sensor", "HWT Action", "None")
            ' HWT threshold is added with its value of 10 even though HWT Action defaults to None.
            ' The row is present whatever the action is set to.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT threshold", "10")
            ' This open circuit row holds Enable, while the LOP open circuit rows on inputs J and
            ' O hold an empty value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Open Ckt Alarm", "Enable")


            ' On this curve resistance rises while temperature falls. 35 pairs with 125 and 1000
            ' pairs with 25, so the R values increase down the list and the T values decrease.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "35")
            ' Point 1 is R1 = 35 with T1 = 125, stored as an R row then a T row. This curve
            ' belongs to the Temp Sensor group because no new group row comes between it and HWT
            ' Action.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T1", "125")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T2", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "70")
            ' The T gaps along the curve are 15, 10, 10, 5, 20, 20, 10, 5 and 5, while R grows
            ' from 35 to 1000.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T3", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "93")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T4", "90")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T5", "85")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "220")
            ' Between points 6 and 7, R more than doubles, from 220 to 458, while T drops by 20.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T6", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "458")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T7", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T8", "35")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "850")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T9", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "1000")
            ' T10 = 25 ends the temperature curve. The next row starts the Shelter Temp Sensor /
            ' Dig M group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T10", "25")


            '+-------------------------+
            '- ANALOG INPUTS M - S1    -
            '+-------------------------+
            '-Sensor selection
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Shelter Temp Sensor / Dig M", "Sensor Selection", "Not Used")
            ' Input M has the same six selection and digital rows as input J, including the
            ' unspaced Activation Delay(Sec) name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            '-Shelter sensor Monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Shelter Sensor Monitoring", "High Temp Threshold", "10")
            ' High Temp Threshold and Low Temp Threshold both default to 10, so the default high
            ' and low limits are the same number.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Temp Threshold", "10")
            ' Monitoring Delay(Sec) has no space before (Sec), like the Activation Delay(Sec) row
            ' in this input's group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Monitoring Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Run Duration", "10")
            ' The open circuit alarm defaults to Enable. The twenty curve rows after it stay in
            ' the Shelter Sensor Monitoring group because no new group row comes between them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor Open ckt alarm", "Enable")

            '-S1  sensor Monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", " ")
            ' The S1 points are named R and Val, and each value is a single space, not an empty
            ' string. A check for the empty string sees these cells as filled, while a trimmed
            ' value is empty.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", " ")
            ' R6 and Val6 hold the same single space as the other S1 points. No point on this
            ' curve has a numeric default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", " ")
            ' Val10 ends the S1 curve. The next row opens input N with a new group name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val10", " ")

            '+--------------------+
            '- ANALOG INPUTS N  --
            '+--------------------+
            '-Sensor selection
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR / Dig N", "Sensor Selection", "Not Used")
            ' Input N repeats input M's six rows and defaults. Its group name differs in the
            ' sensor number and the input letter.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            '-S2 sensor Monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR MONITORING", "Action", "None")
            ' S2 has one Threshold with a Threshold Type row that sets the comparison, here Less
            ' Than Threshold. S1 has separate high and low thresholds instead.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            ' The twenty curve rows after this alarm row carry no group cell, so they belong to S2
            ' SENSOR MONITORING.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Open ckt alarm", "Enable")

            ' The S2 curve uses the same single space defaults as S1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", " ")
            ' Val10 ends the S2 curve. Input O starts on the next row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val10", " ")
            '+--------------------+
            '- ANALOG INPUTS O --
            '+--------------------+
            '-Sensor selection
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S3 SENSOR / Dig O", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' These LOP rows sit inside the S3 SENSOR / Dig O group because no new group row comes
            ' between them and Sensor Selection. Their names and values match the LOP rows on
            ' input J.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")

            '-LOP sensor open ckt alarm
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "")
            ' This curve names its points I1 to I10 instead of R1 to R10. The V values match the
            ' curve on input J, including the flat run of 96 and 5 from point 6 on.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I10", "96")
            ' V10 ends input O's group. The next group, input P, has no curve.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")

            '+--------------------+
            '- ANALOG INPUTS P --
            '+--------------------+
            '-Sensor selection
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S4 SENSOR / Dig P", "Sensor Selection", "Not Used")

            ' Input P's group holds just these six selection and digital rows. The next row starts
            ' the second Fuel Level Monitoring group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            '''''''''''''''''''''''''''''''''''''''
            '-Fuel Level Monitoring For GC2113-R1-'
            '''''''''''''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' This group has the same name as the first Fuel Level Monitoring group. Only its
            ' position after input P shows which of the two a row belongs to.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification", "Enable")
            ' The shutdown, notification, theft and consumption defaults repeat the first fuel
            ' group's values of 10, 15, 50 and 50.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Consumption (Ltr/Hr)", "50")
            ' A Reserved row holding Enable follows the consumption row, in the same relative
            ' place as in the first fuel group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor Low Voltage (Volt)", "0")
            ' Sensor Low Voltage and Sensor High Voltage default to the whole-number text 0 and
            ' 500. The first fuel group has no matching rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor High Voltage (Volt)", "500")

            ' The tank shape uses one shared width for both steps. With these defaults, step 1 is
            ' 600 x 1000 x 200 mm, which is 120,000,000 mm³ or 120 L as a block. Step 2 is 600 x
            ' 600 x 150 mm, which is 54,000,000 mm³ or 54 L.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank With Step", "Enable")
            ' Tank With Step defaults to Enable. The five dimension rows follow in the order
            ' width, step 1 length and height, then step 2 length and height.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Width (mm) - For Both Steps", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 1 Length (mm)", "1000")
            ' Both height rows spell the word as Heigth, and any lookup by name has to use that
            ' exact text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 1 Heigth (mm)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 2 Length (mm)", "600")
            ' Counted as two rectangular blocks, the steps hold 120 L and 54 L, 174 L together.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 2 Heigth (mm)", "150")

            '+--------------------+
            '- Outputs  -
            '+--------------------+

            '- Output a
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' Each output has only Source and Polarity, defaulting to Disable and De-energise.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            '- Output B
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            ' Outputs A to G make seven groups of two rows, 14 rows in all, with the same pair of
            ' defaults.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            '- Output C
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            '- Output D
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            '- Output E
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            '- Output F
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            '- Output G
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output G", "Source", "Disable")
            ' Output G is the last output. The next row opens the Timers section.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            '+--------------------+
            '- Timers  -
            '+--------------------+

            'Cranking
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' With 3 start attempts under Engine and 5 s crank hold, the defaults give at most 15
            ' s of cranking, not counting rest periods.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            ' Crank Rest Time equals Crank Hold Time at 5 s. The manual and auto start delays
            ' below are 5 s as well.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            'General Timers
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
            ' This General group is in the Timers section. The Module and Strings sections each
            ' have a group named General too, so a row is placed only by section and group
            ' together.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            ' Six rows in a row, from Warm-up Delay to Load Transfer Delay, default to 5 s.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-up Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' This delay goes with Power Save Mode, enabled under Display.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            ' This Reserved row holds 60. It sits between Screen Changeover Time and Sounder Alarm
            ' Time, and the Sounder row also holds 60.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            ' 600 minutes is 10 hours.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Test Mode Timer (min)", "600")

            '+--------------------+
            '- Generator  -
            '+--------------------+
            'Alternator config
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' At 4 poles and the 50 Hz healthy frequency, the synchronous speed is 120 x 50 / 4 =
            ' 1500 RPM. This sits between the 700 RPM under-speed and 1600 RPM over-speed
            ' thresholds under Engine.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            ' Against the 200 V minimum healthy voltage, the 180 V under-voltage shutdown is 20 V
            ' lower and the 260 V over-voltage shutdown is 60 V higher.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' The parameter name ends in a space, and the same name recurs under Mains.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            ' Phase Reversal Action is None, next to Detection set to Disable. The same pair of
            ' names comes back in the Mains Config group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-load Transfer", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Wave Detection", "Disable")

            'Voltage Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            ' The rows follow the order shutdown enable, shutdown threshold, warning enable,
            ' warning threshold, first for under-voltage and then for over-voltage.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            ' The warning thresholds equal the shutdown thresholds, but warnings default to off
            ' and shutdowns to on.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            ' This name has no space before (volt), while the other three voltage threshold names
            ' in this group have one.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

            'Frequency Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            ' 45 Hz and 55 Hz sit 5 Hz either side of the 50 Hz minimum healthy frequency.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            ' For both frequency directions, warnings default to No and each warning threshold
            ' equals its shutdown threshold.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")


            'Current monitoring 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            ' Over-current and overload both default to Shutdown, each with its own delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            ' 120 A over-current against a 100 A per phase full load current is 120% of full load,
            ' above the 110% overload threshold.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            ' Over-current acts after 10 s, while over-load in Load Monitoring waits 30 s.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            ' The correction factor 0.1 is the only decimal value in this group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
            ' Gross Over Current defaults to 101, the same figure as Gross Over Load at the end of
            ' Load Monitoring.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over Current", "101")

            'FanCurrent monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fan Current Monitoring", "Monitoring Enable", "Disable")

            ' The group cell on this row is Fan CT Ratio and the parameter is Earth CT Ratio. The
            ' fan current rows that follow belong to the Fan CT Ratio group, not to Fan Current
            ' Monitoring.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fan CT Ratio", "Earth CT Ratio", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current High Threshold", "30")
            ' The high and low thresholds both default to 30, and both action rows hold the text
            ' 110.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current High Action", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Low Threshold", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Low Action", "110")
            ' The fan current delay is 30 s, the same as the over-load delay below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Delay (sec)", "30")

            'Load monitoring 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            ' A full load current of 100 A with the 110% threshold puts the overload point at 110
            ' A per phase.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Full Load Current (Amp/Phase)", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            ' Unbalanced load checks use 60% of rating as their activation point.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Activation Threshold (%)", "60")
            ' With the 40 kW rating, the 60% unbalanced activation point is 24 kW.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "DG Idle Run", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "DG Idle Run Threshold (%)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "DG Idle Run Delay (sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "DG Idle Run Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over Load", "101")

            '+--------------------+
            '- Mains  -
            '+--------------------+
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            ' Mains defaults to 3 phase while the generator defaults to 1 phase, and mains
            ' monitoring itself defaults to off.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            ' Only the Mains section and Mains Config group rows above set this pair of phase
            ' reversal rows apart from the Generator pair with the same names.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "3Ph Calculation Enable For 1Ph", "Disable")

            '-Undervoltage monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")
            ' The return value sits 30 V above the trip value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")

            '-Overvoltage monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")
            ' Over-voltage trips at 280 V and returns at 250 V, 30 V below the trip. That is the
            ' same 30 V gap as on the under-voltage side, in the other direction.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")

            '-Under frequency monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")
            ' The return value sits 10 Hz above the trip value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")

            '-Over frequency monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")
            ' Over-frequency trips at 65 Hz and returns at 60 Hz, 5 Hz below. The under-frequency
            ' side uses a 10 Hz gap.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")

            '+--------------------+
            '- Engine  -
            '+--------------------+

            '-Crank/Disconnect
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' Start Attempts is the first Engine row. The LOP, pressure-before-start, LLOP and
            ' charging alternator disconnect options that follow all default to Enable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            ' The 4 bar disconnect pressure is below both LOP levels on inputs J and O, the 10 bar
            ' shutdown and the 15 bar warning.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' With the 4 pole default, 20 Hz alternator frequency corresponds to 120 x 20 / 4 =
            ' 600 RPM. That is the same number as the Engine Speed row below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (Speed)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            '-Speed monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' A Reserved row holding 110 sits between the speed sense source and the under-speed
            ' rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' The 700 RPM under-speed threshold is 800 below the 1500 RPM synchronous speed. The
            ' 1600 RPM over-speed threshold is 100 above it. Both act after 3 s.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            ' Gross over-speed is a percentage, 100, while the two thresholds above are in RPM.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")


            '-Battery monitoring     (Discussion From R0 to R1)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            ' Both battery voltage actions default to Warning, not Shutdown.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            ' The low threshold is 9 V and the high threshold 18 V, each acted on after 30 s.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            ' Battery monitoring by J1939 here and charging alternator monitoring by J1939 below
            ' both default to Enable, as CAN-J1939 does at the top of the table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Battery Monitoring By J1939", "Enable")

            '-Charging Alternator monitoring         (Discussion From R0 to R1)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            ' The 10 V charging alternator fail threshold lies between the 9 V low and 18 V high
            ' battery thresholds, and it shares their 30 s delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alternator By J1939", "Enable")

            '-Preheat
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            ' Preheat Timer is 0. The temperature limit defaults to Disable, and its 60 degC value
            ' is still kept in the next row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ambient Temp", "Disable")

            '+--------------------+
            '-Maintenance-
            '+--------------------+
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' Filter is the only group in the Maintenance section. It is due at 100 engine hours,
            ' with Notification as its alarm action.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' The due date parts default to empty, so by default only the engine hours figure is
            ' filled in.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            ' The literal |END| sits after the last maintenance row and before the Strings
            ' section. The rows that follow it are text labels, not settings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            '+--------------------+
            '-Strings-
            '+--------------------+
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input J", "Auxiliary Input J")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input K", "Auxiliary Input K")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input L", "Auxiliary Input L")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input M", "Auxiliary Input M")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input N", "Auxiliary Input N")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input O", "Auxiliary Input O")
            ' Aux Input P is the last of the sixteen labels. The two rows after it carry their own
            ' names.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input P", "Auxiliary Input P")

            ' Default label for the input grouped as S2 SENSOR above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S2 Name", "S2 Sensor")
            ' Paired with Active Profile 1 at the top of the table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

        Catch
            ' A Catch with no type takes any exception and discards it. Rows added before the
            ' failure stay in the table, so the caller sees False while the table is partly
            ' filled.
            Return (False)
        End Try

        ' True is reached only when every Add above ran without an exception.
        Return (True)

    End Function
End Module
