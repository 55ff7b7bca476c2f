Partial Module M_GC1031__R2

    ''' <summary>
    ''' Appends one controller model's factory default rows to table 0 of frmMain.FileSavingDataSet
    ''' and returns True once every row is in. The table is never cleared here, so a second call
    ''' appends a second full set after the first. Each row takes four values in the order section,
    ''' group, label, value. Section and group are filled only on the row that starts them and are
    ''' left empty on the rows that follow.
    ''' </summary>
    Public Function InitXmlDataTable_GC1031_R2() As Boolean

        ' Any exception in this block ends in a False result. Examples are a DataSet with no table
        ' 0, a table with fewer than four columns (Rows.Add throws when given more values than
        ' columns), and a table name that is already taken. Rows added before the failure stay in
        ' the table, because nothing here removes them.
        Try

            ' The name is set before any row is added. A DataSet needs distinct table names, so a
            ' FileName already used by another table in the same set throws here, and the method
            ' returns False without adding rows.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' Every default is written as a string, numbers included. Units appear only inside the
            ' labels; for example, "Display Contrast (%)" carries the value "50".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            ' The seven rows from Power On Mode to Day light saving carry neither a section nor a
            ' group name. This opening block never names a section, and its only group, "Display",
            ' begins at the contrast row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language", "English")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Day light saving", "Disable")
            ' "Display" is filled on this row only. By the rule of filling a group only on its
            ' first row, the Power Save Mode row that follows also belongs to "Display".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            ' This flag has its delay row much later, under Timers, as "Power Save Mode Delay
            ' (sec)" with 30. The same holds for Deep Sleep Mode above, whose delay row holds 60.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' Both branches add four rows with the same values in the same order, and only the
            ' labels differ. "Reserved" is used when RS485Support is zero, and any non-zero value
            ' selects the named labels. This block therefore adds four rows whichever branch runs.
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                ' The group name "Communication" is on the first row of both branches. The group
                ' boundary therefore does not move with RS485Support.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
                ' Reserved row n here carries the default of the nth named row in the other
                ' branch. For example, this third row holds 9600, the same value as "MODBUS
                ' Baudrate".
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                ' The named rows give mode None, slave ID 2, baud rate 9600 and parity None. Each
                ' value is a string, so "2" and "9600" reach the table as text.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If

            ' With RTC zero, the thirteen exercise rows are still written under "Reserved" labels,
            ' with the same values as the named rows in the other branch. The two branches match
            ' value for value, so a changed default belongs in both.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                ' Row positions in this branch mirror the named branch. For example, the fourth
                ' row's "1" stands where Event Day sits, and the fifth row's "1200" stands where
                ' Start Time sits.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "20 min run")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Weekly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                ' The group name is filled again on this seventh row, matching the position of "45
                ' min Burn Off" in the other branch. The exercise rows therefore split six and
                ' seven in either case.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                ' The six rows from here repeat one triple twice, January, 1 and 1200. The first
                ' triple sits in the Event 1 positions and the second in the Event 2 positions.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
            Else
                ' Reading the Reserved branch as a key, the six rows here map in order to Disable,
                ' 20 min run, Weekly, 1, 1200 and Disable.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Exercise Option", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Standard Cycle", "20 min run")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Occurance", "Weekly")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Day", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "ECO cise", "Disable")
                ' The group name "Auto Exercise" repeats here, so the thirteen exercise rows form
                ' two groups that share one name. The same split holds in the "Reserved" branch.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "45 min Burn Off", "Disable")
                ' Event 1 and Event 2 hold the same three defaults. A change to one event's month,
                ' day or start time does not reach the other unless both rows are edited, in both
                ' RTC branches.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Month", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Day", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 1 Start Time", "1200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Month", "January")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Day", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event 2 Start Time", "1200")
            End If

            ' "Inputs" appears only on the first input row. Digital inputs A to E take five rows
            ' each, always starting with Source.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
            ' Labels such as "Source", "Polarity" and "Action" recur under every input, and R1 to
            ' R10 recur under several analog inputs. A label alone therefore does not identify a
            ' row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            ' Inputs B to E below copy input A row for row. Each one sets Source Not Used,
            ' Polarity Close To Activate, Action Shutdown, Activation From Monitoring On and a
            ' delay of 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' Each digital input is a five-row block, so input n starts 5 × (n − 1) rows after the
            ' "Inputs" row. For example, input D starts 15 rows after it and input E starts 20
            ' rows after it.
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
            ' Analog Input 1 has the five input rows plus a sensor selection row, followed by its
            ' open circuit alarm row and the ten-point R and T table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            ' The shared five rows follow the Sensor selection row here. Each one therefore sits
            ' one row later inside this group than the same label does in a digital input block.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' No new group is named between here and the curve. Under the first-row rule, the
            ' alarm row and all twenty R and T rows belong to "Analog Input 1", for 27 rows in
            ' this group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' R1 to R10 and T1 to T10 alternate, each T row directly after the R row with the same
            ' index. Inserting or dropping one row shifts every later pair. R rises from 35 to
            ' 1000 while T falls from 125 to 25; for example, R6 of 220 pairs with T6 of 65.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "35")
            ' Pair k's R row is the (2k − 1)th row after the open circuit alarm row, and its T row
            ' is the 2kth. For example, R6 is the 11th row after the alarm row and T6 is the 12th.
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
            ' The group name here ends with a space. An exact string comparison against "Analog
            ' Input 2" without the space does not match this row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            ' These five rows repeat the defaults written under every digital input and under
            ' Analog Input 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' A new group starts here in the middle of the second analog input. Under the
            ' first-row rule, the eight fuel rows below and the whole R and L curve belong to
            ' "Fuel Level Monitoring", not to "Analog Input 2 ".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' The fuel level curve uses the same alternating layout. R rises from 14 to 184 as L
            ' rises from 0 to 100; for example, R4 of 74 pairs with L4 of 30.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "14")
            ' Both columns rise together here, unlike the temperature curve. L steps by 10 from 0
            ' to 80, then jumps by 20 to 100 at the last pair.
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
            ' "Sensor Selection" has a capital S for inputs 3 and 4 and a lower-case s for inputs
            ' 1 and 2. Lookups that match labels exactly must use the case written for each input.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' A new group starts here. The LOP rows and the ten R and V pairs below therefore
            ' belong to "LOP Sensor" rather than to "Analog Input 3".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            ' The shutdown threshold of 10 bar is below the warning threshold of 15 bar. This is
            ' the same pairing as the LFL rows under Analog Input 2.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' Pairs six to ten all repeat R 96 with V 5. The table always holds ten pairs, of
            ' which six are distinct.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "10")
            ' V rises from 0 to 5 in steps of 1 across the first six pairs. R rises over the same
            ' pairs, 10, 30, 48, 64, 80, 96. From pair 6 on, neither column changes.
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
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 4", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' This label has no space before the parenthesis, unlike "Activation Delay (Sec)"
            ' under the other inputs. A lookup by exact label needs this form for this input.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' The shutdown threshold of 10 and the warning threshold of 20 are written without a
            ' unit in their labels. The warning and open circuit action rows both default to None.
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

            ' Outputs A to F take two rows each, Source then Polarity, all defaulting to Disable
            ' and Active High.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' Output k's Source row is 2 × (k − 1) rows after the "Outputs" row, and its Polarity
            ' row follows it directly. For example, output F's Source row is the 10th row after
            ' "Outputs".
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

            ' The Timers section opens with a four-row "Cranking" group. The "General" group that
            ' starts four rows later holds every remaining timer, including the three rows chosen
            ' by MainsSensing.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            ' The "General" group runs from here to Auto Exit Time, 14 rows in all. Of these, one
            ' comes from the first MainsSensing choice and one from the second.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")

            ' MainsSensing is tested three times in this method: here, for the return delay and
            ' for the Mains section. Each test picks "Reserved" labels for zero, so the one
            ' property drives all three places.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' Only the label changes. The value 2 is written in either branch, so the rows
                ' after this one keep their positions.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If

            ' These two delays and the nine rows after the next choice are written whatever the
            ' product properties hold.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            ' The value 5 is written under either label, so this row always sits between Warm-Up
            ' Delay and Engine Cooling Time.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If
            ' Of the nine fixed rows from here to Auto Exit Time, three carry 60, Power Save Mode
            ' Delay carries 30, and the other five carry 5, all in seconds by their labels.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")

            ' The Generator section has three fixed groups of 10, 8 and 8 rows before the 14 rows
            ' chosen by CTLoad. Every choice writes the same count, so the section always holds 40
            ' rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' This label ends with a space. The same text, space included, is used in the named
            ' Mains branch, so the label occurs twice in the table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Nominal Voltage (volt)", "230")
            ' The nominal 230 volts lies between the under-voltage threshold of 180 and the
            ' over-voltage threshold of 260 below. The nominal 50 Hz lies between the 45 and 55
            ' frequency thresholds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Nominal Frequency (Hz)", "50") 'Hz
            ' Each limit follows the same pattern: shutdown enable Yes, shutdown threshold,
            ' warning enable No, then a warning threshold equal to the shutdown one. The
            ' under-voltage pair is 180 and 180, and the over-voltage pair is 260 and 260.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")
            ' Frequency follows the voltage pattern, with 45 Hz for both under-frequency
            ' thresholds and 55 Hz for both over-frequency thresholds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            ' This label has no space before "(Hz)", unlike the other three frequency thresholds.
            ' An exact-label lookup must use this form.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")
            ' Both branches write fourteen rows, five under Current monitoring and nine under Load
            ' Monitoring, with identical values. Only the labels become "Reserved" when CTLoad is
            ' zero.
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                ' Reserved rows map to the named labels by position. For example, the third row's
                ' 120 is the over-current threshold and the fifth row's "On Alt Output Cable" is
                ' the CT location.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")
                ' In both branches the "Load Monitoring" group is filled on the sixth row. The
                ' group split of five and nine rows is the same whatever CTLoad holds.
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
                ' The nine load rows hold a rating of 40 and three action, threshold and delay
                ' sets: over-load 110 and 30, unbalanced load 10 and 10, and extended trip Enable
                ' and 10.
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

            ' Sixteen rows either way, with matching values. The "Mains" section name sits on the
            ' first row of both branches, so the section always starts here.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then

                ' The sixteen rows split into five groups: Mains Config with four rows, then four
                ' monitoring groups of three rows each. Each monitoring group starts its group
                ' name on its first row.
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
                ' Each of the four monitoring groups holds an enable row, a trip row and a return
                ' row, in that order. All four enables default to Enable, while Mains Monitoring
                ' itself defaults to Disable.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                ' This label, trailing space included, also appears in the Generator section. Only
                ' the section and group columns tell the two rows apart.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
                ' The over-side groups reverse the order of size. Over-voltage trips at 280 and
                ' returns at 250, and over-frequency trips at 65 and returns at 60.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If

            ' The Engine section has four fixed groups, Crank Disconnect with 9 rows, Speed
            ' Monitoring with 8, Battery Monitoring with 6 and Preheat with 3, for 26 rows
            ' whatever the product properties hold.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            ' Under the first-row rule, the seven rows after this one, from Flywheel Teeth to the
            ' gross over-speed threshold, belong to "Speed Monitoring".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' The under-speed threshold of 700 RPM is below the over-speed threshold of 1600 RPM,
            ' and both limits use a 3-second delay. The gross over-speed threshold is written in
            ' percent.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            ' Both battery limits default to action Warning with a 30-second delay. The low
            ' threshold is 9 volts and the high threshold is 18 volts.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            ' The preheat timer defaults to the string "0", and the temperature limit that follows
            ' defaults to Disable with 60 degC.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")


            ' The "Filter" group always holds five rows, two fixed ones and three from the RTC
            ' choice below. This section is therefore the same length whatever RTC holds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' Three due-date rows are written either way, all with empty values. With RTC zero
            ' they carry "Reserved" labels.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                ' With RTC zero this branch and its alternative write the same count and the same
                ' empty values. Nothing in the Maintenance rows depends on RTC except these three
                ' labels.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If

            ' Only a GoverningMode of zero selects the branch with "Reserved" labels. Unlike the
            ' feature blocks above, these two branches do not list the same groups, so they cannot
            ' be compared row for row. Find the matching default by group and label instead.
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then

                ' This is the one choice in the method that changes the row count. This branch
                ' writes 28 rows and the other writes 20, so a single call appends 331 rows when
                ' GoverningMode is zero and 323 otherwise.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
                ' "Gen EGov Config" has ten rows in both branches. Here the second row's "0" sits
                ' where the named branch writes the CTLoad-dependent Droop row, and the third
                ' row's 1500 sits at Target Speed.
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
                ' This group exists only in this branch. Its eight values, 1500, 25, 100, 50, 100,
                ' 1, 100 and 100, repeat rows three to ten of "Gen EGov Config" above in the same
                ' order.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                ' Both branches close with this one-row "Start / Stop Device Config" group holding
                ' 100. The Delimiter row therefore always follows a row of this group.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")

            Else

                ' The first nine rows map position for position to the Reserved branch. For
                ' example, Actuator Speed holds 4 and Crank Sense Speed holds 1600, as the second
                ' and seventh Reserved rows do.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PID On time", "60")
                ' The Gen EGov group here writes ten rows, one of them chosen by CTLoad. This is
                ' the only place in the method where one property's choice sits inside another's.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")


                ' Within the governing branch, CTLoad changes only the label of this one row. The
                ' value is 0 either way, so the row is written in both cases and Target Speed
                ' always follows it.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Droop %", "0")
                End If

                ' Target Speed 1500 and the gains 25, 100 and 50 match the Reserved branch's "Gen
                ' EGov Config" rows three to six value for value.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Target Speed", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")
                ' This is the last settings row in the named branch. It is the 20th row this
                ' branch appends, which gives the eight-row difference from the 28-row Reserved
                ' branch.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If

            ' This row is added after every feature-dependent block, so it always follows all
            ' settings rows and comes before every row of the "Strings" section.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")
            'strings
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            ' The Strings section holds ten rows, all in the "General" group. There are nine aux
            ' labels, A to I, each defaulting to "Auxiliary Input" plus the same letter, followed
            ' by the profile name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")
            ' This is the final row of every call, whatever the product properties hold. Adding it
            ' without an exception is what lets the method reach its True result.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

        Catch ex As Exception
            ' The exception is not rethrown or kept, so the caller sees only False.
            Return False
        End Try
        ' Reached only when every row above was added.
        Return True

    End Function

End Module
