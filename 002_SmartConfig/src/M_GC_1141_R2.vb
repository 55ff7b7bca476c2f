' Collects every setting entered on the configuration forms into one shared two-dimensional
' Integer array, keeping one row per parameter. The form values go into column 1, and most numeric
' values are first multiplied by a per-row scale factor read from column 5 of the same array.
' Column 1 is then copied into column 0, and nine fixed-width name strings are built from the
' input-name and profile text boxes. The array and the name strings live at module or project
' level, so the forms must be loaded and the array allocated before the finalising function is
' called. Any conversion or lookup failure ends the whole pass with a False result.
Partial Module M_GC_1141_R2
    ''' <summary>
    ''' The parameter array this module's functions use. It holds no rows: nothing reaches this model.
    ''' </summary>
    Friend Parameter_array_1_92(,) As Integer

    ''' <summary>
    ''' Reads the module, digital-input, sensor, output, timer, generator, mains, engine and
    ''' maintenance forms in a fixed order and returns True only if every step succeeds. The array
    ''' has no bounds in its declaration, so it must already be allocated, with at least 295 rows
    ''' and at least 6 columns. Otherwise the first assignment throws and the function returns
    ''' False. Column 5 must already hold the scale factors, because a zero there makes the stored
    ''' value zero.
    ''' </summary>
    Public Function FinaliseConfiguration_1_92() As Boolean
        Try
            ' i2 drives the ten-point calibration loop; ui, a UShort, drives the column copy and
            ' the name-string loops.
            Dim i2 As Integer
            Dim ui As UShort

            ' iTmp and iTmp1 hold the first schedule's start time and duration; iTmp is later
            ' reused as the insert position for each name string.
            Dim iTmp As Integer = 0
            Dim iTmp1 As Integer = 0

            Dim iTmp2 As Integer = 0
            Dim iTmp3 As Integer = 0

            ' Row 0 is always set to 1, whatever the forms show.
            Parameter_array_1_92(0, 1) = 1                                                                              ''Parameter No, not modified here
            ' A combo box with no selection has a Nothing SelectedItem, so ToString throws and the
            ' function returns False. The same holds for every GetIntegerFromString call below.
            ' The second argument differs by kind of list, and each use of a given kind passes the
            ' same number.
            Parameter_array_1_92(1, 1) = GetIntegerFromString(frmModule.cbPowerOnMode.SelectedItem.ToString, 193)
            ' A CheckState stored as Integer gives Unchecked 0, Checked 1 and Indeterminate 2.
            Parameter_array_1_92(2, 1) = frmModule.chPowerOnLampTest.CheckState
            Parameter_array_1_92(3, 1) = frmModule.chDeepSleepEn.CheckState
            Parameter_array_1_92(4, 1) = frmModule.chHistogramEn.CheckState

            Parameter_array_1_92(5, 1) = frmModule.chAutoClearWarningEnable.CheckState
            ' CShort rounds the Decimal up-down value to the nearest whole number, halves to even,
            ' and throws OverflowException outside -32768..32767.
            Parameter_array_1_92(6, 1) = CShort(frmModule.udContrast.Value)
            Parameter_array_1_92(7, 1) = frmModule.chPowerSaveMode.CheckState
            Parameter_array_1_92(8, 1) = GetIntegerFromString(frmModule.cbCommMode.SelectedItem.ToString, 182)
            ' Val reads the leading number from the text and gives 0 when there is none, so "12x"
            ' stores 12. The Double result is rounded into the Integer cell.
            Parameter_array_1_92(9, 1) = Val(frmModule.udMBSlave.Text)
            Parameter_array_1_92(10, 1) = GetIntegerFromString(frmModule.cbMBBaudrate.SelectedItem.ToString, 184)
            Parameter_array_1_92(11, 1) = GetIntegerFromString(frmModule.cbParityBit.SelectedItem.ToString, 198)
            Parameter_array_1_92(12, 1) = frmModule.cbSchedEnable1.CheckState
            Parameter_array_1_92(13, 1) = GetIntegerFromString(frmModule.cbShedOccur1.SelectedItem.ToString, 200)

            ' The day field depends on the occurrence choice just stored: code 1 takes a weekday
            ' from a list, and any other code takes a month day from the up-down.
            If Parameter_array_1_92(13, 1) = 1 Then '' Weekly
                Parameter_array_1_92(14, 1) = GetIntegerFromString(frmModule.cbSchedulerWeekDay1.SelectedItem.ToString, 199)
            Else
                Parameter_array_1_92(14, 1) = CUShort(frmModule.udSchedulerMonthDay1.Value)
            End If
            ' The start time is packed as hours*100+minutes, so 14:35 becomes 1435; the largest
            ' value, 2359, fits a UShort.
            iTmp = ((frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + frmModule.dtpSchedulerStartTime1.Value.Minute)
            ' The duration is packed the same way: 2 hours 30 minutes gives 2*100+30 = 230. A
            ' minute value above 59 would spill into the hundreds and read as extra hours.
            iTmp1 = CInt((frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value)
            Parameter_array_1_92(15, 1) = CUShort(iTmp)
            Parameter_array_1_92(16, 1) = CUShort(iTmp1)

            Parameter_array_1_92(17, 1) = CInt(frmModule.chSchdLoadEn1.CheckState)
            ' The second schedule repeats rows 12-17 in rows 18-23, with the same weekday or
            ' month-day choice and the same time packing.
            Parameter_array_1_92(18, 1) = CInt(frmModule.cbSchedEnable2.CheckState)
            Parameter_array_1_92(19, 1) = GetIntegerFromString(frmModule.cbShedOccur2.SelectedItem.ToString, 200)

            If Parameter_array_1_92(19, 1) = 1 Then '' Weekly
                Parameter_array_1_92(20, 1) = GetIntegerFromString(frmModule.cbSchedulerWeekDay2.SelectedItem.ToString, 199)
            Else
                Parameter_array_1_92(20, 1) = CUShort(frmModule.udSchedulerMonthDay2.Value)
            End If
            iTmp2 = ((frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute)
            iTmp3 = CInt((frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value)
            Parameter_array_1_92(21, 1) = CUShort(iTmp2)
            Parameter_array_1_92(22, 1) = CUShort(iTmp3)

            Parameter_array_1_92(23, 1) = frmModule.chSchdLoadEn2.CheckState
            Parameter_array_1_92(24, 1) = frmModule.cbCyclicDGMode.CheckState
            ' The up-down value times the row's column-5 factor becomes the stored number; with a
            ' factor of 10, 1.5 is stored as 15. CShort throws if the product leaves the Int16
            ' range.
            Parameter_array_1_92(25, 1) = CShort(frmModule.udCyclicDGModeOff.Value * Parameter_array_1_92(25, 5))
            Parameter_array_1_92(26, 1) = CShort((frmModule.udCyclicDGModeOn.Value * Parameter_array_1_92(26, 5)))
            ' Five digital inputs, A to E, each fill five consecutive rows from 27 to 51: source,
            ' polarity, action, activation and a scaled delay.
            Parameter_array_1_92(27, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 7)
            Parameter_array_1_92(28, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_92(29, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 157)
            Parameter_array_1_92(30, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 55)
            ' CUShort throws OverflowException for a negative product or one above 65535, and that
            ' ends the whole pass with False.
            Parameter_array_1_92(31, 1) = CUShort(DigitalInputs.udDIADelay.Value * Parameter_array_1_92(31, 5))
            Parameter_array_1_92(32, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 7)
            Parameter_array_1_92(33, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_92(34, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 157)
            Parameter_array_1_92(35, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 55)
            Parameter_array_1_92(36, 1) = CUShort(DigitalInputs.udDIBDelay.Value * Parameter_array_1_92(36, 5))
            Parameter_array_1_92(37, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 7)
            Parameter_array_1_92(38, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_92(39, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 157)
            Parameter_array_1_92(40, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 55)
            Parameter_array_1_92(41, 1) = CUShort(DigitalInputs.udDICDelay.Value * Parameter_array_1_92(41, 5))
            Parameter_array_1_92(42, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 7)
            Parameter_array_1_92(43, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_92(44, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 157)
            Parameter_array_1_92(45, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 55)
            Parameter_array_1_92(46, 1) = CUShort(DigitalInputs.udDIDDelay.Value * Parameter_array_1_92(46, 5))
            Parameter_array_1_92(47, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 7)
            Parameter_array_1_92(48, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_92(49, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 157)
            Parameter_array_1_92(50, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 55)
            Parameter_array_1_92(51, 1) = CUShort(DigitalInputs.udDIEDelay.Value * Parameter_array_1_92(51, 5))
            ' The three analog source selections go to rows 52, 83 and 117, which are not
            ' consecutive; each row sits at the head of its own sensor block.
            Parameter_array_1_92(52, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogHwtSource.SelectedItem.ToString, 70)
            Parameter_array_1_92(83, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogFLSSource.SelectedItem.ToString, 71)
            Parameter_array_1_92(117, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString, 72)
            ' The engine temperature, H and LOP resistive digital-input blocks use the same
            ' five-row layout as inputs A to E, at rows 53-57, 84-88 and 118-122.
            Parameter_array_1_92(53, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 7)
            Parameter_array_1_92(54, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_92(55, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIAction.SelectedItem.ToString, 157)
            Parameter_array_1_92(56, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIActivation.SelectedItem.ToString, 55)
            Parameter_array_1_92(57, 1) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_1_92(57, 5))
            Parameter_array_1_92(84, 1) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 7)
            Parameter_array_1_92(85, 1) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_92(86, 1) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, 157)
            Parameter_array_1_92(87, 1) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, 55)
            Parameter_array_1_92(88, 1) = CUShort(InputSensorCalib.udDIHDelay.Value * Parameter_array_1_92(88, 5))
            Parameter_array_1_92(118, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 7)
            Parameter_array_1_92(119, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_92(120, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIAction.SelectedItem.ToString, 157)
            Parameter_array_1_92(121, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem.ToString, 55)
            Parameter_array_1_92(122, 1) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_1_92(122, 5))
            ' Rows 58-62 hold the engine temperature shutdown and warning enables with their
            ' scaled thresholds, then the circuit-fault alarm flag.
            Parameter_array_1_92(58, 1) = CInt(InputSensorCalib.chEngineTempShutdownEnable.CheckState)                                      'Engine Temp
            Parameter_array_1_92(59, 1) = CUShort(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_1_92(59, 5))
            Parameter_array_1_92(60, 1) = CInt(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            Parameter_array_1_92(61, 1) = CUShort(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_1_92(61, 5))
            Parameter_array_1_92(62, 1) = CInt(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)
            ' Rows 89-96 hold the fuel-level shutdown, warning and theft settings, the
            ' open-circuit alarm flag and the reference selection.
            Parameter_array_1_92(89, 1) = CInt(InputSensorCalib.chFlsShutdownEnable.CheckState)
            Parameter_array_1_92(90, 1) = CUShort(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_1_92(90, 5))           'FLS. Fuel Level Sensor
            Parameter_array_1_92(91, 1) = CInt(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_1_92(92, 1) = CUShort(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_1_92(92, 5))
            Parameter_array_1_92(93, 1) = CInt(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_1_92(94, 1) = CUShort(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_1_92(94, 5))
            Parameter_array_1_92(95, 1) = CInt(InputSensorCalib.chFuelCktOpenAlarm.CheckState)
            Parameter_array_1_92(96, 1) = GetIntegerFromString(InputSensorCalib.cbFlsReference.SelectedItem.ToString, 204)

            ' Rows 123-127 hold the LOP shutdown and warning enables, their scaled thresholds and
            ' the alarm flag.
            Parameter_array_1_92(123, 1) = CInt(InputSensorCalib.chLOPShutDownEnable.CheckState)                                    'LOP
            Parameter_array_1_92(124, 1) = CUShort(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_1_92(124, 5))
            Parameter_array_1_92(125, 1) = CInt(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_1_92(126, 1) = CUShort(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_1_92(126, 5))
            Parameter_array_1_92(127, 1) = CInt(InputSensorCalib.chOilAlarm.CheckState)

            ' Each pass writes one x,y point into three ten-point tables. At i2 = 9 the LOP pair
            ' lands on rows 146/147, the temperature pair on 81/82 and the fuel pair on 115/116.
            ' So the tables fill 128-147, 63-82 and 97-116 in turn.
            For i2 = 0 To 9
                ' Integer.Parse throws FormatException on empty or non-integer text, which returns
                ' False before later rows are written. Every y value is scaled by the factor of
                ' its table's first y row (129, 64 or 98), not by its own row.
                Parameter_array_1_92(128 + (2 * i2), 1) = CUShort(Integer.Parse(InputSensorCalib.tbLOPx(i2).Text))
                Parameter_array_1_92(129 + (2 * i2), 1) = CUShort(Double.Parse(InputSensorCalib.tbLOPy(i2).Text) * Parameter_array_1_92(129, 5))
                Parameter_array_1_92(63 + (2 * i2), 1) = CUShort(Integer.Parse(InputSensorCalib.tbETx(i2).Text))
                ' Only the temperature y values go through CShort, so they may be negative. The
                ' LOP and fuel y values use CUShort and throw on a negative result.
                Parameter_array_1_92(64 + (2 * i2), 1) = CShort(Double.Parse(InputSensorCalib.tbETy(i2).Text) * Parameter_array_1_92(64, 5))
                Parameter_array_1_92(97 + (2 * i2), 1) = CUShort(Integer.Parse(InputSensorCalib.tbFLSx(i2).Text))
                Parameter_array_1_92(98 + (2 * i2), 1) = CUShort(Double.Parse(InputSensorCalib.tbFLSy(i2).Text) * Parameter_array_1_92(98, 5))
            Next

            ' Six outputs, A to F, take alternating source and polarity rows from 148 to 159.
            Parameter_array_1_92(148, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 93)
            Parameter_array_1_92(149, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_1_92(150, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 93)
            Parameter_array_1_92(151, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_1_92(152, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 93)
            Parameter_array_1_92(153, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_1_92(154, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 93)
            Parameter_array_1_92(155, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_1_92(156, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 93)
            Parameter_array_1_92(157, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_1_92(158, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 93)
            Parameter_array_1_92(159, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            ' Rows 160-176 hold the seventeen timers, each the up-down value times its own row
            ' factor.
            Parameter_array_1_92(160, 1) = CUShort(frmTimers.udCrankTime.Value * Parameter_array_1_92(160, 5))                        'Timers section
            Parameter_array_1_92(161, 1) = CUShort(frmTimers.udCrankRest.Value * Parameter_array_1_92(161, 5))
            Parameter_array_1_92(162, 1) = CUShort(frmTimers.udManStartDelay.Value * Parameter_array_1_92(162, 5))
            Parameter_array_1_92(163, 1) = CUShort(frmTimers.udAutoStartDelay.Value * Parameter_array_1_92(163, 5))
            Parameter_array_1_92(164, 1) = CUShort(frmTimers.udMonOn.Value * Parameter_array_1_92(164, 5))
            Parameter_array_1_92(165, 1) = CUShort(frmTimers.udMainsTrans.Value * Parameter_array_1_92(165, 5))
            Parameter_array_1_92(166, 1) = CUShort(frmTimers.udGenTrans.Value * Parameter_array_1_92(166, 5))
            Parameter_array_1_92(167, 1) = CUShort(frmTimers.udWarmUpDelay.Value * Parameter_array_1_92(167, 5))
            Parameter_array_1_92(168, 1) = CUShort(frmTimers.udReturnDelay.Value * Parameter_array_1_92(168, 5))
            Parameter_array_1_92(169, 1) = CUShort(frmTimers.udCoolTime.Value * Parameter_array_1_92(169, 5))
            Parameter_array_1_92(170, 1) = CUShort(frmTimers.udFailStop.Value * Parameter_array_1_92(170, 5))
            Parameter_array_1_92(171, 1) = CUShort(frmTimers.udStopSol.Value * Parameter_array_1_92(171, 5))
            Parameter_array_1_92(172, 1) = CUShort(frmTimers.udTransTime.Value * Parameter_array_1_92(172, 5))
            Parameter_array_1_92(173, 1) = CUShort(frmTimers.udPowerSave.Value * Parameter_array_1_92(173, 5))
            Parameter_array_1_92(174, 1) = CUShort(frmTimers.udPageDisplay.Value * Parameter_array_1_92(174, 5))
            Parameter_array_1_92(175, 1) = CUShort(frmTimers.udDeepSleep.Value * Parameter_array_1_92(175, 5))
            Parameter_array_1_92(176, 1) = CUShort(frmTimers.udAudAlarm.Value * Parameter_array_1_92(176, 5))

            ' If both radio buttons are checked, or neither is, neither branch runs and row 177
            ' keeps whatever column 1 held before.
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then    'Generator section
                Parameter_array_1_92(177, 1) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_1_92(177, 1) = 0
            End If

            ' The pole count text is parsed as a UInt16 and mapped to pole pairs minus one. "4"
            ' gives 4/2-1 = 1, and "2" gives 0. Text that is not a number throws.
            Parameter_array_1_92(178, 1) = CInt(Convert.ToUInt16(frmGenerator.cbPoles.SelectedItem.ToString) / 2 - 1)
            Parameter_array_1_92(179, 1) = GetIntegerFromString(frmGenerator.cbACSys.SelectedItem.ToString, 194)
            Parameter_array_1_92(180, 1) = CUShort(frmGenerator.udLoadVolt.Value * Parameter_array_1_92(180, 5))
            Parameter_array_1_92(181, 1) = CUShort(frmGenerator.udLoadFreq.Value * Parameter_array_1_92(181, 5))
            Parameter_array_1_92(182, 1) = CInt(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_1_92(183, 1) = GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, 157)
            Parameter_array_1_92(184, 1) = frmGenerator.cbLMAutoLoadTfr.CheckState
            Parameter_array_1_92(185, 1) = CInt(frmGenerator.chUVShut.CheckState)
            Parameter_array_1_92(186, 1) = CUShort(frmGenerator.udUVShutTh.Value * Parameter_array_1_92(186, 5))
            Parameter_array_1_92(187, 1) = CInt(frmGenerator.chUVWar.CheckState)
            ' Each generator warning threshold (rows 188, 192, 196 and 200) is scaled by the
            ' factor of the shutdown row two above it, not by its own row.
            Parameter_array_1_92(188, 1) = CUShort(frmGenerator.udUVWarTh.Value * Parameter_array_1_92(186, 5))
            Parameter_array_1_92(189, 1) = CInt(frmGenerator.chOVShut.CheckState)
            Parameter_array_1_92(190, 1) = CUShort(frmGenerator.udOVShutTh.Value * Parameter_array_1_92(190, 5))
            Parameter_array_1_92(191, 1) = CInt(frmGenerator.chOVWar.CheckState)
            Parameter_array_1_92(192, 1) = CUShort(frmGenerator.udOVWarTh.Value * Parameter_array_1_92(190, 5))
            Parameter_array_1_92(193, 1) = CInt(frmGenerator.chUFShut.CheckState)
            Parameter_array_1_92(194, 1) = CUShort(frmGenerator.udUFShutTh.Value * Parameter_array_1_92(194, 5))
            Parameter_array_1_92(195, 1) = CInt(frmGenerator.chUFWar.CheckState)
            Parameter_array_1_92(196, 1) = CUShort(frmGenerator.udUFWarTh.Value * Parameter_array_1_92(194, 5))
            Parameter_array_1_92(197, 1) = CInt(frmGenerator.chOFShut.CheckState)
            Parameter_array_1_92(198, 1) = CUShort(frmGenerator.udOFShutTh.Value * Parameter_array_1_92(198, 5))
            Parameter_array_1_92(199, 1) = CInt(frmGenerator.chOFWar.CheckState)
            Parameter_array_1_92(200, 1) = CUShort(frmGenerator.udOFWarTh.Value * Parameter_array_1_92(198, 5))
            ' Rows 201-215 hold the current-transformer, over-current, load, unbalance and
            ' external overload settings, each numeric one scaled by its own row factor.
            Parameter_array_1_92(201, 1) = CUShort(frmGenerator.udCTPri.Value * Parameter_array_1_92(201, 5))
            Parameter_array_1_92(202, 1) = GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, 154)
            Parameter_array_1_92(203, 1) = CUShort(frmGenerator.udOCTh.Value * Parameter_array_1_92(203, 5))
            Parameter_array_1_92(204, 1) = CUShort(frmGenerator.udOCDelay.Value * Parameter_array_1_92(204, 5))
            Parameter_array_1_92(205, 1) = CUShort(frmGenerator.udCTCalibFac.Value * Parameter_array_1_92(205, 5))
            Parameter_array_1_92(206, 1) = GetIntegerFromString(frmGenerator.cbCTLocation.SelectedItem.ToString, 169)
            Parameter_array_1_92(207, 1) = CUShort(frmGenerator.udGenRate.Value * Parameter_array_1_92(207, 5))
            Parameter_array_1_92(208, 1) = GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, 154)
            Parameter_array_1_92(209, 1) = CUShort(frmGenerator.udLoadMonTh.Value * Parameter_array_1_92(209, 5))
            Parameter_array_1_92(210, 1) = CUShort(frmGenerator.udOLDelay.Value * Parameter_array_1_92(210, 5))
            Parameter_array_1_92(211, 1) = GetIntegerFromString(frmGenerator.cbLoadUnbalAction1.SelectedItem.ToString, 157)
            Parameter_array_1_92(212, 1) = CUShort(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_1_92(212, 5))
            Parameter_array_1_92(213, 1) = CUShort(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_1_92(213, 5))
            Parameter_array_1_92(214, 1) = CInt(frmGenerator.chExtOLTripEn.CheckState)
            Parameter_array_1_92(215, 1) = CUShort(frmGenerator.udExtOLTripThresh.Value * Parameter_array_1_92(215, 5))

            ' Rows 216-231 hold the mains monitoring settings. After the enable, system and
            ' phase-rotation rows come four groups of enable, trip and return for under and over
            ' voltage and frequency.
            Parameter_array_1_92(216, 1) = CInt(frmMains.chMainsMonEn.CheckState)                                        'Mains section
            Parameter_array_1_92(217, 1) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 194)
            Parameter_array_1_92(218, 1) = CInt(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_1_92(219, 1) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 157)
            Parameter_array_1_92(220, 1) = CInt(frmMains.chUVEnable.CheckState)
            Parameter_array_1_92(221, 1) = CUShort(frmMains.udUVTrip.Value * Parameter_array_1_92(222, 5))
            Parameter_array_1_92(222, 1) = CUShort(frmMains.udUVReturn.Value * Parameter_array_1_92(221, 5))
            Parameter_array_1_92(223, 1) = CInt(frmMains.chOVEnable.CheckState)
            Parameter_array_1_92(224, 1) = CUShort(frmMains.udOVTrip.Value * Parameter_array_1_92(225, 5))
            Parameter_array_1_92(225, 1) = CUShort(frmMains.udOVReturn.Value * Parameter_array_1_92(224, 5))
            Parameter_array_1_92(226, 1) = CInt(frmMains.chUFEnable.CheckState)
            Parameter_array_1_92(227, 1) = CUShort(frmMains.udUFTrip.Value * Parameter_array_1_92(228, 5))
            Parameter_array_1_92(228, 1) = CUShort(frmMains.udUFReturn.Value * Parameter_array_1_92(227, 5))
            Parameter_array_1_92(229, 1) = CInt(frmMains.chOFEnable.CheckState)
            Parameter_array_1_92(230, 1) = CUShort(frmMains.udOFTrip.Value * Parameter_array_1_92(231, 5))
            Parameter_array_1_92(231, 1) = CUShort(frmMains.udOFReturn.Value * Parameter_array_1_92(230, 5))

            ' Rows 232-262 hold the engine settings: start attempts, oil and speed monitoring,
            ' charging alternator, battery limits and the pre-heat timer and temperature.
            Parameter_array_1_92(232, 1) = CUShort(frmEngine.udStartAttempts.Value * Parameter_array_1_92(232, 5))        'Engine Section
            Parameter_array_1_92(233, 1) = CInt(frmEngine.chDisOil.CheckState)
            Parameter_array_1_92(234, 1) = CUShort(frmEngine.udDisOilTh.Value * Parameter_array_1_92(234, 5))
            Parameter_array_1_92(235, 1) = CInt(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_1_92(236, 1) = CInt(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_1_92(237, 1) = CInt(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_1_92(238, 1) = CUShort(frmEngine.udPresTranTime.Value * Parameter_array_1_92(238, 5))
            Parameter_array_1_92(239, 1) = CUShort(frmEngine.udDisFreq.Value * Parameter_array_1_92(239, 5))
            Parameter_array_1_92(240, 1) = CUShort(frmEngine.udDisSpeed.Value * Parameter_array_1_92(240, 5))
            Parameter_array_1_92(241, 1) = CInt(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_1_92(242, 1) = CUShort(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_1_92(242, 5))
            Parameter_array_1_92(243, 1) = GetIntegerFromString(frmEngine.cbEngineSpeed.SelectedItem.ToString, 175)
            Parameter_array_1_92(244, 1) = CUShort(frmEngine.udTeeth.Value * Parameter_array_1_92(244, 5))
            Parameter_array_1_92(245, 1) = CInt(frmEngine.chUSShut.CheckState)
            Parameter_array_1_92(246, 1) = CUShort(frmEngine.udUSShutTh.Value * Parameter_array_1_92(246, 5))
            Parameter_array_1_92(247, 1) = CUShort(frmEngine.udUSShutDelay.Value * Parameter_array_1_92(247, 5))
            Parameter_array_1_92(248, 1) = CUShort(frmEngine.udOSShutTh.Value * Parameter_array_1_92(248, 5))
            Parameter_array_1_92(249, 1) = CUShort(frmEngine.udOSShutDelay.Value * Parameter_array_1_92(249, 5))
            Parameter_array_1_92(250, 1) = CUShort(frmEngine.udOvrSpdLmit2.Value * Parameter_array_1_92(250, 5))
            Parameter_array_1_92(251, 1) = GetIntegerFromString(frmEngine.cbLowBatAction.SelectedItem.ToString, 157)
            Parameter_array_1_92(252, 1) = CUShort(frmEngine.udLowBatTh.Value * Parameter_array_1_92(252, 5))
            Parameter_array_1_92(253, 1) = CUShort(frmEngine.udLowBatDelay.Value * Parameter_array_1_92(253, 5))
            Parameter_array_1_92(254, 1) = GetIntegerFromString(frmEngine.cbHighBatAction.SelectedItem.ToString, 157)
            Parameter_array_1_92(255, 1) = CUShort(frmEngine.udHighBatTh.Value * Parameter_array_1_92(255, 5))
            Parameter_array_1_92(256, 1) = CUShort(frmEngine.udHighBatDelay.Value * Parameter_array_1_92(256, 5))
            Parameter_array_1_92(257, 1) = GetIntegerFromString(frmEngine.cbCAAction.SelectedItem.ToString, 153)
            Parameter_array_1_92(258, 1) = CUShort(frmEngine.udCAFailTh.Value * Parameter_array_1_92(258, 5))
            Parameter_array_1_92(259, 1) = CUShort(frmEngine.udCADelay.Value * Parameter_array_1_92(259, 5))
            Parameter_array_1_92(260, 1) = CUShort(frmEngine.udPHTime.Value * Parameter_array_1_92(260, 5))
            Parameter_array_1_92(261, 1) = CInt(frmEngine.chPHTempEn.CheckState)
            Parameter_array_1_92(262, 1) = CUShort(frmEngine.udPHTemp.Value * Parameter_array_1_92(262, 5))

            Parameter_array_1_92(263, 1) = GetIntegerFromString(frmMaintenance.cbMnanceAction.SelectedItem.ToString, 155)
            Parameter_array_1_92(264, 1) = CUShort(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_1_92(264, 5))
            ' The service due date is split into day, month and year rows, each multiplied by its
            ' own factor. The year times its factor must stay at or below 65535 or CUShort throws.
            Parameter_array_1_92(265, 1) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_1_92(265, 5))
            Parameter_array_1_92(266, 1) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_1_92(266, 5))
            Parameter_array_1_92(267, 1) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_1_92(267, 5))

            ' Column 0 becomes a copy of column 1 for rows 0 to 294. Rows this function does not
            ' write, such as 268 onward, copy whatever column 1 held before. This copy runs only
            ' if every read above succeeded.
            For ui = 0 To 294                                                                                           ' Copy Parameters array
                Parameter_array_1_92(ui, 0) = Parameter_array_1_92(ui, 1)
            Next

            ' Each of the nine name slots is reset to a fixed run of blank spaces before a name is
            ' laid over it, so Aux_Inputs_Strings needs at least nine elements.
            For ui = 0 To 8                                                                                             'Aux inputs and Profile Id Names
                Aux_Inputs_Strings(ui) = "                    "
            Next

            ' The blank string's length halved and taken from 10 gives the insert position; with
            ' the reset string this is always 0.
            iTmp = CInt((Aux_Inputs_Strings(0).ToString.Length) / 2)
            iTmp = 10 - iTmp
            ' As many spaces as the name has characters are removed and the name is inserted in
            ' their place, so the slot keeps its total length with the name left-aligned. For
            ' "PUMP", 4 spaces are removed and the result is "PUMP" followed by the remaining
            ' spaces. A name longer than the blank string makes Remove throw, which returns False.
            ' An empty name leaves the slot all spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(iTmp, (DigitalInputs.tbDIAName.Text.Length))
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(iTmp, DigitalInputs.tbDIAName.Text)

            ' Slots 1 to 4 take the names of digital inputs B to E by the same remove-then-insert
            ' steps.
            iTmp = CInt((Aux_Inputs_Strings(1).ToString.Length) / 2)
            iTmp = 10 - iTmp
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(iTmp, (DigitalInputs.tbDIBName.Text.Length))
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(iTmp, DigitalInputs.tbDIBName.Text)

            iTmp = CInt((Aux_Inputs_Strings(2).ToString.Length) / 2)
            iTmp = 10 - iTmp
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(iTmp, (DigitalInputs.tbDICName.Text.Length))
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(iTmp, DigitalInputs.tbDICName.Text)

            iTmp = CInt((Aux_Inputs_Strings(3).ToString.Length) / 2)
            iTmp = 10 - iTmp
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(iTmp, (DigitalInputs.tbDIDName.Text.Length))
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(iTmp, DigitalInputs.tbDIDName.Text)

            iTmp = CInt((Aux_Inputs_Strings(4).ToString.Length) / 2)
            iTmp = 10 - iTmp
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(iTmp, (DigitalInputs.tbDIEName.Text.Length))
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(iTmp, DigitalInputs.tbDIEName.Text)

            ' Slots 5 to 7 take their names from the sensor calibration form instead of the
            ' digital-inputs form.
            iTmp = CInt((Aux_Inputs_Strings(5).ToString.Length) / 2)
            iTmp = 10 - iTmp
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(iTmp, (InputSensorCalib.tbDIFName.Text.Length))
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(iTmp, InputSensorCalib.tbDIFName.Text)

            iTmp = CInt((Aux_Inputs_Strings(6).ToString.Length) / 2)
            iTmp = 10 - iTmp
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(iTmp, (InputSensorCalib.tbEngTempDIName.Text.Length))
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(iTmp, InputSensorCalib.tbEngTempDIName.Text)

            iTmp = CInt((Aux_Inputs_Strings(7).ToString.Length) / 2)
            iTmp = 10 - iTmp
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(iTmp, (InputSensorCalib.tbDIHName.Text.Length))
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(iTmp, InputSensorCalib.tbDIHName.Text)

            iTmp = CInt((Aux_Inputs_Strings(8).ToString.Length) / 2)
            iTmp = 10 - iTmp
            ' Slot 8 holds the profile id from the module form, padded the same way.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(iTmp, (frmModule.tbProfileId.Text.Length))
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(iTmp, frmModule.tbProfileId.Text)

            ' True is reached only after every form value, the column copy and all nine name slots
            ' succeed.
            Return True
        Catch ex As Exception
            ' On any exception the rows already written keep their new column-1 values. Column 0
            ' and the name strings may be stale or partly updated, because no rollback is done.
            Return False                                                                                                ' Call back will take care of messaging
        End Try
    End Function

End Module
