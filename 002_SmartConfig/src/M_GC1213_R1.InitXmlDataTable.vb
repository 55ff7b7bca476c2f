' Builds the default configuration template as rows in the first table of
' frmMain.FileSavingDataSet, and names that table after frmMain.ProductProperties.FileName. Each
' row carries four text values: a top-level group, a subgroup, a parameter name and its default
' value. The group cells are filled only on the first row of each block and left empty on the rows
' that follow, so a row's position is what ties it to its heading. Rows are appended in one fixed
' order by a single function, which returns True on success and False if any exception occurs.
Partial Module M_GC1213_R1

#Region "XML Template Data Initialization"

    ''' <summary>
    ''' Fills the template in one pass and returns True once every row has been appended. The table
    ''' must already exist at index 0 of the data set and must have at least four columns, because
    ''' each Rows.Add call passes four values in column order. Passing more values than there are
    ''' columns makes DataRowCollection.Add throw. The table is never cleared here, so a second call
    ''' on the same table appends a second full copy of every row after the first.
    ''' </summary>
    Public Function InitXmlDataTable_GC1231_R1() As Boolean

        ' Every statement sits inside this Try, so the first failure stops the run and the Catch
        ' turns it into a False result. Rows appended before the failure stay in the table,
        ' because nothing here removes them. A False result can therefore leave a partly filled
        ' template behind.
        Try


            ' The table name is taken from ProductProperties.FileName at the moment of the call.
            ' If frmMain.FileSavingDataSet holds no table, Tables(0) throws and the function
            ' returns False before any row is added. This assignment only renames the table and
            ' does not touch its rows.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName


            '************************************************************************
            'General
            '************************************************************************

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Language", "English")


            ' Rows after the Module/General header leave the first two cells empty, so they belong
            ' to that heading only because they follow it. System.String.Empty and the literal ""
            ' used elsewhere give identical cells. Inserting a row in the wrong place moves it
            ' under a different heading without raising any error.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "PowerOn Mode", "Stop")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "PowerOn Lamp Test", "Enable")
            ' The parameter name "Reserved" appears in several groups, and several times within
            ' one group further down. Names are therefore not unique keys, and only a row's
            ' position tells such entries apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Reserved", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Deep Sleep Enable", "Disable")

            ''-----------------------
            '***********************************************************************
            'Display

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Display", "Display Contrast (%)", "50")
            ' Display has two rows: a contrast default of "50", with its unit in brackets in the
            ' name, and a power save switch that uses the same Enable/Disable wording as the
            ' General rows. Every value in this table is stored as a string, never as a number.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Power Save enable", "Enable")

            ''-----------------------
            '***********************************************************************
            'Communication

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Communication", "Communication Mode", "None")
            ' The slave ID "2" and baud rate "9600" rows are written even though the communication
            ' mode above defaults to "None". These rows exist in the template whatever the mode
            ' value is.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "MODBUS Slave ID", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "MODBUS Baudrate", "9600")

            ''-----------------------
            '****************************************************************************************
            'Pressure Monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown")
            ' This block sits under the "Inputs" heading written on its header row. A later header
            ' at Digital Input A also starts with "Inputs", so that top-level name appears twice
            ' in the table. The threshold "2.0" keeps its decimal point as typed because the value
            ' is text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Low Oil Pressure Threshold (bar)", "2.0")
            ' Unlike its neighbours, the open circuit alarm row stores an empty value instead of
            ' Enable or Disable. Any code reading this cell has to cope with an empty string.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Low Oil Pressure Open circuit alarm", "")

            ''-----------------------
            '****************************************************************************************
            'Temperature Monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Temperature Monitoring", "High Engine Temp Action", "Shutdown")
            ' The engine temperature action defaults to Shutdown with a threshold of "110", in the
            ' unit given in the parameter name. The next row enables the circuit open alarm,
            ' whereas the matching oil pressure row above was left empty.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "High Engine Temperature Threshold (deg C)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Engine Temperature Circuit Open Alarm", "Enable")

            ''-----------------------
            '****************************************************************************************
            'Fuel Level Monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' The shutdown threshold "10" is lower than the warning threshold "15" written two
            ' rows below. Both are given in percent, according to their names.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Low Fuel Level Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Low Fuel Level Warning threshold (%)", "15")
            ' Tank capacity, the theft alarm switch and the theft threshold complete the Fuel
            ' Level Monitoring block. The theft threshold is in %/Hr, according to its name, and
            ' defaults to "50".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Fuel Tank Capacity(Litre)", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Fuel Theft Threshold (%/Hr)", "50")

            ''-----------------------
            '****************************************************************************************
            'Radiator Level Monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Radiator Level Monitoring", "Low Radiator Level action", "Shutdown")

            ''-----------------------
            'Digital Input A
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
            ' Each digital input block holds the same five rows in the same order: Source,
            ' Polarity, Action, Activation and Activation Delay. All eight inputs, A through H,
            ' start from the same defaults: "Not Used", "Close To Activate", "Shutdown", "From
            ' Monitoring On" and "1". The blocks differ only by the subgroup name in their first
            ' row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Activation Delay (Sec)", "1")

            ''-----------------------
            ' digital input b
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            ' Input B's header row uses the literal "" for the top-level cell instead of "Inputs".
            ' It joins the Inputs group only because it comes after Digital Input A.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Activation Delay (Sec)", "1")

            ''-----------------------
            ''Digital Input C
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            ' Input C's five rows repeat Input A's names and values exactly. Only the "Digital
            ' Input C" header above them separates this block from the others.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Activation Delay (Sec)", "1")

            ''-----------------------
            ' Digital Input D
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Activation Delay (Sec)", "1")

            ''-----------------------
            ''Digital Input E
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            ' Input E is followed by the Lube Oil Pressure Sensor selection row and then by Input
            ' F. Sensor selection rows are interleaved between inputs E and F, F and G, and G and
            ' H rather than grouped together, and the table keeps that order.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Activation Delay (Sec)", "1")

            ''-----------------------
            ' Lube Oil Pressure Sensor
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Lube Oil Pressure Sensor", "Sensor Selection", "Lube Oil Pressure Sensor")

            ''-----------------------
            '             Digital Input F
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Digital Input F", "Source", "Not Used")
            ' Input F's header uses String.Empty for its top-level cell, which is the same value
            ' as the "" used for B through E. Every block after the first in a group follows this
            ' pattern.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Activation Delay (Sec)", "1")

            ''-----------------------
            '' Engine Temperature Sensor
            '''''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temperature Sensor", "Sensor selection", "Engine temperature Sensor")

            ''-----------------------
            '                              ' digital input G
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
            ' Input G follows the single-row Engine Temperature Sensor selection block. Like every
            ' other input block, it repeats the five default rows unchanged.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Activation Delay (Sec)", "1")

            ''-----------------------
            '                              'Fuel Level Sensor
            ''''''''''''''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Sensor", "Sensor selection", "Fuel Level sensor")

            ''-----------------------
            '                      'digital input H
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Digital Input H", "Source", "Not Used")
            ' Input H is the last digital input block. The rows that follow add the sensor curves
            ' and reuse the subgroup names "Lube Oil Pressure Sensor", "Engine Temperature Sensor"
            ' and "Fuel Level Sensor" from the selection rows above, so each of those names heads
            ' two separate blocks.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Activation Delay (Sec)", "1")

            ''''''''''''''''''''''
            'Lube Oil Pressure Sensor
            '-----------------------------------------------------------------

            'R1
            'P1

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Lube Oil Pressure Sensor", "R1", "10")
            ' Each curve point is written as two consecutive rows: an R row, then the P row with
            ' the same index. For example, R1 "10" pairs with P1 "0", and R4 "64" pairs with P4
            ' "3". Keeping the two rows of a point adjacent and in index order is what links them;
            ' the names give no other link.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "P1", "0")
            'R2
            'P2
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R2", "30")
            ' Across points 1 to 5 both columns rise: R goes 10, 30, 48, 64, 80 while P goes 0, 1,
            ' 2, 3, 4.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "P2", "1")

            'R3
            'P3
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "P3", "2")

            'R4
            'P4
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "P4", "3")

            'R5
            'P5
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "P5", "4")

            'R6
            'P6
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R6", "96")
            ' Point 6 writes R "96" and P "5". Points 7 to 10 repeat exactly that pair, so the
            ' last five points of this curve carry identical values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "P6", "5")


            'R7
            'P7
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "P7", "5")


            'R8
            'P8
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "P8", "5")


            'R9
            'P9

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "P9", "5")


            'R10
            'P10

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R10", "96")
            ' Point 10 closes this curve at ten points. The temperature and fuel curves below also
            ' use ten points each, with R1 to R10 paired against T1 to T10 and L1 to L10.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "P10", "5")


            ''-----------------------
            ''''''''''''''''''''''''''''
            'Engine Temperature Sensor Curve
            '---------------------------------

            'R1
            'T1
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temperature Sensor", "R1", "35")
            ' In the engine temperature curve the R values rise while the T values fall. Point 1
            ' is R "35" with T "125", and point 10 is R "1000" with T "25", so this curve runs the
            ' opposite way to the pressure and fuel curves.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "T1", "125")

            'R2
            'T2
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R2", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "T2", "110")

            'R3
            'T3
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R3", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "T3", "100")

            'R4
            'T4
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R4", "93")
            ' Mid-curve, point 4 pairs R "93" with T "90", and point 5 pairs R "120" with T "85".
            ' Each T row must directly follow its R row for the pairing to hold.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "T4", "90")

            'R5
            'T5
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R5", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "T5", "85")

            'R6
            'T6
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R6", "220")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "T6", "65")

            'R7
            'T7
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R7", "458")
            ' The gap between R values widens toward the end of the curve: R6 "220", R7 "458", R8
            ' "700", R9 "850", R10 "1000". Over the same points T falls only from 65 to 25.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "T7", "45")

            'R8
            'T8
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R8", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "T8", "35")

            'R9
            'T9
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R9", "850")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "T9", "30")

            'R10
            'T10
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R10", "1000")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "T10", "25")


            ''''''''''''''''''''''''''''''''''
            '			  'Fuel Level Sensor Curve
            '------------------------------------------------------------------------------------------

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Sensor", "R1", "14")
            ' The fuel level curve keeps the same R-then-L pairing, from R1 "14" with L1 "0" up to
            ' R10 "184" with L10 "100".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "L1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R2", "22")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "L2", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R3", "37")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "L3", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R4", "74")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "L4", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R5", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "L5", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R6", "139")
            ' Both columns rise throughout this curve. L steps by 10 at each point except the
            ' last, which jumps from "80" at point 9 to "100" at point 10, while R moves only from
            ' "174" to "184".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "L6", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R7", "159")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "L7", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R8", "171")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "L8", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R9", "174")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "L9", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "R10", "184")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "L10", "100")


            ''-----------------------
            'Reserved
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Reserved", "Reserved", "Custom Alarm")
            ' The Reserved subgroup has five rows that all share the parameter name "Reserved",
            ' with values "Custom Alarm", "Activate Above Threshold", "None", "10" and "20".
            ' Because the names match, only their order under the header tells these rows apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Reserved", "Activate Above Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Reserved", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Reserved", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Reserved", "20")

            ''-----------------------
            '****************************************************************************************
            'Digital Output Configuration


            '**********digital output A*********************************

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' Each of the six digital outputs, A through F, is a two-row block: Source "Disable"
            ' and Polarity "Active High". Only Output A's header carries the "Outputs" top-level
            ' name; B to F belong to it by position.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Polarity", "Active High")

            '**********digital output b*********************************

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Digital Output B", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Polarity", "Active High")

            '**********digital output c*********************************

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Digital Output C", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Polarity", "Active High")
            '**********digital output d*********************************

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Digital Output D", "Source", "Disable")
            ' Output D's block is identical to the other output blocks except for its header name.
            ' Adding or removing an output means writing both of its rows together.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Polarity", "Active High")

            '**********digital output e*********************************

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Digital Output E", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Polarity", "Active High")

            '**********digital output f*********************************

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Digital Output F", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Polarity", "Active High")


            ''-----------------------
            ''-----------------------

            '''**************************************************************************************************
            'Cranking

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank time(sec)", "5")
            ' The Timers group opens with Cranking. Crank time and rest time both default to "5"
            ' seconds, as their names state.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Rest Time (sec)", "5")

            ' General

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "General", "Safety Monitoring Delay (sec)", "10")
            ' This General subgroup has the same name as the one under Module at the start of the
            ' table, but it sits under the Timers heading because of where it is written. All its
            ' values are in seconds, according to their names. Most are "5"; safety monitoring is
            ' "10", mains detect "2", transient "3", power save "30" and deep sleep "60".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Mains Detect Delay (sec)", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Generator Transient Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Warm-Up Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Return To Mains Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Stop solenoid hold delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Failed to Stop Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Load Transfer Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Screen Changeover Time (sec)", "5")
            ' The power save and deep sleep delays have matching switches written much earlier:
            ' "Power Save enable" in the Display block and "Deep Sleep Enable" in the Module
            ' General block.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Deep Sleep Mode Delay (sec)", "60")


            'Alternator Configuration

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator fitted", "Yes")

            ' Alternator Configuration opens the "Generator" group. The rows after its header set
            ' pole count "4", AC system "1ph 2wire", loading voltage "200" and loading frequency
            ' "50".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Number of Poles", "4")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "AC System", "1ph 2wire")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Loading voltage (volt)", "200")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Loading Frequency (Hz)", "50")

            ' Two more "Reserved" rows follow, with values "Disable" and "None", so this subgroup
            ' also has duplicate parameter names.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Reserved", "Disable")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Reserved", "None")

            ''-----------------------

            'Voltage Monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            ' Voltage Monitoring pairs an enable row with a threshold row for each of four checks:
            ' UV shutdown, UV warning, OV shutdown and OV warning. Shutdowns default to "Yes" and
            ' warnings to "No". Each warning threshold equals its shutdown threshold: "180" for
            ' under voltage and "260" for over voltage. This block uses Yes/No, whereas most other
            ' switches in the table use Enable/Disable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "UV Shutdown Threshold(volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "UV Warning Threshold(volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "OV Shutdown Threshold(volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "OV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "OV Warning Threshold(volt)", "260")


            ''-----------------------
            'Frequency Monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            ' Frequency Monitoring uses the same layout for the UF and OF checks. Shutdown
            ' thresholds are "45" and "55", warning thresholds are the same values, and warnings
            ' are off by default. "UF Warning Threshold (Hz)" has a space before the bracket while
            ' its neighbours do not, so matching these names by exact text must respect that
            ' spacing.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "UF Shutdown Threshold(Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "UF Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "OF Shutdown Threshold(Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "OF Warning Enable", "No")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "OF Warning Threshold(Hz)", "55")
            ''-----------------------
            'Current monitoring
            '''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Current monitoring", "CT Primary", "200")

            ' Current monitoring holds CT primary "200" and a full load rating of "66" amps per
            ' phase. The over current threshold is "120" percent with a "10" second delay, and the
            ' unbalanced load threshold is "10" percent with its own "10" second delay. Both
            ' actions default to Shutdown.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Full Load Rating (Amp per phase)", "66")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Over Current Threshold (%)", "120")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Over current delay time (sec)", "10")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Over Current Action", "Shutdown")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Unbalanced Load Action", "Shutdown")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Unbalanced Load Threshold (%)", "10")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Unbalanced Load Delay (sec)", "10")


            ''-----------------------
            'Load Monitoring
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Load Monitoring", "Generator Rating (KW)", "40")

            ' Load Monitoring follows the generator rating "40" KW with an overload threshold of
            ' "110" percent and a "30" second delay. It is the last block of the Generator group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Load Monitoring Threshold (%)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Overload Delay time (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Overload Action", "Shutdown")

            ''-----------------------
            ''-----------------------
            '****************************************************************************************
            'Mains Monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Monitoring", "Mains AC system", "3ph 4 wire")
            ' The Mains group starts with a "3ph 4 wire" AC system, while the generator side above
            ' uses "1ph 2wire"; the two settings are separate rows. Mains monitoring itself
            ' defaults to "Disable".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Mains Monitoring", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Mains Phase Reversal", "Enable")
            ' The parameter name "Mains Phase Reversal Action " ends with a space. Any code that
            ' finds this row by exact text must include that trailing space.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Mains Phase Reversal Action ", "None")
            ''-----------------------
            '****************************************************************************************
            'Under Voltage Monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Under Voltage Monitoring", "Monitoring Enable", "Enable")
            ' Each mains limit block has an enable row, a trip value and a return value. Under
            ' voltage returns at "180", 30 above its trip of "150". Over voltage returns at "250",
            ' 30 below its trip of "280". Both return points therefore lie between the two trip
            ' values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Under Voltage Trip (Volt)", "150")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Under Voltage Return (Volt)", "180")
            ''-----------------------
            '****************************************************************************************
            'Over voltage Monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Over voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Over Voltage Trip (Volt)", "280")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Over Voltage Return (Volt)", "250")

            ''-----------------------
            '****************************************************************************************
            'Under Frequency Monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Under Frequency Monitoring", "Monitoring Enable", "Enable")
            ' The frequency blocks have the same shape: under frequency trips at "20" and returns
            ' at "30", and over frequency trips at "65" and returns at "60".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Under Frequency Trip (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Under Frequency Return (Hz)", "30")

            ''-----------------------
            '****************************************************************************************
            'Over Frequency Monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Over Frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Over Frequency Trip (Hz)", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Over Frequency Return (Hz)", "60")


            ''-----------------------
            ''-----------------------
            '****************************************************************************************

            'Crank Disconnect

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start attempts", "3")
            ' The "Engine" group opens with Crank Disconnect, whose header sets three start
            ' attempts. Oil pressure disconnect, pressure monitoring before start and pressure
            ' switch disconnect are all enabled. The pressure threshold is "4" bar and the switch
            ' time "4" seconds. The frequency and speed disconnect points are "20" Hz and "600".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Disconnect on oil pressure", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Disconnect oil pressure threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Pressure Monitoring before start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Disconnect on oil pressure switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Pressure switch time (sec)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Crank Disconnect Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Crank Disconnect Engine Speed (Speed)", "600")


            ''-----------------------

            'Engine spped sense Source

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' Speed Monitoring defaults to alternator frequency as its source, and the flywheel
            ' teeth "110" and W-Point frequency "0" rows are still written. The under speed
            ' threshold "700" is above the crank disconnect speed "600" set just before. The over
            ' speed threshold is "1600", and both speed delays are "3" seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Flywheel Teeth", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "W-Point Frequency (Hz @1500 rpm)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Under Speed Shutdown Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Under Speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Under Speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Over Speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Over Speed Delay (sec)", "3")

            ''-----------------------

            ' Battery Monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Battery Monitoring", "Low Battery voltage action", "Warning")
            ' The low and high battery checks both default to Warning with "30" second delays. The
            ' low threshold is "9" volts and the high threshold "18" volts.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "High Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "High Battery Voltage Delay (sec)", "30")

            ''-----------------------
            '****************************************************************************************
            ' Charging Alternator Monitoring

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Charging Alternator Monitoring", "Charging Alternator fail Action", "Shutdown")
            ' The charging alternator check defaults to Shutdown, with a "10" volt threshold and a
            ' "30" second delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Charging Alternator Fail threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Charging Alternator Fail delay (sec)", "30")

            ''-----------------------

            'Preheat

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Preheat", "Preheat Timer (sec)", "0")
            ' The preheat timer defaults to "0" seconds and its temperature condition is disabled.
            ' The temperature value "60" is still written, so the row exists either way.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Temperature Enable", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Temperature Value (deg C)", "60")
            ''-----------------------
            '****************************************************************************************
            ' Maintainance

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Oil filter", "Alarm Action", "Notification")
            ' The "Maintenance" group has three filter subgroups, each with the same two rows:
            ' Alarm Action "Notification" and Engine Hours "100". Only the subgroup header before
            ' each pair tells the repeated names apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Engine Hours", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Air filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Engine Hours", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Fuel filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Engine Hours", "100")
            ''-----------------------
            ' ElGov Settings
            '''''''''''''''''''
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Electronic Governor", "General", "Actuator Speed", "4")
            ' The "Electronic Governor" group reuses the subgroup name General once more. It holds
            ' actuator speed "4", direction "Clockwise" and mode "PID isochronous", followed by
            ' the RPM values at 0 and 5 volt, cranking steps "50" and load droop "0".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Actuator Direction (towards stop)", "Clockwise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Governing Mode", "PID isochronous")
            ' The target speed "1500" set in both PID blocks below falls midway between these two
            ' RPM values, 1400 and 1600.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "RPM for 0 volt", "1400")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "RPM for 5 volt", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Cranking Steps", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Load Droop", "0")

            'Generator PID Parameters
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Generator PID Parameters", "Target Speed", "1500")

            ' The generator and engine PID blocks list the same eight parameter names in the same
            ' order with identical defaults: target speed 1500, then 25, 100, 50, 100, 1, 100 and
            ' 100. They are separate rows, so changing one block leaves the other unchanged.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Proportional Gain", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Integral Gain", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Derivative Gain", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Friction Setoff", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Gain schedule trigger (%)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Loading Factor", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Unloading Factor", "100")

            'Engine PID Parameters
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Engine PID Parameters", "Target Speed", "1500")
            ' The Engine PID block follows its header with the same seven rows as the generator
            ' block above. Rows with the same name are told apart only by which header they
            ' follow.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Proportional Gain", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Integral Gain", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Derivative Gain", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Friction Setoff", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Gain schedule trigger (%)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Loading Factor", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Unloading Factor", "100")

            'Reserved Parameters
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Reserved Parameters", "Parameter 1", "180")
            ' Reserved Parameters holds six numbered rows, Parameter 1 to Parameter 6, with values
            ' 180, 50, 5, 10, 90 and 100 stored as text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Parameter 2", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Parameter 3", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Parameter 4", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Parameter 5", "90")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Parameter 6", "100")

            ''-----------------------
            ''-----------------------
            '' Engine ID
            '''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine ID", "Serial Number", "Char 1", "A")
            ' The Engine ID Serial Number is written as twelve rows, Char 1 to Char 12, each
            ' defaulting to "A". With one character per row, the row count fixes the length of the
            ' serial number.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Char 2", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Char 3", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Char 4", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Char 5", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Char 6", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Char 7", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Char 8", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Char 9", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Char 10", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Char 11", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Char 12", "A")
            ''-----------------------
            ''-----------------------
            ''GMS Server Number
            '''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("GSM", "Server Number", "Digit 1", "A")
            ' The "GSM" group writes three ten-row number blocks: Server Number here, then Dealer
            ' Number and Owner Number. Every digit row in all three blocks defaults to "A".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 2", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 3", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 4", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 5", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 6", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 7", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 8", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 9", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 10", "A")
            ''-----------------------
            ''Dealer Number
            '''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Dealer Number", "Digit 1", "A")

            ' Dealer Number repeats Digit 1 to Digit 10, so its parameter names match the Server
            ' Number block exactly. Only the subgroup header above Digit 1 separates them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 2", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 3", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 4", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 5", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 6", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 7", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 8", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 9", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 10", "A")

            ''-----------------------
            ''Owner Number
            '''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, "Owner Number", "Digit 1", "A")

            ' Owner Number is the third identical ten-digit block. As with the other two, its rows
            ' must stay contiguous after their header to remain part of it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 2", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 3", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 4", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 5", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 6", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 7", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 8", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 9", "A")
            ' After Digit 10 comes a Delimiter row whose value is the literal text "|END|". It has
            ' no subgroup of its own, so it follows the Owner Number block by position, and it is
            ' the last row before the Strings group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Digit 10", "A")

            ''-----------------------
            'Sting delimiter
            ''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Delimiter", "|END|")

            ''-----------------------
            ''-----------------------
            ' Strings
            ''''''''''''''''''''''''''''''''''''''''''''''''

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")


            ' The "Strings" group holds text labels. Aux Input A to H hold "Auxiliary Input A" to
            ' "Auxiliary Input H", one row for each digital input letter used in the Inputs group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Aux Input H", "Auxiliary Input H")

            ' Profile Name defaults to "Profile 1", and the final "Aux Input" row holds "Auxiliary
            ' Input" with no letter. These are the last rows, so anything appended to the table
            ' later comes after them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Profile Name", "Profile 1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(System.String.Empty, System.String.Empty, "Aux Input", "Auxiliary Input")

        Catch ex As Exception
            ' Any exception from the table or from a row add ends up here and is reported only as
            ' False. The exception is not kept, logged or rethrown, so the caller cannot tell
            ' which row failed.
            Return False
        End Try

        ' Reached only when every row was appended without an exception.
        Return True

    End Function

#End Region

End Module
