' Fills the first table of the main form's file-saving data set with the default parameter set for
' the GC2111 and GC2112 R5.0 controllers, one row per setting. InitXmlDataTable_GC2111_R5 first
' renames that table according to the device name held on frmMain.ProductProperties. It then
' appends several hundred rows in a fixed order, each carrying four values: section, group,
' parameter name and default value. The section and group values are filled only on the first row
' of each block and left blank below it, so what a row belongs to depends on the rows above it.
' The table must already exist with at least four columns before the call, and the function
' reports success or failure only through its Boolean result.
Partial Module M_GC2111__R5

#Region "Data Set Initiate"
    ''' <summary>
    ''' Returns True once every row has been appended, and False if any step throws. That happens,
    ''' for example, when Tables(0) does not exist, or when it has fewer than four columns, since
    ''' Rows.Add with four values then raises an exception. Nothing clears the table first, so each
    ''' call appends a further full copy of the defaults after whatever rows are already present.
    ''' Callers that want exactly one parameter set must therefore start from an empty table.
    ''' </summary>
    Public Function InitXmlDataTable_GC2111_R5() As Boolean
        ' Everything from the renaming to the last row sits inside one Try. A failure partway
        ' through leaves the rows added so far in the table, and nothing removes them; the only
        ' signal is the False result.
        Try

            ' The device name is compared as a whole string against the two R5.0 literals. For any
            ' other name neither branch runs and the table keeps whatever name it already had. The
            ' rows below are still added, so the same defaults are written whichever device
            ' reaches this function.
            If frmMain.ProductProperties.DeviceName = "GC2111 (R5.0)" Then
                'init file savings dataset
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2111_R5"

            ElseIf frmMain.ProductProperties.DeviceName = "GC2112 (R5.0)" Then
                'init file savings dataset
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2112_R5"
            End If

            'add the rows
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Active Profile", "1")
            ' Each Rows.Add call fills the table's columns in order: section, group, parameter
            ' name, value. An empty section or group means the row continues the block opened by
            ' the nearest earlier row that filled that column. Here the Module section and its
            ' General group, opened by the row above, carry down to this row and the two after it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Manual")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Password Lock", "Enable")
            ' A non-empty second value opens a new group while the section stays Module. Display,
            ' Modbus Communication, CAN-J1939 Communication, BTS, Cyclic Mode and Night
            ' Restriction Mode are therefore all groups inside the same Module section.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' Values are stored as text even when they read as numbers, such as the slave ID 2 and
            ' the rate 9600. Nothing here converts them or checks their range.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Modbus Communication", "Comm Mode", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")

            ' The CAN-J1939 group repeats the same trio of rows, action, Activation and Activation
            ' Delay (Sec), for four ECU conditions: Amber, Red, Malfun and Protect. Because the
            ' Activation and delay names recur, a row in this group is told apart from its
            ' siblings only by its position after the matching action row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "CAN-J1939 Communication", "CAN-J1939", "Enable")
            ' Each ECU condition defaults to Shutdown, activation From Monitoring On and a 1
            ' second delay, the same defaults the digital inputs use below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU-Amber Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU-Red Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU-Malfun Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECU-Protect Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Each parameter name keeps its exact spelling, and values such as "2.0" keep their
            ' decimal text. Any lookup or comparison by name or value must use the strings exactly
            ' as written here.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "BTS", "Battery Montoring", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Threshold", "2.0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Monitoring Delay", "2.0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Run Duration", "1")

            ' Cyclic Mode is both the group label and the name of its first row. The enable switch
            ' comes first and the two genset timing rows follow it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Time", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Night Restriction Mode", "Night Mode", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Off Duration", "1")

            ' The section label starts with a space and is stored that way, so matching on it
            ' needs the leading space. Each of the nine digital inputs, A through I, gets the same
            ' five rows in the same order, all with identical defaults: Source, Polarity, Action,
            ' Activation and Activation Delay (Sec). That gives 45 rows whose only difference is
            ' the group label on the first row of each set of five.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Only the first row of each input carries the input letter. The four rows after it
            ' are identified by their position within that block of five, so inserting or removing
            ' a row here changes which input every later row falls under.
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


            'AIN Section
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG J", "Sensor Selection", "Not Used")
            ' Each analog channel opens with a Sensor Selection row, followed by the same five
            ' rows the digital inputs use. The channel label, for example LOP / DIG J, therefore
            ' covers both the sensor choice and the digital settings. The delay name here has no
            ' space before the bracket and is stored exactly so.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' The LOP rows carry no group label of their own and therefore still fall under LOP /
            ' DIG J. The default shutdown threshold of 10 is below the warning threshold of 15,
            ' and both are enabled.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' The open-circuit alarm row is added with an empty value, while the rows around it
            ' hold explicit defaults.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "")
            ' The LOP curve is stored as ten points in alternating rows, R then V for each index:
            ' R1, V1, R2, V2 and so on, twenty rows in all. The defaults rise from R1 = 10, V1 = 0
            ' through R6 = 96, V6 = 5.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V6", "5")
            ' Points 7 to 10 all repeat R = 96, V = 5, so the last five points of this curve are
            ' identical and only six pairs are distinct.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")

            ' The fuel level channel follows the same six-row header layout as LOP / DIG J, but
            ' its selection defaults to Fuel Level sensor instead of Not Used.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level / DIG K", "Sensor selection", "Fuel Level sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' A new group label starts here, still inside the Analog Inputs section, and holds the
            ' fuel monitoring settings after the DIG K header. Shutdown at 10 % sits below
            ' notification at 15 %, the same ordering as the LOP pair.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification threshold (%)", "15")
            ' Tank capacity appears only in this fuel group. The second Fuel Level Monitoring
            ' group under S4 has no capacity row, so the two groups do not line up row for row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity (Litre)", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Consumption (Ltr/Hr)", "50")
            ' A Reserved row still holds the value Enable and occupies its place in the order.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")

            ' The fuel curve again alternates rows, R then L per index, ten points in all. Unlike
            ' the LOP curve, both columns rise at every step with no repeats: R goes 14, 22, 37,
            ' 74, 110, 139, 159, 171, 174, 184. L goes 0, 10, 20 up to 80 and then 100, so the
            ' step from L9 = 80 to L10 = 100 is the only one larger than 10.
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
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L10", "100")

            ' The engine temperature channel reuses the six-row header, with its selection
            ' defaulting to Engine temperature Sensor.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temp / DIG L", "Sensor selection", "Engine temperature Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Under Temp Sensor the HWT action defaults to None with a threshold of 10, and the
            ' open-circuit alarm defaults to Enable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Temp Sensor", "HWT Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Open Ckt Alarm", "Enable")
            ' This curve pairs R with T and runs the other way from the fuel curve: R rises from
            ' 35 to 1000 while T falls from 125 to 25. For example, point 4 is R4 = 93 with T4 =
            ' 90 and point 5 is R5 = 120 with T5 = 85, so each higher R row has a lower T.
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
            ' The last point, R10 = 1000 with T10 = 25, ends the temperature curve. The values are
            ' strings, so their descending order is kept only by the order of these Add calls.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "1000")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T10", "25")

            ' The shelter channel header uses the same six rows, with the selection left Not Used
            ' and the delay name again written without a space before the bracket.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Shelter Temp Sensor / Dig M", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' High and low temperature thresholds both default to 10, the monitoring delay to 1
            ' and the genset run duration to 10.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Shelter Sensor Monitoring", "High Temp Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Temp Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Monitoring Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Run Duration", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 Sensor Open ckt alarm", "Enable")
            ' The S1 curve rows use the names R and Val. Each is seeded with a single space
            ' character, which is neither a number nor an empty string. The twenty rows keep the
            ' same alternating order as the other curves, R1, Val1 through R10, Val10.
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

            ' S2 repeats the channel header layout. Its group label is written in capitals and,
            ' like every label, is stored verbatim.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR / Dig N", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' S2 monitoring has its own action, a threshold of 10 and a Threshold Type row
            ' defaulting to Less Than Threshold, which the S1 group does not have. Its curve below
            ' mirrors S1: twenty single-space rows in R/Val order.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR MONITORING", "Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 Sensor Open ckt alarm", "Enable")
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

            ' The S3 header is followed directly by LOP rows with no new group label. Those rows
            ' therefore continue the S3 SENSOR / Dig O group rather than LOP / DIG J. Their names
            ' duplicate the earlier LOP block, so only position separates the two.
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

            ' The S4 header is followed straight away by a second Fuel Level Monitoring group.
            ' That label repeats the earlier one, so group labels are not unique across the table
            ' either.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S4 SENSOR / Dig P", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Consumption (Ltr/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            ' Beyond the fuel rows shared with the DIG K group, this group adds a sensor voltage
            ' span, 0 low to 500 high, and the tank shape rows. It has neither a tank capacity row
            ' nor a resistance curve.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor Low Voltage (Volt)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor High Voltage (Volt)", "500")
            ' With the step option enabled, the width of 600 applies to both steps. Step 1
            ' defaults to 1000 long by 200 high and step 2 to 600 long by 150 high. The height
            ' names keep their spelling as stored.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank With Step", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Width (mm) - For Both Steps", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 1 Length (mm)", "1000")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 1 Heigth (mm)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 2 Length (mm)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Tank Step 2 Heigth (mm)", "150")

            ' The Outputs section lists seven outputs, A to G, each with only Source and Polarity
            ' rows. That makes fourteen rows, defaulting to Disable and De-energise.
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

            ' Timers has two groups, Cranking and General. The General label is the same text as
            ' the Module group at the top, so a row's group has to be read together with its
            ' section.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            ' Safety monitoring defaults to 10 seconds and mains detect to 2, while most of the
            ' other General timers default to 5.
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
            ' A row named Reserved still gets a value, 60, and keeps its slot. Removing it would
            ' move every later row up one place in the table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            ' The test mode timer is the only timer here given in minutes, 600; the other named
            ' timers above are in seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Test Mode Timer (min)", "600")

            'Generator Section
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' Flags in this section use the strings Yes and No rather than the Enable and Disable
            ' used elsewhere. Each row's own vocabulary must be kept when values are written back.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' The name ends with a space and is stored that way. The Mains section has a row with
            ' the same trailing-space name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-load Transfer", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Wave Detection", "Disable")

            ' Voltage limits come in shutdown and warning pairs with matching defaults:
            ' under-voltage 180 for both and over-voltage 260 for both. The shutdown flag is Yes
            ' and the warning flag is No.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

            ' Frequency follows the same pattern, 45 Hz for both under-frequency limits and 55 Hz
            ' for both over-frequency limits. The 50 Hz minimum healthy frequency set above lies
            ' between them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' Current monitoring defaults to a CT ratio of 200 and an over-current threshold of
            ' 120 A with a 10 second delay. The correction factor is kept as the text 0.1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

            ' Fan current uses two group labels. Monitoring Enable sits under Fan Current
            ' Monitoring, and the rows after it fall under Fan CT Ratio, whose first row is named
            ' Earth CT Ratio.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fan Current Monitoring", "Monitoring Enable", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fan CT Ratio", "Earth CT Ratio", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current High Threshold", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current High Action", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Low Threshold", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Low Action", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fan Current Delay (sec)", "30")

            ' Load monitoring defaults to a 40 kW rating, 100 A per phase full load and a
            ' threshold of 110 %. Unbalanced load has its own threshold of 10 % and a separate
            ' activation threshold of 60 %.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Full Load Current (Amp/Phase)", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Activation Threshold (%)", "60")

            'Mains Section
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            ' Mains monitoring defaults to Disable, and the mains AC system defaults to 3 Phase,
            ' unlike the generator's 1 Phase.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "3Ph Calculation Enable For 1Ph", "Disable")

            ' Each of the four mains limit groups has an enable row, a trip value and a return
            ' value, and each return value sits on the healthy side of its trip. Under-voltage
            ' trips at 150 and returns at 180, a gap of 30 V. Over-voltage trips at 280 and
            ' returns at 250, also 30. Under-frequency uses 20 and 30, a gap of 10, and
            ' over-frequency 65 and 60, a gap of 5.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")

            'Engine Section
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' Crank disconnect defaults to three start attempts, with a 4 bar threshold for the
            ' LOP-sensor disconnect. The alternator frequency of 20 Hz, engine speed of 600 and
            ' charging alternator voltage of 1 are kept in the same group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (Speed)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            ' Speed is sensed from alternator frequency by default. Under-speed shutdown is set at
            ' 700 RPM and over-speed at 1600 RPM, each with a 3 second delay, and the gross
            ' over-speed value is a percentage, 100.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' Battery voltage defaults give a warning below 9 V and above 18 V, each after 30
            ' seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            ' Battery and charging alternator monitoring by J1939 both default to Enable, as does
            ' the CAN-J1939 switch in the Module section.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Battery Monitoring By J1939", "Enable")

            ' Charging alternator failure defaults to Shutdown at 10 V after 30 seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alternator By J1939", "Enable")

            ' The preheat timer defaults to 0 seconds, with both temperature-based options
            ' disabled. The limit value of 60 is kept even though its switch is Disable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ambient Temp", "Disable")

            'Maintenance Section
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' The filter maintenance alarm defaults to Notification at 100 engine hours, and the
            ' due day, month and year rows start with empty values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            ' The Delimiter row holds the literal text |END| and is the last row of the
            ' Maintenance section, with the Strings section appended after it. Any change that
            ' moves rows across this row changes which side of it they land on.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            'Strings Section
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            ' The Strings section holds display texts: sixteen Aux Input rows, A to P, each
            ' defaulting to Auxiliary Input followed by its letter. The S2 sensor name and the
            ' profile name follow, eighteen rows in total.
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
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S2 Name", "S2 Sensor")
            ' Profile Name is the final row added, and its default text is Profile 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")
        Catch ex As Exception
            Return False
        End Try

        ' True is reached only after every Rows.Add above has completed, so a True result means
        ' the full default set was appended in order.
        Return True
    End Function
#End Region

End Module
