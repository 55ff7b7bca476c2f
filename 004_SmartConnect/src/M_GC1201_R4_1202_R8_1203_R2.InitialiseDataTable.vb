' Fills the first table of frmMain.DataSet_string with the controller's default parameter rows and
' names that table after the chosen parameter set. Each row is four strings, added by position: a
' top-level section, a subgroup, a parameter name and its default value. An empty section or
' subgroup means the row continues the one above, so a row's meaning depends on where it sits in
' the sequence. Row contents do not change with frmMain.Parameter_set; only the table name does.
' The rows are appended in the order written, after any rows the table already holds.
Partial Module M_GC1201_R4_1202_R8_1203_R2


    ''' <summary>
    ''' Builds the default rows by calling Rows.Add once per parameter and then reports success. The
    ''' table at index 0 must already exist with at least four columns, because Rows.Add places
    ''' values by column position and rejects more values than there are columns. Nothing here
    ''' clears the table first, so a second call appends another full copy of the defaults after the
    ''' first, unless the table has constraints that reject it. Every value is passed as text,
    ''' including numbers such as "2.0" or "1.5", so the column types decide how each value is
    ''' stored.
    ''' </summary>
    Public Function InitialiseDataTable_103() As Boolean
        ' Only the exact value 103 selects the "ParameterSet_v1_03" name. Any other value, for
        ' example 100 or 0, falls through to "Parameter_set_v1_0". Both branches go on to add the
        ' same rows.
        If frmMain.Parameter_set = 103 Then
            frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_v1_03"
        Else
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_0"
        End If
        ' This opening row is the only one that carries the "Module" section and the "General"
        ' subgroup together. The rows after it leave both columns empty and so sit under the same
        ' headings until a column is filled again.
        frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Language", "English")

        ' With both heading columns empty, Start Mode and the enable flags that follow belong to
        ' Module / General. Their values are words such as "Stop", "Enable" and "Disable", not
        ' booleans.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Mode", "Stop")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Lamp Test Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "GSM communication Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Extended Event Log Enable", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Enable", "Disable")

        ' Filling only the subgroup column starts a new group, Display, while the section stays
        ' Module. The percentage is kept as the text "50".
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save enable", "Enable")


        ' The engine identifier default is a fixed text value. It is the only row in the IDs
        ' subgroup.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "IDs", "Engine ID", "ABXPW3505CD")

        ' The phone numbers are stored as strings of zeros. As text, their leading zeros are kept
        ' exactly as written, which a numeric value would drop.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Phone Numbers", "Server Number", "0000000000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Dealer Number", "0000000000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Owner Number", "0000000000")
        ' A non-empty first column starts the Inputs section, and its first subgroup is Pressure
        ' Monitoring. The threshold keeps its decimal form as the text "2.0".
        frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (bar)", "2.0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Open circuit alarm", "Disable")
        ' Each monitoring subgroup pairs an action with a threshold, plus an extra alarm or
        ' capacity row where needed. Here the temperature threshold of 110 is in degC, matching
        ' the unit in the parameter name.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Temperature Monitoring", "High Engine Temperature Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Engine Temperature Threshold (degC)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Circuit Open Alarm", "Enable")

        ' The fuel subgroup holds four rows: an action, a percentage threshold, a tank capacity in
        ' litres and a theft alarm flag.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level threshold (%)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Litre)", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")

        ' The radiator subgroup has a single row, an action with no threshold.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Radiator Level Monitoring", "Low Radiator Level action", "Shutdown")

        ' Digital inputs A to H each use the same five parameter names in the same order: Source,
        ' Polarity, Action, Activation and Activation Delay. Because these names repeat across the
        ' eight groups, a row can only be matched to its input through the subgroup heading that
        ' comes before it.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input A", "Source", "Not used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        ' The sensor-selection rows sit between digital input blocks: this one after input E, the
        ' engine temperature one after F, and the fuel level one after G. Adding or moving a row
        ' here shifts the position of every row after it.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure Sensor", "Sensor Selection", "ANLG_IN LOP")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        ' This parameter name is written "Sensor selection" with a lowercase s, unlike the oil
        ' pressure row, which uses "Sensor Selection". A lookup by exact name has to use each
        ' spelling as it stands.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temperature Sensor", "Sensor selection", "ANLG_IN Eng_Temp")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "Sensor selection", "ANLG_IN Fuel_Level")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        ' The "Lube Oil Pressure Sensor" subgroup name appears a second time here, so subgroup
        ' names are not unique either. This block holds ten R/P pairs, always in the order R then
        ' P. The pairs climb together from (10, 0) through (30, 1), (48, 2), (64, 3) and (80, 4)
        ' to (96, 5). R7 to R10 repeat (96, 5), so the last five pairs are the same.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure Sensor", "R1", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P1", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P2", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "48")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P3", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "64")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P4", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "80")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P5", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P6", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P7", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P8", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P9", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P10", "5")
        ' The engine temperature table also uses ten pairs, in the order R then T. Here R rises
        ' from 35 to 1000 while T falls from 125 to 25. For example, the pair (93, 90) is followed
        ' by (120, 85). This runs in the opposite direction to the pressure table above.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temperature Sensor", "R1", "35")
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
        ' In the fuel level pairs, R rises from 14 to 184 as L goes from 0 to 80 in steps of 10.
        ' The last pair then jumps to L10 = 100, with R10 = 184 directly after R9 = 174.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "R1", "14")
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
        ' The Outputs section holds digital outputs A to F. Each output has just two rows, Source
        ' and Polarity, and all six share the same defaults of "Disable" and "Energise".
        frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Energise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Energise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Energise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Energise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Energise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Energise")
        ' The Timers section groups delays by purpose. All the timer values are whole seconds,
        ' stored as text.
        frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank time(sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Rest Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Monitoring", "Monitoring On Delay (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Transient Delay (sec)", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Generator Transient Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm Up Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Supervisory", "Start Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cooling Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop solenoid hold delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Failed to Stop Delay(sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Transfer Time (sec)", "5")
        ' "Module" is used here as a subgroup under Timers, while the same word was used earlier
        ' as a top-level section. Only the column it sits in tells the two apart.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Module", "Power Save Mode delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Page Timer (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Delay (sec)", "60")

        ' The Generator section starts with the alternator setup. Values such as "1 Ph 2 Wire" are
        ' written as the exact words a caller would compare against.
        frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator fitted", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Ph 2 Wire")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading voltage (volt)", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Frequency (Hz)", "50")
        ' Two rows in a row share the parameter name "Reserved" and differ only in their values
        ' and their position. Any lookup that relies on the name alone cannot tell them apart.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")

        ' Each limit is described by an enable row followed by a threshold row. The shutdown and
        ' warning thresholds start with the same values: 180 for under-voltage and 260 for
        ' over-voltage.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold(volt)", "260")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")
        ' The frequency rows follow the same enable-then-threshold pattern as the voltage rows.
        ' The under-frequency limits default to 45 Hz and the over-frequency limits to 55 Hz, for
        ' both shutdown and warning.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold(Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold(Hz)", "55")
        ' The current-monitoring defaults give a CT primary of 200 and a full-load rating of 66 A
        ' per phase. The overcurrent threshold is a percentage, 120, with a delay of 10 seconds
        ' before the "Shutdown" action.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Primary", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Full Load Rating (Amp per phase)", "66")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Threshold (%)", "120")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over current delay time (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "Generator")

        ' The load defaults set a 40 KW rating and a 110 percent threshold. An overload must last
        ' 30 seconds before its action applies.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (KW)", "40")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Delay time (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Action", "Shutdown")

        ' The Mains section begins here. The rotation-action parameter name below ends with a
        ' trailing space, and an exact-name match has to include that space.
        frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Monitoring", "Mains Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Ph 4 Wire")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains phase Sequence", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains phase rotation action ", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Low voltage (Volt)", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains High voltage (Volt)", "260")

        ' The Engine section starts with the crank-disconnect settings. These mix enable flags, a
        ' bar threshold of "4", a fractional time of "1.5", a frequency of 20 Hz and a speed of
        ' 600.
        frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start attempts", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect on oil pressure", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect oil pressure threshold (bar)", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Monitoring before start", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect on oil pressure switch", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure switch time (sec)", "1.5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Frequency (Hz)", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Engine Speed (Speed)", "600")
        ' The speed source defaults to alternator frequency, with 110 flywheel teeth and a W-point
        ' frequency of 0. The under-speed and over-speed limits are 700 and 1600 RPM, each with a
        ' 3-second delay.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-Point Frequency (Hz @1500 rpm)", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Shutdown Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")
        ' The battery rows pair an action with a voltage threshold and a delay. The defaults warn
        ' below 9 V or above 18 V after 30 seconds.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery voltage action", "Warning")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

        ' The charging alternator fail defaults are a 10 V threshold, a 30-second delay and a
        ' "Shutdown" action.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator fail Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail threshold (volt)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail delay (sec)", "30")
        ' The EGR subgroup lists ten rows mixing times, on/off states and RPM limits. The steady
        ' limits are 0 to 1600 RPM and the transient limits are 0 to 1400 RPM.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "EGR Operation", "Initial time (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial state", "Off")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low RPM Limit", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High RPM Limit", "1600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM State", "Off")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Transient Low RPM Limit", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Transient High RPM Limit", "1400")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Transient Time (sec)", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Transient state", "Off")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Input Enable", "Disable")

        ' The Preheat defaults give a 2-second timer. Its temperature condition is disabled, with
        ' 60 degC as the stored value.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Enable", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Value (degC)", "60")

        ' The oil, air and fuel filters each get the same two rows, Alarm Action and Engine Hours.
        ' They all default to "Notification" at 100 hours, and only the subgroup tells the filters
        ' apart.
        frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Oil filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Air filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")

        ' The Electronic Governor section opens with the actuator and mode settings. The governing
        ' mode is the text "PID isochronous".
        frmMain.DataSet_string.Tables(0).Rows.Add("Electronic Governor", "General", "Actuator Speed", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Governing Mode", "PID isochronous")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cranking Steps", "50")

        ' The Generator PID subgroup holds eight rows. The Engine PID subgroup that follows
        ' repeats the same eight names with identical defaults: a target of 1500, gains of 25, 100
        ' and 50, and the remaining factors at 1 or 100.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Generator PID Parameters", "Target Speed", "1500")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine PID Parameters", "Target Speed", "1500")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

        ' The function returns True on every path. A failed Rows.Add raises an exception rather
        ' than producing a False result, so the return value never signals an error.
        Return True
    End Function


End Module
