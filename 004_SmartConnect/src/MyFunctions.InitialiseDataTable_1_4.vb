' Builds the default parameter preset for layout v1_4 by renaming the first table of the main
' form's string DataSet and appending one row per setting in a fixed order. Each row holds four
' strings: section, group, parameter label and default value. Section and group text is filled in
' only on the first row of each block and left empty on the rows after it, so the position of a
' row is what places it in its block. Nothing is read, checked or cleared first, so the table must
' already exist with at least four columns and should start empty, or these rows are added after
' whatever it already holds. The single method always returns True when it finishes, and any
' failure reaches the caller as an exception from the DataSet.
Imports System.IO.Ports

Partial Public Class MyFunctions

#Region "Updates for Parameters Preset V1_4 "
    ''' <summary>
    ''' Works only through the default instance of frmMain, so that form's DataSet_string must
    ''' already hold a table at index 0 before this runs, or Tables(0) throws. Calling it twice on
    ''' the same table appends a second full copy of every row, because each Rows.Add adds to the
    ''' end and no row is looked up or replaced.
    ''' </summary>
    Friend Shared Function InitialiseDataTable_1_4() As Boolean

        ' The table is renamed before any row is added. The name is how the table can be found in
        ' the DataSet's Tables collection by name. The DataSet throws if another table in the same
        ' set already carries this name.
        frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_4"

        ' Rows.Add takes the four values in column order: section, group, label, default. A table
        ' with fewer than four columns makes this call throw, and any columns past the fourth are
        ' left at their defaults. This first row opens the "Strings" section with a blank group.
        frmMain.DataSet_string.Tables(0).Rows.Add("Strings", "", "Profile ID", "Profile 1") 'gStr_FileRevision
        ' Opens the "Module" section. The three rows after it leave both section and group empty,
        ' so they belong to "Module" only by where they sit in the table.
        frmMain.DataSet_string.Tables(0).Rows.Add("Module", "", "Power On Mode", "Stop") 'General.PowerOn.Mode
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable") 'General.PowerOn.LampTest
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Extended Event Log Enable", "Disable") 'General.Comms.ExtEventLogEnable
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Saver Mode Enable", "Enable")

        ' Group text is given without section text, so this row starts the "Cyclic Mode" group
        ' inside the section opened above. The same pattern opens every later group in the file.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode Enable", "Enable") 'General.Cyclic.Enable
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cyclic Mode Start With", "OFF Time First") 'General.Cyclic.Start
        ' ON Time and OFF Time defaults are numbers stored as the strings "1". Every default in
        ' the table is a string, whatever kind of value it represents, and any conversion is left
        ' to the code that reads it.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "ON Time", "1") 'General.Cyclic.OnTime
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OFF Time", "1") 'General.Cyclic.OffTime

        ' The contrast default "50" is a percentage, as its label says, kept as text like the
        ' other numbers.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50") 'General.Display.Constrast
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable") 'General.Display.PowerSaveMode

        ' Starts the "Communication" group. The Slave ID and Baudrate rows below it hold numeric
        ' text, and the three phone-style numbers hold fixed ten-character strings.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None") 'General.Comms.RS485Mode
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2") 'General.Comms.SlaveID
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600") 'General.Comms.Baudrate
        ' The "0000000000" defaults are strings, not numbers, so the leading zeros and the
        ' ten-character length are kept exactly as written.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Server Number", "0000000000") 'General.Comms.Server
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Dealer Number", "0000000000") 'General.Comms.Dealer
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Owner Number", "0000000000") 'General.Comms.Owner

        ' Opens the "Digital Inputs" section. Inputs A to E each take the same six rows in the
        ' same order (Source, Name, Polarity, Action, Activation, Activation Delay(Sec)), which
        ' gives 30 rows for this section.
        frmMain.DataSet_string.Tables(0).Rows.Add("Digital Inputs", "Digital Input A", "Source", "Not Used")
        ' The default name text holds two spaces between each word and is stored just as written,
        ' so any exact match on it must include them.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  A")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
        ' Input B begins by naming its group on its Source row. Only the group column changes
        ' between inputs, while the labels repeat, so a label alone such as "Source" cannot tell
        ' one input from another.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  B")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  C")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  D")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  E")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        ' Opens the "Analog Inputs" section. Each analog channel first gets a sensor selection row
        ' and then the same six rows used for digital inputs, with names continuing the lettering
        ' from F to H.
        frmMain.DataSet_string.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG F", "Sensor Selection", "Lube Oil Pressure Sensor")
        ' From here to the channel's delay row, the labels and defaults match a digital input
        ' block exactly, with only the name letter changing to F.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used") 'AnalogIn.LOP.Source
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  F")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        ' Starts the pressure settings group: an action, a threshold of "2.0", an open-circuit
        ' row, then ten numbered R and P pairs added as alternating rows.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (bar)", "2.0")
        ' This row is added with an empty default value, unlike the Enable or Disable text used
        ' for the similar open-circuit row under the shelter temperature group.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Open circuit alarm", "")
        ' The calibration points are added as R1, P1, R2, P2 and so on, so each R row is directly
        ' followed by its partner. Reordering these rows would break that pairing for any reader
        ' that walks them in sequence.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R1", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P1", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P2", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "48")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P3", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "64")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P4", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "80")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P5", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P6", "5")
        ' Points 6 to 10 all repeat R "96" with P "5", so the last five pairs are identical. In
        ' the pairs before them R rises 10, 30, 48, 64, 80, 96 while P rises 0 to 5.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P7", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P8", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P9", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P10", "5")

        ' The group label uses a lowercase "selection", unlike "Sensor Selection" in the oil
        ' pressure block. Labels are stored verbatim, so they differ as text.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Shelter Temp / DIG G", "Sensor selection", "Shelter temperature Sensor")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used") 'AnalogIn.temperature.Source
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  G")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        ' Shelter temperature monitoring defaults to action "None" with a threshold of "110",
        ' which equals the T2 value in the pairs below.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Shelter Temp Monitoring", "Shelter Temperature Action", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shelter Temperature Threshold (degC)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shelter Temperature Circuit Open Alarm", "Enable")
        ' Ten R and T pairs follow, alternating as in the pressure group. Here R rises from 35 to
        ' 1000 while T falls from 125 to 25, the opposite direction to the pressure pairs.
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

        ' The group text ends with a trailing space, which is kept in the stored value. Any exact
        ' lookup of this group name needs that space.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level / DIG H ", "Sensor selection", "Fuel Level sensor")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used") 'AnalogIn.FuelLevel.Source
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  H")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")

        ' Fuel monitoring sets a shutdown threshold of 10 percent and a warning threshold of 15
        ' percent, so the warning level sits above the shutdown level. It also sets a tank
        ' capacity, a theft alarm and a theft rate threshold before the calibration pairs.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Litre)", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
        ' Ten R and L pairs follow. R rises from 14 to 184 while L rises from 0 to 100 in steps of
        ' 10, except the last step, which goes from 80 to 100.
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

        ' Starts the battery voltage group under "Analog Inputs", with Source "BTS", action "None"
        ' and two thresholds.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "BTS Battery Voltage", "Source", "BTS") 'AnalogIn.VBatt.Source
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "BTS Action", "None")
        ' The label carries a trailing space, as does the healthy-threshold label below it. The
        ' healthy threshold is added with an empty default.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "BTS Under Voltage Threshold ", "2.0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "BTS Healthy Voltage Threshold ", "")

        ' Opens the "Outputs" section. Outputs A to F each get a Source and a Polarity row, so
        ' this section adds 12 rows.
        frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable") 'General.DigOut(0).Source
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High") 'General.DigOut(0).Polarity'
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable") 'General.DigOut(1).Source
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High") 'General.DigOut(1).Polarity'
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable") 'General.DigOut(2).Source
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High") 'General.DigOut(2).Polarity'
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable") 'General.DigOut(3).Source
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High") 'General.DigOut(3).Polarity'
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable") 'General.DigOut(4).Source
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High") 'General.DigOut(4).Polarity'
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable") 'General.DigOut(5).Source
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High") 'General.DigOut(5).Polarity'

        ' Opens the "Timers" section. All timer defaults except those in the hours group are in
        ' seconds, as their labels state.
        frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Time(sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Rest Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monotoring Start Delay (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Transient Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Start Delay (sec)", "5") 'General.Timers.CrankStartDelay
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5") 'General.Timers.ReturnToMainsDelay
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Stop Hold Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Fail Alarm Delay(sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
        ' These values are in hours, not seconds. The start default of 18 is larger than the stop
        ' default of 6.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "PIU Timers", "Aviation Lamp Start (hours)", "18")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Aviation Lamp Stop (hours)", "6")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "DG ON Time (BTS Low) (hours)", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "DG ON Time (High Shelter Temp) (hours)", "1")

        ' Opens the "Generator" section. The minimum healthy voltage of 200 and frequency of 50
        ' fall between the shutdown limits set below (voltage 180 to 260, frequency 45 to 55).
        frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator fitted", "Yes") 'General.SetUp.AlternatorFitted
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4") 'General.SetUp.NumberOfPoles
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase") 'General.SetUp.ACSystem
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage(volt)", "200") 'General.SetUp.MinHealthyVgen
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50") 'General.SetUp.MinHealthyFgen

        ' Each voltage limit gets an enable row and a threshold row, with shutdown and warning
        ' kept separate. By default the warning thresholds equal the shutdown ones (180 and 260)
        ' and the warnings are off ("No").
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes") 'Gencontrol.Shutdown.UV.Enable
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")  'Gencontrol.Warning.UV.Enable
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes") 'Gencontrol.Shutdown.OV.Enable
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold(volt)", "260")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No") 'Gencontrol.Warning.OV.Enable
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

        ' Frequency limits follow the same enable-then-threshold layout as voltage, with shutdown
        ' at 45 and 55 Hz enabled and matching warnings disabled.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes") 'Gencontrol.Shutdown.UF.Enable
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold(Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No") 'Gencontrol.Warning.UF.Enable
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes") 'Gencontrol.SHutdown.OF.Enable
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold(Hz)", "55")
 
        ' The current group stores the CT ratio, a per-phase full load rating of 66 amps, and the
        ' over-current threshold and delay as separate rows.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200") 'General.SetUp.CTRatio
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Full Load Rating (Amp per phase)", "66") 'General.SetUp.FullLoadRating
        ' The threshold is stored as a percentage, 120, not as an absolute current, so it stays
        ' "120" whatever rating is set above.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Threshold (%)", "120") 'General.SetUp.OverCurrentThreshold
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Delay (sec)", "10") 'General.SetUp.OverCurrentDelay
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Action", "Shutdown")

        ' The load group mirrors the current group: a rating of 40 KW, a percentage threshold of
        ' 110, a delay and an action.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (KW)", "40") 'General.SetUp.GeneratorRatingWatt
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110") 'General.SetUp.LoadAlarmThreshold
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Delay time (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Action", "Shutdown")

        ' Opens the "Mains" section. Mains monitoring defaults to "Disable", while each of the
        ' four protection groups below defaults to "Enable".
        frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable") 'General.SetUp.MainsMonitoring'
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase") 'General.SetUp.MainsACSystem
        ' Each mains limit stores a trip value and a return value. For the under limits the return
        ' is above the trip (150 and 180 volts, 20 and 30 Hz).
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable") 'General.Protection.MainsUV.Enabled
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150") 'General.Protection.MainsUV.Trip
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180") 'General.Protection.MainsUV.Return
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable") 'General.Protection.MainsOV.Enabled
        ' For the over limits the return is below the trip (280 and 250 volts, 65 and 60 Hz),
        ' which is the mirror of the under-limit pairs.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280") 'General.Protection.MainsOV.Trip
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250") 'General.Protection.MainsOV.Return
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable") 'General.Protection.MainsUF.Enabled
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20") 'General.Protection.MainsUF.Trip
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30") 'General.Protection.MainsUF.Return
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable") 'General.Protection.MainsOF.Enabled
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65") 'General.Protection.MainsOF.Trip
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60") 'General.Protection.MainsOF.Return

        ' Opens the "Engine" section. The crank disconnect group holds the start attempts, oil
        ' pressure and switch conditions, and the frequency and speed thresholds.
        frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3") 'General.SetUp.StartRetries
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Oressure", "Enable") 'General.Crank.CrankDisc.OilPressureEnable
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Oil Pressure Threshold (bar)", "4") 'General.Crank.CrankDisc.OilPressureRequired
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Monitoring Before Start", "Enable") 'General.Crank.CrankDisc.OilPressureMonitorCrank
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure Switch", "Enable") 'General.Crank.CrankDisc.SwitchEnable
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Switch Transient Time (sec)", "4") 'General.Crank.CrankDisc.SwitchTransientTimeRequired
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Frequency (Hz)", "20") 'General.Crank.CrankDisc.FreqRequired
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Engine Speed (Speed)", "600") 'General.Crank.CrankDisc.RpmRequired

        ' The under speed and over speed action rows are added with empty defaults, while their
        ' thresholds (700 and 1600 RPM) and 3-second delays are set.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Under Speed Action", "") 'General.Speed.LowSpeedAction
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Action", "")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")

        ' Battery monitoring sets a low threshold of 9 volts and a high threshold of 18 volts,
        ' each with a 30-second delay and a "Warning" action.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning") 'General.Batt.LowVoltageAction
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9") 'General.Batt.LowVoltageThreshold
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30") 'General.Batt.LowVoltageDelay
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning") 'General.Batt.HighVoltageAction
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18") 'General.Batt.HighVoltageThreshold
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30") 'General.Batt.HighVoltageDelay

        ' This is the only return path, so the result is always True. An error in any earlier step
        ' throws out of the method instead of returning False, and rows added before that point
        ' stay in the table.
        Return True

    End Function
#End Region


End Class
