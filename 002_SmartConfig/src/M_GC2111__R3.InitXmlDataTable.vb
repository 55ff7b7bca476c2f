Partial Module M_GC2111__R3

    ''' <summary>
    ''' Appends the factory default parameter set to the first table of frmMain.FileSavingDataSet,
    ''' one row per setting. Each row is {category, group, parameter, value}. Only the first row of
    ''' a category or group carries that name; the rows after it leave those columns empty. The
    ''' grouping therefore rests on row order alone, and inserting, removing or reordering a row
    ''' moves settings into a different group. Returns True once every row is added and False if any
    ''' step throws.
    ''' </summary>
    Public Function InitXmlDataTable_GC2111_R3() As Boolean

        ' The table is not cleared here. Rows already present stay, and calling this twice appends
        ' a second full set after the first.
        Try
            ' If frmMain.ProductProperties is Nothing, this read throws before the table is
            ' renamed or filled, and the Catch returns False with the table left as it was. The If
            ' below reads DeviceName again rather than using this local.
            Dim strDevName As String = frmMain.ProductProperties.DeviceName

            ' Only these two exact device names rename the table. Any other name keeps the table's
            ' current name and still appends the full default set. Both variants receive identical
            ' rows.
            If frmMain.ProductProperties.DeviceName = "GC2111 (R3.0)" Then
                ' Setting a name already held by another table in the same DataSet throws here.
                ' That reaches the Catch and returns False before any row is added.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2111_R3"

            ElseIf frmMain.ProductProperties.DeviceName = "GC2112 (R3.0)" Then
                ' The device name is kept only in the table name. No row carries it, so a reader
                ' of the rows alone cannot tell a GC2111 set from a GC2112 set.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2112_R3"
            End If

            '============================="Module", "General"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Module", "General", "Active Profile", "1"})
            ' Each Rows.Add passes four values in column order. A first table with fewer than four
            ' columns makes DataRowCollection.Add throw ArgumentException, which reaches the
            ' Catch. Here the category and group are blank, so this row belongs to Module /
            ' General from the Active Profile row above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Power On Mode", "Manual"})
            ' Every value in this method is a string literal. Switch settings hold the words
            ' Enable or Disable (elsewhere Yes or No) as text, not Boolean values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Power On Lamp Test", "Enable"})
            ' Password Lock is the last row of Module / General. The Display row that follows
            ' names a new group but leaves the category blank, so Display stays under the Module
            ' category.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Password Lock", "Enable"})

            '============================="DISPLAY"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Display", "Display Contrast (%)", "50"})
            ' The delay for this mode is kept far down the table, under Timers / General as Power
            ' Save Mode Delay (sec) = 30. The two related settings are therefore split across
            ' categories, and they are linked only by their text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Power Save Mode", "Enable"})

            '============================="Rs485"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "RS485 Communication", "Comm Mode", "None"})
            ' These Modbus settings are stored even though Comm Mode defaults to None.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Slave ID", "2"})
            ' The baud rate is stored as the text "9600", so any numeric use has to parse it
            ' first.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "MODBUS Baudrate", "9600"})
            ' Parity Bit closes the RS485 group. Its value None is the same word that Comm Mode
            ' holds, but the two are different settings that are told apart only by parameter
            ' name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Parity Bit", "None"})

            '============================="BTS"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "BTS", "Battery Montoring", "Enable"})
            ' Decimal values such as 2.0 are literal text with a period as separator, so they do
            ' not depend on the current culture.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Threshold", "2.0"})
            ' Both BTS values here are "2.0". The Engine category keeps a separate Low Battery
            ' Voltage Threshold (volt) of 9, so the two battery thresholds are separate rows and
            ' must not be confused by a lookup.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Monitoring Delay", "2.0"})
            ' The parameter text Genset Run Duration appears again under Shelter Sensor
            ' Monitoring, with value 10 instead of 1. A lookup by parameter name alone returns
            ' whichever of the two it meets first.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Genset Run Duration", "1"})

            '============================="CYCLIC MODE"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Cyclic Mode", "Cyclic Mode", "Enable"})
            ' The row above uses Cyclic Mode as both its group and its parameter, so a parameter
            ' called Cyclic Mode does not by itself show which column the text came from.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Genset Off Time", "1"})
            ' Off Time and On Time both default to 1, so the off and on periods start out equal.
            ' No unit appears in either parameter name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Genset On Time", "1"})

            '============================="NIGHT RESTRICTION MODE"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Night Restriction Mode", "Night Mode", "Enable"})
            ' Start Time holds the bare text "1". Nothing in the row gives it a clock format or a
            ' unit.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Start Time", "1"})
            ' Off Duration ends the Night Restriction Mode group. The next row starts a new
            ' category, so grouping for the rows that follow resets there.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Off Duration", "1"})

            '============================="DIGITAL INPUTS"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {" Digital Inputs", "Digital Input A", "Source", "Not Used"})
            ' The category on the row above is " Digital Inputs", with a leading space, unlike
            ' "Analog Inputs" and the other categories. A match on that category has to include
            ' the space.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            ' Each input block writes Action = Shutdown next to Source = Not Used. Both defaults
            ' are repeated in every block rather than shared.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            ' This closes input A's block. Every digital input uses the same five parameters in
            ' the same order, Source, Polarity, Action, Activation and Activation Delay (Sec), and
            ' only the first of them names the input in the group column.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            ' Input B starts a new group by naming it while leaving the category blank, so it
            ' stays under the Digital Inputs category set at input A.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input B", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input C", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input D", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            ' Because the parameter names repeat in every block, "Polarity" matches nine digital
            ' input rows. The group row preceding a block is what tells them apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input E", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input F", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input G", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input H", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Input I", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            ' Input I's delay row is the last digital input row. The next row opens the Analog
            ' Inputs category and also names the LOP / DIG J group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})

            '============================="ANALOG INPUTS"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Analog Inputs", "LOP / DIG J", "Sensor Selection", "Not Used"})
            ' The analog block has six rows before its sensor settings, one more than a digital
            ' block, because Sensor Selection comes first. It then follows the same Source to
            ' Activation Delay order.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            ' Parameter text differs between blocks in spacing alone, here "Activation Delay(Sec)"
            ' against "Activation Delay (Sec)" in the digital inputs. Matching by name needs the
            ' exact text of each block.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
            ' LOP Shutdown and the rows up to the open-circuit row stay in the LOP / DIG J group,
            ' because no new group name appears between them.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Shutdown", "Enable"})
            ' The warning level of 15 bar sits above the shutdown level of 10 bar, so a falling
            ' pressure crosses the warning first.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Shutdown threshold (bar)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Warning", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Warning threshold (bar)", "15"})
            ' The value here is an empty string. By contrast, Engine Temp Open Ckt Alarm and the
            ' S1 and S2 open-circuit rows hold Enable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Sensor Open Ckt Alarm", ""})

            ' Ten points, each an R row followed by its V row. R rises 10, 30, 48, 64, 80, 96
            ' while V rises 0 to 5. Points 7 to 10 repeat 96 and 5, so the table holds six
            ' distinct points.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R1", "10"})
            ' The R steps narrow as R rises: 20 from R1 to R2, then 18, 16, 16 and 16 up to R6 =
            ' 96. Each V step is 1.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V1", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R2", "30"})
            ' The parameter names R1 to R10 recur in the fuel, engine temperature, shelter and S2
            ' tables. A point is told apart only by the group row it follows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V2", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R3", "48"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V3", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R4", "64"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V4", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R5", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V5", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R6", "96"})
            ' R6 = 96 and V6 = 5 are the last distinct values. Each of the four pairs after it
            ' writes the same two numbers again.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V6", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R7", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V7", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R8", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V8", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R9", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V9", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R10", "96"})
            ' V10 ends the LOP point table. The next row opens Fuel Level / DIG K with a blank
            ' category, so the fuel block stays under Analog Inputs.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V10", "5"})

            '============================="FUEL LEVEL"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fuel Level / DIG K", "Sensor selection", "Fuel Level sensor"})
            ' The group row above spells its parameter "Sensor selection", with a lowercase s,
            ' unlike "Sensor Selection" in the LOP, shelter and S2 to S4 blocks. A case-sensitive
            ' match must use each block's own spelling.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            ' The fuel and engine temperature blocks write "Activation Delay (Sec)" with a space,
            ' as the digital inputs do. The LOP, shelter and S2 to S4 blocks write it without the
            ' space.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            ' Fuel Level Monitoring opens a second group inside the same Analog Inputs category.
            ' The rows from here to L10 belong to it, not to Fuel Level / DIG K.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fuel Level Monitoring", "Low Fuel Level Shutdown", "Enable"})
            ' With the 100 L tank capacity set below, 10 % is 10 L for shutdown and 15 % is 15 L
            ' for the warning.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Shutdown threshold (%)", "10"})
            ' The warning and shutdown switches both start enabled. Each sits directly above its
            ' own threshold row, so the pairs rely on adjacency.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Warning", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Fuel Level Warning threshold (%)", "15"})
            ' Capacity comes after the percentage rows that refer to it. At 200 L, for example,
            ' the same 10 % and 15 % would mean 20 L and 30 L.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Tank Capacity (Litre)", "100"})
            ' Theft detection starts enabled, with its rate on the next row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Alarm", "Enable"})
            ' With a 100 L tank, 50 %/Hr is 50 L per hour, the same figure as the consumption row
            ' that follows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Theft Threshold (%/Hr)", "50"})
            ' This figure is in litres per hour, not a percentage like the theft row above. The
            ' two match only because the tank holds 100 L.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fuel Consumption (Ltr/Hr)", "50"})
            ' This Reserved row holds Enable. Other Reserved rows in the set hold 60, 110 or
            ' De-energise, so the name marks a slot, not one shared setting.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "Enable"})
            ' R rises from 14 to 184 as L rises from 0 to 100 in steps of 10. The exception is the
            ' last step, which goes from L9 = 80 to L10 = 100.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R1", "14"})
            ' The fuel points pair R with L, not with V. The R gaps are 8, 15, 37, 36, 29, 20, 12,
            ' 3 and 10, so R changes most between L3 = 20 and L5 = 40 and least from L8 = 70 to L9
            ' = 80.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L1", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R2", "22"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L2", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R3", "37"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L3", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R4", "74"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L4", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R5", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L5", "40"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R6", "139"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L6", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R7", "159"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L7", "60"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R8", "171"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L8", "70"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R9", "174"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L9", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R10", "184"})
            ' L10 = 100 ends the fuel table. The next row opens Engine Temp / DIG L, still under
            ' Analog Inputs.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "L10", "100"})

            '============================="ENGINE TEMPERATURE"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Engine Temp / DIG L", "Sensor selection", "Engine temperature Sensor"})
            ' This block repeats the fuel block's six input rows, including the spaced "Activation
            ' Delay (Sec)", before its own monitoring rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay (Sec)", "1"})
            ' Temp Sensor opens a second group in this block. HWT Action starts at None and HWT
            ' threshold at 10, and neither name states a unit.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Temp Sensor", "HWT Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "HWT threshold", "10"})
            ' This open-circuit alarm starts as Enable, unlike the empty value in the LOP
            ' open-circuit row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temp Open Ckt Alarm", "Enable"})
            ' R rises from 35 to 1000 while T falls from 125 to 25, so the pairs run in order of
            ' rising resistance, which is falling temperature.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R1", "35"})
            ' The steps are uneven. From T1 to T2, a fall of 15, R rises by only 15. From T6 = 65
            ' to T7 = 45, a fall of 20, R jumps by 238, from 220 to 458.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T1", "125"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R2", "50"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T2", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R3", "70"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T3", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R4", "93"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T4", "90"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R5", "120"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T5", "85"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R6", "220"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T6", "65"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R7", "458"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T7", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R8", "700"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T8", "35"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R9", "850"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T9", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R10", "1000"})
            ' T10 = 25 ends the temperature table, whose ten pairs span R from 35 to 1000.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "T10", "25"})

            '============================="SHELTER TEMPERARTURE"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Shelter Temp Sensor / Dig M", "Sensor Selection", "Not Used"})
            ' The shelter block opens with Sensor Selection = Not Used on its group row, the same
            ' six-row input layout as the LOP block.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
            ' The high and low shelter thresholds both default to 10, so the two limits coincide
            ' until one is changed.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Shelter Sensor Monitoring", "High Temp Threshold", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Temp Threshold", "10"})
            ' Monitoring Delay(Sec) has no space before the bracket, like this block's Activation
            ' Delay(Sec). Both need that exact text for a match.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Monitoring Delay(Sec)", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Genset Run Duration", "10"})
            ' The open-circuit alarm is named for S1 although the group is Shelter Sensor
            ' Monitoring. The points that follow belong to this group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S1 Sensor Open ckt alarm", "Enable"})
            ' Every point in this table, and in the S2 table below, holds a single space rather
            ' than a number. Converting these values straight to a number fails.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R1", " "})
            ' Shelter points are keyed R and Val, a third naming pattern after R/V and R/L. A
            ' reader of this table and the S2 table needs the Val prefix.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val1", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R2", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val2", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R3", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val3", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R4", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val4", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R5", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val5", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R6", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val6", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R7", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val7", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R8", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val8", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R9", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val9", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R10", " "})
            ' Val10 ends the shelter table. The S2 block that follows repeats the same blank R/Val
            ' layout.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val10", " "})


            '============================="S2 SENSOR"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "S2 SENSOR / Dig N", "Sensor Selection", "Resistive"})
            ' The group row above sets Sensor Selection to Resistive. Among the shelter and S2 to
            ' S4 blocks, it is the only one not set to Not Used.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
            ' S2 SENSOR MONITORING reuses the parameter name Action, already used three rows up
            ' under S2 SENSOR / Dig N. The two are told apart only by which group row they follow.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "S2 SENSOR MONITORING", "Action", "None"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Threshold", "10"})
            ' The threshold type is stored as the phrase "Less Than Threshold", kept next to the
            ' Threshold of 10 that it applies to.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Threshold Type", "Less Than Threshold"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "S2 Sensor Open ckt alarm", "Enable"})
            ' These blank points follow a Resistive sensor selection, so S2 has a sensor type
            ' chosen but no curve values.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R1", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val1", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R2", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val2", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R3", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val3", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R4", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val4", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R5", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val5", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R6", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val6", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R7", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val7", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R8", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val8", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R9", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val9", " "})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "R10", " "})
            ' Val10 ends the S2 table. The S3 block comes next, with no new category.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Val10", " "})


            '============================="S3 SENSOR"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "S3 SENSOR / Dig O", "Sensor Selection", "Not Used"})
            ' S3 starts with the same six input rows as S2, with Sensor Selection = Not Used on
            ' its group row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})
            ' These four LOP rows sit inside the S3 SENSOR / Dig O group, because no new group row
            ' precedes them. Their values, 10 bar shutdown and 15 bar warning, repeat the LOP /
            ' DIG J block.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Shutdown", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Shutdown threshold (bar)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Warning", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Warning threshold (bar)", "15"})
            ' As in the LOP / DIG J block, this open-circuit alarm holds an empty string, not
            ' Enable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LOP Sensor Open Ckt Alarm", ""})
            ' Points here are keyed I1 to I10 instead of R1 to R10, paired with V1 to V10. The
            ' numbers repeat the LOP table above, including 96 and 5 for points 7 to 10.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I1", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V1", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I2", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V2", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I3", "48"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V3", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I4", "64"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V4", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I5", "80"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V5", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I6", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V6", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I7", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V7", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I8", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V8", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I9", "96"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V9", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "I10", "96"})
            ' V10 = 5 ends the S3 table. The S4 block after it has no table at all.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "V10", "5"})


            '============================="S4 Sensor"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "S4 SENSOR / Dig P", "Sensor Selection", "Not Used"})
            ' S4 has only its six input rows, with no monitoring group and no point table, so the
            ' Analog Inputs category ends with this block's delay row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Source", "Not Used"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "Close To Activate"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation", "From Monitoring On"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Activation Delay(Sec)", "1"})

            '============================="DIGITAL OUTPUTS"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Outputs", "Digital Output A", "Source", "Disable"})
            ' Each output is two rows, Source then Polarity. Outputs A to G give 14 rows, and the
            ' two Reserved pairs bring the Outputs category to 18.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "De-energise"})
            ' Each output after A names its own group and leaves the category blank, keeping it
            ' under Outputs.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output B", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "De-energise"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output C", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "De-energise"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output D", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "De-energise"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output E", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "De-energise"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output F", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "De-energise"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Digital Output G", "Source", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Polarity", "De-energise"})
            ' The two reserved outputs have the same group and parameter text. Group plus
            ' parameter therefore does not identify a row here; only its position tells the two
            ' apart.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Reserved", "Source", "Disable"})
            ' In each Reserved pair, the second row's parameter is Reserved instead of Polarity.
            ' Its value, De-energise, matches the Polarity rows above.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "De-energise"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Reserved", "Source", "Disable"})
            ' This is the last Outputs row. The next row opens the Timers category with the
            ' Cranking group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "De-energise"})

            '============================="TIMER"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Timers", "Cranking", "Crank Hold Time (sec)", "5"})
            ' Hold and rest times are both 5 s by default. Every Cranking row names its unit in
            ' the parameter text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Crank Rest Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Manual Start Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Auto Start Delay (sec)", "5"})
            ' General is used as a group name in three categories, Module, Timers and Strings. A
            ' group name alone does not find a row without its category.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "General", "Safety Monotoring Delay (sec)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains Detect Delay (sec)", "2"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alternator Detect Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Warm-up Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Return To Mains Delay (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Cooling Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Stop Action Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Additional Stopping Time (sec)", "5"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load Transfer Delay (sec)", "5"})
            ' This 30 s delay is the timer for the Display group's Power Save Mode, stored here
            ' under Timers instead of next to it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Power Save Mode Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Screen Changeover Time (sec)", "5"})
            ' This Reserved slot holds 60 and sits between two named timers, so removing it would
            ' shift the position of every row after it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "60"})
            ' The sounder runs for 60 s by default, the same number as the Reserved row above,
            ' which is a separate setting.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Sounder Alarm Time (sec)", "60"})
            ' This timer is in minutes, unlike the second-based timers above; 600 min is 10 hours.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Test Mode Timer (min)", "600"})

            '============================="GENERATOR"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Generator", "Alternator Config", "Alternator Present", "Yes"})
            ' With 4 poles, speed in RPM is 120 × f / 4, so 50 Hz gives 1500 RPM. That lies
            ' between the under-speed (700) and over-speed (1600) thresholds set under Engine.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Number of Poles", "4"})
            ' The generator defaults to 1 Phase while the Mains category defaults to 3 Phase. The
            ' two AC system settings are independent rows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "AC System", "1 Phase"})
            ' The healthy minimums of 200 V and 50 Hz lie inside the shutdown limits set below,
            ' 180 to 260 V and 45 to 55 Hz.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Min Healthy Voltage (volt)", "200"})
            ' 50 Hz is both the healthy minimum here and the frequency from which the 1500 RPM in
            ' the pole-count example is derived.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Min Healthy Frequency (Hz)", "50"})
            ' The parameter text ends with a space, as does the matching Mains row. It is stored
            ' as written, so a lookup by name must include that space.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Detection ", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Action", "None"})
            ' Auto-load transfer starts disabled. The related Load Transfer Delay (sec) = 5 is
            ' stored under Timers.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Auto-load Transfer", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alternator Wave Detection", "Disable"})
            ' Each warning threshold here equals its shutdown threshold. The warnings start
            ' disabled while the shutdowns start enabled.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Voltage Monitoring", "UV Shutdown Enable", "Yes"})
            ' 180 V under-voltage and 260 V over-voltage bracket the 200 V healthy minimum, with
            ' 20 V below it and 60 V above it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UV Shutdown Threshold (volt)", "180"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UV Warning Threshold (volt)", "180"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Shutdown Threshold (volt)", "260"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Enable", "No"})
            ' This parameter is "OV Warning Threshold(volt)", with no space before the bracket,
            ' unlike the other threshold rows in this group.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OV Warning Threshold(volt)", "260"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Frequency Monitoring", "UF Shutdown Enable", "Yes"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UF Shutdown Threshold (Hz)", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "UF Warning Threshold (Hz)", "45"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Enable", "Yes"})
            ' 45 Hz and 55 Hz sit 5 Hz either side of the 50 Hz healthy minimum.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Shutdown Threshold (Hz)", "55"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Enable", "No"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "OF Warning Threshold (Hz)", "55"})
            ' Current monitoring opens with CT Ratio = 200, while the over-current threshold, 120,
            ' is given in amps by its parameter name.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Current monitoring", "CT Ratio", "200"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-current Action", "Shutdown"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-current Threshold (Amp)", "120"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-current Delay (sec)", "10"})
            ' The correction factor "0.1" is text with a period separator, like the BTS values,
            ' and is not parsed here.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "CT Correction Factor", "0.1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "CT Location", "On Alt Output Cable"})
            ' Fan Current Monitoring holds just this one row. The next row opens the Fan CT Ratio
            ' group, whose first parameter is Earth CT Ratio.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fan Current Monitoring", "Monitoring Enable", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Fan CT Ratio", "Earth CT Ratio", "40"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fan Current High Threshold", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fan Current High Action", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fan Current Low Threshold", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fan Current Low Action", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Fan Current Delay (sec)", "30"})
            ' 40 kW is the base that the percentage thresholds below refer to. Changing it changes
            ' what 110 % means in kW.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Load Monitoring", "Generator Rating (kW)", "40"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-load Action", "Shutdown"})
            ' The threshold is a percentage of the rating above: 110 % of 40 kW is 44 kW.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Load Monitoring Threshold (%)", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-load Delay time (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Action", "Shutdown"})
            ' Unbalanced load trips at 10 % with a 10 s delay, both held as text.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Threshold (%)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Unbalanced Load Delay (sec)", "10"})

            '============================="MAINS"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Mains", "Mains Config", "Mains Monitoring", "Disable"})
            ' Mains monitoring starts disabled, while the under- and over-monitoring groups below
            ' each start with Monitoring Enable = Enable.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mains AC system", "3 Phase"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Detection ", "Disable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Phase Reversal Action", "None"})
            ' Each Mains monitoring group reuses the parameter name Monitoring Enable, so these
            ' four rows differ only by their group row.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Under-voltage Monitoring", "Monitoring Enable", "Enable"})
            ' The return level sits 30 V above the trip level, 150 V trip against 180 V return.
            ' The under-frequency pair below keeps a 10 Hz gap, 20 Hz trip against 30 Hz return.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-voltage Trip (Volt)", "150"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-voltage Return (Volt)", "180"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Over-voltage Monitoring", "Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-voltage Trip (Volt)", "280"})
            ' The over-voltage pair mirrors the under-voltage pair: 280 V trip against 250 V
            ' return, again a 30 V gap, this time on the low side of the trip.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-voltage Return (Volt)", "250"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Under-frequency Monitoring", "Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-frequency Trip (Hz)", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-frequency Return (Hz)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Over-frequency Monitoring", "Monitoring Enable", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-frequency Trip (Hz)", "65"})
            ' Over-frequency trips at 65 Hz and returns at 60 Hz, a 5 Hz gap, half the 10 Hz gap
            ' of the under-frequency pair.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-frequency Return (Hz)", "60"})

            '============================="ENGINE"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Engine", "Crank Disconnect", "Start Attempts", "3"})
            ' This Crank Disconnect group starts with Start Attempts = 3, followed by the settings
            ' for disconnecting on oil pressure.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On LOP Sensor", "Enable"})
            ' 4 bar sits below the 10 bar LOP shutdown level set in the Analog Inputs category.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect Pressure Threshold (bar)", "4"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mon Pres Switch Before Start", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Mon Pres Sensor Before Start", "Enable"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On LLOP Switch", "Enable"})
            ' The LLOP transient time, 4 s, happens to equal the 4 bar disconnect pressure above.
            ' The two are separate settings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "LLOP Switch Transient Time (sec)", "4"})
            ' With the 4 poles set under Generator, 20 Hz works out to 120 × 20 / 4 = 600 RPM, the
            ' same figure as the Engine Speed row that follows.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alternator Frequency (Hz)", "20"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Speed (Speed)", "600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Disconnect On Charging Alt Voltage", "Enable"})
            ' The charging-alternator threshold is 1 with no unit named. The fail threshold under
            ' Charging Alt Monitoring is 10 volts.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Charging Alt Voltage Threshold", "1"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Speed Monitoring", "Engine Speed Sense Source", "Alternator frequency"})
            ' This Reserved row holds 110 and sits inside Speed Monitoring, so removing it would
            ' shift the positions of the speed rows after it.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Reserved", "110"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Shutdown", "Enable"})
            ' 700 RPM is above the 600 RPM crank-disconnect speed and below the 1500 RPM that 50
            ' Hz gives with 4 poles.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Threshold (RPM)", "700"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Under-speed Delay (sec)", "3"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-speed Threshold (RPM)", "1600"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Over-speed Delay (sec)", "3"})
            ' This is a percentage, unlike the RPM thresholds above it, and it defaults to 100.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Gross Over-speed Threshold (%)", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Battery Monitoring", "Low Battery voltage action", "Warning"})
            ' The low and high battery thresholds, 9 V and 18 V, share a 30 s delay.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Threshold (volt)", "9"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Low Battery Voltage Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Action", "Warning"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Threshold (volt)", "18"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "High Battery Voltage Delay (sec)", "30"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Charging Alt Monitoring", "Charging Alt Fail Action", "Shutdown"})
            ' A 10 V charging-alternator threshold sits between the 9 V low-battery and 18 V
            ' high-battery levels.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Chrg Alt Fail Threshold (volt)", "10"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Chrg Alt Fail Delay (sec)", "30"})
            ' A preheat timer of 0 s is stored as "0" like any other value.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "Preheat", "Preheat Timer (sec)", "0"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature Limit", "Disable"})
            ' The 60 degC limit is stored even though the switch above is Disable. This is the
            ' only temperature row in the set that names its unit.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Engine Temperature Limit (degC)", "60"})

            '============================="Maintenance ALARM"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Maintenance", "Filter", "Alarm Action", "Notification"})
            ' 100 engine hours is the only due value set by default. The day, month and year rows
            ' that follow are empty strings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Due At Engine Hours", "100"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alarm Due Day", ""})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alarm Due Month", ""})
            ' All three date parts are empty, so no calendar due date exists until one is entered.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Alarm Due Year", ""})
            ' This marker is written as an ordinary parameter row, after the last Maintenance
            ' setting and before the label strings, so it is part of the same row order as
            ' everything else. A row inserted above or below it changes which side of the marker
            ' that row falls on.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Delimiter", "|END|"})

            '============================="Strings"=============================
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"Strings", "General", "Aux Input A", "Auxiliary Input A"})
            ' Every label row in Strings keeps the default name in the value column, e.g. Aux
            ' Input B has the value Auxiliary Input B.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input B", "Auxiliary Input B"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input C", "Auxiliary Input C"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input D", "Auxiliary Input D"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input E", "Auxiliary Input E"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input F", "Auxiliary Input F"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input G", "Auxiliary Input G"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input H", "Auxiliary Input H"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input I", "Auxiliary Input I"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input J", "Auxiliary Input J"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input K", "Auxiliary Input K"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input L", "Auxiliary Input L"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input M", "Auxiliary Input M"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input N", "Auxiliary Input N"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input O", "Auxiliary Input O"})
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Aux Input P", "Auxiliary Input P"})
            ' The S2 label defaults to "S2 Sensor". No other sensor has its own name row in
            ' Strings.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Sensor S2 Name", "S2 Sensor"})
            ' The profile name "Profile 1" goes with the Active Profile value of 1 in the first
            ' row of the set.
            frmMain.FileSavingDataSet.Tables(0).Rows.Add(New Object() {"", "", "Profile Name", "Profile 1"})


            ' True is reached only when every Rows.Add above succeeds. The rows come from
            ' straight-line calls, so the same rows are added on every successful call.
            Return True

        Catch ex As Exception
            ' The exception is discarded. Rows added before the failure are not removed, so a
            ' False result can leave a partly filled table whose name may already have been
            ' changed.
            Return False
        End Try

    End Function

End Module
