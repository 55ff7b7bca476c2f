' Fills the first table of the main form's string DataSet with a fixed default profile of
' parameters, one row per setting. Each row holds four text cells: a module label, a group label,
' the parameter name and its value under the "Profile 1" column. A blank module or group cell
' means the row belongs to the nearest non-blank label above it, so row order carries the
' grouping. The function only appends rows and renames the table, so the table and its columns
' must already exist when it is called.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Security.Cryptography
Imports System.IO.Ports
Imports System.Data.DataTable
Imports System.Data.SqlClient

Partial Public Class MyFunctions

    ''' <summary>
    ''' Always returns True, since no step is checked for failure; an exception from Rows.Add
    ''' propagates to the caller instead of turning into False. Rows are appended without clearing
    ''' the table first, so a second call on the same table leaves a second full copy after the
    ''' first, 232 rows instead of 116.
    ''' </summary>
    Friend Shared Function InitialiseDataTable_1_5() As Boolean
        ' Only index 0 is touched, so DataSet_string must already hold at least one table.
        ' Renaming it replaces whatever name it had before this call.
        frmMain.DataSet_string.Tables(0).TableName = "EG 1299"
        ' The first appended row repeats the column captions as data. If the table starts empty,
        ' it lands at row index 0 and each later row's index is its position in this list; for
        ' example "Lamp Test Enable" is index 1. Each object array has four items, so the table
        ' needs at least four columns or Rows.Add throws.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Module", "ID", "Profile Name", "Profile 1"})
        ' The first module cell is left blank rather than labelled, so the General, Display,
        ' Communication and IDs groups (indexes 1 to 8) have no module text of their own.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "General", "Lamp Test Enable", "Enable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Enable", "Disable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Display", "Display Contrast (%)", "50"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power Save enable", "Enable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Communication", "MODBUS Slave ID", "2"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Baudrate", "9600"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Parity Bit", "None"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "IDs", "Engine ID", "123456789123"})
        ' Digital inputs A to E each take six consecutive rows in the same order: Source, Name,
        ' Polarity, Action, Activation, Activation Delay. That gives 30 rows at indexes 9 to 38,
        ' so input C's Source sits at 9 + 2 × 6 = 21.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Digital Input A", "Source", "Not Used"})
        ' The default name text is stored exactly as written, including the doubled spaces between
        ' words.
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
        ' "Outputs" is the first non-blank module label after the header. Outputs A to F each take
        ' two rows, Source then Polarity, giving 12 rows at indexes 39 to 50; output D's Polarity
        ' is at 39 + 3 × 2 + 1 = 46.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Outputs", "Digital Output A", "Source", "Disable"})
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
        ' The six timer rows sit at indexes 51 to 56, all under one "General" group. Values are
        ' second counts kept as text, for example "10" for the monitoring-on delay.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Timers", "General", "Monitoring On Delay (sec)", "10"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Stop solenoid hold delay (sec)", "5"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Failed to Stop Delay(sec)", "5"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Power Save Mode delay (sec)", "30"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Page Timer (sec)", "5"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Deep Sleep Delay (sec)", "60"})
        ' The Generator module spans indexes 57 to 61 and holds three groups: alternator
        ' configuration, current monitoring and load monitoring. Every value, numeric or not, is
        ' stored as a string in the same value column.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Generator", "Alternator Configuration", "Number of Poles", "4"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "AC System", "1ph 2wire"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Current monitoring", "CT Primary", "200"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Full Load Rating (Amp per phase)", "66"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Load Monitoring", "Generator Rating (kVA)", "40"})
        ' The Engine speed rows, indexes 62 to 69, follow a fixed pattern. After the source and
        ' teeth count come an Action, a Threshold and a Delay, first for under speed and then for
        ' over speed.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Engine", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Flywheel Teeth", "110"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Action", "None"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Threshold (RPM)", "700"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Under Speed Delay (sec)", "3"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Speed Action", "None"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Speed Threshold (RPM)", "1600"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Over Speed Delay (sec)", "3"})
        ' The Electronic Governor module runs from here to the end of the table, indexes 70 to
        ' 115, split into four groups. The General group takes the first ten rows, ending with Set
        ' Speed at index 79.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"Electronic Governor", "General", "Actuator Speed", "4"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Actuator Direction (towards stop)", "Clockwise"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Governing Mode", "Variable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Set Speed Selection", "Econoseek"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Cranking Steps", "50"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Droop %", "0"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Variable Speed", "Enable"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM Stepup Rate", "10"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM Stepdown Rate", "10"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Set Speed", "1500"})
        ' The Econoseek group holds seven rows at indexes 80 to 86. Their values are plain
        ' integers in text form, with no unit in the parameter name.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Econoseek", "RPM Recovery", "1500"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Voltage Recovery", "300"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Load Limit Entry", "100"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Low Load Limit Exit", "100"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Initial Idle Time", "100"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Recovery Time", "10"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Voltage Low Saturation", "300"})
        ' The RPM-Load group holds eleven alternating RPM and Load pairs, 22 rows at indexes 87 to
        ' 108. Pair n has its RPM at 87 + 2 × (n − 1) and its Load one row later; pair 3, for
        ' example, is at indexes 91 and 92. Several values carry a leading or trailing space, and
        ' these strings are stored verbatim without trimming.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "RPM-Load", "RPM R1", "1500 "})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L1", " 10"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R2", " 1500"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L2", "10 "})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R3", " 1500"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L3", "10 "})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R4", " 1500"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L4", "10 "})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R5", "1500 "})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L5", " 10"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R6", "1500 "})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L6", "10 "})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R7", "1500 "})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L7", "10 "})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R8", " 1500"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L8", "10 "})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R9", " 1500"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L9", " 10"})
        ' The tenth pair is the only one with an RPM other than 1500, and its Load of 95 together
        ' with the eleventh pair's 100 are the only loads above 10.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R10", " 1450"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L10", " 95"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "RPM R11", " 1500"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Load L11", " 100"})
        ' The PID parameter rows sit at indexes 109 to 115. Gains and factors are stored as
        ' integer text such as "25", and this code does not scale or validate them.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "Generator PID Parameters", "Proportional Gain", "25"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Integral Gain", "100"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Derivative Gain", "50"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Friction Setoff", "100"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Gain schedule trigger (%)", "1"})
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Loading Factor", "100"})
        ' This is the last row appended, at index 115 when the table started empty, so a correct
        ' fill leaves Rows.Count equal to 116.
        frmMain.DataSet_string.Tables(0).Rows.Add(New Object() {"", "", "Unloading Factor", "100"})

        ' The constant result carries no status. A caller cannot use it to tell whether rows were
        ' added, or whether the table already held data before the call.
        Return True
    End Function

End Class
