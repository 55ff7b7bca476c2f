' Fills the first table of the main form's FileSavingDataSet with a fixed list of default
' parameter rows for the GC2111 R2 profile. The table is renamed, then rows are appended in a
' fixed order, each holding four text values: top-level group, subgroup, parameter name and
' default value. A group or subgroup label appears only on the first row it covers, and later rows
' leave it blank, so the grouping is carried by row order alone. The single function returns True
' when every row was added and False if any step threw. The table must already exist with at least
' four columns before the call.
Partial Module M_GC2111__R2

#Region "Pre Defined Xml TextFile for Parameter set For GC2111R2"
    '*******************************************************************************************'
    'Description : Function For to add ParameterSet name and parameter which is added in XML Text file
    '
    'Parameter   :  NONE
    '
    'Return      : Boolean
    '
    ''' <summary>
    ''' InitXmlDataTable_GC2111_R2 
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Function InitXmlDataTable_GC2111_R2() As Boolean
        ' Every step sits inside one Try. The first exception skips all remaining rows and returns
        ' False. Rows added before the failure stay in the table, because nothing is rolled back
        ' or cleared. Rows are appended and never replaced, so a second call on the same table
        ' adds a second full copy after the first.
        Try

            ' The rename comes before any row is added. If FileSavingDataSet has no tables,
            ' Tables(0) throws and the function returns False without adding rows. Renaming also
            ' throws if another table in the same DataSet already has this name. When a DataSet is
            ' written with WriteXml, the table name becomes the element name for each row.
            frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2111_R2"

            ' Add rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Active Profile", "1")

            ' Rows after a group's first row pass blank strings for group and subgroup, and only
            ' the name and value change. Rows.Add fills columns by position, so the value order in
            ' each call must match the table's column order. If a call passes more values than the
            ' table has columns, it throws, and the Catch below returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Manual")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Password Lock", "Enable")

            ' A new subgroup inside the same top-level group leaves the first value blank and
            ' names only the subgroup. Display Contrast is stored as the text "50", not as a
            ' number, like every other value here.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' RS485 defaults are written as text. Slave ID is "2" and the baud rate is "9600".
            ' Parity "None" and Comm Mode "None" are plain words stored in the same value column
            ' as the numbers.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "RS485 Communication", "Comm Mode", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            ' The BTS subgroup keeps decimals as text: "2.0" for both the threshold and the delay.
            ' Whatever reads these rows sees the string with its decimal point, not a parsed
            ' number.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "BTS", "Battery Montoring", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Threshold", "2.0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Monitoring Delay", "2.0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Run Duration", "1")
            ' The subgroup label and the parameter name are both "Cyclic Mode" here. The label
            ' goes in the second value and the name in the third, so the two columns stay distinct
            ' even though their text is the same.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Time", "1")

            ' A new top-level group starts here. Each digital input gets a block of five rows in
            ' the same order: Source, Polarity, Action, Activation and Activation Delay. The group
            ' label keeps its leading space exactly as written, because values are stored
            ' verbatim.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Input D uses the same five defaults. Source is "Not Used", the polarity is
            ' close-to-activate, the action is Shutdown, activation starts from monitoring on, and
            ' the delay is "1".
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

            'Analog Inputs
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG J", "Sensor Selection", "Not Used")

            ' The LOP block starts with a Sensor Selection row, then repeats the five
            ' digital-input rows. The same input can therefore be set up either as a sensor or as
            ' a digital input.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' The delay name here is written without a space before "(Sec)". Any exact string
            ' comparison will treat it as a different name from the "Activation Delay (Sec)" rows
            ' in the digital-input blocks.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' The LOP shutdown default (10) is below the warning default (15), so the warning
            ' threshold is crossed before the shutdown threshold as the reading falls.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")

            ' This row's value is an empty string, unlike the next rows, which carry numbers. It
            ' sits directly before the ten paired rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "")
            ' Ten pairs follow, each written as an R row and then its V row, giving twenty rows in
            ' total. For example, R1=10 pairs with V1=0 and R2=30 pairs with V2=1. The R and V
            ' numbers rise together from 10/0 up to 96/5.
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
            ' Pairs 7 through 10 repeat pair 6's values (R=96, V=5), so the last five pairs of
            ' this table all hold the same point.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")

            ' The fuel-level input follows the same layout as LOP. First comes a sensor-selection
            ' row, whose default here is the fuel sensor rather than "Not Used", and then the five
            ' digital-input rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level / DIG K", "Sensor selection", "Fuel Level sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' The Fuel Level Monitoring subgroup starts here. Its shutdown default is 10% and its
            ' warning default is 15%, mirroring the LOP pair above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")


            ' These rows have no subgroup label of their own, so by row order they belong to Fuel
            ' Level Monitoring. Theft threshold and consumption both default to "50".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity (Litre)", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Consumption (Ltr/Hr)", "50")
            ' A row named "Reserved" holds "Enable" and keeps its place in the sequence ahead of
            ' the R/L pairs.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            ' Ten R/L pairs follow in the same interleaved order as the LOP table. R rises from 14
            ' to 184, and L rises in steps of 10 from 0.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "14")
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
            ' The last pair breaks the step of 10. L9 is 80 and L10 is 100, so the final interval
            ' covers 20 with R going from 174 to 184.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "184")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L10", "100")


            ' Engine temperature follows the same layout: a sensor-selection row defaulting to the
            ' temperature sensor, then the five digital-input rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temp / DIG L", "Sensor selection", "Engine temperature Sensor")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Under the Temp Sensor subgroup, HWT Action defaults to "None" and the threshold to
            ' "10". The open-circuit alarm row comes before the ten pairs.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Temp Sensor", "HWT Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Open Ckt Alarm", "Enable")

            ' Ten R/T pairs run in opposite directions. As R rises from 35 to 1000, T falls from
            ' 125 to 25; for example, R4=93 pairs with T4=90 and R5=120 pairs with T5=85.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "35")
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

            ' The shelter-temperature input has the same sensor-selection row plus five
            ' digital-input rows, with "Not Used" as the default selection.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Shelter Temp Sensor / Dig M", "Sensor Selection", "Not Used")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' High and low temperature thresholds both default to "10". A separate Genset Run
            ' Duration row with value "10" appears here, distinct from the BTS row of the same
            ' name, which holds "1".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Shelter Sensor Monitoring", "High Temp Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Temp Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Monitoring Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Run Duration", "10")
            ' The open-circuit alarm row again comes directly before the pair table, matching the
            ' layout of the LOP and engine-temperature blocks.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor Open ckt alarm", "Enable")

            ' All twenty pair rows hold a single space rather than an empty string. The names and
            ' their order are fixed, and only the values are blank.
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


            ' S2 defaults its sensor selection to "Resistive", unlike S1, S3 and S4, which default
            ' to "Not Used".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR / Dig N", "Sensor Selection", "Resistive")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' S2 monitoring has its own Action row, default "None", distinct from the
            ' digital-input Action above. The threshold defaults to "10" with a less-than
            ' comparison type.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR MONITORING", "Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Open ckt alarm", "Enable")

            ' The S2 pair table uses the same twenty single-space rows as S1.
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

            ' S3 and S4 get only the sensor-selection row and the five digital-input rows. Neither
            ' has a monitoring subgroup or a pair table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S3 SENSOR / Dig O", "Sensor Selection", "Not Used")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S4 SENSOR / Dig P", "Sensor Selection", "Not Used")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            'Digital Outputs
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' Each digital output takes two rows, Source and Polarity, defaulting to "Disable" and
            ' "De-energise". There are seven named outputs, A through G.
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
            ' The two reserved output blocks keep the two-row shape. Their second row is named
            ' "Reserved" instead of "Polarity", but its value is still "De-energise".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Reserved", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Reserved", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "De-energise")

            'Timers
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' Cranking timers all default to 5 seconds. A top-level "Timers" group starts on the
            ' row above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            ' The subgroup label "General" is also used under the Module group. Only the top-level
            ' label, which is carried forward by row order, tells the two apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-up Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            ' The test mode timer is the only entry in this group given in minutes, and it
            ' defaults to 600. The other timers are in seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Test Mode Timer (min)", "600")

            'Generator

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")

            ' The generator's AC system defaults to "1 Phase". The Mains group below defaults its
            ' own AC system to "3 Phase".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            ' The minimum healthy voltage (200 V) lies between the under-voltage (180 V) and
            ' over-voltage (260 V) defaults. The minimum healthy frequency (50 Hz) likewise lies
            ' between 45 Hz and 55 Hz.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' The parameter name ends with a trailing space, which is stored as part of the name.
            ' The same name appears under Mains.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-load Transfer", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Wave Detection", "Disable")

            ' Shutdown is enabled and warning is disabled for each limit. Each warning threshold
            ' equals its shutdown threshold: 180 V for under-voltage and 260 V for over-voltage.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

            ' Frequency follows the voltage pattern. Shutdown is "Yes" and warning is "No", with
            ' 45 Hz for the under-frequency pair and 55 Hz for the over-frequency pair.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' Current monitoring defaults to a CT ratio of "200", a Shutdown action, a 120 A
            ' threshold and a 10-second delay. The CT location is stored as descriptive text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fan Current Monitoring", "Monitoring Enable", "Disable")
            ' This row opens a new subgroup labelled "Fan CT Ratio" but names its parameter "Earth
            ' CT Ratio". The label and the name are stored separately, exactly as given.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fan CT Ratio", "Earth CT Ratio", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current High Threshold", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current High Action", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Low Threshold", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Low Action", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Delay (sec)", "30")

            ' Load monitoring uses a 40 kW rating and a 110% overload threshold with a 30-second
            ' delay. Unbalanced load is 10% with a 10-second delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")

            'Mains
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            ' Mains monitoring defaults to "Disable", while each under- and over-limit subgroup
            ' below defaults to "Enable".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")

            'Mains Voltage Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")
            ' The under-voltage trip is 150 V and the return is 180 V, so the return sits 30 V
            ' above the trip.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")
            'Mains Over VoltageMonitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")
            ' The over-voltage trip is 280 V and the return is 250 V, so the return sits 30 V
            ' below the trip. For every under- and over-limit in this group, the return lies on
            ' the normal side of the trip.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")
            'Under Frequency Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")
            ' The under-frequency trip is 20 Hz and the return is 30 Hz, a gap of 10 Hz above the
            ' trip.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")
            'Over Frequency Monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")
            ' The over-frequency trip is 65 Hz and the return is 60 Hz, a gap of 5 Hz below the
            ' trip.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")

            'Engine
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' Crank disconnect allows 3 start attempts and has several disconnect sources, each
            ' enabled by default. The pressure threshold defaults to 4 bar.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' The crank-disconnect alternator frequency defaults to 20 Hz and the engine speed to
            ' 600.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (Speed)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")
            ' The Speed Monitoring subgroup starts with its speed source and is followed by a
            ' "Reserved" row holding "110".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' The under-speed default (700 RPM) lies below the over-speed default (1600 RPM). Both
            ' have 3-second delays.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            ' Battery monitoring defaults to Warning for both limits, with a low threshold of 9 V
            ' and a high threshold of 18 V, each with a 30-second delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            ' A charging alternator failure defaults to Shutdown, with a 10 V threshold and a
            ' 30-second delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            ' The preheat timer defaults to "0". The temperature limit is disabled, but its value
            ' row still holds 60.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            'Maintainance
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' Maintenance is due at 100 engine hours. The three due-date rows hold empty strings
            ' rather than dates.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            ' The last Maintenance row stores the literal text "|END|" as its value, in the same
            ' value column as every other setting. It sits just before the Strings group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            'Strings
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            ' The Strings group holds display names, one row per auxiliary input from A to P, each
            ' defaulting to "Auxiliary Input" plus its letter.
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

            ' The S2 sensor name and profile name close the table. "Profile 1" is text here, while
            ' Active Profile in the Module group holds just "1".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S2 Name", "S2 Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

        Catch ex As Exception

            ' The exception is dropped without being logged, so callers see only False. The table
            ' may already hold some of the rows added before the failure.
            Return False
        End Try


        ' This line is reached only when every rename and Rows.Add call finished without throwing.
        Return True ' Return Boolean Value
    End Function

#End Region
    

End Module
