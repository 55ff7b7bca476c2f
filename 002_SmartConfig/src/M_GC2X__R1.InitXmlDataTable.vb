Imports SmartConfig.CommonModule
Imports System.Math
Imports System.Convert
Imports System.IO.Ports
Partial Module M_GC2X__R1

    ''' <summary>
    ''' Appends the default profile to the first table of frmMain.FileSavingDataSet, one four-column
    ''' row per setting, in a fixed order. Nothing clears the table first, so calling this twice
    ''' leaves two copies. Returns True only if every row was added.
    ''' </summary>
    Function InitXmlDataTable_GC2X_R1() As Boolean

        ' Any exception in the body ends the fill and returns False. Rows added before the failure
        ' stay in the table, because nothing here removes them.
        Try

            ' Tables(0) must already exist. If the data set has no table, this throws and the
            ' function returns False before any row is added.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName
            ''Row          column1                column2                column3               column4    
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Power On Mode", "Manual")
            ' Only the first row of a section fills column one, and only the first row of a group
            ' fills column two. Later rows leave them blank, so a row belongs to the last section
            ' and group named above it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            ' Each call passes four values, one per column. If the table has fewer than four
            ' columns, Rows.Add throws and the Catch returns False. With more than four columns,
            ' the extra columns take their defaults. Either way the row layout follows the order
            ' of the arguments: section, group, setting label, value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Enable")
            ' The on/off pair in these Module rows is Enable and Disable. Later groups use Yes /
            ' No or Enable / None instead, so each group's own spelling has to be kept when a
            ' default is changed.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Clear Warnings", "Enable")
            ' The language default is the text English. Nothing in this function checks it against
            ' a list of allowed values, so any value stored here is written unchanged.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Language Support", "English")

            ' Display opens a new group by filling column two while column one stays blank, so
            ' these two rows still belong to the Module section opened at the top. Contrast is
            ' passed as the text 50, not as a number.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Contrast", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            ' Comm Mode defaults to None, yet the slave ID, baud rate and parity rows below still
            ' carry values. The group therefore always has the same four rows, whatever the mode.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "RS485 Communication", "Comm Mode", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Modbus Slave ID", "26")
            ' The baud rate is plain text, 9600. This function opens no port and sends nothing; it
            ' only fills the table with the default values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Modbus Baudrate", "9600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parity", "None")

            ' BTS holds four rows. The two threshold and delay defaults are written with a decimal
            ' point, as 2.0, while the run-time default is a whole number, 1. Each is kept exactly
            ' as typed.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "BTS", "Battery Mon", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Batt Threshold", "2.0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Batt Mon Delay", "2.0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Batt Genset Run Time", "1")

            ' On this row the same text is both the group name in column two and the setting label
            ' in column three. The heading and the first setting share one row, as they do in
            ' every group here.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
            ' The off and on durations both default to 1. This function enforces no unit, range or
            ' lower bound on either value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset Off Duration", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Genset On Duration", "1")

            ' Each Auto Exercise event takes six rows in a fixed order: the enable flag,
            ' occurrence, day, start time, on duration and load transfer. Start Time holds 1200 as
            ' four digits with no separator.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 1", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Occurance", "Monthly")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Day", "Monday")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dg On Duration", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer", "Enable")

            ' This group repeats the name Auto Exercise in column two, and its row labels repeat
            ' those of Event 1. Only the order of the rows tells the two events apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Auto Exercise", "Event 2", "Enable")
            ' Event 2 repeats Event 1's defaults row for row: Monthly, Monday, 1200, 5 and Enable.
            ' The two events start out identical and differ only in their position in the table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Occurance", "Monthly")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Event Day", "Monday")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Time", "1200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dg On Duration", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer", "Enable")

            'Digital Inputs
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(" Digital Inputs", "Digital Input A", "Source", "Not Used")
            ' The Digital Inputs section name on the row above begins with a space, unlike Analog
            ' Inputs, Outputs and the other section names. It is stored exactly as written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            ' Group B repeats group A exactly, and only the name in column two differs. A row's
            ' input letter therefore comes from the last group name written above it.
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

            ' E is the fifth of the nine groups. Its Source row is the 21st digital-input row,
            ' because four earlier groups of five rows come first: 4 × 5 + 1 = 21.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

            'Analog Inputs
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Analog Inputs", "LOP / DIG IN J", "Sensor Selection", "Not Used")
            ' Each analog input group starts with the same Source to Activation Delay rows as a
            ' digital input, followed by its sensor rows. Here the label is spelled "Activation
            ' Delay(Sec)" without the space used in the digital groups, and the row keeps that
            ' exact text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' The LOP shutdown threshold of 10 sits below the warning threshold of 15. Each has
            ' its own enable row, so either one can be switched off without affecting the other.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' The open circuit alarm defaults to None, while the shutdown and warning flags above
            ' default to Enable. Each of the three choices is a separate row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LOP Sensor Open Ckt Alarm", "None")
            ' Curve points alternate R and V, so each pair must stay adjacent and in order. For
            ' example, R1 10 pairs with V1 0 and R6 96 with V6 5. R7 through R10 repeat 96 / 5, so
            ' the last five points are the same point.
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
            ' From R1 to R6 the R values run 10, 30, 48, 64, 80, 96, while V rises by exactly 1 at
            ' each step. The R gaps shrink from 20 to 18 and then stay at 16.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V6", "5")
            ' Because 96 / 5 repeats through point 10, the curve always takes twenty rows, ten R
            ' and ten V, even though only six points differ.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "V10", "5")

            ' This group spells its first label Sensor selection with a lower-case s, and its
            ' delay label has the space, as in Activation Delay (Sec). The LOP group writes these
            ' the other way. Each label is kept as written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level / DIG IN K", "Sensor selection", "Fuel Level sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' Fuel Level Monitoring fills column two while input K is still being written. The
            ' thresholds, capacity, theft rows and fuel curve below therefore fall under this
            ' group, not under Fuel Level / DIG IN K.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' The fuel shutdown threshold of 10 % sits below the warning threshold of 15 %. This
            ' is the same 10 and 15 pair that the LOP group uses in bar.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (%)", "15")
            ' The tank capacity is written as the text 50, with its unit only in the label. The
            ' theft threshold below also defaults to 50, but nothing here derives one value from
            ' the other.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LFL Open Ckt Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Enable")
            ' The fuel curve pairs rising R with rising level. For example, R1 14 gives L1 0, R5
            ' 110 gives L5 40, and R10 184 gives L10 100. Level steps from 80 at R9 174 straight
            ' to 100 at R10 184.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R1", "14")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "22")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L2", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "37")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L3", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "74")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "L4", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "110")
            ' The fuel curve is far from linear. From R5 110 to R6 139 the level rises 10 over 29
            ' units of R, while from R8 171 to R9 174 it rises 10 over only 3.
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

            ' Engine Temp has no Threshold Type row; only S1 to S4 have one. Here the shutdown
            ' threshold is 110 and the warning threshold is 25, and Warning itself defaults to
            ' None.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temp / DIG IN L", "Sensor selection", "Engine temperature Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            ' Shutdown and Warning are the enable rows, and each threshold row follows its own
            ' enable row. This pair-by-pair order repeats in all four S groups below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")
            ' In this curve R rises while T falls, from R1 35 at T1 125 to R10 1000 at T10 25. Its
            ' direction is the opposite of the fuel curve above.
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
            ' The temperature steps become wider in R toward the low-temperature end. R5 120 to R6
            ' 220 drops T by 20, and R6 220 to R7 458 drops it by another 20 over 238 units of R.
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

            ' S1 and S2 default to Resistive, while S3 and S4 default to Not Used.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S1 SENSOR / Dig IN M", "Sensor Selection", "Resistive")
            ' The S1 delay label uses the spelling without a space, like the LOP group, and unlike
            ' the Fuel Level and Engine Temp groups. The same spelling repeats in S2, S3 and S4.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' Threshold Type appears only in the four S groups, where it defaults to Less Than
            ' Threshold. No other input group writes this row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            ' Every S group defaults to a shutdown threshold of 10 and a warning threshold of 20,
            ' with Shutdown set to Enable and Warning set to None.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")
            ' The four Shelt Temp rows appear only in the S1 group. The S1 group is four rows
            ' longer than the S2, S3 and S4 groups, which otherwise have the same layout.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Threhold", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Hysteresis", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Mon Delay", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shelt Temp Run Duration", "Enable")
            ' S1 and S2 curve values are a single space, not an empty string. They are stored
            ' exactly as written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 R10", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S1 V10", " ")

            ' S2 has the same twelve setting rows as S1, but without the Shelt Temp rows, followed
            ' by twenty curve rows. That gives 12 + 20 = 32 rows, against 36 for S1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S2 SENSOR / Dig IN N", "Sensor Selection", "Resistive")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")
            ' The S curve labels carry their group prefix, as in S2 R1. The LOP, fuel and
            ' temperature curves use bare labels such as R1, so the bare text R1 occurs in several
            ' groups.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V1", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V2", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V3", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V4", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V5", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V6", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V7", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V8", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V9", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 R10", " ")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S2 V10", " ")

            ' S3 defaults to Not Used for sensor selection, yet its curve rows hold numbers, not
            ' the single spaces used for S1 and S2.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S3 SENSOR / Dig IN O", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 I10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S3 V10", "5")

            ' S4 is S3 with the prefix changed and the same defaults. The two groups stay
            ' identical only as long as every default is edited in both places.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "S4 SENSOR / Dig IN P", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Threshold Type", "Less Than Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Open Ckt Alarm", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 I10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "S4 V10", "5")

            'Outputs
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
            ' Outputs A to G have two rows each, Source then Polarity: 7 × 2 = 14 rows. The PFC
            ' block below adds four more, for 18 output rows in all.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output G", "Source", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            ' PFCRelays is compared with exactly 1. The value 0, the value 2 and any other value
            ' all take the Reserved branch.
            If frmMain.ProductProperties.PFCRelays = 1 Then
                ' The two PFC outputs follow the same Source / Polarity pair, with the same
                ' Disable / De-energise defaults as outputs A to G.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output PFC A", "Source", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Output PFC B", "Source", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "De-energise")
            Else
                ' These placeholders add the same four rows, in the same Disable / De-energise
                ' order, as the PFC branch. Every row after this block therefore sits at the same
                ' position whichever branch runs. Only PFCRelays = 1 gets the named PFC rows.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "De-energise")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "De-energise")
            End If
            'Timers
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' All four Cranking timers, hold, rest, manual start delay and auto start delay,
            ' default to 5 seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            ' This is a second group named General. The first sits under Module, and the section
            ' name Timers in column one is what separates them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monotoring Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-up Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Additional Stopping Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")

            ' The blank line in the code does not start a new group. Column two is empty, so Power
            ' Save Mode Delay and the rows after it stay in the General timer group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Time", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            ' Test Mode Time is labelled in minutes and defaults to 600, while most neighbouring
            ' timers are labelled in seconds. Only the label carries the unit.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Test Mode Time (min)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Config Mode Exit", "100")
            'Generator
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' Number of Poles is stored as the text 4. Nothing here derives it from the 50 Hz
            ' healthy frequency or from the target speed written later, or derives them from it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            ' The alternator defaults to 1 Phase, while the Mains group below defaults to 3 Phase.
            ' Each is an independent row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alt AC System", "1 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            ' The label ends with a trailing space and is written that way. The Mains group
            ' repeats the same label.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")

            ' UV and OV each take four rows, a shutdown pair and a warning pair. Shutdown defaults
            ' to Yes and Warning to No. Both UV thresholds are 180 and both OV thresholds are 260.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold (volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold (volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            ' This label has no space before (volt), unlike the other voltage labels in the group.
            ' The text is kept as written.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

            ' Frequency Monitoring follows the voltage layout, with Yes for shutdown and No for
            ' warning. Both UF thresholds default to 45 Hz and both OF thresholds to 55 Hz.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold (Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold (Hz)", "55")

            ' The CT ratio of 200 and the over-current threshold of 120 are independent texts;
            ' this function computes no row from another.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

            ' As with Cyclic Mode, the group name and the first setting are the same text, Earth
            ' CT Ratio, on one row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Earth CT Ratio", "Earth CT Ratio", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Leak Current Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Leak Current Threshold", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Leak Current Delay (sec)", "30")

            ' Over-load and unbalanced load each have an action, a threshold and a delay, all
            ' defaulting to Shutdown. The over-load delay is 30 seconds and the unbalanced-load
            ' delay is 10 seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Overload Trip", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ext Overload Trip Threshold", "10")

            ' Mains opens a new section in column one and starts with monitoring set to Disable.
            ' The trip and return rows below are still written with values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Detection ", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Phase Reversal Action", "None")


            ' Each mains limit takes three rows: enable, trip and return. Under-voltage trips at
            ' 150 and returns at 180, 30 above the trip. Over-voltage trips at 280 and returns at
            ' 250, 30 below it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Trip (Volt)", "150")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-voltage Return (Volt)", "180")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-voltage Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Trip (Volt)", "280")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-voltage Return (Volt)", "250")

            ' Frequency limits follow the same pattern. Under-frequency trips at 20 and returns at
            ' 30, 10 above. Over-frequency trips at 65 and returns at 60, 5 below.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Under-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Trip (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-frequency Return (Hz)", "30")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Over-frequency Monitoring", "Monitoring Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Trip (Hz)", "65")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-frequency Return (Hz)", "60")

            'Engine
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LOP Sensor", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect Pressure Threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Switch Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mon Pres Sensor Before Start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On LLOP Switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "LLOP Switch Transient Time (sec)", "4")
            ' The disconnect frequency of 20 Hz and speed of 600 RPM are both written
            ' unconditionally, next to the LOP and LLOP disconnect settings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alternator Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Speed (RPM)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect On Charging Alt Voltage", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alt Voltage Threshold", "1")

            ' The default speed source is Alternator frequency whether or not MPUSupport is 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' MPUSupport is compared with exactly 1. Any other value writes the Reserved row, and
            ' this is the only row in the speed group that depends on it.
            If frmMain.ProductProperties.MPUSupport = 1 Then
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            Else
                ' This placeholder keeps the single row, with the same value 110, so the speed
                ' rows below do not shift when MPUSupport is not 1.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "110")
            End If
            ' Under-speed defaults to 700 RPM with a 3-second delay. The over-speed rows below use
            ' 1600 RPM with the same 3-second delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")

            ' Column two is blank, so the over-speed rows stay in the Speed Monitoring group
            ' opened above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            ' Gross over-speed is given as a percentage, 100, not in RPM like the two speed
            ' thresholds above it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")
            ' Battery Monitoring defaults both actions to Warning. The low-voltage threshold is 9
            ' volts and the high-voltage threshold is 18 volts, each with a 30-second delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            ' The charging alternator fail action defaults to Shutdown, unlike the battery voltage
            ' actions above, which default to Warning.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            ' Preheat Timer defaults to 0 seconds.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")

            ' Column two is blank, so both temperature limit rows fall under the Preheat group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            'Maintenance
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' Due At Engine Hours holds 100, and it is the only filled maintenance value. The
            ' alarm due date is split into three rows for day, month and year.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")
            ' The due date rows default to an empty value, unlike the single-space curve values in
            ' the S1 and S2 groups.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            ' Only GoverningMode 0 skips the actuator and governor rows and writes placeholders.
            ' Every other value, including 1 and 3, takes the Else branch.
            If frmMain.ProductProperties.GoverningMode = 0 Then
                ' Id only counts iterations and never appears in the body. One Reserved row is
                ' added for each ID from ID_EGOV_ACT_APPLICATION through 493, both ends included.
                ' If the enum value moves, the number of placeholder rows changes with it, and if
                ' it ever exceeds 493 no rows are added.
                For Id As Integer = ID_CALIB_DATA_GC2X_R1.ID_EGOV_ACT_APPLICATION To 493
                    ' Every placeholder in this loop carries the value 1600, while the matching
                    ' loop in the other branch writes an empty value.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "1600")

                Next


            Else
                ' Rotary Actuator becomes the section in column one only in this branch. When
                ' GoverningMode is 0, the placeholder rows carry no section or group name.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
                ' The value is Variable whatever ProductProperties.GoverningMode holds. The
                ' property only decides which rows come after this one.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Governing Mode", "Variable") 'GOVERNING_MODE_VARRPM = 0,GOVERNING_MODE_VARLOAD, GOVERNING_MODE_OPT, GOVERNING_MODE_HOTS

                ''***************** EconoSeek config **************
                If frmMain.ProductProperties.GoverningMode = 2 Then
                    ' Only GoverningMode 2 writes the Econoseek group: eight settings followed by
                    ' the 22-row RPM-load table, 8 + 22 = 30 rows.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Econoseek", "RPM Recovery", "1500")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Voltage Recovery", "300")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Load Limit Entry", "100")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Load Limit Exit", "100")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Recovery Time", "10")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Voltage Low Saturation", "300")
                    ' The RPM step-up and step-down rates both default to 10.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM Stepup Rate", "10")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM Stepdown Rate", "10")

                    ' Several values in this table carry a leading or trailing space and are
                    ' stored exactly as written.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "RPM-load Table", "RPM R1", "1500 ")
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
                    ' This table has 11 points, unlike the 10-point sensor curves. The defaults
                    ' are 1500 RPM up to point 9, then R10 1450 at L10 95, then R11 1500 at L11
                    ' 100.
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R10", " 1450")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L10", " 95")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM R11", " 1500")
                    frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load L11", " 100")
                Else
                    ' One Reserved row with a blank value is added for each ID from
                    ' ID_EGOV_RPM_RECOVERY through 469 inclusive, again counted by the loop and
                    ' not by Id. An enum value above 469 adds no rows.
                    For Id As Integer = ID_CALIB_DATA_GC2X_R1.ID_EGOV_RPM_RECOVERY To 469
                        ' These placeholders hold an empty value, the same as the maintenance
                        ' due-date defaults, and not the 1600 used by the GoverningMode 0 loop.
                        frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "")

                    Next
                End If

                'Engine Configurations
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Gen EGov Config", "Set Speed Selection", "Isochronous")
                ' Droop defaults to 0 with the Isochronous speed selection on the row above. The
                ' target speed of 1500 matches the RPM defaults in the Econoseek table.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Droop %", "0")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Target Speed", "1500")
                ' The proportional, integral and derivative gains are separate rows, always in
                ' that order.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")


                ' This group repeats the labels and default values of Gen EGov Config, so a label
                ' alone does not say which group a row belongs to.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine EGov Configuration", "Target Speed", "1500")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")

                ' The blank line in the code does not open a group; column two is empty, so these
                ' rows stay in Engine EGov Configuration. This group lacks Set Speed Selection and
                ' Droop %, so it has 8 rows against 10 in Gen EGov Config.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (%)", "1")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")
                ' Engine Start Strategy follows directly after Unloading Factor. Its name in
                ' column two is the only thing that separates it from the group before.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                ' Crank Sense Speed and Ramp Up Time both default to 1600.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")

                ' Start / Stop Device Config holds a single row, and it is the last row written
                ' only in this branch.
                frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If
            ' This row ends the settings rows. It sits after End If, so it is written in every
            ' branch, and the label rows below always follow it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")
            'Strings
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Dig IN A", "Auxiliary Input A")
            ' The rows after the delimiter give default names, one per input letter. The sixteen
            ' rows A to P cover the nine digital inputs and the seven analog inputs J to P.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN I", "Auxiliary Input I")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN J", "Auxiliary Input J")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN K", "Auxiliary Input K")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN L", "Auxiliary Input L")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN M", "Auxiliary Input M")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN N", "Auxiliary Input N")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN O", "Auxiliary Input O")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Dig IN P", "Auxiliary Input P")

            ' The four sensor names follow the sixteen input labels A to P.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S1 Name", "S1 Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S2 Name", "S2 Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S3 Name", "S3 Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Sensor S4 Name", "S4 Sensor")

            ' No condition follows the last End If, so Profile Name, with its default Profile 1,
            ' is the final row of the table whichever branches ran above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")
            ' Reached only after every Add above has succeeded.
            Return True
        Catch ex As Exception

            ' The exception detail is discarded, so the caller only learns that filling stopped
            ' somewhere. The table may hold a partial profile.
            Return False
        End Try
    End Function

End Module
