Imports System.Threading

Partial Module M_GC1111_R1

    ''' <summary>
    ''' Appends the factory defaults to table 0 of frmMain.DataSet_string as four-value rows:
    ''' section, group, parameter, value. The table must already exist with at least four columns,
    ''' or Rows.Add throws. Nothing is cleared here, so a second call on a filled table appends a
    ''' full duplicate set. The function is declared with no return type, so it returns True boxed
    ''' as Object once every row is added. Any exception from Rows.Add propagates instead.
    ''' </summary>
    Public Function InitialiseDataTable_GC1111R1()

        'add rows to dataset_string dataset
        '1. GENERAL
        frmMain.DataSet_string.Tables(0).Rows.Add("Module", "General", "Profile Name", "Profile 1")
        ' A blank section or group means the row sits under the nearest heading above it, so the
        ' rows must stay in this order. Moving a row puts it under a different heading, and
        ' inserting one shifts the position of every later row.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Language", "English")
        ' Each value is passed as a String literal, numeric settings included, so a number such as
        ' the contrast 50 or the baud rate 9600 enters the table in the same textual form as a
        ' choice such as Stop or Enable.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PowerOn Mode", "Stop")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "PowerOn Lamp Test", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Disable")
        ' The delay that goes with this setting is the Deep Sleep Mode Delay (sec) row in the
        ' Timers section, 60 seconds, twice the 30 second Power Save Mode Delay set beside it.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Enable", "Disable")
        ' The engine ID default is a fixed literal. Every call writes the same text into the
        ' table, whatever profile or language is set in the rows above.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine ID", "ABXPW3505CD")
        ' A named group in the second column starts a new block inside the current section while
        ' the section column stays blank. Display and Communication are the only groups in the
        ' Module section besides General.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Display", "Display Contrast (%)", "50")
        ' The matching timer, Power Save Mode Delay (sec), is set much further down under Timers
        ' at 30 seconds, so enabling and timing this feature are split across two sections.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save enable", "Enable")
        ' The mode defaults to None, yet the slave ID and baud rate below still get values. Those
        ' rows exist and hold data whether or not a communication mode is chosen.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Communication", "Communication Mode", "None")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Slave ID", "2")
        ' 9600 is stored as plain text next to a slave ID of 2. Neither row is range-checked here,
        ' so any string Rows.Add accepts would be stored.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "MODBUS Baudrate", "9600")


        '2. INPUTS
        frmMain.DataSet_string.Tables(0).Rows.Add("Inputs", "Digital Input A", "Source", "Not Used")
        ' Each input's default Name repeats the letter of its group. Here group Digital Input A
        ' gets the name Auxiliary Input A, and the later blocks follow the same letter pattern.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary Input A")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        ' The delay is one second for every digital input. Changing one block leaves the other
        ' eight blocks unchanged because each block adds its own rows.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

        ' Each digital input block has the same six parameters in the same order. Only the group
        ' name and the default Name differ.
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

        ' From here on, a sensor block sits just before each of the inputs F, G, H and I, so the
        ' digital input blocks are no longer next to each other. A new input block must go in at
        ' the matching position, not simply after E.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Lube Oil Pressure Sensor", "Sensor Selection", "Lube Oil Pressure Sensor")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input F", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  F")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

        ' This group and the LOP Sensor curve below belong to the Lube Oil Pressure Sensor block
        ' that starts with the sensor selection row. Action comes first, then the threshold, then
        ' the open circuit alarm.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Pressure Monitoring", "Low Oil Pressure Action", "Shutdown")
        ' The 2.0 bar threshold matches curve point P3 below, at R3 = 48.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Threshold (bar)", "2.0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Oil Pressure Open Circuit Alarm", "")

        ' The curve is stored as alternating R and P rows, points 1 to 10. R rises from 10 to 96
        ' while P rises from 0 to 5, one step per point. Points 6 to 10 repeat the pair 96 and 5,
        ' so the curve does not rise past the sixth point.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP Sensor", "R1", "10")
        ' The first point pairs R1 = 10 with 0 bar. After it the R steps are 20, 18, 16, 16 and 16
        ' up to R6 = 96, while every P step is exactly 1 bar.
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
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R7", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P7", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R8", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P8", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R9", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P9", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "96")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "P10", "5")

        ' This selection row opens the temperature block in the same way as the lube oil selection
        ' row, and Digital Input G follows it directly, as F followed the pressure block.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temperature Sensor", "Sensor selection", "Engine temperature Sensor")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input G", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  G")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

        ' The Temperature Monitoring group has the same three-row shape as Pressure Monitoring: an
        ' action, a threshold and an open-circuit alarm setting. Here that setting defaults to
        ' Enable.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Temperature Monitoring", "High Engine Temp Action", "Shutdown")
        ' The 110 deg C threshold matches curve point T2 below, at R2 = 50.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Engine Temperature Threshold (deg C)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Temperature Circuit Open Alarm", "Enable")

        ' Unlike the pressure and fuel curves, R here falls as T rises: 1000 pairs with 25 and 35
        ' pairs with 125. The points therefore run from the highest temperature to the lowest.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Engine Temp Sensor", "R1", "35")
        ' Point 1 is the hottest. Reading down the list, T goes 125, 110, 100, 90, 85, 65, 45, 35,
        ' 30 and 25 while R grows at every step.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T1", "125")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "50")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T2", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "70")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T3", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "93")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T4", "90")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R5", "120")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "T5", "85")

        ' From R5 = 120 to R6 = 220, R jumps by 100 while T drops by 20. The first five points
        ' moved R by only 15 to 27 per step, and the next two R steps are 238 and 242.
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

        ' This third sensor selection row has the same layout as the two before it: a group row
        ' with a Sensor selection parameter, followed by the next digital input block, here H.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "Sensor selection", "Fuel Level sensor")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input H", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input  H")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay (Sec)", "1")

        ' Unlike the pressure and temperature groups, this one has no single action row. Shutdown
        ' and warning each get their own Enable row, each followed by its own percentage
        ' threshold.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable")
        ' The shutdown level (10%) is below the warning level (15%), so as fuel falls the warning
        ' threshold is crossed first. With the 100 litre tank, these are 10 and 15 litres.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Shutdown Threshold (%)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning", "Enable")
        ' The 5 point gap between 15% warning and 10% shutdown equals 5 litres with the 100 litre
        ' capacity set on the next row.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Fuel Level Warning Threshold (%)", "15")
        ' Capacity is the only row in this group given in litres. The shutdown, warning and theft
        ' thresholds are percentages, and the litre figures quoted above come from this 100.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Tank Capacity(Litre)", "100")
        ' The theft alarm is enabled by default, like both low fuel actions above. All three
        ' monitoring switches in this group start as Enable.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Alarm", "Enable")
        ' For the 100 litre tank, 50 %/Hr is a drop of 50 litres per hour.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Fuel Theft Threshold (%/Hr)", "50")


        ' This group name is also used by the sensor selection row above. The curve rows are told
        ' apart by their parameter names, R1 to R10 and L1 to L10. Both R and L increase at every
        ' point, from 14 at level 0 to 184 at level 100.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Level Sensor", "R1", "14")
        ' L1 = 0 pairs with R1 = 14. Both columns rise to the end, so, unlike the temperature
        ' curve, the lowest level comes first.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L1", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R2", "22")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L2", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R3", "37")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L3", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R4", "74")
        ' The R steps in the fuel curve are 8, 15, 37, 36, 29, 20, 12, 3 and 10. The largest
        ' change, 37 from R3 to R4, covers the 20 to 30 level step.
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
        ' Every level step is 10 except the last, from L9 = 80 to L10 = 100. Ten points therefore
        ' cover 0 to 100 with no point at 90.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "R10", "184")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "L10", "100")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "LOP(4-20mA)", "Sensor Selection", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Digital Input I", "Source", "Not Used")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Name", "Auxiliary  Input I")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Polarity", "Close To Activate")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation", "From Monitoring On")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Activation Delay(Sec)", "1")


        ' The parameter names in this group are shorter than those in the resistive pressure
        ' group. Action also appears in every digital input block, so the name alone does not
        ' single out a row.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Pressure Monitoring(4-20mA)", "Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Threshold (bar)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Open Circuit Alarm", "Enable")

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

        ' Every parameter in this group is named "Reserved", so these six rows differ only by
        ' their position. Keep their count and order.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Reserved", "Reserved", "Custom Alarm")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "Activate Above Threshold")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "NA")


        '3. OUTPUTS
        frmMain.DataSet_string.Tables(0).Rows.Add("Outputs", "Digital Output A", "Source", "Disable")
        ' Every output block is two rows, Source then Polarity. All six outputs, A to F, default
        ' to Disable and Active High.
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


        '4. TIMERS
        frmMain.DataSet_string.Tables(0).Rows.Add("Timers", "Cranking", "Crank Hold Time(sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Rest Time (sec)", "5")

        ' The safety monitoring delay of 10 seconds is twice the 5 second warm-up and crank start
        ' delays listed below it.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "General", "Safety Monitoring Delay (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Detect Delay (sec)", "2")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Alternator Detect Delay (sec)", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Warm-Up Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Start Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Return To Mains Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Cooling Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop hold delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Stop Fail Alarm Delay (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Transfer Delay (sec)", "5")
        ' Power save at 30 seconds and deep sleep at 72 rows later in this group at 60 seconds are
        ' the only two timers here above 10 seconds.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Power Save Mode Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Screen Changeover Time (sec)", "5")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Deep Sleep Mode Delay (sec)", "60")


        '5. GENERATOR
        frmMain.DataSet_string.Tables(0).Rows.Add("Generator", "Alternator Configuration", "Alternator Fitted", "Yes")
        ' With 4 poles, 50 Hz corresponds to 120 x 50 / 4 = 1500 rpm, the speed named in the
        ' W-Point label.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Number of Poles", "4")
        ' The generator defaults to 1ph 2wire while the Mains section below defaults to 3ph 4
        ' wire. The two systems are set independently.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "AC System", "1ph 2wire")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Voltage (volt)", "200")
        ' 50 Hz here is also the centre of the 45 to 55 Hz frequency window and the base of the
        ' 1500 rpm speed figure used below.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Loading Frequency (Hz)", "50")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved ", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Reserved", "None")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Voltage Monitoring", "UV Shutdown Enable", "Yes")
        ' The 180 to 260 volt window brackets the 200 volt loading voltage. Each warning threshold
        ' equals its shutdown threshold but is left disabled.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Shutdown Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UV Warning Threshold(volt)", "180")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Shutdown Threshold(volt)", "260")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OV Warning Threshold(volt)", "260")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Frequency Monitoring", "UF Shutdown Enable", "Yes")
        ' 45 and 55 Hz are 50 Hz minus and plus 10%. As with voltage, the warnings repeat the
        ' shutdown values but are disabled.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Shutdown Threshold(Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "UF Warning Threshold (Hz)", "45")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Enable", "Yes")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Shutdown Threshold(Hz)", "55")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Enable", "No")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "OF Warning Threshold(Hz)", "55")

        ' The full load rating of 66 A is 33% of the 200 CT primary. The over-current percentage
        ' below is applied against the 66, not the 200.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Current monitoring", "CT Primary", "200")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Full Load Rating (Amp per phase)", "66")
        ' 120% of the 66 A full load rating is 79.2 A per phase.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Threshold (%)", "120")
        ' The over-current delay of 10 seconds is a third of the 30 second overload delay in Load
        ' Monitoring, although both default to the Shutdown action.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over current Delay Time (sec)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Current Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Action", "Shutdown")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Threshold (%)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Unbalanced Load Delay (sec)", "10")

        ' The rating is in kW. The threshold row that follows is a percentage of it, and its
        ' action is Shutdown, the same as over-current.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Load Monitoring", "Generator Rating (KW)", "40")
        ' 110% of the 40 kW rating is 44 kW.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Load Monitoring Threshold (%)", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Delay Time (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Overload Action", "Shutdown")

        '6. MAINS
        frmMain.DataSet_string.Tables(0).Rows.Add("Mains", "Mains Monitoring", "Mains AC system", "3ph 4 wire")
        ' Mains monitoring as a whole defaults to Disable, while each of the four trip and return
        ' groups below defaults to Enable. The two levels of setting are stored separately.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Monitoring", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Mains Phase Reversal Action ", "None")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Voltage Monitoring", "Monitoring Enable", "Enable")
        ' Return sits 30 volts above trip, leaving a band between the two levels.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Trip (Volt)", "150")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Voltage Return (Volt)", "180")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over voltage Monitoring", "Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Trip (Volt)", "280")
        ' Over-voltage return is 30 volts below trip, mirroring the under-voltage band of 150 to
        ' 180. This leaves a 250 to 180 span where neither voltage trip applies.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Voltage Return (Volt)", "250")


        frmMain.DataSet_string.Tables(0).Rows.Add("", "Under Frequency Monitoring", "Monitoring Enable", "Enable")
        ' Trip at 20 Hz and return at 30 Hz are 10 Hz apart.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Trip (Hz)", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Frequency Return (Hz)", "30")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Over Frequency Monitoring", "Monitoring Enable", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Trip (Hz)", "65")
        ' Over-frequency return is 5 Hz below trip, so this band is half the 10 Hz band used for
        ' under-frequency.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Frequency Return (Hz)", "60")

        '7. ENGINE
        frmMain.DataSet_string.Tables(0).Rows.Add("Engine", "Crank Disconnect", "Start Attempts", "3")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure", "Enable")
        ' The 4 bar level matches point P5 of the LOP sensor curve, at R5 = 80.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect Oil Pressure Threshold (bar)", "4")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Monitoring Before Start", "Enable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Disconnect On Oil Pressure Switch", "Enable")
        ' The pressure switch time of 4 seconds has the same value as the 4 bar disconnect
        ' threshold two rows above. The units differ, and the two rows are set independently.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Pressure Switch Time (sec)", "4")
        ' At 4 poles, 20 Hz is 120 x 20 / 4 = 600 rpm, the same value as the engine speed
        ' disconnect below.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Frequency (Hz)", "20")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Crank Disconnect Engine Speed (Speed)", "600")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency")
        ' Flywheel Teeth and W-Point Frequency are still stored although the default speed source
        ' is alternator frequency. W-Point defaults to 0.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Flywheel Teeth", "110")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "W-Point Frequency (Hz @1500 rpm)", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Shutdown Enable", "Enable")
        ' With speed taken from alternator frequency at 4 poles, 700 rpm is about 23.3 Hz and 1600
        ' rpm about 53.3 Hz.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Threshold (RPM)", "700")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Under Speed Delay (sec)", "3")
        ' 1600 rpm is 100 above the 1500 rpm figure named in the W-Point label, about 6.7% over.
        ' 700 rpm is less than half of 1500.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Threshold (RPM)", "1600")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Over Speed Delay (sec)", "3")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Battery Monitoring", "Low Battery Voltage Action", "Warning")
        ' The low and high battery thresholds of 9 and 18 volts are a factor of two apart. Both
        ' default to Warning with a 30 second delay.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Threshold (volt)", "9")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Low Battery Voltage Delay (sec)", "30")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Action", "Warning")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Threshold (volt)", "18")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "High Battery Voltage Delay (sec)", "30")

        frmMain.DataSet_string.Tables(0).Rows.Add("", "Charging Alternator Monitoring", "Charging Alternator Fail Action", "Shutdown")
        ' The charging alternator threshold of 10 volts is 1 volt above the 9 volt low battery
        ' threshold. Its action is Shutdown rather than Warning.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Threshold (volt)", "10")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Charging Alternator Fail Delay (sec)", "30")

        ' The preheat timer defaults to 0 seconds and the temperature condition to Disable. The 60
        ' deg C value is stored even so.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Preheat", "Preheat Timer (sec)", "0")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Enable", "Disable")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Temperature Value (deg C)", "60")

        '8. MAINTENANCE
        frmMain.DataSet_string.Tables(0).Rows.Add("Maintenance", "Oil Filter", "Alarm Action", "Notification")
        ' All three maintenance groups share the same defaults: a notification after 100 engine
        ' hours.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        ' Each filter group repeats the same two parameter names, Alarm Action and Engine Hours,
        ' so only the group column tells the three blocks apart.
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Air Filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "Fuel Filter", "Alarm Action", "Notification")
        frmMain.DataSet_string.Tables(0).Rows.Add("", "", "Engine Hours", "100")

        Return True
    End Function

End Module
