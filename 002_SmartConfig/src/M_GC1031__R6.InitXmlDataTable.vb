Imports System.Math
Imports System.Windows.Forms
Partial Module M_GC1031__R6
    ''' <summary>
    ''' Appends this product's default settings to the first table of FileSavingDataSet, one row per
    ''' setting: category, group, parameter name and default value. A blank category or group cell
    ''' means the row stays in the category or group of the row above, so the rows are positional
    ''' and their order is part of the file layout. Returns True only after every row, including the
    ''' Strings rows, has been added. Any exception gives False.
    ''' </summary>
    Public Function InitXmlDataTable_GC1031_R6() As Boolean
        ' Nothing here clears the table first. Existing rows are kept, so a second call appends a
        ' second full set of defaults after the first. If an exception stops the run part way, the
        ' rows added before it stay in the table and the caller only sees False.
        Try
            ' Table 0 must already exist and have at least four columns. Otherwise this line or
            ' the first Rows.Add throws and the function returns False. WriteXml uses the table
            ' name as the element name for each row, so that name follows the product's file name.
            frmMain.FileSavingDataSet.Tables.Item(0).TableName = frmMain.ProductProperties.FileName
            ' The first row of a category carries both the category and the group. Later rows in
            ' the same group leave both cells blank, and a new group fills only the second cell.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"Module", "General", "Power On Mode", "Stop"})
            ' The rows after the first one in the Module category leave both leading cells blank.
            ' A reader of the file therefore has to carry Module and General forward from the row
            ' above. A row added here with a filled first cell would end the Module category early
            ' for every row after it.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Power On Lamp Test", "Enable"})
            ' Deep Sleep Mode is the only on/off setting in the General group that defaults to
            ' Disable. The lamp test, load histogram and auto-clear warning rows around it all
            ' default to Enable.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Deep Sleep Mode", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Load Histogram", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Auto-clear Warning Alarm", "Enable"})
            ' Every value is passed as a String, including numbers such as the 50 on the next row.
            ' Each cell therefore receives text, and any conversion is left to the column's own
            ' type.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Language", "English"})
            ' Display opens a second group inside Module by filling only the second cell. The
            ' first cell stays blank, so these rows still belong to Module. The contrast default
            ' is 50 %.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Display", "Display Contrast (%)", "50"})
            ' This row is the on/off switch for power save. Its delay is a separate row in the
            ' Timers category, Power Save Mode Delay, which defaults to 30 seconds.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Power Save Mode", "Enable"})
            ' Equals(0) compares against a boxed Integer zero, so it is True only when the
            ' property holds an Integer-typed 0. Any other value, not just 1, takes the Else
            ' branch, and the same holds for every feature check below. Both branches add four
            ' rows with the same values in the same order, and only the names differ. Rows after
            ' this block therefore keep their positions whatever the RS485 support.
            If (frmMain.ProductProperties.RS485Support.Equals(0)) Then
                ' A Reserved row keeps the slot and still holds the default value, so it stays in
                ' step with its named counterpart in the Else branch.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Communication", "Reserved", "None"})
                ' This row and the next two Reserved rows take the slots of MODBUS Slave ID,
                ' MODBUS Baudrate and Parity Bit. They hold 2, 9600 and None in that order,
                ' matching the named rows in the other branch by position.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "2"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "9600"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "None"})
            Else
                ' With RS485 support, the first row names the communication mode and still opens
                ' the Communication group. The MODBUS rows below are written whatever that mode
                ' holds. Each of them therefore always appears in the file with its default.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Communication", "Communication Mode", "None"})
                ' Slave ID 2 and baudrate 9600 are stored as text. A change to either default here
                ' must be made again in the Reserved row at the same offset above, or the two
                ' branches stop writing the same values.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "MODBUS Slave ID", "2"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "MODBUS Baudrate", "9600"})
                ' Parity Bit is the last row of the Communication group in either branch. The RTC
                ' block next opens Auto Exercise with a filled second cell.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Parity Bit", "None"})
            End If
            ' Both branches add thirteen rows: six under Auto Exercise and seven under Auto
            ' Exercise1. The Reserved rows carry the same defaults as the named ones, so the RTC
            ' flag changes only the parameter names.
            If (frmMain.ProductProperties.RTC.Equals(0)) Then
                ' This branch opens Auto Exercise here and Auto Exercise1 seven rows later, just
                ' as the named branch does. The group cells are therefore identical across both
                ' branches, and only the third cell of these thirteen rows depends on the RTC
                ' flag.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Auto Exercise", "Reserved", "Disable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "20 min run"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "Weekly"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "1"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "1200"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "Disable"})
                ''AutoExercise1
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Auto Exercise1", "Reserved", "Disable"})
                ' Auto Exercise1 holds one Disable row followed by two events. Each event takes
                ' three rows: month, day and start time. The Reserved rows keep that three-row
                ' pattern twice, so the offsets match the named rows.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "January"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "1"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "1200"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "January"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "1"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "1200"})
            Else
                ' The exercise start time of 1200 and both event start times below are written
                ' with the same text value. Event Day and both event days default to 1.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Auto Exercise", "Exercise Option", "Disable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Standard Cycle", "20 min run"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Occurance", "Weekly"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Event Day", "1"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Start Time", "1200"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Exercise Skip Enable", "Disable"})
                'AutoExercise 1
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Auto Exercise1", "45 min Burn Off", "Disable"})
                ' Event 2 follows event 1 with the same three-row order and the same defaults:
                ' January, 1 and 1200. Adding a third event means adding three rows in this order
                ' to both branches.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Event 1 Month", "January"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Event 1 Day", "1"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Event 1 Start Time", "1200"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Event 2 Month", "January"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Event 2 Day", "1"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Event 2 Start Time", "1200"})
            End If
            ' Inputs
            ' GC1031_R6_Digital_Input-A
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"Inputs", "Digital Input A", "Digital Input A Source", "Not Used"})
            ' Every digital input is written as the same five rows in the same order: Source,
            ' Polarity, Action, Activation and Activation Delay. The defaults are Not Used, Close
            ' To Activate, Shutdown, From Monitoring On and 1 second. Input A's first row also
            ' opens the Inputs category, so it is the only input row with a filled first cell.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input A Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input A Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input A Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input A Activation Delay (Sec)", "1"})
            'GC1031_R6_Digital_Input-B
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Digital Input B", "Digital Input B Source", "Not Used"})
            ' Input B starts a new group with only the second cell filled, so it stays inside the
            ' Inputs category that input A opened.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input B Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input B Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input B Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input B Activation Delay (Sec)", "1"})
            'GC1031_R6_Digital_Input-C
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Digital Input C", "Digital Input C Source", "Not Used"})
            ' Input C repeats the five-row layout. The input letter appears inside every parameter
            ' name as well as in the group cell. Copying a block to add an input therefore means
            ' renaming all five parameter names, not just the group.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input C Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input C Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input C Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input C Activation Delay (Sec)", "1"})
            'GC1031_R6_Digital_Input-D
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Digital Input D", "Digital Input D Source", "Not Used"})
            ' Input D follows the same pattern and defaults as the inputs before it.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input D Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input D Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input D Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input D Activation Delay (Sec)", "1"})
            'GC1031_R6_Digital_Input-E
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Digital Input E", "Digital Input E Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input E Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input E Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input E Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input E Activation Delay (Sec)", "1"})
            'GC1031_R6_Analog_Input-1
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Analog Input 1", "Engine Temp Sensor selection", "Engine temperature Sensor"})
            ' Digital Input G uses the same five-row layout and defaults as inputs A to E.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input G Source", "Not Used"})
            ' Input G has no group row of its own. Its rows carry blank group cells, so they
            ' belong to Analog Input 1, which the Engine Temp Sensor selection row opened. They
            ' sit together with the engine temperature settings that follow.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input G Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input G Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input G Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input G Activation Delay (Sec)", "1"})
            ' The open circuit alarm row still sits in Analog Input 1, between the Input G rows
            ' and the resistance table, and defaults to Enable.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp Circuit Open Alarm", "Enable"})
            ' Ten resistance and temperature pairs, with R before T for each point. Resistance
            ' rises as temperature falls, from R1 = 35 at T1 = 125 to R10 = 1000 at T10 = 25, so
            ' the points run from hottest to coldest.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp R1", "35"})
            ' Because each T row directly follows the R row with the same index, point n sits at
            ' rows 2n−1 and 2n counted from R1. Point 4, for instance, is R4 = 93 followed by T4 =
            ' 90.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp T1", "125"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp R2", "50"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp T2", "110"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp R3", "70"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp T3", "100"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp R4", "93"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp T4", "90"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp R5", "120"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp T5", "85"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp R6", "220"})
            ' Between R6 = 220 and R7 = 458 the resistance more than doubles while the temperature
            ' falls by 20, from 65 to 45. The steps are uneven along the table, so each point has
            ' to be edited as an R and T pair.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp T6", "65"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp R7", "458"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp T7", "45"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp R8", "700"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp T8", "35"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp R9", "850"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp T9", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp R10", "1000"})
            ' T10 = 25 is the last point of the temperature table and the last row of Analog Input
            ' 1. The Fuel Sensor selection row next opens Analog Input 2.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Temp T10", "25"})
            'GC1031_R6_Analog_Input-2
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Analog Input 2 ", "Fuel Sensor selection", "Fuel Level sensor"})
            ' Input H, like input G, has no group row of its own. It falls under Analog Input 2,
            ' which the Fuel Sensor selection row opened just above.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input H Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input H Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input H Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input H Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input H Activation Delay (Sec)", "1"})
            ' Fuel Level Monitoring is a separate group in the Inputs category that follows the
            ' Input H rows. The tank capacity, theft, open circuit and sensor reference rows, and
            ' the resistance table, all belong to it until Analog Input 3 opens.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable"})
            ' The shutdown threshold of 10 % is below the notification threshold of 15 %, so with
            ' these defaults a falling level passes the notification threshold first.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LFL Shutdown threshold (%)", "10"})
            ' Notification is enabled alongside shutdown. Each has its own threshold row, placed
            ' directly after its enable row.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LFL Notification", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LFL Notification threshold (%)", "15"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Tank Capacity(Ltr)", "50"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Theft Alarm", "Enable"})
            ' The theft threshold is a rate in percent per hour. With the 50 litre tank above, 50
            ' %/Hr is 25 litres per hour.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Theft Threshold (%/Hr)", "50"})
            ' The open circuit alarm and the sensor reference sit between the theft settings and
            ' the resistance table. They default to Enable and Engine Body.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Lvl Open Circuit Alarm", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor Reference", "Engine Body"})
            ' Ten resistance and level pairs, with R before L. Both rise together, from R1 = 14 at
            ' L1 = 0 to R10 = 184 at L10 = 100. The levels run 0, 10, 20 and on to 80 for points 1
            ' to 9, then 100.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor R1", "14"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor L1", "0"})
            ' Point n sits at rows 2n−1 and 2n counted from Fuel Sensor R1, so point 2 is R2 = 22
            ' with L2 = 10. The resistance steps are uneven: 3 between R8 = 171 and R9 = 174, but
            ' 37 between R3 = 37 and R4 = 74. The level is therefore not linear in resistance
            ' across the table.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor R2", "22"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor L2", "10"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor R3", "37"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor L3", "20"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor R4", "74"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor L4", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor R5", "110"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor L5", "40"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor R6", "139"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor L6", "50"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor R7", "159"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor L7", "60"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor R8", "171"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor L8", "70"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor R9", "174"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor L9", "80"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor R10", "184"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Fuel Sensor L10", "100"})
            'GC1031_R6_Analog_Input-3
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Analog Input 3", "LOP Resistive Sensor selection", "Not Used"})
            ' Digital Input F sits under Analog Input 3, after G and H, and not next to E.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input F Source", "Not Used"})
            ' The Input F rows keep the same five defaults as every other digital input. Only
            ' their names and their position set them apart.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input F Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input F Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input F Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input F Activation Delay (Sec)", "1"})
            ' LOP Sensor opens a new group after Input F. The thresholds, the warning, the open
            ' circuit row and the resistive table below all fall into it.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "LOP Sensor", "LOP Shutdown", "Enable"})
            ' The shutdown threshold of 10 is below the warning threshold of 15, so falling
            ' pressure passes the warning threshold first.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Shutdown threshold (bar)", "10"})
            ' The warning is enabled by default, like the shutdown. Each enable row is followed at
            ' once by its threshold row.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Warning", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Warning threshold (bar)", "15"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Open circuit alarm", ""})
            ' Ten resistance and value pairs, with R before V. From point 6 on every pair is 96
            ' and 5, so the curve is flat after R6 = 96, V6 = 5. Extending the range means editing
            ' points 7 to 10 as well.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive R1", "10"})
            ' Point n sits at rows 2n−1 and 2n counted from LOP Resistive R1, so point 3 is R3 =
            ' 48 with V3 = 2. Up to point 6 each step raises V by exactly 1, while the resistance
            ' steps are 20, 18, 16, 16 and 16.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive V1", "0"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive R2", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive V2", "1"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive R3", "48"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive V3", "2"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive R4", "64"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive V4", "3"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive R5", "80"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive V5", "4"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive R6", "96"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive V6", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive R7", "96"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive V7", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive R8", "96"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive V8", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive R9", "96"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive V9", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive R10", "96"})
            ' V10 is the last row of Analog Input 3. The LOP Current Sensor selection row next
            ' opens Analog Input 4.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Resistive V10", "5"})
            'GC1031_R6_Analog_Input-4
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Analog Input 4", "LOP Current Sensor selection", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input I Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input I Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input I Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input I Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Digital Input I Activation Delay (Sec)", "1"})
            ' These Shutdown, Warning and Open Ckt rows still belong to the Analog Input 4 group,
            ' because no new group name is given. Unlike the Analog Input 3 rows, their names
            ' carry no LOP prefix.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Shutdown", "Enable"})
            ' In this group the Warning default is None, where the LOP Sensor group uses Enable.
            ' The thresholds here are 10 and 20, where that group uses 10 and 15.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Shutdown Threshold", "10"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Warning", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Warning Threshold", "20"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Open Ckt Alarm Action", "None"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor I1", "10"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor O1", "0"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor I2", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor O2", "1"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor I3", "48"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor O3", "2"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor I4", "64"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor O4", "3"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor I5", "80"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor O5", "4"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor I6", "96"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor O6", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor I7", "96"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor O7", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor I8", "96"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor O8", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor I9", "96"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor O9", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor I10", "96"})
            ' O10 is the last row of the Inputs category. The next row fills the first cell with
            ' Outputs.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LOP Curr Sensor O10", "5"})
            ' Outputs
            'GC1031_R6_Digital_Output-A
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"Outputs", "Digital Output A", "Output A Source", "Disable"})
            ' Outputs A to F each take two rows, Source then Polarity, with the defaults Disable
            ' and Active High. Only output A's first row fills the category cell, which opens
            ' Outputs.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Output A Polarity", "Active High"})
            'GC1031_R6_Digital_Output-B
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Digital Output B", "Output B Source", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Output B Polarity", "Active High"})

            'GC1031_R6_Digital_Output-C
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Digital Output C", "Output C Source", "Disable"})
            ' Outputs C to F repeat the two-row pattern with only the letter changed, in both the
            ' group cell and the parameter names. The six outputs give twelve rows in all. The
            ' blank lines between the blocks add no rows.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Output C Polarity", "Active High"})

            'GC1031_R6_Digital_Output-D
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Digital Output D", "Output D Source", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Output D Polarity", "Active High"})

            'GC1031_R6_Digital_Output-E
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Digital Output E", "Output E Source", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Output E Polarity", "Active High"})

            'GC1031_R6_Digital_Output-F
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Digital Output F", "Output F Source", "Disable"})
            ' Output F is the last output. The Timers category opens on the next row.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Output F Polarity", "Active High"})
            'Timers 'GC1031_R6
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"Timers", "Cranking", "Crank Hold Time (sec)", "5"})
            ' Crank hold and crank rest both default to 5 seconds, as do the manual and auto start
            ' delays. All four rows are in the Cranking group that the Timers row above opened.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Crank Rest Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Manual Start Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Auto Start Delay (sec)", "5"})
            ' General starts a second group inside Timers. Every timer row from here down to Auto
            ' Exit Time belongs to it, including the two rows whose names depend on mains sensing.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "General", "Safety Monitoring Delay (sec)", "10"})
            ' Only this one row changes name with mains sensing. The default 2 is written either
            ' way, so the timer rows after it keep their positions.
            If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then
                ' MainsSensing is tested three times in this function: here, for Return To Mains
                ' Delay, and for the Mains category. All three tests read the same property, so
                ' they take the same branch as long as its value does not change during the call.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "2"})
            Else
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Mains Detect Delay (sec)", "2"})
            End If
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Alternator Detect Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Warm-Up Delay (sec)", "5"})
            ' Same rule as the Mains Detect Delay slot: one row either way, with the value 5 kept.
            If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "5"})
            Else
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Return To Mains Delay (sec)", "5"})
            End If
            ' The remaining timers are written unconditionally. Most default to 5 seconds. Power
            ' Save Mode Delay is 30, and LIM Ramp, Sounder Alarm and Auto Exit are 60.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Cooling Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Stop Action Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Additional Stopping Time(sec)", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Load Transfer Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Power Save Mode Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Screen Changeover Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LIM Ramp Time (sec)", "60"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Sounder Alarm Time (sec)", "60"})
            ' Auto Exit Time is the last timer row. The Generator category opens on the next row
            ' with its Alternator Config group.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Auto Exit Time (sec)", "60"})
            'Generator GC1031_R6
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"Generator", "Alternator Config", "Alternator Present", "Yes"})
            ' With 4 poles the speed defaults fit together. 50 Hz gives 120 × 50 / 4 = 1500 RPM,
            ' which is the Target Speed default in the actuator block. The crank disconnect point
            ' of 20 Hz gives 120 × 20 / 4 = 600 RPM, which is the Engine Speed default.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Number of Poles", "4"})
            ' The generator AC system defaults to 1 Phase, while the Mains block below defaults
            ' its own AC system to 3 Phase. They are independent rows, and changing one leaves the
            ' other as it is.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "AC System", "1 Phase"})
            ' The 200 V minimum healthy voltage lies between the 180 V under-voltage threshold and
            ' the 230 V nominal. The voltage defaults therefore order as 180 < 200 < 230 < 260.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Min Healthy Voltage (volt)", "200"})
            ' The minimum healthy frequency equals the 50 Hz nominal frequency written a few rows
            ' down.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Min Healthy Frequency (Hz)", "50"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Genset Phase Reversal Detection", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Genset Phase Reversal Action", "None"})
            ' Auto Load Transfer defaults to Disable. The Load Transfer Delay timer in the Timers
            ' category is still written with its 5-second value.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Auto Load Transfer", "Disable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Genset Nominal Voltage (volt)", "230"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Genset Nominal Frequency (Hz)", "50"})
            ' Around the 230 V nominal, the shutdown limits default to 180 V and 260 V. The
            ' warning rows reuse the same thresholds, with the warnings set to No.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Under Voltage Shutdown Threshold (volt)", "180"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Under Voltage Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Under Voltage Warning Threshold (volt)", "180"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over Voltage Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over Voltage Shutdown Threshold (volt)", "260"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over Voltage Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over Voltage Warning Threshold (volt)", "260"})
            ' Frequency limits default to 45 Hz and 55 Hz, 5 Hz either side of the 50 Hz minimum
            ' healthy frequency.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Under Frequency Shutdown Threshold (Hz)", "45"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Under Frequency Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Under Frequency Warning Threshold (Hz)", "45"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over Frequency Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over Frequency Shutdown Threshold(Hz)", "55"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over Frequency Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over Frequency Warning Threshold (Hz)", "55"})

            ' Both branches add fourteen rows, five under Current monitoring and nine under Load
            ' Monitoring, with the same values in the same order. CTLoad is checked again inside
            ' the actuator block for the Droop row, so that row follows the same flag.
            If (frmMain.ProductProperties.CTLoad.Equals(0)) Then
                ' Both branches open Current monitoring here and Load Monitoring five rows later.
                ' The group cells therefore do not depend on CTLoad, and only the parameter names
                ' do.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Current monitoring", "Reserved", "200"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "Shutdown"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "120"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "10"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "On Alt Output Cable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Load Monitoring", "Reserved", "40"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "Shutdown"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "110"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "30"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "Shutdown"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "10"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "10"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "Enable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "10"})
            Else
                ' Each monitored quantity is written as action, threshold and delay in that order.
                ' For over-current that is Shutdown, 120 A and 10 seconds, after the CT ratio of
                ' 200 and before the CT location.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Current monitoring", "CT Ratio", "200"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over-current Action", "Shutdown"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over-current Threshold (Amp)", "120"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over-current Delay (sec)", "10"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "CT Location", "On Alt Output Cable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Load Monitoring", "Generator Rating (kW)", "40"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over-load Action", "Shutdown"})
                ' The threshold is a percentage of the Generator Rating: 110 % of 40 kW is 44 kW.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over-load Threshold (%)", "110"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over-load Delay time (sec)", "30"})
                ' Unbalanced load follows the same order of action, threshold and delay: Shutdown,
                ' 10 % and 10 seconds. The extended over-load rows that close the group give an
                ' enable and a threshold but no delay.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Unbalanced Load Action", "Shutdown"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Unbalanced Load Threshold (%)", "10"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Unbalanced Load Delay (sec)", "10"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Extended Over-load Trip", "Enable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Ext Over-load Trip Threshold (%)", "10"})
            End If
            'Mains GC1031_R6
            If (frmMain.ProductProperties.MainsSensing.Equals(0)) Then
                ' Both Mains branches add sixteen rows and both fill the first cell with Mains.
                ' The category therefore opens whatever MainsSensing holds, and the Engine rows
                ' that follow keep their positions.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"Mains", "Mains Config", "Reserved", "Disable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "3 Phase"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "Disable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "None"})
                ' The groups in this branch carry the same names, in the same order, as in the
                ' named branch. That order is Mains Config, then under and over voltage, then
                ' under and over frequency monitoring.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Under Voltage Monitoring", "Reserved", "Enable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "150"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "180"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Over voltage Monitoring", "Reserved", "Enable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "250"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "280"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Under Frequency Monitoring", "Reserved", "Enable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "20"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "30"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Over Frequency Monitoring", "Reserved", "Enable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "60"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "65"})
            Else
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"Mains", "Mains Config", "Mains Monitoring", "Disable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Mains AC system", "3 Phase"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Mains Phase Reversal Detection", "Disable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Mains Phase Reversal Action", "None"})
                ' Each monitoring group is enable, trip, return. For the under limits the return
                ' is above the trip: 150 V to 180 V, and 20 Hz to 30 Hz. For the over limits it is
                ' below: 280 V to 250 V, and 65 Hz to 60 Hz. Each return value therefore lies on
                ' the healthy side of its trip.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Under Voltage Monitoring", "Under Voltage Monitoring Enable", "Enable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Under Voltage Trip (Volt)", "150"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Under Voltage Return (Volt)", "180"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Over voltage Monitoring", "Over Voltage Monitoring Enable", "Enable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over Voltage Trip (Volt)", "280"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over Voltage Return (Volt)", "250"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Under Frequency Monitoring", "Under Frequency Monitoring Enable", "Enable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Under Frequency Trip (Hz)", "20"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Under Frequency Return (Hz)", "30"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Over Frequency Monitoring", "Over Frequency Monitoring Enable", "Enable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over Frequency Trip (Hz)", "65"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over Frequency Return (Hz)", "60"})
            End If
            ' Engine GC1031_R6
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"Engine", "Crank Disconnect", "Start Attempts", "3"})
            ' Start Attempts opens both the Engine category and the Crank Disconnect group. The
            ' rows below list the disconnect conditions, and each enable row is followed by its
            ' own setting where it has one.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Disconnect On LOP Sensor", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Disconnect Pressure Threshold (bar)", "4"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Mon Pres Switch Before Start", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Mon Pres Sensor Before Start", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Disconnect On LLOP Switch", "Enable"})
            ' Both the disconnect pressure threshold and the LLOP switch transient time default to
            ' 4, the first in bar and the second in seconds.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LLOP Switch Transient Time (sec)", "4"})
            ' Alternator Frequency of 20 Hz and Engine Speed of 600 RPM describe the same crank
            ' disconnect point for the 4-pole default: 120 × 20 / 4 = 600.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Alternator Frequency (Hz)", "20"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Engine Speed (RPM)", "600"})
            ' Flywheel Teeth is written as 110 whatever the sense source, and the source defaults
            ' to alternator frequency.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Flywheel Teeth", "110"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Under-speed Shutdown", "Enable"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Under-speed Threshold (RPM)", "700"})
            ' Under-speed has an enable row, a threshold and a delay. Over-speed below has only a
            ' threshold and a delay. Both delays default to 3 seconds.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Under-speed Delay (sec)", "3"})
            ' The over-speed threshold of 1600 RPM sits above the 1500 RPM target, and the
            ' under-speed threshold of 700 RPM sits below it.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over-speed Threshold (RPM)", "1600"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Over-speed Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Gross Over-speed Threshold (%)", "100"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Battery Monitoring", "Low Battery voltage action", "Warning"})
            ' The low and high battery limits default to 9 V and 18 V. Each uses a Warning action
            ' and a 30-second delay, and each is written as action, threshold, delay.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Threshold (volt)", "9"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "High Battery Voltage Action", "Warning"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "High Battery Voltage Threshold (volt)", "18"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "High Battery Voltage Delay (sec)", "30"})
            'Maintenance 'GC1031_R6
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"Maintenance", "Filter", "Alarm Action", "Notification"})
            ' The Filter group under Maintenance sets an alarm action of Notification and a due
            ' point of 100 engine hours. The three date rows that follow depend on RTC.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Due At Engine Hours", "100"})
            ' Three rows either way, so the actuator rows after them keep their positions.
            If (frmMain.ProductProperties.RTC.Equals(0)) Then
                ' All three date rows are written with an empty fourth cell in either branch, so
                ' only their names differ between the branches.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", ""})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", ""})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", ""})
            Else
                ' Day, month and year follow in that order and match the three Reserved slots
                ' above one for one.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Alarm Due Day", ""})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Alarm Due Month", ""})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Alarm Due Year", ""})
            End If
            'Rotary Actuator
            If (frmMain.ProductProperties.GoverningMode.Equals(0)) Then
                ' This branch adds thirty rows across five groups: General, Engine Start Strategy,
                ' Gen EGov Config, Engine EGov Configuration and Start / Stop Device Config. Its
                ' last two rows carry the names Dummy1 and Dummy2 with value 0.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"Rotary Actuator", "General", "Reserved", "PID"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "4"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "Clockwise"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Engine Start Strategy", "Reserved", "50"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "Isochronous"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "Enable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "1600"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "1600"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "60"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Gen EGov Config", "Reserved", "Isochronous"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "1500"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "25"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "50"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "1"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                ' Engine EGov Configuration appears only in this branch. Its eight values are
                ' 1500, 25, 100, 50, 100, 1, 100 and 100, the same as the Gen EGov Config rows
                ' from the 1500 row onward.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Engine EGov Configuration", "Reserved", "1500"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "25"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "50"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "1"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "100"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Start / Stop Device Config", "Reserved", "100"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Dummy1", "0"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Dummy2", "0"})
            Else
                ' This branch adds twenty-five rows in four groups, five fewer than the Reserved
                ' branch. Rows written after this block, from the Delimiter on, therefore sit at
                ' positions that depend on GoverningMode.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"Rotary Actuator", "General", "Actuator Application", "PID"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Actuator Speed", "4"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Actuator Direction (towards stop)", "Clockwise"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Engine Start Strategy", "Cranking Steps", "50"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Initial Low-speed Delay", "Isochronous"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Initial Low-speed", "Enable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Crank Sense Speed", "1600"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Ramp Up Time", "1600"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "PID On time", "60"})
                ' The three LIM gains are written in P, I, D order within Engine Start Strategy,
                ' with the defaults 150, 100 and 0.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LIM P Gain", "150"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LIM I Gain", "100"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "LIM D Gain", "0"})
                ' Cold sweep is an enable row followed by its angle, 70 degrees by default. These
                ' are the last rows of Engine Start Strategy.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Cold Sweep Enable", "Enable"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Cold Sweep Angle (Deg)", "70"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Gen EGov Config", "Set Speed Selection", "Isochronous"})
                ' Droop % gets its name only with CT load support. Either way one row is added
                ' here, so Target Speed stays directly after Set Speed Selection plus one.
                If (frmMain.ProductProperties.CTLoad.Equals(0)) Then
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Reserved", "0"})
                Else
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Droop %", "0"})
                End If
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Target Speed", "1500"})
                ' The governor gains follow Target Speed as P 25, I 100 and D 50. The Reserved
                ' branch holds the same numbers at the same offsets after its 1500 row in Gen EGov
                ' Config.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Proportional Gain", "25"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Integral Gain", "100"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Derivative Gain", "50"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Friction Setoff", "100"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Gain schedule trigger (%)", "1"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Loading Factor", "100"})
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Unloading Factor", "100"})
                ' Running Steps is the only row of Start / Stop Device Config in this branch.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "Start / Stop Device Config", "Running Steps", "100"})
            End If
            ' Added after whichever actuator branch ran and before the Strings rows, so it
            ' separates the settings rows from the label rows. Its category and group cells are
            ' blank, so by the blank-cell rule it falls under Rotary Actuator, Start / Stop Device
            ' Config.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Delimiter", "|END|"})

            ' Strings
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"Strings", "General", "Aux Input A", "Auxiliary Input A"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Aux Input B", "Auxiliary Input B"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Aux Input C", "Auxiliary Input C"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Aux Input D", "Auxiliary Input D"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Aux Input E", "Auxiliary Input E"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Aux Input F", "Auxiliary Input F"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Aux Input G", "Auxiliary Input G"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Aux Input H", "Auxiliary Input H"})
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Aux Input I", "Auxiliary Input I"})
            ' Profile Name defaults to Profile 1 and is the last row added. Reaching the Return
            ' after it means every row for this call is in the table.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows.Add(New Object() {"", "", "Profile Name", "Profile 1"})
            ' True is returned only here, after the last Rows.Add. No row count or content is
            ' checked before it.
            Return True
        Catch ex As Exception
            ' ex is not used, so the type and message of the failure are discarded and only False
            ' reaches the caller.
            Return False
        End Try
    End Function ''InitXmlDataTable_GC1031_R6

End Module
