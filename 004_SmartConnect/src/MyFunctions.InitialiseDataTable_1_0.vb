Option Explicit On

Partial Public Class MyFunctions

   ''' <summary>
   ''' Appends the default parameter rows to the first table of DataSet_string and names that table
   ''' after the selected parameter set. Each row holds four strings: category, group, parameter
   ''' name and default value. Numbers are kept as text too. A blank category or group cell carries
   ''' on the one set by the rows above it, so the order of rows is part of the data: moving a row
   ''' moves it into another group. Nothing is cleared first, so the table must start empty or every
   ''' default appears twice. The table needs at least four columns, because Rows.Add throws when
   ''' given more values than there are columns.
   ''' </summary>
   Friend Shared Function InitialiseDataTable_1_0() As Boolean

            ' Only set 102 gets the v1_02 name. Any other value, including zero or an unknown set,
            ' falls back to v1_0. The rows added below are the same under either name.
            If frmMain.Parameter_set = 102 Then
                ' Tables(0) throws if the DataSet holds no table yet, so the table must exist
                ' before this call. Setting TableName also throws if another table in the same
                ' DataSet already has this name, for example a second table named
                ' "Parameter_set_v1_02" earlier.
                frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_02"
            Else
                ' If the DataSet is later written with WriteXml, the table name becomes the
                ' element name of each row. A file written under v1_0 and one written under v1_02
                ' therefore differ in that element name even though their rows match.
                frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_0"
            End If

            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Module", "General", "Language", "English"})
            ' Because both cells are blank, this row resolves to category Module and group
            ' General, copied from the row above. A reader that walks the rows in order has to
            ' carry the last non-blank value forward in each of the two columns separately.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Start Mode", "Stop"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Lamp Test Enable", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "GSM communication Enable", "Enable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Extended Event Log Enable", "Disable"})
            ' This is the last General row. The next row starts group Display but leaves the
            ' category blank, so Display, IDs and Phone Numbers all still fall under category
            ' Module.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Enable", "Disable"})
            '          ----------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Display", "Display Contrast (%)", "50"})
            ' "Power Save enable" is stored here under Display, while "Power Save Mode delay
            ' (sec)" is stored under Timers, group Module. The two related settings sit far apart
            ' and have to be found separately.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power Save enable", "Enable"})
            '          ----------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "IDs", "Engine ID", "ABXPW3505CD"})
            ' The phone numbers are text so that "0000000000" keeps all ten digits, which a
            ' numeric column would reduce to 0. The Engine ID row above is text for the same
            ' reason, and it also contains letters.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Phone Numbers", "Server Number", "0000000000"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Dealer Number", "0000000000"})
            ' All three numbers share one default, so the parameter name is the only way to tell
            ' these rows apart.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Owner Number", "0000000000"})

            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Inputs", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown"})
            ' "2.0" is stored as text. Double.Parse under a culture that uses "." as a group
            ' separator, such as German, reads it as 20, so the culture used when parsing decides
            ' the value.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Oil Pressure Threshold (bar)", "2.0"})
            ' The pressure open-circuit alarm defaults to Disable, while the matching temperature
            ' alarm below defaults to Enable. The groups do not share defaults.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Oil Pressure Open circuit alarm", "Disable"})
            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Temperature Monitoring", "High Engine Temperature Action", "Shutdown"})
            ' 110 degC lies inside the 25 to 125 degC span of the temperature curve further down,
            ' and it equals T2 there, whose partner R2 is 50.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Engine Temperature Threshold (degC)", "110"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature Circuit Open Alarm", "Enable"})

            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Fuel Level Monitoring", "Low Fuel Level Action", "Shutdown"})
            ' The threshold is a percentage, while the capacity on the next row is in litres. With
            ' the defaults, 10 percent of 100 litres is 10 litres.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level threshold (%)", "10"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Tank Capacity(Litre)", "100"})
            ' This row ends the Fuel Level Monitoring group. The next row opens Radiator Level
            ' Monitoring, which has only one row, its action.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Alarm", "Enable"})
            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Radiator Level Monitoring", "Low Radiator Level action", "Shutdown"})
            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input A", "Source", "Not used"})
            ' Every digital input block uses the same five parameter names in the same order:
            ' Source, Polarity, Action, Activation and Activation Delay(Sec). Only the group cell,
            ' set on each Source row, separates the blocks, so a lookup has to pair the group with
            ' the name.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close to Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
            ' Input B names its group on its Source row. If this cell were blank, B's five rows
            ' would join Input A, giving A ten rows with each name twice.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input B", "Source", "Not used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close to Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
            ' Inputs C, D and E repeat the same five-row pattern with identical defaults, so the
            ' values alone never identify which input a row belongs to.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input C", "Source", "Not used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close to Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input D", "Source", "Not used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close to Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input E", "Source", "Not used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close to Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
            '          ---------------------

            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Lube Oil Pressure Sensor", "Sensor Selection", "ANLG_IN LOP"})

            ' ---- SENSOR

            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input F", "Source", "Not used"})
            ' Input F comes right after the lube oil pressure sensor selection row. Its rows still
            ' resolve to Digital Input F, because the Source row above named the group again.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close to Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
            '          ----------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Engine Temperature Sensor", "Sensor selection", "ANLG_IN Eng_Temp"})

            ' ---- SENSOR

            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input G", "Source", "Not used"})
            ' Input G sits between the engine temperature and fuel level sensor selection rows.
            ' Like F, it relies on its own Source row to reset the group.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close to Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
            '          ----------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Fuel Level Sensor", "Sensor selection", "ANLG_IN Fuel_Level"})

            ' Input H is the eighth and last input block. Eight blocks of five rows add 40 rows of
            ' digital input settings in total.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input H", "Source", "Not used"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close to Activate"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            ' The next row reopens group "Lube Oil Pressure Sensor", a name already used by the
            ' selection row earlier. That group therefore appears in two separate runs of the
            ' table.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})

            ' ---- SENSOR
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Lube Oil Pressure Sensor", "R1", "10"})
            ' Each curve is ten pairs on alternating rows: an R row followed by its partner with
            ' the same index, so R1 10 pairs with P1 0. Swapping two rows breaks the pairing
            ' without changing any value, and each curve adds 20 rows.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P1", "0"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R2", "30"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P2", "1"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R3", "48"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P3", "2"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R4", "64"})
            ' Through the first six points, P climbs one step per point, from 0 to 5, while R
            ' climbs from 10 to 96.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P4", "3"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R5", "80"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P5", "4"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R6", "96"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P6", "5"})
            ' From point 6 onward, both values stay at R 96 and P 5 through point 10, so points 7
            ' to 10 repeat the sixth pair.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R7", "96"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P7", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R8", "96"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P8", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R9", "96"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P9", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R10", "96"})
            ' This is the last pressure pair. The next row starts the temperature curve with a new
            ' group name, which keeps its R rows apart from the ones above.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P10", "5"})

            ' ---- SENSOR
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Engine Temperature Sensor", "R1", "35"})
            ' Here the partner row is T, and it runs the other way: R rises from 35 to 1000 while
            ' T falls from 125 to 25. Code reading the curve cannot assume that both columns
            ' increase together.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T1", "125"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R2", "50"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T2", "110"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R3", "70"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T3", "100"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R4", "93"})
            ' R4 93 pairs with T4 90. Between the neighbouring points R3 70 and R5 120, the
            ' temperature moves from 100 to 85.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T4", "90"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R5", "120"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T5", "85"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R6", "220"})
            ' Between R6 220 and R7 458, the temperature falls from 65 to 45, which is 20 degrees
            ' over a resistance step of 238.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T6", "65"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R7", "458"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T7", "45"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R8", "700"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T8", "35"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R9", "850"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T9", "30"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R10", "1000"})
            ' This ends the temperature curve. The R10 name reappears in the fuel curve next,
            ' where only the group cell tells the two apart.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T10", "25"})

            ' ---- SENSOR
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Fuel Level Sensor", "R1", "14"})
            ' The fuel curve pairs R with L, and both rise together: R goes from 14 to 184 while L
            ' goes from 0 to 100.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L1", "0"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R2", "22"})
            ' L2 10 equals the 10 percent low fuel threshold, and its partner R2 is 22.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L2", "10"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R3", "37"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L3", "20"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R4", "74"})
            ' Each L step is 10 except the last one, from L9 80 to L10 100, a step of 20. Over
            ' that same step, R moves only from 174 to 184.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L4", "30"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R5", "110"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L5", "40"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R6", "139"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L6", "50"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R7", "159"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L7", "60"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R8", "171"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L8", "70"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R9", "174"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L9", "80"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R10", "184"})
            ' This is the last curve row. The next row starts category Outputs.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L10", "100"})

            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Outputs", "Digital Output A", "Source", "Disable"})
            ' For outputs, Source defaults to "Disable", while inputs use "Not used". The same
            ' parameter name takes a different set of words depending on its group. Six outputs of
            ' two rows each add 12 rows.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Energise"})
            ' Output B names its group on its Source row, the same way the input blocks do. Each
            ' later output repeats this pattern.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output B", "Source", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Energise"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output C", "Source", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Energise"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output D", "Source", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Energise"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output E", "Source", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Energise"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output F", "Source", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Energise"})
            '          ----------

            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Timers", "Cranking", "Crank time(sec)", "5"})
            ' Crank time and rest time both default to 5 seconds, in group Cranking under category
            ' Timers.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Rest Time (sec)", "5"})
            '     ============================          ----------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Monitoring", "Monitoring On Delay (sec)", "10"})
            ' The mains transient delay is 2 seconds and the generator transient delay is 3
            ' seconds. These are separate rows with separate defaults.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mains Transient Delay (sec)", "2"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Generator Transient Delay (sec)", "3"})
            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Supervisory", "Start Delay (sec)", "5"})
            ' Every Supervisory row defaults to 5 seconds, so a value never identifies which delay
            ' a row holds.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Return Delay (sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Cooling Time (sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Stop solenoid hold delay (sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Failed to Stop Delay(sec)", "5"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Transfer Time (sec)", "5"})
            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Module", "Power Save Mode delay (sec)", "30"})
            ' "Module" here is a group under category Timers. It is unrelated to the category
            ' "Module" at the top of the table, because the two sit in different columns.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Page Timer (sec)", "5"})
            ' Deep sleep defaults to Disable under General, yet its 60-second delay row is still
            ' added. The table holds every parameter whether or not its feature is switched on.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Delay (sec)", "60"})
            '     ============================          ----------

            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Generator", "Alternator Configuration", "Alternator fitted", "Yes"})
            ' With 4 poles, the 50 Hz loading frequency corresponds to 120 × 50 / 4 = 1500 rpm.
            ' That is the same value as both governor target speeds below, so the pole count, the
            ' frequency and the target speeds have to be changed together.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Number of Poles", "4"})
            ' The generator AC system defaults to "1 Ph 2 Wire", while the mains AC system row
            ' later defaults to "3 Ph 4 Wire". They are independent rows.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "AC System", "1 Ph 2 Wire"})
            ' The 200 V loading voltage is the reference for the voltage limits below: 180 / 200 =
            ' 90 percent and 260 / 200 = 130 percent.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Loading voltage (volt)", "200"})

            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Loading Frequency (Hz)", "50"})

            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Phase Direction", "Clockwise"})
            ' Phase Direction is stored even though the phase rotation alarm defaults to Disable.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Phase rotation Alarm enable", "Disable"})
            '     ============================          ----------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Voltage Monitoring", "UV Shutdown Enable", "Yes"})
            ' The undervoltage shutdown threshold of 180 V lies 20 V below the 200 V loading
            ' voltage.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UV Shutdown Threshold(volt)", "180"})

            ' The voltage and frequency groups use "Yes" and "No", while most other rows use
            ' "Enable" and "Disable". A reader matching strings has to expect both sets of words.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Enable", "No"})
            ' The warning threshold equals the shutdown threshold of 180 V, and the warning itself
            ' defaults to "No".
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Threshold(volt)", "180"})

            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Enable", "Yes"})
            ' The 260 V overvoltage limit is the same figure as the Mains High voltage default
            ' further down.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Threshold(volt)", "260"})

            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Enable", "No"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Threshold(volt)", "260"})

            ' The frequency limits lie 10 percent either side of the 50 Hz loading frequency: 50 ×
            ' 0.9 = 45 Hz and 50 × 1.1 = 55 Hz.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Frequency Monitoring", "UF Shutdown Enable", "Yes"})

            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UF Shutdown Threshold(Hz)", "45"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Enable", "No"})
            ' This name has a space before "(Hz)", while "UF Shutdown Threshold(Hz)" and the OF
            ' names do not. A lookup by exact name has to match that spacing.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Threshold (Hz)", "45"})

            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Enable", "Yes"})
            ' Over frequency shutdown at 55 Hz, with the matching warning below defaulting to "No"
            ' at the same value.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Threshold(Hz)", "55"})

            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Enable", "No"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Threshold(Hz)", "55"})

            ' With a full load of 66 A and an over current threshold of 120 percent, the limit
            ' works out to 66 × 1.2 = 79.2 A per phase. The full load itself is 66 / 200 = 33
            ' percent of the CT primary.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Current monitoring", "CT Primary", "200"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Full Load Rating (Amp per phase)", "66"})
            ' This percentage is applied to the Full Load Rating on the row above, not to the 200
            ' A CT primary.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Current Threshold (%)", "120"})
            '     ============================          ----------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over current delay time (sec)", "10"})
            ' The over current limit has to hold for the 10-second delay on the row above before
            ' this Shutdown action applies.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Current Action", "Shutdown"})
            ' "CT Location" is the last row of Current monitoring, and the next row starts group
            ' Load Monitoring.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "CT Location", "Generator"})
            '          ---------------------

            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Load Monitoring", "Generator Rating (KW)", "40"})
            ' A 110 percent threshold on a 40 kW rating gives 40 × 1.1 = 44 kW.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load Monitoring Threshold (%)", "110"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Overload Delay time (sec)", "30"})
            ' Overload uses a 30-second delay, three times the 10-second over current delay, and
            ' both actions default to Shutdown.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Overload Action", "Shutdown"})
            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Mains", "Mains Monitoring", "Mains Monitoring Enable", "Enable"})
            ' The mains low voltage of 200 V equals the generator loading voltage, and the mains
            ' high voltage of 260 V equals the generator overvoltage shutdown threshold.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mains Low voltage (Volt)", "200"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mains High voltage (Volt)", "260"})
            ' This row ends category Mains. The next row starts category Engine.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mains AC system", "3 Ph 4 Wire"})
            '      ============================          ----------
            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Engine", "Crank Disconnect", "Start attempts", "3"})

            ' Crank disconnect on oil pressure defaults to Enable. The threshold for it is on the
            ' row below.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect on oil pressure", "Enable"})
            ' The 4 bar disconnect threshold lies above the 2.0 bar low pressure threshold and
            ' inside the 0 to 5 bar span of the pressure curve.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect oil pressure threshold (bar)", "4"})
            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Pressure Monitoring before start", "Enable"})
            ' Both the pressure threshold and the pressure switch default to Enable, so both
            ' disconnect paths are on by default.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect on oil pressure switch", "Enable"})
            ' "1.5" is text, so it is subject to the same culture-dependent parsing as "2.0"
            ' earlier.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Pressure switch time (sec)", "1.5"})

            ' At 4 poles, the 20 Hz crank disconnect frequency equals 120 × 20 / 4 = 600 rpm,
            ' which is the crank disconnect engine speed on the next line.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Crank Disconnect Frequency (Hz)", "20"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Crank Disconnect Engine Speed (Speed)", "600"})

            '     ============================          ----------
            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency"})

            ' At the 1500 rpm target speed, 110 teeth pass a fixed point at 110 × 1500 / 60 = 2750
            ' per second.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Flywheel Teeth", "110"})

            ' This row and Flywheel Teeth are added even though speed sensing defaults to
            ' alternator frequency. The table keeps them whichever source is selected.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "W-Point Frequency (Hz @1500 rpm)", "0"})

            '     ============================          ----------
            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Shutdown Enable", "Enable"})
            ' At 4 poles, the 700 rpm under speed limit corresponds to 700 × 4 / 120 ≈ 23.3 Hz.
            ' The 1600 rpm over speed limit below corresponds to about 53.3 Hz, just under the 55
            ' Hz over frequency limit.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Threshold (RPM)", "700"})
            ' The under speed condition has to last for this 3-second delay.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Delay (sec)", "3"})

            ' 1600 rpm is 100 rpm above the 1500 rpm target speed, about 6.7 percent.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Speed Threshold (RPM)", "1600"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Speed Delay (sec)", "3"})

            ' This starts group Battery Monitoring. Both battery actions default to Warning rather
            ' than Shutdown.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Battery Monitoring", "Low Battery voltage action", "Warning"})
            ' The 9 V low and 18 V high limits bracket the 10 V charging alternator fail threshold
            ' defined further down.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Threshold (volt)", "9"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Delay (sec)", "30"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Battery voltage action", "Warning"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Threshold (volt)", "18"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Delay (sec)", "30"})
            '     ============================          ----------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Charging Alternator Monitoring", "Charging Alternator fail Action", "Shutdown"})
            ' The fail threshold of 10 V sits 1 V above the 9 V low battery limit.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Charging Alternator Fail threshold (volt)", "10"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Charging Alternator Fail delay (sec)", "30"})

            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "EGR Operation", "Initial time (sec)", "10"})
            ' EGR defaults to Off, and every RPM limit and the transient time in this group are 0.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Initial state", "Off"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low RPM Limit", "0"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High RPM Limit", "0"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM State", "Off"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Transient Low RPM Limit", "0"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Transient High RPM Limit", "0"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Transient Time (sec)", "0"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Transient state", "Off"})
            ' This is the last EGR row. Temperature input defaults to Disable.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Temperature Input Enable", "Disable"})
            '     ============================          ----------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Preheat", "Preheat Timer (sec)", "2"})
            ' The preheat temperature check defaults to Disable, yet its 60 degC value is still
            ' stored on the next row.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Temperature Enable", "Disable"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Temperature Value (degC)", "60"})
            '     ============================          ----------

            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Maintenance", "Oil filter", "Alarm Action", "Notification"})
            ' Each filter defaults to a Notification after 100 engine hours.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Hours", "100"})
            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Air filter", "Alarm Action", "Notification"})
            ' The three filter groups share the names "Alarm Action" and "Engine Hours" with
            ' identical defaults, so only the group cell tells them apart.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Hours", "100"})
            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Fuel filter", "Alarm Action", "Notification"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Hours", "100"})
            '          ---------------------

            '          ---------------------
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Electronic Governor", "General", "Actuator Speed", "4"})
            ' "Clockwise" is also the Phase Direction default. A text search for this value alone
            ' matches rows in two unrelated groups.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Actuator Direction (towards stop)", "Clockwise"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Governing Mode", "PID isochronous"})
            ' Cranking Steps is 50, the last row of the governor's General group.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Cranking Steps", "50"})

            ' The generator and engine PID blocks use the same eight parameter names in the same
            ' order, with the same defaults, so only the group name tells their rows apart.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Generator PID Parameters", "Target Speed", "1500"})
            ' Generator PID default gains: proportional 25, integral 100 and derivative 50.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Proportional Gain", "25"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Integral Gain", "100"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Derivative Gain", "50"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Friction Setoff", "100"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Gain schedule trigger (%)", "1"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Loading Factor", "100"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unloading Factor", "100"})

            ' The Engine PID group starts on this row. If this cell were blank, its eight rows
            ' would join the generator group, giving 16 rows with each name twice.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Engine PID Parameters", "Target Speed", "1500"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Proportional Gain", "25"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Integral Gain", "100"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Derivative Gain", "50"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Friction Setoff", "100"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Gain schedule trigger (%)", "1"})
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Loading Factor", "100"})
            ' If any Rows.Add above throws, the rows added before it stay in the table. Calling
            ' this method again without clearing the table then adds those rows a second time.
            frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unloading Factor", "100"})

        ' Every path returns True. A failure inside Rows.Add surfaces as an exception rather than
        ' as False.
        Return True
    End Function

End Class
