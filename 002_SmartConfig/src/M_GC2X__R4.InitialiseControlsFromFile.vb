' Copies a loaded configuration into the controls of the module, digital-input,
' sensor-calibration, output, timer, generator, mains, engine, maintenance and governor forms. The
' configuration is held in the two-dimensional Parameter_array_GC2X_R4 and the name list
' Aux_Inputs_Strings32. Each array row is one setting: column 0 holds the stored integer, and for
' scaled settings column 5 holds the divisor that turns it back into the shown number. Several
' blocks read back a selection set earlier in the same call, so statement order matters there. Any
' exception stops the copy part-way, leaves the controls already written as they are, and makes
' the function return False.
Imports SmartConfig.MyFunctions


Partial Module M_GC2X__R4

    ''' <summary>
    ''' Expects the array, the name list and every form's combo item lists to be filled already,
    ''' because indices and item texts are applied as they stand. No value is range-checked here, so
    ''' each control decides for itself whether it accepts what it is given.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC2X_R4() As Boolean
        ' One handler covers the whole copy. The first refused value ends it at that statement: a
        ' list index beyond a combo's items, a number outside a control's range, a divisor that
        ' gives no finite number, a missing name or an unparsable date.
        Try
            ' Rows 0 to 11 are general module settings applied directly as list positions, check
            ' states or plain numbers, with no column-5 scaling.
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC2X_R4(0, 0)
            ' The stored number becomes a CheckState by its value, so 0 is unchecked, 1 checked
            ' and 2 indeterminate. The implicit conversion from the array element relies on Option
            ' Strict being off.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC2X_R4(1, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC2X_R4(2, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_GC2X_R4(3, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC2X_R4(4, 0)
            frmModule.cbLanguage.SelectedIndex = Parameter_array_GC2X_R4(5, 0)
            ' Contrast is applied unscaled.
            frmModule.udContrast.Value = Parameter_array_GC2X_R4(6, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC2X_R4(7, 0)
            frmModule.cbCommMode.SelectedIndex = Parameter_array_GC2X_R4(8, 0)
            ' The slave address goes in through Text rather than Value, so the control parses the
            ' string itself instead of receiving a number.
            frmModule.udMBSlave.Text = Parameter_array_GC2X_R4(9, 0).ToString
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_GC2X_R4(10, 0)
            frmModule.cbParityBit.SelectedIndex = Parameter_array_GC2X_R4(11, 0)
            ' Schedule 1 uses rows 19, 20, 22, 23 and 24, plus a day row chosen below: enable,
            ' occurrence, packed start time, packed duration and load enable.
            frmModule.cbSchedEnable1.CheckState = Parameter_array_GC2X_R4(19, 0)
            ' The occurrence index must be applied before the test below, because the branch reads
            ' back the item text that this index selects.
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_GC2X_R4(20, 0)
            ' Weekly picks a weekday by list position, and Daily ignores the stored day and forces
            ' the month-day box to 1. Any other occurrence puts the stored number into the
            ' month-day box. The box not chosen by the branch keeps whatever it held before, so a
            ' previous load can leave a stale day in it.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                ' The day for schedule 1 is read from the row whose number is held in
                ' NumberOfAuxiliaryStings.
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_GC2X_R4(NumberOfAuxiliaryStings, 0)
            ElseIf frmModule.cbShedOccur1.SelectedItem = "Daily" Then
                frmModule.udSchedulerMonthDay1.Value = 1
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_GC2X_R4(NumberOfAuxiliaryStings, 0)
            End If
            ' Hours and Minutes are shared by both schedule start times further down.
            Dim Hours As Integer = 0
            Dim Minutes As Integer = 0

            Dim myTimeFormater As New System.Globalization.DateTimeFormatInfo
            myTimeFormater.TimeSeparator = ":"

            ' The start time is packed as hours times 100 plus minutes, so a stored 1430 gives 14
            ' hours and 30 minutes.
            Dim TempTimeCollector As Integer = Parameter_array_GC2X_R4(22, 0)


            ' Integer division and Mod split the packed value without validation. A minute part of
            ' 60 or more rolls over through AddMinutes, so 1475 shows as 15:15, and an hour part
            ' of 24 or more moves into the next day.
            Hours = TempTimeCollector \ 100
            Minutes = TempTimeCollector Mod 100

            ' Built on Today so that only the time of day is meaningful; the date part is whatever
            ' the current date is when the file is loaded.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(Hours).AddMinutes(Minutes)

            Dim Duration As Integer = 0
            ' The duration uses the same packing but stays as two separate numbers, so a stored
            ' 230 shows 2 hours and 30 minutes.
            Duration = Parameter_array_GC2X_R4(23, 0)
            frmModule.udSchedDurationHrs1.Value = Duration \ 100
            frmModule.udSchedDurationMins1.Value = Duration Mod 100

            frmModule.chSchdLoadEn1.CheckState = Parameter_array_GC2X_R4(24, 0)


            ' Schedule 2 follows the same layout in rows 25 to 30, with its day in row 27. Its
            ' occurrence must likewise be set before the branch reads SelectedItem.
            frmModule.cbSchedEnable2.CheckState = Parameter_array_GC2X_R4(25, 0)
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_GC2X_R4(26, 0)
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_GC2X_R4(27, 0)
            ElseIf frmModule.cbShedOccur2.SelectedItem = "Daily" Then
                frmModule.udSchedulerMonthDay2.Value = 1
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_GC2X_R4(27, 0)
            End If


            Hours = 0
            Minutes = 0

            Dim myTimeFormater2 As New System.Globalization.DateTimeFormatInfo
            myTimeFormater2.TimeSeparator = ":"

            ' Same HHMM packing as schedule 1, read from row 28.
            TempTimeCollector = Parameter_array_GC2X_R4(28, 0)

            Hours = TempTimeCollector \ 100
            Minutes = TempTimeCollector Mod 100

            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(Hours).AddMinutes(Minutes)

            ' The schedule 2 duration is row 29, split into hours and minutes the same way.
            Duration = Parameter_array_GC2X_R4(29, 0)
            frmModule.udSchedDurationHrs2.Value = Duration \ 100
            frmModule.udSchedDurationMins2.Value = Duration Mod 100

            frmModule.chSchdLoadEn2.CheckState = Parameter_array_GC2X_R4(30, 0)

            ' Rows 12 to 18 are applied here, after the schedules. This is harmless because every
            ' statement addresses its row directly.
            frmModule.chBtsEn.CheckState = Parameter_array_GC2X_R4(12, 0)
            ' Scaled settings divide column 0 by the divisor in column 5, so a stored 485 with
            ' divisor 10 shows 48.5. The quotient is floating point, so a zero divisor produces no
            ' finite number, and the numeric control would then refuse it.
            frmModule.udBtsTh.Value = Parameter_array_GC2X_R4(13, 0) / Parameter_array_GC2X_R4(13, 5)
            frmModule.udBtsDelay.Value = Parameter_array_GC2X_R4(14, 0)
            frmModule.udBtsDGDuratn.Value = Parameter_array_GC2X_R4(15, 0)
            frmModule.cbCyclicDGMode.CheckState = Parameter_array_GC2X_R4(16, 0)
            frmModule.udCyclicDGModeOff.Value = Parameter_array_GC2X_R4(17, 0)
            frmModule.udCyclicDGModeOn.Value = Parameter_array_GC2X_R4(18, 0)
            frmModule.chNightModeEnable.CheckState = Parameter_array_GC2X_R4(31, 0)

            ' The night-mode start uses the same HHMM packing. It writes into NightModeStartTime,
            ' NightModeStartHour and NightModeStartMin, which are declared outside this function,
            ' so the decoded parts stay set after it returns.
            NightModeStartTime = Parameter_array_GC2X_R4(32, 0)
            NightModeStartHour = NightModeStartTime \ 100
            NightModeStartMin = NightModeStartTime Mod 100
            frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)

            ' The off duration is applied unscaled.
            frmModule.udNIghtModeOffDuration.Value = Parameter_array_GC2X_R4(33, 0)

            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(34, 0), 13)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(35, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(36, 0), 157)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(37, 0), 55)
            ' The delay is applied unscaled.
            DigitalInputs.udDIADelay.Value = Parameter_array_GC2X_R4(38, 0)

            ' Input B, rows 39 to 43.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(39, 0), 13)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(40, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(41, 0), 157)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(42, 0), 55)
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC2X_R4(43, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(44, 0), 13)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(45, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(46, 0), 157)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(47, 0), 55)
            DigitalInputs.udDICDelay.Value = Parameter_array_GC2X_R4(48, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(49, 0), 13)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(50, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(51, 0), 157)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(52, 0), 55)
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC2X_R4(53, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(54, 0), 13)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(55, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(56, 0), 157)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(57, 0), 55)
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC2X_R4(58, 0)

            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(59, 0), 13)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(60, 0), 166)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(61, 0), 157)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(62, 0), 55)
            DigitalInputs.udDI2FDelay.Value = Parameter_array_GC2X_R4(63, 0)

            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(64, 0), 13)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(65, 0), 166)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(66, 0), 157)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(67, 0), 55)
            DigitalInputs.udDI2GDelay.Value = Parameter_array_GC2X_R4(68, 0)

            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(69, 0), 13)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(70, 0), 166)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(71, 0), 157)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(72, 0), 55)
            DigitalInputs.udDI2HDelay.Value = Parameter_array_GC2X_R4(73, 0)

            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(74, 0), 13)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(75, 0), 166)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(76, 0), 157)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(77, 0), 55)
            DigitalInputs.udDI2IDelay.Value = Parameter_array_GC2X_R4(78, 0)

            ' The lube-oil resistive block covers rows 79 to 89: selection, digital-input rows 80
            ' to 84, shutdown and warning pairs, then circuit-fault action. Here only the source
            ' goes through GetStringFromInteger; polarity, action and activation are list
            ' positions, unlike the inputs above. Its 10-point curve is in rows 90 to 109.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC2X_R4(79, 0)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(80, 0), 13)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC2X_R4(81, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC2X_R4(82, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC2X_R4(83, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC2X_R4(84, 0)

            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC2X_R4(85, 0)
            ' Each threshold row carries its own divisor in column 5, so rows 86 and 88 may scale
            ' differently.
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_GC2X_R4(86, 0) / Parameter_array_GC2X_R4(86, 5)

            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC2X_R4(87, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_GC2X_R4(88, 0) / Parameter_array_GC2X_R4(88, 5)

            ' Row 89 closes the block; the curve rows that follow are loaded in the shared loop
            ' below.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R4(89, 0)

            ' The fuel-level block covers rows 110 to 124 and is laid out like the lube-oil block,
            ' with extra capacity and theft rows. Its curve is in rows 125 to 144.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC2X_R4(110, 0)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(111, 0), 13)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC2X_R4(112, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC2X_R4(113, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC2X_R4(114, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC2X_R4(115, 0)

            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC2X_R4(116, 0)
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_GC2X_R4(117, 0) / Parameter_array_GC2X_R4(117, 5)

            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC2X_R4(118, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_GC2X_R4(119, 0) / Parameter_array_GC2X_R4(119, 5)
            ' Capacity and theft threshold are scaled by their own divisors like the other
            ' thresholds.
            InputSensorCalib.udFuelCap.Value = Parameter_array_GC2X_R4(120, 0) / Parameter_array_GC2X_R4(120, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC2X_R4(121, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_GC2X_R4(122, 0) / Parameter_array_GC2X_R4(122, 5)

            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC2X_R4(123, 0)
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC2X_R4(124, 0)

            ' The engine-temperature block covers rows 145 to 155, and its curve is in rows 156 to
            ' 175.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC2X_R4(145, 0)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(146, 0), 13)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC2X_R4(147, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC2X_R4(148, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC2X_R4(149, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC2X_R4(150, 0)

            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_GC2X_R4(151, 0)
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Parameter_array_GC2X_R4(152, 0) / Parameter_array_GC2X_R4(152, 5)

            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_GC2X_R4(153, 0)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Parameter_array_GC2X_R4(154, 0) / Parameter_array_GC2X_R4(154, 5)

            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC2X_R4(155, 0)

            ' The S1 block covers rows 176 to 191. The selection set here is read back after the
            ' curve loop to decide where row 187 goes and how curve rows 192 to 211 are shown, so
            ' it has to be applied first.
            InputSensorCalib.cbS1SensorSelection.SelectedIndex = Parameter_array_GC2X_R4(176, 0)
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(177, 0), 13)
            InputSensorCalib.cbDIMPolarity.SelectedIndex = Parameter_array_GC2X_R4(178, 0)
            InputSensorCalib.cbDIMAction.SelectedIndex = Parameter_array_GC2X_R4(179, 0)
            InputSensorCalib.cbDIMActiv.SelectedIndex = Parameter_array_GC2X_R4(180, 0)
            InputSensorCalib.udDIMDelay.Value = Parameter_array_GC2X_R4(181, 0)
            InputSensorCalib.cbS1AuxThresholdType.SelectedIndex = Parameter_array_GC2X_R4(182, 0)
            InputSensorCalib.chS1AuxShutdownEnable.CheckState = Parameter_array_GC2X_R4(183, 0)
            InputSensorCalib.udS1AuxShutdownThreshold.Value = Parameter_array_GC2X_R4(184, 0) / Parameter_array_GC2X_R4(184, 5)
            InputSensorCalib.chS1AuxWarningEnable.CheckState = Parameter_array_GC2X_R4(185, 0)
            InputSensorCalib.udS1AuxWarningThreshold.Value = Parameter_array_GC2X_R4(186, 0) / Parameter_array_GC2X_R4(186, 5)

            ' Shelter rows 188 to 191 are applied unscaled.
            InputSensorCalib.udS1ShelterHighThreshold.Value = Parameter_array_GC2X_R4(188, 0)
            InputSensorCalib.udS1ShelterLowThreshold.Value = Parameter_array_GC2X_R4(189, 0)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = Parameter_array_GC2X_R4(190, 0)
            InputSensorCalib.udS1ShelterDGRunDuration.Value = Parameter_array_GC2X_R4(191, 0)
            ' The S2 block covers rows 212 to 223, and its curve is in rows 224 to 243.
            InputSensorCalib.cbS2SensorSelection.SelectedIndex = Parameter_array_GC2X_R4(212, 0)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(213, 0), 13)
            InputSensorCalib.cbDINPolarity.SelectedIndex = Parameter_array_GC2X_R4(214, 0)
            InputSensorCalib.cbDINAction.SelectedIndex = Parameter_array_GC2X_R4(215, 0)
            InputSensorCalib.cbDINActiv.SelectedIndex = Parameter_array_GC2X_R4(216, 0)
            InputSensorCalib.udDINDelay.Value = Parameter_array_GC2X_R4(217, 0)
            InputSensorCalib.cbS2ThresholdType.SelectedIndex = Parameter_array_GC2X_R4(218, 0)
            InputSensorCalib.chS2ShutdownEnable.CheckState = Parameter_array_GC2X_R4(219, 0)
            InputSensorCalib.udS2ShutdownThreshold.Value = Parameter_array_GC2X_R4(220, 0) / Parameter_array_GC2X_R4(220, 5)
            InputSensorCalib.chS2WarningEnable.CheckState = Parameter_array_GC2X_R4(221, 0)
            InputSensorCalib.udS2WarningThreshold.Value = Parameter_array_GC2X_R4(222, 0) / Parameter_array_GC2X_R4(222, 5)
            InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R4(223, 0)

            Dim Multiplier As Integer
            Multiplier = Parameter_array_GC2X_R4(220, 5)
            ' The lube-oil current-input block covers rows 244 to 255. The selection made here
            ' decides further down how curve rows 256 to 275 are shown.
            InputSensorCalib.cbLOPCurrSelectn.SelectedIndex = Parameter_array_GC2X_R4(244, 0)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(245, 0), 13)
            InputSensorCalib.cbDIOPolarity.SelectedIndex = Parameter_array_GC2X_R4(246, 0)
            InputSensorCalib.cbDIOAction.SelectedIndex = Parameter_array_GC2X_R4(247, 0)
            InputSensorCalib.cbDIOActivation.SelectedIndex = Parameter_array_GC2X_R4(248, 0)
            InputSensorCalib.udDIODelay.Value = Parameter_array_GC2X_R4(249, 0)
            InputSensorCalib.cbS3ThresholdType.SelectedIndex = Parameter_array_GC2X_R4(250, 0)
            InputSensorCalib.chLOPCurShtEn.CheckState = Parameter_array_GC2X_R4(251, 0)
            InputSensorCalib.udLOPCurShtThresh.Value = Parameter_array_GC2X_R4(252, 0) / Parameter_array_GC2X_R4(252, 5)
            InputSensorCalib.chLOPCurWarnEn.CheckState = Parameter_array_GC2X_R4(253, 0)
            InputSensorCalib.udLOPCurWarnThresh.Value = Parameter_array_GC2X_R4(254, 0) / Parameter_array_GC2X_R4(254, 5)

            InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R4(255, 0)

            ' The S4 block covers rows 276 to 287. Its selection drives the later handling of
            ' curve rows 288 to 307.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_GC2X_R4(276, 0)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(277, 0), 13)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC2X_R4(278, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC2X_R4(279, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC2X_R4(280, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_GC2X_R4(281, 0)
            InputSensorCalib.cbS4ThresholdType.SelectedIndex = Parameter_array_GC2X_R4(282, 0)
            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_GC2X_R4(283, 0)
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_GC2X_R4(284, 0) / Parameter_array_GC2X_R4(284, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_GC2X_R4(285, 0)
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_GC2X_R4(286, 0) / Parameter_array_GC2X_R4(286, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R4(287, 0)

            ' Four curves share one loop. Each has 10 points stored as row pairs, with x at base +
            ' 2E and y at base + 1 + 2E; for example, point E = 3 of the lube-oil curve is rows 96
            ' and 97.
            Dim E As Integer
            For E = 0 To 9
                ' X values are copied raw. Y values are divided by their own column-5 divisor, and
                ' the resulting Double is turned into text implicitly, so the decimal mark follows
                ' the current culture.
                InputSensorCalib.tbLOPx(E).Text = Parameter_array_GC2X_R4(90 + (2 * E), 0).ToString
                InputSensorCalib.tbLOPy(E).Text = Parameter_array_GC2X_R4(91 + (2 * E), 0) / Parameter_array_GC2X_R4(91 + (2 * E), 5)

                InputSensorCalib.tbETx(E).Text = Parameter_array_GC2X_R4(156 + (2 * E), 0).ToString
                ' Engine-temperature Y values are shown as the stored number minus 273, so a
                ' stored 373 displays as 100.
                InputSensorCalib.tbETy(E).Text = Parameter_array_GC2X_R4(157 + (2 * E), 0) - 273

                InputSensorCalib.tbFLSx(E).Text = Parameter_array_GC2X_R4(125 + (2 * E), 0).ToString
                InputSensorCalib.tbFLSy(E).Text = Parameter_array_GC2X_R4(126 + (2 * E), 0) / Parameter_array_GC2X_R4(126 + (2 * E), 5)

                InputSensorCalib.tbS2x(E).Text = Parameter_array_GC2X_R4(224 + (2 * E), 0).ToString
                InputSensorCalib.tbS2y(E).Text = Parameter_array_GC2X_R4(225 + (2 * E), 0) / Parameter_array_GC2X_R4(225 + (2 * E), 5)
            Next

            ' S1 curve handling depends on the selection applied earlier. The test compares item
            ' text, so it only matches if the combo holds exactly these strings.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                ' Row 187 goes to the auxiliary fault-action combo here and in the final branch,
                ' but to the shelter fault-action combo for the shelter sensor.
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R4(187, 0)
                For E = 0 To 9
                    InputSensorCalib.tbS1x(E).Text = Parameter_array_GC2X_R4(192 + (2 * E), 0).ToString
                    ' For this choice the Y divisor is a fixed 10 rather than column 5, so a
                    ' stored 125 shows 12.5.
                    InputSensorCalib.tbS1y(E).Text = Parameter_array_GC2X_R4(193 + (2 * E), 0) / 10
                Next
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex = Parameter_array_GC2X_R4(187, 0)
                For E = 0 To 9
                    InputSensorCalib.tbS1x(E).Text = Parameter_array_GC2X_R4(192 + (2 * E), 0).ToString
                    ' Shelter temperature uses the same minus-273 offset as the engine-temperature
                    ' curve.
                    InputSensorCalib.tbS1y(E).Text = Parameter_array_GC2X_R4(193 + (2 * E), 0) - 273
                Next
            Else
                ' Any other selection loads only the fault action, and the S1 curve boxes keep
                ' whatever text they already had.
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R4(187, 0)
            End If

            ' Three selections show the current-input curve with raw X values; the 0-5V selection
            ' instead divides X by 10. If nothing matches, rows 256 to 275 are not shown and the
            ' boxes keep their old text.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or _
                        InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "4-20mA Sensor" Or _
                        InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                For E = 0 To 9
                    InputSensorCalib.tbLOPCurrx(E).Text = Parameter_array_GC2X_R4(256 + (2 * E), 0).ToString
                    InputSensorCalib.tbLOPCurry(E).Text = Parameter_array_GC2X_R4(257 + (2 * E), 0) / Parameter_array_GC2X_R4(257 + (2 * E), 5)
                Next
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                For E = 0 To 9
                    ' A stored 35 here shows as 3.5, while Y still uses the column-5 divisor.
                    InputSensorCalib.tbLOPCurrx(E).Text = (Parameter_array_GC2X_R4(256 + (2 * E), 0) / 10)
                    InputSensorCalib.tbLOPCurry(E).Text = Parameter_array_GC2X_R4(257 + (2 * E), 0) / Parameter_array_GC2X_R4(257 + (2 * E), 5)
                Next
            End If

            ' S4 follows the same rule: raw X for the two listed selections, X divided by 10 for
            ' 0-5V, and no change for anything else.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Or _
                        InputSensorCalib.cbS4SensorSelection.SelectedItem = "4-20mA Sensor" Then

                For E = 0 To 9
                    InputSensorCalib.tbS4x(E).Text = Parameter_array_GC2X_R4(288 + (2 * E), 0).ToString
                    InputSensorCalib.tbS4y(E).Text = Parameter_array_GC2X_R4(289 + (2 * E), 0) / Parameter_array_GC2X_R4(289 + (2 * E), 5)
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For E = 0 To 9
                    ' A stored 45 shows as 4.5.
                    InputSensorCalib.tbS4x(E).Text = (Parameter_array_GC2X_R4(288 + (2 * E), 0) / 10)
                    InputSensorCalib.tbS4y(E).Text = Parameter_array_GC2X_R4(289 + (2 * E), 0) / Parameter_array_GC2X_R4(289 + (2 * E), 5)
                Next
            End If

            ' Nine outputs use interleaved row pairs from 308, with source at 308 + 2k and
            ' polarity at 309 + 2k, so the last output uses rows 324 and 325. Sources are matched
            ' by item text through GetStringFromInteger.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(308, 0), 139)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(310, 0), 139)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(312, 0), 139)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(314, 0), 139)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(316, 0), 139)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(318, 0), 139)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(320, 0), 139)
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(322, 0), 139)
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(324, 0), 139)

            ' Polarities are applied by list position, from the odd rows of the same pairs.
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC2X_R4(309, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC2X_R4(311, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC2X_R4(313, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC2X_R4(315, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC2X_R4(317, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC2X_R4(319, 0)
            frmOutputs.cbDOGPol.SelectedIndex = Parameter_array_GC2X_R4(321, 0)
            frmOutputs.cbDOPfcAPol.SelectedIndex = Parameter_array_GC2X_R4(323, 0)
            frmOutputs.cbDOPfcBPol.SelectedIndex = Parameter_array_GC2X_R4(325, 0)


            ' Timers take rows 326 to 344, and each is scaled by its column-5 divisor.
            frmTimers.udCrankTime.Value = Parameter_array_GC2X_R4(326, 0) / Parameter_array_GC2X_R4(326, 5)
            frmTimers.udCrankRest.Value = Parameter_array_GC2X_R4(327, 0) / Parameter_array_GC2X_R4(327, 5)
            frmTimers.udManStartDelay.Value = Parameter_array_GC2X_R4(328, 0) / Parameter_array_GC2X_R4(328, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_GC2X_R4(329, 0) / Parameter_array_GC2X_R4(329, 5)
            frmTimers.udMonOn.Value = Parameter_array_GC2X_R4(330, 0) / Parameter_array_GC2X_R4(330, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_GC2X_R4(331, 0) / Parameter_array_GC2X_R4(331, 5)
            frmTimers.udGenTrans.Value = Parameter_array_GC2X_R4(332, 0) / Parameter_array_GC2X_R4(332, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_GC2X_R4(333, 0) / Parameter_array_GC2X_R4(333, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_GC2X_R4(334, 0) / Parameter_array_GC2X_R4(334, 5)
            frmTimers.udCoolTime.Value = Parameter_array_GC2X_R4(335, 0) / Parameter_array_GC2X_R4(335, 5)

            ' The stop-solenoid control reads row 337 and the fail-to-stop control reads row 336;
            ' the mapping is by row, not by statement order.
            frmTimers.udStopSol.Value = Parameter_array_GC2X_R4(337, 0) / Parameter_array_GC2X_R4(337, 5)
            frmTimers.udFailStop.Value = Parameter_array_GC2X_R4(336, 0) / Parameter_array_GC2X_R4(336, 5)
            frmTimers.udTransTime.Value = Parameter_array_GC2X_R4(338, 0) / Parameter_array_GC2X_R4(338, 5)

            frmTimers.ud1ModuleTimers.Value = Parameter_array_GC2X_R4(339, 0) / Parameter_array_GC2X_R4(339, 5)
            frmTimers.ud2ModuleTimers.Value = Parameter_array_GC2X_R4(340, 0) / Parameter_array_GC2X_R4(340, 5)

            frmTimers.ud3ModuleTimers.Value = Parameter_array_GC2X_R4(341, 0) / Parameter_array_GC2X_R4(341, 5)

            frmTimers.ud4ModuleTimers.Value = Parameter_array_GC2X_R4(342, 0) / Parameter_array_GC2X_R4(342, 5)

            frmTimers.ud5ModuleTimers.Value = Parameter_array_GC2X_R4(343, 0) / Parameter_array_GC2X_R4(343, 5)


            frmTimers.ud6ModuleTimers.Value = Parameter_array_GC2X_R4(344, 0) / Parameter_array_GC2X_R4(344, 5)


            ' One row drives both radio buttons. Convert.ToBoolean treats any non-zero number as
            ' True, so non-zero checks Yes and clears No, zero does the reverse, and exactly one
            ' ends up checked.
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC2X_R4(345, 0))
            frmGenerator.rbAltFitNo.Checked = Not (Convert.ToBoolean(Parameter_array_GC2X_R4(345, 0)))

            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC2X_R4(346, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC2X_R4(347, 0)

            ' Rows 346 to 353 cover poles, AC system, nominal voltage and frequency, and the
            ' rotation and waveform options.
            frmGenerator.udLoadVolt.Value = Parameter_array_GC2X_R4(348, 0) / Parameter_array_GC2X_R4(348, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_GC2X_R4(349, 0) / Parameter_array_GC2X_R4(349, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_GC2X_R4(350, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC2X_R4(351, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_GC2X_R4(352, 0)
            frmGenerator.chAltWaveDetection.CheckState = Parameter_array_GC2X_R4(353, 0)

            ' Voltage limits are interleaved: under-voltage shutdown in 354/355, under-voltage
            ' warning in 356/357, over-voltage shutdown in 358/359 and over-voltage warning in
            ' 360/361. The statements are grouped by control type, not by row.
            frmGenerator.chUVShut.CheckState = Parameter_array_GC2X_R4(354, 0)
            frmGenerator.udUVShutTh.Value = Parameter_array_GC2X_R4(355, 0) / Parameter_array_GC2X_R4(355, 5)

            frmGenerator.chOVShut.CheckState = Parameter_array_GC2X_R4(358, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_GC2X_R4(359, 0) / Parameter_array_GC2X_R4(359, 5)

            frmGenerator.chUVWar.CheckState = Parameter_array_GC2X_R4(356, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_GC2X_R4(357, 0) / Parameter_array_GC2X_R4(357, 5)

            frmGenerator.chOVWar.CheckState = Parameter_array_GC2X_R4(360, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_GC2X_R4(361, 0) / Parameter_array_GC2X_R4(361, 5)

            ' Frequency limits repeat the same pattern in rows 362 to 369.
            frmGenerator.chUFShut.CheckState = Parameter_array_GC2X_R4(362, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_GC2X_R4(363, 0) / Parameter_array_GC2X_R4(363, 5)

            frmGenerator.chOFShut.CheckState = Parameter_array_GC2X_R4(366, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_GC2X_R4(367, 0) / Parameter_array_GC2X_R4(367, 5)

            frmGenerator.chUFWar.CheckState = Parameter_array_GC2X_R4(364, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_GC2X_R4(365, 0) / Parameter_array_GC2X_R4(365, 5)

            frmGenerator.chOFWar.CheckState = Parameter_array_GC2X_R4(368, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_GC2X_R4(369, 0) / Parameter_array_GC2X_R4(369, 5)

            ' Current-related settings follow in rows 370 to 390, each pairing an action index
            ' with scaled thresholds and delays.
            frmGenerator.udCTPri.Value = Parameter_array_GC2X_R4(370, 0) / Parameter_array_GC2X_R4(370, 5)
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_GC2X_R4(371, 0)
            frmGenerator.udOCTh.Value = Parameter_array_GC2X_R4(372, 0) / Parameter_array_GC2X_R4(372, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_GC2X_R4(373, 0) / Parameter_array_GC2X_R4(373, 5)

            ' CT location and the monitoring mode are list positions, while the ratio and
            ' thresholds are scaled.
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_GC2X_R4(374, 0)
            frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex = Parameter_array_GC2X_R4(375, 0)
            frmGenerator.udFanCtRatio.Value = Parameter_array_GC2X_R4(376, 0) / Parameter_array_GC2X_R4(376, 5)
            frmGenerator.cbFanHighAction.SelectedIndex = Parameter_array_GC2X_R4(377, 0)
            frmGenerator.udFanHighThreshold.Value = Parameter_array_GC2X_R4(378, 0) / Parameter_array_GC2X_R4(378, 5)
            frmGenerator.udFanCurrDelay.Value = Parameter_array_GC2X_R4(379, 0) / Parameter_array_GC2X_R4(379, 5)
            frmGenerator.cbFanLowAction.SelectedIndex = Parameter_array_GC2X_R4(380, 0)
            frmGenerator.udFanLowThreshold.Value = Parameter_array_GC2X_R4(381, 0) / Parameter_array_GC2X_R4(381, 5)
            frmGenerator.udGenRate.Value = Parameter_array_GC2X_R4(382, 0) / Parameter_array_GC2X_R4(382, 5)

            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_GC2X_R4(383, 0)
            frmGenerator.udLoadMonTh.Value = Parameter_array_GC2X_R4(384, 0) / Parameter_array_GC2X_R4(384, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_GC2X_R4(385, 0) / Parameter_array_GC2X_R4(385, 5)

            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC2X_R4(386, 0)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_GC2X_R4(387, 0) / Parameter_array_GC2X_R4(387, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_GC2X_R4(388, 0) / Parameter_array_GC2X_R4(388, 5)

            ' Row 390 is the last generator row; the mains block starts directly at 391.
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_GC2X_R4(389, 0)
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_GC2X_R4(390, 0) / Parameter_array_GC2X_R4(390, 5)


            ' The mains block covers rows 391 to 407: five header rows, then under-voltage,
            ' over-voltage, under-frequency and over-frequency, each as an enable, a trip value
            ' and a return value in three consecutive rows.
            frmMains.chMainsMonEn.CheckState = Parameter_array_GC2X_R4(391, 0)
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_GC2X_R4(392, 0)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_GC2X_R4(393, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC2X_R4(394, 0)

            frmMains.chMainsPartialHealthyDetect.CheckState = Parameter_array_GC2X_R4(395, 0)

            frmMains.chUVEnable.CheckState = Parameter_array_GC2X_R4(396, 0)
            frmMains.udUVTrip.Value = Parameter_array_GC2X_R4(397, 0) / Parameter_array_GC2X_R4(397, 5)
            frmMains.udUVReturn.Value = Parameter_array_GC2X_R4(398, 0) / Parameter_array_GC2X_R4(398, 5)

            frmMains.chOVEnable.CheckState = Parameter_array_GC2X_R4(399, 0)
            frmMains.udOVTrip.Value = Parameter_array_GC2X_R4(400, 0) / Parameter_array_GC2X_R4(400, 5)
            frmMains.udOVReturn.Value = Parameter_array_GC2X_R4(401, 0) / Parameter_array_GC2X_R4(401, 5)

            frmMains.chUFEnable.CheckState = Parameter_array_GC2X_R4(402, 0)
            frmMains.udUFTrip.Value = Parameter_array_GC2X_R4(403, 0) / Parameter_array_GC2X_R4(403, 5)
            frmMains.udUFReturn.Value = Parameter_array_GC2X_R4(404, 0) / Parameter_array_GC2X_R4(404, 5)

            frmMains.chOFEnable.CheckState = Parameter_array_GC2X_R4(405, 0)
            frmMains.udOFTrip.Value = Parameter_array_GC2X_R4(406, 0) / Parameter_array_GC2X_R4(406, 5)
            frmMains.udOFReturn.Value = Parameter_array_GC2X_R4(407, 0) / Parameter_array_GC2X_R4(407, 5)


            ' The engine block covers rows 408 to 438. Even the start-attempt count is scaled by
            ' its column-5 divisor.
            frmEngine.udStartAttempts.Value = Parameter_array_GC2X_R4(408, 0) / Parameter_array_GC2X_R4(408, 5)

            frmEngine.chDisOil.CheckState = Parameter_array_GC2X_R4(409, 0)

            frmEngine.udDisOilTh.Value = Parameter_array_GC2X_R4(410, 0) / Parameter_array_GC2X_R4(410, 5)

            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_GC2X_R4(411, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_GC2X_R4(412, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_GC2X_R4(413, 0)

            frmEngine.udPresTranTime.Value = Parameter_array_GC2X_R4(414, 0) / Parameter_array_GC2X_R4(414, 5)
            frmEngine.udDisFreq.Value = Parameter_array_GC2X_R4(415, 0) / Parameter_array_GC2X_R4(415, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_GC2X_R4(416, 0) / Parameter_array_GC2X_R4(416, 5)


            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_GC2X_R4(417, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_GC2X_R4(418, 0) / Parameter_array_GC2X_R4(418, 5)


            ' The speed-source choice is a list position, and the tooth count that follows is
            ' scaled like the thresholds.
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC2X_R4(419, 0)

            frmEngine.udTeeth.Value = Parameter_array_GC2X_R4(420, 0) / Parameter_array_GC2X_R4(420, 5)

            frmEngine.chUSShut.CheckState = Parameter_array_GC2X_R4(421, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_GC2X_R4(422, 0) / Parameter_array_GC2X_R4(422, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_GC2X_R4(423, 0) / Parameter_array_GC2X_R4(423, 5)


            ' The over-speed rows 424 and 425 have no enable check box here.
            frmEngine.udOSShutTh.Value = Parameter_array_GC2X_R4(424, 0) / Parameter_array_GC2X_R4(424, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_GC2X_R4(425, 0) / Parameter_array_GC2X_R4(425, 5)

            frmEngine.udOvrSpdLmit2.Value = Parameter_array_GC2X_R4(426, 0) / Parameter_array_GC2X_R4(426, 5)
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC2X_R4(427, 0)
            frmEngine.udLowBatTh.Value = Parameter_array_GC2X_R4(428, 0) / Parameter_array_GC2X_R4(428, 5)

            frmEngine.udLowBatDelay.Value = Parameter_array_GC2X_R4(429, 0) / Parameter_array_GC2X_R4(429, 5)
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC2X_R4(430, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_GC2X_R4(431, 0) / Parameter_array_GC2X_R4(431, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_GC2X_R4(432, 0) / Parameter_array_GC2X_R4(432, 5)

            frmEngine.cbCAAction.SelectedIndex = Parameter_array_GC2X_R4(433, 0)
            frmEngine.udCAFailTh.Value = Parameter_array_GC2X_R4(434, 0) / Parameter_array_GC2X_R4(434, 5)
            frmEngine.udCADelay.Value = Parameter_array_GC2X_R4(435, 0) / Parameter_array_GC2X_R4(435, 5)

            ' Rows 436 and 438 are applied unscaled, with 437 as the enable between them.
            frmEngine.udPHTime.Value = Parameter_array_GC2X_R4(436, 0)
            frmEngine.chPHTempEn.CheckState = Parameter_array_GC2X_R4(437, 0)
            frmEngine.udPHTemp.Value = Parameter_array_GC2X_R4(438, 0)


            ' The service due date is stored as day, month and year in rows 441, 442 and 443.
            ' Joining them with slashes and parsing with a dd/MM/yyyy pattern gives day-first
            ' order whatever the machine's regional settings are.
            Dim myDateFormat As New System.Globalization.DateTimeFormatInfo
            myDateFormat.ShortDatePattern = "dd/MM/yyyy"
            myDateFormat.DateSeparator = "/"

            Dim dateString As String
            ' With Option Strict off, & turns each number into text without leading zeros; the
            ' parser accepts single-digit days and months in that order.
            dateString = Parameter_array_GC2X_R4(441, 0) & "/" & _
                         Parameter_array_GC2X_R4(442, 0) & "/" & _
                         Parameter_array_GC2X_R4(443, 0)

            ' The action and hours are applied before the date. A date that does not parse, such
            ' as day 31 with month 2, therefore fails after these two controls are already set.
            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_GC2X_R4(439, 0)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_GC2X_R4(440, 0) / Parameter_array_GC2X_R4(440, 5)
            ' Convert.ToDateTime with a format provider parses the text using that provider's date
            ' pattern and separator.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(dateString, myDateFormat)

            ' The governor block starts at row 444 with actuator application, speed and direction.
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_GC2X_R4(444, 0)
            frmGovernor.udActSpeed1.Value = Parameter_array_GC2X_R4(445, 0) / Parameter_array_GC2X_R4(445, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_GC2X_R4(446, 0)

            frmGovernor.cbGoverningModepGen1.SelectedIndex = Parameter_array_GC2X_R4(447, 0)


            ' Row 480 feeds this control and also udGenSetSpeed further down, so after a load the
            ' two always show the same value.
            frmGovernor.udEcoSetSpeed.Value = Parameter_array_GC2X_R4(480, 0) / Parameter_array_GC2X_R4(480, 5)
            frmGovernor.udEcoRPMRecovery.Value = Parameter_array_GC2X_R4(448, 0) / Parameter_array_GC2X_R4(448, 5)
            frmGovernor.udEcoLowVoltRec.Value = Parameter_array_GC2X_R4(449, 0) / Parameter_array_GC2X_R4(449, 5)
            frmGovernor.udEcoLowLoadEntry.Value = Parameter_array_GC2X_R4(450, 0) / Parameter_array_GC2X_R4(450, 5)
            frmGovernor.udEcoLowLoadExit.Value = Parameter_array_GC2X_R4(451, 0) / Parameter_array_GC2X_R4(451, 5)
            frmGovernor.udEcoRecovTime.Value = Parameter_array_GC2X_R4(452, 0) / Parameter_array_GC2X_R4(452, 5)
            frmGovernor.udEcoLowSatuVolt.Value = Parameter_array_GC2X_R4(453, 0) / Parameter_array_GC2X_R4(453, 5)

            ' Step rates are rows 454 and 455; the RPM/load table starts at 456.
            frmGovernor.udEcoStepUpRate.Value = Parameter_array_GC2X_R4(454, 0) / Parameter_array_GC2X_R4(454, 5)
            frmGovernor.udEcoStepDownRate.Value = Parameter_array_GC2X_R4(455, 0) / Parameter_array_GC2X_R4(455, 5)

            ' The RPM/load table has 11 points (i from 0 to 10) in x/y row pairs from 456 to 477.
            ' The last pair is 476 and 477, directly before row 478.
            Dim i As Integer = 0
            For i = 0 To 10
                frmGovernor.tbRpmLoadx(i).Text = Parameter_array_GC2X_R4(456 + (i * 2), 0).ToString
                ' Y values are copied unscaled, unlike most of the curves above.
                frmGovernor.tbRpmLoady(i).Text = Parameter_array_GC2X_R4(457 + (i * 2), 0)
            Next

            ' Set-speed selection and droop come first; droop is unscaled. The generator PID group
            ' follows in rows 480 to 487 and the engine group in 488 to 495.
            frmGovernor.cbSetSpeedSel1.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R4(478, 0), 202)
            frmGovernor.udDroop1.Value = Parameter_array_GC2X_R4(479, 0)
            frmGovernor.udGenSetSpeed.Value = Parameter_array_GC2X_R4(480, 0) / Parameter_array_GC2X_R4(480, 5)
            frmGovernor.udGenPIDKp.Value = Parameter_array_GC2X_R4(481, 0) / Parameter_array_GC2X_R4(481, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_GC2X_R4(482, 0) / Parameter_array_GC2X_R4(482, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_GC2X_R4(483, 0) / Parameter_array_GC2X_R4(483, 5)
            frmGovernor.udGenDither.Value = Parameter_array_GC2X_R4(484, 0) / Parameter_array_GC2X_R4(484, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_GC2X_R4(485, 0) / Parameter_array_GC2X_R4(485, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_GC2X_R4(486, 0) / Parameter_array_GC2X_R4(486, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_GC2X_R4(487, 0) / Parameter_array_GC2X_R4(487, 5)

            ' The engine group mirrors the generator group row for row, eight rows further on.
            frmGovernor.udEngSetSpeed.Value = Parameter_array_GC2X_R4(488, 0) / Parameter_array_GC2X_R4(488, 5)
            frmGovernor.udEngPIDKp.Value = Parameter_array_GC2X_R4(489, 0) / Parameter_array_GC2X_R4(489, 5)
            frmGovernor.udEngPIDKi.Value = Parameter_array_GC2X_R4(490, 0) / Parameter_array_GC2X_R4(490, 5)
            frmGovernor.udEngPIDKd.Value = Parameter_array_GC2X_R4(491, 0) / Parameter_array_GC2X_R4(491, 5)
            frmGovernor.udEngDither.Value = Parameter_array_GC2X_R4(492, 0) / Parameter_array_GC2X_R4(492, 5)
            frmGovernor.udEngGSTrigger.Value = Parameter_array_GC2X_R4(493, 0) / Parameter_array_GC2X_R4(493, 5)
            frmGovernor.udEngLoadFact.Value = Parameter_array_GC2X_R4(494, 0) / Parameter_array_GC2X_R4(494, 5)
            frmGovernor.udEngUnloadFact.Value = Parameter_array_GC2X_R4(495, 0) / Parameter_array_GC2X_R4(495, 5)


            ' Crank boost (row 496) is unscaled, and rows 497 to 502 use their own divisors.
            frmGovernor.udCrankBoost1.Value = Parameter_array_GC2X_R4(496, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_GC2X_R4(497, 0) / Parameter_array_GC2X_R4(497, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_GC2X_R4(498, 0) / Parameter_array_GC2X_R4(498, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_GC2X_R4(499, 0) / Parameter_array_GC2X_R4(499, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_GC2X_R4(500, 0) / Parameter_array_GC2X_R4(500, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_GC2X_R4(501, 0) / Parameter_array_GC2X_R4(501, 5)
            frmGovernor.udRunSteps.Value = Parameter_array_GC2X_R4(502, 0) / Parameter_array_GC2X_R4(502, 5)

            ' Names come from Aux_Inputs_Strings32 entries 0 to 20, and TrimEnd strips trailing
            ' white space from each one. A Nothing entry would make ToString fail and send the
            ' load to the Catch.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd

            ' Entries 9 to 19 name the inputs and alarms on the sensor-calibration form.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(10).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(11).ToString.TrimEnd
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings32(12).ToString.TrimEnd
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings32(13).ToString.TrimEnd
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings32(14).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(15).ToString.TrimEnd
            InputSensorCalib.tbS1AuxiliaryName.Text = Aux_Inputs_Strings32(16).ToString.TrimEnd
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings32(17).ToString.TrimEnd
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = Aux_Inputs_Strings32(18).ToString.TrimEnd
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = Aux_Inputs_Strings32(19).ToString.TrimEnd
            ' Entry 20 is not an input name; it fills the profile identifier on the module form.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(20).ToString.TrimEnd

        Catch ex As Exception
            ' The exception is discarded, so the caller learns only that the copy stopped, not at
            ' which row. Controls written before the failure are not reverted.
            Return False
        End Try
        ' Reached only when every assignment in the Try completed.
        Return True
    End Function

End Module
