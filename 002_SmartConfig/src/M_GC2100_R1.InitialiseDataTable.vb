' Fills the first table of the main form's shared string DataSet with a fixed set of default
' parameters, one row per setting, and reports success as a Boolean. Each row holds four text
' cells: a section, a group, a parameter name and its default value. The section and group cells
' are filled only on the row where they change and left empty on the rows after it, so a row's
' section and group can be recovered only by reading the rows in order. Nothing is cleared first,
' so the table must already exist with at least four columns and be empty on entry if only one
' copy of the defaults is wanted. Any exception stops the fill at that point and becomes a False
' result, and the rows added before it stay in the table.
Imports System.Data.OleDb
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Threading
Imports System.IO

Partial Module M_GC2100_R1

#Region "Generating file R1 GC2100"
    '----< InitialiseDataTable_2_0 >---------------------------------------------
    ''-------------------------------------------------------------------
    ''-------------------------------------------------------------------
    Public Function InitialiseDataTable_2_0() As Boolean
        ' One Try block covers the rename and every Add call. The first failure skips all later
        ' rows. Typical failures are a missing table at index 0, a table with fewer than four
        ' columns, or columns that cannot take string values.
        Try
            '-------------------------------------------------------------------
            '-------------------------------------------------------------------
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v2_0"
            ' Each Add passes four values in column order: section, group, parameter name and
            ' default value. A table with fewer than four columns makes Add throw an
            ' ArgumentException. Here the first row opens both the "Module" section and its
            ' "General" group; the rows below leave those cells empty until a new group begins.
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' Continuation rows carry empty section and group cells. A reader that needs the group
            ' of this row has to carry forward the last non-empty group seen above it, which here
            ' is "General".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Manual")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Enable")

            ' Every default value is stored as text, including on/off choices such as "Enable" and
            ' numbers. Any numeric use of these cells needs a conversion by the reader.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Clear Warnings", "Enable")
            ' The default language is the text "English". Choice values like this are stored
            ' exactly as written, so matching against them depends on the exact spelling and case.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language Support", "English")
            ' A new group cell ("Display") with an empty section cell means a new group inside the
            ' same "Module" section. Contrast defaults to the text "50".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Contrast", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' The RS485 group holds four rows: a mode, a slave ID ("26"), a baud rate ("9600") and
            ' parity. Numeric defaults such as the baud rate are kept as plain digit strings with
            ' no units.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "RS485 Communication", "Comm Mode", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Modbus Slave ID", "26")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Modbus Baudrate", "9600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity", "None")
            ' The group here is the literal text "BTS". Its two low-battery values are written
            ' with a decimal point ("2.0"), unlike most other numeric defaults, so any reader that
            ' parses them must accept decimal text.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "BTS", "Battery Mon", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Batt Threshold", "2.0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Batt Mon Delay", "2.0")
            ' This is the last row of the BTS group; the next row starts a new group.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Batt Genset Run Time", "1")

            ' The group name and the first parameter name are both "Cyclic Mode". A reader keyed
            ' on the parameter name alone cannot tell this row from a group heading with the same
            ' text.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            ' The off and on durations both default to "1"; no unit appears in the parameter name.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Duration", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Duration", "1")

            ' The "Auto Exercise" group is written out twice, once per event, and each block has
            ' exactly six rows in the same order. Because the parameter names after the first row
            ' repeat between the two blocks, a reader must tell them apart by position or by the
            ' preceding "Event 1" or "Event 2" row, not by name.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable")
            ' The parameter name is stored with the spelling "Event Occurance", and any lookup has
            ' to use exactly that text.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event Occurance", "Monthly")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event Day", "Monday")
            ' The start time is four digits with no separator ("1200"), kept as text like every
            ' other value.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Dg On Duration", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer", "Enable")

            ' The group cell repeats "Auto Exercise" instead of staying empty. A reader that
            ' starts a new group on every non-empty group cell will therefore treat Event 2 as a
            ' second group with the same name.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event Occurance", "Monthly")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Event Day", "Monday")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Dg On Duration", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer", "Enable")

            frmMain.DataSet_string.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")
            ' The default name of each input ends with its own letter, the same letter as in the
            ' group cell above it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' The delay parameter here is written "Activation Delay (Sec)" with a space before the
            ' bracket. Some later groups write it without that space, so an exact name match
            ' differs between groups.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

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

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Input E follows the same six-row pattern as A to D.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Input G follows the same six-row pattern.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' A new section starts here. Each analog group begins with a "Sensor Selection" row,
            ' then repeats the six digital-input rows (this one uses "Activation Delay(Sec)" with
            ' no space), then its own alarm rows and a ten-point table. In this group the shutdown
            ' threshold ("10") is lower than the warning threshold ("15").
            frmMain.DataSet_string.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG IN J", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input J")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open Ckt Alarm Action", "None")
            ' The ten-point table is stored as alternating rows, R1, V1, R2, V2 and so on, so each
            ' pair is two consecutive rows. R rises 10, 30, 48, 64, 80, 96 while V rises 0 to 5.
            ' From R6 on, both stay at 96 and 5, so points 6 to 10 are identical.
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
            ' Points 7 to 10 repeat point 6 (R 96, V 5). A reader that expects strictly increasing
            ' R values must be able to cope with these equal neighbours.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "V10", "5")

            ' This group's "Sensor selection" uses a lower-case s, unlike the groups before and
            ' after it, so an exact name match is case sensitive here.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level / DIG IN K", "Sensor selection", "Fuel Level sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            ' The default names for inputs K to P contain two spaces between "Auxiliary" and
            ' "Input", so their exact text differs from inputs A to J.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input K")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The group cell changes to "Fuel Level Monitoring" partway through the fuel block. In
            ' a positional read, the alarm rows and the R/L table below belong to that group and
            ' not to the "Fuel Level / DIG IN K" group above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' As with the analog input above, the shutdown threshold ("10") is set below the
            ' warning threshold ("15"). Both names carry a "%" unit.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Open Ckt Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Enable")
            ' This table alternates R and L rows, and both rise together: R goes 14, 22, 37, 74,
            ' 110, 139, 159, 171, 174, 184 while L goes 0 to 100. Every step in R is positive, so
            ' no two points share an R value.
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
            ' The steps in L are 10 up to L9, but L10 jumps from 80 to 100.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L9", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "184")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L10", "100")

            ' Like the groups above, this one opens with a sensor selection and the six
            ' digital-input rows, then adds its shutdown and warning rows and a ten-point table.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temp / DIG IN L", "Sensor selection", "Engine temperature Sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input L")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' Shutdown defaults to "Enable" but Warning defaults to "None", so the two on/off rows
            ' in this group use different words for their states. Shutdown threshold "110" sits
            ' above warning threshold "25".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            ' This table alternates R and T rows, and they move in opposite directions: R rises
            ' 35, 50, 70, 93, 120, 220, 458, 700, 850, 1000 while T falls 125, 110, 100, 90, 85,
            ' 65, 45, 35, 30, 25. A reader that assumes both columns rise will get this table
            ' backwards.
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
            ' The last point (R10 "1000", T10 "25") closes this group; the next row starts the S1
            ' group.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T10", "25")

            ' The S1 group has four rows ("Shelt Temp ...") that the S2 group does not. The two
            ' groups therefore differ in row count, and offsets after S1 cannot be copied from S2.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S1 SENSOR / Dig IN M", "Sensor Selection", "Resistive")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input M")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' "Threshold Type" appears only in the S1 to S4 groups and defaults to "Less Than
            ' Threshold". In these groups the shutdown threshold ("10") is again below the warning
            ' threshold ("20").
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            ' The parameter names here are spelled as they stand ("Shelt Temp Threhold"), and
            ' lookups must use that exact text. Two of these rows hold "Enable" even though their
            ' names refer to a delay and a duration.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shelt Temp Threhold", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shelt Temp Hysteresis", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shelt Temp Mon Delay", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shelt Temp Run Duration", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sensor Name", "S1 Sensor")
            ' The S1 table keeps the R/V pair layout but prefixes each name with "S1". Every value
            ' is a single space rather than a number, so any numeric parse of these rows must
            ' first trim or skip them.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 R1", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 V1", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 R2", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 V2", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 R3", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 V3", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 R4", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 V4", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 R5", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 V5", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 R6", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 V6", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 R7", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 V7", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 R8", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 V8", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 R9", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 V9", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 R10", " ")
            ' S1V10 is the last of the twenty S1 table rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S1 V10", " ")

            ' S2 repeats S1's layout without the four "Shelt Temp" rows, so it is four rows
            ' shorter before its table starts.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S2 SENSOR / Dig IN N", "Sensor Selection", "Resistive")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input N")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sensor Name", "S2 Sensor")
            ' The S2 table uses "S2" prefixes and, like S1, holds a single space in every value.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 R1", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 V1", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 R2", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 V2", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 R3", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 V3", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 R4", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 V4", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 R5", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 V5", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 R6", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 V6", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 R7", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 V7", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 R8", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 V8", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 R9", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 V9", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 R10", " ")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S2 V10", " ")

            ' S3 defaults its sensor selection to "Not Used", where S1 and S2 use "Resistive".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S3 SENSOR / Dig IN O", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input O")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sensor Name", "S3 Sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 I1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 V1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 I2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 V2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 I3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 V3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 I4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 V4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 I5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 V5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 I6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 V6", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 I7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 V7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 I8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 V8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 I9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 V9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 I10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S3 V10", "5")

            ' S4 matches S3 row for row, with an "S4" prefix on its table names.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "S4 SENSOR / Dig IN P", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input P")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            ' This row's name is "Open Ckt Alarm", without the word "Action" used in S1 to S3, so
            ' a lookup by the longer name will not find this row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sensor Name", "S4 Sensor")
            ' The S4 table repeats S3's I/V values exactly, including the flat run from point 6 to
            ' point 10.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 I1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 V1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 I2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 V2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 I3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 V3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 I4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 V4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 I5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 V5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 I6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 V6", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 I7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 V7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 I8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 V8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 I9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 V9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 I10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "S4 V10", "5")

            ' The "Outputs" section has seven groups, Digital Output A to G, each with exactly two
            ' rows (Source, then Polarity), making 14 rows. All sources default to "Disable" and
            ' all polarities to "De-energise".
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output G", "Source", "Disable")
            ' Output G is the last output; the next row opens the "Timers" section.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "De-energise")

            ' The "Cranking" group holds four timers of "5" each; the blank line after Manual
            ' Start Delay does not end the group, because the next row's group cell is still
            ' empty.
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")

            ' This row still belongs to the "Cranking" group, because its group cell is empty.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            ' The "General" group name here repeats the one used in the "Module" section. Section
            ' and group have to be read together to tell the two apart. The parameter name is
            ' spelled as it stands.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-up Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' Most timers give their unit in the name; values range from "2" up to "30" in this
            ' block.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            ' "Deep Sleep Time" has no unit in its name, unlike the timers around it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Time", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            ' This is the one timer in minutes; its default is "600".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Test Mode Time (min)", "600")
            ' "Auto Config Mode Exit" carries no unit and is the last row of the "Timers" section.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Config Mode Exit", "100")

            ' The "Generator" section starts with the alternator setup. Here the on/off choices
            ' use "Yes" and "No", while much of the rest of the table uses "Enable" and "Disable",
            ' so readers must accept both word pairs.
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alt AC System", "1 Phase")
            ' The minimum healthy values ("200" volt, "50" Hz) both lie between the under and over
            ' shutdown thresholds below: 180 to 260 volt and 45 to 55 Hz.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' The parameter name ends with a trailing space ("Detection "), and the Mains section
            ' repeats the same text. An exact match must include that space.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            ' Each voltage limit has a shutdown pair and a warning pair. Warning and shutdown
            ' thresholds share the same value (180 for under-voltage, 260 for over-voltage), while
            ' warning enable defaults to "No".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            ' This name has no space before "(volt)", unlike its neighbours, so the exact text
            ' differs.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")
            ' Frequency limits follow the same pattern as voltage: shutdown and warning both at 45
            ' for under-frequency and 55 for over-frequency, with warnings disabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' Current monitoring stores the CT ratio ("200") and an over-current limit of "120"
            ' amp that holds for a "10" second delay before its action.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
            ' The group and the parameter share the name "Earth CT Ratio". The leak-current rows
            ' below belong to this group.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Earth CT Ratio", "Earth CT Ratio", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Leak Current Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Leak Current Threshold", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Leak Current Delay (sec)", "30")
            ' Load monitoring pairs a "40" kW rating with a "110" percent threshold, which works
            ' out to 44 kW before the overload delay of "30" seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            ' Two rows here share the name "Reserved", and a third appears under speed monitoring.
            ' Parameter names are not unique keys in this table.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
            ' The "Mains" section starts with monitoring set to "Disable"; its own AC system
            ' defaults to "3 Phase" while the alternator above defaults to "1 Phase".
            frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            ' Each mains limit has a trip and a return value. For the under limits the return is
            ' higher than the trip (150 and 180 volt, 20 and 30 Hz); for the over limits it is
            ' lower (280 and 250 volt, 65 and 60 Hz). In every case the return lies on the normal
            ' side of the trip.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")
            ' The "Engine" section opens with crank disconnect settings: "3" start attempts and
            ' several independent disconnect conditions, each with its own enable row and
            ' threshold.
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' The crank disconnect frequency ("20" Hz) and speed ("600" RPM) lie below the
            ' under-speed threshold of "700" RPM set in the next group.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")
            ' Speed monitoring takes "Alternator frequency" as its source by default. Under-speed
            ' ("700") and over-speed ("1600") thresholds each have a "3" second delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            ' This threshold is a percentage ("100"), not RPM like the two speed thresholds above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            ' Battery monitoring sets a low limit of "9" volt and a high limit of "18" volt, each
            ' with a "30" second delay and a "Warning" action.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            ' A charging alternator failure defaults to "Shutdown", with a "10" volt threshold and
            ' a "30" second delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")
            ' The preheat timer defaults to "0", and the temperature limit defaults to "Disable"
            ' even though its threshold is stored as "60".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")
            ' The "Maintenance" section ends the table. Its last three rows hold empty values
            ' instead of a number or a space, so readers must allow empty text here.
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")


        Catch ex As Exception
            ' The exception object is discarded, so callers see only False and not which row or
            ' cause stopped the fill.
            Return False
        End Try
        ' True is reached only when the Try block finishes without an exception, which means every
        ' row above was added.
        Return True
    End Function

#End Region

End Module
