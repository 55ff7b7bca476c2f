' Loads the default parameter set into the first table of the main form's string data set and
' renames that table "Parameter_set_v1_9". Each setting becomes one row of four strings: section,
' group, parameter label and value. A section or group name appears only on the first row it
' applies to, and the rows below it leave that cell empty. The grouping therefore exists only
' through the order in which rows are added. The function returns True once every row is in and
' False if any step throws.
Imports System.Threading
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Xml.XPath

Partial Module M_GC1141__R1

    ''' <summary>
    ''' Appends 296 rows: General 24, Inputs 126, Outputs 12, Timers 16, Generator 39, Mains 16,
    ''' Engine 31, Maintenance 5 and Reserved 27. Rows are added after whatever the table already
    ''' holds, and nothing here clears it. Calling this twice without emptying the table leaves two
    ''' copies of the set. Every value is a string, including numbers such as "9600" and "0.1", so
    ''' any code that reads them must parse the text itself.
    ''' </summary>
    Public Function InitialiseDataTable_1_9() As Boolean

        ' Table 0 must already exist and have at least four columns, because each Rows.Add passes
        ' four values. A missing table or too few columns throws, which lands in the Catch below.
        Try

            ' The rename happens before any row is added, so a failure later on still leaves the
            ' table under this name.
            frmMain.DataSet_string.Tables(0).TableName = "Parameter_set_v1_9"

            '' General

            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' The first row of the section carries both "Module" and "General", and each following
            ' row leaves both cells blank. If a row is inserted here, it appears under whichever
            ' named row comes before it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Active Profile", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            ' A new group name in column two starts a subgroup while column one stays blank. The
            ' section is still the one named on the first row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
            ' The Communication group defaults to mode "None", yet its slave ID, baud rate and
            ' parity rows are still present. Every group keeps its full set of rows whatever its
            ' mode value is.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            ' Both Auto Exercise events use the same group name and the same six labels. A label
            ' such as "Start Time" is therefore not unique in the table, and only the row position
            ' tells Event 1 from Event 2.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Duration", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Enable", "Enable")
            ' This is an exact repeat of the Event 1 block. Any row added to or removed from one
            ' event shifts the positions of every row after it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Occurance", "Monthly")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Starting Day", "Monday")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Duration", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Enable", "Enable")

            '' Inputs

            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
            ' Digital inputs A to E each take six rows in the same order: Source, Name, Polarity,
            ' Action, Activation and Activation Delay. The uniform block lets a reader step
            ' through them at a fixed stride of six.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Same six-row layout as input A. Only the group name and the default Name text
            ' change.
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

            ' Each analog input block has a seventh row, "Sensor selection", placed before the
            ' same six rows used by the digital inputs, so the analog blocks are seven rows long.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Sensor selection", "Engine temperature Sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            ' Default label strings are stored exactly as written, including the spacing in this
            ' name. Any code that matches rows by text must use the identical string.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input  G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' The Eng Temp group follows Analog Input 1. It has three setting rows and then ten
            ' R/T pairs, 23 rows in all.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Eng Temp", "High Engine Temp Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Engine Temp Threshold(degC)", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' Pairs are added as R then T, from R1/T1 to R10/T10, so each T row sits directly
            ' after its R row. In the defaults R rises from 35 to 1000 while T falls from 125 to
            ' 25.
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

            ' The group name for this input carries a trailing space. Matching it by text needs
            ' that space.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Sensor selection", "Fuel Level sensor")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Fuel Level Monitoring has seven setting rows and then ten R/L pairs. The shutdown
            ' threshold of 10 sits below the notification threshold of 15.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            ' Here both R and L rise together, from 14/0 to 184/100. The L values step by 10 from
            ' L1 to L9, and L10 jumps from 80 to 100.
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

            ' The third analog input defaults to "Not Used" for both Sensor Selection and Source.
            ' Its Name default "Auxiliary Input F" continues the letters used by the digital
            ' inputs.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' The LOP Sensor group uses the same layout as the other sensor groups: five setting
            ' rows and then ten R/V pairs. The shutdown threshold of 10 sits below the warning
            ' threshold of 15.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")
            ' The pairs run R1/V1 to R10/V10 in the same alternating order as the pairs above, so
            ' every pair table spans exactly 20 rows.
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


            '' Outputs

            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' Each of the six digital outputs, A to F, has two rows, Source and Polarity. All
            ' default to "Disable" and "Active High".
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

            '' Timers

            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' Three Cranking timers, all defaulting to 5 seconds, open the Timers section.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Start Delay (sec)", "5")

            ' A second group named "General" appears here under Timers. Group names repeat across
            ' sections, so section plus group plus position is needed to find a row. The label
            ' spelling is kept as written for the same reason.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' The Power Save and Deep Sleep delays (30 and 60) pair with the Power Save Mode and
            ' Deep Sleep Mode switches set in the General section.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")

            '' Generator

            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' The 4 poles here and the crank-disconnect defaults further down agree. 20 Hz
            ' alternator frequency gives 120 × 20 ÷ 4 = 600, which matches the engine speed
            ' default of 600.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' This label ends with a space and also appears under Mains. Only the section row
            ' above it separates the two.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")

            ' Voltage Monitoring lists four rows for under-voltage and then four for over-voltage.
            ' Each shutdown threshold equals its warning threshold (180 and 260), and the warnings
            ' default to "No".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold (volt)", "260")

            ' Frequency Monitoring uses the same four-plus-four layout with 45 Hz and 55 Hz on
            ' either side. Enable values here are "Yes"/"No", unlike the "Enable"/"Disable" used
            ' elsewhere.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' Current monitoring has six rows. "0.1" is the only value in the set with a decimal
            ' point, so a reader that parses values as integers would fail on it.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

            ' Load Monitoring has nine rows. With a 40 kW rating and a 110% threshold, the
            ' over-load limit works out to 44 kW.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")

            '' Mains

            frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            ' The Mains section's first row, added just above, sets monitoring to "Disable". The
            ' settings rows beneath it are still written in full.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")

            ' Each Mains limit group has three rows: an enable, a trip value and a return value.
            ' The return value always lies between the trip value and normal: under-voltage trips
            ' at 150 and returns at 180, while over-voltage trips at 280 and returns at 250.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
            ' Frequency follows the same pattern: under-frequency trips at 20 and returns at 30,
            ' and over-frequency trips at 65 and returns at 60.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")

            '' Engine 

            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' Crank Disconnect continues across the blank line without a new group name. The rows
            ' at 299 onward still belong to this group, and it has eleven rows in all.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' With the 4 poles from the Generator section, this 20 Hz and the 600 below are the
            ' same speed expressed two ways.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Speed (Speed)", "600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' Speed Monitoring has eight rows. Under-speed is 700 and over-speed is 1600, both
            ' with a 3 second delay.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            ' Battery Monitoring has low and high voltage rules of three rows each: action,
            ' threshold (9 and 18) and delay (30 and 30).
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            ' Charging Alt Monitoring has three rows. The 10 volt threshold sits between the 9 and
            ' 18 battery thresholds above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            ' The Preheat timer defaults to 0, and its temperature limit is disabled while a limit
            ' of 60 is still stored.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            '' Maintenacne

            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' Maintenance holds five Filter rows. The due-at value of 100 engine hours is numeric.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' The due day, month and year are stored as empty strings. Any parser reading these
            ' values must accept empty text.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")

            '' Additional
            frmMain.DataSet_string.Tables(0).Rows.Add("Reserved", "Reserved", "Reserved", "PID")
            ' All 27 rows in this section share the label "Reserved", and a few carry a trailing
            ' space. Labels cannot identify these rows, so only their order within the section
            ' does.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
            ' This value is an empty string among otherwise non-empty values. As with the
            ' maintenance dates, readers must tolerate empty text here.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1500")
            ' The run of rows from here to the end repeats the values 1500, 25, 100, 50, 100, 1
            ' and 100, 100 twice over. Their positions must stay fixed for the same reason as the
            ' rows above.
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
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")


        Catch ex As Exception
            ' Any exception at all, including a missing table or a column count mismatch, shows
            ' this same fixed message. The exception's details are not shown or kept.
            MsgBox("Error in reading some files. Please reinstall the software.")
            ' Rows added before the failure stay in the table, because nothing here removes them.
            ' A caller seeing False may therefore find a partial set.
            Return False
        End Try

        ' Reached only when all 296 rows were added without an exception.
        Return True
    End Function

End Module
