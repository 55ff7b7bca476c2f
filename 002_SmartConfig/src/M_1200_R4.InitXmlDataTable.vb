' Fills the first table of the main form's shared DataSet with one default parameter profile. It
' renames that table and then appends a fixed sequence of four-column rows; each row holds a
' top-level group, a subgroup, a parameter name and its default value, all as text. The function
' returns True once every row is appended and False if any step throws, so callers learn only
' whether it succeeded or failed. Nothing clears the table first, so rows already present stay
' ahead of these, and each extra call appends another full copy. Row order is the only structure:
' labels appear only on the first row of their group, and a delimiter row separates the settings
' from the display strings at the end.
Imports System.Threading
Partial Module M_1200_R4
    ''' <summary>
    ''' Returns True after the table has been renamed and every row appended. An exception at any
    ''' step skips the remaining rows and returns False. Possible causes include a DataSet with no
    ''' tables or a table with fewer than four columns, since Rows.Add throws when given more values
    ''' than there are columns.
    ''' </summary>
    Public Function InitXmlDataTable_1_24() As Boolean
        ' One Try covers every step, so a failure part way through leaves the table partly filled.
        ' Nothing removes the rows added before the failing one, so calling again without clearing
        ' the table appends after those leftover rows.
        Try
            ' The rename runs first, so the table keeps this name even if a later Add fails. When
            ' a DataSet is written with WriteXml, each row becomes an element named after its
            ' table, so this name is what a saved file shows for every row. Renaming throws if
            ' another table in the same DataSet already has this name, and the Catch then returns
            ' False.
            frmMain.FileSavingDataSet.Tables(0).TableName = "Parameter_set_v1_24"
            ' Each Add fills columns in order: group, subgroup, parameter, value. Every value is a
            ' plain string, numbers included, so nothing is parsed or culture-formatted here, and
            ' whoever reads the rows back decides how to convert them. This opening block has
            ' empty group and subgroup cells, so it sits before any named group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language", "English")
            ' From here on, a subgroup label appears only on the first row of its subgroup, and
            ' the rows below leave that cell empty. To find the subgroup of Power Save Mode, a
            ' reader has to look back to the nearest earlier non-empty cell, which is Display.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            ' The slave ID and baud rate defaults are stored as the strings "2" and "9600", not as
            ' numbers.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            ' The label Auto Exercise opens two blocks, and both use identical parameter names
            ' with identical defaults. Name and subgroup together therefore do not identify a row,
            ' and only position tells Event 1's Duration apart from Event 2's.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Duration", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Enable", "Enable")
            ' This second event block mirrors the first one row for row. Adding or removing a row
            ' in either block shifts the position of every row below it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Duration", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Enable", "Enable")
            ' In this block the subgroup and the first parameter share the text Cyclic Mode. The
            ' off and on times that follow both default to "1".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Time", "1")
            ' This is the first row with a non-empty first column. The Inputs group runs until the
            ' next non-empty first column, Outputs. Digital inputs A to E each get the same five
            ' rows in the same order with the same defaults, so each input takes exactly five
            ' positions.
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
            ' Analog inputs follow the digital pattern but add a leading Sensor selection row,
            ' giving six rows. Those rows come before the sensor-specific block that follows each
            ' analog input.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The HWT block holds two enable flags, each with its own threshold: shutdown at "30"
            ' and warning at "25". Below them sit an open-circuit flag and a ten-point curve.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "HWT Sensor", "HWT Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Shutdown threshold (Deg C)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "HWT Warning threshold (Deg C)", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' The curve is stored as alternating R and T rows rather than extra columns, so each
            ' point takes two rows. R1 35 pairs with T1 125, and R10 1000 pairs with T10 25. In
            ' these defaults R rises at every step while T falls at every step.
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
            ' This subgroup label ends with a trailing space, which the labels for Analog Input 1
            ' and 3 do not have. A reader matching labels exactly has to include that space.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The fuel block has two thresholds, shutdown at "10" and notification at "15". Tank
            ' capacity, theft settings and the open-circuit flag come before the sensor reference
            ' and the curve.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")
            ' The fuel curve alternates R and L rows. R1 14 pairs with L1 0 and R10 184 pairs with
            ' L10 100, and both values rise together at every step. L climbs by 10 per point until
            ' L9 80, then jumps to 100 at L10.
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
            ' Here the parameter is spelled Sensor Selection with a capital S, while Analog Input
            ' 1 and 2 use Sensor selection. A case-sensitive lookup by name treats them as
            ' different rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' The LOP block has the same shape as the HWT one: two flags with thresholds "10" and
            ' "15" in bar, then an open-circuit row, then a ten-point curve.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' This row's default is an empty string rather than Enable or Disable. Any code
            ' converting it has to handle an empty value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' The pressure curve alternates R and V rows. R1 10 pairs with V1 0 and R6 96 pairs
            ' with V6 5, and pairs 7 to 10 repeat 96 and 5. The curve therefore stays at the same
            ' point from the sixth pair onward.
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
            ' Outputs A to F take two rows each, Source and Polarity, so this group holds twelve
            ' rows. The inputs above, by contrast, have five digital channels.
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
            ' Every Timers default is a whole number of seconds written as text, ranging from "2"
            ' to "60".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")
            ' The subgroup label General is used again under Rotary Actuator and Strings. A reader
            ' that identifies a row by subgroup also needs the top-level group.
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
            ' The Generator group covers alternator setup followed by voltage, frequency, current
            ' and load protection.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' This parameter name ends with a trailing space, and the same spelling appears again
            ' under Mains Config. A lookup that trims or exact-matches names has to allow for it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")
            ' Voltage and frequency monitoring use Yes and No for their enable flags, while the
            ' blocks above use Enable and Disable, so a reader has to map both vocabularies. Each
            ' warning threshold matches its shutdown threshold: "180" for under-voltage and "260"
            ' for over-voltage.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")
            ' The frequency thresholds pair the same way as the voltage ones: "45" for both
            ' under-frequency rows and "55" for both over-frequency rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")
            ' The CT Correction Factor default, "0.1", is the only value in this table with a
            ' decimal point. Because it is stored as text with a period, a reader parsing it under
            ' a culture that uses a comma as the decimal separator would read it differently.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")
            ' Load protection defaults are a rating of "40" kW, an over-load threshold of "110"
            ' percent and an unbalanced-load threshold of "10" percent, each paired with its own
            ' delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")
            ' The Mains group repeats the phase-reversal rows from the Generator group under
            ' identical names, so only the enclosing group tells them apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            ' Each of the four monitoring subgroups starts with a row named Monitoring Enable,
            ' followed by a trip value and a return value. The under limits return above their
            ' trip, at 150 then 180 volts and 20 then 30 Hz. The over limits return below their
            ' trip, at 280 then 250 volts and 65 then 60 Hz.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            ' The crank-disconnect block stores "3" start attempts and several disconnect
            ' conditions. Each condition has its own enable flag and threshold.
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
            ' Speed monitoring defaults set under-speed at "700" RPM and over-speed at "1600" RPM,
            ' each with a "3" second delay. The gross over-speed threshold is a percentage, "100".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            ' The battery block defaults set a low-voltage threshold of "9", a high-voltage
            ' threshold of "18" and a "30" second delay for each, with both actions set to
            ' Warning.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")
            ' The preheat timer defaults to "0". The temperature-limit flag that follows defaults
            ' to Disable, with a limit of "60".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")
            ' The three due-date rows below default to empty strings, so only Due At Engine Hours
            ' has a value. A reader converting those dates has to handle empty text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            ' The Rotary Actuator group holds general actuator settings, an engine start strategy
            ' and two governor blocks.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
            ' This block and the Engine EGov block below share eight parameter names with
            ' identical defaults. This one has two extra rows, Set Speed Selection and Droop %,
            ' ahead of them, so the two blocks are not aligned by offset.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Droop %", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Target Speed", "1500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Target Speed", "1500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")
            ' Running Steps is the last settings row before the delimiter.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            ' This row's value is the marker "|END|", and every row after it belongs to the
            ' Strings group. It splits the settings above from the text below, so a setting
            ' inserted below this row would land among the strings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")
            ' The label strings hold the default display text for the auxiliary inputs. They are
            ' listed A to H, and anything reading them by position sees them in that
            ' order.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            ' The profile name is the final row. It comes after the eight auxiliary labels and
            ' defaults to "Profile 1".
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")
        Catch ex As Exception
            Return False
        End Try
        ' This line is reached only when the whole Try block finishes without throwing.
        Return True
    End Function
End Module
