Partial Module M_SGC421__R3

    ''' <summary>
    ''' Appends the factory default settings for this controller model to the first table of
    ''' frmMain.DataSet_string. Each row holds four values in order: group, section, parameter name
    ''' and default value. A non-empty group or section marks where a new one starts, and the rows
    ''' under it leave those columns as empty strings. Every value, numeric ones included, is passed
    ''' as a string. The table is never cleared here, so calling this on a table that already holds
    ''' rows adds a second set after them. Returns True when every row was added and False as soon
    ''' as any step throws.
    ''' </summary>
    Public Function InitialiseDataTable_SGC421_R3() As Boolean

        ' Each Rows.Add call puts its row into the table at once, and nothing here removes rows on
        ' failure. If a call throws part way, the rows added before it stay in the table while the
        ' function returns False. Rows.Add also throws when it is given more values than the table
        ' has columns, so the table needs at least four columns before this runs.
        Try

            ' The first call sets both the group and the section columns at once, since Module and
            ' General start on the same row. On a table that starts empty it lands at index 0.
            ' Each later call takes the next index, so the order of these calls is the order of
            ' the rows. Profile Name is text, and its default is a plain label rather than a
            ' number.
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' Switches in this section hold the words Enable or Disable, and Power On Mode holds
            ' the word Manual, rather than numbers such as 1 and 0. Code that reads them back gets
            ' text and has to compare the words themselves, matching the exact spelling and
            ' capitals stored here.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Manual")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Disable")
            ' Deep Sleep Mode starts disabled here. Its delay, which has no unit in its name, is
            ' set to 10 in the General section of the Timers group.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-Clear Warning Alarm", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")
            ' Display opens a second section in the same group, so the group column stays empty
            ' while the section column changes. Contrast is stored as the text 50. Converting it
            ' to a number is left to whatever reads the table, and nothing here checks that it
            ' parses.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Contrast", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Disable")
            ' Communication Mode starts at None, yet the Modbus slave ID, baud rate and parity
            ' rows are still added, with values of 2, 9600 and None. These rows exist whatever
            ' mode is chosen, which keeps every later row at the same position.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Modbus Slave ID", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Modbus Baudrate", "9600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity", "None")
            ' Battery monitoring is the only setting in the Module group that starts enabled. Its
            ' voltage threshold is written with a decimal point as 60.0, while the delay and run
            ' duration beside it are whole numbers, so the values in this section cannot all be
            ' parsed as whole numbers.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Site Battery Monitoring", "Battery Monitoring", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Voltage Threshold", "60.0")
            ' The monitoring delay of 20 and the run duration of 270 have no unit in their names.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Battery Monitoring Delay", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Run Duration", "270")
            ' Cyclic Mode, like Night Mode below, uses its own section name as the parameter name
            ' of its first row. Its off and on times both default to 15, so the two halves of a
            ' cycle start out equal in length.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Time", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Time", "15")
            ' The two auto exercise events use identical six-row blocks. The section label is
            ' repeated on the first row of Event 2.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 1 Auto Exercise", "Disable")
            ' Each event block holds six rows in a fixed order: enable, occurrence, day, start
            ' time, duration and load transfer. Every name begins with Event 1 or Event 2.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Event Occurance", "Daily")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Event Day", "Runs Everyday")
            ' Both events carry identical defaults: a start time of 1200 and a duration of 5,
            ' daily, every day, without load transfer. The start time is written as four digits
            ' with no separator, which differs from the Night Mode start time further down.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Start Time", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Duration", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Load Transfer", "Disable")
            ' Because this row has a non-empty section again, a walk that starts a new section at
            ' each non-empty label sees two sections both named Auto Exercise, one per event,
            ' rather than one section holding twelve rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 2 Auto Exercise", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Event Occurance", "Daily")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Event Day", "Runs Everyday")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Start Time", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Duration", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Load Transfer", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Night Mode", "Night Mode", "Disable")
            ' This start time is written with a colon as 9:59, while the event start times above
            ' are written as 1200 with none. Code that reads both kinds of time from this table
            ' has to accept both forms.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Night Mode Start Time", "9:59")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Night Mode Off Duration", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            ' Each default name is Auxiliary Input followed by the input's own letter, so the name
            ' row differs between inputs even while every source is Not Used.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            ' The delay is the only numeric value in each input block. Its unit, seconds, appears
            ' only in the parameter name, not in a column of its own.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Digital Input B Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Activation Delay (Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Digital Input C Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Activation Delay (Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Digital Input D Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Activation Delay (Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Digital Input E Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation Delay (Sec)", "1")
            ' Input F's block follows the same six-row layout. The letter in each parameter name
            ' is the only thing that changes from one block to the next.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Digital Input F Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Digital Input G Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Digital Input H Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input I", "Digital Input I Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay (Sec)", "1")
            ' From here on, each analog input section starts with its sensor selection row. A
            ' six-row digital input block follows it: J under input 1, K under input 2, L under
            ' input 3, and M to P under S1 to S4. Each input's calibration rows come after that
            ' block, under a section label of their own.
            frmMain.DataSet_string.Tables(0).Rows.Add("Analog Inputs", "Analog Input 1", "LOP Resistive Sensor Selection", "Not Used")
            ' The J block uses the same six defaults as inputs A to I. Its group and section
            ' columns are empty, so it is tied to Analog Input 1 only by position. Only the
            ' parameter text tells it apart from the sensor rows around it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input J Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input J Name", "Auxiliary Input J")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input J Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input J Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input J Activation", "From Monitoring On")
            ' This delay name has no space before (Sec), unlike inputs A to I, K and L. Inputs M
            ' to P are written the same way as J. Any lookup by exact parameter text has to use
            ' each name as it is stored here.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input J Activation Delay(Sec)", "1")
            ' This section label appears again in the Engine group for the LOP shutdown and
            ' warning rows, and "Engine Coolant Temp Sensor" is reused the same way. A section
            ' label alone therefore does not identify a single block of rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Circuit Fault Action", "None")
            ' The resistive table holds ten pairs, each R row written before its value row. Both
            ' columns start at 10 and rise by 10 to 100, so every default point pairs two equal
            ' numbers.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R1", "10")
            ' On a table that starts empty, the LOP table fills indices 97 to 116. R rows sit at
            ' the odd indices 97 to 115 and value rows at the even indices 98 to 116, because the
            ' selection row, the six J rows and the fault action row take indices 89 to 96.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R2", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val2", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R3", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val3", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R4", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val4", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R5", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val5", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R6", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val6", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R7", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val7", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R8", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val8", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R9", "90")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val9", "90")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R10", "100")
            ' Val10 ends the LOP table. The table has no row count of its own, so its twenty rows
            ' are found only by position and name, and adding or removing a point moves every row
            ' after it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive Val10", "100")
            ' On a table that starts empty, Analog Input 2 opens at index 117, since Analog Input
            ' 1 took 28 rows: 1 selection row, 6 for input J, 1 fault action row and 20 table
            ' rows. The fuel sensor selection starts at Not Used.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2", "Fuel Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input K Source", "Not Used")
            ' From input K onward, the default names have two spaces between Auxiliary and Input,
            ' while A to J have one. The text is stored with both spaces, so an exact comparison
            ' with the single-space form does not match.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input K Name", "Auxiliary  Input K")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input K Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input K Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input K Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input K Activation Delay (Sec)", "1")
            ' Both fuel level alarms start disabled. The notification threshold of 12 sits above
            ' the shutdown threshold of 10, so a falling level reaches the notification value
            ' first.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "Low Fuel Level Shutdown", "Disable")
            ' Against the 100 litre tank capacity set below, the 10 % shutdown threshold and the
            ' 12 % notification threshold come to 10 and 12 litres.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Notification", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Notification threshold (%)", "12")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "100")
            ' The theft alarm starts enabled, unlike the two low level alarms above. Its threshold
            ' is a rate in percent per hour. On the default 100 litre tank, 50 % per hour is 50
            ' litres per hour.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Circuit Fault Action", "None")
            ' Fuel Sensor Reference holds the text Engine Body and sits between the circuit fault
            ' action and the calibration pairs. The fuel section therefore has nine setting rows
            ' before its twenty table rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' The fuel sensor table holds ten R and L pairs. R rises by 100 from 100 to 1000 while
            ' L rises by 10 from 10 to 100, so at every default point R is ten times L.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R1", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R2", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L2", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R3", "300")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L3", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R4", "400")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L4", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R5", "500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L5", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R6", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L6", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R7", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L7", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R8", "800")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L8", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R9", "900")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L9", "90")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L10", "100")
            ' On a table that starts empty, Analog Input 3 opens at index 153, after the 36 rows
            ' of Analog Input 2: 1 selection row, 6 for input K, 9 fuel settings and 20 table
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "Engine Temp Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input L Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input L Name", "Auxiliary  Input L")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input L Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input L Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input L Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input L Activation Delay (Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Coolant Temp Sensor", "Engine Coolant Temp Circuit Fault Action", "None")
            ' Unlike the other tables, the second value falls as R rises. R goes from 400 to 4000
            ' in steps of 400, while T goes from 85 down to -5 in steps of 10. T10 is the only
            ' negative default in the sensor tables.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R1", "400")
            ' As a check of the pattern, R5 is 5 × 400 = 2000 and T5 is 85 − 4 × 10 = 45. In
            ' general, point n has R = 400 × n and T = 95 − 10 × n.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T1", "85")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R2", "800")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T2", "75")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R3", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T3", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R4", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T4", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R5", "2000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T5", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R6", "2400")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T6", "35")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R7", "2800")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T7", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R8", "3200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T8", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R9", "3600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R10", "4000")
            ' T10 is written with a minus sign as "-5", so the value text is not always made of
            ' digits alone.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T10", "-5")
            ' On a table that starts empty, S1 opens at index 181, after the 28 rows of Analog
            ' Input 3. The S1 Sensor label is set here and set again on the threshold type row
            ' below, so S1 spans two sections with the same label, as S2 and S4 do.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S1 Sensor", "S1 Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input M Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input M Name", "Auxiliary  Input M")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input M Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input M Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input M Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input M Activation Delay(Sec)", "1")
            ' Each of the four S sensors repeats the same six threshold rows: threshold type,
            ' shutdown, shutdown threshold, warning, warning threshold and circuit fault action.
            ' The defaults put the warning value of 30 above the shutdown value of 20, with both
            ' disabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S1 Sensor", "S1 Sensor Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Shutdown Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Warning", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Warning Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Circuit Fault Action", "None")
            ' The S1 name and table rows further down come after this shelter temperature header
            ' and carry no section label of their own.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Shelter Temperature Sensor", "Shelt Temp Threhold", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shelt Temp Hysteresis", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shelt Temp Monitoring Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shelt Temp Run Duration (min)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor Name", "S1 Sensor")
            ' S1's table pairs R with V/T and uses equal numbers at every point, from 100 to 1000
            ' in steps of 100. S1 adds 38 rows in all: 7 selection and input M rows, 6 threshold
            ' rows, 4 shelter rows, 1 name row and 20 table rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R1", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V1/T1", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R2", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V2/T2", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R3", "300")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V3/T3", "300")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R4", "400")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V4/T4", "400")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R5", "500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V5/T5", "500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R6", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V6/T6", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R7", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V7/T7", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R8", "800")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V8/T8", "800")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R9", "900")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V9/T9", "900")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 Sensor V10/T10", "1000")
            ' On a table that starts empty, S2 opens at index 219, after S1's 38 rows. S2, S3 and
            ' S4 each add 34 rows, four fewer than S1, because they have no shelter temperature
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S2 Sensor", "S2 Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input N Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input N Name", "Auxiliary  Input N")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input N Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input N Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input N Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input N Activation Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S2 Sensor", "S2 Sensor Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Shutdown Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Warning", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Warning Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Circuit Fault Action", "None")
            ' S2's name row follows its circuit fault action directly, under the repeated S2
            ' Sensor label, with nothing between them.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Name", "S2 Sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R1", "100")
            ' S2 uses the same numbers as S1, 100 to 1000 with R equal to the value at every
            ' point, but names its value rows Val instead of V/T.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val1", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R2", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val2", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R3", "300")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val3", "300")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R4", "400")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val4", "400")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R5", "500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val5", "500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R6", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val6", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R7", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val7", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R8", "800")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val8", "800")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R9", "900")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val9", "900")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 Sensor Val10", "1000")
            ' On a table that starts empty, S3 opens at index 253, after S2's 34 rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S3 Sensor", "S3 Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input O Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input O Name", "Auxiliary  Input O")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input O Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input O Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input O Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input O Activation Delay(Sec)", "1")
            ' S3's threshold rows start a section labelled 4-20mA / 0-5V Sensor instead of
            ' repeating S3 Sensor. S4 below goes back to repeating its own label, even though its
            ' table is the same current or voltage kind as S3's.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "4-20mA / 0-5V Sensor", "S3 Sensor Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Shutdown Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Warning", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Warning Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Circuit Fault Action", "None")
            ' As for S2 and S4, S3's name row comes after its threshold rows, and it holds the
            ' text S3 Sensor.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Name", "S3 Sensor")
            ' S3 and S4 use ten current or voltage points instead of resistance. The input side
            ' runs 4, 5, 6, then 8 to 20 in steps of 2, while the value side runs 0 to 90 in steps
            ' of 10. The input step changes from 1 to 2 after 6, so the default curve is not one
            ' straight line: 4 to 6 maps to 0 to 20, but 6 to 8 only adds another 10.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I1/V1", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I2/V2", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val2", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I3/V3", "6")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val3", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I4/V4", "8")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val4", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I5/V5", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val5", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I6/V6", "12")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val6", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I7/V7", "14")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val7", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I8/V8", "16")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val8", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I9/V9", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val9", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor I10/V10", "20")
            ' The last point maps 20 to 90, so the default curve stops at 90, while the LOP, fuel,
            ' S1 and S2 tables end on 100 or 1000. From 8 to 20, each step of 2 adds 10, which is
            ' 5 per unit.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 Sensor Val10", "90")
            ' On a table that starts empty, S4 opens at index 287, and its 34 rows run to index
            ' 320.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S4 Sensor", "S4 Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input P Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input P Name", "Auxiliary  Input P")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input P Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input P Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input P Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input P Activation Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S4 Sensor", "S4 Sensor Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Shutdown Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Warning", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Warning Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Circuit Fault Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Name", "S4 Sensor")
            ' S4's ten points are the same as S3's, pair for pair, from 4 mapping to 0 up to 20
            ' mapping to 90.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I1/V1", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I2/V2", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val2", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I3/V3", "6")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val3", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I4/V4", "8")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val4", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I5/V5", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val5", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I6/V6", "12")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val6", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I7/V7", "14")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val7", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I8/V8", "16")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val8", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I9/V9", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val9", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor I10/V10", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 Sensor Val10", "90")

            ' Outputs A to G use two rows each, source then polarity. All start disabled and
            ' de-energised.
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Digital Output A Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output A Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Digital Output B Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output B Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Digital Output C Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output C Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Digital Output D Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output D Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Digital Output E Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output E Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Digital Output F Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output F Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output G", "Digital Output G Source", "Disable")
            ' Output G's polarity row ends the fixed output rows. On a table that starts empty it
            ' sits at index 334, and the four rows of the branch below take indices 335 to 338.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output G Polarity", "De-energise")
            ' Only a value of exactly 1 adds the two extra relay outputs, and any other value
            ' takes the reserved branch. Each side adds four rows: either two outputs with a
            ' source and a polarity row each, or Reserved1 to Reserved4. Because of this, the
            ' Timers group starts at the same row index either way.
            If frmMain.ProductProperties.PFCRelays = 1 Then
                ' The two PFC outputs use the same defaults as outputs A to G, Disable and
                ' De-energise, and each starts a section of its own.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output PFC A", "Digital Output PFC A Source", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output PFC A Polarity", "De-energise")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output PFC B", "Digital Output PFC B Source", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Output PFC B Polarity", "De-energise")
            Else
                ' These rows leave group and section empty, so by position they fall under the
                ' Digital Output G section.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved1", "Reserved1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved2", "Reserved2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved3", "Reserved3")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved4", "Reserved4")
            End If

            ' Each timer value is in the unit written in its name. Deep Sleep Mode Delay and Auto
            ' Exit Config Mode have no unit in their names.
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Start/Stop", "Safety Monitoring Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            ' The stopping rows here hold 5 seconds of cooling, 30 of stop action and 10 of
            ' additional stopping time.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "1")
            ' General is used again as a section label here, after being the first section of the
            ' Module group, so the same section name appears in two groups.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "5")
            ' Test Mode Timer is the only row in this group given in minutes. Its default of 3 is
            ' 3 × 60 = 180 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Test Mode Timer (min)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Exit Config Mode", "10")

            ' On a table that starts empty, Generator opens at index 358, after the 19 timer rows.
            ' Alternator Present holds Yes, a Yes or No value, where most other switches in the
            ' table use Enable or Disable.
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator Present", "Yes")
            ' A 4-pole alternator turns at 120 × f / 4 RPM, so 50 Hz gives 1500 RPM. That lies
            ' between the under-speed default of 1400 and the over-speed default of 1600, and it
            ' equals the speed requested from the ECU.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            ' The AC system is the text 3 Phase, the same value the Mains group uses for its own
            ' AC system row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator AC System", "3 Phase")
            ' The minimum healthy voltage of 55 and frequency of 45 equal the under-voltage and
            ' under-frequency shutdown defaults below.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "45")
            ' Phase reversal detection starts disabled with its action at None. Auto load transfer
            ' and wave detection also start disabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Phase Reversal Detection", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Wave Detection", "Disable")

            ' Each limit has a warning and a shutdown, all enabled. The warnings sit inside the
            ' shutdown limits. Under-voltage warns at 90 before shutting down at 55, and
            ' over-voltage warns at 270 before shutting down at 280.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "90")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "280")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold(volt)", "270")

            ' Frequency follows the same pattern. The under-frequency warning of 47 is above the
            ' shutdown of 45, and the over-frequency warning of 52 is below the shutdown of 55.
            ' Together they leave a 47 to 52 Hz band inside both warnings.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "47")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold (Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "Enable")
            ' With the 4-pole default, the 47 to 52 Hz band between the two warnings maps to 120 ×
            ' 47 / 4 = 1410 and 120 × 52 / 4 = 1560 RPM. Both lie inside the 1400 to 1600 RPM
            ' speed thresholds in the Engine group.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "52")


            ' The CT ratio defaults to 150, and the over-current action starts at None, while the
            ' threshold and delay rows still hold 5 amps and 1 second.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "Current Monitoring CT Ratio", "150")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Threshold (Amp)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Delay (sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Current Monitoring CT Location", "On Alt Output Cable")
            ' Here the parameter Current Monitoring holds a choice, Earth Current, rather than an
            ' enable switch. The fan CT ratio starts at 0, unlike the 150 of the section above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fan Current Monitoring", "Current Monitoring", "Earth Current")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fan Monitoring CT Ratio", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Current Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Current Threshold", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Current Delay (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Current Action", "None")
            ' The high and low current actions both start at None, with thresholds of 1 and 0 and
            ' a delay row of 0 seconds between them. Neither threshold has a unit in its name.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Current Threshold", "0")
            ' With a 15 kW rating, the 90 % over-load threshold works out to 0.9 × 15 = 13.5 kW.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "15")
            ' Over-load action starts at None, while its 90 % threshold and 1 second delay are
            ' still written.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Load Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Load Threshold (%)", "90")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Load Nonitoring Delay(sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "1")
            ' External overload trip is the one row in Load Monitoring that starts enabled. Its
            ' threshold of 10 has no unit in its name.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ext Overload Trip", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ext Overload Trip Threshold", "10")

            ' On a table that starts empty, Mains opens at index 404, after the Generator group's
            ' 46 rows. Mains monitoring starts enabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Configuration", "Mains Monitoring", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
            ' This parameter name ends with a space, and the space is part of the stored text, so
            ' an exact lookup of the name has to include it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Partial Healthy Detection ", "Disable")

            ' Each mains limit has a trip value and a return value, with the return on the inner
            ' side of the trip. Under-voltage trips at 55 and returns at 57, a gap of 2.
            ' Over-voltage trips at 280 and returns at 270, a gap of 10.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Under-Voltage Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "57")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Over-voltage Monitoring Enable", "Enable")
            ' The mains trip values of 55 and 280 volts equal the generator's under-voltage and
            ' over-voltage shutdown defaults. The over-voltage return of 270 equals the generator
            ' over-voltage warning. The under-voltage return of 57 differs from the generator's 90
            ' volt warning.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "270")

            ' Frequency follows the same rule. Under-frequency trips at 45 and returns at 47, and
            ' over-frequency trips at 55 and returns at 52.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Under-frequency Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "47")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Over-frequency Monitoring Enable", "Enable")
            ' All four mains frequency values equal the generator frequency defaults: the trips at
            ' 45 and 55 Hz match the shutdowns, and the returns at 47 and 52 Hz match the
            ' warnings.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "52")

            ' On a table that starts empty, Engine opens at index 421, after the 17 Mains rows.
            ' Start Attempts is a plain count of 3.
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure Sensor", "Disable")
            ' This threshold is 4 bar, below the LOP shutdown threshold of 20 bar set later in
            ' this group. All four crank disconnect and pre-crank checks that use oil pressure
            ' start disabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Sensor Monitoring Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Monitor Pressure Switch Before Crank", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Monitor Pressure Sensor Before Crank", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure Switch", "Disable")
            ' Apart from the 60.0 site battery threshold, 1.5 is the only default in the table
            ' written with a decimal point.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "1.5")
            ' These two crank disconnect defaults agree for a 4-pole alternator: 120 × 20 / 4 =
            ' 600 RPM.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect At Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect At Engine Speed (RPM)", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Disable")
            ' Disconnect on charging alternator voltage starts disabled. Its threshold of 50 has
            ' no unit in its name, unlike the crank disconnect frequency and speed rows above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Disconnect Voltage Threshold", "50")

            ' The row after this one depends on MPUSupport. Only a value of 1 adds the flywheel
            ' teeth row, and anything else adds Reserved5. Either way exactly one row is added,
            ' holding 110, so the speed rows that follow keep their positions.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")

            'MPU Support
            If frmMain.ProductProperties.MPUSupport = 1 Then
                ' The flywheel teeth row is the only speed row whose presence depends on the
                ' product. On a table that starts empty, it or Reserved5 sits at index 433, right
                ' after the speed sense source at 432.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth/W-Point Frequency", "110")
            Else
                ' This reserved row carries 110, the same default as the flywheel teeth row.
                ' Reserved1 to Reserved4 carry their own names as values, and Reserved6 onward
                ' carry "0".
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved5", "110")
            End If
            ' At the 45 Hz under-frequency shutdown default, a 4-pole alternator turns at 120 × 45
            ' / 4 = 1350 RPM, below this 1400 RPM threshold. Under-speed shutdown itself starts
            ' disabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "1400")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            ' At the 55 Hz over-frequency shutdown default, the speed is 120 × 55 / 4 = 1650 RPM,
            ' above this 1600 RPM threshold. Unlike under-speed, over-speed has a threshold and a
            ' delay but no enable row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            ' Gross over-speed is given as a percentage, 120, not as RPM like the two thresholds
            ' above it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "120")

            ' Both battery voltage actions start at None. The low and high thresholds of 8 and 15
            ' volts are 7 volts apart, and their delays differ: 30 seconds for low and 10 for
            ' high.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "8")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "10")

            ' Charging alternator failure uses a 10 volt threshold and a 20 second delay, with its
            ' action at None.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator Fail Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Delay (sec)", "20")

            ' The two coolant temperature rows after the timer have no section label of their own,
            ' so by position they belong to the Preheat section.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "10")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Coolant Temperature", "Disable")
            ' This threshold of 25 degC equals the Engine Coolant Temp Warning Threshold default
            ' further down in this group.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Coolant Temperature Threshold (degC)", "25")

            ' Engine type defaults to None, and every ECU measurement and control row below starts
            ' disabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Control Unit", "Engine Type", "None")
            ' The five measurements from the ECU are oil pressure, coolant temperature, engine
            ' speed, running hours and battery voltage, each in a separate Enable or Disable row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Measurements From ECU", "Lube Oil Pressure From ECU", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Coolant Temperature From ECU", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed From ECU", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Running Hours From ECU", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Battery Voltage From ECU", "Disable")

            ' Speed to ECU starts disabled, while the requested speed row still holds 1500, so
            ' that row is present whatever the setting.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Controls To ECU", "Speed To ECU", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Requested Speed To ECU", "1500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start/Stop To ECU", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Preheat To ECU", "Disable")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication Setup", "SGC Source Address", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Source Address", "0")
            ' Each ECU fault uses three rows in the same order: action, activation and activation
            ' delay. All start at None, Never and 0.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Communication Failure Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Communication Failure Activation", "Never")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Communication Failure Activation Delay", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Amber Action", "None")
            ' The five fault blocks add 15 rows, in the order communication failure, amber, red,
            ' malfunction and protect. A new fault type added here shifts every row after it.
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
            ' Protect is the last fault block. The rows that follow return to the Lube Oil
            ' Pressure label first set in Analog Input 1.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECU Protect Activation Delay", "0")

            ' Both LOP alarms start disabled, with the warning threshold of 30 above the shutdown
            ' threshold of 20.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure", "LOP Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown Threshold (bar)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Disable")
            ' The LOP thresholds here are in bar, the same unit as the 4 bar pressure sensor
            ' threshold under Crank Disconnect.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning Threshold (bar)", "30")

            ' Here the shutdown default of 27 is above the warning default of 25. This is the
            ' reverse of the order in the LOP rows above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Coolant Temp Sensor", "Engine Coolant Temp Shutdown", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Coolant Temp Shutdown Threshold", "27")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Coolant Temp Warning", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Coolant Temp Warning Threshold", "25")

            ' The maintenance due date is held in three separate rows: day, month, then year.
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' The filter alarm is set both by engine hours, 250, and by a due day, month and year,
            ' each in a row of its own.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "250")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "2020")

            ' The two branches of this test add the same number of rows. Mode 0 adds Reserved6 to
            ' Reserved64, which is 59 rows. Any other mode adds 4 actuator rows, 30 rows from the
            ' inner test, 10 generator governor rows, 8 engine governor rows, 6 start strategy
            ' rows and 1 running steps row: 4 + 30 + 10 + 8 + 6 + 1 = 59. Keep both sides at 59
            ' when a row is added or removed on either side, so the table has the same length for
            ' every governing mode.
            If (frmMain.ProductProperties.GoverningMode = 0) Then
                ' On a table that starts empty, the 59 rows of either branch fill indices 492 to
                ' 550. These reserved rows leave group and section empty, so by position they fall
                ' under the Maintenance Filter section, and each holds 0.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved6", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved7", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved8", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved9", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved10", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved11", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved12", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved13", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved14", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved15", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved16", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved17", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved18", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved19", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved20", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved21", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved22", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved23", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved24", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved25", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved26", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved27", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved28", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved29", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved30", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved31", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved32", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved33", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved34", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved35", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved36", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved37", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved38", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved39", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved40", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved41", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved42", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved43", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved44", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved45", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved46", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved47", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved48", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved49", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved50", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved51", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved52", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved53", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved54", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved55", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved56", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved57", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved58", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved59", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved60", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved61", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved62", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved63", "0")
                ' Reserved64 ends the mode 0 branch at its 59th row, which is index 550 on a table
                ' that starts empty.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved64", "0")
            Else


                ' This group is added only when GoverningMode is not 0. Its "Governing Mode" row
                ' defaults to "Fixed Speed" whatever the non-zero mode is.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "As Start/Stop Device")
                ' Only this branch opens the Rotary Actuator group. Under mode 0 the table has no
                ' such group and ends with reserved rows inside Maintenance.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Anti Clockwise")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Governing Mode", "Fixed Speed")
                ' Only mode 2 gets the Econoseek and RPM-load rows. Any other non-zero mode gets
                ' Reserved65 to Reserved94 in their place. Both sides add 30 rows: 8 Econoseek
                ' rows plus 11 RPM and load pairs is 8 + 22 = 30, matching the 30 reserved rows.
                If (frmMain.ProductProperties.GoverningMode = 2) Then
                    ' RPM Recovery defaults to 1500, the same as most RPM entries in the table
                    ' below and the speed requested from the ECU.
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "Econoseek", "RPM Recovery", "1500")
                    ' Low Voltage Recovery and Voltage Low Saturation share the default 300. The
                    ' two low load limits share 100, so entry and exit start at the same value.
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Voltage Recovery", "300")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Load Limit Entry", "100")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Load Limit Exit", "100")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Recovery Time", "10")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Voltage Low Saturation", "300")
                    ' The step-up and step-down rates both start at 10.
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM Stepup Rate", "10")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM Stepdown Rate", "10")

                    ' The RPM-load table has eleven pairs, one more than the sensor tables. Ten
                    ' entries use 1500 RPM, and R10 uses 1450 with a load of 95. Some of these
                    ' values are written with a leading or trailing space.
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "RPM-load Table", "RPM R1", "1500 ")
                    ' With those spaces, R1 is stored as "1500 " and L1 as " 10". Trimming before
                    ' parsing gives 1500 and 10, but an exact text comparison with "1500" does not
                    ' match.
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L1", " 10")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R2", " 1500")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L2", "10 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R3", " 1500")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L3", "10 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R4", " 1500")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L4", "10 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R5", "1500 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L5", " 10")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R6", "1500 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L6", "10 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R7", "1500 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L7", "10 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R8", " 1500")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L8", "10 ")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R9", " 1500")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L9", " 10")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R10", " 1450")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L10", " 95")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R11", " 1500")
                    ' The loads are 10 for R1 to R9, then 95 and 100, so L11 of 100 is the largest
                    ' default load.
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L11", " 100")
                Else
                    ' These reserved rows leave group and section empty, so by position they fall
                    ' under the Rotary Actuator General section, after Governing Mode.
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved65", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved66", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved67", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved68", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved69", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved70", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved71", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved72", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved73", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved74", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved75", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved76", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved77", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved78", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved79", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved80", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved81", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved82", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved83", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved84", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved85", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved86", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved87", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved88", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved89", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved90", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved91", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved92", "0")
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved93", "0")
                    ' Reserved94 is the 30th reserved row, so the row after this branch sits at
                    ' the same index as it does after the mode 2 rows.
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved94", "0")
                End If
                ' The droop default of 0 matches the "Fixed Speed (0 % Droop)" selection. The
                ' generator block has ten rows: the same eight target, gain and factor rows as the
                ' engine block below, plus the set speed and droop rows.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Generator EGov Config", "Set Speed Selection", "Fixed Speed (0 % Droop)")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Droop %", "0")
                ' Both EGov blocks start with a target speed of 500 and every gain, setoff,
                ' trigger and factor at 0.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen EGov Target Speed", "500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen EGov Proportional Gain", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen EGov Integral Gain", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen EGov Derivative Gain", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen EGov Friction Setoff", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen EGov Gain schedule trigger (%)", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen EGov Loading Factor", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen EGov Unloading Factor", "0")
                ' The engine block starts a new section. Its eight rows match the last eight
                ' generator rows, from target speed down to unloading factor, with Engine in place
                ' of Gen.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Engine EGov Target Speed", "500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine EGov Proportional Gain", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine EGov Integral Gain", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine EGov Derivative Gain", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine EGov Friction Setoff", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine EGov Gain schedule trigger (%)", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine EGov Loading Factor", "0")
                ' The unloading factor ends the engine block at its eighth row. Together with the
                ' 10 generator rows, this makes 18 of the 59.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine EGov Unloading Factor", "0")
                ' The start strategy rows and the final running steps row close the actuator
                ' group. They are counted in the 59 rows that keep both governing branches the
                ' same length.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low Speed Delay", "2")
                ' The Initial Low Speed of 1100 sits below the 1400 RPM under-speed threshold set
                ' in the Engine group.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low Speed", "1100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID Trigger Speed", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "3")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "3")
                ' Running Steps is the only row in its section and the last row this branch adds.
                ' Its 100 is twice the Cranking Steps default of 50.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If

        Catch ex As Exception
            ' The exception is dropped here. The caller only learns that filling stopped, not at
            ' which row or why.
            Return False
        End Try

        ' Reaching this line means every call returned. Whichever branches ran, the function has
        ' added 551 rows: 35 Module, 54 Digital Inputs, 232 Analog Inputs, 18 Outputs, 19 Timers,
        ' 46 Generator, 17 Mains, 66 Engine, 5 Maintenance and 59 governing rows. On a table that
        ' starts empty, they sit at indices 0 to 550.
        Return True

    End Function

End Module
