' Fills the first table of frmMain's DataSet_string with a default parameter set named v1_82, one
' four-string row per setting, and reports success as a Boolean. Each row holds a top-level group,
' a subgroup, a setting label and its default value. The group and subgroup cells are filled only
' on the first row of each block and left empty on the rows after it, so a row belongs to the
' nearest non-empty group and subgroup above it. The table must already exist with at least four
' columns, since nothing here creates the DataSet, the table or its columns. Every value is stored
' as text, including numbers such as "9600" or "0.1", and nothing is parsed or range-checked.
Partial Module M_GC1100__R2

    ''' <summary>
    ''' Returns True after renaming the table and appending all 296 rows, and False if any step
    ''' throws. Rows are appended after whatever the table already holds, and nothing clears it
    ''' first. On a populated table the old rows therefore stay ahead of the new set, and every row
    ''' index given below shifts by the old row count. On failure, the rename and any rows added
    ''' before the failing one stay in the table.
    ''' </summary>
    Public Function InitialiseDataTable_1_82() As Boolean
        ' One Try covers every step. A missing table (Tables(0) out of range), a table with fewer
        ' than four columns (Rows.Add rejects an array longer than the column list) or a column
        ' that cannot hold these strings all end in the Catch below rather than reaching the
        ' caller.
        Try
            ' The name is set before any row is added, so it stays even when a later Add fails. A
            ' DataSet does not allow two tables with the same name, so if another table already
            ' has this name the assignment throws and the method returns False before any row is
            ' written.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_82"

            ' Module block, rows 0 to 23 when the table starts empty. Each Add fills group,
            ' subgroup, label and value, and these are matched to the table's columns by position,
            ' not by column name.
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' Empty first and second cells put this row under the group and subgroup named above
            ' it, here Module / General.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Active Profile", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            ' A filled second cell with an empty first cell starts a new subgroup inside the
            ' current group, so Display stays under Module.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' Communication Mode defaults to "None", while the MODBUS rows below still carry
            ' default values (slave ID 2, 9600 baud, no parity).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            ' Event 1 and Event 2 use the same five labels after their Event row. Only their
            ' position tells the two events apart, so reordering or resizing one six-row block
            ' changes which event a row falls under.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Duration", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Enable", "Enable")
            ' The subgroup text "Auto Exercise" is written again rather than left empty. A
            ' row-by-row reader therefore sees a new subgroup with the same name, and the Event
            ' row is always the first row of each event.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Duration", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Enable", "Enable")
            ' The Inputs block covers rows 24 to 149, which is 126 rows. Digital inputs A to E
            ' each take six rows in the same order: Source, Name, Polarity, Action, Activation,
            ' Activation Delay (Sec).
            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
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
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' Each analog input starts with a sensor-selection row and then repeats the six
            ' digital-input rows, so it takes seven rows before its sensor settings follow as a
            ' separate subgroup. The default names run G, H and F for analog inputs 1, 2 and 3.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            ' This default name has two spaces before G and is stored exactly as written.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input  G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The Eng Temp subgroup has three settings followed by ten R/T pairs, 23 rows in all.
            ' R comes first in each pair, so pair k sits at offsets 2k-1 and 2k after the
            ' open-alarm row. In the defaults R rises from 35 to 1000 while T falls from 125 to
            ' 25, for example R5 = 120 and T5 = 85.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Eng Temp", "High Engine Temp Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Engine Temp Threshold(degC)", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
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
            ' This subgroup name ends in a space ("Analog Input 2 "), unlike inputs 1 and 3, so
            ' any exact text comparison against it must include that space.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The Fuel Level Monitoring subgroup has seven settings and then ten R/L pairs. In the
            ' defaults the 10 percent shutdown level sits below the 15 percent notification level,
            ' and the theft threshold is given per hour.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            ' Here both columns rise together: R goes from 14 to 184 while L goes from 0 to 100 in
            ' steps of 10, except the last step, which goes from 80 to 100.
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
            ' Analog Input 3 defaults to "Not Used" for both sensor selection and source. Its
            ' label is "Sensor Selection" with a capital S, while inputs 1 and 2 use "Sensor
            ' selection", so a case-sensitive match treats them as different labels.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The LOP Sensor subgroup has four settings, an open-circuit row and ten R/V pairs, 25
            ' rows in all. Its 10 bar shutdown default is below the 15 bar warning default.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' This default value is an empty string, not DBNull. The same is true of the three
            ' maintenance due-date rows and one reserved row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' R rises 10, 30, 48, 64, 80, 96 while V goes from 0 to 5, and pairs 6 to 10 all hold
            ' R = 96 and V = 5.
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
            ' The Outputs block covers rows 150 to 161: six digital outputs, A to F, with two rows
            ' each (Source, Polarity), all disabled and active high by default.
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
            ' The Timers block covers rows 162 to 177: three cranking times followed by thirteen
            ' general delays, all in seconds according to their labels.
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            ' The Generator block covers rows 178 to 216: alternator config (8 rows), voltage
            ' monitoring (8), frequency monitoring (8), current monitoring (6) and load monitoring
            ' (9).
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' This label ends in a space, and the Mains block reuses the same text with the same
            ' trailing space. Both rows therefore match the same exact string, and only the group
            ' above them tells them apart.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            ' Each shutdown setting and its warning share one default threshold (180 V under, 260
            ' V over), and the warnings are set to "No". The frequency subgroup below follows the
            ' same pattern at 45 Hz and 55 Hz.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")
            ' Values stay as text even when they are fractional, such as the correction factor
            ' "0.1", so any reader that converts them must accept a decimal point.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
            ' The Load Monitoring subgroup holds the rating followed by overload, unbalanced-load
            ' and extended-overload settings, nine rows in all.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")
            ' The Mains block covers rows 217 to 232: a four-row config subgroup and four
            ' three-row monitoring subgroups, each with an enable row, a trip level and a return
            ' level. Every monitoring subgroup reuses the label "Monitoring Enable", so only the
            ' subgroup above identifies the row.
            frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
            ' Under-side defaults return above the trip level (150 V trip, 180 V return; 20 Hz
            ' trip, 30 Hz return). Over-side defaults return below it (280 V trip, 250 V return;
            ' 65 Hz trip, 60 Hz return).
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
            ' The Engine block covers rows 233 to 263: crank disconnect (11 rows), speed
            ' monitoring (8), battery (6), charging alternator (3) and preheat (3).
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (Speed)", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' The flywheel teeth value of 110 is kept even though the default speed source is
            ' alternator frequency.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' The defaults put under-speed at 700 RPM and over-speed at 1600 RPM, each with a 3
            ' second delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            ' Both the low and high battery defaults warn rather than shut down, at 9 V and 18 V
            ' with 30 second delays.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")
            ' The preheat timer defaults to 0 seconds, and the temperature-limit value of 60 degC
            ' is filled in while the limit itself is disabled.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")
            ' The Maintenance block covers rows 264 to 268. The due date is split over three rows
            ' (day, month, year) whose defaults are empty strings, after a due-at-engine-hours
            ' value of 100.
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            ' The Reserved block covers rows 269 to 295: 27 rows all labelled Reserved with
            ' different default values. The label carries no information, so each row is known
            ' only by its place in the sequence, and two of these labels end in a space.
            frmMain.DataSet_string.Tables(0).Rows.Add("Reserved", "Reserved", "Reserved", "PID")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
            ' This reserved row's default is an empty string.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            ' This is the last row, so a table that started empty now holds 296 rows, indices 0 to
            ' 295.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
        Catch ex As Exception
            Return False
        End Try

        ' This is reached only when the rename and every Add above have completed.
        Return True
    End Function

End Module
