' Copies the settings shown on the configuration forms into column 0 of Parameter_array_GC1200_R6,
' then builds the padded name strings in Aux_Inputs_Strings32. It returns True only when every
' step finishes, and False as soon as any parse, conversion or lookup throws. Most numeric entries
' are multiplied by the factor already held in column 5 of the same row, then narrowed with
' Convert.ToUInt16 or Convert.ToInt16, so column 5 must be loaded before this runs. Rows are
' filled form by form: module and schedules, digital inputs, sensor calibration and curves,
' outputs, timers, generator, mains, engine, maintenance and governor, with the name strings last.
Partial Module M_GC1200_R6

    ''' <summary>
    ''' The result is set by assigning to the function name. If an exception occurs, every row
    ''' written before it keeps its new value and every later row keeps whatever it held. A False
    ''' result can therefore leave the array partly updated. Callers should not treat the array as
    ''' either wholly old or wholly new.
    ''' </summary>
    Public Function FinaliseConfiguration_GC1200_R6() As Boolean

        Try

            ' Unsigned loop counter, used only to blank the twelve Aux_Inputs_Strings32 entries, 0
            ' to 11, near the end.
            Dim cnt16 As UInt16
            ' startColumn is reused as the insert offset for each name string and is recomputed
            ' before every use.
            Dim startColumn As Integer
            ' These four schedule locals hold the packed start time and duration of each schedule
            ' before they are narrowed into their rows.
            Dim schd1time As Integer = 0
            Dim schd2dur As Integer = 0
            Dim schd1dur As Integer = 0
            Dim schd2time As Integer = 0

            '======== Set Application Parameters =======
            ''Modue 
            Parameter_array_GC1200_R6(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' A CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate. A
            ' three-state box would therefore store 2, not a plain flag. Each checkbox row below
            ' follows this rule.
            Parameter_array_GC1200_R6(1, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_GC1200_R6(2, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_GC1200_R6(3, 0) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            Parameter_array_GC1200_R6(4, 0) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)

            ' SelectedIndex is stored as it is, so an empty selection puts -1 into the row instead
            ' of throwing.
            Parameter_array_GC1200_R6(5, 0) = frmModule.cbLanguage.SelectedIndex
            ' Contrast goes through the signed Int16 conversion without any column 5 factor, so
            ' the control value is stored directly.
            Parameter_array_GC1200_R6(6, 0) = Convert.ToInt16(frmModule.udContrast.Value)

            Parameter_array_GC1200_R6(7, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            Parameter_array_GC1200_R6(8, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads only the leading numeric part of the text: "12x" gives 12 and empty text
            ' gives 0. Unlike the Integer.Parse calls in the curve loop, this row does not fail on
            ' bad text.
            Parameter_array_GC1200_R6(9, 0) = Val(frmModule.udMBSlave.Text)
            Parameter_array_GC1200_R6(10, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_GC1200_R6(11, 0) = frmModule.cbParityBit.SelectedIndex

            ' The first schedule-enable row is addressed through NumberOfAuxiliaryStings1X rather
            ' than a literal. The rest of schedule 1 follows at rows 13 to 17.
            Parameter_array_GC1200_R6(NumberOfAuxiliaryStings1X, 0) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)  ''set shedule enable
            Parameter_array_GC1200_R6(13, 0) = frmModule.cbShedOccur1.SelectedIndex
            ' The value just stored in row 13 is read back to choose what row 14 holds. When it is
            ' 1, row 14 holds the weekday list index. Otherwise it holds the numeric month-day
            ' value, so the meaning of row 14 depends on row 13.
            If Parameter_array_GC1200_R6(13, 0) = 1 Then
                Parameter_array_GC1200_R6(14, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                Parameter_array_GC1200_R6(14, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If


            ' Packs the start time as hours times 100 plus minutes. For example, 07:45 becomes 7 *
            ' 100 + 45 = 745, and the largest value, 23:59, gives 2359, which fits in UInt16.
            schd1time = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute

            ' The duration uses the same packing: 2 hours and 30 minutes gives 2 * 100 + 30 = 230.
            ' The Decimal result is rounded when it is assigned to the Integer local.
            schd1dur = frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value

            ' Convert.ToUInt16 throws OverflowException for a negative value or one above 65535.
            ' That exception ends the function with False.
            Parameter_array_GC1200_R6(15, 0) = Convert.ToUInt16(schd1time)
            Parameter_array_GC1200_R6(16, 0) = Convert.ToUInt16(schd1dur)
            Parameter_array_GC1200_R6(17, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)

            '' schedule 2
            Parameter_array_GC1200_R6(18, 0) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)  ''set shedule enable
            ' Schedule 2 repeats the schedule 1 layout at rows 18 to 23. Row 19 selects whether
            ' row 20 holds a weekday index or a month day.
            Parameter_array_GC1200_R6(19, 0) = frmModule.cbShedOccur2.SelectedIndex
            If Parameter_array_GC1200_R6(19, 0) = 1 Then
                Parameter_array_GC1200_R6(20, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                Parameter_array_GC1200_R6(20, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If

            ' Same packing as schedule 1. For example, 18:05 gives 1805.
            schd2time = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute

            ' For example, 0 hours and 45 minutes gives 45.
            schd2dur = frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value


            Parameter_array_GC1200_R6(21, 0) = Convert.ToUInt16(schd2time)
            Parameter_array_GC1200_R6(22, 0) = Convert.ToUInt16(schd2dur)
            Parameter_array_GC1200_R6(23, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)

            ' Cyclic mode uses rows 24 to 26. The off and on times that follow are scaled by their
            ' own column 5 factors and stored as signed Int16.
            Parameter_array_GC1200_R6(24, 0) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' If column 5 of row 25 held 10, an entry of 1.5 would store 15. Convert.ToInt16 on a
            ' Decimal rounds half to even, so 0.25 * 10 = 2.5 stores 2.
            Parameter_array_GC1200_R6(25, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC1200_R6(25, 5))
            Parameter_array_GC1200_R6(26, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC1200_R6(26, 5))

            '********************************************************'
            '         Digital Inputs Config Parameters                '
            '********************************************************'
            ''Digital Input A
            Parameter_array_GC1200_R6(27, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString(), 14)
            ' Each of inputs A to E takes five consecutive rows: source, polarity, action,
            ' activation and delay. A uses rows 27 to 31, B 32 to 36, C 37 to 41, D 42 to 46 and E
            ' 47 to 51. The source row comes from the selected item's text through
            ' GetIntegerFromString with argument 14. An empty selection makes SelectedItem
            ' Nothing, so ToString throws and the function returns False.
            Parameter_array_GC1200_R6(28, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_GC1200_R6(29, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_GC1200_R6(30, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is the control value times the row's column 5 factor. With a factor of 10,
            ' an entry of 2.5 stores 25. A product above 65535 or below 0 overflows and returns
            ' False.
            Parameter_array_GC1200_R6(31, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC1200_R6(31, 5))
            ''Digital Input B
            Parameter_array_GC1200_R6(32, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString(), 14)
            ' Input B mirrors input A, five rows higher.
            Parameter_array_GC1200_R6(33, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_GC1200_R6(34, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_GC1200_R6(35, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_GC1200_R6(36, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1200_R6(36, 5))
            ''Digital Input C
            Parameter_array_GC1200_R6(37, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString(), 14)
            Parameter_array_GC1200_R6(38, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_GC1200_R6(39, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_GC1200_R6(40, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_GC1200_R6(41, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC1200_R6(41, 5))

            ''Digital Input D
            Parameter_array_GC1200_R6(42, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString(), 14)
            ' Input D sits at rows 42 to 46, in the same order as A.
            Parameter_array_GC1200_R6(43, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_GC1200_R6(44, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_GC1200_R6(45, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_GC1200_R6(46, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1200_R6(46, 5))

            ''Digital Input E
            Parameter_array_GC1200_R6(47, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString(), 14)
            ' Input E sits at rows 47 to 51. Row 52, which follows it, is written later from the
            ' analog source selection.
            Parameter_array_GC1200_R6(48, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_GC1200_R6(49, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_GC1200_R6(50, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_GC1200_R6(51, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1200_R6(51, 5))
            ''======== Tab Sensor Inputinf =======
            ''======== Input Sensor Calibrations =======
            '' Digital Input F fix input from engine temp digital input fix input
            Parameter_array_GC1200_R6(53, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString(), 14)
            ' The fixed input on the sensor page uses the same five-row layout at rows 53 to 57,
            ' fed from the engine-temperature digital-input controls.
            Parameter_array_GC1200_R6(54, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_GC1200_R6(55, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_GC1200_R6(56, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_GC1200_R6(57, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1200_R6(57, 5))

            ''Digital Input H
            Parameter_array_GC1200_R6(84, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString(), 14)
            ' Input H takes rows 84 to 88, in the same source, polarity, action, activation and
            ' delay order.
            Parameter_array_GC1200_R6(85, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_GC1200_R6(86, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_GC1200_R6(87, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_GC1200_R6(88, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1200_R6(88, 5))


            ' The resistive LOP digital-input block takes rows 119 to 123. Its source also comes
            ' from the selected item's text, so an empty selection returns False.
            Parameter_array_GC1200_R6(119, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString(), 14)
            Parameter_array_GC1200_R6(120, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_GC1200_R6(121, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_GC1200_R6(122, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_GC1200_R6(123, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1200_R6(123, 5))


            ' Rows 52, 83 and 118 hold the analog source choices. Each sits directly before the
            ' digital-input block it pairs with, although they are written after those blocks.
            Parameter_array_GC1200_R6(52, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            Parameter_array_GC1200_R6(83, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            Parameter_array_GC1200_R6(118, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

            ' engine temp function

            Parameter_array_GC1200_R6(58, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            ' Shutdown and warning thresholds are each scaled by their own row's factor. The
            ' enable flags sit in the rows just before them: 58 and 60.
            Parameter_array_GC1200_R6(59, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC1200_R6(59, 5))

            Parameter_array_GC1200_R6(60, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            Parameter_array_GC1200_R6(61, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC1200_R6(61, 5))

            ' The circuit-fault action is a raw list index, so it is -1 when nothing is selected.
            Parameter_array_GC1200_R6(62, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            ' Fuel level setup
            Parameter_array_GC1200_R6(89, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' The fuel rows 89 to 97 alternate enable flags with thresholds scaled by their own
            ' factors. Capacity and theft threshold are scaled the same way.
            Parameter_array_GC1200_R6(90, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1200_R6(90, 5))
            Parameter_array_GC1200_R6(91, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_GC1200_R6(92, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1200_R6(92, 5))
            Parameter_array_GC1200_R6(93, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1200_R6(93, 5))
            Parameter_array_GC1200_R6(94, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_GC1200_R6(95, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1200_R6(95, 5))
            ' Rows 96 and 97 store list indices as they are, so the Convert.ToUInt16 overflow
            ' guard does not apply to them.
            Parameter_array_GC1200_R6(96, 0) = (InputSensorCalib.cbFuelAction.SelectedIndex)
            Parameter_array_GC1200_R6(97, 0) = (InputSensorCalib.cbFlsReference.SelectedIndex)


            ' The LOP shutdown and warning thresholds at rows 125 and 127 also supply the factors
            ' that the S4 thresholds reuse further down.
            Parameter_array_GC1200_R6(124, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_GC1200_R6(125, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1200_R6(125, 5))   'Load The Trip Val

            Parameter_array_GC1200_R6(126, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_GC1200_R6(127, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1200_R6(127, 5))

            ' Row 128 closes the LOP settings. Rows 129 to 148 are filled by the calibration loop
            ' below.
            Parameter_array_GC1200_R6(128, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            '  129 to 148   reserved for LOP Resistive Senson Calibrations


            For i = 0 To 9
                '  129 to 148   reserved for LOP Resistive Senson Calibrations

                Parameter_array_GC1200_R6(129 + 2 * i, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' frmMain.CommaConvDot is a shared field used here as scratch text. Commas become
                ' dots so that the invariant-culture parse reads "1,5" and "1.5" alike as 1.5. The
                ' field is overwritten on every step, so its final value is the last S4 y text.
                frmMain.CommaConvDot = InputSensorCalib.tbLOPy(i).Text.Replace(",", ".")
                ' Each loop pass writes one x,y pair side by side. For example, i = 3 writes rows
                ' 135 and 136. Every y point is scaled by row 130's factor, not by its own row's.
                ' Empty x text makes Integer.Parse throw and ends with False.
                Parameter_array_GC1200_R6(130 + 2 * i, 0) = Convert.ToUInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC1200_R6(130, 5))

                ' Rows 63 to 82 hold the engine-temperature curve: i = 0 uses rows 63 and 64, and
                ' i = 9 uses rows 81 and 82.
                Parameter_array_GC1200_R6(63 + 2 * i, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ' The y value gets 273 added and is stored as signed Int16, so an entry of -20
                ' becomes 253. This parse uses the current culture with no comma replacement,
                ' unlike the LOP and S4 values.
                Parameter_array_GC1200_R6(64 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) + 273)

                '' Analog Sensor Fls
                Parameter_array_GC1200_R6(98 + 2 * i, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' Like the engine-temperature y, this parse uses the current culture, so the
                ' accepted decimal separator follows the machine's settings.
                Parameter_array_GC1200_R6(99 + 2 * i, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC1200_R6(99, 5))


                ' Rows 160 to 179 hold the S4 curve. Both coordinates go through comma replacement
                ' and an invariant parse, are scaled by the factors of rows 160 and 161, and are
                ' stored as signed Int16, so negative points are kept.
                frmMain.CommaConvDot = InputSensorCalib.tbS4x(i).Text.Replace(",", ".")
                Parameter_array_GC1200_R6(160 + 2 * i, 0) = Convert.ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC1200_R6(160, 5))
                frmMain.CommaConvDot = InputSensorCalib.tbS4y(i).Text.Replace(",", ".")
                Parameter_array_GC1200_R6(161 + 2 * i, 0) = Convert.ToInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * Parameter_array_GC1200_R6(161, 5))

            Next i

            ''' digital inputs for S4 

            Parameter_array_GC1200_R6(149, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' The S4 digital-input block at rows 150 to 154 follows the same five-field layout as
            ' the other inputs. Row 149 holds the sensor selection index.
            Parameter_array_GC1200_R6(150, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString(), 14)
            Parameter_array_GC1200_R6(151, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_GC1200_R6(152, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_GC1200_R6(153, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            Parameter_array_GC1200_R6(154, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1200_R6(154, 5))

            Parameter_array_GC1200_R6(155, 0) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            ' The S4 shutdown threshold is scaled by row 125's factor, the one the LOP shutdown
            ' threshold uses.
            Parameter_array_GC1200_R6(156, 0) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1200_R6(125, 5))

            Parameter_array_GC1200_R6(157, 0) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            ' The S4 warning threshold is scaled by row 127's factor, shared with the LOP warning
            ' threshold.
            Parameter_array_GC1200_R6(158, 0) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1200_R6(127, 5))


            ' Row 159 stores the S4 circuit-fault action index and ends the S4 rows. The loop has
            ' already filled rows 160 to 179.
            Parameter_array_GC1200_R6(159, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            '' Digital outputs
            Parameter_array_GC1200_R6(180, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString(), 102)  'Digital Output A 
            ' Outputs A to F take rows 180 to 191 in source-then-polarity pairs. Source text goes
            ' through GetIntegerFromString with argument 102 and polarity text with 167. An empty
            ' selection in either list throws and returns False.
            Parameter_array_GC1200_R6(181, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString(), 167)

            Parameter_array_GC1200_R6(182, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString(), 102)  'Digital Output B 
            Parameter_array_GC1200_R6(183, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString(), 167)

            Parameter_array_GC1200_R6(184, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString(), 102)  'Digital Output C 
            Parameter_array_GC1200_R6(185, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString(), 167)

            Parameter_array_GC1200_R6(186, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString(), 102)  'Digital Output D 
            Parameter_array_GC1200_R6(187, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString(), 167)

            Parameter_array_GC1200_R6(188, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString(), 102)  'Digital Output E 
            Parameter_array_GC1200_R6(189, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString(), 167)

            Parameter_array_GC1200_R6(190, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString(), 102)  'Digital Output F 
            Parameter_array_GC1200_R6(191, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString(), 167)
            '*****************************************************
            '     server 190 to 205 reserved for Timers parameter
            '*****************************************************
            Parameter_array_GC1200_R6(192, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC1200_R6(192, 5))
            ' The timer rows 192 to 209 each hold the control value times that row's own factor.
            ' For example, a factor of 1 and an entry of 30 store 30. Any product above 65535 ends
            ' the function with False.
            Parameter_array_GC1200_R6(193, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC1200_R6(193, 5))
            Parameter_array_GC1200_R6(194, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC1200_R6(194, 5))
            Parameter_array_GC1200_R6(195, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1200_R6(195, 5))
            Parameter_array_GC1200_R6(196, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC1200_R6(196, 5))
            Parameter_array_GC1200_R6(197, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC1200_R6(197, 5))
            Parameter_array_GC1200_R6(198, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC1200_R6(198, 5))
            Parameter_array_GC1200_R6(199, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1200_R6(199, 5))
            Parameter_array_GC1200_R6(200, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC1200_R6(200, 5))
            Parameter_array_GC1200_R6(201, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC1200_R6(201, 5))
            Parameter_array_GC1200_R6(202, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC1200_R6(202, 5))
            Parameter_array_GC1200_R6(203, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC1200_R6(203, 5))
            Parameter_array_GC1200_R6(204, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC1200_R6(204, 5))
            Parameter_array_GC1200_R6(205, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC1200_R6(205, 5))
            Parameter_array_GC1200_R6(206, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC1200_R6(206, 5))
            Parameter_array_GC1200_R6(207, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC1200_R6(207, 5))
            Parameter_array_GC1200_R6(208, 0) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC1200_R6(208, 5))
            Parameter_array_GC1200_R6(209, 0) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC1200_R6(209, 5))
            '**************************************************************************************************
            'second configuration Area for generator Tab from 210 to 329
            '**************************************************************************************************
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 210 is written only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, the row keeps its previous value.
                Parameter_array_GC1200_R6(210, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_GC1200_R6(210, 0) = 0
            End If

            ' Pole count and AC system are stored as raw list indices. Load voltage and frequency
            ' are scaled by their own factors.
            Parameter_array_GC1200_R6(211, 0) = frmGenerator.cbPoles.SelectedIndex
            Parameter_array_GC1200_R6(212, 0) = frmGenerator.cbACSys.SelectedIndex
            Parameter_array_GC1200_R6(213, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC1200_R6(213, 5))
            Parameter_array_GC1200_R6(214, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC1200_R6(214, 5))

            ' These three rows are CheckState values, so each is 0 or 1 for a two-state box.
            Parameter_array_GC1200_R6(215, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_GC1200_R6(216, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            Parameter_array_GC1200_R6(217, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)

            Parameter_array_GC1200_R6(218, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' In each voltage and frequency pair, the warning threshold is scaled by the shutdown
            ' row's factor. Row 221 uses row 219's, 225 uses 223's, 229 uses 227's and 233 uses
            ' 231's.
            Parameter_array_GC1200_R6(219, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC1200_R6(219, 5))
            Parameter_array_GC1200_R6(220, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            Parameter_array_GC1200_R6(221, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC1200_R6(219, 5))
            Parameter_array_GC1200_R6(222, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_GC1200_R6(223, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC1200_R6(223, 5))
            Parameter_array_GC1200_R6(224, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_GC1200_R6(225, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC1200_R6(223, 5))
            Parameter_array_GC1200_R6(226, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_GC1200_R6(227, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC1200_R6(227, 5))
            Parameter_array_GC1200_R6(228, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_GC1200_R6(229, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC1200_R6(227, 5))
            Parameter_array_GC1200_R6(230, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_GC1200_R6(231, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC1200_R6(231, 5))
            Parameter_array_GC1200_R6(232, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_GC1200_R6(233, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC1200_R6(231, 5))

            ' Current-transformer and overcurrent settings, rows 234 to 239, mix scaled numbers
            ' with list indices. Rows 235 and 239 are indices, so -1 is possible.
            Parameter_array_GC1200_R6(234, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC1200_R6(234, 5))
            Parameter_array_GC1200_R6(235, 0) = (frmGenerator.cbOCAction.SelectedIndex)
            Parameter_array_GC1200_R6(236, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC1200_R6(236, 5))
            Parameter_array_GC1200_R6(237, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC1200_R6(237, 5))
            Parameter_array_GC1200_R6(238, 0) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_GC1200_R6(238, 5))
            Parameter_array_GC1200_R6(239, 0) = frmGenerator.cbCTLocation.SelectedIndex
            ' The generator rating and overload rows, 240 to 248, follow the same pattern. Action
            ' rows 241 and 244 are indices, and thresholds and delays use their own factors.
            Parameter_array_GC1200_R6(240, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC1200_R6(240, 5))
            Parameter_array_GC1200_R6(241, 0) = (frmGenerator.cbOLAction.SelectedIndex)
            Parameter_array_GC1200_R6(242, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1200_R6(242, 5))
            Parameter_array_GC1200_R6(243, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC1200_R6(243, 5))
            Parameter_array_GC1200_R6(244, 0) = (frmGenerator.cbLoadUnbalAction1.SelectedIndex)
            Parameter_array_GC1200_R6(245, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1200_R6(245, 5))
            Parameter_array_GC1200_R6(246, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1200_R6(246, 5))
            Parameter_array_GC1200_R6(247, 0) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            Parameter_array_GC1200_R6(248, 0) = Convert.ToUInt16((frmGenerator.udExtOLTripThresh.Value) * Parameter_array_GC1200_R6(248, 5))

            '************************************************************************************************
            '  Mains Page 3rd configuration range 249 to 274
            '************************************************************************************************
            Parameter_array_GC1200_R6(249, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)  ' enable Mains monitoring
            ' The mains block starts at row 249. Rows 249 to 254 are flags and list indices that
            ' need no scaling.
            Parameter_array_GC1200_R6(250, 0) = frmMains.cbMainsSys11.SelectedIndex
            Parameter_array_GC1200_R6(251, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState) 'Mains phase rotation Detection
            Parameter_array_GC1200_R6(252, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            Parameter_array_GC1200_R6(253, 0) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState) 'Mains Partial Healthy Detection
            Parameter_array_GC1200_R6(254, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)   ' Mains Unvoltage Enaable

            ' Each mains trip value is scaled by the factor of its return row, and each return
            ' value by the factor of its trip row. The pairs are 255/256, 258/259, 261/262 and
            ' 264/265.
            Parameter_array_GC1200_R6(255, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC1200_R6(256, 5))
            Parameter_array_GC1200_R6(256, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC1200_R6(255, 5))
            Parameter_array_GC1200_R6(257, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_GC1200_R6(258, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC1200_R6(259, 5))
            Parameter_array_GC1200_R6(259, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC1200_R6(258, 5))
            Parameter_array_GC1200_R6(260, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_GC1200_R6(261, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC1200_R6(262, 5))
            Parameter_array_GC1200_R6(262, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC1200_R6(261, 5))
            Parameter_array_GC1200_R6(263, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_GC1200_R6(264, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC1200_R6(265, 5))
            Parameter_array_GC1200_R6(265, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC1200_R6(264, 5))

            '*********************************************************
            ' second configurtion range for engine 1 266 to 304
            '*********************************************************

            Parameter_array_GC1200_R6(266, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC1200_R6(266, 5))
            ' Engine rows 266 to 297 alternate enable flags, list indices for the actions, and
            ' values scaled by their own row's factor.
            Parameter_array_GC1200_R6(267, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_GC1200_R6(268, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC1200_R6(268, 5))
            Parameter_array_GC1200_R6(269, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_GC1200_R6(270, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_GC1200_R6(271, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_GC1200_R6(272, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC1200_R6(272, 5))
            Parameter_array_GC1200_R6(273, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC1200_R6(273, 5))
            Parameter_array_GC1200_R6(274, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC1200_R6(274, 5))
            Parameter_array_GC1200_R6(275, 0) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_GC1200_R6(276, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC1200_R6(276, 5))
            ' Row 277 stores the engine-speed source as a list index. The tooth count and
            ' frequency values that follow are scaled.
            Parameter_array_GC1200_R6(277, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            Parameter_array_GC1200_R6(278, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC1200_R6(278, 5))
            Parameter_array_GC1200_R6(279, 0) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_GC1200_R6(279, 5))
            Parameter_array_GC1200_R6(280, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_GC1200_R6(281, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC1200_R6(281, 5))
            Parameter_array_GC1200_R6(282, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC1200_R6(282, 5))
            Parameter_array_GC1200_R6(283, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC1200_R6(283, 5))
            Parameter_array_GC1200_R6(284, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC1200_R6(284, 5))
            Parameter_array_GC1200_R6(285, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1200_R6(285, 5))
            ' The battery and charge-alternator action rows 286, 289 and 292 are list indices.
            ' Each is followed by a threshold and a delay.
            Parameter_array_GC1200_R6(286, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_GC1200_R6(287, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC1200_R6(287, 5))
            Parameter_array_GC1200_R6(288, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC1200_R6(288, 5))
            Parameter_array_GC1200_R6(289, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_GC1200_R6(290, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC1200_R6(290, 5))
            Parameter_array_GC1200_R6(291, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC1200_R6(291, 5))
            Parameter_array_GC1200_R6(292, 0) = frmEngine.cbCAAction.SelectedIndex
            Parameter_array_GC1200_R6(293, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC1200_R6(293, 5))
            Parameter_array_GC1200_R6(294, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC1200_R6(294, 5))
            Parameter_array_GC1200_R6(295, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC1200_R6(295, 5))
            Parameter_array_GC1200_R6(296, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_GC1200_R6(297, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC1200_R6(297, 5))

            ' Row 298 holds the maintenance action index, and row 299 the scaled hours value.
            Parameter_array_GC1200_R6(298, 0) = (frmMaintenance.cbMnanceAction.SelectedIndex)
            Parameter_array_GC1200_R6(299, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1200_R6(299, 5))
            ' The due date is split into day, month and year, each multiplied by its own factor.
            ' With a factor of 1, day 31 stores 31.
            Parameter_array_GC1200_R6(300, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1200_R6(300, 5))
            Parameter_array_GC1200_R6(301, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1200_R6(301, 5))
            ' A four-digit year fits in UInt16 only while year times factor stays at or below
            ' 65535. A factor of 100 would overflow and return False.
            Parameter_array_GC1200_R6(302, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1200_R6(302, 5))
            ' The governor rows 303 to 330 follow. Rows 303, 305 and 312 are list indices, and
            ' every other row is scaled by its own factor.
            Parameter_array_GC1200_R6(303, 0) = frmGovernor.cbGovActApp.SelectedIndex
            Parameter_array_GC1200_R6(304, 0) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC1200_R6(304, 5))
            Parameter_array_GC1200_R6(305, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_GC1200_R6(306, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1200_R6(306, 5))
            Parameter_array_GC1200_R6(307, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1200_R6(307, 5))
            Parameter_array_GC1200_R6(308, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1200_R6(308, 5))
            Parameter_array_GC1200_R6(309, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1200_R6(309, 5))
            Parameter_array_GC1200_R6(310, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC1200_R6(310, 5))
            Parameter_array_GC1200_R6(311, 0) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1200_R6(311, 5))
            Parameter_array_GC1200_R6(312, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            Parameter_array_GC1200_R6(313, 0) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC1200_R6(313, 5))
            Parameter_array_GC1200_R6(314, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1200_R6(314, 5))
            ' The PID gains, dither, trigger and load factors are stored as scaled integers. A
            ' fractional gain keeps its precision only if the row's factor is large enough: 0.05
            ' times 10 rounds to 0.
            Parameter_array_GC1200_R6(315, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1200_R6(315, 5))
            Parameter_array_GC1200_R6(316, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1200_R6(316, 5))
            Parameter_array_GC1200_R6(317, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1200_R6(317, 5))
            Parameter_array_GC1200_R6(318, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC1200_R6(318, 5))
            Parameter_array_GC1200_R6(319, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1200_R6(319, 5))
            Parameter_array_GC1200_R6(320, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1200_R6(320, 5))
            Parameter_array_GC1200_R6(321, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1200_R6(321, 5))
            Parameter_array_GC1200_R6(322, 0) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC1200_R6(322, 5))
            Parameter_array_GC1200_R6(323, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC1200_R6(323, 5))
            Parameter_array_GC1200_R6(324, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC1200_R6(324, 5))
            Parameter_array_GC1200_R6(325, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC1200_R6(325, 5))
            Parameter_array_GC1200_R6(326, 0) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC1200_R6(326, 5))
            Parameter_array_GC1200_R6(327, 0) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC1200_R6(327, 5))
            Parameter_array_GC1200_R6(328, 0) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC1200_R6(328, 5))
            Parameter_array_GC1200_R6(329, 0) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC1200_R6(329, 5))
            Parameter_array_GC1200_R6(330, 0) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC1200_R6(330, 5))

            '******************************''
            For cnt16 = 0 To 11
                ' Every name slot is first reset to the same blank string. This makes the Remove
                ' and Insert below work from a known length each time.
                Aux_Inputs_Strings32(cnt16) = "                                "
            Next

            ' The Integer assignment takes half the blank's length, and the next line subtracts it
            ' from 16. For a 32-character blank this gives 16 - 16 = 0, so each name starts at the
            ' first character.
            startColumn = Aux_Inputs_Strings32(0).ToString.Length / 2
            startColumn = 16 - startColumn
            ' Remove drops as many blanks as the name is long, and Insert puts the name in their
            ' place, so the slot keeps its original length. A name longer than the blank makes
            ' Remove throw, and the function returns False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(startColumn, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(startColumn, DigitalInputs.tbDIAName.Text)

            startColumn = Aux_Inputs_Strings32(1).ToString.Length / 2
            startColumn = 16 - startColumn
            ' Slot 1 takes input B's name by the same Remove and Insert steps.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(startColumn, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(startColumn, DigitalInputs.tbDIBName.Text)

            startColumn = Aux_Inputs_Strings32(2).ToString.Length / 2
            startColumn = 16 - startColumn
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(startColumn, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(startColumn, DigitalInputs.tbDICName.Text)

            startColumn = Aux_Inputs_Strings32(3).ToString.Length / 2
            startColumn = 16 - startColumn
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(startColumn, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(startColumn, DigitalInputs.tbDIDName.Text)

            startColumn = Aux_Inputs_Strings32(4).ToString.Length / 2
            startColumn = 16 - startColumn
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(startColumn, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(startColumn, DigitalInputs.tbDIEName.Text)

            startColumn = Aux_Inputs_Strings32(5).ToString.Length / 2
            startColumn = 16 - startColumn
            ' Slots 5 to 8 take their names from the sensor page. Slot 5 uses
            ' InputSensorCalib.tbDIFName.
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(startColumn, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(startColumn, InputSensorCalib.tbDIFName.Text)

            startColumn = Aux_Inputs_Strings32(6).ToString.Length / 2
            startColumn = 16 - startColumn

            ' Slot 6 takes the engine-temperature digital-input name, and slot 7 below takes input
            ' H's.
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(startColumn, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(startColumn, InputSensorCalib.tbEngTempDIName.Text)

            startColumn = Aux_Inputs_Strings32(7).ToString.Length / 2
            startColumn = 16 - startColumn
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(startColumn, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(startColumn, InputSensorCalib.tbDIHName.Text)

            startColumn = Aux_Inputs_Strings32(8).ToString.Length / 2
            startColumn = 16 - startColumn
            ' Slot 8 holds the S4 digital-input name.
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(startColumn, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(startColumn, InputSensorCalib.tbS4DigitalInputName.Text)

            startColumn = Aux_Inputs_Strings32(9).ToString.Length / 2
            startColumn = 16 - startColumn
            ' Slot 9 holds the profile id text. Slots 10 and 11 were blanked above and stay blank.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(startColumn, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(startColumn, frmModule.tbProfileId.Text)

        Catch Ex As Exception
            ' Every exception type in the block ends here. This includes parse errors, Nothing
            ' selections, UInt16 or Int16 overflow and name-length errors. No detail is kept, so
            ' the caller sees only False.
            FinaliseConfiguration_GC1200_R6 = False
            Exit Function
        End Try

        ' This is reached only when the Try block ran to its end.
        FinaliseConfiguration_GC1200_R6 = True


    End Function

End Module
