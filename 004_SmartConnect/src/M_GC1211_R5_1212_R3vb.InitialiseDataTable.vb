' Fills the first table of frmMain.DataSet_string with a fixed list of default parameters, one row
' per setting, and then returns True. Each row holds four texts in column order: a top-level
' section, a group within it, the parameter name and its default value. The section and group are
' written only on the first row they apply to and are left empty on the rows that follow. Every
' value is a string, numbers included. The table must already exist before the call, and because
' many names repeat, row order is the only thing that tells such rows apart.
Partial Module M_GC1211_R5_1212_R3vb


   ''' <summary>
   ''' Nothing is cleared first, so calling this on a table that already holds rows leaves every
   ''' parameter listed twice. The result is a Boolean typed as Object. The only exit is the Return
   ''' at the end, so False never comes back. Any exception from the table, such as a missing
   ''' Tables(0), reaches the caller with the rows added so far left in place.
   ''' </summary>
   Public Function InitialiseDataTable_GC1212_GC1211() As Object

       ' The name is set before any row is added. Table names must be unique within a DataSet, so
       ' this assignment throws if another table in DataSet_string already has this name. If the
       ' set is written with WriteXml, this name becomes the element name of each row.
       frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_v1_13"

       ' The four arguments fill columns 0 to 3 by position, so the table's column order decides
       ' where each text lands. If the table has fewer than four columns, Rows.Add throws; columns
       ' beyond the fourth keep their defaults.
       frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Language", "English")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PowerOn Mode", "Stop")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PowerOn Lamp Test", "Enable")
       ' Named "Reserved" like several rows further down, so the name alone does not single out
       ' this row; only its place under Module and General does.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Enable", "Disable")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save enable", "Enable")
       ' The default value repeats the parameter name text itself.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "IDs", "Profile ID", "Profile ID")
       ' This string is the default value as it stands and is not built from the other settings.
       ' 12 characters: the set keeps the engine ID in 12 slots (271 to 282).
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine ID", "ABXPW3505CD0")
       ' Each phone number defaults to ten zero characters held as text, so the leading zeros
       ' survive; converting the value to a number would reduce it to 0.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Phone Numbers", "Server Number", "0000000000")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Dealer Number", "0000000000")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Owner Number", "0000000000")
       ' The MODBUS slave ID and baud rate rows get defaults even though the mode defaults to
       ' "None"; these rows are present whatever the mode.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
       ' Decimal defaults such as "2.0" here and "1.5" under Engine use a dot as the separator.
       ' Parsing them under a culture that uses a comma gives a different number or a parse
       ' failure.
       frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (bar)", "2.0")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Open circuit alarm", "Disable")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Temperature Monitoring", "High Engine Temperature Action", "Shutdown")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Engine Temperature Threshold (degC)", "110")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Circuit Open Alarm", "Enable")
       ' The warning default of 15 % sits five points above the 10 % shutdown default. Editing one
       ' does not move the other, since each is its own literal row.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Litre)", "100")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Radiator Level Monitoring", "Low Radiator Level action", "Shutdown")
       ' Digital inputs A to H each take six rows in the same order: Source, Name, Polarity,
       ' Action, Activation and Activation Delay(Sec). These names repeat for every input, so a
       ' row is placed by the group heading above it or by its position, never by name.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input A", "Source", "Not used")
       ' The default names have two spaces between words, so an exact comparison against this text
       ' must include both spaces.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  A")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not used")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  B")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not used")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  C")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not used")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  D")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not used")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  E")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
       ' This sensor-selection row sits between Digital Input E and F, and two more follow between
       ' F and G and between G and H. Walking the inputs in fixed steps of six rows would land on
       ' these.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure Sensor", "Sensor Selection", "ANLG_IN LOP")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not used")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  F")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temperature Sensor", "Sensor selection", "ANLG_IN Eng_Temp")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not used")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  G")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "Sensor selection", "ANLG_IN Fuel_Level")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not used")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  H")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
       ' The "Lube Oil Pressure Sensor" heading appears a second time here, after its selection
       ' row above, so group text does not uniquely mark one block. The block holds ten R/P pairs
       ' written alternately, R first. R rises 10, 30, 48, 64, 80 and 96 through the sixth pair,
       ' then stays at 96 with P at 5, so pairs six to ten are identical.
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

       ' Ten R/T pairs in the same alternating layout. Here R rises from 35 to 1000 while T falls
       ' from 125 to 25, so the two values move in opposite directions; in the pressure and fuel
       ' blocks both rise.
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

       ' Ten R/L pairs. R rises from 14 to 184, while L rises in steps of 10 from 0 to 80 and then
       ' jumps by 20 to 100 at the last pair.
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

       ' Six rows, all named "Reserved", under a "Reserved" group; only their order distinguishes
       ' them. Their values mix words and numbers, all held as text.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Reserved", "Custom Alarm")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Activate Above Threshold")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "NA")

       ' Outputs A to F each take two rows, Source then Polarity, so output n's Source row is
       ' always directly followed by its Polarity row.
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

       frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank time(sec)", "5")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Rest Time (sec)", "5")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Monitoring On Delay (sec)", "10")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Transient Delay (sec)", "2")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Generator Transient Delay (sec)", "3")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm Up Delay (sec)", "3")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Delay (sec)", "5")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return Delay (sec)", "5")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cooling Time (sec)", "5")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop solenoid hold delay (sec)", "5")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Failed to Stop Delay(sec)", "5")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Transfer Time (sec)", "5")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode delay (sec)", "30")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Page Timer (sec)", "5")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Delay (sec)", "60")

       frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator fitted", "Yes")
       ' Under the standard relation rpm = 120 × f / poles, 4 poles at the 50 Hz loading frequency
       ' give 1500 rpm, matching both Target Speed rows under Electronic Governor. The 20 Hz
       ' crank-disconnect frequency gives 600 rpm, matching the crank-disconnect speed row. Each
       ' is a separate literal, so changing the pole count or frequency here leaves those rows
       ' unchanged.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Ph 2 Wire")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading voltage (volt)", "200")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Frequency (Hz)", "50")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
       ' This name ends in a trailing space, so it does not equal "Reserved" in an exact
       ' comparison. The same holds for "Mains phase rotation action " further down.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "None")

       ' Each warning threshold defaults to the same value as its shutdown threshold (180 V, 260
       ' V, 45 Hz, 55 Hz), with warnings off and shutdowns on. These enable rows use "Yes"/"No",
       ' while most others use "Enable"/"Disable", so a reader of enable values must accept both
       ' forms.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold(volt)", "180")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold(volt)", "180")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold(volt)", "260")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold(Hz)", "45")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold(Hz)", "55")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Primary", "200")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Full Load Rating (Amp per phase)", "66")
       ' The over-current and load thresholds are percentages above 100 (120 and 110), not
       ' absolute amperes or kilowatts.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Threshold (%)", "120")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over current delay time (sec)", "10")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Action", "Shutdown")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (KW)", "40")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Delay time (sec)", "30")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Action", "Shutdown")

       ' The mains AC system defaults to "3 Ph 4 Wire" while the generator's defaults to "1 Ph 2
       ' Wire"; the two are independent rows.
       frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Monitoring", "Mains AC system", "3 Ph 4 Wire")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains phase Sequence", "Clockwise")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains phase rotation action ", "None")
       ' Each mains check has an enable, a trip and a return row. Every default return lies inside
       ' its trip: under voltage 150 then 180, over voltage 280 then 250, under frequency 20 then
       ' 30, over frequency 65 then 60. That leaves gaps of 30 V on both voltage sides, 10 Hz
       ' below and 5 Hz above.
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

       frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start attempts", "3")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect on oil pressure", "Enable")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect oil pressure threshold (bar)", "4")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Monitoring before start", "Enable")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect on oil pressure switch", "Enable")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure switch time (sec)", "1.5")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Frequency (Hz)", "20")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Engine Speed (Speed)", "600")
       ' Speed is sensed from alternator frequency by default and W-Point Frequency stays 0. The
       ' Flywheel Teeth value is stored whichever source is chosen.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-Point Frequency (Hz @1500 rpm)", "0")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Shutdown Enable", "Enable")
       ' The 700 rpm under-speed and 1600 rpm over-speed thresholds bracket the 1500 rpm target
       ' set under Electronic Governor. Only under speed has an enable row here.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")

       ' Action values across this table use several texts ("Warning", "Shutdown", "Notification",
       ' "None"), so code reading an Action row must handle each text exactly as written.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery voltage action", "Warning")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator fail Action", "Shutdown")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail threshold (volt)", "10")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail delay (sec)", "30")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "2")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Enable", "Disable")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Value (degC)", "60")
       ' Maintenance has three filter groups that share the same two parameter names. As with the
       ' digital inputs, the heading row above or the position decides which filter a row belongs
       ' to.
       frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Oil filter", "Alarm Action", "Notification")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Air filter", "Alarm Action", "Notification")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel filter", "Alarm Action", "Notification")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")

       ' The RPM rows for 0 and 5 volts span 200 rpm over 5 volts, 40 rpm per volt. If that scale
       ' is linear, the 1500 rpm target falls at 2.5 volts.
       frmMain.DataSet_string.Tables(0).Rows.Add("Electronic Governor", "General", "Actuator Speed", "4")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Governing Mode", "PID isochronous")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM for 0 volt", "1400")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM for 5 volt", "1600")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cranking Steps", "50")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Droop %", "0")

       ' The Generator and Engine PID blocks have the same eight parameter names with identical
       ' defaults. Only the heading on their first row and their order separate them, and editing
       ' a value in one block leaves the other untouched.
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


       ' The six reserved parameters are named only by number, so position is their only key; keep
       ' them in this order.
       frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved Parameters", "Parameter 1", "180")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 2", "50")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 3", "5")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 4", "10")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 5", "90")
       frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 6", "100")

       ' Reached only after every row has been added. True here means the function ran to the end,
       ' not that any value was checked.
       Return True

End Function

End Module
