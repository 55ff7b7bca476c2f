' Copies the settings shown on the configuration forms into column 3 of the first table of
' frmMain.FileSavingDataSet, with one row per parameter at a fixed row index. List choices are
' stored as their list positions and check boxes as their CheckState numbers. Times of day are
' packed as hour times 100 plus minute. Most numeric fields are multiplied by a factor from column
' 5 of Parameter_array_GC1031_R4 and converted to 16-bit integers. Calibration curves become ten
' x/y pairs in consecutive rows, and the input names and the profile ID are placed into
' 20-character slots of Aux_Inputs_Strings before being copied to rows 310 to 319. Every row index
' used here must already exist in the table and in the parameter array, because the first failure
' of any kind ends the copy with False.
Imports System.Data.OleDb
Imports System.Threading
Imports System
Imports System.IO.Ports
Imports System.Windows.Forms


Partial Module M_GC1031__R4

    ''' <summary>
    ''' Returns True only when every assignment in the Try block completes. The first exception
    ''' jumps to the Catch and returns False; causes include a failed Parse, a CUShort overflow, a
    ''' missing row index and an unselected combo box whose SelectedItem is Nothing. Rows written
    ''' before that point keep their new values, because nothing here undoes them.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC1031_R4() As Boolean
        ' Each statement writes Item(3) of one row. For scaled values, the factor normally comes
        ' from the Parameter_array_GC1031_R4 row with the same index as the dataset row.
        Try

            ' Loop counter for the ten-point tables. Multiplying this UInt16 by the Integer 2
            ' widens the result, so expressions such as 153 + 2 * i are computed as Integer row
            ' indices.
            Dim i As UInt16 = 0

            ' Holds the exercise start time packed as hour * 100 + minute before it is narrowed to
            ' an unsigned 16-bit value.
            Dim ExcStarttoInt As Integer = 0
            ' Reused for both event start times, so each packed value is written to its row before
            ' the next one is computed.
            Dim EventStarttoInt As Integer = 0

            ' The table is renamed on every call, so it follows whatever file name
            ' ProductProperties holds at the time of the save.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName

            'Main
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex

            'Screen Lamp
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = CUShort(frmModule.chPowerOnLampTest.CheckState)

            'Deep Sleep
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = CUShort(frmModule.chDeepSleepEn.CheckState)

            'Histogram
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = CUShort(frmModule.chHistogramEn.CheckState)

            'Auto Clear Warnings
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = CUShort(frmModule.chAutoClearWarningEnable.CheckState)

            'Language 
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex

            'Contrast
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = CShort(frmModule.udContrast.Value)

            'Power save mode
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = CUShort(frmModule.chPowerSaveMode.CheckState)

            'Communication mode
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = frmModule.cbCommMode.SelectedIndex

            'Modbus address
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Val(frmModule.udMBSlave.Text)

            'Modbus baudrate 
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = frmModule.cbMBBaudrate.SelectedIndex

            'Modbus parity bit
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbParityBit.SelectedIndex

            'outgoing calls exessing option
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = frmModule.cbexOption.SelectedIndex


            'number of event cycles
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = frmModule.cbCycl.SelectedIndex

            'Event occurence
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = GetIntegerFromString(frmModule.cbEvOcc.SelectedItem.ToString, 200)
            ' Row 15 holds one of two things depending on the occurrence choice. With the first
            ' occurrence entry selected, it holds the index of the chosen day in cbEvDay;
            ' otherwise it holds the numeric day count from ndEvDay.
            If frmModule.cbEvOcc.SelectedIndex = 0 Then
                frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = frmModule.cbEvDay.SelectedIndex
            Else
                ' CUShort rounds the Decimal to the nearest whole number and throws
                ' OverflowException below 0 or above 65535, which ends the save with False.
                frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = CUShort(frmModule.ndEvDay.Value)
            End If

            '**********************Event start time Calculation and Initialisation*************************

            ExcStarttoInt = frmModule.dpStart.Value.Hour * 100 + frmModule.dpStart.Value.Minute

            ' Example: a start of 14:35 gives 14 * 100 + 35 = 1435. The largest possible value,
            ' 23:59, gives 2359, so the packed time fits an unsigned 16-bit value.
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = CUShort(ExcStarttoInt)

            '****************************************************************************************


            'event parameters
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = frmModule.cb45minBO.SelectedIndex

            ' Each scheduled event uses three consecutive rows: the selected month position, the
            ' day number and the packed start time. These are rows 18 to 20 for the first event
            ' and rows 21 to 23 for the second.
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = frmModule.cbEvMon1.SelectedIndex        '1st event
            ' The day comes from a NumericUpDown and is rounded by CUShort. The month beside it is
            ' a list position, so the first list entry is stored as 0.
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = CUShort(frmModule.ndEvDay1.Value)

            '**********************Event start time Calculation and Initialisation*************************

            EventStarttoInt = frmModule.dpEvStart1.Value.Hour * 100 + frmModule.dpEvStart1.Value.Minute

            ' Uses the same packing as the exercise start, so 07:05 is stored as 705.
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = CUShort(EventStarttoInt)

            '****************************************************************************************

            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = frmModule.cbEvMon2.SelectedIndex            '2nd event
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = CUShort(frmModule.ndEvDay2.Value)

            '**********************Event start time Calculation and Initialisation*************************

            EventStarttoInt = frmModule.dpEvStart2.Value.Hour * 100 + frmModule.dpEvStart2.Value.Minute
            ' The second event repeats the first event's layout three rows further on, reusing
            ' EventStarttoInt.
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = CUShort(EventStarttoInt)

            '****************************************************************************************

            'Input A
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 22)
            ' Each digital input takes five consecutive rows: source, polarity, action, activation
            ' and scaled delay. The source row above holds the number that GetIntegerFromString
            ' returns for the selected text, not the list index. Polarity, action and activation
            ' are raw list positions, so reordering the items in those combo boxes changes what
            ' saved files mean.
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is multiplied by the factor of the row it is written to. For example, 2.5
            ' with a factor of 10 is stored as 25, while 2.5 with a factor of 1 is stored as 2,
            ' because CUShort rounds halves to the even number.
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = CUShort(DigitalInputs.udDIADelay.Value * Parameter_array_GC1031_R4(28, 5))

            'Input B
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 22)
            ' Input B repeats the five-row pattern at rows 29 to 33.
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = CUShort(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1031_R4(33, 5))


            'Input C
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 22)
            ' Input C occupies rows 34 to 38.
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = CUShort(DigitalInputs.udDICDelay.Value * Parameter_array_GC1031_R4(38, 5))


            'Input D
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 22)

            ' Input D occupies rows 39 to 43.
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = CUShort(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1031_R4(43, 5))


            'Input E
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 22)

            ' Input E occupies rows 44 to 48. Row 49 is left for the analog source selection
            ' written further down.
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = CUShort(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1031_R4(48, 5))



            'Input F
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 22)
            ' Input F reads the engine temperature digital-input controls on InputSensorCalib and
            ' fills rows 50 to 54, right after the analog source in row 49.
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1031_R4(54, 5))

            'Input G
            frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 22)
            ' Input G reads the DIH controls and jumps to rows 77 to 81. This is past the engine
            ' temperature block (rows 55 to 75) and the fuel level analog source in row 76.
            frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = CUShort(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1031_R4(81, 5))

            'LOP Resistive Sensor Digital Input
            frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 22)
            ' The digital input of the LOP resistive sensor sits at rows 112 to 116, after its
            ' analog source selection in row 111.
            frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1031_R4(116, 5))

            'Analog Sensors input selection
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' The three analog source selections fill the rows left free ahead of each input
            ' block: row 49 before input F, row 76 before input G and row 111 before the LOP
            ' digital input. Each write targets its own row, so their order relative to the blocks
            ' above does not matter.
            frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            ' Engine temp
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex


            ' FLS
            frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = CUShort(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' Thresholds and capacity are scaled by their own row's factor. The enable flags
            ' between them are CheckState numbers: 0 for unchecked, 1 for checked and 2 for
            ' indeterminate.
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = CUShort(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1031_R4(83, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = CUShort(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = CUShort(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1031_R4(85, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = CUShort(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1031_R4(86, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = CUShort(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = CUShort(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1031_R4(88, 5))
            ' The fuel action and the reference are stored as list positions, closing the fuel
            ' level block at row 90 just before its curve starts at row 91.
            frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex

            'LOP Resistive Sensor
            frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) = CUShort(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' The LOP resistive block, rows 117 to 121, has the same layout as the fuel level
            ' block: a flag and a scaled threshold for shutdown, then the same for warning, then
            ' the circuit-fault action index.
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = CUShort(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1031_R4(118, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = CUShort(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = CUShort(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1031_R4(120, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            '****************************S4 Sensor*******************************
            frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' The S4 digital input follows the same source, polarity, action, activation and delay
            ' sequence as the other inputs, at rows 143 to 147.
            frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 22)
            frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) = CUShort(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1031_R4(147, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3) = CUShort(InputSensorCalib.chS4ShutdownEnable.CheckState)
            ' The S4 shutdown and warning thresholds take their factors from rows 118 and 120, the
            ' LOP resistive threshold rows. Changing either factor therefore changes how both
            ' sensors' thresholds are stored.
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = CUShort(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1031_R4(118, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = CUShort(InputSensorCalib.chS4WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = CUShort(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1031_R4(120, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            'Saving S4 Sensor Specific Points
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                ' The sensor type is chosen by comparing the selected item's text. These branches
                ' therefore depend on the exact wording of the combo box entries, and an entry
                ' with different wording falls through to the default branch.
                For i = 0 To 9
                    ' Point i goes to rows 153 + 2i (x) and 154 + 2i (y), covering rows 153 to
                    ' 172; point 3, for example, lands in rows 159 and 160. For this sensor type,
                    ' x is stored unscaled and rounded to a whole number.
                    frmMain.FileSavingDataSet.Tables(0).Rows(153 + 2 * i).Item(3) = CUShort(Double.Parse(InputSensorCalib.tbS4x(i).Text))
                    ' Every y value uses the factor of row 154, the first y row. CShort keeps the
                    ' sign, so negative y values can be stored, while any negative x makes CUShort
                    ' throw.
                    frmMain.FileSavingDataSet.Tables(0).Rows(153 + 2 * i + 1).Item(3) = CShort(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1031_R4(154, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                ' Double.Parse reads the text using the current culture's decimal separator. Empty
                ' or non-numeric text throws FormatException and ends the save with False.
                For i = 0 To 9
                    ' For the 0-5V sensor, x is multiplied by 10 before rounding, so 2.5 is stored
                    ' as 25 and 4.75 as 48.
                    frmMain.FileSavingDataSet.Tables(0).Rows(153 + 2 * i).Item(3) = CUShort(Double.Parse(InputSensorCalib.tbS4x(i).Text) * 10)
                    frmMain.FileSavingDataSet.Tables(0).Rows(153 + 2 * i + 1).Item(3) = CShort(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC1031_R4(154, 5))
                Next
            Else
                ' For any other sensor choice, the text boxes are ignored and all ten points get
                ' fixed values of 40 for x and 100 for y.
                For i = 0 To 9
                    frmMain.FileSavingDataSet.Tables(0).Rows(153 + 2 * i).Item(3) = 40
                    frmMain.FileSavingDataSet.Tables(0).Rows(153 + 2 * i + 1).Item(3) = 100
                Next
            End If
            '*******************************************************************


            For i = 0 To 9

                ' Three ten-point curves are written in one loop: LOP at rows 122 to 141, engine
                ' temperature at rows 56 to 75 and fuel level at rows 91 to 110, each with x in
                ' the first row of the pair and y in the next. The x values go through
                ' Integer.Parse, so text such as 1.5 throws FormatException, unlike the
                ' Double.Parse used for y.
                frmMain.FileSavingDataSet.Tables(0).Rows(122 + 2 * i).Item(3) = CUShort(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' All LOP y values share the factor of row 123, the first y row of that table.
                frmMain.FileSavingDataSet.Tables(0).Rows(123 + 2 * i).Item(3) = CUShort(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_GC1031_R4(123, 5))

                'store 10 points data Engine Temp
                frmMain.FileSavingDataSet.Tables(0).Rows(56 + 2 * i).Item(3) = CUShort(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ' Engine temperature y is offset by 273 instead of being scaled, so 85 is stored
                ' as 358 and -40 as 233. CShort rounds away any fractional part and allows the
                ' result to be negative.
                frmMain.FileSavingDataSet.Tables(0).Rows(57 + 2 * i).Item(3) = CShort(Double.Parse(InputSensorCalib.tbETy(i).Text) + 273)

                'store 10 points data Fuel Level Sender
                frmMain.FileSavingDataSet.Tables(0).Rows(91 + 2 * i).Item(3) = CUShort(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' All fuel level y values share the factor of row 92.
                frmMain.FileSavingDataSet.Tables(0).Rows(92 + 2 * i).Item(3) = CUShort(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC1031_R4(92, 5))

            Next

            'Outputs
            frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 106)
            ' Each output takes two rows, source then polarity, for outputs A to F at rows 173 to
            ' 184. Both hold the number GetIntegerFromString returns for the selected text; every
            ' source call passes 106 and every polarity call passes 167.
            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 106)
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 106)
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 106)
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 106)
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 106)
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            'Timers
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = CUShort(frmTimers.udCrankTime.Value * Parameter_array_GC1031_R4(185, 5))
            ' Timers fill rows 185 to 202 in the same order as the controls. Each one is
            ' multiplied by the factor of the row it is written to.
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = CUShort(frmTimers.udCrankRest.Value * Parameter_array_GC1031_R4(186, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = CUShort(frmTimers.udManStartDelay.Value * Parameter_array_GC1031_R4(187, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = CUShort(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1031_R4(188, 5))

            ' The mains and transfer delays continue the timer rows with the same scaling rule.
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = CUShort(frmTimers.udMonOn.Value * Parameter_array_GC1031_R4(189, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = CUShort(frmTimers.udMainsTrans.Value * Parameter_array_GC1031_R4(190, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = CUShort(frmTimers.udGenTrans.Value * Parameter_array_GC1031_R4(191, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = CUShort(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1031_R4(192, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = CUShort(frmTimers.udReturnDelay.Value * Parameter_array_GC1031_R4(193, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = CUShort(frmTimers.udCoolTime.Value * Parameter_array_GC1031_R4(194, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = CUShort(frmTimers.udFailStop.Value * Parameter_array_GC1031_R4(195, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = CUShort(frmTimers.udStopSol.Value * Parameter_array_GC1031_R4(196, 5))


            ' The power save, page display and deep sleep times are stored as durations here,
            ' separately from the enable check boxes saved in rows 2 and 7.
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = CUShort(frmTimers.udTransTime.Value * Parameter_array_GC1031_R4(197, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = CUShort(frmTimers.udPowerSave.Value * Parameter_array_GC1031_R4(198, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = CUShort(frmTimers.udPageDisplay.Value * Parameter_array_GC1031_R4(199, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = CUShort(frmTimers.udDeepSleep.Value * Parameter_array_GC1031_R4(200, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = CUShort(frmTimers.udAudAlarm.Value * Parameter_array_GC1031_R4(201, 5))
            ' A scaled result above 65535, such as 7000 with a factor of 10, makes CUShort throw
            ' and the save return False.
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = CUShort(frmTimers.udTestMode.Value * Parameter_array_GC1031_R4(202, 5))

            'Generator
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 203 is written only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, the row keeps the value it held before this call.
                frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = 0
            End If

            ' The pole count and the AC system are stored as list positions.
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = frmGenerator.cbPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = frmGenerator.cbACSys.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = CUShort(frmGenerator.udLoadVolt.Value * Parameter_array_GC1031_R4(206, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = CUShort(frmGenerator.udLoadFreq.Value * Parameter_array_GC1031_R4(207, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = CUShort(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = CUShort(frmGenerator.cbLMAutoLoadTfr.CheckState)


            ' From row 213 to row 228 the protection settings repeat one pattern: an enable flag,
            ' then a scaled threshold, shutdown before warning, for the UV, OV, UF and OF pairs in
            ' that order.
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = CUShort(frmGenerator.udNominalVoltage.Value * Parameter_array_GC1031_R4(211, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = CUShort(frmGenerator.udNominalFreq.Value * Parameter_array_GC1031_R4(212, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = CUShort(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = CUShort(frmGenerator.udUVShutTh.Value * Parameter_array_GC1031_R4(214, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = CUShort(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = CUShort(frmGenerator.udUVWarTh.Value * Parameter_array_GC1031_R4(216, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = CUShort(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = CUShort(frmGenerator.udOVShutTh.Value * Parameter_array_GC1031_R4(218, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = CUShort(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = CUShort(frmGenerator.udOVWarTh.Value * Parameter_array_GC1031_R4(220, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = CUShort(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = CUShort(frmGenerator.udUFShutTh.Value * Parameter_array_GC1031_R4(222, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = CUShort(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = CUShort(frmGenerator.udUFWarTh.Value * Parameter_array_GC1031_R4(224, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = CUShort(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = CUShort(frmGenerator.udOFShutTh.Value * Parameter_array_GC1031_R4(226, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = CUShort(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = CUShort(frmGenerator.udOFWarTh.Value * Parameter_array_GC1031_R4(228, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = CUShort(frmGenerator.udCTPri.Value * Parameter_array_GC1031_R4(229, 5))


            ' current monitoring
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            ' Current, load and unbalance monitoring each store an action index, a scaled
            ' threshold and a scaled delay. The CT location in row 233 and the generator rating in
            ' row 234 sit between these groups.
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = CUShort(frmGenerator.udOCTh.Value * Parameter_array_GC1031_R4(231, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = CUShort(frmGenerator.udOCDelay.Value * Parameter_array_GC1031_R4(232, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = frmGenerator.cbCTLocation.SelectedIndex

            'kw monitor
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = CUShort(frmGenerator.udGenRate.Value * Parameter_array_GC1031_R4(234, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = CUShort(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1031_R4(236, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = CUShort(frmGenerator.udOLDelay.Value * Parameter_array_GC1031_R4(237, 5))

            ' load unbalance
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = CUShort(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1031_R4(239, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = CUShort(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1031_R4(240, 5))


            'Ext O/L Trip
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = CUShort(frmGenerator.chExtOLTripEn.CheckState)
            ' The flag and the threshold are both written whatever the check state, so a disabled
            ' trip still saves its threshold.
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = CUShort(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1031_R4(242, 5))

            'Mains
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = CUShort(frmMains.chMainsMonEn.CheckState)
            ' Mains settings run from row 243 to row 258: the monitoring enable, the system
            ' selection, and the phase reversal flag and action. After those come enable, trip and
            ' return rows for UV, OV, UF and OF.
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = CUShort(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = CUShort(frmMains.chUVEnable.CheckState)
            ' In this block, trip and return take each other's factors. Row 248 uses the factor of
            ' row 249 and row 249 uses that of row 248, and the same crossing holds for 251/252,
            ' 254/255 and 257/258. Editing one factor in Parameter_array_GC1031_R4 therefore
            ' changes how its partner field is stored.
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = CUShort(frmMains.udUVTrip.Value * Parameter_array_GC1031_R4(249, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = CUShort(frmMains.udUVReturn.Value * Parameter_array_GC1031_R4(248, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = CUShort(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = CUShort(frmMains.udOVTrip.Value * Parameter_array_GC1031_R4(252, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = CUShort(frmMains.udOVReturn.Value * Parameter_array_GC1031_R4(251, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = CUShort(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = CUShort(frmMains.udUFTrip.Value * Parameter_array_GC1031_R4(255, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = CUShort(frmMains.udUFReturn.Value * Parameter_array_GC1031_R4(254, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = CUShort(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = CUShort(frmMains.udOFTrip.Value * Parameter_array_GC1031_R4(258, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = CUShort(frmMains.udOFReturn.Value * Parameter_array_GC1031_R4(257, 5))

            'Engine
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = CUShort(frmEngine.udStartAttempts.Value * Parameter_array_GC1031_R4(259, 5))
            ' The engine block covers rows 259 to 281. Even the start attempt count is multiplied
            ' by a factor, so only a factor of 1 keeps it as entered.
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = CUShort(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = CUShort(frmEngine.udDisOilTh.Value * Parameter_array_GC1031_R4(261, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = CUShort(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = CUShort(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = CUShort(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = CUShort(frmEngine.udPresTranTime.Value * Parameter_array_GC1031_R4(265, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = CUShort(frmEngine.udDisFreq.Value * Parameter_array_GC1031_R4(266, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = CUShort(frmEngine.udDisSpeed.Value * Parameter_array_GC1031_R4(267, 5))
            ' The speed source stays a list position, while the teeth count below it is scaled
            ' like the other numbers.
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = CUShort(frmEngine.udTeeth.Value * Parameter_array_GC1031_R4(269, 5))

            ' Speed protection stores the US flag, threshold and delay, then the OS threshold and
            ' delay and a second OS limit; the OS values have no check box row.
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = CUShort(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = CUShort(frmEngine.udUSShutTh.Value * Parameter_array_GC1031_R4(271, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = CUShort(frmEngine.udUSShutDelay.Value * Parameter_array_GC1031_R4(272, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = CUShort(frmEngine.udOSShutTh.Value * Parameter_array_GC1031_R4(273, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = CUShort(frmEngine.udOSShutDelay.Value * Parameter_array_GC1031_R4(274, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = CUShort(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1031_R4(275, 5))

            ' Battery monitoring stores an action index, a scaled threshold and a scaled delay for
            ' low battery, then the same three for high battery.
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = CUShort(frmEngine.udLowBatTh.Value * Parameter_array_GC1031_R4(277, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = CUShort(frmEngine.udLowBatDelay.Value * Parameter_array_GC1031_R4(278, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = CUShort(frmEngine.udHighBatTh.Value * Parameter_array_GC1031_R4(280, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = CUShort(frmEngine.udHighBatDelay.Value * Parameter_array_GC1031_R4(281, 5))

            'Maintenance Alarm
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' The maintenance hours are scaled by row 283's factor. The due date is split across
            ' the next three rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = CUShort(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1031_R4(283, 5))


            ' Day, month and year each go into their own row, multiplied by that row's factor.
            ' With a factor of 1 the year fits in CUShort for any DateTimePicker value, since the
            ' year cannot pass 9999.
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1031_R4(284, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1031_R4(285, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1031_R4(286, 5))

            '************************************************************************************

            'Governor Params
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = frmGovernor.cbGovActApp.SelectedIndex
            ' Governor settings fill rows 287 to 306 in control order. They mix list positions
            ' (application, direction and set-speed selection) with scaled numbers.
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = CUShort(frmGovernor.udActSpeed1.Value * Parameter_array_GC1031_R4(288, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = frmGovernor.cbActDir1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = CUShort(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1031_R4(290, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = CUShort(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1031_R4(291, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = CUShort(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1031_R4(292, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = CUShort(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1031_R4(293, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = CUShort(frmGovernor.udRampUpTime.Value * Parameter_array_GC1031_R4(294, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = CUShort(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1031_R4(295, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = CUShort(frmGovernor.udDroop1.Value * Parameter_array_GC1031_R4(297, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = CUShort(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1031_R4(298, 5))
            ' The PID gains are also converted with CUShort after scaling, so a fractional gain
            ' survives only as far as its factor shifts it into a whole number; 0.25 with a factor
            ' of 100 becomes 25.
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = CUShort(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1031_R4(299, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = CUShort(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1031_R4(300, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = CUShort(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1031_R4(301, 5))


            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = CUShort(frmGovernor.udGenDither.Value * Parameter_array_GC1031_R4(302, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = CUShort(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1031_R4(303, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = CUShort(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1031_R4(304, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = CUShort(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1031_R4(305, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = CUShort(frmGovernor.udRunSteps.Value * Parameter_array_GC1031_R4(306, 5))
            ' Rows 307 and 308 are set to 0 on every save and take no input from the forms. Row
            ' 309 is not written by this function.
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = 0
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = 0


            'Auxiliary Inputs Params
            For i = 0 To 9
                ' Every slot is reset to 20 spaces first, so text left from an earlier save is
                ' cleared before the new name is placed.
                Aux_Inputs_Strings(i) = "                    "
            Next

            Dim StartPosition As Integer

            ' The slot was just set to 20 characters, so this half length is 10, and the offset
            ' below is NumberOfAuxiliaryStings1X minus 10.
            StartPosition = CInt(Aux_Inputs_Strings(0).ToString.Length / 2)
            ' If NumberOfAuxiliaryStings1X is below 10, this result is negative and Remove throws,
            ' ending the save with False.
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            ' The name overwrites spaces starting at StartPosition, so the slot stays 20 characters
            ' long only while StartPosition plus the name length is at most 20. A longer name makes
            ' Remove throw ArgumentOutOfRangeException, and the whole save returns False. With an
            ' offset of 0, "PUMP" becomes "PUMP" followed by 16 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StartPosition, DigitalInputs.tbDIAName.Text)

            ' Slots 1 to 4 repeat the same placement for the names of inputs B to E from
            ' DigitalInputs.
            StartPosition = CInt(Aux_Inputs_Strings(1).ToString.Length / 2)
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StartPosition, DigitalInputs.tbDIBName.Text)

            StartPosition = CInt(Aux_Inputs_Strings(2).ToString.Length / 2)
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StartPosition, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StartPosition, DigitalInputs.tbDICName.Text)

            StartPosition = CInt(Aux_Inputs_Strings(3).ToString.Length / 2)
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StartPosition, DigitalInputs.tbDIDName.Text)

            StartPosition = CInt(Aux_Inputs_Strings(4).ToString.Length / 2)
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StartPosition, DigitalInputs.tbDIEName.Text)

            ' Slot 5 takes tbDIFName, slot 6 the engine temperature input name and slot 7 the DIH
            ' name, all from InputSensorCalib.
            StartPosition = CInt(Aux_Inputs_Strings(5).ToString.Length / 2)
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StartPosition, InputSensorCalib.tbDIFName.Text)

            StartPosition = CInt(Aux_Inputs_Strings(6).ToString.Length / 2)
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text)

            StartPosition = CInt(Aux_Inputs_Strings(7).ToString.Length / 2)
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StartPosition, InputSensorCalib.tbDIHName.Text)

            StartPosition = CInt(Aux_Inputs_Strings(8).ToString.Length / 2)
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            ' Slot 8 takes the S4 digital input name.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text)

            StartPosition = CInt(Aux_Inputs_Strings(9).ToString.Length / 2)
            StartPosition = NumberOfAuxiliaryStings1X - StartPosition
            ' The last slot holds the profile ID from frmModule rather than an input name, under
            ' the same length limit as the names.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StartPosition, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StartPosition, frmModule.tbProfileId.Text)

            ' The ten slots are copied to rows 310 to 319 in slot order, as strings, unlike the
            ' numeric rows above.
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = Aux_Inputs_Strings(0)
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = Aux_Inputs_Strings(1)
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = Aux_Inputs_Strings(2)
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = Aux_Inputs_Strings(3)
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = Aux_Inputs_Strings(4)
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = Aux_Inputs_Strings(5)
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = Aux_Inputs_Strings(6)
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = Aux_Inputs_Strings(7)
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = Aux_Inputs_Strings(8)
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = Aux_Inputs_Strings(9)


        Catch ex As Exception
            ' The exception is discarded, so the caller learns only that the save failed, not
            ' which field caused it.
            Return False
        End Try
        ' Reached only when no statement in the Try block threw.
        Return True
    End Function


End Module
