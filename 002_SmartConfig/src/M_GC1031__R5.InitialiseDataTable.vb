' Builds the factory-default settings for one control-unit model as rows in the first table of
' frmMain.DataSet_string. Each row holds four strings: top-level section, group, parameter label
' and default value. The section and group columns are filled only on the first row of each
' section or group and left empty on the rows under it, so the table reads as a tree in row order.
' Five flags in frmMain.ProductProperties (RS485Support, RTC, MainsSensing, CTLoad, GoverningMode)
' choose, block by block, between real labels and "Reserved" labels. Both sides of every such
' branch add the same number of rows, so the position of each later row does not depend on the
' flags. The function returns True once every row is added and False if any step throws.
Partial Module M_GC1031__R5
    ''' <summary>
    ''' This function initialises the table which will hold the control unit settings data
    ''' </summary>
    Public Function InitialiseDataTable_GC1031_R5() As Boolean
        ' All the work sits inside one Try. An exception from Tables(0), for example when the data
        ' set holds no table, or from Rows.Add, for example when the table has fewer than four
        ' columns, jumps to the Catch, which returns False. Rows added before the failure are not
        ' removed, so a False result can leave a partly filled table. The table is not cleared
        ' first either, so calling this twice appends a second full set of defaults after the
        ' first.
        Try

            ' The table name is copied from ProductProperties.FileName as it stands at call time.
            ' None of the rows added below depend on it.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

            ' This row opens both the "Module" section and its "General" group. The positional
            ' Rows.Add overload places the four strings into the table's columns in column order,
            ' so Tables(0) must already have its columns ordered as section, group, label, value.
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")

            ' With section and group left empty, this row and the ones after it belong to
            ' "Module"/"General" from the row above until a new group label appears. Values are
            ' stored as display text such as "Stop", "Enable" or "English", not as codes.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            ' "Language" closes the General group. The next row starts a new group by filling only
            ' the second column.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")

            ' Even numeric defaults such as the 50 percent contrast are stored as strings; every
            ' value in this table is text.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            ' This "Power Save Mode" switch pairs with "Power Save Mode Delay (sec)", which the
            ' Timers section later adds with a default of 30.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")


            ' Both branches add four rows with identical values, in order "None", "2", "9600",
            ' "None". Only the labels differ. With RS485Support = 0, the row after the Display
            ' group is ("", "Communication", "Reserved", "None") instead of "Communication Mode",
            ' and the three rows after it keep the same positions.
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None") 'CM_MB_PB

            Else
                ' The baud rate default of 9600 and the slave ID of 2 are plain strings like the
                ' rest of the table, so no range is enforced here.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None") 'CM_MB_PB

            End If

            ' Each branch adds 12 rows, and their values match position by position: Disable, 20
            ' min run, Weekly, 1, 1200, then Disable, January, 1, 1200, then January, 1, 1200.
            ' With RTC = 0, the fifth row of the block is ("", "", "Reserved", "1200") where the
            ' other branch has "Start Time".
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20 min run")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Weekly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200") 'starttme


                ' In the reserved layout this row repeats the "Auto Exercise" group label at the
                ' same position as the "45 min Burn Off" row in the other branch, so both layouts
                ' begin their second group row at the same index.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")

                ' The last three reserved rows stand in for the second event's month, day and
                ' start time, carrying the same defaults.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200") 'starttme

            Else
                ' The first five rows describe the regular exercise: an on/off option, a cycle
                ' length text, an occurrence of "Weekly", an event day of 1 and a start time
                ' stored as the four-character string "1200".
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise Option", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Standard Cycle", "20 min run")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Weekly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event Day", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200") 'starttme

                ' "Auto Exercise" is written a second time as a group label. The two scheduled
                ' events follow it, each taking exactly three rows in the order month, day, start
                ' time.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "45 min Burn Off", "Disable")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Month", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Day", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 1 Start Time", "1200") 'starttme

                ' Event 2 mirrors Event 1 row for row with the same defaults, so both events start
                ' out identical.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Month", "January")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Day", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event 2 Start Time", "1200") 'starttme
            End If

            '============================================================================
            'DIGITAL INPUTS
            '==============================================================================
            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
            ' The row above opens the "Inputs" section and "Digital Input A". Every digital input
            ' from A to E then takes exactly six rows in the same order: Source, Name, Polarity,
            ' Action, Activation, Activation Delay (Sec). Five inputs at six rows each give 30
            ' rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A") 'dinp_name" -> Alarm text
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate") 'dinp_polarity" -> Active on A xx, means set active on xx eg.,start, shutdown etc.,
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown") 'dinp_action
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' The activation delay default is one second. Like every value it is stored as text.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Input B repeats A's six-row block. Only the group label and the letter at the end of
            ' Name differ.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Input C follows the same six-row layout and the same defaults as A and B.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Input D again uses the six-row block. All five digital inputs start out "Not Used"
            ' with a Shutdown action.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Input E is the last digital input. The next rows switch to analog inputs within the
            ' same "Inputs" section.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            '=========================================================================================================================
            'Analog Input 1--->
            '=========================================================================================================================
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")   'used standard ohm/temp sensor
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' After the six generic rows come the open-circuit alarm switch and then the
            ' temperature calibration curve.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")

            ' The curve has ten points, and each point is two consecutive rows, Rn then Tn, so
            ' point n sits at offsets 2n−1 and 2n within this run of 20 rows. Resistance rises
            ' from 35 to 1000 while temperature falls from 125 to 25. For example, point 5 is R5 =
            ' 120 with T5 = 85, and point 6 is R6 = 220 with T6 = 65.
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
            ' R10 = 1000 with T10 = 25 is the last of the ten pairs. The next row starts Analog
            ' Input 2.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T10", "25")

            '=========================================================================================================================
            'Analog Input 2---->
            '=========================================================================================================================
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor") 'Ohm/Level sensor - option
            ' The group label on the row above is "Analog Input 2 " with a trailing space, and it
            ' is stored exactly so. This input gets the same six generic rows, named "Auxiliary
            ' Input H".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            '============================================================================
            'Fuel Level Monitoring---->
            '==============================================================================
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' Fuel settings form their own "Fuel Level Monitoring" group instead of sitting under
            ' Analog Input 2. The shutdown threshold of 10 percent is below the notification
            ' threshold of 15 percent. With the 50 litre default tank, notification comes at 7.5 L
            ' and shutdown at 5 L.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            ' A theft threshold of 50 %/Hr on the 50 litre default tank works out to 25 litres per
            ' hour.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body") 'Show only if Ohm/level is selected in sensor slection
            ' The fuel curve stores ten Rn/Ln pairs in alternating rows, and both columns rise:
            ' resistance from 14 to 184, level from 0 to 100. The level steps by 10 per point,
            ' except that L9 = 80 is followed by L10 = 100.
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
            ' R10 = 184 with L10 = 100 closes the fuel curve. Analog Input 3 follows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "184")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L10", "100")


            '============================================================================
            'Analog Input 3--->
            '==============================================================================
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            ' On the row above, Analog Input 3 uses "Sensor Selection" with a capital S, while
            ' inputs 1 and 2 use a lower-case s; labels are stored as written. It gets the six
            ' generic rows, named "Auxiliary Input F".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            '============================================================================
            'LOP Sensor---->
            '==============================================================================
            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            ' The LOP group sets a shutdown threshold of 10 and a warning threshold of 15. The
            ' open-circuit alarm row below carries an empty value, unlike its neighbours.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' The pressure curve uses alternating Rn/Vn rows. R rises 10, 30, 48, 64, 80, 96 as V
            ' goes 0 to 5, and points 6 to 10 all hold R = 96 with V = 5, so only the first six
            ' points differ.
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



            '============================================================================
            'Analog Input 4--->
            '==============================================================================
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 4", "Sensor Selection", "Not Used")
            ' Analog Input 4 keeps its shutdown, warning and open-circuit rows inside its own
            ' group instead of a separate one. Its delay label is "Activation Delay(Sec)" with no
            ' space before the bracket, unlike the other inputs.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' Shutdown is enabled at 10, while Warning defaults to "None" with a threshold of 20.
            ' The open-circuit action also starts as "None".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")

            ' The ten In/On pairs use the same numbers as the LOP curve: 10/0, 30/1, 48/2, 64/3,
            ' 80/4, then 96/5 repeated for points 6 to 10.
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

            '=========================================================================================================================
            '=========================================================================================================================
            'Outputs'
            '=========================================================================================================================
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' The "Outputs" section opened on the row above. There are six digital outputs, A to
            ' F, at two rows each (Source, Polarity), which gives 12 rows. All start "Disable" and
            ' "Active High".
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


            '=========================================================================================================================
            'Timers
            '=========================================================================================================================
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' The "Timers" section opened with the Cranking group on the row above. All four
            ' cranking times default to 5 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' The General timer group starts here with a 10 second safety monitoring delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' One row is added on either side with the same value "2", so "Alternator Detect
            ' Delay" below keeps its position whatever MainsSensing holds.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            ' This second MainsSensing check also adds exactly one row with value "5" either way,
            ' which keeps "Engine Cooling Time" at a fixed position.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' The power save delay of 30 s, the deep sleep delay of 60 s and the sounder and
            ' auto-exit times of 60 s each are stored as plain seconds in text form.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")


            '=========================================================================================================================
            'Alternator Configuration
            '=========================================================================================================================
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' The "Generator" section opened on the row above. With 4 poles and a 50 Hz nominal
            ' frequency, synchronous speed is 120 × 50 / 4 = 1500 RPM, which matches the 1500
            ' "Target Speed" default in the governor block.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            ' The minimum healthy frequency of 50 equals the nominal frequency set below, and the
            ' minimum healthy voltage is 200 against a nominal 230.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            ' The nominal values anchor the limits that follow. Under-voltage at 180 is 50 V below
            ' the nominal 230, and over-voltage at 260 is 30 V above it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Nominal Voltage (volt)", "230")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Nominal Frequency (Hz)", "50")

            'UNDER VOLTAGE MONITORING
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            ' This group switches with "Yes"/"No" instead of the "Enable"/"Disable" used
            ' elsewhere. Shutdown is on and warning is off, and each warning threshold starts
            ' equal to its shutdown threshold.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")


            'OVER VOLTAGE MONITORING
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")


            'UNDER FREQUENCY MONITORING
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            ' The frequency limits of 45 and 55 sit 5 Hz either side of the 50 Hz nominal, which
            ' is 10 percent.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")

            'OVER FREQUENCY MONITORING
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' Each branch adds 14 rows with identical values in order: 200, Shutdown, 120, 10, On
            ' Alt Output Cable, then 40, Shutdown, 110, 30, Shutdown, 10, 10, then Enable, 10.
            ' Only the labels change. The inline notes on the reserved rows name what each
            ' position holds in the other branch.
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                '=========================================================================================================================
                'Current Monitoring
                '=========================================================================================================================
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")    'CT primary, CT ratio
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")  'overcurrent action trip/shutdown/none
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "120") 'CT ratio, overcurrent threshold
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")  'CT ratio, overcurrent delay
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")  'CT location
                '=========================================================================================================================
                'Load Monitoring monitoring
                '=========================================================================================================================
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Reserved", "40") 'kW rating
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown") 'Overload Action
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "110") 'Overload threshold
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "30") 'Overload delay
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown") 'Unbalanced Load Action
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10") ' Unbalanced threshold
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10") ' Unbalanced delay


                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable") ' Extended trip
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10") ' Extended trip threshold

            Else
                '=========================================================================================================================
                'Current Monitoring
                '=========================================================================================================================
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                ' The over-current threshold defaults to 120 A with a 10 s delay before the
                ' Shutdown action, alongside a CT ratio of 200.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")  'overcurrent action trip/shutdown/none
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120") 'CT ratio, overcurrent threshold
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")  'CT ratio, overcurrent delay
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
                '=========================================================================================================================
                'Load Monitoring monitoring
                '=========================================================================================================================
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                ' An overload threshold of 110 percent of the 40 kW rating on the row above is 44
                ' kW, held for 30 s before shutdown. The unbalance check uses 10 percent and 10 s.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")

                ' The extended overload trip is enabled, with its threshold stored as "10" under a
                ' percent label.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")

            End If

            '=========================================================================================================================
            'Mains Configuration
            '=========================================================================================================================
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' The mains block adds 16 rows on either side and opens the "Mains" section on its
                ' first row in both branches. Rows after it therefore keep their positions
                ' whatever MainsSensing holds.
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
                ' In this layout each mains limit is a trip/return pair, and the return value lies
                ' on the healthy side of the trip value.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
                ' Under-voltage trips at 150 and returns at 180, a 30 V band. Over-voltage trips
                ' at 280 and returns at 250.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
                ' Under-frequency trips at 20 and returns at 30. Over-frequency trips at 65 and
                ' returns at 60.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")

            End If

            '=========================================================================================================================
            'Engine
            '=========================================================================================================================
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")

            ' The "Engine" section opened on the row above with 3 start attempts. These rows set
            ' the crank-disconnect conditions: an LOP pressure of 4 and an LLOP switch with a 4 s
            ' transient time.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")

            ' These two defaults describe the same speed. With the 4-pole default, 120 × 20 / 4 =
            ' 600, so 20 Hz on the alternator corresponds to the 600 RPM on the next row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")

            ' Speed is sensed from alternator frequency by default. The under-speed limit of 700
            ' and over-speed limit of 1600 bracket the 1500 RPM synchronous speed, each with a 3 s
            ' delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' Battery limits are 9 V low and 18 V high, each raising a Warning after 30 s.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            '=========================================================================================================================
            'Maintenance 
            '=========================================================================================================================
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' The "Maintenance" section opened with the Filter group on the row above. The filter
            ' alarm is a notification due at 100 engine hours.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")

            ' Three rows are added either way, all with empty values, so the block length does not
            ' depend on RTC.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If

            ' Each branch adds 28 rows and both start with "Rotary Actuator"/"General" and end
            ' with a "Start / Stop Device Config" row of 100. The groups in between differ. This
            ' branch has ten "Gen EGov Config" rows and eight "Engine EGov Configuration" rows,
            ' while the other has eight no-load PID rows, then "Gen EGov Config" with a
            ' CTLoad-dependent row and eight more.
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                '=========================================================================================================================
                'Rotary Actuator Configuration (reserved)
                '=========================================================================================================================
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")

                ' The first nine rows, here and in the other branch, carry the same values in
                ' order: PID, 4, Clockwise, 50, Isochronous, Enable, 1600, 1600, 60.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")

                ' The reserved governor group holds ten values, Isochronous, 0, 1500, 25, 100, 50,
                ' 100, 1, 100, 100, under "Gen EGov Config".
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


                ' The reserved "Engine EGov Configuration" group repeats the last eight of those
                ' values: 1500, 25, 100, 50, 100, 1, 100, 100.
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
                '=========================================================================================================================
                'Rotary Actuator Configuration
                '=========================================================================================================================
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                ' In the active layout the actuator speed defaults to 4, and the stop direction is
                ' "Clockwise".
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")

                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "60")

                ' The no-load PID gains default to P 150, I 100 and D 0. The no-load hysteresis
                ' runs between 6 A high and 3 A low, a 3 A band, and cold sweep is enabled at 70
                ' degrees.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "No Load PID Gain En", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "No Load Proportional Gain", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "No Load Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "No Load Derivative Gain", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "NL Hys High Current (Amp) ", "6")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "NL Hys Low Current (Amp) ", "3")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cold Sweep Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cold Sweep Angle (deg)", "70")

                ' The set-speed selection defaults to "Isochronous".
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
                ' One row is added either way with value "0", so the rows after it keep their
                ' positions whatever CTLoad holds. A droop of 0 agrees with the Isochronous
                ' default on the row above.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Droop %", "0")
                End If

                ' The 1500 target speed equals 120 × 50 / 4 from the nominal frequency and
                ' pole-count defaults. The gains and factors that follow are plain numbers in text
                ' form.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

                'Start Stop deviceconfig
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")

            End If





        Catch ex As Exception
            ' The exception detail is not passed on. The caller learns only that initialisation
            ' failed, and any rows already added stay in the table.
            Return False
        End Try

        ' This is reached only when every Rows.Add above succeeded, so True means the full default
        ' set for the current flag combination is in place.
        Return True

    End Function

End Module
