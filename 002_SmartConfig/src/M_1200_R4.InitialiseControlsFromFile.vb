Option Strict Off
Option Explicit On
Partial Module M_1200_R4

#Region "Initialise Controls from file Functions Ver 1_24"
    ''' <summary>
    ''' Fills every configuration screen from Parameter_array_1_24. Column 0 holds the stored value
    ''' and column 5 the divisor that turns it into display units. Returns True only when every
    ''' assignment below succeeds. The first exception stops the fill and returns False: controls
    ''' set before it keep their file values, and the rest keep whatever they showed before.
    ''' </summary>
    Public Function InitialiseControlsFromFile_1_24() As Boolean
        ' Loop counter for the ten-point sensor curves further down; it is not used anywhere else
        ' in the function.
        Dim i As Integer
        ' A single Try wraps every assignment, so one bad index, out-of-range value or failed
        ' conversion anywhere ends the whole fill at that point and leaves later screens
        ' unchanged.
        Try
            ' =========================== Module ================================
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_1_24(0, 0)
            ' 0, 1 and 2 map to Unchecked, Checked and Indeterminate; any other value throws.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_1_24(1, 0)
            ' Each remaining check box in this group reads one index directly, so a stored 1 ticks
            ' the box and a stored 0 clears it.
            frmModule.chDeepSleepEn.CheckState = Parameter_array_1_24(2, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_1_24(3, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_1_24(4, 0)
            ' Positional: the stored number is the item's position in the combo's list. A value
            ' below -1 or at or above the item count throws ArgumentOutOfRangeException, and -1
            ' clears the selection.
            frmModule.cbLanguage.SelectedIndex = Parameter_array_1_24(5, 0)
            frmModule.udContrast.Value = Parameter_array_1_24(6, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_1_24(7, 0)
            ' Communication mode, Modbus slave address, baud rate and parity occupy indices 8 to
            ' 11 in that order. Baud rate and parity are list positions, not raw rates or parity
            ' codes.
            frmModule.cbCommMode.SelectedIndex = Parameter_array_1_24(8, 0)
            ' This is set through Text rather than Value, so an out-of-range address is not
            ' rejected at this step.
            frmModule.udMBSlave.Text = Parameter_array_1_24(9, 0).ToString
            ' Because this is a list position, reordering the items in the baud-rate combo changes
            ' which rate a stored number selects.
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_1_24(10, 0)
            frmModule.cbParityBit.SelectedIndex = Parameter_array_1_24(11, 0)

            ' Schedule 1 uses indices 12 to 17 and schedule 2 uses 18 to 23 with the same
            ' six-field layout, so each schedule-2 index is the schedule-1 index plus 6. For
            ' example, start time is 15 and 21.
            frmModule.cbSchedEnable1.CheckState = Parameter_array_1_24(12, 0)
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_1_24(13, 0)

            ' This must come after the SelectedIndex line above, because the occurrence just
            ' loaded decides how parameter 14 is read: as a weekday index or as a day of the
            ' month. Any occurrence text other than "Weekly" takes the month-day branch.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                ' Only one of the two day controls is written. The other keeps whatever it showed
                ' before, so a weekly schedule leaves the month-day up-down at its previous value.
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_1_24(14, 0)
            Else
                ' Here parameter 14 is taken as a number, not a list position, so it must lie
                ' within this up-down's Minimum and Maximum or the load returns False.
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_1_24(14, 0)
            End If

            Dim udSchedStartTimeHr As Integer = 0
            Dim udSchedStartTimeMin As Integer = 0
            Dim dateFormat = New System.Globalization.DateTimeFormatInfo()
            dateFormat.TimeSeparator = ":"
            Dim udTime As Integer
            udTime = Parameter_array_1_24(15, 0)
            ' Start time is packed as hours * 100 + minutes, so 1430 gives 14 hours and 30
            ' minutes. Only the time of day is meaningful; the date part is today.
            udSchedStartTimeHr = udTime \ 100
            ' Mod 100 keeps the last two decimal digits, so 905 gives 9 hours and 5 minutes, and
            ' 2359 gives 23 hours and 59 minutes.
            udSchedStartTimeMin = udTime Mod 100

            ' AddMinutes carries over instead of failing, so a stored 1075 shows as 11:15. Hours
            ' of 24 or more move the picker to a later day.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(udSchedStartTimeHr).AddMinutes(udSchedStartTimeMin)

            ' Parameter 16 is the packed duration for schedule 1. The intermediate variable is
            ' reused for schedule 2 at index 22.
            Dim udDuration As Integer = 0
            udDuration = Parameter_array_1_24(16, 0)
            ' Duration uses the same hours * 100 + minutes packing, so 230 gives 2 hours and 30
            ' minutes. Here each part goes to its own up-down control, so a minute part above that
            ' control's Maximum throws instead of carrying into the hours.
            frmModule.udSchedDurationHrs1.Value = udDuration \ 100
            ' For example, a stored 90 gives 0 hours and 90 minutes. That fails whenever the
            ' minutes control's Maximum is below 90.
            frmModule.udSchedDurationMins1.Value = udDuration Mod 100

            ' Load enable is the last of schedule 1's six fields. Schedule 2's block starts at the
            ' next index, 18.
            frmModule.chSchdLoadEn1.CheckState = Parameter_array_1_24(17, 0)

            frmModule.cbSchedEnable2.CheckState = Parameter_array_1_24(18, 0)
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_1_24(19, 0)

            ' Same dependency as schedule 1: occurrence 19 must be loaded before parameter 20 is
            ' interpreted.
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_1_24(20, 0)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_1_24(20, 0)
            End If

            udSchedStartTimeHr = 0 : udSchedStartTimeMin = 0
            dateFormat = New System.Globalization.DateTimeFormatInfo()
            dateFormat.TimeSeparator = ":"

            ' Same hours * 100 + minutes packing as schedule 1, with the same carry-over for
            ' minutes above 59.
            udTime = Parameter_array_1_24(21, 0)
            udSchedStartTimeHr = udTime \ 100
            udSchedStartTimeMin = udTime Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(udSchedStartTimeHr).AddMinutes(udSchedStartTimeMin)

            ' Schedule 2's duration follows the same packing and the same split into separate hour
            ' and minute controls as schedule 1.
            udDuration = Parameter_array_1_24(22, 0)

            frmModule.udSchedDurationHrs2.Value = udDuration \ 100
            ' For example, 45 gives 0 hours and 45 minutes, while 1000 gives 10 hours and 0
            ' minutes.
            frmModule.udSchedDurationMins2.Value = udDuration Mod 100

            frmModule.chSchdLoadEn2.CheckState = Parameter_array_1_24(23, 0)

            ' Cyclic generator mode uses 24 to 26. The off time is read before the on time, which
            ' matches their index order.
            frmModule.cbCyclicDGMode.CheckState = Parameter_array_1_24(24, 0)
            frmModule.udCyclicDGModeOff.Value = Parameter_array_1_24(25, 0)
            frmModule.udCyclicDGModeOn.Value = Parameter_array_1_24(26, 0)

            ' =========================== DigitalInputs ================================
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_1_24(27, 0), 3)
            ' Each digital input takes five consecutive indices starting at 27: source, polarity,
            ' action, activation and delay. Input n, counting A as 0, starts at 27 + 5n, so D
            ' starts at 42 and E at 47.
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_1_24(28, 0)
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_1_24(29, 0)
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_1_24(30, 0)
            DigitalInputs.udDIADelay.Value = Parameter_array_1_24(31, 0)

            ' The source is chosen by item value through SelectedItem, while polarity, action and
            ' activation below are list positions. Only these three positional fields depend on
            ' the order of items in their combos.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_24(32, 0), 3)
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_1_24(33, 0)
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_1_24(34, 0)
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_1_24(35, 0)
            DigitalInputs.udDIBDelay.Value = Parameter_array_1_24(36, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_1_24(37, 0), 3)
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_1_24(38, 0)
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_1_24(39, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_1_24(40, 0)
            DigitalInputs.udDICDelay.Value = Parameter_array_1_24(41, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_1_24(42, 0), 3)
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_1_24(43, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_1_24(44, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_1_24(45, 0)
            DigitalInputs.udDIDDelay.Value = Parameter_array_1_24(46, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_1_24(47, 0), 3)
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_1_24(48, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_1_24(49, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_1_24(50, 0)
            DigitalInputs.udDIEDelay.Value = Parameter_array_1_24(51, 0)

            ' =========================== ExternalInputSensor ================================
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_1_24(118, 0)
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_1_24(52, 0)
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_1_24(83, 0)

            ' The engine temperature digital input uses the same five-field layout as inputs A to
            ' E, at 53 to 57, directly after the analog source index 52.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_24(53, 0), 3)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_1_24(54, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_1_24(55, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_1_24(56, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_1_24(57, 0)

            ' This input's five fields sit at 84 to 88, between the fuel-level source at 83 and
            ' the fuel-level alarm settings starting at 89.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_1_24(84, 0), 3)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_1_24(85, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_1_24(86, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_1_24(87, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_1_24(88, 0)

            ' The resistive lube-oil-pressure digital input uses 119 to 123, right after its
            ' analog source at 118.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_24(119, 0), 3)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_1_24(120, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_1_24(121, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_1_24(122, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_1_24(123, 0)

            ' The engine temperature alarms use 58 to 62: shutdown enable and threshold, warning
            ' enable and threshold, then the circuit-fault action as a list position.
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_1_24(58, 0)
            ' The stored value is divided by its column 5 divisor, so 950 with divisor 10 shows as
            ' 95. The result must lie within the control's Minimum and Maximum, or the Value
            ' setter throws.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Parameter_array_1_24(59, 0) / Parameter_array_1_24(59, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_1_24(60, 0)
            ' A zero divisor in column 5 makes this conversion fail. The exception ends the fill
            ' and the function returns False.
            InputSensorCalib.udEngineTempWarningThreshold.Value = Parameter_array_1_24(61, 0) / Parameter_array_1_24(61, 5)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_1_24(62, 0)

            ' The fuel-level settings run from 89 to 97. Shutdown and warning thresholds, capacity
            ' and theft threshold are scaled by column 5, while the action and reference fields
            ' are list positions.
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_1_24(89, 0)
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_1_24(90, 0) / Parameter_array_1_24(90, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_1_24(91, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_1_24(92, 0) / Parameter_array_1_24(92, 5)

            ' Capacity and the theft threshold are scaled like the alarm thresholds, so a stored
            ' 2000 with divisor 10 shows as 200.
            InputSensorCalib.udFuelCap.Value = Parameter_array_1_24(93, 0) / Parameter_array_1_24(93, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_1_24(94, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_1_24(95, 0) / Parameter_array_1_24(95, 5)
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_1_24(96, 0)
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_1_24(97, 0)
            ' The lube-oil-pressure alarm settings use 124 to 128, directly after the digital
            ' input block ending at 123, in the same order as the engine temperature alarms.
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_1_24(124, 0)
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_1_24(125, 0) / Parameter_array_1_24(125, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_1_24(126, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_1_24(127, 0) / Parameter_array_1_24(127, 5)
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_1_24(128, 0)

            ' Each curve has 10 points, with x and y interleaved. LOP x is at 129, 131 ... 147 and
            ' y at 130 ... 148. Engine temperature uses 63 ... 82 and fuel level 98 ... 117. x is
            ' shown raw and only y is divided by column 5. The blocks sit directly against other
            ' sensor parameters, so a different point count would overlap indices read elsewhere.
            For i = 0 To 9
                ' Text boxes apply no Minimum or Maximum, so a curve point never throws for being
                ' out of range. Any out-of-range value is only caught later, by whatever reads
                ' these boxes.
                InputSensorCalib.tbLOPx(i).Text = Parameter_array_1_24(129 + 2 * i, 0).ToString
                ' Point i of the LOP curve reads x at 129 + 2i and y at 130 + 2i, so point 3 reads
                ' 135 and 136. A stored y of 255 with divisor 10 shows as 25.5, written with the
                ' current culture's decimal separator.
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array_1_24(130 + 2 * i, 0) / Parameter_array_1_24(130 + 2 * i, 5)).ToString
                InputSensorCalib.tbETx(i).Text = Parameter_array_1_24(63 + 2 * i, 0).ToString
                InputSensorCalib.tbETy(i).Text = (Parameter_array_1_24(64 + 2 * i, 0) / Parameter_array_1_24(64 + 2 * i, 5)).ToString
                InputSensorCalib.tbFLSx(i).Text = Parameter_array_1_24(98 + 2 * i, 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array_1_24(99 + 2 * i, 0) / Parameter_array_1_24(99 + 2 * i, 5)).ToString
            Next i

            ' =========================== Prog Outputs ================================
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_1_24(149, 0), 94)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_24(151, 0), 94)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_1_24(153, 0), 94)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_1_24(155, 0), 94)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_1_24(157, 0), 94)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_1_24(159, 0), 94)

            ' Polarity is a list position, unlike the sources above, which are matched by item
            ' value.
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_1_24(150, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_1_24(152, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_1_24(154, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_1_24(156, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_1_24(158, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_1_24(160, 0)

            ' =========================== Timers ================================
            frmTimers.udCrankTime.Value = Parameter_array_1_24(161, 0) / Parameter_array_1_24(161, 5)
            frmTimers.udCrankRest.Value = Parameter_array_1_24(162, 0) / Parameter_array_1_24(162, 5)
            frmTimers.udManStartDelay.Value = Parameter_array_1_24(163, 0) / Parameter_array_1_24(163, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_1_24(164, 0) / Parameter_array_1_24(164, 5)
            frmTimers.udMonOn.Value = Parameter_array_1_24(165, 0) / Parameter_array_1_24(165, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_1_24(166, 0) / Parameter_array_1_24(166, 5)
            frmTimers.udGenTrans.Value = Parameter_array_1_24(167, 0) / Parameter_array_1_24(167, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_1_24(168, 0) / Parameter_array_1_24(168, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_1_24(169, 0) / Parameter_array_1_24(169, 5)
            frmTimers.udCoolTime.Value = Parameter_array_1_24(170, 0) / Parameter_array_1_24(170, 5)
            ' Stop solenoid reads 172 and fail-to-stop reads 171, out of line order. Keep each
            ' pairing as it is.
            frmTimers.udStopSol.Value = Parameter_array_1_24(172, 0) / Parameter_array_1_24(172, 5)
            frmTimers.udFailStop.Value = Parameter_array_1_24(171, 0) / Parameter_array_1_24(171, 5)
            frmTimers.udTransTime.Value = Parameter_array_1_24(173, 0) / Parameter_array_1_24(173, 5)
            frmTimers.udPowerSave.Value = Parameter_array_1_24(174, 0) / Parameter_array_1_24(174, 5)
            frmTimers.udPageDisplay.Value = Parameter_array_1_24(175, 0) / Parameter_array_1_24(175, 5)
            frmTimers.udDeepSleep.Value = Parameter_array_1_24(176, 0) / Parameter_array_1_24(176, 5)
            frmTimers.udAudAlarm.Value = Parameter_array_1_24(177, 0) / Parameter_array_1_24(177, 5)

            ' =========================== Generator ================================
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_1_24(178, 0))
            ' Both radio buttons are set explicitly to opposite values, so the result does not
            ' depend on how the two buttons uncheck each other automatically.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_1_24(178, 0))

            ' Pole count and AC system are list positions, not the pole number or a system code.
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_1_24(179, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_1_24(180, 0)

            ' Load voltage and load frequency are nominal values scaled by column 5, so a stored
            ' 2300 with divisor 10 shows as 230.
            frmGenerator.udLoadVolt.Value = Parameter_array_1_24(181, 0) / Parameter_array_1_24(181, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_1_24(182, 0) / Parameter_array_1_24(182, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_1_24(183, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_1_24(184, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_1_24(185, 0)

            ' The voltage alarms occupy 186 to 193 and the frequency alarms 194 to 201. Each under
            ' and over group is enable, shutdown threshold, warning enable, warning threshold.
            frmGenerator.chUVShut.CheckState = Parameter_array_1_24(186, 0)
            frmGenerator.udUVShutTh.Value = Parameter_array_1_24(187, 0) / Parameter_array_1_24(187, 5)
            ' Shutdown and warning indices interleave: under-voltage uses 186 to 189 and
            ' over-voltage 190 to 193. The shutdown and warning groups here therefore do not run
            ' in index order.
            frmGenerator.chOVShut.CheckState = Parameter_array_1_24(190, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_1_24(191, 0) / Parameter_array_1_24(191, 5)

            frmGenerator.chUVWar.CheckState = Parameter_array_1_24(188, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_1_24(189, 0) / Parameter_array_1_24(189, 5)
            frmGenerator.chOVWar.CheckState = Parameter_array_1_24(192, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_1_24(193, 0) / Parameter_array_1_24(193, 5)

            ' Frequency repeats the voltage layout eight indices higher: under-frequency uses 194
            ' to 197 and over-frequency 198 to 201. The shutdown-then-warning order here skips
            ' around in the same way.
            frmGenerator.chUFShut.CheckState = Parameter_array_1_24(194, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_1_24(195, 0) / Parameter_array_1_24(195, 5)
            frmGenerator.chOFShut.CheckState = Parameter_array_1_24(198, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_1_24(199, 0) / Parameter_array_1_24(199, 5)

            frmGenerator.chUFWar.CheckState = Parameter_array_1_24(196, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_1_24(197, 0) / Parameter_array_1_24(197, 5)
            frmGenerator.chOFWar.CheckState = Parameter_array_1_24(200, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_1_24(201, 0) / Parameter_array_1_24(201, 5)

            ' The current-transformer and overcurrent settings run from 202 to 208 in index order,
            ' with the action and CT location read as list positions.
            frmGenerator.udCTPri.Value = Parameter_array_1_24(202, 0) / Parameter_array_1_24(202, 5)
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_1_24(203, 0)
            frmGenerator.udOCTh.Value = Parameter_array_1_24(204, 0) / Parameter_array_1_24(204, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_1_24(205, 0) / Parameter_array_1_24(205, 5)
            frmGenerator.udCTCalibFac.Value = Parameter_array_1_24(206, 0) / Parameter_array_1_24(206, 5)
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_1_24(207, 0)
            frmGenerator.udGenRate.Value = Parameter_array_1_24(208, 0) / Parameter_array_1_24(208, 5)

            ' The overload settings are an action as a list position, then a threshold and a
            ' delay, both scaled.
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_1_24(209, 0)
            frmGenerator.udLoadMonTh.Value = Parameter_array_1_24(210, 0) / Parameter_array_1_24(210, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_1_24(211, 0) / Parameter_array_1_24(211, 5)

            'Unbalanced Load 1
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_1_24(212, 0)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_1_24(213, 0) / Parameter_array_1_24(213, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_1_24(214, 0) / Parameter_array_1_24(214, 5)

            ' The external overload trip enable and threshold at 215 and 216 are the last
            ' generator indices. The mains block starts at 217.
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_1_24(215, 0)
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_1_24(216, 0) / Parameter_array_1_24(216, 5)

            ' =========================== Mains ================================
            frmMains.chMainsMonEn.CheckState = Parameter_array_1_24(217, 0)
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_1_24(218, 0)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_1_24(219, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_1_24(220, 0)

            frmMains.chUVEnable.CheckState = Parameter_array_1_24(221, 0)
            frmMains.udUVTrip.Value = Parameter_array_1_24(222, 0) / Parameter_array_1_24(222, 5)
            frmMains.udUVReturn.Value = Parameter_array_1_24(223, 0) / Parameter_array_1_24(223, 5)
            frmMains.chOVEnable.CheckState = Parameter_array_1_24(224, 0)
            frmMains.udOVTrip.Value = Parameter_array_1_24(225, 0) / Parameter_array_1_24(225, 5)
            frmMains.udOVReturn.Value = Parameter_array_1_24(226, 0) / Parameter_array_1_24(226, 5)

            frmMains.chUFEnable.CheckState = Parameter_array_1_24(227, 0)
            frmMains.udUFTrip.Value = Parameter_array_1_24(228, 0) / Parameter_array_1_24(228, 5)
            frmMains.udUFReturn.Value = Parameter_array_1_24(229, 0) / Parameter_array_1_24(229, 5)
            frmMains.chOFEnable.CheckState = Parameter_array_1_24(230, 0)
            frmMains.udOFTrip.Value = Parameter_array_1_24(231, 0) / Parameter_array_1_24(231, 5)
            frmMains.udOFReturn.Value = Parameter_array_1_24(232, 0) / Parameter_array_1_24(232, 5)

            ' =========================== Engine ================================
            frmEngine.udStartAttempts.Value = Parameter_array_1_24(233, 0) / Parameter_array_1_24(233, 5)

            ' The oil and start-monitoring fields use 234 to 239. Only the disconnect threshold
            ' and the transfer time are scaled, and the three check boxes read 234, 236 to 238
            ' directly.
            frmEngine.chDisOil.CheckState = Parameter_array_1_24(234, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_1_24(235, 0) / Parameter_array_1_24(235, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_1_24(236, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_1_24(237, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_1_24(238, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_1_24(239, 0) / Parameter_array_1_24(239, 5)

            ' The crank disconnect frequency and speed are both scaled by their own divisors, at
            ' 240 and 241.
            frmEngine.udDisFreq.Value = Parameter_array_1_24(240, 0) / Parameter_array_1_24(240, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_1_24(241, 0) / Parameter_array_1_24(241, 5)

            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_1_24(242, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_1_24(243, 0) / Parameter_array_1_24(243, 5)
            ' The speed source is a list position. The tooth count at 245 is scaled like the other
            ' numeric fields.
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_1_24(244, 0)
            frmEngine.udTeeth.Value = Parameter_array_1_24(245, 0) / Parameter_array_1_24(245, 5)

            ' Under-speed has an enable at 246 followed by a threshold and a delay. The over-speed
            ' values at 249 to 251 come straight after and have no enable index.
            frmEngine.chUSShut.CheckState = Parameter_array_1_24(246, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_1_24(247, 0) / Parameter_array_1_24(247, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_1_24(248, 0) / Parameter_array_1_24(248, 5)

            frmEngine.udOSShutTh.Value = Parameter_array_1_24(249, 0) / Parameter_array_1_24(249, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_1_24(250, 0) / Parameter_array_1_24(250, 5)
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_1_24(251, 0) / Parameter_array_1_24(251, 5)

            ' Low battery, high battery and charging-alternator failure are three action,
            ' threshold, delay triplets starting at 252, 255 and 258, each three indices apart.
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_1_24(252, 0)
            frmEngine.udLowBatTh.Value = Parameter_array_1_24(253, 0) / Parameter_array_1_24(253, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_1_24(254, 0) / Parameter_array_1_24(254, 5)

            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_1_24(255, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_1_24(256, 0) / Parameter_array_1_24(256, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_1_24(257, 0) / Parameter_array_1_24(257, 5)

            frmEngine.cbCAAction.SelectedIndex = Parameter_array_1_24(258, 0)
            frmEngine.udCAFailTh.Value = Parameter_array_1_24(259, 0) / Parameter_array_1_24(259, 5)
            frmEngine.udCADelay.Value = Parameter_array_1_24(260, 0) / Parameter_array_1_24(260, 5)

            ' Pre-heat time and temperature are used raw, without the column 5 divisor. The same
            ' applies to contrast, the digital-input delays, the cyclic on and off times, crank
            ' boost and droop.
            frmEngine.udPHTime.Value = Parameter_array_1_24(261, 0)
            ' Pre-heat uses 261 to 263: a raw time, an enable, then a raw temperature.
            frmEngine.chPHTempEn.CheckState = Parameter_array_1_24(262, 0)
            frmEngine.udPHTemp.Value = Parameter_array_1_24(263, 0)

            ' =========================== Maintenance ================================
            Dim myDateFormatInfo = New System.Globalization.DateTimeFormatInfo()
            ' The pattern is set on a separate DateTimeFormatInfo, so the date is read day-first
            ' whatever the machine's regional settings are.
            myDateFormatInfo.ShortDatePattern = "dd/MM/yyyy"
            myDateFormatInfo.DateSeparator = "/"
            ' Day, month and year are stored separately in 266, 267 and 268 and joined in that
            ' order. The dd/MM/yyyy pattern above makes the parser read them as day first, so 5, 3
            ' and a four-digit year give 5 March. A day that does not exist in that month throws
            ' FormatException, and the whole load returns False.
            Dim maintenanceDate As String = CType(Parameter_array_1_24(266, 0), String) & "/" & CType(Parameter_array_1_24(267, 0), String) & "/" & CType(Parameter_array_1_24(268, 0), String)

            ' The action and service hours at 264 and 265 come before the date parts in index
            ' order, but they are applied after the date string is built and before it is parsed.
            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_1_24(264, 0)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_1_24(265, 0) / Parameter_array_1_24(265, 5)
            ' The parsed date must also fall within the picker's MinDate and MaxDate, or the
            ' assignment throws and the load returns False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(maintenanceDate, myDateFormatInfo)

            ' =========================== Governor ================================
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_1_24(269, 0)

            ' Actuator speed and direction for the governor are at 270 and 271. The direction is a
            ' list position.
            frmGovernor.udActSpeed1.Value = Parameter_array_1_24(270, 0) / Parameter_array_1_24(270, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_1_24(271, 0)

            ' Set-speed selection is stored at 277, after the crank and ramp values at 272 to 276.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_1_24(277, 0)

            frmGovernor.udCrankBoost1.Value = Parameter_array_1_24(272, 0)
            ' The initial low-speed delay, low speed, PID trigger speed and ramp-up time at 273 to
            ' 276 are all scaled by column 5.
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_1_24(273, 0) / Parameter_array_1_24(273, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_1_24(274, 0) / Parameter_array_1_24(274, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_1_24(275, 0) / Parameter_array_1_24(275, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_1_24(276, 0) / Parameter_array_1_24(276, 5)

            ' The set speed comes from 279 and droop from 278, read out of index order, and droop
            ' is used raw.
            frmGovernor.udGenSetSpeed.Value = Parameter_array_1_24(279, 0) / Parameter_array_1_24(279, 5)
            frmGovernor.udDroop1.Value = Parameter_array_1_24(278, 0)

            'generator sync
            frmGovernor.udGenPIDKp.Value = Parameter_array_1_24(280, 0) / Parameter_array_1_24(280, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_1_24(281, 0) / Parameter_array_1_24(281, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_1_24(282, 0) / Parameter_array_1_24(282, 5)
            frmGovernor.udGenDither.Value = Parameter_array_1_24(283, 0) / Parameter_array_1_24(283, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_1_24(284, 0) / Parameter_array_1_24(284, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_1_24(285, 0) / Parameter_array_1_24(285, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_1_24(286, 0) / Parameter_array_1_24(286, 5)

            'engine sync
            frmGovernor.udEngSetSpeed.Value = Parameter_array_1_24(287, 0) / Parameter_array_1_24(287, 5)
            frmGovernor.udEngPIDKp.Value = Parameter_array_1_24(288, 0) / Parameter_array_1_24(288, 5)
            frmGovernor.udEngPIDKi.Value = Parameter_array_1_24(289, 0) / Parameter_array_1_24(289, 5)
            frmGovernor.udEngPIDKd.Value = Parameter_array_1_24(290, 0) / Parameter_array_1_24(290, 5)
            frmGovernor.udEngDither.Value = Parameter_array_1_24(291, 0) / Parameter_array_1_24(291, 5)
            frmGovernor.udEngGSTrigger.Value = Parameter_array_1_24(292, 0) / Parameter_array_1_24(292, 5)
            frmGovernor.udEngLoadFact.Value = Parameter_array_1_24(293, 0) / Parameter_array_1_24(293, 5)
            frmGovernor.udEngUnloadFact.Value = Parameter_array_1_24(294, 0) / Parameter_array_1_24(294, 5)

            ' Run steps at 295 is the highest index this function reads from the parameter array.
            frmGovernor.udRunSteps.Value = Parameter_array_1_24(295, 0) / Parameter_array_1_24(295, 5)

            'Various
            DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings(4).ToString.TrimEnd()
            ' Entries 5 to 7 go to the sensor screen and entry 8 to the module screen's profile
            ' id, so the array is read at positions 0 to 8.
            InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings(7).ToString.TrimEnd()
            frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings(8).ToString.TrimEnd()
        Catch e As Exception
            Return False
        End Try
        ' Reached only after every assignment in the Try block has completed without an exception.
        Return True
    End Function
#End Region

End Module
