Partial Module M_GC500__R2

    ''' <summary>
    ''' Appends this controller's factory-default parameter rows to the first table of
    ''' frmMain.DataSet_string. It returns True on success and False on any exception. Each row
    ''' holds four values: section, group, parameter and default value. An empty section or group
    ''' means the row belongs to the one named above it. A non-empty first column opens a new
    ''' section, in this order: Module, Inputs, Outputs, Timers, Generator, Mains, Engine,
    ''' Maintenance, Rotary Actuator. The table is not cleared first, so calling this on a filled
    ''' table appends a second full set.
    ''' </summary>
    Public Function InitialiseDataTable_GC500_R2() As Boolean
        ' Five ProductProperties flags are tested: RS485Support, RTC, MainsSensing, CTLoad and
        ' GoverningMode. Each test has a branch for the flag equal to 0 and another for any other
        ' value. In every pair both branches add the same number of rows, so the row count never
        ' depends on the flags. Starting from an empty table, the call always leaves 341 rows, at
        ' indexes 0 to 340. All the index figures in the comments below assume that empty start.
        Try
            ' The table takes the product file name before any rows go in. Table names inside a
            ' DataSet must be unique, so a name already held by another table throws and ends in
            ' the Catch before any row is added.
            frmMain.DataSet_string.Tables.Item(0).TableName = frmMain.ProductProperties.FileName

            ' Rows.Add places the four strings in column order, so section, group, parameter and
            ' value must line up with the first four columns of table 0. Every row reads
            ' Tables.Item(0) again, so the first table has to stay the same one for the whole
            ' call. This row gets index 0. The Module section runs to index 27: seven General
            ' rows, two Display rows, four Communication rows and fifteen Auto Exercise and Cyclic
            ' Mode rows.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' An empty first or second column starts nothing new. A reader has to carry the last
            ' non-empty section and group forward itself. Every default is passed as a String,
            ' including numeric ones such as 50, 1200 and 9600.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Language", "English")

            ' Display opens a new group but not a new section, so its first column stays empty and
            ' its two rows, indexes 7 and 8, still belong to Module.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' Every feature flag below chooses between two branches that add the same number of
            ' rows with the same default values. Only the parameter label differs, with "Reserved"
            ' standing in when the flag equals 0. Because the counts match, every later row keeps
            ' its position whatever the flags are. A row added to one branch therefore needs a
            ' matching row in the other, or all rows after it shift. This branch puts the named
            ' rows first; the others test for 0 first, but the outcome is the same.
            If Not frmMain.ProductProperties.RS485Support.Equals(0) Then

                ' The test calls Equals with a boxed Integer 0, so it is true only for a value
                ' equal to that Integer. Anything else, including any non-zero number and not only
                ' 1, takes this branch with the named rows. Either way the four Communication rows
                ' take indexes 9 to 12.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Parity Bit", "None")
            Else

                ' The values match the named branch row for row: None, 2, 9600 and None. Only the
                ' third column changes to Reserved, so a reader that goes by position finds the
                ' same defaults whatever the flag.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "2")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "None")
            End If

            ' Both branches add fifteen rows: six for each exercise event plus three for cyclic
            ' mode. The group labels stay even when the parameter names are reserved, so the
            ' layout reads the same with or without a clock.
            If frmMain.ProductProperties.RTC.Equals(0) Then

                ' This branch runs when RTC equals 0. All fifteen rows are Reserved, yet the
                ' values repeat the named branch exactly. Both events default to Enable, Monthly,
                ' Monday, 1200, 5 and Enable, and cyclic mode defaults to Enable, 1 and 1. These
                ' rows fill indexes 13 to 27.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "5")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "Enable")

                ' The second event reuses the group label Auto Exercise, so the group column alone
                ' cannot tell the two events apart. In the named branch only the Event 1 or Event
                ' 2 label does that. Here even that label is Reserved, which leaves position as
                ' the only difference.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "5")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "Enable")

                ' Cyclic Mode closes the Module section. The next row after the If opens Inputs
                ' with a non-empty first column, so any row added between them shifts every index
                ' from 28 on.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Cyclic Mode", "Reserved", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "1")
            Else

                ' Each event adds six rows in a fixed order: enable, occurrence, starting day,
                ' start time, duration and load enable. Start Time is the four-digit string 1200
                ' with no separator. The second label is spelled Occurance, and exact lookups have
                ' to use it as written.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Occurance", "Monthly")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Starting Day", "Monday")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Start Time", "1200")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Duration", "5")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Load Enable", "Enable")

                ' Below its header, Event 2 uses the same parameter labels as Event 1. A lookup by
                ' a name such as Duration therefore finds two rows in this group, and only
                ' position tells them apart.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Occurance", "Monthly")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Starting Day", "Monday")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Start Time", "1200")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Duration", "5")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Load Enable", "Enable")

                ' Cyclic Mode is both the group label and the first parameter label here. The off
                ' time and the on time both default to 1.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Genset Off Time", "1")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Genset On Time", "1")
            End If

            ' Each of the five digital inputs adds six rows in the same order: Source, Name,
            ' Polarity, Action, Activation, Activation Delay. The analog inputs repeat these six
            ' rows after a sensor selection row.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
            ' Each digital input's Name default is Auxiliary Input followed by its own letter, A
            ' to E. Digital Input A covers indexes 28 to 33, and each later input starts six rows
            ' on, so Digital Input E ends at 57.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' All five digital inputs share the defaults Not Used, Close To Activate, Shutdown,
            ' From Monitoring On and a one second delay. Only the group row and the Name row
            ' differ between them.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Each analog input puts one sensor selection row ahead of the six input rows, seven
            ' rows in all. Analog Input 1 spans indexes 58 to 64 and is named Auxiliary Input G.
            ' The Name letters for analog inputs 1 to 4 run G, H, F, I, so they do not follow the
            ' input numbers.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Ten resistance/temperature pairs follow, each Rn row directly followed by its Tn.
            ' Resistance rises while temperature falls. For example, 35 pairs with 125 Deg C, 220
            ' with 65 and 1000 with 25. Keep each Rn next to its Tn when editing.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "HWT Sensor", "HWT Shutdown", "Enable")
            ' The HWT Sensor group spans indexes 65 to 89: five setting rows at 65 to 69, then
            ' twenty curve rows at 70 to 89. The shutdown row defaults to 30 and the warning row
            ' to 25, both in Deg C.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "HWT Shutdown threshold (Deg C)", "30")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "HWT Warning", "Enable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "HWT Warning threshold (Deg C)", "25")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' Between R5 = 120 at 85 Deg C and R6 = 220 at 65 Deg C, a resistance rise of 100
            ' covers a fall of 20 Deg C. The curve values are stored as strings, so a reader has
            ' to convert them before it can interpolate.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R1", "35")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "T1", "125")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R2", "50")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "T2", "110")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R3", "70")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "T3", "100")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R4", "93")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "T4", "90")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R5", "120")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "T5", "85")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R6", "220")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "T6", "65")
            ' The widest steps lie in the middle of the curve. R6 to R7 adds 238 and R7 to R8 adds
            ' 242, while temperature drops by 20 and then by 10. Near each end the steps are 15 to
            ' 27 at the top of the range and 150 at the bottom.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R7", "458")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "T7", "45")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R8", "700")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "T8", "35")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R9", "850")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "T9", "30")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R10", "1000")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "T10", "25")

            ' The group label ends with a space. Any exact text comparison against it has to
            ' include that space.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            ' Analog Input 2 spans indexes 90 to 96. Its selection defaults to Fuel Level sensor,
            ' and the Fuel Level Monitoring group follows it. In the same way, HWT Sensor follows
            ' Analog Input 1 and its Engine temperature Sensor selection.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' With the 50 Ltr tank below, the 10% shutdown is 5 Ltr and the 15% notification is
            ' 7.5 Ltr. The notification therefore fires before the shutdown as the level drops. A
            ' theft threshold of 50 %/Hr on this tank is 25 Ltr per hour.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' The Fuel Level Monitoring group runs from index 97 to 125: nine setting rows at 97
            ' to 105, then twenty curve rows at 106 to 125. Its thresholds are percentages, and
            ' the tank capacity they refer to comes three rows further down.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' The resistance/level curve runs from 14 at 0% to 184 at 100%, with R and L rows
            ' alternating.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R1", "14")
            ' The L values are levels in percent. The steps are uneven: R3 to R4 climbs 37 for 10
            ' percent, while R8 to R9 climbs only 3 for the same 10 percent. The last step goes
            ' straight from 80 to 100, so there is no 90 point.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "L1", "0")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R2", "22")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "L2", "10")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R3", "37")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "L3", "20")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R4", "74")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "L4", "30")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R5", "110")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "L5", "40")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R6", "139")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "L6", "50")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R7", "159")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "L7", "60")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R8", "171")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "L8", "70")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R9", "174")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "L9", "80")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R10", "184")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "L10", "100")

            ' Analog Input 3 spans indexes 126 to 132, defaults its selection to Not Used and is
            ' named Auxiliary Input F. Its label capitalises Sensor Selection, unlike inputs 1 and
            ' 2, so exact text matches have to follow each row as written.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' The shutdown threshold of 10 bar is below the warning threshold of 15 bar, so a
            ' falling pressure warns first.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            ' The LOP Sensor group spans indexes 133 to 157. Like the HWT and fuel groups, it
            ' follows the analog input whose rows come just before it, with five setting rows and
            ' then twenty curve rows.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' This setting row has an empty string as its default, unlike the other four in the
            ' group. A reader that converts the value column has to accept an empty string here,
            ' as it must for the three maintenance date rows.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' The resistance/pressure curve runs from 10 at 0 to 96 at 5. Points 6 to 10 all
            ' repeat 96 and 5, so only the first six points are distinct.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R1", "10")
            ' The V rows hold the second coordinate of each point, 0 to 5 in steps of 1 from V1 to
            ' V6. Between those points the R rows rise by 20, 18, 16, 16 and 16.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "V1", "0")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R2", "30")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "V2", "1")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R3", "48")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "V3", "2")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R4", "64")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "V4", "3")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R5", "80")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "V5", "4")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R6", "96")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "V6", "5")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R7", "96")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "V7", "5")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R8", "96")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "V8", "5")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R9", "96")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "V9", "5")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "R10", "96")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "V10", "5")

            ' This input carries its own shutdown and warning limits ahead of its curve. The I/O
            ' pairs use the same numbers as the LOP curve above, 10 to 0 up to 96 to 5.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Analog Input 4", "Sensor Selection", "Not Used")
            ' Analog Input 4 spans indexes 158 to 189, thirty-two rows: seven input rows, five
            ' limit rows and twenty curve rows. It is the only analog input whose thresholds sit
            ' inside its own group rather than in a following sensor group.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' This label is Activation Delay(Sec) with no space before the bracket, unlike the
            ' same row in the other inputs. An exact label lookup for input 4 has to use this
            ' form.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Shutdown", "Enable")
            ' The Shutdown Threshold of 10 sits below the Warning Threshold of 20. Warning and
            ' Open Ckt Alarm Action default to the action word None, while Shutdown uses Enable.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "I1", "10")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "O1", "0")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "I2", "30")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "O2", "1")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "I3", "48")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "O3", "2")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "I4", "64")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "O4", "3")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "I5", "80")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "O5", "4")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "I6", "96")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "O6", "5")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "I7", "96")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "O7", "5")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "I8", "96")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "O8", "5")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "I9", "96")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "O9", "5")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "I10", "96")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "O10", "5")

            ' Six outputs, A to F, add two rows each. All are disabled by default.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' The Outputs section takes indexes 190 to 201. Digital Output A sits at 190 and 191,
            ' and each later output starts two rows on, so Digital Output F is at 200 and 201.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Polarity", "Active High")

            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Polarity", "Active High")

            ' Crank hold and rest times here work together with the three start attempts set under
            ' Engine.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' The Timers section starts at index 202 with these four Cranking rows, 202 to 205.
            ' All four default to 5 sec.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' The General timer group holds fourteen rows whatever the flags, at indexes 206 to
            ' 219. The two rows that depend on mains sensing sit at 207 and 210.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' The mains-only timers are swapped one-for-one with reserved rows. The general timer
            ' group therefore has the same length with or without mains sensing.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' MainsSensing is tested three times in this function: here, for the return delay
                ' below and for the whole Mains section. Each test uses the same Equals(0)
                ' condition, so all three read the flag the same way within one call.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "2")

            Else

                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If

            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")

            ' Same one-row swap as the mains detect delay above; the value 5 is kept in both
            ' branches.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "5")

            Else

                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If
            ' The nine rows from here to Auto Exit Time do not depend on any flag. Most delays are
            ' 5 sec. Power Save Mode Delay is 30 sec, and the deep sleep, sounder and auto exit
            ' rows are 60 sec.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")

            ' Generator opens the next section. Its rows run from index 220 to 258: eight
            ' Alternator Config rows, eight voltage rows, eight frequency rows and fifteen current
            ' and load rows.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' Four poles at the 50 Hz healthy frequency give 120 × 50 / 4 = 1500 RPM. This matches
            ' the Target Speed default in both governor groups.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Number of Poles", "4")
            ' AC System here defaults to 1 Phase, while the Mains AC system row in the Mains
            ' section defaults to 3 Phase.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "AC System", "1 Phase")
            ' The healthy minimums of 200 volt and 50 Hz lie inside the shutdown limits below: 180
            ' to 260 volt and 45 to 55 Hz. The warning rows are off by default and carry the same
            ' thresholds as the shutdowns.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' The label ends with a space, and the same label text appears under Mains Config.
            ' Exact text comparisons have to include the space.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Auto Load Transfer", "Disable")

            ' Each of the four voltage limits is a pair of rows: an enable row, then its
            ' threshold. The enable rows in the voltage and frequency groups take Yes or No, not
            ' the Enable and Disable words used in many other groups.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")

            ' The frequency group uses the same pair order as the voltage group: UF shutdown, UF
            ' warning, OF shutdown, OF warning. OF Shutdown Threshold(Hz) has no space before the
            ' bracket, so exact label matches have to use that form.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' Both branches add fifteen rows, six for current and nine for load, with identical
            ' defaults.
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                ' This branch runs when CTLoad equals 0. Its fifteen rows take indexes 244 to 258,
                ' the last rows of the Generator section, just as the named branch's rows do.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "120")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "0.1")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")

                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Load Monitoring", "Reserved", "40")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "110")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "30")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "10")
            Else
                ' The CT Correction Factor default, 0.1, appears here and in its Reserved twin. It
                ' is the only default in this function written with a decimal point, so a reader
                ' that parses values as whole numbers would fail on it.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "CT Correction Factor", "0.1")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

                ' With the 110% over-load threshold, this 40 kW rating trips at 44 kW.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
                ' Unbalanced load uses the same Shutdown action as over-load and over-current,
                ' with a 10 percent threshold and a 10 sec delay. Extended Over-load Trip is an
                ' enable row followed by its own percentage.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")
            End If

            ' Both branches add seventeen rows: five config rows, then three for each of the four
            ' limit groups.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' This branch runs when MainsSensing equals 0, the same condition as the two timer
                ' rows. Seventeen rows are added either way, at indexes 259 to 275, and this first
                ' row opens the Mains section in both branches.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "3 Phase")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "None")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "Disable")

                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Under Voltage Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "150")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "180")

                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Over voltage Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "250")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "280")

                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Under Frequency Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "20")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "30")

                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Over Frequency Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "60")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "65")


            Else

                frmMain.DataSet_string.Tables.Item(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Phase Reversal Action", "None")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Partial Healthy Phase", "Disable")

                ' In this branch each limit group is an enable row, a trip level and a return
                ' level. Under voltage trips at 150 volt and returns at 180. Over voltage trips at
                ' 280 and returns at 250. Under and over frequency trip at 20 and 65 Hz and return
                ' at 30 and 60.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")

                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")

                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If

            ' The Engine section opens at index 276. Crank Disconnect takes eleven rows, 276 to
            ' 286, and is followed by Speed Monitoring at 287 to 295.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            ' The disconnect pressure threshold of 4 bar is below both the 10 bar LOP shutdown
            ' threshold and the 15 bar warning threshold set under Inputs.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' At four poles, 20 Hz corresponds to 120 × 20 / 4 = 600 RPM, the same figure as the
            ' Engine Speed row that follows.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' Flywheel Teeth and W-Point Frequency both default to 110. Engine Speed Sense Source
            ' comes first in the group and defaults to Alternator frequency.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "W-Point Frequency", "110")
            ' The under-speed limit of 700 RPM and the over-speed limit of 1600 RPM bracket the
            ' 1500 RPM target speed.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            ' Under-speed has its own enable row, Under-speed Shutdown, but over-speed has none.
            ' It is set by its threshold and delay alone.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            ' The gross over-speed limit is a percentage, 100, while the other speed limits in
            ' this group are in RPM.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' The default battery window is 9 to 18 volt, with a 30 sec delay on each side before
            ' the warning.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            ' Charging alternator failure has a threshold of 10 volt and a delay of 30 sec. Its
            ' action defaults to Shutdown, unlike the two battery rows above, which default to
            ' Warning.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            ' Preheat Timer defaults to 0 sec. The temperature limit row is Disable, while its 60
            ' degC limit is still filled in. The label writes degC, not the Deg C used under
            ' Inputs.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            ' The Maintenance section opens at index 308. Filter has two fixed rows, then three
            ' date rows from the RTC test, so the section runs from 308 to 312.
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Due At Engine Hours", "100")

            ' Three date rows either way, all with empty defaults, so the maintenance group has
            ' the same length with or without a clock.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                ' This branch runs when RTC equals 0, the same condition as the Auto Exercise
                ' test. Reserved rows therefore appear in both places together or in neither.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "")

            Else
                ' Day, month and year are three separate rows, each with an empty default.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Alarm Due Year", "")
            End If


            ' Both branches add 28 rows: 3 general, 6 start strategy, 10 generator governor, 8
            ' engine governor and 1 start/stop. Anything changed in one count has to change in the
            ' other.
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' This branch runs when GoverningMode equals 0. These rows take indexes 313 to
                ' 340. The droop position gets Reserved with 0 here without CTLoad being tested.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "4")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "Clockwise")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "60")

                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Gen EGov Config", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "0")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "1500")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "25")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "50")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "100")

                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "25")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "50")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "100")

                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
            Else
                ' The named rows keep the same group layout as the Reserved branch: three General
                ' rows, then six Engine Start Strategy rows starting with Cranking Steps.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "PID On Time", "60")

                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
                ' This row depends on current sensing, not on governing. It is one row either way,
                ' so the generator governor group stays at ten rows for every flag combination.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Droop %", "0")
                End If

                ' Target Speed 1500 appears in both governor groups. Its eight rows, through
                ' Unloading Factor, repeat in the same order and with the same values in the
                ' Engine group that follows. The Gen group has two extra rows ahead of them.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Target Speed", "1500")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Unloading Factor", "100")

                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Engine EGov Configuration", "Target Speed", "1500")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "", "Unloading Factor", "100")

                ' Running Steps is the last row added. It lands at index 340, so the table holds
                ' 341 rows whatever the flags.
                frmMain.DataSet_string.Tables.Item(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If

        Catch ex As Exception
            ' Any failure is reported only as False and the exception is dropped. This includes a
            ' missing table 0, fewer than four columns, or a value the column type rejects. Rows
            ' added before the failure are not removed.
            Return False
        End Try

        ' This line is reached only when nothing threw inside the Try. The Catch returns False
        ' itself, so control never falls through to here after a failure.
        Return True

    End Function


End Module
