Partial Public Class GC1213R1

    ''' <summary>
    ''' Appends the factory default profile to the first table of frmMain.DataSet_string, one row
    ''' per setting, as section, group, parameter and value. Nothing is cleared first, so the table
    ''' must start empty: a second call adds a second copy of every row. Tables(0) must already
    ''' exist with at least four columns, or the first Add throws. The function has no declared
    ''' type, so it returns Object, and its only return value is True.
    ''' </summary>
    Public Function InitialiseDataTable_GC1213R1()

        'Initializing the datatable by adding all the product details to the table 
        frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

        ' A blank section or group cell means the row belongs to the last non-blank one above it,
        ' so rows must stay in this order. Moving a row moves it into a different group. Parameter
        ' names repeat across groups (Name, Target Speed, Reserved), so a name alone does not
        ' identify a row; its position or group is needed as well.
        frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
        ' With both section and group blank, this row belongs to Module and General from the row
        ' above. Every value in the table is passed as a string literal, numbers included, so "50"
        ' and "1" below are text as written here.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")
        ' This ships as Stop. The Timers and Engine rows that govern starting are set elsewhere in
        ' the table and are not tied to this row by any code here.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PowerOn Mode", "Stop")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PowerOn Lamp Test", "Enable")
        ' This is the first of several rows named "Reserved" in this table. Within Module/General
        ' it is the only one, so its group still picks it out.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
        ' Deep sleep ships disabled here, while its 60 s delay is still filled in under Timers.
        ' The delay row keeps its value whichever way this switch is set.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Enable", "Disable")
        ' The only default in General that is a code rather than a word or number. It is passed
        ' through unchanged, and nothing here checks its form.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine ID", "ABXPW3505CD")

        ' The group cell changes to Display while the section cell stays blank, so these rows stay
        ' in the Module section. As a percentage, 50 is half of full scale.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
        ' The parameter name uses lower-case "enable", unlike "Deep Sleep Enable" above. Any exact
        ' name match has to use this spelling.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save enable", "Enable")

        ' The mode ships as None, yet the slave ID and baud rate rows below are still given
        ' values. They are stored either way.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
        ' Stored as the text "9600". A reader that needs a number must parse it.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")

        ' Kept as text, so all ten zeros survive. Stored as a number, the value would collapse to
        ' 0.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Phone Numbers", "Server Number", "0000000000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Dealer Number", "0000000000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Owner Number", "0000000000")
        '____________________
        frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
        ' Each of the eight Digital Input groups, A to H, has the same six parameters in the same
        ' order: Source, Name, Polarity, Action, Activation and Activation Delay. Only the default
        ' Name differs between them.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")
        ' Close To Activate is the default polarity for every digital input, A through H.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        ' A one-second delay is the default for every digital input, A through H.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
        ' Input B starts a new group by putting its letter in the group cell on its Source row.
        ' The five rows after it have a blank group cell and belong to B.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input B")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
        ' Input C has the same defaults as A and B except for its Name.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input C")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
        ' Input D follows the same six-row pattern.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input D")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
        ' Input E is the last of the five consecutive inputs. F, G and H come later, each placed
        ' before a sensor or monitoring group.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input E")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure Sensor", "Sensor Selection", "Lube Oil Pressure Sensor")
        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
        ' The default name here has doubled spaces between the words, as do the names for G and H.
        ' The string is stored exactly as written.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  F")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown")
        ' 2.0 bar is P3 on the LOP curve below, reached at R3 = 48.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (bar)", "2.0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Open Circuit Alarm", "")

        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "R1", "10")
        ' Rows alternate R and P, so point n is the pair Rn and Pn. The pairs must stay
        ' interleaved for each P to follow its R. From R1 = 10 to R2 = 30 the pressure rises 1 bar
        ' over 20 units. Each later step takes fewer units: 18, then 16, 16 and 16.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P1", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P2", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "48")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P3", "2")
        ' Point 4 (64, 3) sits 16 units past point 3 (48, 2).
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "64")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P4", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "80")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P5", "4")
        ' Point 6 (96, 5) is the highest distinct point on this curve.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P6", "5")
        ' Points 7 to 10 repeat point 6 (96, 5), so the curve has six distinct points spread over
        ' ten pairs.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P7", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P8", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P9", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P10", "5")
        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temperature Sensor", "Sensor selection", "Engine temperature Sensor")
        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
        ' Input G uses the same six-parameter layout and doubled-space name as F.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  G")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Temperature Monitoring", "High Engine Temp Action", "Shutdown")
        ' 110 deg C is T2 on the curve below, at R2 = 50.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Engine Temperature Threshold (deg C)", "110")
        ' This row ships Enable. Its pressure counterpart under Pressure Monitoring is left with
        ' an empty value.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Circuit Open Alarm", "Enable")
        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temp Sensor", "R1", "35")
        ' On this curve R rises as T falls: R1 = 35 gives 125 deg C and R10 = 1000 gives 25 deg C.
        ' That runs opposite to the pressure curve, where both rise together.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T1", "125")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T2", "110")
        ' From point 3 (70, 100) to point 4 (93, 90), 23 units of R cover 10 deg C.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "70")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T3", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "93")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T4", "90")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "120")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T5", "85")
        ' Point 6 (220, 65) to point 7 (458, 45) is the widest step on the curve: 238 units for 20
        ' deg C.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "220")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T6", "65")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "458")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T7", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "700")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T8", "35")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "850")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T9", "30")
        ' R10 = 1000 with T10 = 25 is the cold end of the curve. All ten points on this curve are
        ' distinct, unlike the pressure curve.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "1000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T10", "25")

        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "Sensor selection", "Fuel Level sensor")
        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
        ' Input H uses the same six-row pattern and doubled-space name as F and G.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  H")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
        ' With the 100 L tank below, the 10 % shutdown level is 10 L and the 15 % warning level is
        ' 15 L, so shutdown sits below warning.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown Threshold (%)", "10")
        ' The warning ships enabled alongside the shutdown, at a threshold 5 points higher.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning Threshold (%)", "15")
        ' The percentage thresholds above and the hourly theft rate below are read against this
        ' row in the worked figures.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Litre)", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
        ' 50 %/Hr of the 100 L tank is 50 L per hour.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")


        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "R1", "14")
        ' The group cell on the row above repeats "Fuel Level Sensor" from the earlier selection
        ' row. The two groups share a name and are told apart only by position. Rows alternate R
        ' and L, from (14, 0) to (184, 100).
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L1", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "22")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L2", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "37")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L3", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "74")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L4", "30")
        ' From point 4 (74, 30) to point 5 (110, 40), 36 units cover 10 of L. This is the widest
        ' step on the fuel curve.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L5", "40")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "139")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L6", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "159")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L7", "60")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "171")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L8", "70")
        ' Point 8 (171, 70) to point 9 (174, 80) covers 10 of L in only 3 units.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "174")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L9", "80")
        ' The last step jumps 20 in L, from 80 to 100, over 10 units. Every other step is 10.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "184")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L10", "100")

        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Radiator Level Monitoring", "Low Water Level Action", "Shutdown")

        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Reserved", "Custom Alarm")
        ' All six rows in this group are named "Reserved", so only their order tells them apart. A
        ' lookup by parameter name alone would hit the first one.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Activate Above Threshold")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "NA")
        '_________________________________________________________
        frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
        ' Outputs have two rows each, so a new group starts on every other row: Source opens the
        ' group and Polarity has a blank group cell. All six outputs ship as Disable and Active
        ' High.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
        ' Output C follows the same two-row pattern as A and B.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
        ' Output E follows the same two-row pattern.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
        ' Output F is the last output group, so the Timers section starts right after its Polarity
        ' row.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
        '_________________________________________________________
        frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank time(sec)", "5")
        ' Rest Time is the second and last row of the Cranking group. The next row opens a group
        ' named General, which is a different group from Module/General because the section
        ' changed.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Rest Time (sec)", "5")
        ' Safety Monitoring Delay is 10 s, twice the 5 s used by most other timers in this group.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
        ' The 3 s transient delay is one of the few timers here that is neither 5 s nor a
        ' power-mode delay.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Generator Transient Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
        ' The parameter name is in lower case after its first word, unlike its neighbours. An
        ' exact name match must use this form.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop solenoid hold delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Failed to Stop Delay (sec)", "5")
        ' Load Transfer Delay is the last of the ten timers in a row set to 5 s or less before the
        ' power-mode delays.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
        ' The Power Save and Deep Sleep delays pair with the switches in the General group at the
        ' top. By default power save is enabled and deep sleep is disabled.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
        ' Screen Changeover sits between the two power-mode delays. Moving it would change which
        ' row comes before which, not which group it is in.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
        ' At 60 s, the deep sleep delay is double the 30 s power save delay.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
        '_________________________________________________________
        frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator Fitted", "Yes")
        ' With 4 poles at 50 Hz, speed is 120 × 50 / 4 = 1500 rpm. This matches Target Speed in
        ' both PID groups and the 1500 rpm in the W-Point label. Changing poles or frequency
        ' without those rows leaves them out of step.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
        ' The generator is set as 1ph 2wire, while the Mains section ships as 3ph 4 wire. The two
        ' rows are set separately.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1ph 2wire")
        ' Against 200 V, the 180 V under-voltage threshold is 90 % and the 260 V over-voltage
        ' threshold is 130 %.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Voltage (volt)", "200")
        ' Against 50 Hz, the 45 Hz under-frequency threshold is 90 % and the 55 Hz over-frequency
        ' threshold is 110 %.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Frequency (Hz)", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
        ' This parameter name ends in a space, so an exact comparison tells it apart from
        ' "Reserved" on the row above.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "None")
        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold(volt)", "180")
        ' The warning ships disabled, and its threshold equals the 180 V shutdown threshold.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold(volt)", "260")
        ' The over-voltage warning is likewise off by default, at the same 260 V as the shutdown.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

        '__________________________________________________________
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
        ' 45 Hz is 5 Hz below the 50 Hz loading frequency.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold(Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
        ' Unlike the other threshold names in this group, this one has a space before "(Hz)". An
        ' exact name match must include it.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
        ' 55 Hz is 5 Hz above the 50 Hz loading frequency.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold(Hz)", "55")
        '__________________________________________________________
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Primary", "200")
        ' Read as a share of the 66 A full-load rating, 120 % is 79.2 A.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Full Load Rating (Amp per phase)", "66")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Threshold (%)", "120")
        ' Over current waits 10 s before acting, while overload under Load Monitoring waits 30 s.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over current Delay Time (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
        ' The unbalanced load threshold and delay are both 10, in percent and seconds.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
        '__________________________________________________________
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (KW)", "40")
        ' 110 % of the 40 kW rating is 44 kW.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
        ' At 110 % of 40 kW, or 44 kW, the load must persist for 30 s before the overload action.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Delay Time (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Action", "Shutdown")
        '_________________________________________________________
        frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Monitoring", "Mains AC system", "3ph 4 wire")
        ' Mains monitoring ships disabled, yet each of the four mains limit groups below has its
        ' own Monitoring Enable row set to Enable.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Monitoring", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains phase Sequence", "Clockwise")
        ' This parameter name ends in a space, which must be kept for an exact match.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains phase rotation action ", "None")
        '________________________________________________________
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
        ' The trip is 30 V below the return, so voltage must climb from 150 V back to 180 V.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
        '______
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
        ' Over-voltage reverses the order: trip at 280 V, return at 250 V, again a 30 V band.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
        '_
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
        ' Under frequency trips at 20 Hz and returns at 30 Hz, a 10 Hz band.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
        '_________
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
        ' Over frequency trips at 65 Hz and returns at 60 Hz, a 5 Hz band, half the width of the
        ' under-frequency band.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
        '_________
        frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
        ' Three start attempts use the 5 s crank and 5 s rest times under Timers.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure", "Enable")
        ' On the LOP curve, 4 bar is P5 at R5 = 80. That is twice the 2.0 bar low-oil-pressure
        ' threshold at R3 = 48.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Oil Pressure Threshold (bar)", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Monitoring Before Start", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure Switch", "Enable")
        ' The switch time is 4 s, the same number as the pressure threshold above but in seconds.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Switch Time (sec)", "4")
        ' At 4 poles, 20 Hz is 120 × 20 / 4 = 600 rpm, the value in the next row. If either row
        ' changes, keep the two in step.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Frequency (Hz)", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Engine Speed (Speed)", "600")
        '________
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
        ' 110 teeth at 1500 rpm (25 rev/s) give 2750 pulses per second. The speed source ships as
        ' alternator frequency, and W-Point frequency ships as 0.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-Point Frequency (Hz @1500 rpm)", "0")
        ' Under-speed shutdown ships enabled. There is no separate enable row for over speed in
        ' this group.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Shutdown Enable", "Enable")
        ' Under speed (700 RPM) and over speed (1600 RPM) sit around the 1500 rpm that 4 poles
        ' give at 50 Hz. 1600 is 100 rpm, about 6.7 %, above it.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
        ' Under speed and over speed both use a 3 s delay.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")
        '_________
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery Voltage Action", "Warning")
        ' The 9 V low-battery threshold and 18 V high-battery threshold both default to Warning,
        ' each after 30 s.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
        '________________________________________
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator Fail Action", "Shutdown")
        ' 10 V sits between the 9 V low and 18 V high battery thresholds. This failure defaults to
        ' Shutdown rather than Warning.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Threshold (volt)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Delay (sec)", "30")
        '_______________
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
        ' With the timer at 0 and temperature control disabled, the 60 deg C value below is stored
        ' but ships inactive.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Enable", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Value (deg C)", "60")
        '_________________________
        frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Oil Filter", "Alarm Action", "Notification")
        ' All three filter groups repeat the parameter names Alarm Action and Engine Hours. Only
        ' the group cell tells them apart.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        '___
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Air Filter", "Alarm Action", "Notification")
        ' The air filter uses the same 100-hour, Notification default as the oil filter.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        '___
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Filter", "Alarm Action", "Notification")
        ' The fuel filter uses the same 100-hour, Notification default as the oil and air filters.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        '________________
        frmMain.DataSet_string.Tables(0).Rows.Add("Electronic Governor", "General", "Actuator Speed", "4")
        ' Clockwise also appears as the Mains phase sequence and a generator Reserved value. Each
        ' is a separate row.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
        ' Governing Mode ships as PID isochronous, and the PID groups follow below.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Governing Mode", "PID isochronous")
        ' These two rows span 200 rpm over 5 V, which is 40 rpm per volt, so 2.5 V maps to 1500
        ' rpm, the Target Speed below.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM for 0 Volt", "1400")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM for 5 Volt", "1600")
        ' Cranking Steps is 50, given as a plain number with no unit in its name.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cranking Steps", "50")
        ' Reserved here is the only row of that name in Electronic Governor/General, so its group
        ' identifies it.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")

        '_________________________
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Generator PID Parameters", "Target Speed", "1500")
        ' The Generator and Engine PID groups ship with identical values across all eight
        ' parameters. They share names too, so only the group row tells them apart.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
        ' Friction Setoff, Loading Factor and Unloading Factor all default to 100 in both PID
        ' groups.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain Schedule Trigger (%)", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")
        '___________
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine PID Parameters", "Target Speed", "1500")
        ' The Engine PID group repeats the Generator PID defaults row for row. Changing one group
        ' leaves the other as it was.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain Schedule Trigger (%)", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")
        '_____
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved Parameters", "Parameter 1", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 2", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 3", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 4", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 5", "90")
        ' This is the last row added. From an empty table, the function has appended 287 rows
        ' across nine sections.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 6", "100")
        '__________
        Return True
    End Function


End Class
