' Fills the first table of the main form's shared DataSet with a default parameter set, one row
' per setting, so the form starts from a complete profile. The single function renames that table
' and then appends rows in a fixed order. Each row carries four strings: a top-level section, a
' sub-section, a parameter label and its default value as text. Section and sub-section are
' written only on the row that opens them and are left empty on the rows that follow, so a row's
' place in the hierarchy comes from its position and not from its own cells. The function reports
' success as a Boolean instead of raising an exception, and it appends without clearing first.
Partial Module M_1200_R4

    ''' <summary>
    ''' Returns True once every row has been appended and False if any step throws. The table must
    ''' already exist and have at least four columns, because each Rows.Add passes four values and
    ''' DataRowCollection.Add rejects more values than the table has columns. Nothing here clears
    ''' the table first, so a second call appends a second copy of every row after the first copy.
    ''' </summary>
    Public Function InitialiseDataTable_1_24() As Boolean
        ' One Try block wraps the whole fill, so a failure at any row stops the rest. Rows added
        ' before the failure stay in the table because nothing rolls them back, and the caller
        ' sees only False.
        Try

            ' The table is renamed before any row is added. If the rename fails, for example
            ' because another table in the same DataSet already uses this name and the DataSet
            ' raises a duplicate-name exception, the function returns False and none of these rows
            ' are added. Within this method, the name is the only marker of which parameter-set
            ' layout the rows follow.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_24"

            'General
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' Rows that continue a group pass empty strings, not nulls, for section and
            ' sub-section. Code that looks for a continuation row must therefore test for empty
            ' text.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")

            'Display
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            'Communication

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")

            'Auto Exercise
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Duration", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Enable", "Enable")
            ' The second event writes its sub-section name again instead of leaving it blank, so
            ' Auto Exercise appears twice in the sub-section column. Its six labels match Event
            ' 1's exactly, so only the preceding Event row tells the two blocks apart.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Duration", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Enable", "Enable")

            'Cyclic Mode
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Time", "1")

            'Inputs

            'Digital Input A 
            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
            ' The Name default of each digital input ends in the letter of its sub-section, here
            ' A.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            ' All five digital inputs default to an activation delay of 1 second, the unit given
            ' in the label.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input B
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital  Input C
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input D
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Digital Input E
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Analog Input 1
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            ' The analog Name defaults do not follow input order. Inputs 1, 2 and 3 default to
            ' letters G, H and F.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input  G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'HWT Sensor
            frmMain.DataSet_string.Tables(0).Rows.Add("", "HWT Sensor", "HWT Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Shutdown threshold (Deg C)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning threshold (Deg C)", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Circuit Open Alarm", "None")


            ' Twenty rows follow as ten interleaved R/T pairs, R1 then T1 through R10 then T10.
            ' They stay under HWT Sensor because no new sub-section is named. R rises at every
            ' step from 35 to 1000 while T falls at every step from 125 to 25. Keep each R row
            ' directly before its T row when editing, because the labels R1 to R10 appear again in
            ' later sub-sections.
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
            ' T10 closes the HWT Sensor block; the next non-empty sub-section cell starts Analog
            ' Input 2.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T10", "25")

            'Analog input 2 
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Fuel Level Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "FL Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "FL Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "FL Open Circuit Alarm", "None")


            ' The sensor reference row sits between the open-circuit row and the calibration
            ' pairs, so those pairs are not the first rows after the thresholds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "FL Sensor Reference", "Engine Body")

            ' Ten R/L pairs follow, interleaved like the HWT pairs. Both columns increase at every
            ' step: R runs from 14 to 184 and L from 0 to 100.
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

            'Analog Input 3 
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")


            'LOP Sensor
            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "None")

            ' Ten R/V pairs follow in the same interleaved layout. R climbs 10, 30, 48, 64, 80, 96
            ' while V climbs 0 to 5. Pairs 6 to 10 all hold 96 and 5, so the last five pairs
            ' repeat one point.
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

            'Outputs

            'Digital Output A
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            'Digital Output B
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            'Digital Output C
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            'Digital Output D
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")


            'Digital Output E
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")


            'Digital Output F
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")

            'Timers

            '----------CRANKING------------------
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            '------------GENERAL-------
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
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

            'Genset

            'Alternator Config
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")

     
            'Voltage Monitoring tab
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")

            'Frequency Monitoring 
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' Current monitoring tab
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            ' This is the only default here that is not an integer, and it is written with a dot
            ' as the decimal separator. Parsing it with the current culture where that culture
            ' uses a comma would not give 0.1, so a culture-invariant parse is needed.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

            'Load Monitoring (kW)
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")

            'Mains
            'Mains config tab
            frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")

            'Under Voltage Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")

            'Over voltage Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")

            'Under Frequency Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

            'Over Frequency Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")

            'Engine

            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            ' Speed Monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' Battery monitoring
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            'Charging Alt Monitoring tab
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            'Preheat
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")


            'Maintenance

            'Filter
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' The due date is split across three rows for day, month and year. Unlike every other
            ' row in the table, all three start with empty values.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")


            'Rotary Actuator

            ' General
            frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")

            'Engine Start Strategy
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")

            ' EGov Config
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Droop %", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Target Speed", "1500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

            ' This sub-section repeats the eight shared EGov labels and defaults but has no
            ' speed-selection or droop rows.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Target Speed", "1500")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100")

            'Start / Stop Device Config
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")

        Catch ex As Exception
            ' The rename and every Rows.Add end here on any exception. The exception is neither
            ' logged nor rethrown, so the caller cannot tell which row failed or how many rows
            ' were added.
            Return False
        End Try
        ' Reached only when the whole Try block has run without an exception, so every row above
        ' is in the table.
        Return True
    End Function

End Module
