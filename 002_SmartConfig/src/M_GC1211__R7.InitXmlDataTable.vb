' Fills the first table of the main form's FileSavingDataSet with a default parameter list for the
' GC1211 (R7.0), GC1212 (R5.0) and GC1213 (R3.0) controllers, and reports success as a Boolean.
' The single function first renames that table after the device named in
' frmMain.ProductProperties.DeviceName. It then appends one row per parameter, each row holding
' four strings: module, group, parameter name and default value. Module and group are written only
' on the first row of their block and left empty on the rows that follow, so a row's block is
' known from its position in the table rather than from its own cells. Any exception stops the
' appends and becomes a False result.
Imports System.Runtime.ExceptionServices
Imports System.Configuration
Partial Module M_GC1211__R7

    ''' <summary>
    ''' Returns True once every default row has been appended and False if any step throws. The
    ''' table is not cleared first, so calling this on a table that already holds rows appends a
    ''' second full set after them; a caller wanting exactly one set must pass in an empty table.
    ''' Each Rows.Add call supplies four values, so Tables(0) needs at least four columns; with
    ''' fewer, DataRowCollection.Add throws ArgumentException, and an empty Tables collection makes
    ''' Tables(0) throw, both of which the Catch turns into False.
    ''' </summary>
    Public Function InitXmlDataTable_GC1211R7() As Boolean
        ' One handler covers every line in this block, so a failure anywhere, including reading
        ' DeviceName or indexing Tables(0), ends the whole routine with False rather than skipping
        ' a single row.
        Try
            ' The device name must equal one of these three strings for the table to be renamed.
            ' For any other name the table keeps whatever name it already had, and the same
            ' default rows are still added below. All three devices receive an identical parameter
            ' list; only the table name differs. If the DataSet is later written with WriteXml,
            ' each row's element is named after this table name.
            If frmMain.ProductProperties.DeviceName = "GC1211 (R7.0)" Then
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC1211_R7"
            ElseIf frmMain.ProductProperties.DeviceName = "GC1212 (R5.0)" Then
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC1212_R5"
            ElseIf frmMain.ProductProperties.DeviceName = "GC1213 (R3.0)" Then
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC1213_R3"
            End If

            'General module
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Language", "English")
            ' The Language row above fills both the module and group columns, and the rows from
            ' here to Deep Sleep Enable leave them empty. Code that needs a row's module or group
            ' therefore has to look back to the nearest earlier row where that column is filled.
            ' Inserting or removing any row shifts the index of every row after it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PowerOn Mode", "Stop")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PowerOn Lamp Test", "Enable")
            ' Reserved appears as a parameter name here and twice more under Alternator
            ' Configuration, so a parameter name alone does not pick out a unique row in this
            ' table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Enable", "Disable")
            'General module (Display Tab)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            ' Every value in the table is stored as text, so the contrast default "50" above is a
            ' string, not a number, and any reader must convert it before using it numerically.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save enable", "Enable")
            'General module (Communication Tab)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
            ' The slave ID and baud rate defaults, "2" and "9600", are written even though the
            ' Communication Mode row above defaults to None.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")

            'Inputs Module(Pressure Monitoring Tab)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown")
            ' This threshold is written as "2.0", while the matching threshold in the LOP 4-20mA
            ' /0-5V group is "2", so code converting these strings has to accept both integer and
            ' decimal forms.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (bar)", "2.0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Oil Pressure Open circuit alarm", "")
            'Inputs Module(Temperature monitoring Tab)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Temperature Monitoring", "High Engine Temp Action", "Shutdown")
            ' The temperature group follows the same shape as the pressure group: an action row, a
            ' threshold row (110, in degrees C by its label) and an open-circuit row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Engine Temperature Threshold (deg C)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Circuit Open Alarm", "Enable")
            'Inputs Module(Fuel Level Monitoring Tab)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' In the defaults the shutdown threshold of 10 percent sits below the notification
            ' threshold of 15 percent.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Litre)", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            ' The sensor voltage range is given as two separate rows, low "0" and high "500", in
            ' the same Fuel Level Monitoring group as the tank settings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor Low Voltage (Volt)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor High Voltage (Volt)", "500")
            ' The tank shape takes five numeric rows after this switch: one width shared by both
            ' steps, then a length and a height for each step, so the defaults describe step 1 as
            ' 1000 by 200 and step 2 as 600 by 150, with a width of 600 for both.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank With Step", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Width (mm) - For Both Steps", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 1 Length (mm)", "1000")
            ' The height labels are spelled Heigth here and in the Step 2 row; any lookup by name
            ' text must use exactly that spelling.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 1 Heigth (mm)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 2 Length (mm)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 2 Heigth (mm)", "150")

            'Inputs Module(LOP 4-20mA /0-5V Monitoring Tab)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "LOP 4-20mA /0-5V Monitoring", "Low Oil Pressure Action", "Shutdown")
            ' The module column repeats Inputs on this group's first row although the rows above
            ' already belong to Inputs. This group also reuses the names Low Oil Pressure Action
            ' and Low Oil Pressure Open circuit alarm from Pressure Monitoring, so the two sets of
            ' rows are told apart only by group, and this threshold is labelled in ohm rather than
            ' bar.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (ohm)", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Oil Pressure Open circuit alarm", "")

            'Inputs Module(Digital Input A - I)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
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
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Lube Oil Pressure/ Fuel Level Sensor", "Sensor Selection", "Lube Oil Pressure Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The group name Engine Temperature Sensor appears again further down for the
            ' resistance and temperature curve, and Fuel Level Sensor does likewise, so group text
            ' is not unique in the table either. The parameter name here is Sensor selection with
            ' a lowercase s, unlike Sensor Selection at the E/F and H/I positions.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temperature Sensor", "Sensor selection", "Engine temperature Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Sensor", "Sensor selection", "Fuel Level sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' This selection group defaults to Not Used, while the three sensor-selection groups
            ' before it default to the name of a sensor.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "LOP(0-5V/4-20mA)", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' This label reads Activation Delay(Sec), without the space used for inputs A to H, so
            ' code matching parameter names as text has to handle both forms.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            'Inputs Module(Lube Oil Pressure Sensor)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Lube Oil Pressure Sensor", "R1", "10")
            ' The pressure curve is stored as ten interleaved pairs, R then P, giving twenty rows
            ' in the order R1, P1, R2, P2 and so on. The first pair is R1=10 with P1=0, and each P
            ' row directly follows its R row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P6", "5")
            ' Pairs 7 to 10 repeat the sixth pair, 96 and 5, so the default curve has six distinct
            ' points and its last four entries add no new point.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P10", "5")
            'Inputs Module(Engine Temperature Sensor)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temperature Sensor", "R1", "35")
            ' In this curve the second value of each pair falls as the first rises: R1=35 pairs
            ' with T1=125 and R10=1000 with T10=25, so the entries run in decreasing T order while
            ' R increases.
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
            'Inputs Module(Fuel Level Sensor)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Sensor", "R1", "10")
            ' Pairs 1 to 9 step R by 17 and L by 10 (10/0, 27/10, 44/20 and so on up to 146/80).
            ' The tenth pair, 180/100, steps R by 34 and L by 20, twice the earlier spacing.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "27")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L2", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "44")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L3", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "61")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L4", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "78")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L5", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "95")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L6", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "112")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L7", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "129")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L8", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "146")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L9", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L10", "100")
            'Inputs Module(Custom Sensor4)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Custom Sensor4", "I1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P10", "5")

            'Outputs Module(Digital Output A)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' Each digital output A to F is a two-row group of Source and Polarity, every one
            ' defaulting to Disable and Active High, so the six output blocks occupy twelve
            ' consecutive rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            'Outputs Module(Digital Output B)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            'Outputs Module(Digital Output C)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            'Outputs Module(Digital Output D)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            'Outputs Module(Digital Output E)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            'Outputs Module(Digital Output F)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            'Timers Module(Cranking)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time(sec)", "5")
            ' The three cranking timers all default to 5 seconds. The first label has no space
            ' before (sec), unlike the two that follow.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Start Delay (sec)", "5")
            'Timers Module(General)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' The General timers group reuses the group text General, which also names the first
            ' group of the General module, so group text alone cannot locate these rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop solenoid hold delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Failed to Stop Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' This delay and Deep Sleep Mode Delay below share their names with the Power Save
            ' enable row in Display and the Deep Sleep Enable row in the General module, which sit
            ' in other blocks of the table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")

            'Electrical Module (Alternator Configuration)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator fitted", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1ph 2wire")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Frequency (Hz)", "50")
            ' The two Reserved rows in this group have different defaults, Disable and None, and
            ' share their name with the Reserved row in the General module.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            'Electrical Module (Voltage Monitoring)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            ' For generator voltage the shutdown and warning thresholds default to the same
            ' numbers, 180 volts for under-voltage and 260 for over-voltage, with shutdowns
            ' enabled and warnings off. The frequency group below follows the same pattern at 45
            ' and 55 Hz.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold(volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold(volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold(volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")
            'Electrical Module (Frequency Monitoring)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold(Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold(Hz)", "55")

            'Electrical Module (Current monitoring)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Primary", "200")
            ' The current group holds the CT primary, the full load rating, and over-current and
            ' unbalanced-load settings, each with an action, a threshold and a delay; both actions
            ' default to Shutdown.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Full Load Rating (Amp per phase)", "66")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Current Threshold (%)", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Current Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Current Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            'Electrical Module (Load Monitoring)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (KW)", "40")
            ' Load monitoring holds four rows: the rating (40), a percentage threshold (110), a
            ' delay (30) and an action (Shutdown).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Overload Monitoring Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Overload Action", "Shutdown")

            'Mains Module(Mains Monitoring Tab)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Monitoring", "Mains AC system", "3ph 4 wire")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Monitoring", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal", "Enable")
            ' This parameter name ends with a trailing space, which is part of the stored text;
            ' lookups by name must include it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action ", "None")
            'Mains Module(Under Voltage Monitoring Tab)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
            ' Each mains limit has a trip value and a return value. In the defaults both return
            ' values lie between the two trip values: under-voltage trips at 150 and returns at
            ' 180, over-voltage trips at 280 and returns at 250. The frequency groups follow the
            ' same pattern with 20/30 and 65/60 Hz.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
            'Mains Module(Over voltage Monitoring Tab)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
            'Mains Module(Under Frequency Monitoring Tab)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
            'Mains Module(Over Frequency Monitoring Tab)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")

            'Engine module Crank Disconnect Sources
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start attempts", "3")
            ' Crank disconnect lists start attempts first, then the oil-pressure, pressure-switch,
            ' frequency and speed conditions, each as its own row in this one group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect on oil pressure", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect oil pressure threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Pressure Monitoring before start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect on oil pressure switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Pressure switch time (sec)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Disconnect Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Disconnect Engine Speed (Speed)", "600")

            'Engine Module(Speed monitoring)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' The under-speed threshold 700, the over-speed threshold 1600 and the governor Target
            ' Speed 1500 further down are separate rows; changing one default leaves the others as
            ' they are.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "W-Point Frequency (Hz @1500 rpm)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Speed Shutdown Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")

            'engine Module(Battery Monitoring)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            ' Battery monitoring has matching low and high triples of action, threshold and delay,
            ' defaulting to Warning at 9 and 18 volts, each with a 30 second delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            'engine module(Charging Alternator Monitoring)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator fail Action", "Shutdown")
            ' The charging alternator group holds an action, a voltage threshold and a delay,
            ' defaulting to Shutdown, 10 and 30.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alternator Fail threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alternator Fail delay (sec)", "30")

            'Engine module (Preheat)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            ' With a Preheat Timer of 0 and Temperature Enable set to Disable, the 60 degree value
            ' below is stored but is off in the defaults.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Temperature Enable", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Temperature Value (deg C)", "60")

            'Maintenance Module(Oil Filter Tab)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Oil filter", "Alarm Action", "Notification")
            ' Each of the three filter groups has the same two rows, Alarm Action and Engine
            ' Hours, defaulting to Notification and 100; only the group text tells them apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Hours", "100")
            'Maintenance Module(Air filter tab)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Air filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Hours", "100")
            'Maintenance Module(Fuel filter Tab)
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Hours", "100")

            'Electronic Governor Module General Tab
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Electronic Governor", "General", "Actuator Speed", "4")
            ' The governor's General group reuses the group text General a third time, under the
            ' Electronic Governor module.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Governing Mode", "PID isochronous")
            ' The two RPM rows give the speed for 0 volts and for 5 volts as separate defaults,
            ' 1400 and 1600.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM for 0 volt", "1400")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM for 5 volt", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Cranking Steps", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Droop", "0")

            'Electronic Governor Module Generator PID Parameters Tab
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Generator PID Parameters", "Target Speed", "1500")
            ' The Generator PID and Engine PID groups carry the same eight parameter names with
            ' the same defaults, so only the group, taken from the first row of each block,
            ' distinguishes them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

            'Electronic Governor Module Engine PID Parameters Tab
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine PID Parameters", "Target Speed", "1500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

            'Electronic Governor Module Reserved Parameters Tab
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Reserved Parameters", "Parameter 1", "180")
            ' The six reserved parameters have only numeric names and numeric defaults.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parameter 2", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parameter 3", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parameter 4", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parameter 5", "90")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parameter 6", "100")

            'Engine ID Module
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine ID", "Serial Number", "Char 1", "A")
            ' The serial number takes twelve one-character rows, Char 1 to Char 12, each
            ' defaulting to A, followed by a Delimiter row in the same group whose value is the
            ' text |END|.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 2", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 3", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 4", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 5", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 6", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 7", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 8", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 9", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 10", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 11", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 12", "A")
            ' Delimiter is the last row of the Engine ID block; the Strings block starts directly
            ' after it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            'Strings Module
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")
            ' Profile Name is the last row appended, so it always sits at the end of the table
            ' after a successful call on an empty table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

            ' Reached only when every append has succeeded, so True means this call added the
            ' complete default list.
            Return True
        Catch ex As Exception
            ' The exception is discarded and not rethrown. Rows appended before the failing line
            ' remain in the table, and the table name may already have been changed, so a False
            ' result can leave a partly filled table behind.
            Return False
        End Try
    End Function
End Module
