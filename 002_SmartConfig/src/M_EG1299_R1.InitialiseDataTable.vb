' Fills the first table of the main form's string data set with a default configuration profile
' for EG 1299. It renames that table, then appends one header row followed by one row per setting.
' Each row has four cells: a section label, a group label, a setting name and the setting's
' default value, all stored as text. The function reads nothing, so it only needs the table to
' exist with at least four columns. It appends 120 rows in a fixed order, and that order is what
' places each setting under its section and group.
Partial Module M_EG1299_R1
    ''' <summary>
    ''' Adds rows without clearing the table first. Calling it twice leaves two copies of the
    ''' profile, and any rows already present stay ahead of the new ones. The only exit returns
    ''' True; a failure inside Rows.Add surfaces as an exception, not as False.
    ''' </summary>
    Friend Function InitialiseDataTable_1_5() As Boolean
        ' Tables(0) must already exist in the data set, or this index throws before any row is
        ' added. Renaming it here means later lookups by the name "EG 1299" find this same table.
        frmMain.DataSet_string.Tables(0).TableName = "EG 1299"

        'EG 1299
        frmMain.DataSet_string.Tables(0).Rows.Add("Module", "ID", "Profile Name", "Profile 1")
        ' Add 1st row of data here
        frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Lamp Test Enable", "Enable")
        ' The first added row ("Module", "ID", "Profile Name", "Profile 1") is ordinary data at
        ' the table's first new index, not the column names. Setting rows follow it and leave a
        ' label cell empty when it repeats the one above. So "Deep Sleep Enable" belongs to
        ' "General" only because it comes straight after that row. Rows before "Outputs" also
        ' leave the section cell empty.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Enable", "Disable")

        ' Numeric defaults such as "50" are stored as strings. No range or type is checked when
        ' they are added.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save enable", "Enable")

        ' Three rows form the "Communication" group, with the group label written only on the
        ' first. Inserting a row between them would change which group a reader of the blank cells
        ' assigns it to.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "MODBUS Slave ID", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")

        ' The engine ID default is a twelve-character string. It is kept as text and never
        ' converted to a number in this function.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "IDs", "Engine ID", "123456789123")

        ' Digital inputs A to E each get the same six settings in the same order: Source, Name,
        ' Polarity, Action, Activation, Activation Delay(Sec). That gives 30 rows, and only each
        ' input's name default differs. Keep this order consistent across inputs when editing.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input A", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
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

        ' The section label "Outputs" appears once. Outputs A to F then each get two rows, Source
        ' and Polarity, for 12 rows in total.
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

        ' Six timer defaults share the "General" group under "Timers". This group label repeats
        ' the one used earlier, so a lookup by group name alone matches both groups.
        frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "General", "Safety Monitoring Delay (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine solenoid hold delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Delay(sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Delay (sec)", "60")

        ' Five rows describe alternator configuration. They include a setting named "Reserved"
        ' that is stored with a default of "0" like the others.
        frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Number of Poles", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator AC System", "1ph 2wire")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Ratio", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Generator Rating", "0")

        ' Eight speed-monitoring rows pair an action, a threshold and a delay for the under-speed
        ' case and again for the over-speed case. Each threshold row is the second row of its
        ' trio.
        frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Action", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Action", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")

        ' This section's label, "Rotary Actutator", is stored exactly as spelled here. Code that
        ' locates the section by its text must use the same spelling.
        frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actutator", "General", "Actuator Speed", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Governing Mode", "Variable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Set Speed Selection", "Econoseek")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cranking Steps", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Droop %", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Variable Speed", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM Stepup Rate", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM Stepdown Rate", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Target Speed/ Recovery", "100")

        ' Seven "Econoseek" rows follow the general actuator rows in the same section, so their
        ' section cell is blank.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Econoseek", "RPM Recovery", "1500")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Voltage Recovery", "300")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Load Limit Entry", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Load Limit Exit", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Idle Time", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Recovery Time", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Voltage Low Saturation", "300")

        ' The "RPM-load" group holds eleven pairs added as alternating rows, RPM Rn then Load Ln,
        ' for n from 1 to 11, which is 22 rows. Pair n therefore sits at offsets 2n-2 and 2n-1
        ' from the group's first row. For example, R10 and L10 are at offsets 18 and 19. Some
        ' values carry a leading or trailing space inside the string.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "RPM-load", "RPM R1", "1500 ")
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
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R10", " 1450")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L10", " 95")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM R11", " 1500")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load L11", " 100")

        ' Seven PID-related defaults form their own group in the same section.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Generator PID Parameters", "Proportional Gain", "25")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

        ' The last group has four rows. Its value cells hold both words and numbers, since every
        ' cell in the table is text.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Eng Start Strategy", "Init Low Speed Delay", "Isochronous")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Init Low Speed", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID Trigger Speed", "1600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")

        ' Reached only if all 120 Rows.Add calls succeed. The returned True gives no other
        ' information, such as how many rows were added.
        Return True

    End Function

End Module
