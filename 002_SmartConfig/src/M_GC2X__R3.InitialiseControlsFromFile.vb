' Copies a configuration held in the shared table Parameter_array_GC2X_R3 and the name list
' myDefinitions.Aux_Inputs_Strings onto the controls of the module, input, sensor, output, timer,
' generator, mains, engine, maintenance and governor forms. Each table row is one setting: column
' 0 holds the stored integer, and for scaled settings column 5 holds a divisor, so the shown value
' is column 0 / column 5. Times and durations are packed as hours*100+minutes and split with \ and
' Mod. Some branches read a combo box that an earlier line in the same call has just set, so
' statement order matters there. Everything runs in one Try, so the first assignment that throws
' stops the copy and the function reports False.
Imports System.Globalization
Imports OBROVAN.OBROVANConstants_R3
Partial Module M_GC2X__R3

    ''' <summary>
    ''' Returns True only if every assignment below completes. Any exception ends the copy early and
    ''' returns False, and controls already set keep their new values because nothing is rolled
    ''' back.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC2X_R3() As Boolean
        Try
            ' SelectedIndex takes the stored number as a list position, so the item order in the
            ' combo must match the stored numbering. A value outside -1..Count-1 throws
            ' ArgumentOutOfRangeException, which is caught below.
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC2X_R3(0, 0)
            ' The integer is converted to the CheckState enum (0 Unchecked, 1 Checked, 2
            ' Indeterminate). Any other stored value throws, and the whole load returns False.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC2X_R3(1, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC2X_R3(2, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_GC2X_R3(3, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC2X_R3(4, 0)
            frmModule.cbLanguage.SelectedIndex = Parameter_array_GC2X_R3(5, 0)
            ' Contrast is copied unscaled, with no column 5 divisor. A value outside the up-down's
            ' Minimum..Maximum throws.
            frmModule.udContrast.Value = Parameter_array_GC2X_R3(6, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC2X_R3(7, 0)
            frmModule.cbCommMode.SelectedIndex = Parameter_array_GC2X_R3(8, 0)
            ' The slave address goes in through Text as a string, unlike the other up-down
            ' controls, which take Value directly.
            frmModule.udMBSlave.Text = Parameter_array_GC2X_R3(9, 0).ToString
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_GC2X_R3(10, 0)
            frmModule.cbParityBit.SelectedIndex = Parameter_array_GC2X_R3(11, 0)
            ' Schedule 1 uses rows 19 to 24 and schedule 2 uses rows 25 to 30. Rows 12 to 18 are
            ' read further down, after both schedules.
            frmModule.cbSchedEnable1.CheckState = Parameter_array_GC2X_R3(19, 0)
            ' The occurrence combo has to be set before the If below, because the branch tests its
            ' SelectedItem to decide which control receives the day value.
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_GC2X_R3(20, 0)
            ' The comparison is against the item's text. If nothing is selected or the item is not
            ' "Weekly", the shared day slot is treated as a day of the month.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                ' The day slot index comes from the constant NumberOfAuxiliaryStings, not a
                ' literal. The same slot feeds either the weekday combo as a position or the
                ' month-day up-down as a number.
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_GC2X_R3(NumberOfAuxiliaryStings, 0)
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_GC2X_R3(NumberOfAuxiliaryStings, 0)

            End If
            Dim st1Hrs As Integer = 0
            Dim st1Min As Integer = 0
            Dim dateTImeFormat1 As New DateTimeFormatInfo
            dateTImeFormat1.TimeSeparator = ":"
            ' The start time is stored as hours*100+minutes. For example, 1430 gives 1430 \ 100 =
            ' 14 hours and 1430 Mod 100 = 30 minutes.
            Dim timeStr As Integer = Parameter_array_GC2X_R3(22, 0)
            st1Hrs = (timeStr \ 100)
            st1Min = timeStr Mod 100
            ' Only the time of day matters; the date part is today. AddMinutes carries past 59, so
            ' a stored 1275 would show 13:15 (12 h plus 75 min).
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(st1Hrs).AddMinutes(st1Min)
            Dim sched1Dur As Integer = 0
            ' The duration uses the same packing. For example, 230 gives 2 hours and 30 minutes.
            ' Each part must fit its own up-down's range or the load fails.
            sched1Dur = Parameter_array_GC2X_R3(23, 0)
            frmModule.udSchedDurationHrs1.Value = (sched1Dur \ 100)
            frmModule.udSchedDurationMins1.Value = sched1Dur Mod 100
            frmModule.chSchdLoadEn1.CheckState = Parameter_array_GC2X_R3(24, 0)


            frmModule.cbSchedEnable2.CheckState = Parameter_array_GC2X_R3(25, 0)
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_GC2X_R3(26, 0)
            ' This repeats the schedule 1 pattern for schedule 2. The occurrence combo set on the
            ' line above decides where slot 27 goes.
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_GC2X_R3(27, 0)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_GC2X_R3(27, 0)
            End If
            Dim st2Hrs As Integer = 0
            Dim st2Min As Integer = 0
            Dim dateTImeFormat2 As New DateTimeFormatInfo
            dateTImeFormat2.TimeSeparator = ":"
            ' The packed start time for schedule 2 is decoded the same way. For example, 645
            ' becomes 6 h 45 min, shown as today at 06:45.
            Dim time2Str As Integer = Parameter_array_GC2X_R3(28, 0)
            st2Hrs = (time2Str \ 100)
            st2Min = time2Str Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(st2Hrs).AddMinutes(st2Min)
            Dim sched2Dur As Integer = 0
            sched2Dur = Parameter_array_GC2X_R3(29, 0)
            frmModule.udSchedDurationHrs2.Value = (sched2Dur \ 100)
            frmModule.udSchedDurationMins2.Value = sched2Dur Mod 100
            frmModule.chSchdLoadEn2.CheckState = Parameter_array_GC2X_R3(30, 0)

            frmModule.chBtsEn.CheckState = Parameter_array_GC2X_R3(12, 0)
            ' The threshold is scaled as raw divided by the column 5 divisor. For example, raw 235
            ' with divisor 10 shows 23.5. A zero divisor gives Infinity or NaN, which cannot
            ' convert to Decimal, so the load returns False.
            frmModule.udBtsTh.Value = Parameter_array_GC2X_R3(13, 0) / Parameter_array_GC2X_R3(13, 5)
            ' Delay, DG duration and the cyclic on/off times go in unscaled.
            frmModule.udBtsDelay.Value = Parameter_array_GC2X_R3(14, 0)
            frmModule.udBtsDGDuratn.Value = Parameter_array_GC2X_R3(15, 0)
            frmModule.cbCyclicDGMode.CheckState = Parameter_array_GC2X_R3(16, 0)
            frmModule.udCyclicDGModeOff.Value = Parameter_array_GC2X_R3(17, 0)
            frmModule.udCyclicDGModeOn.Value = Parameter_array_GC2X_R3(18, 0)
            frmModule.chNightModeEnable.CheckState = Parameter_array_GC2X_R3(31, 0)
            ' NightModeStartTime, NightModeStartHour and NightModeStartMin are not local, so the
            ' decoded start time stays available outside this function after it returns.
            NightModeStartTime = Parameter_array_GC2X_R3(32, 0)
            NightModeStartHour = NightModeStartTime \ 100
            NightModeStartMin = NightModeStartTime Mod 100
            frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)
            ' The off duration is copied unscaled.
            frmModule.udNIghtModeOffDuration.Value = Parameter_array_GC2X_R3(33, 0)
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(34, 0), Aux_In_Source)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(35, 0), Aux_In_Polarity)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(36, 0), Aux_In_Action)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(37, 0), Aux_In_Activation)
            ' The delay is the fifth row of the group and is copied unscaled.
            DigitalInputs.udDIADelay.Value = Parameter_array_GC2X_R3(38, 0)
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(39, 0), Aux_In_Source)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(40, 0), Aux_In_Polarity)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(41, 0), Aux_In_Action)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(42, 0), Aux_In_Activation)
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC2X_R3(43, 0)
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(44, 0), Aux_In_Source)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(45, 0), Aux_In_Polarity)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(46, 0), Aux_In_Action)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(47, 0), Aux_In_Activation)
            DigitalInputs.udDICDelay.Value = Parameter_array_GC2X_R3(48, 0)
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(49, 0), Aux_In_Source)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(50, 0), Aux_In_Polarity)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(51, 0), Aux_In_Action)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(52, 0), Aux_In_Activation)
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC2X_R3(53, 0)
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(54, 0), Aux_In_Source)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(55, 0), Aux_In_Polarity)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(56, 0), Aux_In_Action)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(57, 0), Aux_In_Activation)
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC2X_R3(58, 0)
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(59, 0), Aux_In_Source)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(60, 0), Aux_In_Polarity)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(61, 0), Aux_In_Action)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(62, 0), Aux_In_Activation)
            DigitalInputs.udDI2FDelay.Value = Parameter_array_GC2X_R3(63, 0)
            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(64, 0), Aux_In_Source)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(65, 0), Aux_In_Polarity)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(66, 0), Aux_In_Action)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(67, 0), Aux_In_Activation)
            DigitalInputs.udDI2GDelay.Value = Parameter_array_GC2X_R3(68, 0)
            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(69, 0), Aux_In_Source)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(70, 0), Aux_In_Polarity)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(71, 0), Aux_In_Action)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(72, 0), Aux_In_Activation)
            DigitalInputs.udDI2HDelay.Value = Parameter_array_GC2X_R3(73, 0)


            ' The last digital input, I, takes rows 74 to 78. The sensor block starts at row 79.
            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(74, 0), Aux_In_Source)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(75, 0), Aux_In_Polarity)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(76, 0), Aux_In_Action)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(77, 0), Aux_In_Activation)
            DigitalInputs.udDI2IDelay.Value = Parameter_array_GC2X_R3(78, 0)

            ' The resistive oil-pressure block uses rows 79 to 89, and its ten calibration points
            ' use 90 to 109 (read in the loop further down). Only the source goes through
            ' GetStringFromInteger. Polarity, action and activation use SelectedIndex, so for
            ' these controls the item order must match the stored numbers.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC2X_R3(79, 0)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(80, 0), Aux_In_Source)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC2X_R3(81, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC2X_R3(82, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC2X_R3(83, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC2X_R3(84, 0)
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC2X_R3(85, 0)
            ' Shutdown and warning thresholds are scaled by their own column 5 divisors. Enable
            ' flags and the fault action are copied as they are.
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_GC2X_R3(86, 0) / Parameter_array_GC2X_R3(86, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC2X_R3(87, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_GC2X_R3(88, 0) / Parameter_array_GC2X_R3(88, 5)
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R3(89, 0)

            ' The fuel level block uses rows 110 to 124, and its calibration points use 125 to
            ' 144.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC2X_R3(110, 0)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(111, 0), Aux_In_Source)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC2X_R3(112, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC2X_R3(113, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC2X_R3(114, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC2X_R3(115, 0)
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC2X_R3(116, 0)
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_GC2X_R3(117, 0) / Parameter_array_GC2X_R3(117, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC2X_R3(118, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_GC2X_R3(119, 0) / Parameter_array_GC2X_R3(119, 5)
            ' Capacity and theft threshold are scaled like the other thresholds.
            InputSensorCalib.udFuelCap.Value = Parameter_array_GC2X_R3(120, 0) / Parameter_array_GC2X_R3(120, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC2X_R3(121, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_GC2X_R3(122, 0) / Parameter_array_GC2X_R3(122, 5)
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC2X_R3(123, 0)
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC2X_R3(124, 0)

            ' The engine temperature block uses rows 145 to 155, and its calibration points use
            ' 156 to 175.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC2X_R3(145, 0)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(146, 0), Aux_In_Source)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC2X_R3(147, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC2X_R3(148, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC2X_R3(149, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC2X_R3(150, 0)
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_GC2X_R3(151, 0)
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Parameter_array_GC2X_R3(152, 0) / Parameter_array_GC2X_R3(152, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_GC2X_R3(153, 0)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Parameter_array_GC2X_R3(154, 0) / Parameter_array_GC2X_R3(154, 5)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC2X_R3(155, 0)
            ' The S1 block uses rows 176 to 191, and its calibration points use 192 to 211. Row
            ' 187 (fault action) is left for the If further down, because the control it goes to
            ' depends on this selection.
            InputSensorCalib.cbS1SensorSelection.SelectedIndex = Parameter_array_GC2X_R3(176, 0)
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(177, 0), Aux_In_Source)
            InputSensorCalib.cbDIMPolarity.SelectedIndex = Parameter_array_GC2X_R3(178, 0)
            InputSensorCalib.cbDIMAction.SelectedIndex = Parameter_array_GC2X_R3(179, 0)
            InputSensorCalib.cbDIMActiv.SelectedIndex = Parameter_array_GC2X_R3(180, 0)
            InputSensorCalib.udDIMDelay.Value = Parameter_array_GC2X_R3(181, 0)
            InputSensorCalib.cbS1AuxThresholdType.SelectedIndex = Parameter_array_GC2X_R3(182, 0)
            InputSensorCalib.chS1AuxShutdownEnable.CheckState = Parameter_array_GC2X_R3(183, 0)
            InputSensorCalib.udS1AuxShutdownThreshold.Value = Parameter_array_GC2X_R3(184, 0) / Parameter_array_GC2X_R3(184, 5)
            InputSensorCalib.chS1AuxWarningEnable.CheckState = Parameter_array_GC2X_R3(185, 0)
            InputSensorCalib.udS1AuxWarningThreshold.Value = Parameter_array_GC2X_R3(186, 0) / Parameter_array_GC2X_R3(186, 5)
            ' Rows 188 to 191 go in unscaled, with no column 5 divisor.
            InputSensorCalib.udS1ShelterHighThreshold.Value = Parameter_array_GC2X_R3(188, 0)
            InputSensorCalib.udS1ShelterLowThreshold.Value = Parameter_array_GC2X_R3(189, 0)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = Parameter_array_GC2X_R3(190, 0)
            InputSensorCalib.udS1ShelterDGRunDuration.Value = Parameter_array_GC2X_R3(191, 0)

            ' The S2 block uses rows 212 to 223, and its calibration points use 224 to 243.
            InputSensorCalib.cbS2SensorSelection.SelectedIndex = Parameter_array_GC2X_R3(212, 0)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(213, 0), Aux_In_Source)
            InputSensorCalib.cbDINPolarity.SelectedIndex = Parameter_array_GC2X_R3(214, 0)
            InputSensorCalib.cbDINAction.SelectedIndex = Parameter_array_GC2X_R3(215, 0)
            InputSensorCalib.cbDINActiv.SelectedIndex = Parameter_array_GC2X_R3(216, 0)
            InputSensorCalib.udDINDelay.Value = Parameter_array_GC2X_R3(217, 0)
            InputSensorCalib.cbS2ThresholdType.SelectedIndex = Parameter_array_GC2X_R3(218, 0)
            InputSensorCalib.chS2ShutdownEnable.CheckState = Parameter_array_GC2X_R3(219, 0)
            InputSensorCalib.udS2ShutdownThreshold.Value = Parameter_array_GC2X_R3(220, 0) / Parameter_array_GC2X_R3(220, 5)
            InputSensorCalib.chS2WarningEnable.CheckState = Parameter_array_GC2X_R3(221, 0)
            InputSensorCalib.udS2WarningThreshold.Value = Parameter_array_GC2X_R3(222, 0) / Parameter_array_GC2X_R3(222, 5)
            InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R3(223, 0)

            ' The current-type oil pressure / S3 block uses rows 244 to 255, and its calibration
            ' points use 256 to 275. The If further down tests the selection set here.
            InputSensorCalib.cbLOPCurrSelectn.SelectedIndex = Parameter_array_GC2X_R3(244, 0)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(245, 0), Aux_In_Source)
            InputSensorCalib.cbDIOPolarity.SelectedIndex = Parameter_array_GC2X_R3(246, 0)
            InputSensorCalib.cbDIOAction.SelectedIndex = Parameter_array_GC2X_R3(247, 0)
            InputSensorCalib.cbDIOActivation.SelectedIndex = Parameter_array_GC2X_R3(248, 0)
            InputSensorCalib.udDIODelay.Value = Parameter_array_GC2X_R3(249, 0)
            InputSensorCalib.cbS3ThresholdType.SelectedIndex = Parameter_array_GC2X_R3(250, 0)
            InputSensorCalib.chLOPCurShtEn.CheckState = Parameter_array_GC2X_R3(251, 0)
            InputSensorCalib.udLOPCurShtThresh.Value = Parameter_array_GC2X_R3(252, 0) / Parameter_array_GC2X_R3(252, 5)
            InputSensorCalib.chLOPCurWarnEn.CheckState = Parameter_array_GC2X_R3(253, 0)
            InputSensorCalib.udLOPCurWarnThresh.Value = Parameter_array_GC2X_R3(254, 0) / Parameter_array_GC2X_R3(254, 5)
            InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R3(255, 0)

            ' The S4 block uses rows 276 to 287, and its calibration points use 288 to 307. The S4
            ' curve branch further down tests this selection.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_GC2X_R3(276, 0)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(277, 0), Aux_In_Source)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC2X_R3(278, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC2X_R3(279, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC2X_R3(280, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_GC2X_R3(281, 0)
            InputSensorCalib.cbS4ThresholdType.SelectedIndex = Parameter_array_GC2X_R3(282, 0)
            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_GC2X_R3(283, 0)
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_GC2X_R3(284, 0) / Parameter_array_GC2X_R3(284, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_GC2X_R3(285, 0)
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_GC2X_R3(286, 0) / Parameter_array_GC2X_R3(286, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R3(287, 0)

            ' Ten calibration points per curve are stored as x,y pairs in consecutive rows: x at
            ' base+2*i, y at base+2*i+1. For example, at i = 3 the oil pressure pair is rows 96
            ' and 97. Curves whose form depends on a sensor selection are filled after this loop.
            For i As Integer = 0 To 9
                ' X values are shown raw. Y values are divided by the row's column 5 divisor.
                InputSensorCalib.tbLOPx(i).Text = Parameter_array_GC2X_R3(90 + 2 * i, 0).ToString
                ' ToString uses the current culture. For example, 125/10 shows as "12.5" or "12,5"
                ' depending on the culture's decimal separator.
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array_GC2X_R3(91 + 2 * i, 0) / Parameter_array_GC2X_R3(91 + 2 * i, 5)).ToString
                InputSensorCalib.tbETx(i).Text = Parameter_array_GC2X_R3(156 + 2 * i, 0).ToString
                ' Engine temperature y values are shown as the raw value minus 273 rather than
                ' divided. For example, a raw 373 shows "100".
                InputSensorCalib.tbETy(i).Text = (Parameter_array_GC2X_R3(157 + 2 * i, 0) - 273).ToString
                InputSensorCalib.tbFLSx(i).Text = Parameter_array_GC2X_R3(125 + 2 * i, 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array_GC2X_R3(126 + 2 * i, 0) / Parameter_array_GC2X_R3(126 + 2 * i, 5)).ToString
                InputSensorCalib.tbS2x(i).Text = Parameter_array_GC2X_R3(224 + 2 * i, 0).ToString
                InputSensorCalib.tbS2y(i).Text = (Parameter_array_GC2X_R3(225 + 2 * i, 0) / Parameter_array_GC2X_R3(225 + 2 * i, 5)).ToString

            Next
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R3(187, 0)
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS1x(i).Text = Parameter_array_GC2X_R3(192 + (2 * i), 0).ToString
                    ' For this selection the y value is divided by a fixed 10 instead of column 5.
                    ' For example, raw 455 shows 45.5. The Double is converted implicitly to text.
                    InputSensorCalib.tbS1y(i).Text = (Parameter_array_GC2X_R3(193 + (2 * i), 0) / 10)
                Next
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                ' For this selection row 187 goes to the shelter fault-action combo instead of the
                ' auxiliary one.
                InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex = Parameter_array_GC2X_R3(187, 0)
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS1x(i).Text = Parameter_array_GC2X_R3(192 + (2 * i), 0).ToString
                    ' Here y is shown as raw minus 273, the same rule as the engine temperature
                    ' curve.
                    InputSensorCalib.tbS1y(i).Text = (Parameter_array_GC2X_R3(193 + (2 * i), 0) - 273)
                Next
            Else
                ' For any other selection the fault action is still loaded, but all ten curve
                ' points are shown as 0 and the stored calibration rows 192 to 211 are not shown.
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R3(187, 0)
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS1x(i).Text = 0
                    InputSensorCalib.tbS1y(i).Text = 0
                Next
            End If


            ' Either of the two texts shows the stored curve with x unscaled and y divided by
            ' column 5.
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor") Or (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
                For i As Integer = 0 To 9
                    InputSensorCalib.tbLOPCurrx(i).Text = Parameter_array_GC2X_R3(256 + (2 * i), 0).ToString
                    InputSensorCalib.tbLOPCurry(i).Text = (Parameter_array_GC2X_R3(257 + (2 * i), 0) / Parameter_array_GC2X_R3(257 + (2 * i), 5)).ToString
                Next
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                For i As Integer = 0 To 9
                    ' For the "0-5V Sensor" selection x is divided by a fixed 10. For example, raw
                    ' 25 shows 2.5. Y is scaled as before.
                    InputSensorCalib.tbLOPCurrx(i).Text = Parameter_array_GC2X_R3(256 + (2 * i), 0) / 10
                    InputSensorCalib.tbLOPCurry(i).Text = (Parameter_array_GC2X_R3(257 + (2 * i), 0) / Parameter_array_GC2X_R3(257 + (2 * i), 5)).ToString
                Next
            Else
                ' For any other selection the stored rows 256 to 275 are ignored, and every point
                ' is set to x = 4 and y = 40.
                For i As Integer = 0 To 9
                    InputSensorCalib.tbLOPCurrx(i).Text = 4
                    InputSensorCalib.tbLOPCurry(i).Text = 40
                Next
            End If

            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Then
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = Parameter_array_GC2X_R3(288 + (2 * i), 0).ToString
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_GC2X_R3(289 + (2 * i), 0) / Parameter_array_GC2X_R3(289 + (2 * i), 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = Parameter_array_GC2X_R3(288 + (2 * i), 0) / 10
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_GC2X_R3(289 + (2 * i), 0) / Parameter_array_GC2X_R3(289 + (2 * i), 5)).ToString
                Next
            Else
                ' For an unmatched selection all ten S4 points become 4 and 40, and the stored S4
                ' rows are ignored.
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = 4
                    InputSensorCalib.tbS4y(i).Text = 40
                Next
            End If
            ' There are nine outputs. The source is in the even row and the polarity in the odd
            ' row of each pair, from 308/309 to 324/325. Sources are matched by text from the
            ' Aux_Out_Source table.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(308, 0), Aux_Out_Source)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(310, 0), Aux_Out_Source)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(312, 0), Aux_Out_Source)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(314, 0), Aux_Out_Source)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(316, 0), Aux_Out_Source)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(318, 0), Aux_Out_Source)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(320, 0), Aux_Out_Source)
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(322, 0), Aux_Out_Source)
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(324, 0), Aux_Out_Source)
            ' Polarities go in by position, so each combo's item order must match the stored
            ' numbering.
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC2X_R3(309, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC2X_R3(311, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC2X_R3(313, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC2X_R3(315, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC2X_R3(317, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC2X_R3(319, 0)
            frmOutputs.cbDOGPol.SelectedIndex = Parameter_array_GC2X_R3(321, 0)
            frmOutputs.cbDOPfcAPol.SelectedIndex = Parameter_array_GC2X_R3(323, 0)
            frmOutputs.cbDOPfcBPol.SelectedIndex = Parameter_array_GC2X_R3(325, 0)
            ' Timer rows 326 to 344 are all scaled by their column 5 divisor. For example, raw 50
            ' with divisor 10 shows 5.
            frmTimers.udCrankTime.Value = Parameter_array_GC2X_R3(326, 0) / Parameter_array_GC2X_R3(326, 5)
            frmTimers.udCrankRest.Value = Parameter_array_GC2X_R3(327, 0) / Parameter_array_GC2X_R3(327, 5)
            frmTimers.udManStartDelay.Value = Parameter_array_GC2X_R3(328, 0) / Parameter_array_GC2X_R3(328, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_GC2X_R3(329, 0) / Parameter_array_GC2X_R3(329, 5)
            frmTimers.udMonOn.Value = Parameter_array_GC2X_R3(330, 0) / Parameter_array_GC2X_R3(330, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_GC2X_R3(331, 0) / Parameter_array_GC2X_R3(331, 5)
            frmTimers.udGenTrans.Value = Parameter_array_GC2X_R3(332, 0) / Parameter_array_GC2X_R3(332, 5)

            frmTimers.udWarmUpDelay.Value = Parameter_array_GC2X_R3(333, 0) / Parameter_array_GC2X_R3(333, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_GC2X_R3(334, 0) / Parameter_array_GC2X_R3(334, 5)
            frmTimers.udCoolTime.Value = Parameter_array_GC2X_R3(335, 0) / Parameter_array_GC2X_R3(335, 5)
            ' udStopSol reads row 337 and udFailStop reads row 336, so here the rows do not follow
            ' the order of the controls.
            frmTimers.udStopSol.Value = Parameter_array_GC2X_R3(337, 0) / Parameter_array_GC2X_R3(337, 5)
            frmTimers.udFailStop.Value = Parameter_array_GC2X_R3(336, 0) / Parameter_array_GC2X_R3(336, 5)
            frmTimers.udTransTime.Value = Parameter_array_GC2X_R3(338, 0) / Parameter_array_GC2X_R3(338, 5)
            ' The six module timers take consecutive rows 339 to 344.
            frmTimers.ud1ModuleTimers.Value = Parameter_array_GC2X_R3(339, 0) / Parameter_array_GC2X_R3(339, 5)
            frmTimers.ud2ModuleTimers.Value = Parameter_array_GC2X_R3(340, 0) / Parameter_array_GC2X_R3(340, 5)
            frmTimers.ud3ModuleTimers.Value = Parameter_array_GC2X_R3(341, 0) / Parameter_array_GC2X_R3(341, 5)
            frmTimers.ud4ModuleTimers.Value = Parameter_array_GC2X_R3(342, 0) / Parameter_array_GC2X_R3(342, 5)
            frmTimers.ud5ModuleTimers.Value = Parameter_array_GC2X_R3(343, 0) / Parameter_array_GC2X_R3(343, 5)
            frmTimers.ud6ModuleTimers.Value = Parameter_array_GC2X_R3(344, 0) / Parameter_array_GC2X_R3(344, 5)

            ' Convert.ToBoolean treats any non-zero row value as True. Setting both radio buttons
            ' from the same row keeps exactly one of them checked.
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC2X_R3(345, 0))
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_GC2X_R3(345, 0))
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC2X_R3(346, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC2X_R3(347, 0)
            ' Generator rows 345 to 390 mix enable flags, combo positions and scaled thresholds.
            frmGenerator.udLoadVolt.Value = Parameter_array_GC2X_R3(348, 0) / Parameter_array_GC2X_R3(348, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_GC2X_R3(349, 0) / Parameter_array_GC2X_R3(349, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_GC2X_R3(350, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC2X_R3(351, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_GC2X_R3(352, 0)
            frmGenerator.chAltWaveDetection.CheckState = Parameter_array_GC2X_R3(353, 0)
            ' Voltage rows are grouped by limit type: undervoltage shutdown 354/355, undervoltage
            ' warning 356/357, overvoltage shutdown 358/359, overvoltage warning 360/361. The
            ' assignments here follow the controls, not the rows.
            frmGenerator.chUVShut.CheckState = Parameter_array_GC2X_R3(354, 0)
            frmGenerator.udUVShutTh.Value = Parameter_array_GC2X_R3(355, 0) / Parameter_array_GC2X_R3(355, 5)
            frmGenerator.chOVShut.CheckState = Parameter_array_GC2X_R3(358, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_GC2X_R3(359, 0) / Parameter_array_GC2X_R3(359, 5)
            frmGenerator.chUVWar.CheckState = Parameter_array_GC2X_R3(356, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_GC2X_R3(357, 0) / Parameter_array_GC2X_R3(357, 5)
            frmGenerator.chOVWar.CheckState = Parameter_array_GC2X_R3(360, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_GC2X_R3(361, 0) / Parameter_array_GC2X_R3(361, 5)
            ' Frequency follows the same grouping: underfrequency shutdown 362/363, underfrequency
            ' warning 364/365, overfrequency shutdown 366/367, overfrequency warning 368/369.
            frmGenerator.chUFShut.CheckState = Parameter_array_GC2X_R3(362, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_GC2X_R3(363, 0) / Parameter_array_GC2X_R3(363, 5)
            frmGenerator.chOFShut.CheckState = Parameter_array_GC2X_R3(366, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_GC2X_R3(367, 0) / Parameter_array_GC2X_R3(367, 5)
            frmGenerator.chUFWar.CheckState = Parameter_array_GC2X_R3(364, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_GC2X_R3(365, 0) / Parameter_array_GC2X_R3(365, 5)
            frmGenerator.chOFWar.CheckState = Parameter_array_GC2X_R3(368, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_GC2X_R3(369, 0) / Parameter_array_GC2X_R3(369, 5)
            frmGenerator.udCTPri.Value = Parameter_array_GC2X_R3(370, 0) / Parameter_array_GC2X_R3(370, 5)
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_GC2X_R3(371, 0)
            frmGenerator.udOCTh.Value = Parameter_array_GC2X_R3(372, 0) / Parameter_array_GC2X_R3(372, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_GC2X_R3(373, 0) / Parameter_array_GC2X_R3(373, 5)
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_GC2X_R3(374, 0)
            frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex = Parameter_array_GC2X_R3(375, 0)
            frmGenerator.udFanCtRatio.Value = Parameter_array_GC2X_R3(376, 0) / Parameter_array_GC2X_R3(376, 5)
            frmGenerator.cbFanHighAction.SelectedIndex = Parameter_array_GC2X_R3(377, 0)
            frmGenerator.udFanHighThreshold.Value = Parameter_array_GC2X_R3(378, 0) / Parameter_array_GC2X_R3(378, 5)
            frmGenerator.udFanCurrDelay.Value = Parameter_array_GC2X_R3(379, 0) / Parameter_array_GC2X_R3(379, 5)

            frmGenerator.cbFanLowAction.SelectedIndex = Parameter_array_GC2X_R3(380, 0)
            frmGenerator.udFanLowThreshold.Value = Parameter_array_GC2X_R3(381, 0) / Parameter_array_GC2X_R3(381, 5)
            frmGenerator.udGenRate.Value = Parameter_array_GC2X_R3(382, 0) / Parameter_array_GC2X_R3(382, 5)

            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_GC2X_R3(383, 0)
            frmGenerator.udLoadMonTh.Value = Parameter_array_GC2X_R3(384, 0) / Parameter_array_GC2X_R3(384, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_GC2X_R3(385, 0) / Parameter_array_GC2X_R3(385, 5)


            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC2X_R3(386, 0)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_GC2X_R3(387, 0) / Parameter_array_GC2X_R3(387, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_GC2X_R3(388, 0) / Parameter_array_GC2X_R3(388, 5)

            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_GC2X_R3(389, 0)
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_GC2X_R3(390, 0) / Parameter_array_GC2X_R3(390, 5)
            ' Mains rows 391 to 407 hold each limit as an enable flag followed by scaled trip and
            ' return values.
            frmMains.chMainsMonEn.CheckState = Parameter_array_GC2X_R3(391, 0)
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_GC2X_R3(392, 0)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_GC2X_R3(393, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC2X_R3(394, 0)
            frmMains.chMainsPartialHealthyDetect.CheckState = Parameter_array_GC2X_R3(395, 0)
            frmMains.chUVEnable.CheckState = Parameter_array_GC2X_R3(396, 0)
            frmMains.udUVTrip.Value = Parameter_array_GC2X_R3(397, 0) / Parameter_array_GC2X_R3(397, 5)
            frmMains.udUVReturn.Value = Parameter_array_GC2X_R3(398, 0) / Parameter_array_GC2X_R3(398, 5)
            frmMains.chOVEnable.CheckState = Parameter_array_GC2X_R3(399, 0)
            frmMains.udOVTrip.Value = Parameter_array_GC2X_R3(400, 0) / Parameter_array_GC2X_R3(400, 5)
            frmMains.udOVReturn.Value = Parameter_array_GC2X_R3(401, 0) / Parameter_array_GC2X_R3(401, 5)
            frmMains.chUFEnable.CheckState = Parameter_array_GC2X_R3(402, 0)
            frmMains.udUFTrip.Value = Parameter_array_GC2X_R3(403, 0) / Parameter_array_GC2X_R3(403, 5)
            frmMains.udUFReturn.Value = Parameter_array_GC2X_R3(404, 0) / Parameter_array_GC2X_R3(404, 5)
            frmMains.chOFEnable.CheckState = Parameter_array_GC2X_R3(405, 0)
            frmMains.udOFTrip.Value = Parameter_array_GC2X_R3(406, 0) / Parameter_array_GC2X_R3(406, 5)
            frmMains.udOFReturn.Value = Parameter_array_GC2X_R3(407, 0) / Parameter_array_GC2X_R3(407, 5)

            ' Engine rows are 408 to 438. Most thresholds and delays are scaled by column 5.
            frmEngine.udStartAttempts.Value = Parameter_array_GC2X_R3(408, 0) / Parameter_array_GC2X_R3(408, 5)
            frmEngine.chDisOil.CheckState = Parameter_array_GC2X_R3(409, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_GC2X_R3(410, 0) / Parameter_array_GC2X_R3(410, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_GC2X_R3(411, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_GC2X_R3(412, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_GC2X_R3(413, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_GC2X_R3(414, 0) / Parameter_array_GC2X_R3(414, 5)
            frmEngine.udDisFreq.Value = Parameter_array_GC2X_R3(415, 0) / Parameter_array_GC2X_R3(415, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_GC2X_R3(416, 0) / Parameter_array_GC2X_R3(416, 5)
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_GC2X_R3(417, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_GC2X_R3(418, 0) / Parameter_array_GC2X_R3(418, 5)
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC2X_R3(419, 0)
            frmEngine.udTeeth.Value = Parameter_array_GC2X_R3(420, 0) / Parameter_array_GC2X_R3(420, 5)
            frmEngine.chUSShut.CheckState = Parameter_array_GC2X_R3(421, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_GC2X_R3(422, 0) / Parameter_array_GC2X_R3(422, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_GC2X_R3(423, 0) / Parameter_array_GC2X_R3(423, 5)
            frmEngine.udOSShutTh.Value = Parameter_array_GC2X_R3(424, 0) / Parameter_array_GC2X_R3(424, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_GC2X_R3(425, 0) / Parameter_array_GC2X_R3(425, 5)
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_GC2X_R3(426, 0) / Parameter_array_GC2X_R3(426, 5)
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC2X_R3(427, 0)
            frmEngine.udLowBatTh.Value = Parameter_array_GC2X_R3(428, 0) / Parameter_array_GC2X_R3(428, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_GC2X_R3(429, 0) / Parameter_array_GC2X_R3(429, 5)
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC2X_R3(430, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_GC2X_R3(431, 0) / Parameter_array_GC2X_R3(431, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_GC2X_R3(432, 0) / Parameter_array_GC2X_R3(432, 5)
            frmEngine.cbCAAction.SelectedIndex = Parameter_array_GC2X_R3(433, 0)
            frmEngine.udCAFailTh.Value = Parameter_array_GC2X_R3(434, 0) / Parameter_array_GC2X_R3(434, 5)
            frmEngine.udCADelay.Value = Parameter_array_GC2X_R3(435, 0) / Parameter_array_GC2X_R3(435, 5)
            ' The time at row 436 and the temperature at row 438 are copied unscaled.
            frmEngine.udPHTime.Value = Parameter_array_GC2X_R3(436, 0)
            frmEngine.chPHTempEn.CheckState = Parameter_array_GC2X_R3(437, 0)
            frmEngine.udPHTemp.Value = Parameter_array_GC2X_R3(438, 0)
            Dim dateTimeFormat As New DateTimeFormatInfo
            ' The day-first pattern makes the joined string below parse as day/month/year.
            dateTimeFormat.ShortDatePattern = "dd/MM/yyyy"
            dateTimeFormat.DateSeparator = "/"
            ' Rows 441, 442 and 443 are joined with "/" in that order. Given the pattern above,
            ' they are read as day, month and year.
            Dim Warning_date As String = Parameter_array_GC2X_R3(441, 0) & "/" & Parameter_array_GC2X_R3(442, 0) & "/" & Parameter_array_GC2X_R3(443, 0)
            ' These two controls are set before the date is parsed, so an invalid date still
            ' leaves them filled when the load fails.
            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_GC2X_R3(439, 0)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_GC2X_R3(440, 0) / Parameter_array_GC2X_R3(440, 5)
            ' Convert.ToDateTime parses using the format provider. An impossible day or month
            ' throws FormatException, and the load returns False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(Warning_date, dateTimeFormat)

            ' Governor rows run from 444 to 502.
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_GC2X_R3(444, 0)
            frmGovernor.udActSpeed1.Value = Parameter_array_GC2X_R3(445, 0) / Parameter_array_GC2X_R3(445, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_GC2X_R3(446, 0)
            frmGovernor.cbGoverningModepGen1.SelectedIndex = Parameter_array_GC2X_R3(447, 0)
            ' The economy set speed reads row 480, the same row that udGenSetSpeed reads further
            ' down.
            frmGovernor.udEcoSetSpeed.Value = Parameter_array_GC2X_R3(480, 0) / Parameter_array_GC2X_R3(480, 5)
            frmGovernor.udEcoRPMRecovery.Value = Parameter_array_GC2X_R3(448, 0) / Parameter_array_GC2X_R3(448, 5)
            frmGovernor.udEcoLowVoltRec.Value = Parameter_array_GC2X_R3(449, 0) / Parameter_array_GC2X_R3(449, 5)
            frmGovernor.udEcoLowLoadEntry.Value = Parameter_array_GC2X_R3(450, 0) / Parameter_array_GC2X_R3(450, 5)
            frmGovernor.udEcoLowLoadExit.Value = Parameter_array_GC2X_R3(451, 0) / Parameter_array_GC2X_R3(451, 5)

            frmGovernor.udEcoRecovTime.Value = Parameter_array_GC2X_R3(452, 0) / Parameter_array_GC2X_R3(452, 5)
            frmGovernor.udEcoLowSatuVolt.Value = Parameter_array_GC2X_R3(453, 0) / Parameter_array_GC2X_R3(453, 5)
            frmGovernor.udEcoStepUpRate.Value = Parameter_array_GC2X_R3(454, 0) / Parameter_array_GC2X_R3(454, 5)
            frmGovernor.udEcoStepDownRate.Value = Parameter_array_GC2X_R3(455, 0) / Parameter_array_GC2X_R3(455, 5)
            ' This curve has eleven points (0 To 10) in rows 456 to 477, x then y. The last pair,
            ' at i = 10, is rows 476 and 477, just before row 478.
            For i As Integer = 0 To 10
                frmGovernor.tbRpmLoadx(i).Text = Parameter_array_GC2X_R3(456 + (2 * i), 0).ToString
                ' The y value is shown unscaled, unlike most calibration curves above.
                frmGovernor.tbRpmLoady(i).Text = (Parameter_array_GC2X_R3(457 + (2 * i), 0))
            Next
            ' The selection is matched by text from the SpeedSetSelection table.
            frmGovernor.cbSetSpeedSel1.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R3(478, 0), SpeedSetSelection)
            ' Droop is copied unscaled. The generator and engine PID groups that follow (rows 480
            ' to 487 and 488 to 495) are all scaled.
            frmGovernor.udDroop1.Value = Parameter_array_GC2X_R3(479, 0)
            frmGovernor.udGenSetSpeed.Value = Parameter_array_GC2X_R3(480, 0) / Parameter_array_GC2X_R3(480, 5)
            frmGovernor.udGenPIDKp.Value = Parameter_array_GC2X_R3(481, 0) / Parameter_array_GC2X_R3(481, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_GC2X_R3(482, 0) / Parameter_array_GC2X_R3(482, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_GC2X_R3(483, 0) / Parameter_array_GC2X_R3(483, 5)
            frmGovernor.udGenDither.Value = Parameter_array_GC2X_R3(484, 0) / Parameter_array_GC2X_R3(484, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_GC2X_R3(485, 0) / Parameter_array_GC2X_R3(485, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_GC2X_R3(486, 0) / Parameter_array_GC2X_R3(486, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_GC2X_R3(487, 0) / Parameter_array_GC2X_R3(487, 5)
            frmGovernor.udEngSetSpeed.Value = Parameter_array_GC2X_R3(488, 0) / Parameter_array_GC2X_R3(488, 5)
            frmGovernor.udEngPIDKp.Value = Parameter_array_GC2X_R3(489, 0) / Parameter_array_GC2X_R3(489, 5)
            frmGovernor.udEngPIDKi.Value = Parameter_array_GC2X_R3(490, 0) / Parameter_array_GC2X_R3(490, 5)
            frmGovernor.udEngPIDKd.Value = Parameter_array_GC2X_R3(491, 0) / Parameter_array_GC2X_R3(491, 5)
            frmGovernor.udEngDither.Value = Parameter_array_GC2X_R3(492, 0) / Parameter_array_GC2X_R3(492, 5)
            frmGovernor.udEngGSTrigger.Value = Parameter_array_GC2X_R3(493, 0) / Parameter_array_GC2X_R3(493, 5)
            frmGovernor.udEngLoadFact.Value = Parameter_array_GC2X_R3(494, 0) / Parameter_array_GC2X_R3(494, 5)
            frmGovernor.udEngUnloadFact.Value = Parameter_array_GC2X_R3(495, 0) / Parameter_array_GC2X_R3(495, 5)

            ' Crank boost is copied unscaled. The remaining governor rows, 497 to 502, are scaled.
            frmGovernor.udCrankBoost1.Value = Parameter_array_GC2X_R3(496, 0)

            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_GC2X_R3(497, 0) / Parameter_array_GC2X_R3(497, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_GC2X_R3(498, 0) / Parameter_array_GC2X_R3(498, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_GC2X_R3(499, 0) / Parameter_array_GC2X_R3(499, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_GC2X_R3(500, 0) / Parameter_array_GC2X_R3(500, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_GC2X_R3(501, 0) / Parameter_array_GC2X_R3(501, 5)
            frmGovernor.udRunSteps.Value = Parameter_array_GC2X_R3(502, 0) / Parameter_array_GC2X_R3(502, 5)

            ' Strings as read from definitions.

            DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings(4).ToString.TrimEnd
            DigitalInputs.tbDI2FName.Text = myDefinitions.Aux_Inputs_Strings(5).ToString.TrimEnd
            DigitalInputs.tbDI2GName.Text = myDefinitions.Aux_Inputs_Strings(6).ToString.TrimEnd
            DigitalInputs.tbDI2HName.Text = myDefinitions.Aux_Inputs_Strings(7).ToString.TrimEnd
            DigitalInputs.tbDI2IName.Text = myDefinitions.Aux_Inputs_Strings(8).ToString.TrimEnd

            ' Entries 9 to 19 name the sensor-related inputs and alarms. Their list order differs
            ' from the order of the sensor blocks above.
            InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings(9).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings(10).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings(11).ToString.TrimEnd
            InputSensorCalib.tbDIMName.Text = myDefinitions.Aux_Inputs_Strings(12).ToString.TrimEnd
            InputSensorCalib.tbDINName.Text = myDefinitions.Aux_Inputs_Strings(13).ToString.TrimEnd
            InputSensorCalib.tbDIOName.Text = myDefinitions.Aux_Inputs_Strings(14).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = myDefinitions.Aux_Inputs_Strings(15).ToString.TrimEnd
            InputSensorCalib.tbS1AuxiliaryName.Text = myDefinitions.Aux_Inputs_Strings(16).ToString.TrimEnd
            InputSensorCalib.tbS2AuxName.Text = myDefinitions.Aux_Inputs_Strings(17).ToString.TrimEnd
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = myDefinitions.Aux_Inputs_Strings(18).ToString.TrimEnd
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = myDefinitions.Aux_Inputs_Strings(19).ToString.TrimEnd

            ' Entry 20 of the same list is shown as the profile identifier on the module form.
            frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings(20).ToString.TrimEnd
        Catch ex As Exception
            ' Any exception from an out-of-range index, enum, Value or date ends the copy here.
            ' Earlier assignments are not undone, and no message is shown.
            Return (False)
        End Try

        ' Reached only after every control above has been assigned without error.
        Return (True)
    End Function


End Module
