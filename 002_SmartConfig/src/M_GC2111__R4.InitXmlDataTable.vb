' Builds the default parameter set for the GC2111 and GC2112 R4.0 devices by filling the first
' table of frmMain.FileSavingDataSet, one row at a time. Each row holds four strings: a section
' heading, a group heading, a parameter label and its default value. A heading is filled only on
' the first row of its section or group and left blank on the rows after it. Because rows are
' appended in call order, each parameter's place in the table follows from its place in this
' sequence. The function returns True when every row was added and False if any step throws.
Imports System.Data.OleDb
Imports System.Drawing.Imaging

Partial Module M_GC2111__R4
#Region "Initializing XML Data Table"

    ''' <summary>
    ''' Appends to the table rather than replacing its contents, and never clears it first. Calling
    ''' it twice on the same table leaves two full copies of the defaults one after the other. A
    ''' caller that wants exactly one default set must pass an empty table. The table must also have
    ''' at least four columns, because every Rows.Add call here passes four values.
    ''' </summary>
    Public Function InitXmlDataTable_GC2111_R4() As Boolean

        ' Any exception, such as a missing table, too few columns or a failed rename, jumps to the
        ' Catch and yields False. Rows.Add is not rolled back, so rows added before the failure
        ' stay in the table. The TableName change also stays.
        Try
            Dim s As String = frmMain.ProductProperties.DeviceName
            ' Only these two exact device-name strings rename the table. For any other name the
            ' table keeps its current name, and the same default rows are still appended below.
            ' The rename happens before any row is added, so a failure here leaves the table with
            ' no new rows.
            If frmMain.ProductProperties.DeviceName = "GC2111 (R4.0)" Then
                ' A DataSet requires its table names to be unique. If another table in
                ' FileSavingDataSet already has this name, the setter throws
                ' DuplicateNameException, which the Catch turns into False.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2111_R4"
            ElseIf frmMain.ProductProperties.DeviceName = "GC2112 (R4.0)" Then
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2112_R4"
            End If

            ' Row layout convention: a first field of "Module" opens the section and a second
            ' field of "General" opens the group. The following rows leave both fields blank, so
            ' they belong to this section and group only because of their position.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Active Profile", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Manual")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Password Lock", "Enable")

            ' A new group inside the same section fills only the second field and leaves the
            ' section field blank.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' RS485 defaults: no comm mode, slave ID 2, 9600 baud and no parity. All values are
            ' stored as text, like every other value in this table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "RS485 Communication", "Comm Mode", "None")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")

            ' The BTS group's decimal defaults are written as the literal text "2.0", not as
            ' numbers. Whatever reads them gets the string exactly as it appears here.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "BTS", "Battery Montoring", "Enable")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Threshold", "2.0")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Monitoring Delay", "2.0")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Run Duration", "1")

            ' In this group the group heading and the parameter label hold the same text. Both
            ' fields are still filled because this is the group's first row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Time", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Time", "1")

            ' Night Restriction defaults: enabled, start time 1 and off duration 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Night Restriction Mode", "Night Mode", "Enable")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Off Duration", "1")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Each further digital input repeats input A's five-row block with identical defaults.
            ' Only the group heading changes. Adding a row to the block means adding it to every
            ' input, or later rows shift position.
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


            ' Each analog channel J to P starts with a Sensor Selection row, followed by the same
            ' five rows used for the digital inputs. Channel J then adds its monitoring thresholds
            ' and a ten-point table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG J", "Sensor Selection", "Not Used")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")


            ' The default shutdown threshold of 10 sits below the warning threshold of 15, so a
            ' falling reading reaches the warning level first.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")


            ' This value is an empty string, unlike the neighbouring rows that hold "Enable" or a
            ' number.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "")


            ' Ten points follow as alternating rows, R1, V1, R2, V2 and so on up to R10, V10,
            ' giving 20 rows. Point n therefore occupies the (2n−1)th and (2n)th rows after the
            ' open-circuit alarm row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "10")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V1", "0")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "30")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V2", "1")


            ' The first six points rise together: R goes 10, 30, 48, 64, 80, 96 while V goes 0, 1,
            ' 2, 3, 4, 5.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "48")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V3", "2")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "64")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V4", "3")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "80")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V5", "4")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "96")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V6", "5")


            ' Points 7 through 10 repeat point 6 exactly (96, 5). The last five points are
            ' therefore identical.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "96")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "96")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "96")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "96")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")


            ' The Fuel Level channel defaults its sensor selection to the fuel level sensor
            ' instead of "Not Used". Its label uses a lowercase "selection", and it is stored as
            ' written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level / DIG K", "Sensor selection", "Fuel Level sensor")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            ' A separate group opens for the fuel monitoring settings that follow the channel's
            ' six input rows. The 10% shutdown threshold lies below the 15% warning threshold, the
            ' same ordering used for LOP.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")


            ' The fuel defaults are a 100-litre tank, a theft alarm at 50 %/Hr and a consumption
            ' of 50 Ltr/Hr.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity (Litre)", "100")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Consumption (Ltr/Hr)", "50")


            ' This "Reserved" row sits between the fuel settings and the curve. It holds its place
            ' in the sequence like the other Reserved rows in this table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")


            ' The fuel curve uses R/L pairs in alternating rows. Both columns strictly increase: R
            ' goes 14, 22, 37, 74, 110, 139, 159, 171, 174, 184. L goes 0 to 80 in steps of 10 and
            ' then to 100 at the last point.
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


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "184")


            ' The last fuel point (184, 100) ends this group. The next row opens the Engine Temp
            ' channel.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L10", "100")


            ' The Engine Temp channel defaults its sensor selection to the engine temperature
            ' sensor. The usual five input rows follow it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temp / DIG L", "Sensor selection", "Engine temperature Sensor")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            ' The Temp Sensor group defaults HWT Action to "None" with a threshold of 10, and
            ' enables the open-circuit alarm.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Temp Sensor", "HWT Action", "None")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT threshold", "10")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Open Ckt Alarm", "Enable")


            ' This curve runs the opposite way to the fuel curve. R rises 35, 50, 70, 93, 120,
            ' 220, 458, 700, 850, 1000 while T falls 125, 110, 100, 90, 85, 65, 45, 35, 30, 25.
            ' For example, point 6 pairs 220 with 65.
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


            ' The Shelter Temp channel is "Not Used" by default. It has the same six input rows as
            ' the other analog channels.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Shelter Temp Sensor / Dig M", "Sensor Selection", "Not Used")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")


            ' The high and low temperature thresholds both default to 10. The label Genset Run
            ' Duration also appears in the BTS group with the value 1, so the label alone does not
            ' identify a row. Its position in the sequence does.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Shelter Sensor Monitoring", "High Temp Threshold", "10")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Temp Threshold", "10")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Monitoring Delay(Sec)", "1")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Run Duration", "10")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor Open ckt alarm", "Enable")


            ' The S1 curve has no numeric defaults. Each R and Val entry holds a single space, not
            ' an empty string, for all ten points.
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


            ' S2 is the only analog channel whose sensor selection defaults to "Resistive".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR / Dig N", "Sensor Selection", "Resistive")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")


            ' The S2 monitoring group defaults to no action, a threshold of 10 and a "Less Than
            ' Threshold" comparison.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR MONITORING", "Action", "None")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold", "10")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Open ckt alarm", "Enable")


            ' Like S1, the ten S2 curve points are placeholders holding a single space. They are
            ' laid out as R1, Val1 through R10, Val10.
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


            ' After its six input rows, channel O repeats channel J's LOP rows with the same
            ' defaults: shutdown 10, warning 15 and an empty open-circuit alarm value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S3 SENSOR / Dig O", "Sensor Selection", "Not Used")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "")


            ' The point labels here are I1 to I10, paired with V1 to V10. They carry the same
            ' numbers as channel J's table, so points 6 to 10 all repeat (96, 5).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I1", "10")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V1", "0")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I2", "30")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V2", "1")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I3", "48")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V3", "2")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I4", "64")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V4", "3")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I5", "80")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V5", "4")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I6", "96")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V6", "5")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I7", "96")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I8", "96")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I9", "96")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I10", "96")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")


            ' Channel P gets only its Sensor Selection row and the five input rows, with no
            ' monitoring group and no curve. Its last row ends the Analog Inputs section.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S4 SENSOR / Dig P", "Sensor Selection", "Not Used")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")


            ' Outputs A through G each take two rows, Source then Polarity, defaulting to
            ' "Disable" and "De-energise".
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


            ' Two Reserved blocks follow output G. Each keeps the two-row shape, but its second
            ' row is labelled "Reserved" instead of Polarity. This gives nine output blocks, or 18
            ' rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Reserved", "Source", "Disable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "De-energise")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Reserved", "Source", "Disable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "De-energise")


            ' In the Timers section the units are part of each label text. The Cranking group
            ' holds four 5-second defaults.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")


            ' The General timers group includes a 10 s safety monitoring delay, a 2 s mains detect
            ' delay and a 3 s alternator detect delay.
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


            ' This Reserved row holds the value 60 between the screen changeover time and the
            ' sounder alarm time.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")


            ' This is the only timer in minutes, with a default of 600.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Test Mode Timer (min)", "600")


            ' The Generator section defaults to an alternator with 4 poles on a 1-phase AC system.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1 Phase")


            ' The minimum healthy voltage of 200 V lies between the 180 V under-voltage and 260 V
            ' over-voltage thresholds below. Likewise, 50 Hz lies between the 45 Hz and 55 Hz
            ' frequency thresholds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")


            ' This label ends with a trailing space, as does its counterpart under Mains, and is
            ' stored exactly as written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-load Transfer", "Disable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Wave Detection", "Disable")


            ' This group uses "Yes"/"No" values instead of "Enable"/"Disable". Each warning
            ' threshold defaults to the same value as its shutdown threshold (180/180 and
            ' 260/260), with the warnings turned off.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")


            ' The frequency limits follow the same pattern as voltage: shutdowns on at 45 Hz and
            ' 55 Hz, and warnings off at the same values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")


            ' The current monitoring defaults are a CT ratio of 200, a shutdown at 120 A after 10
            ' s, and a correction factor of 0.1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")


            ' The Fan Current Monitoring group holds only this one row. The next row opens a new
            ' group whose first label is Earth CT Ratio.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fan Current Monitoring", "Monitoring Enable", "Disable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fan CT Ratio", "Earth CT Ratio", "40")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current High Threshold", "30")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current High Action", "110")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Low Threshold", "30")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Low Action", "110")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Delay (sec)", "30")


            ' The load defaults are a 40 kW rating, an overload threshold of 110% after 30 s, and
            ' an unbalanced load threshold of 10% after 10 s, both shutting down.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")


            ' Mains monitoring is disabled by default, and its AC system defaults to 3 Phase while
            ' the generator defaults to 1 Phase.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")


            ' Each trip and return pair leaves a gap on the healthy side. Under-voltage trips at
            ' 150 and returns at 180 (+30), while over-voltage trips at 280 and returns at 250
            ' (−30).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")


            ' The frequency pairs follow the same pattern. Under-frequency trips at 20 Hz and
            ' returns at 30 Hz, while over-frequency trips at 65 Hz and returns at 60 Hz.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")


            ' The Engine section opens with crank disconnect settings: 3 start attempts and
            ' disconnect on the LOP sensor at 4 bar.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")


            ' With the 4-pole default above, these two defaults agree under rpm = 120 × Hz /
            ' poles: 120 × 20 / 4 = 600.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (Speed)", "600")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")


            ' Speed is sensed from alternator frequency by default. Under-speed shuts down at 700
            ' RPM and over-speed triggers at 1600 RPM, each after 3 s.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")


            ' Both battery limits raise a warning after 30 s: low at 9 V and high at 18 V.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")


            ' A charging alternator failure below 10 V for 30 s defaults to a shutdown.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")


            ' The preheat timer defaults to 0 s, and the 60 degC engine temperature limit is
            ' disabled.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ambient Temp", "Disable")


            ' The Maintenance section's filter alarm is a notification due at 100 engine hours.
            ' Its due day, month and year default to empty strings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")


            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")


            ' This marker row carries blank section and group fields, so by position it belongs to
            ' the Filter group. It is placed as the last row before the Strings section.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")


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


            ' The profile name "Profile 1" pairs with the Active Profile value "1" in the first
            ' row of the table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S2 Name", "S2 Sensor")


            ' This is the final row. Any row added after it is appended after Profile Name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

        Catch ex As Exception
            ' The exception itself is discarded. The caller only learns that something failed, and
            ' any rows already added remain in the table.
            Return False
        End Try

        ' This is reached only when the rename step and every Rows.Add call above completed
        ' without throwing.
        Return True
    End Function
#End Region

End Module
