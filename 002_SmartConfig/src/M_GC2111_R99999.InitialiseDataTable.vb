' Fills the first table of frmMain.DataSet_string with a fixed list of default settings, one
' DataRow per setting, and renames that table to "v2_299999". A single function does all of this
' inside one Try block and reports success as a Boolean. Each row carries four strings in column
' order: a section heading, a group heading, a setting label and its default value. Headings
' appear only on the first row of a section or group and are blank on the rows that follow, so
' what a row belongs to depends on the rows above it and on the order in which rows are added.
Partial Module M_GC2111_R99999

#Region "INITIALISE TABLE 2"
    ''' <summary>
    ''' Returns True once the rename and every row append have finished, and False if any step
    ''' throws. It takes no arguments and does not inspect what the table already holds, so every
    ''' default comes from the literals below. It needs frmMain.DataSet_string to hold at least one
    ''' table whose first four columns accept strings. With no table, Tables(0) throws. A row with
    ''' more values than the table has columns makes Rows.Add throw. Both cases end in False.
    ''' </summary>
    Public Function InitialiseDataTable_2_299999() As Boolean
        Try
            ' The rename comes first, so it stays in effect even if a later Add fails. Table names
            ' must be unique within a DataSet. If another table there already carries this name,
            ' the assignment throws and the function returns False before any row is added.
            frmMain.DataSet_string.Tables(0).TableName = "v2_299999"
            ' The table is not cleared first. Rows already present stay ahead of these, and a
            ' second call appends the whole list again. This first row has blank section and group
            ' cells, so it stands apart from the "Module" section that follows. Its value "1" is
            ' text, like every value in this function.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Active Profile", "1")
            'COMMON PARAMETERS
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Manual")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            ' Values such as "50" are plain strings. Nothing here parses them or checks their
            ' range, so a percentage outside 0 to 100 would be stored just as readily.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' The four rows of this group keep numeric defaults such as the slave ID "2" and the
            ' baud rate "9600" as text. Any reader that needs numbers must convert them itself.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "RS485 Communication", "Comm Mode", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            ' The "BTS" group has four rows. Labels are stored exactly as written, spelling
            ' included, so code that finds a row by its label must use the same characters.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "BTS", "Battery Montoring", "Enable")
            ' The decimal point in "2.0" is part of the stored string. It is not a formatted
            ' number, so culture settings play no part until something parses it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Threshold", "2.0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Monitoring Delay", "2.0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Run Duration", "1")
            ' The group heading and the first label both read "Cyclic Mode" but sit in different
            ' columns. Only the label column identifies the setting.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Time", "1")

            'Page 04: DIGITAL INPUT (Aux input)
            frmMain.DataSet_string.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' The delay default "1" is stored without a unit; the unit appears only in the label
            ' text "(Sec)".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' The same labels recur in every group, so a setting such as "Name" can only be told
            ' apart by its group heading or its row position.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            ' Unlike its neighbours, the default name for input E has a single space between
            ' "Auxiliary" and "Input".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Page 05: ANALOG INPUT (Lop , Fuel , Temp , Sensor 1, Sensor 2 , Sensor 3)
            'LOP / DIG J

            frmMain.DataSet_string.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG J", "Sensor Selection", "Not Used")
            ' The J group begins on the row above with "Sensor Selection" set to "Not Used". The
            ' six input labels follow, making seven rows before the threshold rows. Its delay
            ' label is "Activation Delay(Sec)" without the space used in groups A to I. Matching
            ' both by label text has to allow for the two spellings.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input J")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' The shutdown threshold "10" and warning threshold "15" are stored independently.
            ' Nothing here enforces any order between them.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' The default is an empty string "", unlike the single-space cells used in the S1 and
            ' S2 curves further down.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "")

            ' Ten pairs follow as alternating rows, R then V, so pair k sits at offsets 2k−2 and
            ' 2k−1 after the open-circuit row. R rises 10, 30, 48, 64, 80, 96 while V rises 0 to
            ' 5. Pairs 6 to 10 all hold 96 and 5, so the last five pairs repeat one point.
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

            'FUEL LEVEL / DIG K
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level / DIG K", "Sensor selection", "Fuel Level sensor")
            ' The K group, opened on the row above, defaults its selection to "Fuel Level sensor"
            ' rather than "Not Used". Here the delay label keeps the space: "Activation Delay
            ' (Sec)".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input K")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' A second group, "Fuel Level Monitoring", follows with nine setting rows and then ten
            ' R/L pairs. Section and group headings alone therefore do not mark where a group's
            ' curve begins; the row count does.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity (Litre)", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Consumption (Ltr/Hr)", "50")
            ' "Reserved" is used as a label in several groups with different defaults ("Enable"
            ' here, "60" and "110" elsewhere). That label never identifies a row on its own.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            ' Both columns rise together: R goes from 14 to 184 and L from 0 to 100. L steps by 10
            ' up to L9 = 80, then jumps 20 to L10 = 100, while R gains only 10 (174 to 184) over
            ' that last step.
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

            'ENGINE TEMP / DIG L
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temp / DIG L", "Sensor selection", "Engine temperature Sensor")
            ' The L group, opened on the row above, defaults its selection to "Engine temperature
            ' Sensor". Otherwise it has the same seven-row input layout as J and K.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input L")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' "Temp Sensor" holds three setting rows and then ten R/T pairs. The action defaults
            ' to "None" while the threshold still carries "10".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Temp Sensor", "HWT Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Open Ckt Alarm", "Enable")
            ' This curve runs the other way from the fuel pairs: R rises from 35 to 1000 while T
            ' falls from 125 to 25. For example, R4 = 93 pairs with T4 = 90, and R5 = 120 pairs
            ' with T5 = 85.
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

            'S1 SENSOR / Dig M
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S1 SENSOR / Dig M", "Sensor Selection", "Resistive")
            ' The M group, opened on the row above, defaults to "Resistive" and uses the spaceless
            ' "Activation Delay(Sec)" label, like J.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input M")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' "S1 SENSOR MONITORING" has five setting rows, including a "Threshold Type" of "Less
            ' Than Threshold" and a "Sensor Name" default, followed by ten R/Val pairs.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S1 SENSOR MONITORING", "Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Open ckt alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sensor Name", "S1 Sensor")
            ' Every curve cell in this group holds a single space " ", not an empty string. A test
            ' against "" treats them as filled, whereas String.IsNullOrWhiteSpace treats them as
            ' blank.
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
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S2 SENSOR / Dig N", "Sensor Selection", "Resistive")
            ' S2 mirrors S1 row for row. Only the group headings, the open-circuit label and the
            ' sensor name default carry "S2" instead of "S1".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input N")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "S2 SENSOR MONITORING", "Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Open ckt alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sensor Name", "S2 Sensor")
            ' As in S1, each of these twenty curve cells is a single space.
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

            'Page 08: DIGITAL OUTPUT
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output G", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            ' The last two groups are both headed "Reserved", and their second label is "Reserved"
            ' instead of "Polarity". The two-row stride holds, but the label does not.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "De-energise")


            ' The "Timers" section opens with a four-row "Cranking" group, every value "5". Units
            ' exist only in the labels.
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' The group heading "General" also appears in the Module section. A group is
            ' identified only by its section and group heading together. This group runs for
            ' fourteen rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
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
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            ' This timer's label gives minutes, so "600" is in minutes while its neighbours are in
            ' seconds. Nothing here converts between them.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Test Mode Timer (min)", "600")

            ' The "Generator" section starts with a nine-row "Alternator Config" group. Its yes/no
            ' style defaults mix "Yes" and "Disable".
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' This label ends with a trailing space, as does the same label under "Mains".
            ' Exact-text matching must include that space.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-load Transfer", "Disable")

            ' Four enable and threshold pairs follow. The flags here use "Yes"/"No" where most
            ' other groups use "Enable"/"Disable", so any reader of these flags must accept each
            ' row's own wording. Shutdown and warning thresholds start equal: 180 for under and
            ' 260 for over.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            ' This label has no space before "(volt)", unlike the other three thresholds in the
            ' group.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

            ' Same layout as the voltage group, with 45 and 55 as the under and over defaults.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")


            ' "Current monitoring" holds five rows: ratio "200", action, threshold "120", delay
            ' "10" and a location string.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
            ' The group heading and its first label are both "Earth CT Ratio". "Leak Current
            ' Threshold" carries no unit in its label.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Earth CT Ratio", "Earth CT Ratio", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Leak Current Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Leak Current Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Leak Current Delay (sec)", "30")

            ' The load threshold default "110" is a percentage above 100. Nothing here limits it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")

            ' The "Mains" section starts with four configuration rows. Monitoring defaults to
            ' "Disable" while the four sub-groups below default to "Enable"; each row is stored
            ' independently, and nothing here reconciles them.
            frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")


            ' The four groups below each have three rows: enable, trip and return. Each return
            ' value lies on the inner side of its trip by a fixed margin: under-voltage 150→180
            ' (30), over-voltage 280→250 (30), under-frequency 20→30 (10), over-frequency 65→60
            ' (5).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")

            'Engine
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' The "Crank Disconnect" group, opened on the row above, spans eleven rows. Its enable
            ' flags use "Enable" and its thresholds are mixed in among them.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            ' The label's unit text is "(Speed)". The default "600" is stored as given.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (Speed)", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            ' "Speed Monitoring" has eight rows. The under-speed and over-speed thresholds, 700
            ' and 1600, are labelled in RPM.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            ' The gross over-speed threshold "100" is a percentage, unlike the RPM thresholds
            ' above it. Only the label tells them apart.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' These six rows are distinct from the "Low Battery Threshold" row in the BTS group
            ' near the top. Their labels differ, and so do their defaults ("9" against "2.0").
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            ' This three-row group uses the shortened "Chrg Alt" in its labels. Lookups must use
            ' those exact forms.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")


            ' The preheat timer defaults to "0". The temperature limit row is disabled but still
            ' carries "60".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            'MAINTENANCE TIMER
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' The "Filter" group, opened on the row above, has five rows. The three date parts
            ' default to empty strings.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' Converting these empty strings to numbers without a check would throw; for example,
            ' CInt("") raises InvalidCastException.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            ' Reaching this line means every Add succeeded. The table then holds its earlier rows,
            ' if any, followed by all the rows above in call order.
            Return True
        Catch ex As Exception
            ' The exception is discarded, so the caller learns only that initialisation failed,
            ' not which step. Rows appended before the failing step stay in the table, and the
            ' rename at the top stays in effect.
            Return False
        End Try

    End Function
#End Region

End Module
