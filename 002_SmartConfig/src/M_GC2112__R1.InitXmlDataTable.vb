Partial Module M_GC2112__R1

#Region "V2.3"

    ''' <summary>
    ''' Appends the default parameter rows to the first table of frmMain.FileSavingDataSet. Returns
    ''' True when every row was added and False if any step throws. Each row holds four text values:
    ''' group, subgroup, parameter label and default value. A blank group or subgroup means the row
    ''' belongs under the nearest non-blank one above it, so the order of rows carries the
    ''' structure. Inserting, removing or reordering a row changes the grouping of every row after
    ''' it.
    ''' </summary>
    Public Function InitXmlDataTable_2_3() As Boolean

        ' Reaching Tables(0) is also inside the Try. A missing data set, a missing first table,
        ' too few columns or columns that cannot take text all end in False instead of an
        ' exception reaching the caller.
        Try
            'Set Default values of Parameter set 
            frmMain.FileSavingDataSet.Tables(0).TableName = "Parameter_set_v2_3"
            ' Rows.Add rejects more values than the table has columns, so the table needs at least
            ' four columns. Any further columns are left at their default values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Active Profile", "1")
            ' With group and subgroup blank, this row inherits "Module" and "General" from the row
            ' above, so the hierarchy places it at Module / General / Power On Mode. The same
            ' inheritance runs down every blank-prefixed row until a row names a new group or
            ' subgroup.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Manual")
            ' Toggle defaults in this table use more than one vocabulary. Here it is
            ' "Enable"/"Disable", the Generator voltage and frequency blocks use "Yes"/"No", and
            ' output sources use "Disable". A value check written for one block does not fit the
            ' others.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            ' Only the subgroup changes here. The group stays Module because the first column is
            ' blank. Display Contrast is a percentage, and its default is 50.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' The RS485 block holds four rows: the mode, then slave ID 2, baud rate 9600 and
            ' parity "None". Like every other value in this method, "9600" goes into the table as
            ' a string, not a number.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "RS485 Communication", "Comm Mode", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            ' This label is a different string from the "Battery Monitoring" subgroup that comes
            ' later under Engine, so a search by one text does not find the other.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "BTS", "Battery Montoring", "Enable")
            ' The value "2.0" carries a decimal point, while most numeric defaults here are whole
            ' numbers such as "2" or "10". As strings, "2.0" and "2" are not equal, so a text
            ' comparison against a default must use the exact form written here.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Threshold", "2.0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Monitoring Delay", "2.0")
            ' This label appears again under Shelter Sensor Monitoring with a different default.
            ' Labels repeat throughout the table ("Source", "Polarity", "Reserved", "R1" and
            ' others). A row is therefore identified only by its position, or by its label
            ' together with the group and subgroup it inherits.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Run Duration", "1")
            ' "Cyclic Mode" serves as both subgroup and label in this row, as "Earth CT Ratio"
            ' does under Generator. The subgroup text alone does not say whether it names a
            ' heading or a setting.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            ' Off time and on time both default to 1, the same value as the Genset Run Duration
            ' row of the BTS subgroup.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Time", "1")


            ' This group name starts with a space, unlike "Analog Inputs" and the other groups, so
            ' an exact match on "Digital Inputs" fails. Naming a new group here also ends the
            ' Module group. Every blank-group row from here on inherits " Digital Inputs" until
            ' the "Analog Inputs" row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")
            ' Each digital input is a fixed block of five rows: Source, Polarity, Action,
            ' Activation and Activation Delay (Sec). Counting input A as 0, input n's Source row
            ' sits 5 × n rows after A's, so input C (n = 2) starts 10 rows later. A sixth row in
            ' any block would shift every later input.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' A blank group with a new subgroup keeps the row inside " Digital Inputs" while
            ' starting input B. Only the first row of each block names its subgroup.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' All nine digital inputs have identical defaults. A change to one block's defaults
            ' leaves the other eight as they were unless each block is edited.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Each of the seven analog inputs J to P opens with a Sensor Selection row. It then
            ' repeats the five rows used for the digital inputs, so a change to that block belongs
            ' in all of them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG J", "Sensor Selection", "Not Used")
            ' These rows repeat the digital input block's labels and defaults, apart from the
            ' delay label noted below. Only the Sensor Selection row before them and the sensor
            ' rows after them set an analog block apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' This delay label has no space before "(Sec)", while the digital inputs and some
            ' analog inputs use "Activation Delay (Sec)". Labels have to be matched character for
            ' character.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' The LOP rows stay under the "LOP / DIG J" subgroup with no subgroup of their own.
            ' The fuel, engine temperature, shelter and S2 inputs instead each open a separate
            ' monitoring subgroup for their settings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' Apart from the three maintenance date rows, this is the only row whose value is an
            ' empty string. The open-circuit alarm rows for the engine temperature, S1 and S2
            ' sensors all hold "Enable".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "")
            ' Ten R/V pairs follow, always R before the V with the same index, 20 rows. Pairs 6 to
            ' 10 all hold 96 and 5, so the last five points of this default curve are the same
            ' point. Across the distinct points R rises 10, 30, 48, 64, 80, 96 while V rises 0 to
            ' 5.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")
            ' This input and input L spell the label "Sensor selection" with a lower-case s, while
            ' J, M, N, O and P use "Sensor Selection". A case-sensitive lookup by label has to
            ' handle both forms. The default here is a named sensor rather than "Not Used".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level / DIG K", "Sensor selection", "Fuel Level sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' Inputs K and L write this label with a space before "(Sec)". Inputs J, M, N, O and P
            ' write it without one.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            ' Naming a new subgroup under the blank group keeps these rows inside Analog Inputs.
            ' From here on they inherit "Fuel Level Monitoring", not "Fuel Level / DIG K".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' With the 100 litre capacity below, the 10 % shutdown threshold is 10 litres and the
            ' 15 % warning threshold is 15 litres. The warning level sits above the shutdown
            ' level, as the LOP warning at 15 bar sits above its shutdown at 10 bar.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity (Litre)", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            ' 50 %/Hr of the 100 litre tank is 50 litres per hour, the same figure as the
            ' consumption row below. Changing the capacity alone breaks that agreement.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Consumption (Ltr/Hr)", "50")
            ' A "Reserved" label holding "Enable" separates the fuel settings from the R/L table.
            ' "Reserved" recurs across groups with values such as "Enable", "60", "0" and "110",
            ' so neither label nor value fixes its place.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            ' Ten R/L pairs, R1 before L1 and so on. R rises from 14 to 184 while L rises from 0
            ' to 100, so both run in the same direction.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "14")
            ' L climbs in steps of 10 from 0 to 80 at L9, then jumps 20 to 100 at L10. Over that
            ' last step R moves only from 174 to 184. Between R8 and R9 it moves just 3 for a
            ' change of 10 in L.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "22")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L2", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "37")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L3", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "74")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L4", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L5", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "139")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L6", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "159")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L7", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "171")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L8", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "174")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L9", "80")
            ' This is the last of the ten pairs. The next row begins a new analog input, so only
            ' position ends the table; no terminator row marks its end.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "184")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L10", "100")


            ' Input L also uses the lower-case "Sensor selection" label and a sensor name as its
            ' default. Its five shared rows follow, with the spaced "Activation Delay (Sec)"
            ' label.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temp / DIG L", "Sensor selection", "Engine temperature Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            ' The temperature settings move to their own "Temp Sensor" subgroup. "HWT threshold"
            ' has no unit in its label, unlike the bar, percent and litre labels of the LOP and
            ' fuel rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Temp Sensor", "HWT Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Open Ckt Alarm", "Enable")
            ' Ten R/T pairs where R rises from 35 to 1000 while T falls from 125 to 25. This curve
            ' runs opposite to the fuel curve above, so ordering rules taken from one table do not
            ' carry over to the other.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "35")
            ' Pair 1 maps R 35 to T 125. T falls fastest at the start: from R 35 to R 50, 15 units
            ' of R drop T by 15. From R 850 to R 1000, 150 units drop it by only 5.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T1", "125")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T2", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T3", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "93")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T4", "90")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T5", "85")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "220")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T6", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "458")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T7", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T8", "35")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "850")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T9", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "1000")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T10", "25")


            ' From this input on, subgroups write "Dig M", "Dig N" and so on, while J, K and L use
            ' "DIG". Subgroup text has to be matched with its case as written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Shelter Temp Sensor / Dig M", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' Input M uses the unspaced "Activation Delay(Sec)" label, as J does.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' High Temp Threshold and Low Temp Threshold both default to 10. The Monitoring Delay
            ' label two rows down also lacks the space before "(Sec)".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Shelter Sensor Monitoring", "High Temp Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Temp Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Monitoring Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Run Duration", "10")
            ' The open-circuit alarm row sits after the thresholds and before the R/Val table. The
            ' S2 alarm row takes the same place in its own block.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor Open ckt alarm", "Enable")
            ' These pairs hold a single space, not an empty string, unlike the maintenance date
            ' rows below. A text comparison treats " " and "" as different values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", " ")
            ' The second label of each pair differs by table: "V" under LOP, "L" under fuel, "T"
            ' under engine temperature, and "Val" here and under S2. Code that pairs rows by label
            ' has to use the letter of the table it is reading.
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
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val10", " ")
            ' Of the seven analog inputs, only K, L and this one default to something other than
            ' "Not Used". Here the selection is "Resistive".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR / Dig N", "Sensor Selection", "Resistive")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' The S2 monitoring subgroup name is in capitals. This "Action" row reuses a label
            ' from the shared rows just above, so within the group only the subgroup tells the two
            ' "Action" rows apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR MONITORING", "Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold", "10")
            ' The threshold type is stored as the text "Less Than Threshold", not as a symbol or
            ' number.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Open ckt alarm", "Enable")
            ' The same single-space placeholders as the shelter table, ten R/Val pairs in 20 rows.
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
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Val10", " ")


            ' S3 and S4 carry only the six-row selection block. They have no monitoring subgroup
            ' and no curve table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S3 SENSOR / Dig O", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' P is the last analog input. Its last row is followed directly by the Outputs group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S4 SENSOR / Dig P", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' Seven outputs A to G of two rows each, followed by two Reserved blocks of the same
            ' shape, make 18 rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output G", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            ' The two Reserved blocks are identical in every column, so only their position tells
            ' them apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Reserved", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "De-energise")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Reserved", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "De-energise")

            ' Timers opens a new group, so these rows no longer inherit Outputs. Crank hold and
            ' rest times both default to 5 seconds, as do the manual and auto start delays.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' This "General" subgroup repeats the name used under Module and later under Strings.
            ' A subgroup is therefore identified only together with its group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-up Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' Most timers in this subgroup default to 5. The exceptions are 10, 2 and 3 for the
            ' first three rows, 30 here, the two rows holding 60, and the minute-based test timer.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            ' 600 minutes is 10 hours, a larger unit than the other timers here, which are in
            ' seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Test Mode Timer (min)", "600")

            ' In this group, the alternator config and the voltage and frequency blocks use
            ' "Yes"/"No", while the phase reversal and auto-load rows use "Disable". Both
            ' vocabularies appear inside one group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            ' The generator's AC system defaults to "1 Phase" and the mains' to "3 Phase". The two
            ' labels also differ in case: "AC System" and "Mains AC system".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            ' With 200 V as the minimum healthy voltage, the under-voltage shutdown at 180 V sits
            ' 20 V below it. The over-voltage shutdown at 260 V sits 60 V above it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' This label ends with a space. The same label, trailing space included, appears again
            ' under Mains, so only the inherited group tells the two rows apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            ' Unlike the detection label above it, this label has no trailing space. The same
            ' holds for the matching pair under Mains.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-load Transfer", "Disable")


            ' Each shutdown and its warning share a threshold (180 V under, 260 V over). With the
            ' warnings set to "No", only the shutdowns are on by default.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            ' This label has no space before "(volt)", while the other three threshold labels in
            ' the block have one.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

            ' The frequency limits sit 5 Hz on either side of the 50 Hz minimum healthy frequency:
            ' 45 Hz under and 55 Hz over.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' The current block holds a CT ratio of 200 and an over-current threshold of 120 A,
            ' with a 10 s delay. CT Location is text naming a place, not a number.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

            ' As with "Cyclic Mode", the subgroup and the label are the same text. The leak
            ' current threshold has no unit in its label, while its delay is in seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Earth CT Ratio", "Earth CT Ratio", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Leak Current Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Leak Current Threshold", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Leak Current Delay (sec)", "30")

            ' Over-load uses 110 % and a 30 s delay. The unbalanced load threshold and delay
            ' further down both default to 10.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            ' 110 % of the 40 kW rating is 44 kW.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            ' Mains starts right after Load Monitoring. Mains Monitoring defaults to "Disable",
            ' while each of the four monitoring blocks below sets its own enable row to "Enable".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")


            ' For the under blocks the return value lies above the trip, and for the over blocks
            ' it lies below. Under-voltage trips at 150 V and returns at 180 V, 30 V higher.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")


            ' Over-voltage trips at 280 V and returns at 250 V, 30 V lower. That is the same gap
            ' as under-voltage, in the opposite direction.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")


            ' Under-frequency trips at 20 Hz and returns at 30 Hz. The gap is 10 Hz, with the
            ' return above the trip as for under-voltage.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")


            ' Over-frequency trips at 65 Hz and returns at 60 Hz. The 5 Hz gap is half the
            ' under-frequency one.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")


            ' Engine opens with three start attempts. Each disconnect condition in this subgroup
            ' has its own Enable row, followed where it applies by its threshold row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            ' The 4 bar disconnect threshold lies below both the 10 bar LOP shutdown and the 15
            ' bar LOP warning set under input J.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            ' The LLOP transient time also defaults to 4, the same number as the pressure
            ' threshold above it, but in seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' With the 4 poles set above, 20 Hz equals 20 × 120 / 4 = 600 RPM, the figure in the
            ' speed row below. Changing the pole count or either row alone breaks that match.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (Speed)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            ' The charging alternator voltage threshold has no unit in its label. The Charging Alt
            ' Monitoring block below gives its fail threshold in volts, 10.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            ' The Reserved row in this subgroup holds 110. The speed sense source is stored as the
            ' text "Alternator frequency".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' By the same 4-pole arithmetic, the 50 Hz minimum healthy frequency is 1500 RPM. That
            ' lies between this 700 RPM under-speed threshold and the 1600 RPM over-speed
            ' threshold.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            ' The gross over-speed threshold is a percentage, 100, while the under-speed and
            ' over-speed thresholds above are in RPM.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")


            ' This label writes "voltage action" in lower case, while the high-battery label
            ' writes "Voltage Action". Low and high battery thresholds are 9 V and 18 V, each with
            ' a 30 s delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")


            ' Labels in this block mix "Charging Alt" and "Chrg Alt", and each must be matched as
            ' written. The fail threshold is 10 V with a 30 s delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")


            ' The preheat timer defaults to 0 seconds. The temperature limit toggle is "Disable",
            ' while its limit value is still set to 60.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            ' Maintenance is the last settings group before the delimiter row. Its filter alarm
            ' action defaults to "Notification" and its due point to 100 engine hours.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' The date rows are empty strings, unlike the single-space placeholders in the sensor
            ' tables.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")

            ' Blank group and subgroup place this row under Maintenance/Filter by position. It is
            ' the last row before the Strings group, so a row moved across it ends up on the other
            ' side of "|END|".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")
            ' The sixteen Aux Input rows run A to P, the same letters as the nine digital and
            ' seven analog inputs. Each value spells out its label, so "Aux Input A" holds
            ' "Auxiliary Input A".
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
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input P", "Auxiliary Input P")

            ' S2 is the only sensor given a name row here. No name rows are added for the shelter
            ' sensor, S3 or S4.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S2 Name", "S2 Sensor")
            ' Matches the "1" set for Active Profile in the first row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")


        Catch ex As Exception
            ' The exception is dropped with no detail kept. Rows added before the failing one stay
            ' in the table, so False can come with a partly filled table.
            Return False
        End Try

        ' Reached only after every row above was added.
        Return True

    End Function
#End Region


End Module
