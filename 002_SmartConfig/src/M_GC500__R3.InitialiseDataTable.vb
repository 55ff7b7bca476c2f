' Fills the first table of frmMain.DataSet_string with the default parameter set for this
' controller, one row per parameter, each row holding four strings: a group label, a subgroup
' label, a parameter name and a default value. A group or subgroup label is written only on the
' row that opens it and is an empty string on the rows that follow. Several sections depend on
' feature flags in frmMain.ProductProperties (RS485Support, RTC, MainsSensing, CTLoad,
' GoverningMode). When a flag is 0, the same number of rows is still added under the name
' "Reserved", so every later row keeps its position. The function only appends rows, and it
' reports success as True and any exception as False.
Imports System.Management
Imports System.IO.Ports
Partial Module M_GC500__R3

    ''' <summary>
    ''' Initialise the DataTable with the default parameter set for the GC500 (R3) controller
    ''' </summary>
    ''' <returns>boolean</returns>
    Public Function InitialiseDataTable_GC500_R3() As Boolean
        ' All the work sits in one Try, so the first exception skips every remaining Rows.Add.
        ' Rows already added stay in the table, and the caller only sees False, with no sign of
        ' which section failed. For example, a missing Tables(0) throws before any row is written.
        ' A table with fewer than four columns throws on the first Rows.Add, because each call
        ' passes four values.
        Try

            ' The device name must match this text exactly. "SGC110 (R1.0)" gives the table name
            ' "ParameterSet_SGC110_R1", and any other name, including an empty one, gives
            ' "ParameterSet_GC500_R3". Only the table name depends on the device name; every row
            ' added below is the same for both.
            If frmMain.ProductProperties.DeviceName = "SGC110 (R1.0)" Then
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_" & "SGC110_R1"
            Else
                ' The rename happens before any row is added, so even a failure further down
                ' leaves the table carrying this name.
                frmMain.DataSet_string.Tables(0).TableName = "ParameterSet_" & "GC500_R3"
            End If

            '--------------------------SGC_GENERAL_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
            ' After the opening row ("Module", "General", "Profile Name", "Profile 1"), rows leave
            ' the first two columns empty rather than repeating the labels. These settings
            ' therefore belong to Module/General only by their position, and moving a row would
            ' move it under a different heading.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Mode", "Stop")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power On Lamp Test", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Histogram", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto-clear Warning Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")

            '--------------------------SGC_DISPLAY_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
            ' Values are strings throughout, numbers included, so "50" here is text and any
            ' conversion happens wherever the table is read.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode", "Enable")

            '--------------------------SGS_COMM_0----------------------------'
            If frmMain.ProductProperties.RS485Support.Equals(0) Then
                ' With RS485Support equal to 0, four rows are still added, with the same values as
                ' the other branch but named "Reserved". The section is four rows long on both
                ' paths, so nothing after it shifts.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Reserved", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
            Else
                ' When RS485 is supported, the same four values become the communication mode
                ' "None", slave ID "2", baud rate "9600" and parity "None". Each row matches the
                ' Reserved row at the same position, value for value.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parity Bit", "None")
            End If

            '--------------------------SGC_AUTO_EXERCISE_0----------------------------'
            If frmMain.ProductProperties.RTC.Equals(0) Then
                ' Without an RTC (flag 0), twelve Reserved rows are added as two blocks of six.
                ' They match the Exercise 1 and Exercise 2 rows of the other branch value for
                ' value, including the second "Auto Exercise" subgroup label on the seventh row.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
            Else
                ' Each exercise takes six rows in a fixed order: enable, occurrence, start day,
                ' start time, on-duration and load-transfer enable. The start time is held as the
                ' single string "1200".
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 1 Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Occurrence", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Start Day", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 On Duration", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 1 Load Transfer Enable", "Enable")
                ' Exercise 2 repeats the "Auto Exercise" subgroup label instead of leaving it
                ' blank. The Reserved branch repeats it at the same row, so both paths still have
                ' the label at the same position.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Auto Exercise", "Exercise 2 Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Occurrence", "Monthly")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Start Day", "Monday")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Start Time", "1200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 On Duration", "5")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Exercise 2 Load Transfer Enable", "Enable")
            End If

            '--------------------------SGC_SIT_Cyclic_Op_0  ----------------------------'
            If frmMain.ProductProperties.RTC.Equals(0) Then
                ' The cyclic-mode section also follows the RTC flag, with three rows either way.
                ' The off and on times both default to "1".
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Cyclic Mode", "Cyclic Mode", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Off Time", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset On Time", "1")
            End If

            '--------------------------SGC_ANA_ID_A_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Digital Input A Source", "Not Used")
            ' The "Inputs" group opens on the row above. Each digital input block A to E has the
            ' same six rows in the same order: source, name, polarity, action, activation point
            ' and activation delay. Only the letter and the default name text change, so a new
            ' input would need all six rows in this order to line up with its neighbours.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Name", "Auxiliary Input A")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input A Activation Delay (Sec)", "1")

            '--------------------------SGC_ANA_ID_B_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Digital Input B Source", "Not Used")
            ' Input B opens a new subgroup while the group column stays blank, so it falls under
            ' "Inputs" from input A's first row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Name", "Auxiliary Input B")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input B Activation Delay (Sec)", "1")

            '--------------------------SGC_ANA_ID_C_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Digital Input C Source", "Not Used")
            ' Input C copies the defaults of A and B: not used, close to activate, shutdown
            ' action, active from monitoring on.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Name", "Auxiliary Input C")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input C Activation Delay (Sec)", "1")

            '--------------------------SGC_ANA_ID_D_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Digital Input D Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Name", "Auxiliary Input D")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input D Activation Delay (Sec)", "1")

            '--------------------------SGC_ANA_ID_E_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Digital Input E Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Name", "Auxiliary Input E")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input E Activation Delay (Sec)", "1")

            '--------------------------SGC_ANA_ID_G_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 1", "Engine Temp Sensor Selection", "Engine temperature Sensor")
            ' Analog Input 1 opens with a sensor selection row and then carries a full six-row
            ' Digital Input G block, making this subgroup seven rows long. The threshold rows that
            ' follow start their own "HWT Sensor" subgroup.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Name", "Auxiliary Input G")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input G Activation Delay (Sec)", "1")

            '--------------------------SGC_AI_ETEMPDIG_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "HWT Sensor", "HWT Shutdown", "Enable")
            ' The shutdown threshold "30" sits above the warning threshold "25". Both are plain
            ' strings, and nothing in this function checks how they relate.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Shutdown threshold (Deg C)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "HWT Warning threshold (Deg C)", "25")

            '--------------------------SGC_AI_DEF_ETEMP_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp Circuit Open Alarm", "Enable")
            ' The temperature points are stored as ten numbered pairs written R then T, R1/T1
            ' through R10/T10, so they form twenty interleaved rows rather than two lists. In
            ' these defaults R rises from 35 to 1000 while T falls from 125 to 25; for example,
            ' point 4 is R "93" with T "90". Their blank subgroup keeps them under "HWT Sensor".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R1", "35")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T1", "125")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R2", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T2", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R3", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T3", "100")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R4", "93")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T4", "90")
            ' Point 5 pairs R "120" with T "85", and point 6 pairs R "220" with T "65". Editing
            ' one member of a pair without its partner changes that point only; the row names tie
            ' each R to the T of the same number.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R5", "120")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T5", "85")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R6", "220")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T6", "65")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R7", "458")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T7", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R8", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T8", "35")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R9", "850")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T9", "30")
            ' R10 "1000" with T10 "25" is the last pair. An eleventh point would push every later
            ' row down by two.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp R10", "1000")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temp T10", "25")

            '--------------------------SGC_ANA_E_ID_H_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 2 ", "Fuel Sensor Selection", "Fuel Level sensor")
            ' The subgroup label on the row above, "Analog Input 2 ", ends with a space, unlike
            ' the other analog labels, so any exact comparison against it must include that space.
            ' As with input 1, a six-row Digital Input H block follows the sensor selection.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Name", "Auxiliary Input H")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input H Activation Delay (Sec)", "1")

            '--------------------------SGC_AI_FUEL_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
            ' Low fuel level defaults to shutdown at "10" percent and notification at "15"
            ' percent, so the notification level is the higher of the two.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Shutdown threshold (%)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LFL Notification threshold (%)", "15")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Ltr)", "50")
            ' Fuel theft is expressed in percent per hour, with a default of "50".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Lvl Open Circuit Alarm", "Enable")
            ' The fuel sensor reference is the last setting before the calibration points, which
            ' stay in the same "Fuel Level Monitoring" subgroup.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor Reference", "Engine Body")

            '--------------------------SGC_AI_DEF_FUEL_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R1", "14")
            ' The fuel points use ten interleaved R/L pairs. Unlike the temperature points, both
            ' rise together: R from 14 to 184, and L from 0 to 100; for example, R5 "110" pairs
            ' with L5 "40". L steps by 10 up to L9 "80" and then jumps to L10 "100".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R2", "22")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L2", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R3", "37")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L3", "20")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R4", "74")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L4", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R5", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L5", "40")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R6", "139")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L6", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R7", "159")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L7", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R8", "171")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L8", "70")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R9", "174")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L9", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor R10", "184")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Sensor L10", "100")

            '--------------------------SGC_ANA_LOP_RES_OIL_PRES_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 3", "LOP Resistive Sensor Selection", "Not Used")
            ' Analog Input 3 carries the resistive LOP sensor selection and the six-row Digital
            ' Input F block, which is why F appears after G and H in the table.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Name", "Auxiliary Input F")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input F Activation Delay (Sec)", "1")

            '--------------------------SGC_POIL_PARAM_RES_0 ----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "LOP Shutdown", "Enable")
            ' The resistive LOP settings open a "LOP Sensor" subgroup, with a shutdown threshold
            ' of "10" and a warning threshold of "15", both labelled in bar.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Shutdown threshold (bar)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Warning threshold (bar)", "15")
            ' This row's default is an empty string, the only one in the LOP sections, so a reader
            ' of the value column cannot assume every value is non-empty.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Open circuit alarm", "")

            '--------------------------SGC_DEF_OIL_PRES_RES_0 ----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R1", "10")
            ' The resistive LOP curve has ten R/V pairs, but only the first six differ: R climbs
            ' 10, 30, 48, 64, 80, 96 while V climbs from 0 to 5 in steps of 1. Pairs 7 to 10
            ' repeat R "96" with V "5", so the ten-pair layout is kept with no new points.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V6", "5")
            ' Pairs 7 to 10 hold the same values as pair 6. Changing pair 6 alone leaves these
            ' four rows on the old values.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive R10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Resistive V10", "5")

            '--------------------------SGC_ANA_LOP_CURR_OIL_PRES_0---------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Analog Input 4", "LOP Current Sensor Selection", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Source", "Not Used")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Name", "Auxiliary Input I")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Polarity", "Close To Activate")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Action", "Shutdown")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation", "From Monitoring On")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Digital Input I Activation Delay (Sec)", "1")

            '--------------------------SGC_POIL_PARAM_CURR_0 ----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown", "Enable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Shutdown Threshold", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning", "None")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warning Threshold", "20")
            ' The warning and open-circuit actions default to "None", while the shutdown is
            ' enabled at "10".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Ckt Alarm Action", "None")

            '--------------------------SGC_DEF_OIL_PRES_CURR_0 ----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I1", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O1", "0")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I2", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O2", "1")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I3", "48")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O3", "2")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I4", "64")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O4", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I5", "80")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O5", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I6", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O6", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I7", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O7", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I8", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O8", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I9", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O9", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor I10", "96")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "LOP Curr Sensor O10", "5")

            '--------------------------SGC_DIGTAL_OP_A_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Output A Source", "Disable")
            ' The "Outputs" group opens on the row above. Each output A to F has exactly two rows,
            ' source "Disable" and polarity "Active High", and the six blocks differ only in their
            ' letter.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output A Polarity", "Active High")

            '--------------------------SGC_DIGTAL_OP_B_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Output B Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output B Polarity", "Active High")

            '--------------------------SGC_DIGTAL_OP_C_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Output C Source", "Disable")
            ' Output C follows the same two-row pattern; adding an output means adding both rows
            ' under its own subgroup label.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output C Polarity", "Active High")

            '--------------------------SGC_DIGTAL_OP_D_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Output D Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output D Polarity", "Active High")

            '--------------------------SGC_DIGTAL_OP_E_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Output E Source", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output E Polarity", "Active High")

            '--------------------------SGC_DIGTAL_OP_F_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Output F Source", "Disable")
            ' Output F is the last output block, and the "Timers" group opens on the next row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Output F Polarity", "Active High")

            '--------------------------SGC_CRANKING_TMR_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time (sec)", "5")
            ' The "Cranking" subgroup of Timers holds four delays: crank hold, crank rest, manual
            ' start and auto start, all "5" seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Manual Start Delay (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Start Delay (sec)", "5")

            '--------------------------SGC_IGEN_TMR_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
            ' The mains detect delay is one of two single rows in the general timers that follow
            ' MainsSensing. With the flag at 0, a Reserved row with the same "2" is added, so the
            ' subgroup stays fourteen rows long either way.
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "2")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
            End If
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
            ' MainsSensing is tested a second time here because the return-to-mains row has to sit
            ' between warm-up and engine cooling. Both branches add one row with "5".
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "5")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
            End If
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Action Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Additional Stopping Time(sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
            ' The power-save and deep-sleep delays default to "30" and "60" seconds. They share
            ' their names with the Power Save Mode and Deep Sleep Mode switches in the Module
            ' section.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Sounder Alarm Time (sec)", "60")
            ' The auto exit time is the last general timer; the "Generator" group opens on the
            ' following row.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Exit Time (sec)", "60")

            '--------------------------SGC_GEN_CFG_1_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Config", "Alternator Present", "Yes")
            ' The "Generator" group opens above with Alternator Present "Yes". The defaults give 4
            ' poles, a single-phase system and minimum healthy limits of 200 volts and 50 Hz.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset AC System", "1 Phase")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Voltage (volt)", "200")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Min Healthy Frequency (Hz)", "50")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Phase Reversal Detection", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Genset Phase Reversal Action", "None")
            ' Phase-reversal detection and auto load transfer both default to disabled, with the
            ' reversal action set to "None".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Auto Load Transfer", "Disable")

            '---------------------------SGC_GEN_UVOLT_0---------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "Under Voltage Shutdown Enable", "Yes")
            ' Generator shutdowns are on by default at "180" V under and "260" V over. Warnings
            ' are off ("No") but carry the same thresholds. This section uses Yes/No where most
            ' others use Enable/Disable, so the value words differ between sections.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Shutdown Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Warning Threshold (volt)", "180")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Shutdown Threshold (volt)", "260")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Warning Threshold (volt)", "260")


            '-----------------------------SGC_GEN_UFREQ_0------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "Under Frequency Shutdown Enable", "Yes")
            ' Frequency monitoring uses the same eight-row pattern as voltage. It shuts down under
            ' 45 Hz and over 55 Hz, which is 5 Hz either side of the 50 Hz minimum healthy
            ' frequency set above.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Shutdown Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Warning Threshold (Hz)", "45")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Enable", "Yes")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Shutdown Threshold(Hz)", "55")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Enable", "No")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Warning Threshold (Hz)", "55")

            '-------------------------SGC_GEM_CT_OVERCUR_0--------------------'
            If frmMain.ProductProperties.CTLoad.Equals(0) Then
                ' With CTLoad at 0, both the current and the load monitoring subgroups become
                ' Reserved rows, 6 and 9 of them. They carry the same values as the other branch,
                ' so this block is 15 rows on either path.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "Reserved", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0.1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "On Alt Output Cable")

                '-------------------------SGC_GEN_CT_OVERLOAD_0--------------------'
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Reserved", "40")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "110")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
            Else
                ' The defaults are CT ratio "200" and an over-current threshold of "120" amps
                ' after 10 seconds. The correction factor "0.1" is a decimal string, unlike the
                ' whole numbers around it, so integer-only parsing of this column would fail on
                ' it.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Ratio", "200")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Threshold (Amp)", "120")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-current Delay (sec)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Correction Factor", "0.1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "CT Location", "On Alt Output Cable")

                '-------------------------SGC_GEN_CT_OVERLOAD_0--------------------'
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (kW)", "40")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Action", "Shutdown")
                ' The over-load threshold is a percentage with a 30 second delay. As a worked
                ' figure, 110 percent of the 40 kW rating set above is 44 kW.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Threshold (%)", "110")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-load Delay time (sec)", "30")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")
                ' Extended over-load trip is enabled with "10" percent, and unbalanced load shuts
                ' down at "10" percent after 10 seconds.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Extended Over-load Trip", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ext Over-load Trip Threshold (%)", "10")
            End If

            '-------------------------SGC_MAINS_CONFIG_0--------------------'
            If frmMain.ProductProperties.MainsSensing.Equals(0) Then
                ' Without mains sensing, the whole "Mains" group is still written as 17 Reserved
                ' rows under the same group and subgroup labels. The Mains headings are therefore
                ' always present, and the row count matches the other branch.
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")


                '-------------------------SGC_MAINS_UNDERVOLT_0--------------------'
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "180")

                '-------------------------SGC_MAINS_OVERVOLT_0--------------------'
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "250")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "280")

                '-------------------------SGC_MAINS_UFREQ_0--------------------'
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "30")

                '-------------------------SGC_MAINS_OFREQ_0--------------------'
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "65")
            Else
                '-------------------------SGC_MAINS_CONFIG_0--------------------'
                frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Config", "Mains Monitoring", "Disable")
                ' Even in this branch, mains monitoring defaults to "Disable", with a three-phase
                ' system and phase-reversal detection and partial healthy phase both off.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains AC system", "3 Phase")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Detection", "Disable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action", "None")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Partial Healthy Phase", "Disable")

                '-------------------------SGC_MAINS_UNDERVOLT_0--------------------'
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Under Voltage Monitoring Enable", "Enable")
                ' Each mains limit has a trip value and a return value. Under-voltage trips at
                ' "150" V and returns at "180" V, 30 V apart.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")

                '-------------------------SGC_MAINS_OVERVOLT_0--------------------'
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Over Voltage Monitoring Enable", "Enable")
                ' Over-voltage trips at "280" V and returns at "250" V, also 30 V apart, with the
                ' return on the lower side.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")

                '-------------------------SGC_MAINS_UFREQ_0--------------------'
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Under Frequency Monitoring Enable", "Enable")
                ' Under-frequency trips at "20" Hz and returns at "30" Hz. Over-frequency, below,
                ' trips at "65" Hz and returns at "60" Hz.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

                '-------------------------SGC_MAINS_OFREQ_0--------------------'
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Over Frequency Monitoring Enable", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")
            End If

            '---------------------------------SGC_ENG_CRANKSTART_0--------------------
            frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
            ' The "Engine" group opens above with three start attempts. Crank disconnect has
            ' separate switches for several sources: the LOP sensor at "4" bar, the LLOP switch,
            ' alternator frequency at "20" Hz, engine speed at "600" RPM, and charging alternator
            ' voltage.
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

            '--------------------------- SGC_ENG_SPEED_0 ----------------
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
            ' Speed is sensed from alternator frequency by default. The flywheel teeth and W-point
            ' rows are still written, both "110", whatever the source.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-point Frequency", "110")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Shutdown", "Enable")
            ' Under-speed shuts down at "700" RPM and over-speed at "1600" RPM, each after 3
            ' seconds. Gross over-speed is given as a percentage, "100".
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Threshold (RPM)", "700")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Threshold (RPM)", "1600")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over-speed Delay (sec)", "3")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gross Over-speed Threshold (%)", "100")

            '-----------------------SGC_EG_VOLT_BAT_0------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery voltage action", "Warning")
            ' Battery limits default to warnings below "9" V and above "18" V, each after 30
            ' seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

            '-----------------------SGC_CHRGNG_ALT_MON_0----------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown")
            ' Charging alternator failure defaults to a shutdown, unlike the battery warnings, at
            ' "10" V after 30 seconds.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Threshold (volt)", "10")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Chrg Alt Fail Delay (sec)", "30")

            '----------------------SGC_EG_PREHEAT_0---------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
            ' The preheat timer defaults to "0" seconds. The temperature limit is disabled but
            ' keeps a "60" degC value.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit", "Disable")
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Limit (degC)", "60")

            '--------------------------SGC_EGFLTR_0----------------------------'
            frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Filter", "Alarm Action", "Notification")
            ' The "Maintenance" group opens above: the filter alarm is a notification due at "100"
            ' engine hours.
            frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Due At Engine Hours", "100")

            ' The filter due-date rows follow RTC with three rows either way. In both branches the
            ' values are empty strings, so no default date is set.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Day", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Month", "")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alarm Due Year", "")
            End If

            '----------------------------SGC_ACTUATOR_CONFIG_0 ----------------------'
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' GoverningMode equal to 0 turns all four actuator and governor sections into
                ' Reserved rows: 3, 6, 10 and 9 rows. These are the same counts as the other
                ' branch, and the "Rotary Actuator" group and its subgroup headings stay in the
                ' table.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Reserved", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Clockwise")
            Else

                ' Actuator defaults are application "PID", speed "4" and direction "Clockwise"
                ' towards stop.
                frmMain.DataSet_string.Tables(0).Rows.Add("Rotary Actuator", "General", "Actuator Application", "PID")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Speed", "4")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise")
            End If

            '----------------------------SGC_ENG_CRANKING_0 ----------------------'
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' Six Reserved rows carry the same six values as the start-strategy rows of the
                ' other branch, in the same order.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "60")
            Else
                ' The six start-strategy values are positional and written exactly as given, so
                ' any change must keep the row order shared with the Reserved branch.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Start Strategy", "Cranking Steps", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed Delay", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Initial Low-speed", "Enable")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Sense Speed", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Ramp Up Time", "1600")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PID On Time", "60")
            End If
            '----------------------------SGC_EGOV_CONGIG_0 ----------------------'
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' Ten Reserved rows match the ten rows of the other branch, which itself adds one
                ' Reserved row when CTLoad is 0.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Reserved", "Isochronous")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
            Else
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Gen EGov Config", "Gen Set Speed Selection", "Isochronous")
                ' Inside the governing branch, the droop row also follows CTLoad. One row with "0"
                ' is added either way, so Gen EGov is ten rows for every combination of the two
                ' flags.
                If frmMain.ProductProperties.CTLoad.Equals(0) Then
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "0")
                Else
                    frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Droop %", "0")
                End If
                ' Target speed "1500" is followed by proportional, integral and derivative gains
                ' of 25, 100 and 50. The engine section below repeats these same defaults under
                ' Engine names.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gen Unloading Factor", "100")
            End If
            '----------------------------SGC_ENG_EGOV_CONGIG_0 ----------------------'
            If frmMain.ProductProperties.GoverningMode.Equals(0) Then
                ' Eight Reserved rows plus one Reserved Start / Stop row match the engine governor
                ' block and its single Start / Stop row, giving nine rows on each path.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Reserved", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "100")

                ' Start / Stop Device Config is a one-row subgroup placed inside this If on both
                ' paths, so it also follows the GoverningMode flag.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Reserved", "100")
            Else

                ' The engine governor defaults copy the generator ones: target speed 1500 and
                ' gains 25, 100 and 50. There is no speed selection or droop row, so this section
                ' is two rows shorter than Gen EGov.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine EGov Configuration", "Engine Target Speed", "1500")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Proportional Gain", "25")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Integral Gain", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Derivative Gain", "50")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Friction Setoff", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Gain schedule trigger (%)", "1")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Loading Factor", "100")
                frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Unloading Factor", "100")

                ' Running Steps "100" is the final row of the table. Rows appended after it would
                ' not shift any existing row.
                frmMain.DataSet_string.Tables(0).Rows.Add("", "Start / Stop Device Config", "Running Steps", "100")
            End If

            ' This is reached only when every Rows.Add succeeded. Nothing clears the table first,
            ' so a second call on the same table also returns True and leaves a second copy of
            ' every row after the first set.
            Return True
        Catch ex As Exception

            ' The exception is discarded. The table keeps its new name and any rows added before
            ' the failure, so a caller receiving False has a partly filled Tables(0).
            Return False
        End Try

    End Function

End Module
