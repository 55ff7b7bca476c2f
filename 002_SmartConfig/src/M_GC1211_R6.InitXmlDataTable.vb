' Fills the first table of the main form's file-saving data set with a full default parameter set
' for a controller device, one row per parameter. Each row carries four positional values: a
' top-level group, a subgroup, a parameter label and its default value as text. Rows that continue
' the group or subgroup above leave those places as empty strings. The table name is chosen from
' the device name on the main form before any row is added. The table must already exist with at
' least four columns, and rows are appended to it, never replacing what is there. Success is
' reported as True, and any exception becomes False.
Partial Module M_GC1211_R6

#Region "Create parameter standard table"

    ''' <summary>
    ''' Returns True when every row was appended and False if any step threw. A False result undoes
    ''' nothing: the table name may already be changed, and every row added before the failing call
    ''' stays in the table. A caller that retries after False must clear the rows itself, or the
    ''' table will hold a partial set followed by a full one. Calling this twice with success
    ''' likewise leaves two copies of each row, because nothing here removes existing rows.
    ''' </summary>
    Public Function InitXmlDataTable_GC1211R6() As Boolean
        ' The whole body sits in one Try, so every failure ends in the same False result instead
        ' of reaching the caller. That covers a data set with no tables (Tables(0) throws), a
        ' table with too few columns, and a value that a typed column cannot take.
        Try
            ' The device name is compared with = against the whole text, so it must match exactly,
            ' including the spaces and the bracketed revision. The three names map to three table
            ' names. A name that matches none of them leaves Tables(0) with the name it already
            ' had, and the rows below are still added. The same defaults are therefore written for
            ' every device that reaches this function.
            If frmMain.ProductProperties.DeviceName = "GC1211 (R6.0)" Then
                ' Setting TableName to a name that another table in the same data set already uses
                ' throws, and the Catch turns that into False before any row is added. Otherwise
                ' the new name stays even if a later Add fails.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC1211_R6"
            ElseIf frmMain.ProductProperties.DeviceName = "GC1212 (R4.0)" Then
                ' Reached only when the first comparison failed. Like the other branches, it sets
                ' only the name, so this device gets exactly the same row contents as the other
                ' two.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC1212_R4"
            ElseIf frmMain.ProductProperties.DeviceName = "GC1213 (R2.0)" Then
                ' There is no Else after this branch; for an unlisted device, no name is assigned
                ' here.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC1213_R2"
            End If

            ' Each Rows.Add call passes four values that fill the table's columns by position:
            ' group, subgroup, label and default. A table with fewer than four columns makes this
            ' first call throw, leaving the table renamed but empty. Rows are appended in the
            ' listed order, so a row's index equals the number of Add calls above it. Inserting or
            ' removing a line here shifts the index of every row below it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Module", "General", "Language", "English")
            ' Throughout the list, an empty group and subgroup place a row under the most recent
            ' non-empty ones above it, here Module and General. Finding a row's group therefore
            ' means scanning back to the last row whose column is non-empty; the row alone does
            ' not carry it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PowerOn Mode", "Stop")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "PowerOn Lamp Test", "Enable")
            ' The label Reserved appears under several subgroups in this table, with different
            ' defaults. Labels are therefore not unique keys; a row is told apart only by its
            ' group, subgroup and position together.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Enable", "Disable")
            ' The label is built by concatenating ChrW(37) between literal parts, so searching the
            ' source for the whole label as one literal will not find it. All defaults are passed
            ' as strings, numeric ones included. A typed column would convert them on Add, and a
            ' failed conversion goes to the Catch.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Display", "Display Contrast (" & ChrW(37) & ")", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save enable", "Enable")
            ' Communication Mode defaults to None, yet the Slave ID and Baudrate rows are still
            ' added with values 2 and 9600. The rows do not depend on the mode, so the table holds
            ' them in every case.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
            ' Here the first column starts the Inputs group and the second starts a subgroup, both
            ' given on the same row. The rows below leave both columns empty until the next
            ' subgroup.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (bar)", "2.0")
            ' The default is an empty string, unlike the Enable/Disable choices around it. The row
            ' is still added, and its value column holds that empty string rather than DBNull.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Oil Pressure Open circuit alarm", "")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Temperature Monitoring", "High Engine Temp Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Engine Temperature Threshold (deg C)", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Temperature Circuit Open Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown threshold (" & ChrW(37) & ")", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Fuel Level Warning threshold (" & ChrW(37) & ")", "15")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Litre)", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (" & ChrW(37) & "/Hr)", "50")
            ' Inputs is written again in the first column even though the rows above already
            ' belong to Inputs. Code that treats each non-empty first column as a new group sees
            ' Inputs begin a second time here. Its three labels repeat those of Pressure
            ' Monitoring, with a different unit in the threshold label.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Inputs", "LOP 4-20mA Current Monitoring", "Low Oil Pressure Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (ohm)", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Oil Pressure Open circuit alarm", "")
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
            ' The same subgroup name appears again further down, heading the R and P rows. These
            ' are two separate blocks: this one holds a single selection row and the later one a
            ' ten-point list. A lookup by subgroup name alone will meet both.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Lube Oil Pressure Sensor", "Sensor Selection", "Lube Oil Pressure Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temperature Sensor", "Sensor selection", "Engine temperature Sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Sensor", "Sensor selection", "Fuel Level sensor")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "LOP(4-20mA)", "Sensor Selection", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")
            ' Ten R/P pairs follow, alternating an R row with a P row, so the ten pairs take
            ' twenty consecutive rows. R rises 10, 30, 48, 64, 80, 96 while P rises from 0 to 5 in
            ' steps of 1. Pairs 7 to 10 repeat the sixth pair (96, 5), so the last five pairs all
            ' hold the same point.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Lube Oil Pressure Sensor", "R1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "R10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P10", "5")
            ' Here the R defaults rise (35, 50, 70 … 1000) while the T defaults fall (125, 110,
            ' 100 … 25), the opposite of the pressure list above. For example, the fourth pair is
            ' R4 = 93 with T4 = 90, and the last is R10 = 1000 with T10 = 25. The two values of a
            ' pair need not move in the same direction.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine Temperature Sensor", "R1", "35")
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
            ' Both R and L rise here, R from 14 to 184 and L from 0 to 100. L steps by 10 up to L9
            ' = 80, then jumps to L10 = 100. The last interval is therefore twice as wide in L as
            ' the others, while R grows only from 174 to 184 across it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel Level Sensor", "R1", "14")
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
            ' The I/P defaults are the same numbers as the lube oil pressure R/P list (10/0 up to
            ' 96/5, with the last five pairs equal). Only the label prefix changes from R to I.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "LOP(4-20mA)", "I1", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P1", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I2", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P2", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I3", "48")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P3", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I4", "64")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P4", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I5", "80")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P5", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I6", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P6", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I7", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P7", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I8", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P8", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I9", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P9", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "I10", "96")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "P10", "5")
            ' Five rows labelled Reserved carry mixed defaults: two text choices, None and two
            ' numbers. Only their order within the subgroup tells them apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Reserved", "Reserved", "Custom Alarm")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Activate Above Threshold")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "20")
            ' Outputs A to F each get exactly two rows, Source then Polarity, with identical
            ' defaults. Each output therefore spans two consecutive rows, the first carrying the
            ' subgroup name.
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
            ' Timers opens with two Cranking rows, then a General subgroup. General already
            ' appeared under Module, so a subgroup name identifies a block only together with the
            ' group above it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Timers", "Cranking", "Crank time(sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Rest Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Generator Transient Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Start Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Stop solenoid hold delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Failed to Stop Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator fitted", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "AC System", "1ph 2wire")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading voltage (volt)", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Frequency (Hz)", "50")
            ' Two more Reserved labels, with defaults Disable and None. As elsewhere, only their
            ' position separates them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Reserved", "None")
            ' Each limit comes as an Enable row followed by its Threshold row, with shutdown
            ' before warning and under before over. The warning thresholds default to the same
            ' numbers as the shutdown ones (180 and 260 volt, 45 and 55 Hz), so the default
            ' warning and shutdown limits coincide, with the warnings set to No.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Shutdown Threshold(volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UV Warning Threshold(volt)", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Shutdown Threshold(volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Shutdown Threshold(Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "OF Warning Threshold(Hz)", "55")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Current monitoring", "CT Primary", "200")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Full Load Rating (Amp per phase)", "66")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Current Threshold (" & ChrW(37) & ")", "120")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over current delay time (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Current Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (" & ChrW(37) & ")", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (KW)", "40")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (" & ChrW(37) & ")", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Overload Delay time (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Overload Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Mains", "Mains Monitoring", "Mains AC system", "3ph 4 wire")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Monitoring", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action ", "None")
            ' Each block lists Trip before Return. Under limits have Return above Trip (150/180 V,
            ' 20/30 Hz), and over limits have Return below Trip (280/250 V, 65/60 Hz). Every
            ' return value in the defaults therefore lies between the matching under and over trip
            ' values.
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
            ' Crank Disconnect mixes Enable switches and numeric limits in one subgroup. The
            ' numbers carry the units named in their labels (bar, sec, Hz, Speed), and nothing
            ' here converts between them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start attempts", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect on oil pressure", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect oil pressure threshold (bar)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Pressure Monitoring before start", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Disconnect on oil pressure switch", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Pressure switch time (sec)", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Disconnect Frequency (Hz)", "20")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Crank Disconnect Engine Speed (Speed)", "600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "W-Point Frequency (Hz @1500 rpm)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Speed Shutdown Enable", "Enable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")
            ' The low and high battery blocks mirror each other: action, threshold, delay. Both
            ' default to Warning and 30 sec, with thresholds of 9 and 18 volt.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery voltage action", "Warning")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator fail Action", "Shutdown")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alternator Fail threshold (volt)", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Charging Alternator Fail delay (sec)", "30")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Temperature Enable", "Disable")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Temperature Value (deg C)", "60")
            ' The three filter subgroups each have an Alarm Action row then an Engine Hours row,
            ' with identical defaults. The block is six rows in a fixed pair pattern.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Maintenance", "Oil filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Hours", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Air filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Hours", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Fuel filter", "Alarm Action", "Notification")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Engine Hours", "100")
            ' A new top-level group begins whose first subgroup is again named General, the third
            ' General in the table.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Electronic Governor", "General", "Actuator Speed", "4")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Governing Mode", "PID isochronous")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM for 0 volt", "1400")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "RPM for 5 volt", "1600")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Cranking Steps", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Load Droop", "0")
            ' The Generator and Engine PID subgroups hold the same eight labels in the same order
            ' with identical defaults. Each block is identified only by the row that opens its
            ' subgroup.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Generator PID Parameters", "Target Speed", "1500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (" & ChrW(37) & ")", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Engine PID Parameters", "Target Speed", "1500")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Proportional Gain", "25")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Integral Gain", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Derivative Gain", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Friction Setoff", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Gain schedule trigger (" & ChrW(37) & ")", "1")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Loading Factor", "100")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Unloading Factor", "100")
            ' The six reserved parameters have only numbered labels, so their index within the
            ' subgroup is all that identifies them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Reserved Parameters", "Parameter 1", "180")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parameter 2", "50")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parameter 3", "5")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parameter 4", "10")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parameter 5", "90")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Parameter 6", "100")
            ' Each Char row holds a single character, all defaulting to the letter A. Nothing in
            ' this method limits a value's length, since every value is passed as an ordinary
            ' string.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Engine ID", "Serial Number", "Char 1", "A")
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
            ' Three subgroups of ten Digit rows follow (Server, Dealer and Owner Number), thirty
            ' rows with repeating labels, each defaulting to A. Only the row that opens each
            ' subgroup separates them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("GSM", "Server Number", "Digit 1", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 2", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 3", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 4", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 5", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 6", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 7", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 8", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 9", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 10", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Dealer Number", "Digit 1", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 2", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 3", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 4", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 5", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 6", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 7", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 8", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 9", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 10", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "Owner Number", "Digit 1", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 2", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 3", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 4", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 5", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 6", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 7", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 8", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 9", "A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Digit 10", "A")
            ' The Delimiter row has an empty group and subgroup, so by the column pattern it falls
            ' under GSM and Owner Number. Its value is the fixed text |END|. It is the last row
            ' before the Strings group and so divides the parameter rows above from the text rows
            ' below. Moving it, or adding parameter rows after it, changes which side those rows
            ' fall on.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Delimiter", "|END|")

            frmMain.FileSavingDataSet.Tables(0).Rows.Add("Strings", "General", "Aux Input A", "Auxiliary Input A")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input B", "Auxiliary Input B")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input C", "Auxiliary Input C")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input D", "Auxiliary Input D")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input E", "Auxiliary Input E")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input F", "Auxiliary Input F")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input G", "Auxiliary Input G")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input H", "Auxiliary Input H")
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Aux Input I", "Auxiliary Input I")
            ' This is the last row. Once it is added without an exception, control leaves the Try
            ' and the function returns True.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add("", "", "Profile Name", "Profile 1")
        Catch ex As Exception
            ' Rows added before the failure remain in the table when False is returned.
            Return False
        End Try
        ' Reached only when nothing in the Try threw: the name branch ran and every row was
        ' appended.
        Return True
    End Function

#End Region

End Module
