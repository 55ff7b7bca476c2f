Imports System
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Drawing
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Threading
Imports System.Drawing.Imaging
Imports System.Security.Cryptography
Imports System.Data.OleDb
Partial Module M_SGC120_R2

    ''' <summary>
    ''' Fills the first table of frmMain.DataSet_string with one row per setting: section, group,
    ''' setting name and default value, all as text. Returns True once every row is added and False
    ''' if any step throws. Rows added before a failure stay in the table, so a False result can
    ''' leave it partly filled. Rows are only ever appended, so calling this on a table that already
    ''' holds rows puts a second copy after them.
    ''' </summary>
    Function InitialiseDataTable_SGC120_R2() As Boolean
        ' Every statement below, the table rename included, runs inside this Try. Indexing
        ' Tables(0) throws when the data set holds no table. Each Rows.Add throws when it is given
        ' more values than the table has columns, or a value that a column cannot hold. Any such
        ' throw stops the run at that row and skips all later rows. The first table therefore
        ' needs at least four columns that can take strings before this is called.
        Try
            ' Only these two device names rename the table. For any other name the table keeps its
            ' current name and the rows below are still added.
            If frmMain.ProductProperties.DeviceName = "SGC120 (R2.0)" Then
                ' Only TableName changes here. The columns and any rows already present stay as
                ' they are. The rename comes before any row is added, so a failure further down
                ' still leaves the new name on the table.
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_SGC120_R2"
            ElseIf frmMain.ProductProperties.DeviceName = "SGC121 (R2.0)" Then
                ' Nothing below reads DeviceName again. An SGC121 therefore gets the same rows, in
                ' the same order, as an SGC120, and differs only in the table name set here.
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_SGC121_R2"
            End If
            'INITIALIZING PARAMETER SET
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' Section and group are written only on the first row of each. Every later row in the
            ' same group leaves both empty, so the headings are implied by position.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            ' On an empty table the Module section fills zero-based rows 0 to 7: six General rows,
            ' then the two Display rows. Every position quoted further down assumes the table
            ' started empty and counts from this first row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            ' The General group ends here. The next row names a new group, Display, in its second
            ' cell while leaving the section cell empty, so the Module section continues.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")
            ' Numeric defaults are stored as text, so they are not formatted through the machine's
            ' culture.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            ' This switch has a partner row in the Timers section, Power Save Mode Delay (sec),
            ' with a default of 30. Deep Sleep Mode above likewise pairs with Deep Sleep Mode
            ' Delay (sec), with a default of 60. The two members of each pair sit far apart in the
            ' table.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' A zero RS485Support means no port, and the Reserved rows stand in for the four
            ' communication settings one for one, with the same defaults. Both branches add four
            ' rows, so every row after this block keeps its position. The same rule holds for
            ' every hardware check below: the supported and Reserved branches always add the same
            ' number of rows with the same values.
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                ' On an empty table these four rows are rows 8 to 11 in either branch. All four
                ' carry the same name, "Reserved", so a lookup by setting name cannot tell them
                ' apart. Only their position does.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                ' The slave ID and baud rate are whole numbers held as the text "2" and "9600".
                ' Any code that reads them back has to parse them itself.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If

            ' A zero RTC replaces both exercise schedules with twelve Reserved rows carrying the
            ' same defaults. That matches the twelve rows of the other branch.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                ' On an empty table both schedules together fill rows 12 to 23. The Reserved
                ' values follow the same six-row order as each schedule in the other branch:
                ' enable, occurrence, start day, start time, on duration and load transfer.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                ' The group name is repeated here so the layout matches the Exercise 2 heading in
                ' the other branch.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")

            Else
                ' There are two schedules of six settings each. Exercise 2 starts with the same
                ' defaults as Exercise 1.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 1 Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Occurrence", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Start Day", "Monday")
                ' The start time is stored as the four characters "1200" with no separator. The
                ' row holds no rule for splitting it into hours and minutes.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 On Duration", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Load Transfer Enable", "Enable")
                ' This row names its group again as "Auto Exercise". The same group heading
                ' therefore appears twice in a row within this section, so a reader that keys
                ' groups by their text finds two headings that match.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 2 Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Occurrence", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Start Day", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 On Duration", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Load Transfer Enable", "Enable")

            End If

            ' Inputs A to E take six rows each, in a fixed order: source, name, polarity, action,
            ' activation and delay. All of them start as Not Used with a 1 second delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            ' On an empty table the Inputs section starts at row 24. Inputs A to E fill rows 24 to
            ' 53, six rows each, so input n (A = 0) starts at 24 + 6n. For example, the Source row
            ' for input C is at 24 + 2 × 6 = 36, and its Activation Delay row is at 41.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")
            ' Only the first row of each input fills the group cell. The section cell stays empty
            ' after the opening Inputs row, so all of inputs B to E inherit Inputs.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Digital Input B Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Activation Delay (Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Digital Input C Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Activation Delay (Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Digital Input D Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Activation Delay (Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Digital Input E Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation Delay (Sec)", "1")
            ' Analog Input 1 covers 28 rows on an empty table, rows 54 to 81. It is made of one
            ' selection row, input G's six rows, a fault-action row under a new group, and twenty
            ' curve rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Engine Temp Sensor Selection", "Engine temperature Sensor")
            ' Input G keeps the six-row order used by inputs A to E, with the same defaults. Only
            ' its letter and its Name text differ.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")
            ' This row names a new group. The twenty R/T rows after it therefore fall under Engine
            ' Coolant Temp Sensor, not under Analog Input 1.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Coolant Temp Sensor", "Engine Coolant Temp Circuit Fault Action", "None")
            ' Ten R/T points follow, two rows per point, with R rising while T falls. They run
            ' from 35 → 125 at point 1 to 1000 → 25 at point 10.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R1", "35")
            ' Each point is an R row followed directly by its T row. On an empty table point n's R
            ' row is at 62 + 2(n − 1), with T one row later. For point 4 that gives row 68 (93)
            ' and row 69 (90).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T1", "125")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R2", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T2", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R3", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T3", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R4", "93")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T4", "90")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R5", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T5", "85")
            ' Between points, R rises by 15, 20, 23, 27, 100, 238, 242, 150 and 150, while T falls
            ' by 15, 10, 10, 5, 20, 20, 10, 5 and 5. The spacing is uneven on both axes.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R6", "220")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T6", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R7", "458")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T7", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R8", "700")

            ' The blank line above only splits the source text. T8 is still the row directly after
            ' R8.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T8", "35")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R9", "850")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T9", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T10", "25")
            ' Analog Input 2 covers 36 rows on an empty table, rows 82 to 117. It is made of this
            ' selection row, input H's six rows, nine Fuel Level Monitoring rows and twenty curve
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Fuel Sensor Selection", "Fuel Level sensor")
            ' Analog Input 2 carries the six rows for digital input H.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Source", "Not Used")
            ' Input H uses the same six-row order and defaults as the other digital inputs. Only
            ' the letter in each name changes.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")
            ' The notification threshold (15 %) sits above the shutdown threshold (10 %). A
            ' falling level therefore reaches the notification value first.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            ' From here down to the fuel sensor reference, no row names a new group. The capacity,
            ' theft and open-circuit rows therefore stay under Fuel Level Monitoring, along with
            ' the curve that follows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' Ten R/L points follow, two rows per point, with both values rising, from 14 → 0 to
            ' 184 → 100.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R1", "14")
            ' On an empty table point n's R row is at 98 + 2(n − 1), with L one row later. L rises
            ' by exactly 10 at every point, while R steps unevenly: 8, 15, 37, 36, 29, 20, 12, 3
            ' and 10.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R2", "22")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L2", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R3", "37")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L3", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R4", "74")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L4", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R5", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L5", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R6", "139")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L6", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R7", "159")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L7", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R8", "171")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L8", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R9", "174")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L9", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R10", "184")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L10", "100")

            ' Analog Input 3 covers 28 rows on an empty table, rows 118 to 145. It is made of the
            ' selection row, input F's six rows, one fault-action row under a new group and twenty
            ' curve rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "LOP Resistive Sensor Selection", "Not Used")
            ' Analog Input 3 carries digital input F. F sits here rather than after E in the block
            ' above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Source", "Not Used")
            ' Input F's defaults match every other digital input. Because of its place in the
            ' table, though, its Source row lands at row 119 and not straight after input E.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")
            ' The group text "Lube Oil Pressure" is used again later in the Engine section, for
            ' the LOP shutdown and warning rows. A group name is therefore not unique across the
            ' table, and the section cell is what tells the two apart.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Circuit Fault Action", "None")
            ' R rises from 10 to 96 and V from 0 to 5 over points 1 to 6. Points 7 to 10 repeat 96
            ' → 5, so the default curve has six distinct points.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R1", "10")
            ' On an empty table point n's R row is at 126 + 2(n − 1), with V one row later. Over
            ' the first six points R steps by 20, 18, 16, 16 and 16, while V rises by exactly 1
            ' each time.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V6", "5")
            ' On an empty table the four repeated points fill rows 138 to 145, which are the last
            ' eight rows of Analog Input 3.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V10", "5")

            ' Analog Input 4 covers 32 rows on an empty table, rows 146 to 177. It is made of the
            ' selection row, input I's six rows, five threshold and alarm rows, and twenty curve
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 4", "LOP Current Sensor Selection", "Not Used")
            ' Analog Input 4 carries digital input I. The shutdown, warning and open-circuit rows
            ' that follow also belong to this group, because their group cell is empty.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay (Sec)", "1")
            ' These names, Shutdown and Warning, do not name a sensor. Only their place after
            ' input I, under the Analog Input 4 group, ties them to that input. The warning value
            ' of 20 is above the shutdown value of 10, the same ordering as the fuel pair.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            ' This is the same default curve as the resistive LOP table, using I/O names: 10 → 0
            ' up to 96 → 5, with points 7 to 10 equal to point 6.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O6", "5")
            ' On an empty table points 7 to 10 here fill rows 170 to 177, the last rows of the
            ' Inputs section.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O10", "5")
            ' Outputs A to F take two rows each, source then polarity. All start as Disable and
            ' Active High.
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Output A Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output A Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Output B Source", "Disable")
            ' Outputs B to F repeat output A's pair exactly. The group cell changes on each Source
            ' row, and the Polarity row under it leaves the group cell empty.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output B Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Output C Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output C Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Output D Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output D Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Output E Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output E Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Output F Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output F Polarity", "Active High")

            ' Every timer in this section is in seconds, as the setting names state.
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' Crank hold and crank rest both default to 5 seconds, as do the manual and auto start
            ' delays that follow.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            ' The group text "General" is also used in the Module section and in the Rotary
            ' Actuator section. Only the section cell above it tells these groups apart.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' With no mains sensing the row is still added, labelled Reserved, with the same
            ' default of 2. The Alternator Detect Delay after it therefore keeps its position.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' On an empty table this is row 195 in either branch. The Reserved label keeps the
                ' value 2, so the value column reads the same with or without mains sensing.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If
            ' This row stays at position 196 only because the mains check above always adds
            ' exactly one row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")

            ' This is the same placeholder rule as above, so the Engine Cooling Time row keeps its
            ' position.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' On an empty table this is row 198 in either branch. Like the earlier mains
                ' placeholder, it carries the same default of 5 as the named row.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If

            ' On an empty table the rows from here to the end of Timers are 199 to 207. They come
            ' after both mains checks, so no flag moves them.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' The power save delay of 30 seconds is half the deep sleep delay of 60 seconds, and
            ' the deep sleep delay equals the sounder and auto-exit times.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")
            ' On an empty table the Generator section runs from row 208 to row 231 with no
            ' hardware check. The current and load block that follows continues it.
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' With 4 poles at 50 Hz, 120 × 50 / 4 = 1500 RPM, which is the Gen Target Speed
            ' default further down. The crank-disconnect pair of 20 Hz and 600 RPM follows the
            ' same ratio: 120 × 20 / 4 = 600.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            ' The genset defaults to "1 Phase", while the mains block further down defaults its
            ' own AC system to "3 Phase". The two are separate rows with separate defaults.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset AC System", "1 Phase")
            ' The minimum healthy voltage of 200 lies inside the shutdown window set further down.
            ' It is 20 above the 180 V under-voltage threshold and 60 below the 260 V over-voltage
            ' threshold.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Phase Reversal Detection", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            ' The warning thresholds equal the shutdown thresholds, 180 V for under voltage and
            ' 260 V for over voltage. Warnings start disabled and shutdowns enabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Yes")
            ' On an empty table the under-voltage rows are 216 to 219 and the over-voltage rows
            ' are 220 to 223. These enables use Yes and No, while most other switches in the table
            ' use Enable and Disable.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold (volt)", "260")
            ' The frequency limits of 45 and 55 Hz sit 5 Hz either side of the 50 Hz minimum
            ' healthy frequency.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Yes")
            ' On an empty table the frequency rows are 224 to 231. Each enable again reads Yes or
            ' No, and each threshold row follows its own enable.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "55")
            ' A zero CTLoad gives thirteen Reserved rows: six under Current monitoring and seven
            ' under Load Monitoring, with the same defaults as the other branch. The two group
            ' headings are kept so the grouping matches.
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                ' On an empty table these thirteen rows are 232 to 244 in either branch. The
                ' Generator section therefore ends at row 244.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                ' "0.1" is kept as text, so the decimal point stays a point whatever the culture.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0.1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")
                ' The Load Monitoring placeholders keep the rating of 40 first, then the over-load
                ' action, threshold and delay, then the unbalanced action, threshold and delay.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Reserved", "40")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "110")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
            Else
                ' A CT ratio of 200 sits alongside an over-current threshold of 120 Amp with a
                ' delay of 10 seconds. The threshold is stored as its own row, not derived from
                ' the ratio.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                ' With the 40 kW rating, a 110 % threshold puts the over-load point at 44 kW.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
                ' The unbalanced-load threshold and delay both default to 10. The action is
                ' Shutdown, the same as for over-current and over-load.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            End If
            ' A zero MainsSensing gives seventeen Reserved rows under the same five group
            ' headings, with the same values as the mains settings in the other branch.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' On an empty table the Mains section fills rows 245 to 261, seventeen rows in
                ' either branch. The section cell "Mains" is written on this first row in both.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "180")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "250")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "280")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "65")

            Else
                ' Mains monitoring itself starts disabled, even though each of the four threshold
                ' groups below starts with its own enable set to Enable.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Partial Healthy Phase", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Under Voltage Monitoring Enable", "Enable")
                ' The under-voltage return of 180 is 30 V above the trip of 150.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Over Voltage Monitoring Enable", "Enable")
                ' The over-voltage return of 250 is 30 V below the trip of 280, the mirror of the
                ' under-voltage pair.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Under Frequency Monitoring Enable", "Enable")
                ' The under-frequency return of 30 Hz is 10 Hz above the trip of 20 Hz.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Over Frequency Monitoring Enable", "Enable")
                ' The over-frequency return of 60 Hz is 5 Hz below the trip of 65 Hz.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If

            ' The Engine section begins here. Its rows do not depend on any hardware flag.
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            ' The disconnect pressure of 4 bar and the LLOP transient time of 4 seconds share the
            ' number 4, but they are separate rows with different units.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' These two defaults agree through the pole count: 20 Hz on a 4-pole alternator is 600
            ' RPM.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            ' The charging-alternator threshold is stored as "1" with no unit in its name. The
            ' Charging Alt Monitoring group below gives its fail threshold in volts.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' The default speed source is the alternator frequency. The teeth count and the
            ' W-point frequency both default to 110 and are stored as two independent rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-point Frequency", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' The under-speed threshold of 700 RPM lies 800 RPM below the 1500 RPM target speed.
            ' The over-speed threshold of 1600 RPM lies 100 RPM above it. Both share a 3 second
            ' delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            ' The over-speed threshold (1600 RPM) is 100 RPM above the 1500 RPM target speed, and
            ' the under-speed threshold is 700 RPM.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            ' The low and high battery thresholds of 9 and 18 volts bracket a 9 V window. Both
            ' alarms default to Warning with a 30 second delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            ' A failed charging alternator defaults to Shutdown, unlike the battery alarms above.
            ' Its threshold is 10 volts and its delay 30 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")
            ' A preheat time of 0 seconds goes with the coolant-temperature limit starting
            ' disabled, while its limit value is already set to 60 degC.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Coolant Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Coolant Temperature Limit (degC)", "60")
            ' On an empty table the Engine Control Unit group spans rows 294 to 319: eleven setup
            ' rows followed by fifteen fault rows. The engine type starts as None.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Control Unit", "Engine Type", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source Address", "1")
            ' This Target Speed of 500 is a different row from Gen Target Speed (1500) in the
            ' Rotary Actuator section. Changing one does not touch the other.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Target Speed", "500")
            ' Every read-from-ECU row and every command-to-ECU row starts disabled, so by default
            ' the controller takes none of these values or commands through the ECU.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Lube Oil Pressure From ECU", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Coolant Temperature From ECU", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed From ECU", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Run Hours From ECU", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Battery Voltage From ECU", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Preheat Command To ECU", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Command To ECU", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Command To ECU", "Disable")
            ' Each of the five ECU fault sources takes three rows in a fixed order: action,
            ' activation and delay. They are communication failure, amber, red, malfunction and
            ' protect, and all default to None, Never and 0.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Communication Failure Action", "None")
            ' On an empty table fault source n (communication = 0 up to protect = 4) has its
            ' action row at 305 + 3n. The red action, for example, is row 311.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Communication Failure Activation", "Never")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Communication Failure Activation Delay", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Amber Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Amber Activation", "Never")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Amber Activation Delay", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Red Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Red Activation", "Never")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Red Activation Delay", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Malfunction Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Malfunction Activation", "Never")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Malfunction Activation Delay", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Protect Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Protect Activation", "Never")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Protect Activation Delay", "0")
            ' On an empty table these four rows are 320 to 323. The warning value of 30 bar is 10
            ' above the shutdown value of 20 bar, the same ordering as the fuel thresholds and the
            ' Analog Input 4 thresholds. Both alarms start disabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown Threshold (bar)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning Threshold (bar)", "30")
            ' On an empty table these rows are 324 to 327. Here the warning value of 25 is 2 below
            ' the shutdown value of 27, the reverse of the LOP ordering just above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Coolant Temperature", "Engine Coolant Temp Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Coolant Temp Shutdown Threshold", "27")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Coolant Temp Warning", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Coolant Temp Warning Threshold", "25")
            ' The Maintenance section begins here, with the filter alarm due at 100 engine hours.
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' On an empty table the Maintenance section starts at row 328, and the due-at-hours
            ' row is row 329.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' Without an RTC the due-date rows are Reserved. In both branches their value is an
            ' empty string, so no due date is set by default.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                ' On an empty table these three rows are 330 to 332 in either branch. Their value
                ' cell holds an empty string.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                ' Day, month and year are three separate rows, each empty by default, not one
                ' combined date value.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If


            ' A zero GoverningMode gives twenty Reserved rows in four groups, with the same values
            ' as the other branch. That branch adds 3 + 6 + 10 + 1 = 20 rows, counting the droop
            ' row chosen below.
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' On an empty table the Rotary Actuator section fills rows 333 to 352 in either
                ' branch. With every flag check swapping rows one for one, a table filled from
                ' empty always ends up holding 353 rows.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
                ' On an empty table the Engine Start Strategy group is rows 336 to 341. Its
                ' placeholders carry the same six values, in the same order, as the named rows in
                ' the other branch.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
                ' On an empty table the Gen EGov Config group is rows 342 to 351. In this branch
                ' the droop position holds a Reserved row with value 0, whatever CTLoad is.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                ' This single row, 352 on an empty table, is the last row added in this branch.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "60")
                ' On an empty table this is row 342, so the droop row chosen below is always row
                ' 343.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Gen Set Speed Selection", "Isochronous")
                ' The droop row depends on CTLoad as well as GoverningMode. A zero CTLoad keeps it
                ' as Reserved with the same value of 0, so the Gen EGov Config group stays ten
                ' rows long.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    ' This check only runs when GoverningMode is non-zero. A governing controller
                    ' without CTLoad therefore still gets a Reserved row here, and its value stays
                    ' 0.
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Droop %", "0")
                End If

                ' On an empty table this is row 344. Its 1500 matches the 4-pole, 50 Hz figure
                ' noted in the Generator section.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Unloading Factor", "100")
                ' On an empty table this is row 352, the last row. Every combination of
                ' RS485Support, RTC, MainsSensing, CTLoad and GoverningMode ends here with the
                ' same 353-row layout.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If
            ' This is reached only when every row above was added without an exception.
            Return True
        Catch ex As Exception
            ' The exception is discarded, so the caller sees only False, with no reason or
            ' location.
            Return False
        End Try
    End Function


End Module
