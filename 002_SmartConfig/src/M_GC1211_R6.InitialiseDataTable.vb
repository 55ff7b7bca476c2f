' Fills the first table of frmMain.DataSet_string with a default configuration, one row per
' parameter. Each row holds four text cells: section, group, parameter name and default value. The
' single function adds the rows in a fixed order and returns True. It neither reads nor clears the
' table first, so the table must already exist with at least four columns, and a second call
' appends a second copy of every row after the first. Only the first row of a section or group
' fills that cell and the rows below leave it empty, so a row's section and group are given by its
' position.
Partial Module M_GC1211_R6

    ''' <summary>
    ''' Each row goes through DataRowCollection.Add with four values, which builds a DataRow and
    ''' appends it to the end of the table. If Tables(0) has fewer than four columns the call throws
    ''' ArgumentException. If there is no table at index 0, the lookup throws before any row is
    ''' added. Nothing here rolls back, so rows added before a failure stay in the table. The
    ''' declared return type is Object, but the only value returned is a boxed True.
    ''' </summary>
    Public Function InitialiseDataTable_GC1211R6() As Object

        '------------------------------------------- General -------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1") 'String
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PowerOn Mode", "Stop") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PowerOn Lamp Test", "Enable") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Enable", "Disable") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine ID", "ABXPW3505CD") ' String
        ' A new group starts wherever the second cell is filled while the first stays empty. Here
        ' Display opens inside the Module section without starting a new section.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save enable", "Enable") 'List
        ' Communication Mode defaults to "None", while the Slave ID and baudrate rows below still
        ' carry defaults of "2" and "9600". These values are independent; nothing in this function
        ' ties them together.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2") 'Numeric 
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600") 'List 
        ' The phone numbers are stored as text, which keeps all ten leading zeros. A numeric
        ' column or conversion would reduce each of them to 0.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Phone Numbers", "Server Number", "0000000000") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Dealer Number", "0000000000") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Owner Number", "0000000000") ' Numeric
        '---------------------------------------- Inputs -------------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A") ' String
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1") ' Numeric
        ' Input B repeats A's defaults. Only the group cell and the letter in the Name value tell
        ' the blocks apart, because the parameter names are identical in every block.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input B", "Source", "Not Used") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input B") ' String
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input C", "Source", "Not Used") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input C") ' String
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input D", "Source", "Not Used") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input D") ' String
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input E", "Source", "Not Used") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input E") ' String
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1") ' Numeric
        ' From here each analog sensor uses one pattern: a one-row selection group, one digital
        ' input block, a monitoring group with action, threshold and open-circuit alarm rows, and
        ' a twenty-row calibration curve. Oil pressure uses Input F and the LOP Sensor curve.
        ' Temperature, fuel level and the 4-20 mA pressure input repeat this pattern below.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure Sensor", "Sensor Selection", "Lube Oil Pressure Sensor") '  List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  F") ' String
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown") ' List
        ' The pressure threshold is written as "2.0", so its text keeps one decimal place. The
        ' pressure values in the curve below are written as whole numbers.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (bar)", "2.0") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Open Circuit Alarm", "Enable") ' List
        ' The curve has ten points, each an R row followed by its P row, from R1/P1 to R10/P10;
        ' the digit in the name pairs the two values. With these defaults, 10 pairs with 0, 30
        ' with 1, 48 with 2, 64 with 3, 80 with 4 and 96 with 5.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "R1", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P1", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P2", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "48")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P3", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "64")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P4", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "80")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P5", "4")
        ' Points 6 to 10 all hold 96 and 5, so the R and P values rise only across the first six
        ' points and the last five points are identical.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R6", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P6", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P7", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P8", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P9", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P10", "5")
        ' The temperature block follows the same layout. Digital Input G and the Temperature
        ' Monitoring group come between this selection row and the Engine Temp Sensor curve.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temperature Sensor", "Sensor selection", "Engine temperature Sensor") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  G") ' String
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Temperature Monitoring", "High Engine Temp Action", "Shutdown") 'List
        ' The default threshold of 110 equals T2 in the curve below, which pairs with an R2 of 50.
        ' On that curve, this threshold falls exactly on the second point.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Engine Temperature Threshold (deg C)", "110") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Circuit Open Alarm", "Enable") ' List
        ' In this curve the two columns move in opposite directions. R1 of 35 pairs with T1 of 125
        ' and R10 of 1000 pairs with T10 of 25; R increases and T decreases at every step across
        ' the ten points.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temp Sensor", "R1", "35")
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
        ' "Fuel Level Sensor" names both this one-row selection group and the curve group further
        ' down. The two are distinguished only by where they sit, with Input H and Fuel Level
        ' Monitoring between them.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "Sensor selection", "Fuel Level sensor") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  H") ' String
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1") ' Numeric
        ' The shutdown threshold of 10 percent lies below the warning threshold of 15 percent. A
        ' falling level therefore passes the warning value before the shutdown value.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown Threshold (%)", "10") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning Threshold (%)", "15") ' Numeric
        ' With the 100 litre default capacity, the two thresholds above come to 10 and 15 litres.
        ' The Fuel Theft Threshold of 50 %/Hr comes to 50 litres per hour.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Litre)", "100") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50") ' Numeric
        ' This curve pairs R with L. R rises from 14 to 184 while L rises from 0 to 100 in steps
        ' of 10, except the last step: L jumps from 80 to 100 between R9 of 174 and R10 of 184.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "R1", "14")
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
        ' The 4-20 mA pressure block uses the same layout with Digital Input I. Its selection
        ' defaults to "Not Used", unlike the other three sensor selections. The group name
        ' "LOP(4-20mA)" is used again for the curve below.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP(4-20mA)", "Sensor Selection", "Not Used") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input I") ' String
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1") ' Numeric
        ' This monitoring group uses the shorter names Action, Threshold and Open Circuit Alarm.
        ' Its 10 bar threshold is five times the 2.0 bar default of the resistive pressure block.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Pressure Monitoring(4-20mA)", "Action", "Shutdown") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold (bar)", "10") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Circuit Alarm", "Enable") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP(4-20mA)", "I1", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P1", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I2", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P2", "1")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I3", "48")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P3", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I4", "64")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P4", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I5", "80")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P5", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I6", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P6", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I7", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P7", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I8", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P8", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I9", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P9", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "I10", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P10", "5")

        ' Six consecutive rows all carry the parameter name "Reserved" with different values.
        ' Since the names match, only their position and order tell them apart. The group cell
        ' "Reserved" is set on the first of them only.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Reserved", "Custom Alarm")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Activate Above Threshold")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "NA")
        '------------------------------------ Outputs --------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output B", "Source", "Disable") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output C", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output D", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output E", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Output F", "Source", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Active High") 'List

        '------------------------------------ Timers ----------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank time(sec)", "5") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Rest Time (sec)", "5") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Generator Transient Delay (sec)", "3") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Start Delay (sec)", "5") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop solenoid hold delay (sec)", "5") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Failed to Stop Delay (sec)", "5") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5") ' Numeric
        ' The Power Save and Deep Sleep delays default to 30 and 60 seconds. The two enable rows
        ' near the top of the table default to "Enable" and "Disable" respectively.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60") ' Numeric

        '--------------------------------------- Generator ----------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator Fitted", "Yes") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4") ' List
        ' The generator AC system defaults to single phase two wire, while the Mains section below
        ' defaults to "3ph 4 wire". These are separate rows and are not linked here.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1ph 2wire") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Voltage (volt)", "200") 'List 
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Frequency (Hz)", "50") 'List 
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "Disable") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None") 'List
        ' Each voltage and frequency limit is an Enable row followed by its Threshold row, with a
        ' shutdown pair then a warning pair. Shutdown defaults to on and warning to off, and each
        ' warning threshold equals its shutdown threshold. Against the 200 V loading voltage, the
        ' 180 V limit is 20 V below and the 260 V limit is 60 V above.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold(volt)", "180") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold(volt)", "180") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold(volt)", "260") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260") ' Numeric
        ' The frequency limits sit 5 Hz on either side of the 50 Hz loading frequency, at 45 and
        ' 55 Hz, for both shutdown and warning.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold(Hz)", "45") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold(Hz)", "55") ' Numeric
        ' With these defaults the current limit is 120 percent of 66 A, which is 79.2 A per phase,
        ' with a 10 s delay row and a Shutdown action. The unbalanced load rows that follow use
        ' their own 10 percent threshold and 10 s delay.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Primary", "200") '  Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Full Load Rating (Amp per phase)", "66") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Threshold (%)", "120") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over current Delay Time (sec)", "10") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Action", "Shutdown") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown") 'List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10") ' Numeric
        ' With these defaults the load limit is 110 percent of the 40 kW rating, which is 44 kW,
        ' with a 30 s delay row and a Shutdown action.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (KW)", "40")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Delay Time (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Action", "Shutdown") ' List
        '--------------------------------------- Mains ---------------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Monitoring", "Mains AC system", "3ph 4 wire")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Monitoring", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action ", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
        ' Each return value lies on the inner side of its trip value. Under voltage trips at 150
        ' and returns at 180; over voltage trips at 280 and returns at 250. That gives a 30 V gap
        ' in both cases.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
        ' The frequency gaps differ: under frequency trips at 20 and returns at 30 (10 Hz apart),
        ' while over frequency trips at 65 and returns at 60 (5 Hz apart).
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")

        '--------------------------------------- Engine ---------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Oil Pressure Threshold (bar)", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Monitoring Before Start", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure Switch", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Switch Time (sec)", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Frequency (Hz)", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Engine Speed (Speed)", "600")
        ' The speed sense source defaults to alternator frequency, and the W-Point frequency
        ' defaults to 0. The under speed threshold of 700 and over speed threshold of 1600 sit 800
        ' rpm below and 100 rpm above the 1500 rpm target speed.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-Point Frequency (Hz @1500 rpm)", "0") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Shutdown Enable", "Enable") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3") ' Numeric
        ' The battery limits default to 9 V low and 18 V high, both with a Warning action and a 30
        ' s delay. The charging alternator threshold of 10 V lies between them and uses a Shutdown
        ' action.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery Voltage Action", "Warning") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator Fail Action", "Shutdown") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Threshold (volt)", "10") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Delay (sec)", "30") ' Numeric
        ' Preheat defaults to a 0 s timer with the temperature condition disabled. The 60 deg C
        ' temperature value is still written so that the row exists.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Enable", "Disable") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Value (deg C)", "60") ' Numeric

        '--------------------------------------------------- Maintenance -------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Oil Filter", "Alarm Action", "Notification") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100") ' Numeric 
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Air Filter", "Alarm Action", "Notification") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100") 'Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Filter", "Alarm Action", "Notification") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100") ' Numeric

        '---------------------------------------- Electronic Governor -------------------------------------------------------------------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("Electronic Governor", "General", "Actuator Speed", "4") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Actuator Direction (towards stop)", "Clockwise") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Governing Mode", "PID isochronous") ' List
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM for 0 Volt", "1400") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "RPM for 5 Volt", "1600") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Cranking Steps", "50") ' Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Droop", "0") ' Numeric
        ' The Generator and Engine PID groups use the same eight parameter names in the same order
        ' with identical defaults. The group cell on each group's first row is the only thing that
        ' separates them.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Generator PID Parameters", "Target Speed", "1500") 'Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25") 'Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100") 'Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50") 'Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100") 'Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain Schedule Trigger (%)", "1") 'Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100") 'Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100") 'Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine PID Parameters", "Target Speed", "1500") 'Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Proportional Gain", "25") 'Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Integral Gain", "100") 'Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Derivative Gain", "50") 'Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Friction Setoff", "100") 'Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Gain Schedule Trigger (%)", "1") 'Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Factor", "100") 'Numeric
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unloading Factor", "100") 'Numeric
        '----------------------------------------Reserved -------------------------------------------Numeric----------------------------------------------
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved Parameters", "Parameter 1", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 2", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 3", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 4", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 5", "90")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Parameter 6", "100")

        ' True is reached only after every row has been added. An exception from any Rows.Add call
        ' ends the function before this line, leaving the rows added so far in place.
        Return True
    End Function
End Module
