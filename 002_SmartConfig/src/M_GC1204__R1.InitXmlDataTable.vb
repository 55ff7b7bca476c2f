' Fills the first table of the main form's saving data set with this product's starting
' configuration. The table is renamed after the product's file name, and then 301 rows are
' appended in a fixed order. Each row carries four text cells: category, subgroup, parameter label
' and value. A category or subgroup cell is left blank when it continues the one above, so a row's
' full place is read by scanning upward to the nearest filled cell. Labels repeat across sections,
' so the enclosing headings and the row's position identify a setting, not its label. The run ends
' with a delimiter row, and the Boolean result tells whether every step finished without an
' exception.
Partial Module M_GC1204__R1

    ''' <summary>
    ''' Returns True once the name is set and every row is added, and False if anything threw. The
    ''' table at index 0 must already exist, with at least four columns that accept these text
    ''' values. Nothing is cleared first: rows go after any the table already holds, so a second
    ''' call on the same table lists each setting twice. The row indexes quoted in these comments
    ''' count from an empty table.
    ''' </summary>
    Public Function InitXmlDataTable_GC1204_R1() As Boolean

        ' Every step sits inside the Try, so a missing table, too few columns or a value a column
        ' type rejects ends in the Catch with a False result, instead of an exception reaching the
        ' caller.
        Try

            ' Naming runs before any row is added, so if this assignment throws, no rows are
            ' added. frmMain is used by its type name, which in Visual Basic means the form's
            ' default instance, so the data set filled is the one on that instance. The name is
            ' taken at call time, and a later change to the product's file name does not rename
            ' the table.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' Rows.Add with an object array fills columns by position: element 0 goes to the
            ' category column, 1 to the subgroup, 2 to the parameter label and 3 to the value. An
            ' array longer than the table's column count raises an exception and so gives False.
            ' This row opens both the Module category and its General subgroup at index 0.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Module", "General", "PowerOn Mode", "Stop"})
            ' Empty first and second cells keep this row under Module and General, and the same
            ' holds for every later row whose leading cells are empty.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "PowerOn Lamp Test", "Enable"})
            ' Values are passed as strings even when they are numbers or codes, so "0" here and
            ' every numeric setting below go in exactly as typed.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Communication Mode", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Enable", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Display", "Display Contrast (%)", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Power Save enable", "Enable"})
            ' The Communication subgroup opens here at index 6, still inside the Module category.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Communication", "MODBUS Slave ID", "2"})

            ' The blank source line above leaves no gap in the table: this Baudrate row takes
            ' index 7, right after the Slave ID row. Parity is stored as the text code "1".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Baudrate", "9600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Parity", "1"})
            ' Pressure Monitoring gives the threshold as "2.0", so the decimal point stays part of
            ' the stored text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Oil Pressure Threshold (bar)", "2.0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Oil Pressure Open Circuit Alarm", ""})
            ' The 110 deg C threshold set here also appears as T2 in the engine temperature curve
            ' further down, paired with resistance 50, so the starting trip point coincides with
            ' one calibration point.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Temperature Monitoring", "High Engine Temp Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Engine Temperature Threshold (deg C)", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature Circuit Open Alarm", "Enable"})
            ' Fuel Level Monitoring is the last subgroup of Module. With it, that category totals
            ' 19 rows, indexes 0 to 18.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fuel Level Monitoring", "Low Fuel Level Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Action Threshold (%)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Tank Capacity(Litre)", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Alarm", "Enable"})
            ' Inputs opens at index 19 because Module holds 19 rows. Each digital input is a block
            ' of five rows in the same order (Source, Polarity, Action, Activation, Activation
            ' Delay) with identical starting values. These labels repeat for inputs A to H, so a
            ' Polarity row can be told apart only by the input subgroup above it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Inputs", "Digital Input A", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            ' Input B starts five rows after A, at index 24. Inputs C, D and E follow at 29, 34
            ' and 39, each another five rows on.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input B", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input C", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input D", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input E", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            ' A one-row sensor selection sits between the blocks for inputs E and F, and similar
            ' rows sit before G and H. From here on, input blocks start six rows apart instead of
            ' five: F at index 45, G at 51 and H at 57.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Lube Oil Pressure Sensor", "Sensor Selection", "Lube Oil Pressure Sensor"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input F", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Engine Temperature Sensor", "Sensor selection", "Engine temperature Sensor"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input G", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            ' The subgroup title Fuel Level Sensor is used again for the calibration table further
            ' down, so a lookup by subgroup name alone finds two places.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fuel Level Sensor", "Sensor selection", "Fuel Level sensor"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input H", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            ' The LOP Sensor calibration holds ten points as alternating rows, each R row directly
            ' followed by its P row, 20 rows from index 62. R climbs 10, 30, 48, 64, 80, 96 while
            ' P climbs 0 to 5. Points 6 through 10 all hold 96 and 5, so the last five points of
            ' this curve are the same.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "LOP Sensor", "R1", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P1", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R2", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P2", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R3", "48"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P3", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R4", "64"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P4", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R5", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P5", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R6", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P6", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R7", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P7", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R8", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P8", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R9", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P9", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R10", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "P10", "5"})
            ' The Engine Temp Sensor table starts at index 82 with the same R-then-value pairing,
            ' but here the columns move in opposite directions. R rises 35, 50, 70 … 1000 while T
            ' falls 125, 110, 100 … 25, so the tenth pair, 1000 and 25, is the cold end of the
            ' curve.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Engine Temp Sensor", "R1", "35"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T1", "125"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R2", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T2", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R3", "70"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T3", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R4", "93"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T4", "90"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R5", "120"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T5", "85"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R6", "220"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T6", "65"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R7", "458"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T7", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R8", "700"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T8", "35"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R9", "850"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T9", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R10", "1000"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T10", "25"})
            ' The Fuel Level Sensor table starts at index 102. R rises from 14 to 184 and L rises
            ' from 0 to 100 alongside it; L moves in steps of ten except the final step, from 80
            ' to 100. This table closes Inputs at index 121.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fuel Level Sensor", "R1", "14"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L1", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R2", "22"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L2", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R3", "37"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L3", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R4", "74"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L4", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R5", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L5", "40"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R6", "139"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L6", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R7", "159"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L7", "60"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R8", "171"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L8", "70"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R9", "174"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L9", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R10", "184"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L10", "100"})
            ' Outputs opens at index 122 with six outputs, A to F. Each is a two-row block of
            ' Source then Polarity, 12 rows in all, every one starting as Disable and Active High.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Outputs", "Digital Output A", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output B", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output C", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output D", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output E", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output F", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
            ' Timers begins at index 134. The Cranking pair sets crank and rest times of 5 s each.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Timers", "Cranking", "Crank time(sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Rest Time (sec)", "5"})
            ' The subgroup name General is reused here, the same title Module opened with, so a
            ' setting is pinned down only by category, subgroup and its place in the run. Most
            ' timers here start at 5 s; the power save and deep sleep delays start at 30 and 60.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "General", "Safety Monitoring Delay(sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains Detect Delay (sec)", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Generator Transient Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Warm-Up Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank start delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Return To Mains Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Cooling Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Stop solenoid hold delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Failed to Stop Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load Transfer Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Power Save Mode Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Screen Changeover Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Mode Delay (sec)", "60"})
            ' Engine Start closes Timers with four timing rows: idle run 10 s, below-idle delay 2
            ' s, and the alternator excitation pulse and activation delay at 3 s and 5 s.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Engine Start", "Idle Runtime(sec)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Speed below idle delay(sec)", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alt excitation pulse(sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alt excitation act delay(sec)", "5"})
            ' Generator opens at index 153. With 4 poles and 50 Hz, the synchronous-speed relation
            ' rpm = 120 × Hz ÷ poles gives 120 × 50 ÷ 4 = 1500. That matches the governor Target
            ' Speed rows and the 1500 rpm in the W-Point label, so a change to poles or frequency
            ' here puts those defaults out of step unless they change too.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Generator", "Alternator Configuration", "Alternator Fitted", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Number of Poles", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "AC System", "1ph 2wire"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Loading Voltage (volt)", "200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Loading Frequency (Hz)", "50"})
            ' The shutdown thresholds, 180 V and 260 V, sit either side of the 200 V loading
            ' voltage. Each warning threshold starts equal to its shutdown threshold, with the
            ' warning itself set to No. Flags in this category use Yes/No where Module and Engine
            ' use Enable/Disable, so the exact wording of a value depends on its row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Voltage Monitoring", "UV Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UV Shutdown Threshold(volt)", "180"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Threshold(volt)", "180"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Threshold(volt)", "260"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Threshold(volt)", "260"})
            ' Frequency Monitoring repeats that layout around the 50 Hz loading frequency, with
            ' thresholds at 45 and 55 Hz (5 Hz either side) and warnings again off.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Frequency Monitoring", "UF Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UF Shutdown Threshold(Hz)", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Threshold (Hz)", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Threshold(Hz)", "55"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Threshold(Hz)", "55"})
            ' CT Location holds the text code "0". The over-current threshold is a percentage,
            ' 120, with a 10 s delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Current monitoring", "CT Primary", "200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Full Load Rating (Amp per phase)", "66"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Current Threshold (%)", "120"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over current Delay Time (sec)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Current Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "CT Location", "0"})
            ' Load Monitoring ends Generator at index 186. It has a 40 kW rating, a 110 %
            ' threshold with a 30 s delay, and an unbalance threshold of 10 % with a 10 s delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Load Monitoring", "Generator Rating (KW)", "40"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load Monitoring Threshold (%)", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Overload Delay Time (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Overload Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Threshold (%)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Delay (sec)", "10"})
            ' Mains starts at index 187 with an empty subgroup cell on its first row. Its first
            ' four rows therefore have no subgroup, unlike the opening row of every other
            ' category.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Mains", "", "Mains Monitoring", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains AC system", "3ph 4 wire"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains Phase Reversal", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains Phase Reversal Action ", "None"})
            ' Each trip threshold gets its own one-row subgroup: 150 V for under voltage and 250 V
            ' for over voltage.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Under Voltage Monitoring", "Under Voltage Trip (Volt)", "150"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Over voltage Monitoring", "Over Voltage Trip (Volt)", "250"})
            ' Engine opens at index 193. Under the same speed relation, the 20 Hz crank disconnect
            ' frequency with 4 poles gives 120 × 20 ÷ 4 = 600, matching the Crank Disconnect
            ' Engine Speed value of 600.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Engine", "Crank Disconnect", "Start Attempts", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On Oil Pressure", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect Oil Pressure Threshold (bar)", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Pressure Monitoring Before Start", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On Oil Pressure Switch", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Pressure Switch Time (sec)", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank Disconnect Frequency (Hz)", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank Disconnect Engine Speed (Speed)", "600"})
            ' The under-speed threshold of 700 RPM and the over-speed threshold of 1600 RPM lie
            ' below and above the 1500 target speed, each with a 3 s delay. Speed is sensed from
            ' alternator frequency by default, with 110 flywheel teeth and a W-Point frequency of
            ' 0.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Flywheel Teeth", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "W-Point Frequency (Hz @1500 rpm)", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Shutdown Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Threshold (RPM)", "700"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Speed Threshold (RPM)", "1600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over Speed Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Idle Speed", "3"})
            ' The battery thresholds start at 9 V low and 18 V high, both set to Warning after 30
            ' s.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Battery Monitoring", "Low Battery Voltage Action", "Warning"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Threshold (volt)", "9"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Action", "Warning"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Threshold (volt)", "18"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Charging Alternator Monitoring", "Charging Alternator Fail Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Charging Alternator Fail Threshold (volt)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Charging Alternator Fail Delay (sec)", "30"})
            ' Ten Reserved Parameter rows follow with the same label and the same value, 20. Only
            ' their position tells them apart, so adding or removing one here moves every later
            ' row, from Preheat through the delimiter, by one index.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved Parameter", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved Parameter", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved Parameter", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved Parameter", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved Parameter", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved Parameter", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved Parameter", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved Parameter", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved Parameter", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved Parameter", "20"})
            ' Preheat closes Engine at index 231: timer 0 s, temperature enable off, and 60 deg C
            ' as its temperature value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Preheat", "Preheat Timer (sec)", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Temperature Enable", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Temperature Value (deg C)", "60"})
            ' Maintenance opens at index 232 with three filters. Each has an Alarm Action row then
            ' an Engine Hours row: oil filter 10 h, air and fuel filters 101 h.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Maintenance", "Oil Filter", "Alarm Action", "Notification"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Hours", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Air Filter", "Alarm Action", "Notification"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Hours", "101"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fuel Filter", "Alarm Action", "Notification"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Hours", "101"})
            ' Electronic Governor opens at index 238 with five general rows, followed by two PID
            ' subgroups.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Electronic Governor", "General", "Actuator Speed", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Actuator Direction (towards stop)", "Clockwise"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Governing Mode", "PID isochronous"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Cranking Steps", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load Droop", "0"})
            ' Generator PID Parameters holds eight rows in this order: Target Speed, the three
            ' gains, Friction Setoff, Gain Schedule Trigger, and the Loading and Unloading
            ' Factors.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Generator PID Parameters", "Target Speed", "1500"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Proportional Gain", "25"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Integral Gain", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Derivative Gain", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Friction Setoff", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gain Schedule Trigger (%)", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Loading Factor", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unloading Factor", "100"})
            ' Engine PID Parameters repeats exactly those eight labels with the same starting
            ' values, so the two sets differ only by the subgroup above them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Engine PID Parameters", "Target Speed", "1500"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Proportional Gain", "25"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Integral Gain", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Derivative Gain", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Friction Setoff", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gain Schedule Trigger (%)", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Loading Factor", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unloading Factor", "100"})
            ' Engine ID opens at index 259. The serial number is stored as eleven rows, Char 1 to
            ' Char 11, one character per row, each starting as "A".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Engine ID", "Serial Number", "Char 1", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 2", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 3", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 4", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 5", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 6", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 7", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 8", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 9", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 10", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Char 11", "A"})
            ' GSM opens at index 270 with three numbers: Server, Dealer and Owner. Each is spread
            ' over ten Digit rows, 30 rows in all, every digit starting as "A".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"GSM", "Server Number", "Digit 1", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 2", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 3", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 4", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 5", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 6", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 7", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 8", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 9", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 10", "A"})
            ' The Dealer Number digits occupy indexes 280 to 289, and the Owner Number digits
            ' follow at 290 to 299.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Dealer Number", "Digit 1", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 2", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 3", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 4", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 5", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 6", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 7", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 8", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 9", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 10", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Owner Number", "Digit 1", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 2", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 3", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 4", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 5", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 6", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 7", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 8", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 9", "A"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Digit 10", "A"})
            ' This final row takes index 300. Its leading cells are blank like a continuation of
            ' Owner Number, and its value holds the marker |END| that closes the run. Any setting
            ' added after this row would fall past the marker.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Delimiter", "|END|"})

            ' This line is reached only when the name and all 301 rows went in without an
            ' exception.
            Return True
        Catch ex As Exception
            ' Any exception is discarded along with its message and reported as False. Rows added
            ' before the failure stay in the table, so after a False result the table may hold a
            ' partial run, and a retry on the same table appends after it.
            Return False
        End Try

    End Function

End Module
