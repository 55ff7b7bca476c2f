' Fills the first table of frmMain.DataSet_string with a default settings profile, one row per
' setting, each row holding four text values: a top-level group, a section, a setting label and
' its default. InitialiseDataTable_GC1031_R2 first renames that table after
' ProductProperties.FileName. It then appends rows in a fixed order: module settings, inputs,
' outputs, timers, generator, mains, engine, maintenance and rotary actuator. Five
' ProductProperties flags (RS485Support, RTC, MainsSensing, CTLoad, GoverningMode) each choose
' between labelled rows and rows labelled "Reserved", and in most of these pairs both branches add
' the same number of rows. Nothing is cleared first, so any rows already in the table stay ahead
' of the new ones.
Partial Module M_GC1031__R2

#Region "Initialise Dataset_GC1031_R2"

    ''' <summary>
    ''' Returns True only when every Rows.Add call has run without an exception, and False as soon
    ''' as any step throws. The rows appended before a failure stay in the table, because the Catch
    ''' removes nothing. Each call appends a complete profile again, so calling it twice on the same
    ''' table holds every setting twice, with the second set following the first.
    ''' </summary>
    Public Function InitialiseDataTable_GC1031_R2() As Boolean
        ' One Try wraps the whole sequence, so several different failures all end in the same
        ' False result with no detail kept. These include a DataSet with no tables (Tables(0) out
        ' of range), a table with fewer than four columns (Rows.Add given more values than
        ' columns), or a null frmMain member.
        Try
            '************************************************
            '   Initialise the DataSet with Default values
            '************************************************

            'General' Table
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' Rows.Add places its four arguments into the table's columns in order. An empty
            ' string in the group or section column means the row belongs to the last non-empty
            ' label above it, so "Module" and "General" here open both the top-level group and its
            ' first section.
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")          '1
            ' Switch values are stored as words such as "Stop", "Enable" and "Disable", not as
            ' Boolean values, so anything that reads these rows compares text.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")           '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")    '3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")      '4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")    '5
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")  '6
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")  '7
            ' This is the eighth and last row of the General section; the next row opens
            ' "Display", so the Module group's first section holds exactly eight settings.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Day light savings", "Disable")  '8

            ' Numeric defaults such as the contrast percentage are passed as text ("50"), as they
            ' are throughout this function, so a reader must parse them before doing arithmetic.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")   '09
            ' The Power Save Mode switch defaults to Enable; its delay, "Power Save Mode Delay
            ' (sec)", is added much later in the Timers group with a default of 30.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")    '01

            ' When RS485Support.Equals(0) holds, the four Communication rows keep their defaults
            ' (None, 2, 9600, None) but take the label "Reserved". Both branches add four rows, so
            ' every row after this block has the same index whichever branch runs.
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Reserved", "None")    '1
                ' The second column stays empty for the three follow-on rows, so all four still
                ' fall under the "Communication" section opened one row up.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")    '2
            Else
                ' The labelled branch adds the same four defaults in the same order: mode None,
                ' slave ID 2, baud rate 9600, parity None.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")    '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")    '2
            End If

            'Exercise' Table
            '-------------------
            If frmMain.ProductProperties.RTC.Equals(0) Then  'RTC
                ' With RTC.Equals(0), the thirteen exercise rows are added under "Reserved"
                ' labels, carrying the same defaults in the same order as the labelled branch
                ' below (6 + 7 rows in each). This keeps later row positions independent of the
                ' RTC flag.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")    '1
                ' The default "20 min run" is 10 characters long, inside the 12-character limit
                ' noted on this row.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20 min run") '2 max length 12 characters
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Weekly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")    '3

                ' "Auto Exercise" is written again as a section label here, so the exercise
                ' settings form two consecutive sections with the same name rather than one
                ' section of thirteen rows.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")    '4
                ' The month default is stored as the full English month name, not as a number.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "January")    '2
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")    '2
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200") '01 Jan
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "January")    '2
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")    '2
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
            Else
                ' The labelled exercise branch: five rows describing a recurring exercise (option,
                ' cycle, occurrence, day, start time), followed by the ECO cise switch.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise Option", "Disable")    '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Standard Cycle", "20 min run") '2 max length 12 characters
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Weekly")
                ' "Event Day" defaults to "1" and sits between the occurrence ("Weekly") and the
                ' start time, mirroring the layout of the reserved branch above.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event Day", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")

                ' ECO cise closes the first Auto Exercise section; the next row restarts the
                ' section label for the burn-off settings.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECO cise", "Disable")    '3

                ' The second Auto Exercise section holds one switch followed by two identical
                ' month/day/start-time triples, making 7 rows. Event 1 and Event 2 both default to
                ' January, day 1, "1200".
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "45 min Burn Off", "Disable")    '4
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Month", "January")    '2
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Day", "1")    '2
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Start Time", "1200") '01 Jan 'month format tables problem

                ' Event 2 repeats Event 1's three labels with the number changed, so a change to
                ' one triple's layout should be matched in the other to keep the pair parallel.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Month", "January")    '2
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Day", "1")    '2
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Start Time", "1200") '01 Jan
            End If
            'Digital Input' Table
            '-------------------
            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")    '1
            ' Each digital input A to E is a block of six rows in the same order: Source, Name,
            ' Polarity, Action, Activation, Activation Delay (Sec). Only the section label and the
            ' letter in the default Name differ, so five blocks give 30 rows, all under the
            ' "Inputs" group opened one row above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")    '3
            ' Every digital input defaults to Source "Not Used" with Action "Shutdown", so the
            ' shutdown action has no effect until a source is chosen.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")    '4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")    '5
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1") '6

            ' Block B repeats block A with B in the section label and the default name; blocks C,
            ' D and E follow the same pattern.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")    '1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input B")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")    '3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")    '4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")    '5
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1") '6

            ' Digital Input C, third of the five identical six-row blocks.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")    '1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input C")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")    '3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")    '4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")    '5
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1") '6

            ' Digital Input D, fourth block, same six labels and defaults.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")    '1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input D")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")    '3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")    '4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")    '5
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1") '6

            ' Digital Input E is the last digital block; the analog inputs that follow use the
            ' same six labels after an extra sensor row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")    '1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input E")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")    '3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")    '4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")    '5
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1") '6

            ' Each analog input begins with a "Sensor selection" row and then repeats the six
            ' digital-input rows. Analog Input 1 defaults its name to "Auxiliary Input G",
            ' continuing the lettering after E; Analog Input 3 further down uses F, and Analog
            ' Input 4 uses I.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")    '1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input G")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")    '3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")    '4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")    '5
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1") '6
            ' This open-circuit switch is the seventh row after the sensor row and belongs only to
            ' Analog Input 1; the other analog inputs end their blocks with different rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable") '7


            ' Ten R/T pairs follow as alternating rows, with R first and T second. R rises 35, 50,
            ' 70, 93, 120, 220, 458, 700, 850, 1000 while T falls 125, 110, 100, 90, 85, 65, 45,
            ' 35, 30, 25, so each pair is one point of a table in which T drops as R grows. The
            ' pairs make 20 rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "35")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T1", "125")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "50")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T2", "110")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "70")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T3", "100")    'default value

            ' At the fourth point, R 93 maps to T 90; the R steps widen sharply after the fifth
            ' point (120 to 220 to 458).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "93")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T4", "90")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "120")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T5", "85")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "220")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T6", "65")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "458")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T7", "45")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "700")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T8", "35")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "850")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T9", "30")    'default value

            ' R10/T10 (1000, 25) is the last point of this table; the next row opens the Analog
            ' Input 2 section.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "1000")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T10", "25")    'default value

            ' The section label "Analog Input 2 " ends with a space that is part of the stored
            ' text, so an exact comparison against "Analog Input 2" without the space would not
            ' match this row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")    '1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input H")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")    '3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")    '4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")    '5
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1") '6
            ' "Fuel Level Monitoring" opens a new section inside the rows that follow Analog Input
            ' 2. With these defaults, the low-fuel shutdown threshold (10) is lower than the
            ' notification threshold (15).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable") '8
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10") '8
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable") '8
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15") '8
            ' The tank capacity is "50" and the theft threshold is "50" per hour, both stored as
            ' text like every other value here.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50") '7
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable") '7
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50") '7
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable") '8
            ' This is the last named fuel setting; the R/L point table follows directly below it,
            ' still without a new section label.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body") '8

            ' Ten R/L pairs, R first: R climbs 14, 22, 37, 74, 110, 139, 159, 171, 174, 184, and L
            ' climbs 0 to 80 in steps of 10 before ending at 100. Both columns rise together,
            ' unlike the falling T column of the first table.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "14")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L1", "0")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "22")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L2", "10")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "37")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L3", "20")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "74")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L4", "30")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "110")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L5", "40")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "139")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L6", "50")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "159")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L7", "60")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "171")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L8", "70")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "174")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L9", "80")    'default value

            ' The last point pairs R 184 with L 100. It is 10 above R9's 174, while L rises by 20
            ' from the previous 80.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "184")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L10", "100")    'default value

            ' Analog Input 3 writes "Sensor Selection" with a capital S, whereas inputs 1 and 2
            ' use "Sensor selection". The two spellings are distinct strings to any case-sensitive
            ' comparison.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")    '1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")    '2
            ' The default name "Auxiliary Input F" sits on the third analog input, after G and H
            ' were used on inputs 1 and 2.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input F")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")    '3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")    '4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")    '5
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1") '6
            ' "LOP Sensor" opens a new section after the six shared input rows. The shutdown
            ' threshold (10) is lower than the warning threshold (15), the same ordering as the
            ' fuel thresholds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable") '7
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10") '7
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable") '7
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15") '7
            ' The open-circuit row is added with an empty default string instead of a setting
            ' word, so this row holds "" until another value is written.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "") '8

            ' Ten R/V pairs, R first. R goes 10, 30, 48, 64, 80, 96 and V goes 0, 1, 2, 3, 4, 5.
            ' From the sixth pair onward every pair is 96/5, so pairs 6 to 10 repeat the same
            ' point.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "10")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V1", "0")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "30")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V2", "1")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "48")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V3", "2")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "64")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V4", "3")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "80")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V5", "4")    'default value


            ' This is the first of the five repeated 96/5 pairs that fill the table out to ten
            ' points.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "96")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V6", "5")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V7", "5")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V8", "5")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V9", "5")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V10", "5")    'default value

            ' Analog Input 4 adds the six shared rows, then five threshold and alarm rows, then an
            ' I/O point table. Its delay label "Activation Delay(Sec)" has no space before the
            ' bracket, unlike the other inputs.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 4", "Sensor Selection", "Not Used")    '1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input I")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")    '3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")    '4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")    '5
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1") '6
            ' The shutdown and warning rows here carry no unit in their labels. Their defaults put
            ' the shutdown threshold (10) below the warning threshold (20), with warning and
            ' open-circuit actions defaulting to "None".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable") '6
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10") '6
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None") '7
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "20") '7
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None") '7

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I1", "10")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O1", "0")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I2", "30")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O2", "1")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I3", "48")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O3", "2")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I4", "64")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O4", "3")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I5", "80")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O5", "4")    'default value


            ' From here to I10/O10 every pair repeats 96/5, matching pairs 6 to 10 of the R/V
            ' table.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I6", "96")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O6", "5")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I7", "96")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O7", "5")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I8", "96")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O8", "5")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I9", "96")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O9", "5")    'default value

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I10", "96")    'default value
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O10", "5")    'default value


            'Digital Output' Table
            '-------------------
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")    '1
            ' Under the "Outputs" group, each digital output A to F is two rows (Source, then
            ' Polarity) with defaults Disable and Active High, making 12 rows in all.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")    '2

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")    '1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")    '2

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")    '1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")    '2

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")    '1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")    '2

            ' Output E is followed directly by F with no blank line, but it is the same two-row
            ' layout as every other output.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")    '1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")    '1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")    '2

            'Timers' Table
            '-------------------
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")    '1
            ' The Timers group's Cranking section holds four delays of 5 seconds each: hold, rest,
            ' manual start and auto start.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")    '3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")    '4

            ' The "General" section label is reused here inside the Timers group; with the group
            ' column empty, this row is told apart from the Module group's General section only by
            ' its position.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")    '7
            ' MainsSensing.Equals(0) swaps the label for "Reserved" but still adds exactly one row
            ' with the default "2". Because of this, Alternator Detect Delay and the rows after it
            ' stay at the same index.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then  'MainsSensing = Disable
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")    '5
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")    '5

            End If
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")    '6
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")    '8
            ' The same MainsSensing test is repeated for the return delay, and again each branch
            ' adds one row with default "5", keeping the row count fixed.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then  'MainsSensing = Disable
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")    '5

            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")    '5
            End If

            ' The remaining timer rows are not conditional; stop action, additional stopping and
            ' load transfer all default to 5 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")    '9
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")    '10
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")    '11
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")    '12
            ' The 30-second Power Save delay and the 60-second Deep Sleep delay below pair with
            ' the Power Save Mode and Deep Sleep Mode switches added near the top of the function.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")    '31
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")    '13
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")    '04
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")    '05
            ' Auto Exit Time is the last timer row; the next row opens the Generator group.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")    '05

            'Generator' Table
            '-------------------
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")    '8
            ' The Alternator Config section of the Generator group holds ten rows, from
            ' "Alternator Present" through the two genset nominal values.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")    '9
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")    '9
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")    '01
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")    '02
            ' "Phase Reversal Detection " carries a trailing space, as does the same label in the
            ' Mains branch further down, so both rows share the exact text.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")    '01
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")    '02
            ' Auto Load Transfer defaults to Disable.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")  ' 01    '10

            ' Nominal defaults are 230 V and 50 Hz; the minimum healthy levels above are 200 V and
            ' 50 Hz, so with these defaults the healthy frequency equals the nominal one.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Nominal Voltage (volt)", "230") '01
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Nominal Frequency (Hz)", "50")  '02

            'Voltage'Table
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")    '9
            ' The voltage defaults sit around the 230 V nominal: undervoltage shutdown at 180 (230
            ' - 50) and overvoltage shutdown at 260 (230 + 30). These rows use "Yes"/"No" where
            ' most switches elsewhere use "Enable"/"Disable".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")     '123
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")    '9
            ' Warnings default to "No" and share the shutdown thresholds (180 and 260), so turning
            ' a warning on without changing its threshold makes it coincide with the shutdown
            ' level.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")    '9
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")    '123

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")   '9
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")    '123

            'Frequency Table
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")    '9
            ' The frequency defaults are symmetric around the 50 Hz nominal: 45 (50 - 5) for under
            ' and 55 (50 + 5) for over. Warnings again default to "No" at the same thresholds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")    '123
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")    '9
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")    '123
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")    '9
            ' The label "OF Shutdown Threshold(Hz)" has no space before the bracket, unlike the
            ' other three threshold labels in this section.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")   '123
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")  '9
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")    '123

            'CT AMP' Table
            'Generator combo
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                ' With CTLoad.Equals(0), fourteen rows (5 current, 7 load, 2 extended) are added
                ' as "Reserved" with the same defaults in the same order as the labelled branch.
                ' This keeps the Mains rows that follow at fixed positions.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")    '9
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "120")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")    '123
                'Load table
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Reserved", "40")    '7
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")    '8
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "110")    '7
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "30")    '9
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")    '78
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")    '9
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")    '9


                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")    '123
            Else
                ' Current monitoring defaults: CT ratio 200, over-current shutdown at 120 A after
                ' 10 seconds, with the CT on the alternator output cable.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")    '9
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")    '123
                'Load table
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")    '7
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")    '8
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")    '7
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")    '9
                ' Unbalanced load also defaults to Shutdown, at 10 % after 10 seconds.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")    '78
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")    '9
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")    '9


                ' The extended overload trip rows end the CTLoad branch; both branches close with
                ' "Enable" and "10".
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")    '123
            End If
            'Mains' Table

            If frmMain.ProductProperties.MainsSensing.Equals(0) Then  'MainsSensing = Disable
                ' The "Mains" group label is written inside each branch, so exactly one of the two
                ' branches supplies the group label for these rows.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")    '9
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")    '9
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")    '9
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")    '9

                ' The reserved under-voltage rows carry 150 then 180, the same order as the
                ' labelled trip/return rows in the other branch.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Reserved", "Enable")    '9
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "150")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "180")    '123

                ' In the reserved over-voltage rows the values run 250 then 280, while the
                ' over-frequency rows at the end of this branch run 60 then 65.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Reserved", "Enable")    '9
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "250")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "280")    '123

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Reserved", "Enable")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "30")    '123

                'Over Freq
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Reserved", "Enable")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "65")    '123
            Else
                ' Same sixteen rows as the reserved branch, with real setting names; the over
                ' trips lie above their returns.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")    '9
                ' The Mains Config section holds four rows: monitoring, AC system, phase reversal
                ' detection and its action, defaulting to Disable, 3 Phase, Disable and None.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")    '9
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")    '9
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")    '9

                'under Voltage Table
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")    '9
                ' The under-voltage trip at 150 lies below the return level of 180, leaving 30 V
                ' between the level that trips and the level that counts as recovered.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")    '123



                'Over Volt
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")    '9
                ' The over-voltage trip at 280 lies above the return level of 250, the same 30 V
                ' gap mirrored on the high side.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")    '123

                'Under Freq
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")    '123
                ' The under-frequency trip is 20 Hz and the return is 30 Hz, a 10 Hz gap.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")    '123

                'Over Freq
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")    '123
                ' The over-frequency trip is 65 Hz and the return is 60 Hz, a 5 Hz gap.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")    '123
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")    '123
            End If

            'Engine' Table
            '-------------------
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")     '1
            ' The Crank Disconnect section of the Engine group holds nine rows: attempts,
            ' pressure-based disconnect settings, LLOP switch settings, and the two speed levels
            ' below.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")    '3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")    '123
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")    '123

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            ' The LLOP transient time of 4 seconds follows the switch that enables it; the two
            ' rows form a pair just as the sensor disconnect and its pressure threshold do.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")

            ' The frequency (20 Hz) and speed (600 RPM) levels close the crank disconnect section;
            ' the next row opens Speed Monitoring.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")  '1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")  '1

            ' Speed defaults to being sensed from alternator frequency, with 110 flywheel teeth
            ' stored for the other source. Under-speed is set at 700 RPM and over-speed at 1600
            ' RPM, each with a 3-second delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")    'RPM
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")    '2
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")    '2
            ' Gross over-speed is stored as a percentage ("100"), not in RPM like the two speed
            ' thresholds above it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")    '2

            ' Battery defaults: warn below 9 V or above 18 V, each after 30 seconds, with both
            ' actions set to "Warning".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")    '3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")    '9
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")    '10
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")    '3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")    '9
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")    '10
            ' Preheat defaults to a timer of 0 seconds, with the temperature limit switched off at
            ' a stored limit of 60 degC.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0") '3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable") '3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60") '10

            'Maintenance Table
            '-------------------
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' The filter maintenance alarm defaults to a notification due at 100 engine hours.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")  '1
            ' The RTC flag again changes only the labels. Both branches add three date rows with
            ' empty default values, so the row count is the same either way.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                ' The due day, month and year start empty rather than holding a date, so these
                ' rows hold "" until a date is written.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If
            'RA Config

            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' With GoverningMode.Equals(0), 28 rows are added: 3 General, 6 start strategy, 10
                ' Gen EGov, 8 Engine EGov and 1 device row. The labelled branch adds 20 rows and
                ' has no "Engine EGov Configuration" section. Since these are the last rows, the
                ' difference changes only the table's total length.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")      '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "4")      '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
                ' The reserved start-strategy rows carry the same six defaults, in the same order,
                ' as the labelled branch's Engine Start Strategy rows.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
                ' The reserved Gen EGov section has ten rows whose defaults match the labelled
                ' branch, including the "0" that the labelled branch adds through its nested
                ' CTLoad test.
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
                ' The eight reserved Engine EGov rows repeat the Gen EGov values from the speed
                ' row onward: 1500, 25, 100, 50, 100, 1, 100, 100.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                ' The device config row closes the reserved branch with a default of "100".
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")            '2 max length 12 characters

            Else
                ' The labelled rotary actuator branch opens with three General rows: application
                ' PID, speed 4, direction Clockwise.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")      '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")      '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")   '1
                ' The Engine Start Strategy section has six rows, with defaults in the same order
                ' as the reserved branch: 50, Isochronous, Enable, 1600, 1600, 60.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")   '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")  '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")    '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")      '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")   '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "60")          '1
                ' The Gen EGov Config section here has ten rows: speed selection, one
                ' CTLoad-dependent row, then eight tuning rows.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")  '1
                ' The nested CTLoad test adds exactly one row either way, with default "0", so
                ' Target Speed and the gains below keep the same offsets whether or not Droop % is
                ' shown.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Droop %", "0")          '1
                End If

                ' Tuning defaults: target 1500, gains 25, 100 and 50 (proportional, integral,
                ' derivative), friction setoff 100, gain-schedule trigger 1 %, and loading and
                ' unloading factors of 100.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Target Speed", "1500")       '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")       '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")        '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")        '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")         '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")      '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")         '1
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")   '1
                ' Running Steps is the last row added on this path, and its default of "100"
                ' matches the reserved branch's final row.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")            '2 max length 12 characters
            End If

        Catch ex As Exception
            ' The exception is discarded, so a caller sees only False and cannot tell which row or
            ' which table access failed.
            Return False
        End Try
        ' This is reached only after the last Rows.Add has succeeded in whichever GoverningMode
        ' branch ran.
        Return True
    End Function

#End Region

End Module
