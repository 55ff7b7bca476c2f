' Builds the default configuration profile for this device as a grid of strings in the main form's
' shared data set. A single function renames the first table after the product's file name and
' appends rows of four text cells: module, group, parameter label and the Profile 1 default value.
' A blank module or group cell means the row belongs to the last non-blank label above it, so each
' row's meaning depends on row order. One check on the device name chooses between a block of
' reserved rows and a block of Econoseek and RPM-load rows of equal length. The caller must
' already have created table 0 with at least four columns; failures come back as a Boolean, not as
' an exception.
Partial Module M_EG1299__R2

#Region "Functions"

#End Region

#Region "Initialising DataTable"
    ''' <summary>
    ''' Appends 131 rows to table 0 of frmMain.DataSet_string, the header row included, and returns
    ''' True when every row was added. Rows are appended, not replaced: calling it twice without
    ''' clearing the table leaves two copies of the profile. If the table was empty beforehand, the
    ''' header sits at index 0 and the first data row at index 1.
    ''' </summary>
    Public Function InitialiseDataTable_EG1299_R2() As Boolean
        ' Everything from the rename to the last row is inside one Try, so a missing table, a
        ' table with fewer than four columns, or a rename clash ends the call with False instead
        ' of an exception.
        Try
            ' DataSet requires table names to be unique, so if another table in the same set
            ' already has this file name, this assignment throws and no rows are added.
            frmMain.DataSet_string.Tables(0).TableName = frmMain.ProductProperties.FileName

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '''     Module                      ID                              Name                            Profile 1    
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "ID", "Profile Name", "Profile 1")
            '''''   General
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Lamp Test Enable", "Enable")
            ' A blank module and group cell keeps this row in the General group opened by the row
            ' above; this default (Disable) works together with the Deep Sleep Delay timer row
            ' further down.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Enable", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Display Energy Meter Screen", "Enable")
            '''''   Display
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            ' Continues the Display group; values such as "50" are passed as strings like every
            ' other cell, so any numeric meaning is up to whoever reads the table.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save enable", "Enable")

            '''''   Communication
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Comm Mode", "None")
            ' The communication group has five rows. The slave ID and baud rate defaults are plain
            ' text, not numbers.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Modbus Slave ID", "26")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Modbus Baudrate", "9600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity", "None")
            ' Kept as a 12-character string; as a number, 123456789123 is larger than
            ' Int32.MaxValue (2147483647), so a reader that converts it needs a 64-bit type.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine ID", "123456789123")

            '''''   Digital Input A/B/C/D/E
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input A", "Source", "Not Used")
            ' Each digital input takes six rows in a fixed order (Source, Name, Polarity, Action,
            ' Activation, Activation Delay), so the five inputs A to E take 30 rows. Labels such
            ' as "Name" repeat in every block, so a row can be told apart only by its position or
            ' by the nearest group label above it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' Input B has the same six rows as A; only the default Name text differs, and the
            ' blocks for C, D and E follow the same pattern.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            '''''   Digital Output A/B/C/D/E/F
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' The module column becomes non-blank again for the first time on the Outputs row
            ' above. Each of the six outputs gets two rows, Source then Polarity, which makes 12
            ' rows, and each Polarity row belongs to the output named on the row before it.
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

            '''''   Timers
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "General", "Safety Monitoring Delay (sec)", "10")
            ' Timer rows carry their unit in the label text. Every timer label states seconds
            ' except the last, Auto Config Mode Exit, which gives no unit.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine solenoid hold delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Delay(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Delay (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Config Mode Exit", "100")

            '''''   Generator
            '''''   --> Alternator Configuration
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Number of Poles", "4")
            ' The three alternator rows (poles, AC system, CT ratio) share the Generator module
            ' set on the row above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator AC System", "1ph 2wire")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Ratio", "200")
            '''''   --> Load Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            ' The load monitoring group has seven rows in action, threshold and delay order, first
            ' for overload and then for unbalanced load.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")

            '''''   Engine
            '''''   --> Speed Monitoring 
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' The speed monitoring defaults put the under-speed threshold (700 RPM) below the
            ' over-speed threshold (1600 RPM). Both actions default to None, and each has a
            ' 3-second delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-Point Frequency", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")

            '''''   Rotary Actuator
            '''''   --> General  
            frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actutator", "General", "Actuator Speed", "4")
            ' The group label "General" appears again here under a new module, so group names are
            ' unique only within their module, not across the table.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Governing Mode", "Variable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Set Speed Selection", "Econoseek")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cranking Steps", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Droop %", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Variable Speed", "Enable")

            ' Although a blank line comes before them, these three rows still belong to the rotary
            ' actuator General group, which therefore holds 10 rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM Stepup Rate", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM Stepdown Rate", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Target Speed/ Recovery", "100")


            '''''   --> Econoseek
            If (frmMain.ProductProperties.DeviceName = "EG1298 (R2.0)") Then
                ' When the device name matches this exact string, 30 "Reserved" rows with value
                ' "100" take the place of the Econoseek and RPM-load rows. Both branches add
                ' exactly 30 rows, so every row after the If lands at the same index whichever
                ' branch runs.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            Else
                ' The Else branch starts with 8 Econoseek rows, and the 22 RPM-load rows below
                ' bring the branch to the same 30 rows as the reserved block.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Econoseek", "RPM Recovery", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Voltage Recovery", "300")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Load Limit Entry", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Load Limit Exit", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Idle Time", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Recovery Time", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Voltage Low Saturation", "300")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Load Min Run Time", "300")


                ' The RPM-load table is stored as 11 RPM and Load pairs, R1/L1 through R11/L11,
                ' with the RPM row always first in each pair.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "RPM-load", "RPM R1", "1500 ")
                ' Several RPM-load values keep a leading or trailing space exactly as written
                ' here; the DataTable stores them unchanged, so a string comparison sees " 10" and
                ' "10 " as different values.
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
                ' Pairs 1 to 9 all default to 1500 RPM and 10 load; pair 10 (1450, 95) and pair 11
                ' (1500, 100) are the only ones that differ.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R10", " 1450")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L10", " 95")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R11", " 1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L11", " 100")
            End If
            '''''   --> Generator PID Parameters
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Generator PID Parameters", "Proportional Gain", "25")
            ' The PID group follows the 30-row branch. If the table was empty before the call,
            ' Proportional Gain lands at index 119 whichever branch ran.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

            '''''   --> Eng Start Strategy
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Eng Start Strategy", "Init Low Speed Delay", "Isochronous")
            ' The five start-strategy rows are the last ones added, so on an empty table the
            ' profile ends at index 130.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Init Low Speed", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID Trigger Speed", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "1600")

        Catch ex As Exception
            ' The exception is discarded and no rollback follows, so rows added before the failure
            ' stay in the table while the caller sees only False.
            Return False
        End Try

        ' Reached only when every row above was added without an exception.
        Return True

    End Function
#End Region

End Module
