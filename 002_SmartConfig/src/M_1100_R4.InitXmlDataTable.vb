' Fills the first table of frmMain.FileSavingDataSet with a fixed set of default settings, one row
' per setting, and reports through its Boolean result whether every row went in. Each row carries
' four text cells: a top-level group, a sub-group, a setting name and its value. The group cells
' are filled only on the first row of each group and left empty on the rows after it, so a row is
' tied to its group only by its position in the sequence. The table is renamed before any row is
' added. A row whose setting is "Delimiter" separates the parameter rows from the text-label rows
' at the end. Nothing is cleared first, so the caller decides whether the table starts empty.
Partial Module M_1100_R4
    ''' <summary>
    ''' Returns True only when every Rows.Add call completes, and False as soon as any step throws.
    ''' A throw happens, for example, when the DataSet has no table at index 0, or when the table
    ''' has fewer columns than the four values each row supplies. On False the rows added before the
    ''' failure stay in the table, since nothing removes them. Calling the function twice appends a
    ''' second full copy of the defaults after the first.
    ''' </summary>
    Function InitXmlDataTable_1_84() As Boolean
        Try
            ' The rename comes first, so the table carries this name even if a later row fails.
            ' When a DataSet is written with WriteXml, the table name becomes the element name of
            ' every row. Changing this string therefore changes the tag under which the rows
            ' appear in any XML produced from this DataSet.
            frmMain.FileSavingDataSet.Tables(0).TableName = "Parameter_set_v1_84"
            'Parameter,Sub Parameter,Setting(Value)
            'General 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language", "English")
            ' A non-empty second cell opens a new sub-group. The next row leaves both group cells
            ' empty, so it belongs with Display only by following it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' The defaults for this sub-group are no protocol, slave ID 2 and 9600 baud, each
            ' stored as text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            ' Both Auto Exercise blocks use the same six setting names with the same defaults.
            ' Event 1 and Event 2 differ only in the name on the first row of each block and in
            ' their order, so reordering these rows swaps the two events.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Duration", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Duration", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Enable", "Enable")
            ' Here the sub-group and the setting on its first row share the name Cyclic Mode. The
            ' two timing rows that follow both default to 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Time", "1")
            'Inputs
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' Analog input blocks put a Sensor selection row in front of the same five input
            ' settings, giving six rows per block. The sensor-specific rows come right after them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The shutdown threshold of 30 lies above the warning threshold of 25, and both
            ' default to enabled.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "HWT Sensor", "HWT Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Shutdown threshold (Deg C)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Warning threshold (Deg C)", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            'Temprature Sensor Character    
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "35")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T1", "125")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T2", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T3", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "93")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T4", "90")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T5", "85")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "220")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T6", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "458")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T7", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T8", "35")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "850")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T9", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "1000")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "T10", "25")
            ' This block's sensor selection defaults to a fuel level sensor. The five input
            ' settings that follow have the same defaults as the other analog inputs.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The notification threshold of 15 lies above the shutdown threshold of 10, so a level
            ' that falls from full reaches 15 before 10. The tank capacity, the theft rate and the
            ' sensor reference follow in the same block.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")

            'Fuel level sensor Charactersitic
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "14")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "22")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L2", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "37")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L3", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "74")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L4", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L5", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "139")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L6", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "159")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L7", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "171")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L8", "70")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "174")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L9", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "184")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L10", "100")
            ' The third analog input defaults to no sensor and no source. Its six-row layout still
            ' matches the other two analog blocks, so the row order stays the same whichever
            ' sensor is chosen.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The warning threshold of 15 lies above the shutdown threshold of 10, the same
            ' ordering as the fuel thresholds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' The value is an empty string, but the row is still added, so the rows after it keep
            ' their positions.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            'LOP Characteristics
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")
            'Output Tab
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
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
            'Timer
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            'Generator 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            ' The shutdown limits of 180 and 260 volts are enabled. The warning rows are set to No
            ' but keep the same thresholds as the shutdowns, so enabling a warning alone makes it
            ' trip at the same voltage as the shutdown.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")
            'generator - Frequency
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")
            'generator - Current
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
            'Generator - Load 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")
            'Mains 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            'Mains-Under Voltage
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
            'Mains-Over Voltage
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
            'Mains-Under Frequency
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
            'Mains-Over Frequency
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            'Engine
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")
            'engine-speed
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            'Engine-Battery
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            'Engine-Charging Alternator
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            'Engine-PreHeat
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            'Maintenance
            'Maintenance Filter 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")

            'Reseverd 
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Reserved", "Reserved", "Reserved", "PID")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved ", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved ", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "100")
            ' This row ends the parameter rows; everything after it is a text label. Adding
            ' parameter rows after this point would put them on the label side of the boundary.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")
            'Strings Tab
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")

        Catch ex As Exception
            ' Any exception ends the function here. The exception object is discarded and the
            ' caller sees only False, with no indication of which row failed.
            Return False
        End Try
        ' This line is reached only after every Rows.Add call has succeeded.
        Return True
    End Function
End Module
