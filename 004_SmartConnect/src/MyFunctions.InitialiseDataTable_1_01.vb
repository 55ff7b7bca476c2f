' Builds the default configuration table that frmMain.DataSet_string holds in its first table.
' Each Rows.Add call appends one row of four strings: module, parameter group, setting name and
' value. A blank module or group cell means the row belongs to the nearest non-blank one above it,
' so the order of the calls carries the grouping and must be kept when rows are inserted or moved.
' The table is first renamed after the version label shown in frmMain when that label matches one
' of three known texts. The method appends rows and never clears the table, so a second call on
' the same table adds a second full copy of every row.
Imports System.IO.Ports
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class MyFunctions

    ''' <summary>
    ''' Fills table 0 in place and returns True on every path that reaches the end. The table must
    ''' already exist and have at least four columns, because DataRowCollection.Add maps the
    ''' arguments to columns by position and throws ArgumentException when given more values than
    ''' there are columns. Any exception from a missing table or column propagates to the caller
    ''' instead of producing False.
    ''' </summary>
    Friend Shared Function InitialiseDataTable_1_01() As Boolean
        ' The table name is copied from tsslVersion.Text only for the three exact matches. Any
        ' other text, including an empty label, leaves the table under whatever name it already
        ' had, while the rows that follow are still added. The comparison is case- and
        ' space-sensitive, so "GC1201" matches no branch.
        If frmMain.tsslVersion.Text = "GC 1201" Then
            frmMain.DataSet_string.Tables(0).TableName = "GC 1201"
        ElseIf frmMain.tsslVersion.Text = "GC 1202" Then
            frmMain.DataSet_string.Tables(0).TableName = "GC 1202"
        ElseIf frmMain.tsslVersion.Text = "GC 1203" Then
            frmMain.DataSet_string.Tables(0).TableName = "GC 1203"
        End If
        'First_Column,  Second_Column,  Third_Column,  Fourth_Column
        '     Module        Parameter          Setting    Interface
        'General--------------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Engine ID", "ABXPW3505CD")
        ' Only the first row of a module sets the first cell, here "Module". Rows that follow it
        ' leave the first two cells empty, so a reader that wants the module or group for a row
        ' has to carry forward the last non-empty value seen above it.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Lamp Test Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Extended Event Log Enable", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Enable", "Disable")
        'Communication--------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
        ' Every value in the table is stored as text, for example "2" and "9600" here. Any
        ' conversion to a number or a choice from a list is left to whatever code reads the table.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
        ' Because the values are kept as strings, all ten digits of "0000000000" survive. If one
        ' were converted to an integer it would become 0 and lose its length.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Phone Numbers", "Server Number", "0000000000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Dealer Number", "0000000000")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Owner Number", "0000000000")
        'Inputs---------------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown")
        ' Values with decimals, such as "2.0", are kept exactly as written. How the decimal point
        ' is read depends on the culture used by the code that parses the table.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (bar)", "2.0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Open circuit alarm", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Temperature Monitoring", "High Engine Temperature Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Engine Temperature Threshold (degC)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Circuit Open Alarm", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level threshold (%)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Litre)", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Radiator Level Monitoring", "Low Radiator Level action", "Shutdown")
        ' Digital inputs A to H each get the same five setting names in the same order: Source,
        ' Polarity, Action, Activation and Activation Delay. Setting names therefore repeat across
        ' groups. A lookup by setting name alone returns Input A's row first, and a row is only
        ' identified by its group together with its name.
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
        ' The sensor-selection rows are placed between the input blocks, one each after E, F and
        ' G. Code that reads the inputs by fixed row offsets has to skip these rows, so their
        ' position matters as much as their content.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure Sensor", "Sensor Selection", "ANLG_IN LOP")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close to Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
        ' The text spelling "Sensor selection" uses a lower-case s here and at the fuel level
        ' sensor row, but "Sensor Selection" for the lube oil sensor row. A case-sensitive match
        ' on the name has to use the exact text of each row.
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

        ' A second group named "Lube Oil Pressure Sensor" begins here, so that group name occurs
        ' twice in the table. Group names are not unique keys. The rows alternate R and P for ten
        ' numbered points. R1 to R6 rise from 10 to 96 while P rises from 0 to 5, and points 7 to
        ' 10 repeat the sixth pair, 96 and 5.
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

        ' This table also has ten alternating points, but here the second value falls as R rises.
        ' For example, R1 = 35 is paired with T1 = 125 and R10 = 1000 with T10 = 25. Code that
        ' walks the points has to allow for a decreasing second column rather than assume both
        ' columns rise.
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

        ' Both columns rise across the ten fuel points, from R1 = 14 with L1 = 0 up to R10 = 184
        ' with L10 = 100. The last step in L jumps from 80 to 100, whereas every earlier step is
        ' 10.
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

        'Output Parameters---------------------------------------------------------------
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
        'Timers------------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank time(sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Rest Time (sec)", "5")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Monitoring", "Monitoring On Delay (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Transient Delay (sec)", "2")
        ' The mains and generator transient delays are separate settings with different defaults,
        ' 2 and 3.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Generator Transient Delay (sec)", "3")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Supervisory", "Start Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cooling Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop solenoid hold delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Failed to Stop Delay(sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Transfer Time (sec)", "5")
        ' The power-save delay of 30 pairs with the "Power Save enable" row under Display. The
        ' deep-sleep delay of 60 pairs with "Deep Sleep Enable" under General. Only the enable and
        ' delay rows are linked by name; the table holds no explicit link between them.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Page Timer (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Delay (sec)", "60")
        ' Generator---------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator fitted", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Ph 2 Wire")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading voltage (volt)", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Frequency (Hz)", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Direction", "Clockwise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase rotation Alarm enable", "Disable")

        ' Each voltage limit has a separate shutdown and warning pair. Both thresholds in a pair
        ' start at the same value, 180 for under-voltage and 260 for over-voltage, with shutdown
        ' enabled ("Yes") and the warning disabled ("No").
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold(volt)", "260")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

        ' The frequency rows follow the same enable-and-threshold pattern as the voltage rows,
        ' with limits 45 and 55. The warning threshold names here have a space before "(Hz)" while
        ' the shutdown names do not, for example "UF Warning Threshold (Hz)" and "UF Shutdown
        ' Threshold(Hz)". A reader matching on names must use the exact text.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold(Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold(Hz)", "55")

        ' The current-monitoring group keeps the CT primary, the full-load rating per phase and
        ' the percentage thresholds as separate rows. No value in this table is calculated from
        ' another; each is a literal default.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Primary", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Full Load Rating (Amp per phase)", "66")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Threshold (%)", "120")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over current delay time (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "Generator")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")

        ' The load-monitoring threshold, 110, and the overload delay, 30, are stored here
        ' independently of the current-monitoring rows above.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (KW)", "40")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Delay time (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Action", "Shutdown")
        'Mains-----------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Monitoring", "Mains Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Low voltage (Volt)", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains High voltage (Volt)", "260")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Ph 4 Wire")
        'Engine----------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start attempts", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect on oil pressure", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect oil pressure threshold (bar)", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Monitoring before start", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect on oil pressure switch", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure switch time (sec)", "1.5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Frequency (Hz)", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Engine Speed (Speed)", "600")

        ' The speed-sense source defaults to the alternator frequency. The W-point frequency
        ' default of "0" is a literal value written into the table.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-Point Frequency (Hz @1500 rpm)", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Shutdown Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")

        ' Low and high battery rows are symmetric: each has an action, a threshold and a delay, in
        ' that order.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery voltage action", "Warning")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator fail Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail threshold (volt)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail delay (sec)", "30")

        ' All the EGR RPM limits and the transient time start at "0", and the three state rows
        ' start at "Off".
        frmMain.DataSet_string.Tables(0).Rows.Add("", "EGR Operation", "Initial time (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial state", "Off")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low RPM Limit", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High RPM Limit", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM State", "Off")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Transient Low RPM Limit", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Transient High RPM Limit", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Transient Time (sec)", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Transient state", "Off")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Input Enable", "Disable")

        ' The Preheat group ends the Engine module. The next row sets a non-empty first cell and
        ' so starts a new module.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Enable", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Value (degC)", "60")


        ' The Maintenance module has no header comment, but its non-empty first cell starts the
        ' module all the same. The oil, air and fuel filter groups each repeat the same two
        ' setting names, "Alarm Action" and "Engine Hours".
        frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Oil filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Air filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        'Electronic Governor----------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Electronic Governor", "General", "Actuator Speed", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Governing Mode", "PID isochronous")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cranking Steps", "50")

        ' The Generator and Engine PID groups use the same eight setting names in the same order
        ' with identical defaults. The only way to tell their rows apart is by the group carried
        ' forward from the second cell, or by their position in the table.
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
        ' True is returned unconditionally once every row has been added. The result gives the
        ' caller no failure signal; a missing table or too few columns surfaces as an exception
        ' from one of the calls above.
        Return True
    End Function

End Class
