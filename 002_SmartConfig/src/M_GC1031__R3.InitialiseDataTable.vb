' Fills the first table of frmMain.DataSet_string with default settings, one row per setting, each
' row holding four strings: a top-level section, a subgroup, a setting label and a default value.
' The sections run in a fixed order from Module through Inputs, Outputs, Timers, Generator, Mains,
' Engine and Maintenance to Rotary Actuator. A section or subgroup name is written only on the
' first row it covers, so the rows below it are tied to it by position alone. Flags in
' frmMain.ProductProperties choose, block by block, between named labels and rows labelled
' Reserved. The function returns True when every row is added and False when any step throws.
Partial Module M_GC1031__R3

#Region "InitialiseDataTable_GC1031"
    ''' <summary>
    ''' To Initialise the dataset and datatable.
    ''' </summary>
    ''' <returns>True: If the initialisation was successfull.</returns>
    Public Function InitialiseDataTable_GC1031_R3() As Boolean
        ' The rename and every row sit inside one Try, so any failure ends the whole run. Failures
        ' include a DataSet with no tables, or a first table with fewer than four columns, where
        ' Rows.Add rejects the surplus values.
        Try
            ''sets the datatable name
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName
            ''''Add the rows to the Datatable
            ''General
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' The rows from here down to Day light savings fall under General only because they
            ' sit below it. Their subgroup column stays empty until a new subgroup name appears.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Day light savings", "Disable")
            ' Display fills the second column while the first stays empty, because this row is
            ' still inside the Module section; Power Save Mode below falls under Display by
            ' position.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' Both branches add four rows with the same values in the same order (None, 2, 9600,
            ' None); only the labels differ. For example, with RS485Support equal to 0 the second
            ' row reads Reserved with value 2, and when Equals(0) is False it reads MODBUS Slave
            ' ID with value 2. The row count and the value positions therefore do not depend on
            ' the flag.
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                ' The named branch writes the Communication subgroup on its first row just as the
                ' Reserved branch does, so the subgroup column is the same whichever branch runs.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")

            End If
            ' The RTC flag picks between thirteen Reserved rows and thirteen named rows with
            ' matching values position by position: Disable, 20 min run, Weekly, 1, 1200, Disable,
            ' then Disable, January, 1, 1200, January, 1, 1200. The block has the same length
            ' either way, and RTC is tested again for the Maintenance date rows further down.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20 min run")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Weekly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                ' Auto Exercise is written again in the second column on this seventh row, which
                ' opens a second run of rows under the same subgroup text. The named branch does
                ' the same on its 45 min Burn Off row, so both branches stay aligned.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")

            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise Option", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Standard Cycle", "20 min run")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Weekly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event Day", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ECO cise", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "45 min Burn Off", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Month", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Day", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Month", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Day", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Start Time", "1200")
            End If
            'Inputs


            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' Labels such as Source and Name repeat in every input block, so a lookup by label
            ' alone cannot tell the inputs apart; only the nearest subgroup row above, or the row
            ' position, can.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            'Digital Input D
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            'Analog input 1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' For Analog Input 1 this is the only extra setting before the point table, whereas
            ' Inputs 2, 3 and 4 each add several threshold rows first.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' The point table has ten pairs, each pair an R row followed by its T row, twenty rows
            ' in all. The R defaults rise from 35 to 1000 while T falls from 125 to 25; for
            ' example, the third pair is R3 70 with T3 100.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "35")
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

            'Analog Input 2 Fuel level Input
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' From this row to the end of the following point table, the nearest subgroup text
            ' above is Fuel Level Monitoring rather than Analog Input 2, even though the Inputs
            ' section continues.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' Here the pairs are R and L rows, and both rise: R from 14 to 184 and L from 0 to
            ' 100. L steps by 10 each time except from L9 80 to L10 100.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "14")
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


            'Analog Input 3
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' LOP Sensor opens a new subgroup, so the nearest subgroup text above these five rows
            ' and the table below them is LOP Sensor.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' This default value is an empty string, so code reading the value column must accept
            ' empty text here, as it must for the three Maintenance date rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' Pairs here are R and V rows. The first six pairs step R by 20, 18, 16, 16 and 16
            ' while V steps by 1 from 0 to 5. Pairs 6 to 10 all hold R 96 with V 5, so the last
            ' point appears five times.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V6", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V10", "5")



            'Analog Input 4
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 4", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' This label has no space before (Sec), unlike the other Activation Delay rows, so a
            ' match on the exact text must use this form.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O6", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "O10", "5")


            ''outputs
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")


            ''Timer settings 
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' Every delay in this General subgroup defaults to 5 seconds except these: Safety
            ' Monitoring Delay at 10, Mains Detect at 2, Alternator Detect at 3, Power Save Mode
            ' Delay at 30, and the last three rows at 60.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' MainsSensing adds exactly one row here either way, so this row keeps its place
            ' between its neighbours. With the flag equal to 0 it reads Reserved with value 2;
            ' otherwise it reads Mains Detect Delay (sec) with value 2.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")

            ' The second MainsSensing test also adds one row with value 5, so the rows after it
            ' keep their positions; the same flag later chooses the whole Mains section.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")

            ' Generator opens with Alternator Config. Its ten rows run down to Genset Nominal
            ' Frequency, because no new subgroup text appears until Voltage Monitoring.
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' This label ends with a space, as does the Phase Reversal Detection row in the named
            ' Mains branch; lookups by exact text must include that space.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Nominal Voltage (volt)", "230")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Nominal Frequency (Hz)", "50")

            ' Voltage Monitoring has eight rows forming four enable and threshold pairs: under
            ' shutdown, under warning, over shutdown and over warning. Shutdowns default to Yes
            ' and warnings to No, and each warning threshold copies its shutdown threshold, such
            ' as 180 volt for both UV rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")

            ' This block has the same layout as the voltage block, with 45 Hz under and 55 Hz
            ' over; the OF Shutdown Threshold label has no space before (Hz).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' CTLoad picks between fourteen Reserved rows and fourteen named rows with the same
            ' values in the same order. Under Current monitoring these are 200, Shutdown, 120, 10
            ' and On Alt Output Cable; under Load Monitoring they are 40, Shutdown, 110, 30,
            ' Shutdown, 10, 10, Enable and 10. The table length does not depend on this flag, and
            ' CTLoad is tested again inside the Rotary Actuator block.
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Reserved", "40")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "110")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")

            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
                ' In the named branch, Load Monitoring opens at Generator Rating (kW), which is
                ' the same position as the first Reserved row under Load Monitoring in the other
                ' branch.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")
            End If
            ' Both branches add sixteen rows. The four Mains Config values
            ' are Disable, 3 Phase, Disable, None on either side; the named branch only spaces
            ' them as two pairs. The four trip/return groups follow with 150/180, 280/250, 20/30
            ' and 65/60 (the Reserved rows keep 250/280 and 60/65).
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' Both branches put Mains in the first column of their first row, so the section
                ' begins here whichever branch runs.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")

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
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If


            ' Engine has three subgroups, none chosen by a product flag: Crank Disconnect with
            ' nine rows, Speed Monitoring with eight and Battery Monitoring with six.
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")

            ' Speed defaults to the Alternator frequency source, with Flywheel Teeth 110 also
            ' given. Under-speed is 700 RPM and over-speed 1600 RPM, each with a 3 second delay,
            ' while the gross over-speed row is a percentage, 100.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' The low and high battery rows mirror each other: an action of Warning, a threshold
            ' in volts (9 low, 18 high) and a 30 second delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            ' Maintenance starts a new section. Its Filter subgroup holds an alarm action and an
            ' engine-hour due point, followed by three date rows chosen by RTC.
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' Three rows are added either way, all with empty values. They are labelled Reserved
            ' when RTC equals 0, and Alarm Due Day, Month and Year otherwise.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If
            ' GoverningMode chooses the last section. When it equals 0, the Reserved branch adds
            ' 28 rows, including an Engine EGov Configuration subgroup of eight rows. Otherwise
            ' the named branch adds 20 rows with no such subgroup, so unlike the earlier flag
            ' blocks this one changes how many rows the table ends with.
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")

                ' Gen EGov Config has ten rows in both branches, with the same values in order:
                ' Isochronous, 0, 1500, 25, 100, 50, 100, 1, 100, 100.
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
                ' These eight values repeat the last eight Gen EGov values and appear only in this
                ' branch. That puts the Start / Stop Device Config row eight places later than in
                ' the named branch.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
            Else
                ' The first nine rows, under General and Engine Start Strategy, carry the same
                ' values in the same order as the Reserved branch: PID, 4, Clockwise, then 50,
                ' Isochronous, Enable, 1600, 1600, 60.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "60")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
                ' A nested CTLoad test picks only the label of the second Gen EGov row, with value
                ' 0 either way, so no row moves. For example, GoverningMode non-zero with CTLoad 0
                ' gives Set Speed Selection, then Reserved 0, then Target Speed 1500.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Droop %", "0")
                End If

                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")
                ' This row ends the table in the named branch; in the Reserved branch the Start /
                ' Stop Device Config row with value 100 is also the last row.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If

        Catch ex As Exception
            ' The exception is discarded and the caller sees only False. Rows already appended are
            ' not removed, so the table may hold only part of the default set.
            Return False
        End Try
        ' This line is reached only when the Try block finished without an exception, meaning
        ' every row for the current flag combination was appended.
        Return True
    End Function
#End Region

End Module
