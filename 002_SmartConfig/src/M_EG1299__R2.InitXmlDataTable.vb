' Fills the first table of frmMain.FileSavingDataSet with a complete default parameter set for the
' device. It names that table after the product's file name, then appends 143 rows of four string
' columns: top-level section, group, parameter name and default value. One branch, chosen by the
' device name, swaps the Econoseek and RPM-load rows for the same number of "Reserved" rows, so
' every later row keeps its position. Any exception is swallowed and reported to the caller only
' through a False result. The table must already exist with at least four columns before this
' runs, because nothing here creates or clears it.
Partial Module M_EG1299__R2

#Region "INIT - Script Data"

    ''' <summary>
    ''' Builds the defaults purely by appending rows in a fixed order, so the row order here is the
    ''' order the parameters appear in the table. Rows go after any rows already present; calling it
    ''' twice without clearing the table in between would leave two copies of every parameter.
    ''' Returns True when every row was added, False when anything threw.
    ''' </summary>
    Public Function InitXmlDataTable_EG1299_R2() As Boolean

        ' The Try covers every access below. A missing Tables(0) or a table with fewer than four
        ' columns throws on the first use, and the Catch turns that into False. Rows already added
        ' before a failure are not removed, so a False result can leave a partly filled table.
        Try

            '' Project.

            '' Instantiate the Filename property.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName

            '' General.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Lamp Test Enable", "Enable")
            ' Continuation rows leave the section and group columns empty, and only the first row
            ' of a group carries its label. Rows from General through Digital Input E never set
            ' the first column at all; the first non-empty section label is "Outputs".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Enable", "Disable")
            ' All values are stored as strings, including on/off choices such as "Enable" and
            ' "Disable".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Display Energy Meter Screen", "Enable")

            '' Display
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            ' The Display group has two rows: a contrast percentage stored as the text "50", and a
            ' power-save switch.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save enable", "Enable")

            '' Communication.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
            ' Numeric settings are also text here, such as the slave ID "26" and the baud rate
            ' "9600". Anything reading them back must convert them itself.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Modbus Slave ID", "26")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Modbus Baudrate", "9600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity", "None")

            '' Input, Digital.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input A", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            ' Digital Inputs A to E each use the same five-row block (Source, Polarity, Action,
            ' Activation, Activation Delay), giving 25 rows. Only the first row of each block
            ' names its input in the group column.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

            '' Output, Digital.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' Outputs open the "Outputs" section. Six outputs, A to F, each take two rows, Source
            ' then Polarity, for 12 rows, and every one starts as "Disable" / "Active High".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            '' Timers.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "General", "Safety Monitoring Delay (sec)", "10")
            ' Timer values are second counts stored as text. For example, the row above holds "10"
            ' for the monitoring delay, and "Deep Sleep Delay (sec)" below is "60".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine solenoid hold delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Delay(sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Delay (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Config Mode Exit", "100")


            '' Generator.
            '' Generator.
            '' Generator.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Number of Poles", "4")
            ' The Generator section holds two groups in ten rows. Alternator Configuration (poles,
            ' AC system, CT ratio) opens with the section label on the row above. Load Monitoring
            ' follows with the rating, then over-load and unbalanced-load action, threshold and
            ' delay rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator AC System", "1ph 2wire")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Ratio", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")


            '' Engine.
            '' Engine.
            '' Engine.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' The Speed Monitoring group has nine rows: the speed source, two counts, then an
            ' action, threshold and delay for both under speed and over speed. For example, over
            ' speed is "None", "1600" and "3".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "W-Point Frequency", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Speed Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Speed Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")

            '' Rotary Acutator
            '' Rotary Acutator
            '' Rotary Acutator
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actutator", "General", "Actuator Speed", "4")
            ' The "Rotary Actutator" label set above is the last non-empty section label until
            ' "Strings". By the blank-column pattern, the General, Econoseek or Reserved, PID,
            ' start-strategy and Engine ID groups all follow under it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Governing Mode", "Variable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Set Speed Selection", "Econoseek")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Cranking Steps", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Droop %", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Variable Speed", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM Stepup Rate", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM Stepdown Rate", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Target Speed/ Recovery", "100")

            ' Only an exact match with the literal device name takes the Reserved branch; any
            ' other name, including Nothing, takes the Else branch. Both branches add exactly 30
            ' rows: 10 + 10 + 10 Reserved rows against 8 Econoseek rows plus 22 RPM-load rows.
            ' Because of that, the PID rows start at the same row index either way. Adding or
            ' removing a row in one branch without the other would shift every row after it.
            If frmMain.ProductProperties.DeviceName = "EG1298 (R2.0)" Then
                ' Every Reserved row has the same name and the value "100", and leaves the group
                ' column blank, so these rows continue the Rotary Actutator "General" group.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")

                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
            Else
                '' Econoseek
                '' Econoseek
                '' Econoseek
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Econoseek", "RPM Recovery", "1500")
                ' Econoseek has eight rows in all, counting the labelled row above. Recovery,
                ' load-limit, idle and run-time values start at "1500", "300", "100" or "10".
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Voltage Recovery", "300")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Load Limit Entry", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Load Limit Exit", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Idle Time", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Recovery Time", "10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Voltage Low Saturation", "300")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Load Min Run Time", "300")
                ' RPM-load alternates RPM and load rows, R1/L1 through R11/L11, for 22 rows.
                ' Values are stored exactly as written, spaces included. For example, R1 is "1500
                ' " while R2 is " 1500", and the last two pairs are " 1450"/" 95" and " 1500"/"
                ' 100".
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "RPM-load", "RPM R1", "1500 ")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L1", " 10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R2", " 1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L2", "10 ")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R3", " 1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L3", "10 ")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R4", " 1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L4", "10 ")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R5", "1500 ")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L5", " 10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R6", "1500 ")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L6", "10 ")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R7", "1500 ")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L7", "10 ")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R8", " 1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L8", "10 ")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R9", " 1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L9", " 10")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R10", " 1450")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L10", " 95")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R11", " 1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L11", " 100")
            End If

            '' PID
            '' PID
            '' PID
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Generator PID Parameters", "Proportional Gain", "25")
            ' The Generator PID Parameters group has seven rows: three gains, "Friction Setoff", a
            ' gain-schedule trigger percentage, and loading and unloading factors. It sits right
            ' after the branch, so its index is the same for every device name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

            '' Speed Start.
            '' Speed Start.
            '' Speed Start.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Eng Start Strategy", "Init Low Speed Delay", "Isochronous")
            ' The Eng Start Strategy group has five rows, opened on the row above. The three
            ' timing and speed rows below each default to "1600".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Init Low Speed", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PID Trigger Speed", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PID On Time", "1600")

            '' Engine ID.
            '' Engine ID.
            '' Engine ID.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine ID", "Char 1", "A")
            ' Engine ID is stored one character per row, Char 1 to Char 12, each defaulting to
            ' "A", rather than as a single string.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 2", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 3", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 4", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 5", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 6", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 7", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 8", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 9", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 10", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 11", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Char 12", "A")
            ' The twelve character rows end with a Delimiter row whose value is the literal
            ' "|END|", making 13 rows for this group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            '' Strings.
            '' Strings.
            '' Strings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            ' The "Strings" section holds display text rather than settings. It has five auxiliary
            ' input labels, A to E, whose defaults spell out the input name, followed by the
            ' profile name "Profile 1". It is the last group added.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

        Catch ex As Exception

            ' The exception is not rethrown or reported here, so callers only see False and cannot
            ' tell which row failed.
            Return False

        End Try

        ' Reached only when all 143 rows were appended without an exception.
        Return True

    End Function

#End Region

End Module
