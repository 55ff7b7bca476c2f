' Seeds the first table of the shared dataset on frmMain with a full default configuration, one
' row per parameter. Each row holds four text cells: a top-level section, a subsection, a
' parameter label and its default value. The rows are appended strictly in order. A section or
' subsection cell is left empty when the row continues the group named on the nearest earlier row,
' so the listing only reads as grouped when taken top to bottom. Eight sections are written in
' turn: module settings, inputs, outputs, timers, generator, mains, engine and maintenance. The
' function keeps no state of its own; everything it produces lives in the form's dataset.
Partial Module M_GC1111_R2
    ''' <summary>
    ''' Takes no arguments and declares no return type, so the result is an Object that is True
    ''' after the last row is added; there is no other exit. Any failure in Rows.Add is raised to
    ''' the caller rather than turned into a False result, for example when Tables(0) does not exist
    ''' or the table has fewer than four columns. Nothing is cleared first, so calling this on a
    ''' table that already holds rows appends a second copy of every row.
    ''' </summary>
    Public Function InitialiseDataTable_GC1111R2()

        ' Every call passes four strings in column order. Only this row and the first row of each
        ' later section set the first cell. Numbers such as "50" or "2.0" are stored as text here,
        ' so any numeric conversion happens wherever the table is read.
        frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PowerOn Mode", "Stop")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PowerOn Lamp Test", "Enable")
        ' Three rows in this table are labelled Reserved, one of them with a trailing space. They
        ' differ only by position and that space, so a lookup by label text alone cannot tell them
        ' apart.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Enable", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine ID", "ABXPW3505CD")
        ' A non-empty second cell starts a new subsection, Display; the next row leaves it empty
        ' to stay in that group.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save enable", "Enable")
        ' The MODBUS slave ID and baud rate rows are written even though the mode defaults to
        ' None, so the table always holds the same rows whatever the mode.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")

        ' Digital inputs A to E each take six rows in the same order: Source, Name, Polarity,
        ' Action, Activation and Activation Delay. Every Source defaults to Not Used, and the
        ' other five fields are stored alongside it.
        frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input B")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input C")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input D")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input E")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


        frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure/Fuel Level Sensor", "Sensor Selection", "Lube Oil Pressure Sensor")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  F")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

        ' The 2.0 bar threshold equals P3 in the table below, which is paired with R3 = 48.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (bar)", "2.0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Open Circuit Alarm", "")

        ' Points are written as alternating R and P rows, R1 then P1 up to R10 then P10, giving 20
        ' rows. R rises 10, 30, 48, 64, 80, 96 while P rises 0 to 5. Points 7 to 10 repeat the
        ' sixth pair, 96 and 5, so only six distinct pairs are present.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "R1", "10")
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

        ' Engine temperature follows the same layout as oil pressure: selection row, input G
        ' block, a monitoring group, then a ten-point table.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temperature Sensor", "Sensor selection", "Engine temperature Sensor")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  G")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

        ' The 110 deg C threshold equals T2 in the table below, which is paired with R2 = 50.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Temperature Monitoring", "High Engine Temp Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Engine Temperature Threshold (deg C)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Circuit Open Alarm", "Enable")

        ' Here R ascends from 35 to 1000 while T descends from 125 to 25, the opposite direction
        ' to the oil-pressure table. All ten pairs are distinct.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temp Sensor", "R1", "35")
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


        ' Fuel Level Sensor is used as a subsection name twice: here for the sensor selection and
        ' again for the calibration table. Subsection text alone therefore does not identify one
        ' group.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "Sensor selection", "Fuel Level sensor")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  H")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

        ' The shutdown threshold (10 %) sits below the notification threshold (15 %), so a falling
        ' level crosses the notification point first.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown Threshold (%)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Notification", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Notification Threshold (%)", "15")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Litre)", "100")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
        ' Taken against the 100 litre capacity row above, 50 %/Hr works out to 50 litres per hour.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
        ' These two rows give a sensor span of 0 to 5 volts.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sensor Low Voltage", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sensor High Voltage", "5")
        ' The stepped-tank rows share one width of 600 mm for both steps and give each step its
        ' own length and height: 1000 by 200 for step 1 and 600 by 150 for step 2.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Tank With Step", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Tank Width (mm) - For Both Steps", "600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Tank Step 1 Length", "1000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Tank Step 1 Heigth", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Tank Step 2 Length", "600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Tank Step 2 Heigth", "150")


        ' R rises from 14 to 184 and L rises from 0 in steps of 10 up to L9 = 80, then jumps to
        ' 100 at L10.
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

        ' This second pressure path defaults to Not Used. Its monitoring group reuses the
        ' subsection name Pressure Monitoring but with shorter labels (Action, Threshold (bar),
        ' Open Circuit Alarm), so it is told apart from the first group by position and label.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP 0-5V/4-20mA Sensor", "Sensor Selection", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input I")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        ' This label has no space before (Sec), unlike the other eight input blocks, so code that
        ' matches labels by exact text must use this form.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Pressure Monitoring", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold (bar)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Circuit Alarm", "Enable")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP", "I1", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P1", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I2", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P2", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I3", "48")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P3", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I4", "64")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P4", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I5", "80")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P5", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I6", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P6", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I7", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P7", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I8", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P8", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I9", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P9", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I10", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P10", "5")

        ' Six outputs, A to F, take two rows each, Source and Polarity, all defaulting to Disable
        ' and Active High.
        frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

        ' Every timer label states seconds. Cranking holds 5 s and rests 5 s.
        frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time(sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")

        ' The General timer group runs 13 rows, ending with the 60 s deep-sleep delay.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Start Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop solenoid hold delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Failed to Stop Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")


        ' The Generator section uses five subsections: alternator, voltage, frequency, current and
        ' load.
        frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator Fitted", "Yes")
        ' With 4 poles at the 50 Hz loading frequency, rpm = 120 × f / poles gives 1500 rpm,
        ' matching the @1500 rpm written in the W-Point label in the Engine section.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1ph 2wire")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Voltage (volt)", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Frequency (Hz)", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")

        ' Each warning threshold equals its shutdown threshold (180 V and 260 V), with warnings
        ' set to No. The 200 V loading voltage lies between the two.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold(volt)", "260")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

        ' The 45 Hz and 55 Hz limits sit 5 Hz either side of the 50 Hz loading frequency.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold(Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold(Hz)", "55")

        ' 120 % of the 66 A full-load row is 79.2 A.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Primary", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Full Load Rating (Amp per phase)", "66")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Threshold (%)", "120")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over current Delay (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")

        ' 110 % of the 40 kW rating is 44 kW.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (KW)", "40")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Monitoring Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Action", "Shutdown")

        ' Overall mains monitoring defaults to Disable, while each of the four trip groups below
        ' defaults to Enable.
        frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Monitoring", "Mains AC system", "3ph 4 wire")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Monitoring", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action ", "None")

        ' Each trip and return pair places the return value on the normal side of the trip. Under
        ' voltage trips at 150 and returns at 180, over voltage trips at 280 and returns at 250.
        ' Under frequency trips at 20 and returns at 30, over frequency trips at 65 and returns at
        ' 60.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")


        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")


        frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")

        ' The 4 bar disconnect threshold equals P5 in the LOP Sensor table, which is paired with
        ' R5 = 80.
        frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Oil Pressure Threshold (bar)", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Monitoring Before Start", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure Switch", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Switch Time (sec)", "4")
        ' With the 4 poles set in the Generator section, 120 × 20 / 4 gives 600 rpm, the same as
        ' the engine-speed row that follows.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Frequency (Hz)", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Engine Speed (Speed)", "600")
        ' The speed source defaults to alternator frequency, with flywheel teeth at 110 and the
        ' W-Point frequency at 0. At 4 poles, the 700 rpm under-speed limit corresponds to about
        ' 23.3 Hz and the 1600 rpm over-speed limit to about 53.3 Hz.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-Point Frequency (Hz @1500 rpm)", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Shutdown Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")

        ' Both battery limits default to Warning with a 30 s delay; 9 V and 18 V bound the
        ' accepted range.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery Voltage Action", "Warning")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

        ' The charging alternator failure defaults to Shutdown below 10 volts after 30 s.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator Fail Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Threshold (volt)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Delay (sec)", "30")

        ' A preheat timer of 0 s is stored together with a disabled temperature condition at 60
        ' deg C.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Enable", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Value (deg C)", "60")


        ' Each of the three filters gets its own subsection with the same two labels, so the
        ' Engine Hours label appears three times and only the subsection tells them apart.
        frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Oil Filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Air Filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")

        ' This is the only return, reached once every row above has been added.
        Return True

    End Function
End Module
