' Fills the first table of frmMain's DataSet_string with a default configuration profile, one row
' per parameter, by appending rows in a fixed order and returning a Boolean for success. Each row
' carries four values: a top-level group, a subgroup, a parameter label and a default value, all
' passed as text. The group and subgroup cells are filled only on the first row of a block and
' left empty on the rows after it, so a row belongs to the nearest non-empty group and subgroup
' above it. Table 0 must already exist with at least four columns, and because rows are only
' appended and never cleared here, a second call adds a second full copy of every row.
Imports System.Diagnostics
Imports System.Data.SqlClient
Imports System.Management
Imports System.Threading
Partial Module M_GC2111__R4

#Region "Data Table"


    ''' <summary>
    ''' Returns True once every row below has been appended and False if any step throws. Nothing is
    ''' removed or reset before the first Add, so clearing table 0 beforehand is up to the caller.
    ''' Each Rows.Add appends at the end, so a parameter's row index comes only from the order of
    ''' these calls. Inserting, removing or moving one line shifts the index of every later row, and
    ''' any code that reads rows by position sees that shift.
    ''' </summary>
    Public Function InitialiseDataTable_GC2111_R4() As Boolean
        ' Every Add sits inside this one Try, so the first failure ends the whole run. Failures
        ' include a missing table 0, more values than table 0 has columns, or a value that cannot
        ' be converted to a typed column. Rows added before the failing call stay in the table, so
        ' after a False result the table can hold only the first part of the profile.
        Try
            ' This is the first row added, so in an emptied table it gets index 0. Its group and
            ' subgroup cells are empty, so it sits outside the "Module" group that starts on the
            ' next row. Its value is the text "1", not a number; turning it into a number is left
            ' to whatever reads the row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Active Profile", "1")

            'General Settings
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' These rows leave the first two cells empty, so they fall under group "Module" and
            ' subgroup "General" set two rows earlier. Their values are the words "Manual" and
            ' "Enable" as text, and no check is made here that a value belongs to a fixed set of
            ' choices.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Manual")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Password Lock", "Enable")

            'Display
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            ' The "Display" subgroup covers the contrast row just above and this power-save row.
            ' Its top-level cell is empty, so it stays in the "Module" group opened earlier rather
            ' than starting a new group.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            'RS485 Communication
            frmMain.DataSet_string.Tables(0).Rows.Add("", "RS485 Communication", "Comm Mode", "None")
            ' Slave ID "2" and baud rate "9600" are stored as text like every other value in this
            ' function. A reader that needs integers must convert them, and a typed column in
            ' table 0 would do that conversion as the row is added.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")

            'BTS
            frmMain.DataSet_string.Tables(0).Rows.Add("", "BTS", "Battery Montoring", "Enable")
            ' The BTS threshold and delay are written with a decimal point, as "2.0". If table 0
            ' has a numeric column here, the conversion to a number happens when the row is added.
            ' Its result then depends on the number format of the current culture, and a failed
            ' conversion ends the function with False.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Threshold", "2.0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Monitoring Delay", "2.0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Run Duration", "1")

            'Cyclic Mode
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            ' The subgroup "Cyclic Mode" has a parameter with the same label "Cyclic Mode" on its
            ' first row, so neither cell alone tells a heading from a parameter. The cell's
            ' position (second or third) is what separates them.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Time", "1")

            'Night Restriction Mode
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Night Restriction Mode", "Night Mode", "Enable")
            ' Night restriction has three rows: an Enable switch followed by a start time and an
            ' off duration, both with the default text "1". As with the cyclic block, the switch
            ' row is the one that carries the subgroup name.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Off Duration", "1")

            'Digital Inputs

            'Digital Input A
            frmMain.DataSet_string.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")
            ' The group label here is " Digital Inputs", with a leading space, and it is stored
            ' exactly as written. An exact text comparison against "Digital Inputs" without that
            ' space does not match this row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input B
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input C
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input D
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input E
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input  E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input F
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input G
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input H
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input I
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            'Analog Inputs

            'LOP / DIG J
            frmMain.DataSet_string.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG J", "Sensor Selection", "Not Used")
            ' This analog block starts with a "Sensor Selection" row and then repeats the six
            ' digital-input rows. The delay label here is "Activation Delay(Sec)" with no space,
            ' while the digital inputs use "Activation Delay (Sec)". Because labels are stored
            ' literally, a lookup by label has to use the exact spelling for each block.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input J")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            ' The LOP defaults put the shutdown threshold at "10" and the warning threshold at
            ' "15" (bar, by their labels). Each threshold row follows the Enable row that controls
            ' it, so the block alternates switch then value.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "")
            ' The table adds ten pairs as alternating rows, R1 then V1 up to R10 then V10, which
            ' makes 20 rows. R rises 10, 30, 48, 64, 80, 96 while V rises 0 to 5. Pairs 6 through
            ' 10 all hold 96 and 5, so the last five points repeat the same values.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "30")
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

            'Fuel Level / DIG K
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level / DIG K", "Sensor selection", "Fuel Level sensor")
            ' The Fuel Level block follows the same pattern: a sensor selection row and then the
            ' six auxiliary-input rows. This block spells its first label "Sensor selection" with
            ' a lower-case s, while the LOP block uses "Sensor Selection", and labels are stored
            ' exactly as written.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input K")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' A second subgroup, "Fuel Level Monitoring", starts in the middle of the DIG K
            ' section. From here on, rows with an empty subgroup cell belong to "Fuel Level
            ' Monitoring", not to "Fuel Level / DIG K".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' The defaults keep the shutdown level below the warning level, "10" against "15"
            ' percent. The tank capacity, theft and consumption rows follow the warning rows
            ' inside the same subgroup.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity (Litre)", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Consumption (Ltr/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            ' Ten R/L pairs follow as alternating rows. Both columns rise: R goes from 14 to 184
            ' and L goes from 0 to 100. L steps by 10 each time except the last step, which jumps
            ' from 80 to 100.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "14")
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

            'Engine Temp / DIG L
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temp / DIG L", "Sensor selection", "Engine temperature Sensor")
            ' The Engine Temp block repeats the six auxiliary-input rows after its sensor
            ' selection row, and then opens the "Temp Sensor" subgroup on the next line.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input L")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Temp Sensor", "HWT Action", "None")
            ' The HWT threshold is "10", and the HWT action above it defaults to "None". The
            ' open-circuit alarm row comes before the calibration table, just as it does in the
            ' LOP block.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Open Ckt Alarm", "Enable")
            ' Ten R/T pairs follow as alternating rows. R rises from 35 to 1000 while T falls from
            ' 125 to 25. For example, pair 4 is 93 and 90, and pair 5 is 120 and 85. Unlike the
            ' LOP and fuel tables, the second value here goes down as the first goes up.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "35")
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

            'Shelter Temp Sensor/Dig M
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Shelter Temp Sensor/Dig M", "Sensor Selection", "Not Used")
            ' The shelter block repeats the six auxiliary-input rows, using the "Activation
            ' Delay(Sec)" spelling without a space, before opening its monitoring subgroup.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input M")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' Under "Shelter Sensor Monitoring", the high and low temperature thresholds both
            ' default to "10". The monitoring delay and run duration follow in the same subgroup.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Shelter Sensor Monitoring", "High Temp Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Temp Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Monitoring Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Run Duration", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Open ckt alarm", "Enable")
            ' In this table the R/Val pairs hold a single space instead of a number. A numeric
            ' conversion of these cells fails, whether it happens in a typed column while adding
            ' the row or later in code that reads it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", " ")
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

            'S2 SENSOR / Dig N
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S2 SENSOR / Dig N", "Sensor Selection", "Not Used")
            ' S2 repeats the six auxiliary-input rows after its sensor selection row, in the same
            ' order as the other analog blocks.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input N")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' A second "Action" label appears in the S2 section, this time under the subgroup "S2
            ' SENSOR MONITORING". The two "Action" rows differ only in the subgroup above them and
            ' in their position.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S2 SENSOR MONITORING", "Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold", "10")
            ' The threshold type is stored as the phrase "Less Than Threshold", and the sensor's
            ' display name follows as its own row before the calibration pairs.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Open ckt alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sensor Name", "S2 Sensor")
            ' The S2 table has the same R/Val layout as the shelter table, ten pairs of
            ' single-space cells, so S2 also starts with no numeric calibration values.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", " ")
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

            'S3 SENSOR / Dig O
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S3 SENSOR / Dig O", "Sensor Selection", "Not Used")
            ' S3 opens no separate monitoring subgroup. Its LOP threshold rows and its table leave
            ' the subgroup cell empty, so they belong to "S3 SENSOR / Dig O" itself.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input O")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "")
            ' The S3 table uses I1 to I10 in place of R1 to R10 but holds the same numbers as the
            ' LOP table: 10, 30, 48, 64, 80 and then 96 repeated, paired with 0 to 5 and then 5
            ' repeated.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V6", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V10", "5")

            'S4 SENSOR / Dig P
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S4 SENSOR / Dig P", "Sensor Selection", "Not Used")
            ' S4 adds only the sensor selection row and the six auxiliary-input rows, with no
            ' monitoring or calibration rows, making it the shortest analog block.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input P")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            'Outputs
            'Digital Output A
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' Each digital output from A to G adds two rows, Source "Disable" and Polarity
            ' "De-energise", so the seven outputs take 14 rows in a row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Digital Output B
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Digital Output C
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Digital Output D
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Digital Output E
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Digital Output F
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'Digital Output G
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output G", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            'RESERVED
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Source", "Disable")
            ' The two reserved outputs use the same subgroup text "Reserved" and the same labels,
            ' with "Reserved" standing where "Polarity" would be. The second pair cannot be told
            ' from the first by its text, only by its position.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "De-energise")

            'Timers
            'CRANKING
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' The cranking timers all default to "5" seconds. This subgroup opens the "Timers"
            ' group, which runs until the "Generator" row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            'GENERAL
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
            ' This subgroup is also named "General", the same as the one under "Module" near the
            ' top. The two are told apart only by the top-level group above each of them.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-up Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            ' The "Reserved" row keeps its place among the general timers, so the sounder and
            ' test-mode rows after it stay at the same positions.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            ' Unlike the rows around it, this timer is labelled in minutes, with a default of
            ' "600". The unit appears only in the label text, and this function does no unit
            ' conversion.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Test Mode Timer (min)", "600")

            'Generator


            '========================Alternator Config======================================================
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")


            ' The alternator rows that follow fall under "Generator" and "Alternator Config", both
            ' set on the row above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            ' The healthy limits default to "200" volt and "50" Hz. Further down, the frequency
            ' shutdown thresholds of "45" and "55" sit 5 Hz on either side of this "50".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' This label ends with a space, "Phase Reversal Detection ". The Mains block adds a
            ' row with the same label, so the two rows are separated only by their group and
            ' subgroup.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-load Transfer", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Wave Detection", "Disable")


            '+++++++++++++++++++++Voltage Monitoring++++++++++++++++++++++
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")


            ' In each voltage pair the shutdown and warning thresholds share the same default:
            ' "180" volt for under-voltage and "260" volt for over-voltage. Only the shutdown
            ' switches default to "Yes".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

            '+++++++++++++++++++++Frequency  Monitoring++++++++++++++++++++++
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")


            ' The frequency rows follow the same pattern as the voltage rows: "45" Hz for both
            ' under-frequency values and "55" Hz for both over-frequency values, with the warnings
            ' switched off by "No".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")


            '++++++++++++++++++++++++ Current monitoring ++++++++++++++++++
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            ' The current-monitoring rows pair an action with a threshold and a delay. The CT
            ' ratio "200" comes first, and the correction factor "0.1" is written as decimal text.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")


            '++++++++++++++++++++++++ Fan Current monitoring ++++++++++++++++++
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fan Current Monitoring", "Monitoring Enable", "Disable")
            ' Fan current monitoring defaults to "Disable". Its ratio, thresholds and delay rows
            ' are still added, so the positions of later rows do not depend on this switch.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan CT Ratio", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Current High Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Current High Action", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Current Low Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Current Low Action", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Current Delay (sec)", "30")


            '++++++++++++++++++++++++++++++ Load Monitoring ++++++++++++++++
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            ' The load rows follow the same action, threshold and delay order, first for overload
            ' and then for unbalanced load, each with an action of "Shutdown".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")

            'Mains
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            ''+++++++++++++++++MAINS CONFIG++++++++++++++++++++++++++
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            ' This row repeats the alternator label with its trailing space, "Phase Reversal
            ' Detection ", this time under "Mains" and "Mains Config".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")

            ''+++++++++++++++++Under-voltage Monitoring++++++++++++++++++++++
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")
            ' Each mains limit comes as a trip and return pair. For under-voltage the return,
            ' "180", is 30 volt above the trip, "150".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")

            ''+++++++++++++++++Over-voltage Monitoring++++++++++++++++++++++
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")
            ' For over-voltage the order is reversed: the return, "250", is 30 volt below the
            ' trip, "280", so in both voltage pairs the return lies on the inner side of the trip.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")


            ''+++++++++++++++++Under-frequency Monitoring++++++++++++++++++++++
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")
            ' Under-frequency follows the same rule: the return, "30" Hz, is 10 Hz above the trip,
            ' "20" Hz.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")

            ''+++++++++++++++++Over-frequency Monitoring++++++++++++++++++++++
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")
            ' Over-frequency returns at "60" Hz, 5 Hz below its "65" Hz trip, which keeps the
            ' return on the inner side as in the other three pairs.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")


            '#####################################################################################
            '+++++++++++++++++++ENGINE=================================================================
            '#####################################################################################
            '#####################################################################################

            'Crank Disconnect
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' The crank-disconnect rows alternate between Enable switches and the thresholds they
            ' control. They start the "Engine" group, which runs until the "Maintenance" row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' The crank-disconnect defaults are "20" Hz and "600" for engine speed. The
            ' under-speed threshold a few rows below is "700" RPM.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (Speed)", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            ' "Speed Monitoring" begins with the source setting as text and then a "Reserved" row,
            ' which keeps the under-speed and over-speed rows at fixed positions.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            ' Over-speed defaults to "1600" RPM, above the "700" RPM under-speed threshold, and
            ' both use the same "3" second delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' The battery defaults set a "9" volt low limit and an "18" volt high limit, each with
            ' a "Warning" action and a "30" second delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            ' Charging alternator failure defaults to "Shutdown", with a "10" volt threshold and a
            ' "30" second delay, in the same action, threshold and delay order as the battery
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            'Preheat
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            ' The preheat timer defaults to "0" seconds. The temperature limit switch is set to
            ' "Disable", while its "60" degC value is still stored.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ambient Temperature", "Disable")

            'Maintenance
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' This is the last group, "Maintenance" and "Filter", with an alarm action and a due
            ' point of "100" engine hours. The due day, month and year rows that follow get no
            ' default value.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")


            ' This is reached only after every Add above has succeeded, so True means the whole
            ' profile has been appended.
            Return True
        Catch ex As Exception
            ' The caught exception is discarded, so the caller gets only False, with no cause and
            ' no count of rows already added. The rows appended before the failure are not
            ' removed.
            Return False
        End Try
    End Function

#End Region

End Module
