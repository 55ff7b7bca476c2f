' Fills the first table of the main form's FileSavingDataSet with a full default configuration,
' one row per setting, in a fixed order: general parameters, inputs, outputs, timers, generator,
' mains, engine, maintenance and rotary actuator settings, then a delimiter row and a block of
' text labels. Each row holds four strings: section, group, setting label and default value, with
' section and group written only on the first row they apply to. Flags in
' frmMain.ProductProperties choose between real labels and "Reserved" placeholders. Each pair of
' branches adds the same number of rows, so every later row keeps the same position whatever the
' flags are. The single function reports success as True and any exception as False.
Partial Module M_GC701__R1
    ''' <summary>
    ''' Appends rows to Tables(0) in order and never clears it, so rows already in the table stay
    ''' ahead of these and a second call adds a second full set after the first. The four arguments
    ''' to each Rows.Add fill the table's first four columns positionally: section, group, label,
    ''' value. An empty string in the first or second column means the row continues the section or
    ''' group of the nearest earlier row that named one.
    ''' </summary>
    Public Function InitXmlDataTable_GC701_R1() As Boolean
        ' Everything below runs under one handler. A missing Tables(0), a table with fewer than
        ' four columns (Rows.Add rejects a longer value array) or a rename clash all end in the
        ' Catch and a False result.
        Try

            ' Renames the first table after the product's file name before any rows are added.
            ' DataTable.TableName throws if another table in the same DataSet already has that
            ' name, which sends control to the Catch before a single row is written.
            frmMain.FileSavingDataSet.Tables.Item(0).TableName = frmMain.ProductProperties.FileName


            'Parameters           
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            ' The opening parameter rows carry neither a section nor a group name. They sit at the
            ' top of the table as an unnamed block ahead of the first group.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language", "English")

            ' Starts the "Display" group while the section column stays empty. Power Save Mode
            ' belongs to Display only by position, because its group column is blank.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' With RS485 support flagged as 0, the communication rows keep their slots and default
            ' values, and only their labels become "Reserved". Both branches add four rows, so
            ' rows further down do not move when the flag changes.
            If (frmMain.ProductProperties.RS485Support.Equals(0)) Then
                ' Placeholder rows hold the same values as the named rows in the Else branch:
                ' None, 2, 9600 and None, in that order.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "9600")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                ' Named communication rows. The defaults are slave ID 2, baud rate 9600 and no
                ' parity, with communication mode set to None.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                ' Slave ID is stored as the string "2", like every other value here. Any numeric
                ' use depends on the reader of this table converting it.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If


            ' With the RTC flag at 0, the clock-based scheduling rows become "Reserved". Each
            ' branch adds fifteen rows (six per exercise event plus three for cyclic mode) with
            ' identical values, so only the labels depend on the flag.
            If (frmMain.ProductProperties.RTC.Equals(0)) Then
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")

                ' The second event block repeats the group text "Auto Exercise". Only its
                ' position, six rows after the first block, tells the two events apart in the
                ' placeholder branch.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1200")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")

                ' Three cyclic-mode placeholders with values Enable, 1 and 1. These match the
                ' named cyclic rows in the Else branch.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Reserved", "Enable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
            Else
                ' Event 1 defaults to Enable, Monthly, Monday, start 1200, duration 5 and load
                ' Enable. The event's number appears only in the label column of its first row.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Duration", "5")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Enable", "Enable")

                ' Event 2 reuses the same group text and the same six defaults as Event 1. The
                ' "Event 2" label on its first row is what separates the two blocks.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Duration", "5")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Enable", "Enable")

                ' The cyclic group's first label repeats the group name. Off and on times both
                ' default to "1".
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Time", "1")
            End If

            'INPUT            
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
            ' Continues the "Inputs" section begun on the row above. Digital inputs A to E each
            ' take exactly five rows in the same order: Source, Polarity, Action, Activation and
            ' Activation Delay. That makes twenty-five rows before the first analog input.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Input B starts five rows after input A. The group name alone marks the start of each
            ' input block.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Input C uses the same five labels and defaults as A and B: Not Used, Close To
            ' Activate, Shutdown, From Monitoring On, 1.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Input D, same five-row layout.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Input E closes the digital input run. The next row begins analog inputs.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Each analog input opens with a sensor selection row followed by the same five rows
            ' the digital inputs use. Input 1 defaults to the engine temperature sensor.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' The "HWT Sensor" settings form their own group after analog input 1. The shutdown
            ' threshold of 30 sits above the warning threshold of 25, so the warning is reached
            ' first as temperature rises.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "HWT Sensor", "HWT Shutdown", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Shutdown threshold (Deg C)", "30")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Warning", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Warning threshold (Deg C)", "25")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")

            ' Ten R/T point pairs, written as alternating rows R1, T1, R2, T2 and so on, for
            ' twenty rows in all. R rises from 35 to 1000 while T falls from 125 to 25. For
            ' example, R5 is 120 paired with T5 at 85, and R10 is 1000 paired with T10 at 25.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "35")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T1", "125")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "50")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T2", "110")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "70")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T3", "100")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "93")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T4", "90")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "120")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T5", "85")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "220")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T6", "65")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "458")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T7", "45")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "700")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T8", "35")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "850")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T9", "30")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "1000")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T10", "25")

            ' Analog input 2 defaults to the fuel level sensor. Its group text is stored exactly
            ' as written, including the trailing space.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Fuel settings: the shutdown threshold of 10% lies below the notification threshold
            ' of 15%, so the notification comes first as the level drops. Tank capacity defaults
            ' to 50.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")

            ' Ten R/L point pairs in alternating rows. R rises from 14 to 184 while L climbs in
            ' steps of 10, from 0 at R1 to 80 at R9, then jumps to 100 at R10 (R=184).
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "14")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L1", "0")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "22")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L2", "10")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "37")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L3", "20")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "74")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L4", "30")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "110")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L5", "40")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "139")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L6", "50")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "159")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L7", "60")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "171")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L8", "70")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "174")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L9", "80")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "184")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L10", "100")

            ' Analog input 3 defaults to Not Used for both sensor selection and source. The
            ' remaining five rows follow the same layout as the other inputs.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' LOP settings: the shutdown threshold of 10 is below the warning threshold of 15. The
            ' open-circuit row is added with an empty value rather than Enable or Disable.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")

            ' Ten R/V point pairs in alternating rows. From pair 6 onward every pair repeats R=96
            ' and V=5, so the points are flat after the sixth pair. For example, R3 is 48 paired
            ' with V3 at 2.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "10")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V1", "0")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "30")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V2", "1")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "48")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V3", "2")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "64")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V4", "3")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "80")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V5", "4")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "96")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V6", "5")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "96")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "96")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "96")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "96")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")

            ' Analog input 4 keeps its threshold and curve rows inside its own group rather than
            ' in a separate sensor group. Its delay label is written without the space used by the
            ' other inputs, and it is stored exactly as given.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 4", "Sensor Selection", "Not Used")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' The threshold defaults are shutdown 10 and warning 20, with warning and open-circuit
            ' actions set to None.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            ' Ten I/O point pairs in alternating rows, with the same numbers as the LOP R/V pairs:
            ' 10/0, 30/1, 48/2, 64/3, 80/4, then 96/5 repeated through pair 10.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I1", "10")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O1", "0")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I2", "30")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O2", "1")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I3", "48")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O3", "2")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I4", "64")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O4", "3")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I5", "80")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O5", "4")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I6", "96")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O6", "5")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I7", "96")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O7", "5")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I8", "96")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O8", "5")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I9", "96")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O9", "5")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I10", "96")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "O10", "5")


            'OUTPUT      

            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' Continues the "Outputs" section begun on the row above. Digital outputs A to F take
            ' two rows each, Source and Polarity, defaulting to Disable and Active High. That
            ' makes twelve rows.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            ' Output B, same two-row layout.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            ' Output C, same two-row layout.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            ' Output D, same two-row layout.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            ' Output E, same two-row layout.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            ' Output F is the last output. The next row opens the Timers section.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")


            'TIMERS            
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' Continues the "Timers" section and its Cranking group. All four cranking timers
            ' default to 5 seconds.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' The General timer group. The safety monitoring delay defaults to 10 seconds.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' Mains sensing at 0 turns this slot into "Reserved". Either branch adds one row with
            ' value "2", so the rows below do not shift.
            If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If
            ' This placeholder is added whatever the flags are, so it always holds a slot inside
            ' the General timer group.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "3")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            ' A second check of the mains sensing flag, again one row either way with value "5".
            If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If

            ' The cooling, stop action and additional stopping times all default to 5 seconds.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            ' An unconditional placeholder that keeps a slot between the stopping and power-save
            ' timers.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "5")
            ' The delays default to 30 seconds for power-save and 60 seconds for deep sleep,
            ' sounder and auto exit. Screen changeover defaults to 5 seconds.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")


            'GENERATOR            
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Reserved", "No")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "4")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1 Phase")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "200")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")

            ' Voltage placeholders come in pairs of a Yes/No value and a number. The values are
            ' 180 twice, then 260 twice.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "Reserved", "Yes")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "180")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "No")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "180")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Yes")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "260")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "No")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "260")

            ' Frequency placeholders follow the same Yes/No-then-number pattern, with 45 twice and
            ' then 55 twice.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "Reserved", "Yes")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "45")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "No")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "45")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Yes")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "55")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "No")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "55")

            ' A CT load flag of 0 turns the current and load monitoring labels into "Reserved".
            ' Both branches add fifteen rows (six current, nine load) with identical values, so
            ' only the labels depend on the flag.
            If (frmMain.ProductProperties.CTLoad.Equals(0)) Then

                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "120")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0.1")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")

                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Reserved", "40")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "30")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
            Else

                ' Named current-monitoring rows: CT ratio 200, over-current at 120 A after 10 s,
                ' correction factor 0.1.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

                ' Named load-monitoring rows: 40 kW rating, over-load at 110% after 30 s,
                ' unbalanced load at 10% after 10 s, extended trip Enable at 10%.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")
            End If


            'MAINS                       
            If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then

                ' The Mains section header sits on the first row of both branches. Each branch
                ' adds seventeen rows (five config rows plus three for each of the four monitoring
                ' groups), so the Engine rows start at the same index either way.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")

                ' The under-voltage placeholders hold Enable, 150 and 180.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Reserved", "Enable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "150")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "180")

                ' The over-voltage placeholders hold Enable, 250 and 280, lower value first.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Reserved", "Enable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "250")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "280")

                ' The under-frequency placeholders hold Enable, 20 and 30.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Reserved", "Enable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "20")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "30")

                ' The over-frequency placeholders hold Enable, 60 and 65.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Reserved", "Enable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "65")
            Else

                ' Named mains configuration. Mains monitoring defaults to Disable on a 3-phase
                ' system, with phase reversal and partial healthy phase both disabled.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Partial Healthy Phase", "Disable")

                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
                ' The under-voltage trip at 150 V lies below the return level of 180 V, so the
                ' return point sits 30 V inside the healthy range.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")

                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
                ' The over-voltage trip at 280 V lies above the return level of 250 V, mirroring
                ' the under-voltage pair with a 30 V gap.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")

                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
                ' The under-frequency trip at 20 Hz lies below the return level of 30 Hz.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
                ' The over-frequency trip at 65 Hz lies above the return level of 60 Hz, a 5 Hz
                ' gap.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If


            'ENGINE            
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' Continues the Engine section's Crank Disconnect group of eleven rows. Start attempts
            ' default to 3, and the LOP disconnect pressure to 4 bar.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' The crank disconnect also defaults to an alternator frequency of 20 Hz, an engine
            ' speed of 600 RPM and a charging alternator voltage threshold of 1.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            ' Speed sensing defaults to MPU, with 110 flywheel teeth and a W-point frequency of
            ' 110.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "MPU")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "W-Point Frequency", "110")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' The under-speed threshold of 700 RPM lies below the over-speed threshold of 1600
            ' RPM, and both use a 3 s delay. Gross over-speed is given as a percentage, 100.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' The low battery threshold of 9 V and the high battery threshold of 18 V both use
            ' Warning with a 30 s delay.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            ' Charging alternator failure defaults to Shutdown below 10 V after 30 s.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            ' The preheat timer defaults to 0 seconds. The temperature limit is Disable, with a
            ' stored limit of 60 degC.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")


            'MAINTENANCE            
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' Continues the Maintenance section's Filter group. The alarm defaults to Notification
            ' at 100 engine hours.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' A third RTC check: either branch adds three rows with empty values, so the filter
            ' group always has five rows.
            If (frmMain.ProductProperties.RTC.Equals(0)) Then
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If


            'ROTARY ACTUATOR            
            If (frmMain.ProductProperties.GoverningMode.Equals(0)) Then
                ' The General and Engine Start Strategy placeholders are three and six rows, with
                ' the values PID, 4, Clockwise, then 50, Isochronous, Enable, 1600, 1600, 60.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "4")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")

                ' The Gen EGov group is ten placeholder rows, opening with Isochronous and 0.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Reserved", "Isochronous")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1500")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")


                ' The Engine EGov group is eight placeholder rows with the values 1500, 25, 100,
                ' 50, 100, 1, 100, 100.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")

                ' A single-row group, Start / Stop Device Config, with value 100.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")

            Else
                ' The same General and Engine Start Strategy placeholders and values as the other
                ' branch.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "4")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "60")

                ' The Gen EGov group opens here. The row added by the nested check below brings it
                ' to the same ten rows as in the other branch.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Reserved", "Isochronous")

                ' The nested CT load check adds exactly one row whichever way it goes, so the
                ' group length stays fixed.
                If (frmMain.ProductProperties.CTLoad.Equals(0)) Then
                    Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
                End If

                ' The remaining eight Gen EGov rows, with the same values as the other branch.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1500")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")


                ' The Engine EGov group, eight rows with the same values as the other branch.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")

                ' The last settings row. The delimiter follows immediately after the If block.
                Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
            End If
            'DELIMITER
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            'STRINGS
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            ' Continues the "Strings" section, which comes after the "|END|" delimiter row. The
            ' delimiter separates the settings rows above from these text rows. Nine Aux Input
            ' labels, A to I, each default to their full "Auxiliary Input" name.
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")
            ' The profile name is the final row the function adds, defaulting to "Profile 1".
            Call frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

        Catch ex As Exception
            ' The exception is discarded and only False reaches the caller. Rows added before the
            ' failure stay in the table, because each Rows.Add takes effect at once.
            Return False
        End Try
        ' Reached only when every step above finished without throwing.
        Return True
    End Function
End Module
