' Fills the first table of frmMain's FileSavingDataSet with the default configuration for one
' product. The table is first renamed after the product's file name, then rows are appended in a
' fixed order, each holding four strings that read as section, group, setting name and default
' value. Five flags on frmMain.ProductProperties (RS485Support, RTC, MainsSensing, CTLoad and
' GoverningMode) decide at several points whether rows get real setting names or the name
' 'Reserved'. The function returns True when every row was added. It returns False as soon as any
' step throws, and the rows added up to that point stay in the table. It works only on shared
' state held by frmMain, so that form's data set must already hold a first table with at least
' four columns before the call.
Partial Module M_GC1031__R3

    ''' <summary>
    ''' Rows are only appended and nothing in the table is removed first, so calling this twice on
    ''' the same table leaves two copies of the defaults, one after the other. The order of the rows
    ''' is part of the result. Each setting lands at an index that depends only on which product
    ''' flags are set. A section or group is marked by a non-empty first or second column on its
    ''' first row only, and the rows after it leave those columns empty.
    ''' </summary>
    Public Function InitXmlDataTable_GC1031_R3() As Boolean
        ' Every step sits inside this Try, so a missing first table, a table with fewer than four
        ' columns, or a rejected table name all end in a False result rather than an exception for
        ' the caller. DataRowCollection.Add throws when it is given more values than the table has
        ' columns.
        Try

            ' The rename happens before any row is added. If the DataSet rejects the name, for
            ' instance because another table in the set already uses it, the function returns
            ' False and the table is left untouched. When a DataSet is written as XML, this table
            ' name becomes the element name of each row.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' The opening nine rows all have an empty first column, so this group has no section
            ' label of its own. Every value is stored as text, numbers included, as in the '50' on
            ' the contrast row below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language", "English")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Day light saving", "Disable")
            ' The Display Contrast row is the only row in the opening group with a second-column
            ' label. The rows before and after it have both label columns empty.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' When RS485Support equals NO, the four communication rows keep their default values
            ' (None, 2, 9600, None) but are named 'Reserved'. Otherwise they get their real names.
            ' Both branches add exactly four rows with the same values in the same order, so every
            ' row after this block lands at the same index for both kinds of product.
            If frmMain.ProductProperties.RS485Support.Equals(Enums.T_Value.NO) = True Then

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")

            Else

                ' These are the same four rows in the same order as the Reserved branch:
                ' communication mode, slave ID, baud rate and parity, each with the same default
                ' value.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")

            End If

            ' Without RTC support the thirteen Auto Exercise rows are added under the name
            ' 'Reserved'; with it they get their real names. Both branches add thirteen rows with
            ' identical values in the same order, so the rows that follow keep their positions.
            ' The 'Auto Exercise' group label appears twice in each branch, on the first row and
            ' on the seventh, which splits the block into six rows followed by seven.
            If frmMain.ProductProperties.RTC.Equals(Enums.T_Value.NO) = True Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "20 min run")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Weekly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
            Else
                ' The named rows describe one standard exercise schedule (option, cycle,
                ' occurrence, day, start time and ECO cise), then two dated events. Each dated
                ' event has a month, a day and a start time, and every start time in both branches
                ' defaults to 1200.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Exercise Option", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Standard Cycle", "20 min run")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Occurance", "Weekly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Day", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECO cise", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "45 min Burn Off", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Month", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Day", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Month", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Day", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Start Time", "1200")
            End If

            ' The 'Inputs' section starts here, and only this first row carries the section name.
            ' Digital inputs A to E each add the same five rows in the same order (Source,
            ' Polarity, Action, Activation, Activation Delay) with identical defaults. That makes
            ' 25 rows, with a group label only on each input's Source row.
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

            ' Analog Input 1 puts a 'Sensor selection' row in front of the five activation rows
            ' that the digital inputs use. It then adds an open-circuit alarm row and a ten-point
            ' table. Its group label sits on the Sensor selection row, not on Source.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' The ten points are stored as alternating rows, R first and then T with the same
            ' number, so R1 = 35 pairs with T1 = 125 and R10 = 1000 pairs with T10 = 25. Across
            ' the ten pairs the R values rise (35, 50, 70 … 1000) while the T values fall (125,
            ' 110, 100 … 25).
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

            ' Analog Input 2 uses the same six leading rows as Analog Input 1. It then switches to
            ' the 'Fuel Level Monitoring' group for its threshold, tank capacity, theft alarm and
            ' open-circuit rows, and follows them with its own ten-point table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The shutdown threshold (10 %) sits below the notification threshold (15 %). Both are
            ' stored as plain numbers without the percent sign.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' Here the pairs are R and L, with R first again: R1 = 14 goes with L1 = 0, up to R10
            ' = 184 with L10 = 100. Both the R values and the L values rise with the index.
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

            ' Analog Input 3 starts with 'Sensor Selection' set to Not Used, then repeats the same
            ' five activation rows. It then moves to the 'LOP Sensor' group, where the shutdown
            ' threshold (10) is lower than the warning threshold (15).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' The R/V pairs follow, R first. The first six pairs are all different, from R1 = 10
            ' with V1 = 0 up to R6 = 96 with V6 = 5. Pairs seven to ten repeat R = 96 and V = 5,
            ' so the table still has ten points but its last five are equal.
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
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")

            ' Analog Input 4 has the longest fixed block before its table: sensor selection, the
            ' five activation rows, and then its shutdown, warning and open-circuit rows. All of
            ' these stay under the same group label given on the first row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 4", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O7", "5")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O10", "5")

            ' The 'Outputs' section has six digital outputs, A to F. Each takes exactly two rows,
            ' Source and then Polarity, so the section adds twelve rows and each output's Source
            ' row comes two rows after the previous one.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            ' The 'Timers' section has four Cranking rows and then a 'General' group. That group's
            ' list is fixed except for two rows whose names depend on MainsSensing.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' When MainsSensing equals NO, the mains detect row is still added, renamed 'Reserved'
            ' with the same value 2, so the rows after it keep their positions.
            If frmMain.ProductProperties.MainsSensing.Equals(Enums.T_Value.NO) = True Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            ' The same rule applies to the return-to-mains row: both branches add one row with
            ' value 5.
            If frmMain.ProductProperties.MainsSensing.Equals(Enums.T_Value.NO) = True Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")

            ' The 'Generator' section begins with ten alternator rows. The nominal voltage of 230
            ' lies above the minimum healthy voltage of 200, and both lie between the voltage
            ' thresholds that follow (UV 180 and OV 260).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Nominal Voltage (volt)", "230")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Nominal Frequency (Hz)", "50")

            ' Voltage monitoring and frequency monitoring each use eight rows in the same pattern:
            ' shutdown enable, shutdown threshold, warning enable and warning threshold, first for
            ' the under limit and then for the over limit. By default each warning threshold
            ' equals the matching shutdown threshold (180 and 260 volts, 45 and 55 Hz), and every
            ' warning is set to 'No'.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' CTLoad decides between real and 'Reserved' names for fourteen rows: five under
            ' 'Current monitoring' and nine under 'Load Monitoring'. Both branches add the same
            ' values in the same order (200, Shutdown, 120, 10, On Alt Output Cable, 40, …), so
            ' the section after this block starts at the same index either way.
            If frmMain.ProductProperties.CTLoad.Equals(Enums.T_Value.NO) = True Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Reserved", "40")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")
            End If

            ' The whole 'Mains' section depends on MainsSensing. Both branches add sixteen rows
            ' with the same section and group labels, so the 'Engine' section after them starts at
            ' the same index for every product.
            If frmMain.ProductProperties.MainsSensing.Equals(Enums.T_Value.NO) = True Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "150")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "180")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "250")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "280")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "20")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "65")


            Else
                ' In the under-voltage and under-frequency groups the trip value is below the
                ' return value (150 and 180 V, 20 and 30 Hz). In the over-voltage and
                ' over-frequency groups the trip value is above the return value (280 and 250 V,
                ' 65 and 60 Hz).
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")

            End If

            ' The 'Engine' section is the same for every product: nine crank disconnect rows,
            ' seven speed monitoring rows and six battery rows. The crank disconnect speed (600
            ' RPM) is below the under-speed threshold (700 RPM), which in turn is below the
            ' over-speed threshold (1600 RPM).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' The battery defaults set the low voltage to 9 and the high voltage to 18. Each has
            ' the action 'Warning' and a delay of 30 seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            ' The 'Maintenance' section has a single 'Filter' group: two fixed rows, then three
            ' date rows whose names depend on RTC.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' Both branches add three rows with the same values, so only the row names change with
            ' RTC support, and the governor block starts at the same index either way.
            If frmMain.ProductProperties.RTC.Equals(Enums.T_Value.NO) = True Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If

            ' GoverningMode decides the last settings block before the delimiter. With NO it adds
            ' 28 'Reserved' rows, including an 'Engine EGov Configuration' group of eight.
            ' Otherwise it adds 20 named rows and has no such group. The delimiter row below
            ' therefore sits at a different index in the two cases.
            If frmMain.ProductProperties.GoverningMode.Equals(Enums.T_Value.NO) = True Then

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
                ' The 'Gen EGov Config' group has ten rows in both branches, with the same values
                ' in the same order (Isochronous, 0, 1500, 25, 100, 50, 100, 1, 100, 100).
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Reserved", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                ' This eight-row group exists only in the Reserved branch. Its values repeat those
                ' of the Gen EGov group above, starting from 1500.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                ' 'Start / Stop Device Config' closes the governor block in both branches with one
                ' row valued 100.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
            Else
                ' The first ten rows of the named branch carry the same values as the first ten
                ' rows of the Reserved branch: the General group, the Engine Start Strategy group
                ' and the first Gen EGov Config row.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PID On time", "60")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
                ' Only one row of the governor block depends on CTLoad. Both choices add one row
                ' with value 0, so the rows after it keep their positions.
                If frmMain.ProductProperties.CTLoad.Equals(Enums.T_Value.NO) = True Then
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Droop %", "0")
                End If

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Target Speed", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If

            ' The row with value '|END|' comes after every product-dependent settings block and
            ' before the 'Strings' section. It splits the table into settings rows above and label
            ' strings below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            ' The 'Strings' section is the same for every product. It holds nine auxiliary input
            ' labels, A to I, each defaulting to 'Auxiliary Input' followed by the same letter,
            ' and then a profile name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")
            ' The profile name is the last row the function adds, so for every product the table
            ' ends with this row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

        Catch ex As Exception
            ' An exception from the rename or from any Rows.Add ends the function here with False.
            ' Rows already added are not removed, and no exception reaches the caller, so False is
            ' the only sign of the failure.
            Return False
        End Try

        ' This line is reached only when the rename and every Rows.Add call completed without an
        ' exception.
        Return True

    End Function

End Module
