' Builds the default configuration sheet for one controller model by appending rows to the first
' table of frmMain.FileSavingDataSet, and reports success as a Boolean. Each row has four strings:
' a top-level section, a group within it, a parameter label and a default value. The first two
' strings are filled only where a new section or group starts. The ProductProperties switches
' RS485Support, RTC, MainsSensing, CTLoad and GoverningMode choose between named rows and rows
' labelled Reserved, so the layout follows the product's features. The table must already exist
' with at least four columns, and it is not cleared here, so rows are added after whatever it
' already holds.
Imports System.IO.Ports
Imports System.Xml
Imports System.IO

Partial Module M_GC1031__R5

    '----------------------------------	

    '==================================================================================
    '  The following function will Create Structure of Writing Excel File and is common
    '   to both WRITE to Controller and WRITE to XML 
    '==================================================================================
    Public Function InitXmlDataTable_GC1031_R5() As Boolean
        ' Every step below works on Tables(0) of the shared data set. Any exception, such as no
        ' table at index 0, fewer than four columns or a naming clash, goes to the Catch and
        ' becomes a False result instead of propagating. Rows added before the failure stay in the
        ' table, so a False result can leave a partly filled sheet behind.
        Try
            ' The table takes the product's file name. Table names must be unique within a
            ' DataSet, so if another table in the same set already has this name, the assignment
            ' throws and the function returns False before any row is added.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' Opens the Module section and its General group. Rows.Add takes the four strings as a
            ' parameter array and fills the columns in order, so the table's column order decides
            ' where each string lands. Columns beyond the fourth get their default value, and a
            ' table with fewer than four columns throws.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Power On Mode", "Stop")
            ' A row with empty first and second strings continues the section and group set by the
            ' nearest earlier row that named them. This row therefore belongs to Module / General,
            ' because the row above set both and nothing has changed them since.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language", "English")
            ' A new group inside the same section leaves the first string empty and names only the
            ' group. The contrast is stored as the text 50, not as a number; every value in this
            ' sheet is written as a string.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' Picks the Communication rows by RS485Support. Equals(0) compares against a boxed
            ' Integer zero, and for the built-in numeric types Equals(Object) also requires the
            ' same type. So only an Integer zero selects the Reserved rows; any other value,
            ' including a zero of another numeric type, selects the named rows.
            If (frmMain.ProductProperties.RS485Support.Equals(0)) Then
                ' Without RS485 support the group still gets four rows with the same defaults as
                ' the named branch (None, 2, 9600, None), only relabelled Reserved. Every row
                ' after this block therefore sits at the same position whatever the switch says.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                ' With RS485 support the same four rows carry their real labels. If either side
                ' changes, keep the count and order of both branches matched, or every later row
                ' shifts for one kind of product only.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If

            ' RTC selects the Auto Exercise groups. Both branches write twelve rows in the same
            ' order, five under Auto Exercise and then seven under Auto Exercise1, with matching
            ' default values; only the labels differ.
            If (frmMain.ProductProperties.RTC.Equals(0)) Then
                ' The Reserved rows keep the defaults the named rows would hold. For example, the
                ' cycle still reads 20 min run and the start time 1200, so a sheet for a product
                ' without RTC holds the same values in those slots.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "20 min run")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Weekly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")

                ' The second group starts with one switch row and then repeats a month, day and
                ' start-time triple twice. The blank line only separates the two triples, which
                ' both sit under Auto Exercise1.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise1", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
            Else
                ' These labels match the Reserved rows above one for one: Exercise Option takes
                ' the first slot, Standard Cycle the second, and so on down to Start Time in the
                ' fifth.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Exercise Option", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Standard Cycle", "20 min run")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Occurance", "Weekly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Day", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")

                ' Auto Exercise1 gets one switch row followed by the Event 1 and Event 2 triples.
                ' Each triple is month, day and start time, defaulting to January, 1 and 1200.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise1", "45 min Burn Off", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Month", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Day", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Start Time", "1200")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Month", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Day", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Start Time", "1200")
            End If


            ' Inputs section: five digital inputs, A to E, each a fixed block of five rows
            ' (Source, Polarity, Action, Activation, Activation Delay). The group name is set only
            ' on the Source row, so the block boundaries depend on that row staying first.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' Input B repeats the five-row block and defaults of input A. Five inputs of five rows
            ' give 25 rows for the digital inputs.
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

            ' Analog Input 1 opens with a sensor selection, repeats the five common input rows,
            ' then adds an open-circuit alarm switch and a ten-point table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' Ten R/T pairs follow, always interleaved as R then T with the same index; for
            ' example R1 = 35 pairs with T1 = 125. The R defaults rise from 35 to 1000 while the T
            ' defaults fall from 125 to 25, and code that walks this group row by row meets the
            ' pairs in that order.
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

            ' Pairs 6 to 10 continue the same group. The blank line is only visual; no new group
            ' or section starts here.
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


            ' Analog Input 2 starts with its own sensor selection and the five common rows. It
            ' then passes to a separate Fuel Level Monitoring group that holds its thresholds and
            ' its ten-point table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' Fuel thresholds are percentages stored as text: shutdown defaults to 10 and
            ' notification to 15. The theft threshold is a rate per hour and is separate from the
            ' tank capacity row, even though both default to 50.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' Ten R/L pairs, with R first each time. The L defaults run 0, 10, 20 up to 80 and
            ' then jump to 100 at L10, while the R defaults rise from 14 to 184.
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


            ' Analog Input 3 defaults its sensor selection to Not Used but still writes the full
            ' LOP Sensor group, so row positions do not depend on whether the input is in use.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            ' Both LOP thresholds are in bar by label. The warning default (15) sits above the
            ' shutdown default (10), and each threshold follows its own enable row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' This row's default value is an empty string, so readers of the sheet see a blank
            ' rather than Enable or Disable for it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' Ten R/V pairs: V steps from 0 to 5 over R1 to R6 (10/0, 30/1, 48/2, 64/3, 80/4,
            ' 96/5), and R7 to R10 repeat 96 with V 5, so the last five points share one value.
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

            ' Analog Input 4 keeps all its settings in its own group instead of a separate sensor
            ' group. It uses generic Shutdown and Warning labels and an I/O point table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 4", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            ' The warning row defaults to None rather than Enable or Disable, and its threshold
            ' (20) sits above the shutdown threshold (10).
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            ' Ten I/O pairs with the same number sequence as the LOP table above: 10/0, 30/1,
            ' 48/2, 64/3, 80/4, then 96/5 for points 6 to 10.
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

            ' Outputs section: six digital outputs, A to F, each only two rows (Source, then
            ' Polarity), all defaulting to Disable and Active High. Six outputs of two rows give
            ' 12 rows.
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

            ' Timers section, Cranking group: all four values are in seconds by label and default
            ' to 5.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            ' General timers. The two MainsSensing tests below each swap one label for Reserved
            ' but keep the row's value and place: 2 between Safety Monitoring and Alternator
            ' Detect, and 5 between Warm-Up and Engine Cooling.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")

            ' Uses the same Equals(0) test as the other switches. Zero writes Reserved with the
            ' default 2; anything else writes the Mains Detect Delay label with the same 2.
            If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            ' The switch is tested a second time here. With MainsSensing at zero, this group
            ' carries two Reserved rows, holding 2 and 5.
            If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If
            ' In this group, Safety Monitoring defaults to 10, Mains Detect to 2 and Alternator
            ' Detect to 3. Power Save defaults to 30; Deep Sleep, Sounder and Auto Exit to 60;
            ' every other delay to 5.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")

            ' Generator section: alternator settings first, then voltage and frequency monitoring,
            ' where each limit is an enable row followed by its threshold.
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
            ' Each under or over limit uses two row pairs, enable then threshold, one pair for
            ' shutdown and one for warning. The warning thresholds default to the shutdown numbers
            ' (180 and 260 volts), with warnings set to No.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")
            ' Frequency rows follow the voltage pattern: shutdown enable Yes, warning enable No,
            ' and shared thresholds of 45 Hz under and 55 Hz over.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")
            ' CTLoad selects the Current and Load Monitoring rows. Either way it writes fourteen
            ' rows (five for current, nine for load) with the same values in the same order; only
            ' the labels change.
            If (frmMain.ProductProperties.CTLoad.Equals(0)) Then
                ' Even the Reserved rows keep text values such as Shutdown and On Alt Output
                ' Cable, so a Reserved row cannot be told from a named one by its value alone.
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
                ' Worked example: with CTLoad nonzero, the CT ratio row holds 200 and the overload
                ' threshold 110 (per cent by label). With CTLoad zero, the same numbers sit at the
                ' same positions under Reserved labels.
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
            ' Both branches write sixteen rows: four for configuration and three for each of the
            ' four voltage and frequency blocks; the first names them Reserved.
            If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then
                ' Even with MainsSensing at zero, the section name Mains is written, so the
                ' section exists in every sheet. Only the third-column labels become Reserved.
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
                ' Each named mains monitoring group is an enable row followed by a trip value and
                ' a return value. For example, under voltage trips at 150 and returns at 180 volts
                ' by default.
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
            ' Engine section, Crank Disconnect group: the LOP sensor, LLOP switch, alternator
            ' frequency and engine speed criteria each have their own rows. Their defaults are 4
            ' bar, 4 seconds of transient time, 20 Hz and 600 RPM.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            ' Speed Monitoring defaults the sense source to Alternator frequency. The Flywheel
            ' Teeth count (110) is written whatever the source.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            ' Over-speed has a threshold and a delay but no enable row, unlike Under-speed. The
            ' gross over-speed limit is stored as a percentage, defaulting to 100.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            ' Battery Monitoring uses an action, threshold and delay triple for each side:
            ' Warning, 9 V and 30 s for low voltage, and Warning, 18 V and 30 s for high voltage.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            ' Maintenance section, Filter group: an alarm action of Notification and a due point
            ' of 100 engine hours.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")

            ' RTC is read again for the calendar due date; without it, the three rows become
            ' Reserved. Both branches write three rows with empty values, so the date rows carry
            ' no default at all.
            If (frmMain.ProductProperties.RTC.Equals(0)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If

            ' GoverningMode selects the Rotary Actuator section, and here the two branches do not
            ' mirror each other. The zero branch writes 30 rows, including an Engine EGov
            ' Configuration group and two Dummy rows. The other branch writes 28 rows, with a
            ' longer Engine Start Strategy group and no Engine EGov group. The Delimiter row and
            ' every row after it therefore sit at different positions depending on this switch.
            If (frmMain.ProductProperties.GoverningMode.Equals(0)) Then
                ' In the zero branch, the first three values (PID, 4, Clockwise) match the named
                ' General rows of the other branch. Engine Start Strategy begins with the same
                ' sequence there: 50, Isochronous, Enable, 1600, 1600, 60.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
                ' Gen EGov Config holds ten Reserved rows: Isochronous, 0, 1500, 25, 100, 50, 100,
                ' 1, 100, 100. These are the same values as the named group in the other branch,
                ' including its one CTLoad-dependent row.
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
                ' Engine EGov Configuration repeats the last eight Gen EGov values, from 1500
                ' through 100, under its own group. This group exists only in the zero branch.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                ' The Start / Stop Device Config group ends the zero branch with one Reserved row
                ' and two Dummy rows, with the defaults 100, 0 and 0.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dummy1", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dummy2", "0")

            Else
                ' In the named branch, the General group holds the actuator application, speed and
                ' direction toward stop, with the same three defaults as the Reserved rows.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PID On time", "60")
                ' The no-load block adds an enable row, three gains (150, 100, 0), a high and low
                ' current hysteresis pair (6 and 3 amps by label) and the cold sweep enable and
                ' angle. These eight rows have no Reserved counterpart.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "No Load PID Gains", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "No Load Proportional Gain", "150")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "No Load Integral Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "No Load Derivative Gain", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "NL Hys High Current (Amp)", "6")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "NL Hys Low Current (Amp)", "3")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Cold Sweep Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Cold Sweep Angle (Deg)", "70")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
                ' CTLoad is tested inside this branch too. The droop row gets its label only when
                ' CTLoad is nonzero, and it defaults to 0 either way, so the group keeps ten rows.
                If (frmMain.ProductProperties.CTLoad.Equals(0)) Then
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
                ' This branch closes the actuator section with a single Running Steps row, where
                ' the zero branch writes three rows in this group.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")

            End If

            ' A marker row whose value is the text |END|, placed after every settings row and
            ' before the Strings section. It names no section or group of its own, so under the
            ' sparse layout it falls into the last group written above, and that group depends on
            ' GoverningMode.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")
            ' Strings section: nine auxiliary input names, A to I, each defaulting to Auxiliary
            ' Input plus its letter, followed by the profile name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")
            ' The last row of the sheet; the profile name defaults to Profile 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

        Catch ex As Exception
            ' Any exception stops the build at the failing row and reports False. The exception
            ' itself is discarded, so callers learn only that something failed, not what failed.
            Return False
        End Try

        ' Reached only when every Rows.Add above succeeded. The table then holds the complete
        ' sheet for the current ProductProperties, added after any rows it held before.
        Return True
    End Function


    '-------------------------------------------------		

End Module
