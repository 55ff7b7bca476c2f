' Fills the first table of frmMain.DataSet_string with a fixed set of default settings, one row
' per setting, and renames that table. Each row is a four-item string array read as section,
' group, parameter name and value. Only the first row of a section or group carries its label, so
' every later row is tied to that label purely by its position. One shared function does all the
' work in a single straight pass with no loops or branches, appending rows in source order and
' then returning True. The table must already exist with at least four columns, because the
' function adds rows but never creates the table or its columns.
Imports System.Threading

Partial Public Class MyFunctions

#Region "------------------------- InitiliseDatatable 1.6 -------------------------"


    ''' <summary>
    ''' Appends 285 rows in a fixed order. Nothing is cleared first, so calling it on a filled table
    ''' adds a second copy after the first, and two calls give 570 rows. If any Add throws, the
    ''' exception propagates and the rows already added stay in the table. The row indices quoted in
    ''' the comments below assume the table was empty on entry.
    ''' </summary>
    Friend Shared Function InitialiseDataTable_1_6() As Boolean

        ' Only TableName changes; the table stays at index 0, which is how every line below
        ' reaches it. If DataSet_string holds no tables, Tables(0) throws before any row is added.
        frmMain.DataSet_string.Tables(0).TableName = "GC 1121"

        ' First row of the Module section, at index 0. Array items fill the columns in order.
        ' DataRowCollection.Add throws ArgumentException if the array is longer than the column
        ' count, and leaves any extra columns at their defaults if it is shorter. Module spans 15
        ' rows, indices 0 to 14.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Module", "General", "Language", "English"})
        ' Two empty strings in front mean this row belongs to the last section and group that did
        ' carry a label, here Module and General. These cells hold empty text, not DBNull, so a
        ' DBNull test does not pick out the unlabelled rows.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Start Mode", "Stop"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Lamp Test Enable", "Enable"})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Extended Event Log Enable", "Disable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Enable", "Disable"})
        ' A new group starts wherever the second cell is non-empty while the first stays blank, as
        ' Display does here inside Module.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Display", "Display Contrast (%)", "50"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power Save enable", "Enable"})


        ' The value cell repeats the parameter name word for word instead of holding a number or
        ' an option.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "IDs", "Profile ID", "Profile ID"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine ID", "ABXPW3505CD"})

        ' Values are strings, so the ten leading zeros survive; converting this cell to a number
        ' would give 0 and lose its ten-character length.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Phone Numbers", "Server Number", "0000000000"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Dealer Number", "0000000000"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Owner Number", "0000000000"})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Communication", "Communication Mode", "None"})
        ' Numeric settings such as this one and the baud rate are stored as text too. Any
        ' arithmetic on them needs an explicit parse, and the column's DataType decides whether
        ' the table converts them on Add.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Slave ID", "2"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Baudrate", "9600"})
        'Inputs Part
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Inputs", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown"})
        ' Inputs began on the row above at index 15, right after the 15 Module rows, and runs for
        ' 131 rows to index 145. The text "2.0" keeps its decimal point, so parsing it under a
        ' culture whose decimal separator is a comma does not yield 2.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Oil Pressure Threshold (bar)", "2.0"})
        ' The value is an empty string, the only blank value in the Inputs section, so any reader
        ' that parses every value as a number has to allow for it.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Oil Pressure Open circuit alarm", ""})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Temperature Monitoring", "High Engine Temperature Action", "Shutdown"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Engine Temperature Threshold (degC)", "110"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature Circuit Open Alarm", "Enable"})


        ' Fuel Level Monitoring holds seven rows, with the shutdown threshold (10) at offset 1 and
        ' the warning threshold (15) at offset 3 within the group.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Shutdown threshold (%)", "10"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Warning", "Enable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Warning threshold (%)", "15"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Tank Capacity(Litre)", "100"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Alarm", "Enable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Threshold (%/Hr)", "50"})


        ' A one-row group; the next line opens a new group on the very next row.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Radiator Level Monitoring", "Low Radiator Level action", "Shutdown"})
        ' Each Digital Input group is six rows in one fixed order: Source, Name, Polarity, Action,
        ' Activation, Activation Delay. Inputs A to E come back to back in 30 rows, indices 29 to
        ' 58.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input A", "Source", "Not Used"})
        ' The name has two spaces between words and is stored exactly so; a comparison against a
        ' single-spaced name does not match.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary  Input  A"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input B", "Source", "Not Used"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary  Input  B"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input C", "Source", "Not Used"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary  Input  C"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input D", "Source", "Not Used"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary  Input  D"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input E", "Source", "Not Used"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary  Input  E"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
        ' A sensor-selection row sits between Digital Input E and F, so the Digital Input groups
        ' are not contiguous. E ends at index 58, this row takes 59, and F starts at 60.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Lube Oil Pressure Sensor", "Sensor Selection", "Lube Oil Pressure Sensor"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input F", "Source", "Not Used"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary  Input  F"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})

        ' The same interleaving pushes Digital Input G to index 67.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Engine Temperature Sensor", "Sensor selection", "Engine temperature Sensor"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input G", "Source", "Not Used"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary  Input  G"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})

        ' Digital Input H follows at index 74. From E onward, group starts are seven rows apart
        ' (53, 60, 67, 74) instead of the six rows between A and E.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Fuel Level Sensor", "Sensor selection", "Fuel Level sensor"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input H", "Source", "Not Used"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Name", "Auxiliary  Input  H"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})

        ' The group label Lube Oil Pressure Sensor appears here for the second time. A lookup that
        ' stops at the first match on this label lands on the one-row selection group at index 59,
        ' not on this 20-row table that starts at index 80. The rows alternate R and P for ten
        ' pairs.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Lube Oil Pressure Sensor", "R1", "10"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P1", "0"})
        ' R rises 10, 30, 48, 64, 80, 96 while P rises 0 to 5 in steps of 1. Pairs 7 to 10 repeat
        ' the sixth pair (96, 5), so the last five points are identical.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R2", "30"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P2", "1"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R3", "48"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P3", "2"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R4", "64"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P4", "3"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R5", "80"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P5", "4"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R6", "96"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P6", "5"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R7", "96"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P7", "5"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R8", "96"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P8", "5"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R9", "96"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P9", "5"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R10", "96"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "P10", "5"})

        ' The label Engine Temperature Sensor is reused the same way. The 20 rows from index 100
        ' alternate R and T for ten pairs, with R climbing from 35 to 1000 while T falls from 125
        ' to 25, so the two run in opposite directions.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Engine Temperature Sensor", "R1", "35"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T1", "125"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R2", "50"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T2", "110"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R3", "70"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T3", "100"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R4", "93"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T4", "90"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R5", "120"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T5", "85"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R6", "220"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T6", "65"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R7", "458"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T7", "45"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R8", "700"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T8", "35"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R9", "850"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T9", "30"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R10", "1000"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "T10", "25"})

        ' Fuel Level Sensor table at indices 120 to 139. R climbs from 14 to 184 and L from 0 to
        ' 100 in steps of 10, except for the last step, which jumps from 80 to 100.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Fuel Level Sensor", "R1", "14"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L1", "0"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R2", "22"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L2", "10"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R3", "37"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L3", "20"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R4", "74"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L4", "30"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R5", "110"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L5", "40"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R6", "139"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L6", "50"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R7", "159"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L7", "60"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R8", "171"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L8", "70"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R9", "174"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L9", "80"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "R10", "184"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "L10", "100"})

        ' Six rows share the parameter name Reserved and differ only by their offset 0 to 5 within
        ' the group; they close the Inputs section at index 145.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Reserved", "Reserved", "Custom Alarm"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Activate Above Threshold"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "None"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "10"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "20"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "NA"})
        'Outputs part
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Outputs", "Digital Output A", "Source", "Disable"})
        ' Outputs opened on the row above at index 146. Each of the six Digital Output groups is a
        ' Source row followed by a Polarity row, so output n (A = 0) starts at 146 + 2n; for
        ' example, F starts at 156, and the section ends at 157.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output B", "Source", "Disable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output C", "Source", "Disable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output D", "Source", "Disable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output E", "Source", "Disable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Output F", "Source", "Disable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Active High"})


        'Timers part starts here
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Timers", "Cranking", "Crank time(sec)", "5"})
        ' Timers started on the row above at index 158 and runs 14 rows to index 171. Cranking
        ' holds two of them and General the other twelve.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Rest Time (sec)", "5"})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "General", "Monitoring On Delay (sec)", "10"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mains Transient Delay (sec)", "2"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Generator Transient Delay (sec)", "3"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Start Delay (sec)", "5"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Return Delay (sec)", "5"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Cooling Time (sec)", "5"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Stop solenoid hold delay (sec)", "5"})

        ' Blank source lines do not start new groups; only a non-empty second cell does, so these
        ' rows stay in General.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Failed to Stop Delay(sec)", "5"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Transfer Time (sec)", "5"})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power Save Mode delay (sec)", "30"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Page Timer (sec)", "5"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Delay (sec)", "60"})


        'Generator part starts here
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Generator", "Alternator Configuration", "Alternator fitted", "Yes"})
        ' Generator began on the row above at index 172 and runs 35 rows to index 206, in five
        ' groups of 7, 8, 8, 8 and 4 rows.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Number of Poles", "4"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "AC System", "1ph 2wire"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Loading voltage (volt)", "200"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Loading Frequency (Hz)", "50"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "DG phase Sequence", "Clockwise"})
        ' The parameter text ends in a trailing space, which is kept; an exact match against the
        ' name without it fails. The same holds for the mains phase rotation row further down.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "DG phase rotation action ", "None"})

        ' Each limit is an Enable row followed by its Threshold row, with shutdown before warning.
        ' Enable values here are Yes and No, while most other sections use Enable and Disable, so
        ' the accepted words differ from section to section.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Voltage Monitoring", "UV Shutdown Enable", "Yes"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UV Shutdown Threshold(volt)", "180"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Enable", "No"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Threshold(volt)", "180"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Enable", "Yes"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Threshold(volt)", "260"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Enable", "No"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Threshold(volt)", "260"})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Frequency Monitoring", "UF Shutdown Enable", "Yes"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UF Shutdown Threshold(Hz)", "45"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Enable", "No"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Threshold (Hz)", "45"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Enable", "Yes"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Threshold(Hz)", "55"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Enable", "No"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Threshold(Hz)", "55"})

        ' This group mixes an absolute rating (66), a percentage (120) and seconds (10); the unit
        ' appears only in the parameter text, never in a separate column.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Current monitoring", "CT Primary", "200"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Full Load Rating (Amp per phase)", "66"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Current Threshold (%)", "120"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over current delay time (sec)", "10"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Current Action", "Shutdown"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Action", "Shutdown"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Threshold (%)", "10"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Delay (sec)", "10"})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Load Monitoring", "Generator Rating (KW)", "40"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load Monitoring Threshold (%)", "110"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Overload Delay time (sec)", "30"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Overload Action", "Shutdown"})

        'Mains part starts here

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Mains", "Under Voltage Monitoring", "Monitoring Enable", "Enable"})
        ' Mains began on the row above at index 207. Each monitoring group runs Enable, Trip,
        ' Return. For the under limits the return value is above the trip (150 then 180, a 30 V
        ' gap); for the over limits it is below (280 then 250). Frequency follows the same
        ' pattern, with 20/30 and 65/60.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Voltage Trip (Volt)", "150"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Voltage Return (Volt)", "180"})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Over voltage Monitoring", "Monitoring Enable", "Enable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Voltage Trip (Volt)", "280"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Voltage Return (Volt)", "250"})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Under Frequency Monitoring", "Monitoring Enable", "Enable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Frequency Trip (Hz)", "20"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Frequency Return (Hz)", "30"})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Over Frequency Monitoring", "Monitoring Enable", "Enable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Frequency Trip (Hz)", "65"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Frequency Return (Hz)", "60"})

        ' These three rows carry no group label, so by position they fall under Over Frequency
        ' Monitoring even though they set the AC system and phase handling.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mains AC system", "3ph 4 wire"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mains phase Sequence", "Clockwise"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Mains phase rotation action ", "None"})


        'Engine Part Starts here
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Engine", "Crank Disconnect", "Start attempts", "3"})

        ' Engine began on the row above at index 222 and spans 28 rows to index 249; Crank
        ' Disconnect holds the first eight of them.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect on oil pressure", "Enable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect oil pressure threshold (bar)", "4"})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Pressure Monitoring before start", "Enable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Disconnect on oil pressure switch", "Enable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Pressure switch time (sec)", "4"})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Crank Disconnect Frequency (Hz)", "20"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Crank Disconnect Engine Speed (Speed)", "600"})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Flywheel Teeth", "110"})
        ' Zero is stored here as a real default, not as a blank; Preheat Timer further down also
        ' defaults to 0.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "W-Point Frequency (Hz @1500 rpm)", "0"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Shutdown Enable", "Enable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Threshold (RPM)", "700"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Delay (sec)", "3"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Speed Threshold (RPM)", "1600"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Speed Delay (sec)", "3"})

        ' The low-voltage limit is an action, threshold and delay triple, and the high-voltage
        ' triple follows it in the same order, so each high setting sits three rows after its low
        ' counterpart.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Battery Monitoring", "Low Battery voltage action", "Warning"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Threshold (volt)", "9"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Delay (sec)", "30"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Battery voltage action", "Warning"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Threshold (volt)", "18"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Delay (sec)", "30"})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Charging Alternator Monitoring", "Charging Alternator fail Action", "Shutdown"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Charging Alternator Fail threshold (volt)", "10"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Charging Alternator Fail delay (sec)", "30"})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Preheat", "Preheat Timer (sec)", "0"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Temperature Enable", "Disable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Temperature Value (degC)", "60"})

        ' Maintenance part starts here
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Maintenance", "Oil filter", "Alarm Action", "Notification"})
        ' Maintenance started on the row above at index 250. Each filter group is an Alarm Action
        ' row then an Engine Hours row, so the three groups use identical parameter names and
        ' differ only in their group labels.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Hours", "100"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Air filter", "Alarm Action", "Notification"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Hours", "100"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Fuel filter", "Alarm Action", "Notification"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Engine Hours", "100"})

        'Reserved part starts here
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Reserved Parameters", "Reserved A", "Reserved", "4"})
        ' Reserved Parameters started on the row above at index 256 and holds the last 29 rows.
        ' This row and the next store an empty string as their value.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", ""})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", ""})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1400"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "1600"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "50"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "0"})

        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Reserved Parameters B", "Reserved", "1500"})
        ' From here on the name is "Reserved " with a trailing space, unlike the group's first
        ' row. Rows in groups B and C therefore differ in text from those in A and D.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved ", "25"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved ", "100"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved ", "50"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved ", "100"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved ", "1"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved ", "100"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved ", "100"})

        ' Group C repeats group B value for value: 1500, 25, 100, 50, 100, 1, 100, 100.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Reserved Parameters C", "Reserved", "1500"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved ", "25"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved ", "100"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved ", "50"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved ", "100"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved ", "1"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved ", "100"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved ", "100"})

        ' Group D is six rows and the last added; on an empty table, the final row lands at index
        ' 284, for 285 rows in all.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Reserved Parameters D", "Reserved", "180"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "50"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "5"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "10"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "90"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "100"})

        ' Reached only if every Add above succeeded. True is the only value returned, so failure
        ' reaches the caller as an exception, never as False.
        Return True

    End Function


#End Region

End Class
