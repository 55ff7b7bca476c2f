Partial Module M_SGC421__R2

    ''' <summary>
    ''' Copies the stored profile in Parameter_array_SGC421_R2 into the settings forms. It returns
    ''' True only when every assignment has run. Column 0 of a row holds the stored value. Where a
    ''' control shows a scaled number, column 5 of the same row is its divisor: raw 2305 with
    ''' divisor 10 shows as 230.5.
    ''' </summary>
    Public Function InitialiseControlsFromFile_SGC421_R2() As Boolean
        ' Any exception stops the load at that point and returns False. Controls filled before the
        ' failure keep their new values; nothing is rolled back. Each assignment can also raise
        ' the control's change events, so their handlers run during the load.
        Try
            ' Load stored information to the controls.

            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_SGC421_R2(0, 0)
            ' CheckState accepts only 0, 1 or 2 (Unchecked, Checked, Indeterminate), and any other
            ' stored value throws. SelectedIndex throws below -1 or at or beyond the item count.
            ' Either way the whole load fails.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_SGC421_R2(1, 0)
            ' Rows 2 to 4 are consecutive check states. Each one is converted implicitly from the
            ' stored number, with no divisor involved.
            frmModule.chDeepSleepEn.CheckState = Parameter_array_SGC421_R2(2, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_SGC421_R2(3, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_SGC421_R2(4, 0)
            ' The language row selects by position, so the stored number must match the order of
            ' the items already loaded into cbLanguage.
            frmModule.cbLanguage.SelectedIndex = Parameter_array_SGC421_R2(5, 0)
            ' Stored unscaled. For up-down controls, a value outside Minimum..Maximum throws, and
            ' so does a zero divisor in column 5, because the result cannot become a Decimal.
            frmModule.udContrast.Value = Parameter_array_SGC421_R2(6, 0)
            ' Row 7 follows the contrast row 6. This keeps the module rows 0 to 7 together before
            ' the communication rows begin at 8.
            frmModule.chPowerSaveMode.CheckState = Parameter_array_SGC421_R2(7, 0)

            ' Communication settings occupy rows 8 to 11. The mode, baud rate and parity are
            ' positional indexes into their combo lists.
            frmModule.cbCommMode.SelectedIndex = Parameter_array_SGC421_R2(8, 0)
            ' Only this up-down control is given text rather than a Value. The row is written in
            ' its plain text form, and no column-5 divisor is applied.
            frmModule.udMBSlave.Text = Parameter_array_SGC421_R2(9, 0).ToString()
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_SGC421_R2(10, 0)
            frmModule.cbParityBit.SelectedIndex = Parameter_array_SGC421_R2(11, 0)

            'Scheduler
            frmModule.cbSchedEnable1.CheckState = Parameter_array_SGC421_R2(19, 0)
            ' This must be set before the branch below, which reads the index back from the
            ' control. Index 0 means Everyday, 1 means Weekly, and anything else, including -1,
            ' means Monthly. Everyday leaves the weekday and month-day controls as they were.
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_SGC421_R2(20, 0)

            ' Weekly and Monthly both read row NumberOfAuxiliaryStings for schedule 1, while
            ' schedule 2 reads the fixed row 27 for the same field. An index the list rejects
            ' never reaches this test, because the assignment above throws first.
            If frmModule.cbShedOccur1.SelectedIndex = 0 Then
                'Everyday
                frmModule.lblSchdDailyNote1.Text = "Runs Everyday"
            ElseIf frmModule.cbShedOccur1.SelectedIndex = 1 Then
                'Weekly
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_SGC421_R2(NumberOfAuxiliaryStings, 0)
            Else
                'Monthly
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_SGC421_R2(NumberOfAuxiliaryStings, 0)
            End If

            Dim Shd_1_StartHour As Integer = 0
            Dim Shd_1_StartMin As Integer = 0

            Dim dfi_shd_1_StartTime As New System.Globalization.DateTimeFormatInfo

            dfi_shd_1_StartTime.TimeSeparator = ":"

            ' The start time is packed as HHMM in one integer: 1430 splits into hour 14 (\ 100)
            ' and minute 30 (Mod 100).
            Dim time As Integer = Parameter_array_SGC421_R2(22, 0)
            ' Integer division truncates toward zero. A negative stored value such as -130 splits
            ' into hour -1 and minute -30, which puts the picker before today's midnight.
            Shd_1_StartHour = time \ 100
            Shd_1_StartMin = time Mod 100

            ' Built on today's date, so only the time of day matters. Hours of 24 or more, or
            ' minutes of 60 or more, roll forward instead of throwing: 2575 becomes 26:15, which
            ' is 02:15 the next day.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(Shd_1_StartHour).AddMinutes(Shd_1_StartMin)

            Dim Shd_1_Duration As Integer = 0
            ' The duration uses the same HHMM packing: 230 fills 2 hours and 30 minutes.
            Shd_1_Duration = Parameter_array_SGC421_R2(23, 0)

            ' Minutes are not carried into hours here. A stored 90 gives 0 hours and 90 minutes,
            ' so the minutes control's Maximum must allow 90 or the load stops at this line.
            frmModule.udSchedDurationHrs1.Value = Shd_1_Duration \ 100
            frmModule.udSchedDurationMins1.Value = Shd_1_Duration Mod 100

            frmModule.chSchdLoadEn1.CheckState = Parameter_array_SGC421_R2(24, 0)

            ' Schedule 2 takes rows 25 to 30 in the order enable, occurrence, weekday or month
            ' day, start time, duration and load enable.
            frmModule.cbSchedEnable2.CheckState = Parameter_array_SGC421_R2(25, 0)
            ' As for schedule 1, this index must be in place before the branch below reads it back
            ' from the control.
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_SGC421_R2(26, 0)

            ' Row 27 feeds either the weekday combo as an index or the month-day up-down as a
            ' Value. The same stored number serves both meanings, depending on the occurrence
            ' chosen from row 26.
            If frmModule.cbShedOccur2.SelectedIndex = 0 Then
                'Everyday
                frmModule.lblSchdDailyNote2.Text = "Runs Everyday"
            ElseIf frmModule.cbShedOccur2.SelectedIndex = 1 Then
                'Weekly
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_SGC421_R2(27, 0)
            Else
                'Monthly
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_SGC421_R2(27, 0)
            End If

            Dim Shd_2_StartHour As Integer = 0
            Dim Shd_2_StartMin As Integer = 0

            Dim dfi_shd_2_StartTime As New System.Globalization.DateTimeFormatInfo

            dfi_shd_2_StartTime.TimeSeparator = ":"

            ' Row 28 uses the HHMM packing: 745 splits into hour 7 and minute 45, shown as 07:45
            ' on today's date.
            Dim time2 As Integer = Parameter_array_SGC421_R2(28, 0)
            Shd_2_StartHour = time2 \ 100
            Shd_2_StartMin = time2 Mod 100

            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(Shd_2_StartHour).AddMinutes(Shd_2_StartMin)

            ' The schedule 1 variable is reused here for schedule 2's duration from row 29, split
            ' the same way.
            Shd_1_Duration = Parameter_array_SGC421_R2(29, 0)

            ' Hours and minutes come from row 29 exactly as for schedule 1: 145 fills 1 hour and
            ' 45 minutes.
            frmModule.udSchedDurationHrs2.Value = Shd_1_Duration \ 100
            frmModule.udSchedDurationMins2.Value = Shd_1_Duration Mod 100

            ' Row 30 is the last scheduler row. The night mode settings continue from row 31
            ' further down.
            frmModule.chSchdLoadEn2.CheckState = Parameter_array_SGC421_R2(30, 0)


            ' Rows 12 to 18 are read after the scheduler rows 19 to 30. Reading order does not
            ' matter; only the row each control takes.
            frmModule.chBtsEn.CheckState = Parameter_array_SGC421_R2(12, 0)

            ' The threshold is scaled by its column-5 divisor, while the delay and duration below
            ' are taken unscaled.
            frmModule.udBtsTh.Value = Parameter_array_SGC421_R2(13, 0) / Parameter_array_SGC421_R2(13, 5)
            frmModule.udBtsDelay.Value = Parameter_array_SGC421_R2(14, 0)
            frmModule.udBtsDGDuratn.Value = Parameter_array_SGC421_R2(15, 0)

            ' Rows 16 to 18 hold the cyclic mode check state, then the off value, then the on
            ' value. Both values go straight into Value without a divisor.
            frmModule.cbCyclicDGMode.CheckState = Parameter_array_SGC421_R2(16, 0)
            frmModule.udCyclicDGModeOff.Value = Parameter_array_SGC421_R2(17, 0)
            frmModule.udCyclicDGModeOn.Value = Parameter_array_SGC421_R2(18, 0)

            'Night Mode Settings
            frmModule.chNightModeEnable.CheckState = Parameter_array_SGC421_R2(31, 0)
            ' These night-mode variables are not declared here, so their values stay set after
            ' this function returns. The start time uses the same HHMM packing: 2230 gives 22:30.
            NightModeStartTime = Parameter_array_SGC421_R2(32, 0)

            NightModeStartHour = NightModeStartTime \ 100
            NightModeStartMin = NightModeStartTime Mod 100

            frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)
            ' Row 33 closes the night mode group and is applied unscaled, unlike the divided
            ' thresholds further down.
            frmModule.udNIghtModeOffDuration.Value = Parameter_array_SGC421_R2(33, 0)

            ' GetStringFromInteger turns the stored row value into a string using its second
            ' argument, and SelectedItem then picks the list entry equal to that string. If no
            ' entry matches, the selection stays where it was and nothing throws, so an earlier
            ' choice can survive the load.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(34, 0), 47)

            ' Each digital input takes five consecutive rows in the order source, polarity,
            ' action, activation and delay. Input n, counting A as 0, therefore starts at row 34 +
            ' 5n.
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(35, 0), 166)

            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(36, 0), 157)

            ' Each of the four combo kinds passes the same second argument for every input from A
            ' to I: 47 for sources, 166 for polarity, 157 for action and 55 for activation.
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(37, 0), 55)

            ' The fifth row of each input group is the delay, written to Value without a divisor.
            DigitalInputs.udDIADelay.Value = Parameter_array_SGC421_R2(38, 0)

            ' Input B starts at 34 + 5 × 1 = 39, directly after input A's delay at 38.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(39, 0), 47)

            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(40, 0), 166)

            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(41, 0), 157)

            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(42, 0), 55)

            DigitalInputs.udDIBDelay.Value = Parameter_array_SGC421_R2(43, 0)

            ' Input C starts at 34 + 5 × 2 = 44 and runs to its delay at 48.
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(44, 0), 47)

            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(45, 0), 166)

            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(46, 0), 157)

            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(47, 0), 55)

            DigitalInputs.udDICDelay.Value = Parameter_array_SGC421_R2(48, 0)

            ' Input D spans rows 49 to 53.
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(49, 0), 47)

            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(50, 0), 166)

            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(51, 0), 157)

            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(52, 0), 55)

            DigitalInputs.udDIDDelay.Value = Parameter_array_SGC421_R2(53, 0)

            ' Input E spans rows 54 to 58.
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(54, 0), 47)

            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(55, 0), 166)

            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(56, 0), 157)

            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(57, 0), 55)

            DigitalInputs.udDIEDelay.Value = Parameter_array_SGC421_R2(58, 0)

            ' From input F the control names change form, but the five-row stride continues: F
            ' spans rows 59 to 63.
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(59, 0), 47)

            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(60, 0), 166)

            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(61, 0), 157)

            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(62, 0), 55)

            DigitalInputs.udDI2FDelay.Value = Parameter_array_SGC421_R2(63, 0)

            ' Input G starts at 34 + 5 × 6 = 64 and runs through 68.
            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(64, 0), 47)

            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(65, 0), 166)

            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(66, 0), 157)

            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(67, 0), 55)

            DigitalInputs.udDI2GDelay.Value = Parameter_array_SGC421_R2(68, 0)

            ' Input H spans rows 69 to 73.
            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(69, 0), 47)

            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(70, 0), 166)

            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(71, 0), 157)

            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(72, 0), 55)

            DigitalInputs.udDI2HDelay.Value = Parameter_array_SGC421_R2(73, 0)

            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(74, 0), 47)

            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(75, 0), 166)

            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(76, 0), 157)

            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(77, 0), 55)

            DigitalInputs.udDI2IDelay.Value = Parameter_array_SGC421_R2(78, 0)

            ' Sensor row layout is as follows. LOP resistive settings use 79-85 and its curve
            ' 86-105. FLS uses 106-120 with its curve at 121-140. Engine temperature uses 141-147
            ' with its curve at 148-167. S1 uses 168-183 with its curve at 184-203. S2 uses
            ' 204-215 with its curve at 216-235. LOP current uses 236-247 with its curve at
            ' 248-267. S4 uses 268-279 with its curve at 280-299. Outputs start at 300.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_SGC421_R2(79, 0)

            ' This call uses the same second argument as the sources on the digital inputs form.
            ' The string it returns must still appear in this combo's own item list for the
            ' selection to change.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(80, 0), 47)

            ' On this form only the source goes through GetStringFromInteger; polarity, action and
            ' activation are set by index.
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_SGC421_R2(81, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_SGC421_R2(82, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_SGC421_R2(83, 0)
            ' Row 84 is also the base of the LOP curve index in the loop below (84 + 2 + 2k),
            ' although the curve itself starts at row 86.
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_SGC421_R2(84, 0)

            ' Row 85 is the last LOP resistive setting. The loop writes its y index as 85 + 2 +
            ' 2k, so the first y row is 87.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_SGC421_R2(85, 0)


            ' The FLS block begins at row 106. Its five-row digital-input group follows at 107 to
            ' 111, in the same order as for LOP.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_SGC421_R2(106, 0)

            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(107, 0), 47)

            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_SGC421_R2(108, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_SGC421_R2(109, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_SGC421_R2(110, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_SGC421_R2(111, 0)

            ' FLS shutdown and warning each take an enable row followed by a scaled threshold row:
            ' 112 with 113, and 114 with 115.
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_SGC421_R2(112, 0)
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_SGC421_R2(113, 0) / Parameter_array_SGC421_R2(113, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_SGC421_R2(114, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_SGC421_R2(115, 0) / Parameter_array_SGC421_R2(115, 5)

            ' Fuel capacity divides row 116 by its own divisor. With divisor 1 a raw 500 shows as
            ' 500; with divisor 10 it shows as 50.
            InputSensorCalib.udFuelCap.Value = Parameter_array_SGC421_R2(116, 0) / Parameter_array_SGC421_R2(116, 5)

            ' The theft alarm enable at 117 and its threshold at 118 follow the same
            ' enable-then-threshold pairing.
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_SGC421_R2(117, 0)

            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_SGC421_R2(118, 0) / Parameter_array_SGC421_R2(118, 5)

            ' Rows 119 and 120 finish the FLS settings. The FLS curve loop uses them as its base
            ' (119 + 2 + 2k and 120 + 2 + 2k), so the curve starts at 121.
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_SGC421_R2(119, 0)

            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_SGC421_R2(120, 0)

            ' Engine temperature follows the LOP resistive layout: selection at 141, digital-input
            ' group at 142 to 146, and fault action at 147.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_SGC421_R2(141, 0)

            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(142, 0), 47)

            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_SGC421_R2(143, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_SGC421_R2(144, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_SGC421_R2(145, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_SGC421_R2(146, 0)
            ' Row 147 is also the base of the engine temperature y index in the loop below, so the
            ' first y row is 149.
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_SGC421_R2(147, 0)

            ' This must be set before the S1 curve branch further down, which reads the selected
            ' item text back.
            InputSensorCalib.cbS1SensorSelection.SelectedIndex = Parameter_array_SGC421_R2(168, 0)

            ' S1 keeps the same five-row digital-input group at rows 169 to 173.
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(169, 0), 47)
            InputSensorCalib.cbDIMPolarity.SelectedIndex = Parameter_array_SGC421_R2(170, 0)
            InputSensorCalib.cbDIMAction.SelectedIndex = Parameter_array_SGC421_R2(171, 0)
            InputSensorCalib.cbDIMActiv.SelectedIndex = Parameter_array_SGC421_R2(172, 0)
            InputSensorCalib.udDIMDelay.Value = Parameter_array_SGC421_R2(173, 0)
            ' Rows 174 to 178 hold the S1 threshold type, followed by the shutdown and the warning
            ' enable/threshold pairs.
            InputSensorCalib.cbS1AuxThresholdType.SelectedIndex = Parameter_array_SGC421_R2(174, 0)
            InputSensorCalib.chS1AuxShutdownEnable.CheckState = Parameter_array_SGC421_R2(175, 0)
            InputSensorCalib.udS1AuxShutdownThreshold.Value = Parameter_array_SGC421_R2(176, 0) / Parameter_array_SGC421_R2(176, 5)

            InputSensorCalib.chS1AuxWarningEnable.CheckState = Parameter_array_SGC421_R2(177, 0)

            ' Row 179 is skipped here. It is read only after the curve loop, where the S1
            ' selection decides which fault-action control receives it.
            InputSensorCalib.udS1AuxWarningThreshold.Value = Parameter_array_SGC421_R2(178, 0) / Parameter_array_SGC421_R2(178, 5)

            ' The shelter thresholds, delay and run duration are stored unscaled.
            InputSensorCalib.udS1ShelterHighThreshold.Value = Parameter_array_SGC421_R2(180, 0)
            InputSensorCalib.udS1ShelterLowThreshold.Value = Parameter_array_SGC421_R2(181, 0)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = Parameter_array_SGC421_R2(182, 0)
            ' Row 183 ends the S1 settings and is the base of the S1 curve index (183 + 2 + 2m),
            ' so the curve y values begin at 185.
            InputSensorCalib.udS1ShelterDGRunDuration.Value = Parameter_array_SGC421_R2(183, 0)

            ' S2 starts at 204 and follows the S1 layout without the shelter fields. Its
            ' digital-input group is 205 to 209, and the threshold type, pairs and fault action
            ' run on to 215.
            InputSensorCalib.cbS2SensorSelection.SelectedIndex = Parameter_array_SGC421_R2(204, 0)

            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(205, 0), 47)

            InputSensorCalib.cbDINPolarity.SelectedIndex = Parameter_array_SGC421_R2(206, 0)
            InputSensorCalib.cbDINAction.SelectedIndex = Parameter_array_SGC421_R2(207, 0)
            InputSensorCalib.cbDINActiv.SelectedIndex = Parameter_array_SGC421_R2(208, 0)
            InputSensorCalib.udDINDelay.Value = Parameter_array_SGC421_R2(209, 0)

            InputSensorCalib.cbS2ThresholdType.SelectedIndex = Parameter_array_SGC421_R2(210, 0)

            InputSensorCalib.chS2ShutdownEnable.CheckState = Parameter_array_SGC421_R2(211, 0)

            ' The S2 thresholds at 212 and 214 use their own column-5 divisors: raw 45 with
            ' divisor 10 shows as 4.5.
            InputSensorCalib.udS2ShutdownThreshold.Value = Parameter_array_SGC421_R2(212, 0) / Parameter_array_SGC421_R2(212, 5)

            InputSensorCalib.chS2WarningEnable.CheckState = Parameter_array_SGC421_R2(213, 0)

            InputSensorCalib.udS2WarningThreshold.Value = Parameter_array_SGC421_R2(214, 0) / Parameter_array_SGC421_R2(214, 5)

            ' Row 215 is the base of the S2 curve y index in the loop, so that curve runs from 216
            ' to 235.
            InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex = Parameter_array_SGC421_R2(215, 0)

            Dim multiplier As Double = Parameter_array_SGC421_R2(212, 5)

            ' The LOP current block starts at 236. This selection must be in place before the
            ' later text comparison that chooses how its curve is shown.
            InputSensorCalib.cbLOPCurrSelectn.SelectedIndex = Parameter_array_SGC421_R2(236, 0)

            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(237, 0), 47)

            InputSensorCalib.cbDIOPolarity.SelectedIndex = Parameter_array_SGC421_R2(238, 0)
            InputSensorCalib.cbDIOAction.SelectedIndex = Parameter_array_SGC421_R2(239, 0)
            InputSensorCalib.cbDIOActivation.SelectedIndex = Parameter_array_SGC421_R2(240, 0)
            InputSensorCalib.udDIODelay.Value = Parameter_array_SGC421_R2(241, 0)
            ' Rows 242 to 247 hold the threshold type, the shutdown and warning pairs, and the
            ' fault action for this block.
            InputSensorCalib.cbS3ThresholdType.SelectedIndex = Parameter_array_SGC421_R2(242, 0)

            InputSensorCalib.chLOPCurShtEn.CheckState = Parameter_array_SGC421_R2(243, 0)

            InputSensorCalib.udLOPCurShtThresh.Value = Parameter_array_SGC421_R2(244, 0) / Parameter_array_SGC421_R2(244, 5)

            InputSensorCalib.chLOPCurWarnEn.CheckState = Parameter_array_SGC421_R2(245, 0)

            InputSensorCalib.udLOPCurWarnThresh.Value = Parameter_array_SGC421_R2(246, 0) / Parameter_array_SGC421_R2(246, 5)

            InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex = Parameter_array_SGC421_R2(247, 0)


            ' S4 starts at 268 with the same layout as the LOP current block. This index must be
            ' set before the S4 curve branch reads its text back.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_SGC421_R2(268, 0)


            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(269, 0), 47)

            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_SGC421_R2(270, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_SGC421_R2(271, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_SGC421_R2(272, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_SGC421_R2(273, 0)
            InputSensorCalib.cbS4ThresholdType.SelectedIndex = Parameter_array_SGC421_R2(274, 0)
            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_SGC421_R2(275, 0)
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_SGC421_R2(276, 0) / Parameter_array_SGC421_R2(276, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_SGC421_R2(277, 0)
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_SGC421_R2(278, 0) / Parameter_array_SGC421_R2(278, 5)
            ' Row 279 is the base of the S4 curve y index (279 + 2 + 2m), so the S4 curve occupies
            ' rows 280 to 299.
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_SGC421_R2(279, 0)

            ' Loads four ten-point curves in one pass. Point k sits at two rows: x at base+2k and
            ' y at base+2k+1. For example, 84 + 2 + (k * 2) is 86+2k, so the LOP curve runs
            ' 86..105, and k = 9 gives rows 104 and 105. x values are shown unscaled, and y values
            ' use their own row's divisor.
            Dim k As Integer = 0

            ' All four curves share the counter k, so each pass fills point k of every curve
            ' before moving on to k + 1.
            For k = 0 To 9

                InputSensorCalib.tbLOPx(k).Text = Parameter_array_SGC421_R2(84 + 2 + (k * 2), 0).ToString()
                ' A y value's divisor is read from the same row as the value itself; for k = 0
                ' that is row 87, column 5.
                InputSensorCalib.tbLOPy(k).Text = (Parameter_array_SGC421_R2(85 + 2 + (k * 2), 0) / Parameter_array_SGC421_R2(85 + 2 + (k * 2), 5)).ToString

                ' Engine temperature x rows are 146 + 2 + 2k = 148 + 2k. So k = 9 lands on 166,
                ' with the matching y on 167, just before S1 starts at 168.
                InputSensorCalib.tbETx(k).Text = Parameter_array_SGC421_R2(146 + 2 + (k * 2), 0).ToString()
                ' The temperature y is stored with an offset of 273 and no divisor: 363 shows as
                ' 90.
                InputSensorCalib.tbETy(k).Text = (Parameter_array_SGC421_R2(147 + 2 + (k * 2), 0) - 273).ToString

                ' FLS x rows are 121 + 2k and y rows are 122 + 2k. So k = 9 reads 139 and 140, the
                ' last rows before engine temperature at 141.
                InputSensorCalib.tbFLSx(k).Text = Parameter_array_SGC421_R2(119 + 2 + (k * 2), 0).ToString()
                InputSensorCalib.tbFLSy(k).Text = (Parameter_array_SGC421_R2(120 + 2 + (k * 2), 0) / Parameter_array_SGC421_R2(120 + 2 + (k * 2), 5)).ToString

                ' S2 x rows are 216 + 2k. So k = 9 reads 234 and 235, just before the LOP current
                ' block at 236.
                InputSensorCalib.tbS2x(k).Text = Parameter_array_SGC421_R2(214 + 2 + (k * 2), 0).ToString
                InputSensorCalib.tbS2y(k).Text = (Parameter_array_SGC421_R2(215 + 2 + (k * 2), 0) / Parameter_array_SGC421_R2(215 + 2 + (k * 2), 5)).ToString

            Next

            ' This compares the displayed item text, so these strings must match the combo's items
            ' exactly. Row 179 goes to a different fault-action control depending on the
            ' selection. For any other selection, the S1 curve boxes keep whatever they held.
            If (InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor") Then

                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex = Parameter_array_SGC421_R2(179, 0)

                Dim m As Integer = 0

                For m = 0 To 9

                    ' S1 x rows are 184 + 2m and y rows are 185 + 2m, so m = 9 reads 202 and 203.
                    ' The x values are shown unscaled.
                    InputSensorCalib.tbS1x(m).Text = Parameter_array_SGC421_R2(182 + 2 + (m * 2), 0).ToString
                    ' Divides by a fixed 10, not by the row divisor: 255 shows as 25.5. The Double
                    ' becomes text by implicit conversion.
                    InputSensorCalib.tbS1y(m).Text = Parameter_array_SGC421_R2(183 + 2 + (m * 2), 0) / 10

                Next

            ElseIf (InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor") Then
                ' In the shelter case cbS1AuxCircuitFaultAction is not touched, so it keeps
                ' whatever it showed before the load.
                InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex = Parameter_array_SGC421_R2(179, 0)
                Dim m As Integer = 0
                For m = 0 To 9

                    InputSensorCalib.tbS1x(m).Text = Parameter_array_SGC421_R2(182 + 2 + (m * 2), 0).ToString
                    ' Uses the same 273 offset as the engine temperature curve.
                    InputSensorCalib.tbS1y(m).Text = Parameter_array_SGC421_R2(183 + 2 + (m * 2), 0) - 273

                Next
            Else

                ' Any other selection, including none, sends row 179 to the same control as the S1
                ' Sensor branch.
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex = Parameter_array_SGC421_R2(179, 0)

            End If


            ' The selection text decides how x is shown. These three selections show x unscaled,
            ' while "0-5V Sensor" divides x by 10 (25 shows as 2.5). Any other selection leaves
            ' the curve boxes untouched. This depends on cbLOPCurrSelectn having already been set
            ' from row 236.
            If ((InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor") Or (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "4-20mA Sensor") Or (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure")) Then

                Dim m As Integer = 0

                For m = 0 To 9

                    ' LOP current x rows are 248 + 2m and y rows are 249 + 2m, so m = 9 reads 266
                    ' and 267, just before S4 at 268. The test above uses Or, so every comparison
                    ' is evaluated even after one matches.
                    InputSensorCalib.tbLOPCurrx(m).Text = Parameter_array_SGC421_R2(246 + 2 + (m * 2), 0).ToString
                    InputSensorCalib.tbLOPCurry(m).Text = (Parameter_array_SGC421_R2(247 + 2 + (m * 2), 0) / Parameter_array_SGC421_R2(247 + 2 + (m * 2), 5)).ToString

                Next

            ElseIf ((InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor")) Then

                Dim m As Integer = 0
                For m = 0 To 9

                    ' The Double from the division becomes the box's text by implicit conversion.
                    ' Only x is divided by 10 in this branch.
                    InputSensorCalib.tbLOPCurrx(m).Text = Parameter_array_SGC421_R2(246 + 2 + (m * 2), 0) / 10

                    ' The y value is handled exactly as in the unscaled branch, so the two
                    ' branches differ only in how x is shown.
                    InputSensorCalib.tbLOPCurry(m).Text = (Parameter_array_SGC421_R2(247 + 2 + (m * 2), 0) / Parameter_array_SGC421_R2(247 + 2 + (m * 2), 5)).ToString

                Next
            End If

            ' The S4 curve at rows 280-299 follows the same selection rules as the LOP current
            ' curve.
            If ((InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor") Or (InputSensorCalib.cbS4SensorSelection.SelectedItem = "4-20mA Sensor")) Then

                Dim m As Integer = 0

                For m = 0 To 9

                    ' S4 x rows are 280 + 2m and y rows are 281 + 2m, so m = 9 reads 298 and 299,
                    ' the last rows before the outputs at 300. Only two selection texts lead here,
                    ' not the three used for LOP current.
                    InputSensorCalib.tbS4x(m).Text = Parameter_array_SGC421_R2(278 + 2 + (m * 2), 0).ToString
                    InputSensorCalib.tbS4y(m).Text = (Parameter_array_SGC421_R2(279 + 2 + (m * 2), 0) / Parameter_array_SGC421_R2(279 + 2 + (m * 2), 5)).ToString

                Next

            ElseIf (InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor") Then

                Dim m As Integer = 0
                For m = 0 To 9

                    ' As for LOP current, a stored 48 in an S4 x row shows as 4.8 under the 0-5V
                    ' selection.
                    InputSensorCalib.tbS4x(m).Text = Parameter_array_SGC421_R2(278 + 2 + (m * 2), 0) / 10

                    InputSensorCalib.tbS4y(m).Text = (Parameter_array_SGC421_R2(279 + 2 + (m * 2), 0) / Parameter_array_SGC421_R2(279 + 2 + (m * 2), 5)).ToString

                Next
            End If

            ' Each output uses a pair of rows: source at the even row 300+2n and polarity at the
            ' next odd row. The nine outputs cover 300-317.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(300, 0), 144)
            ' Output B uses n = 1, so its source is at row 302 and its polarity at 303.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(302, 0), 144)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(304, 0), 144)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(306, 0), 144)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(308, 0), 144)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(310, 0), 144)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(312, 0), 144)
            ' The two Pfc outputs use n = 7 and n = 8, so their sources sit at rows 314 and 316.
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(314, 0), 144)
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(316, 0), 144)

            ' All sources are set before any polarity. Each polarity is a positional index read
            ' from the odd row next to its source.
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_SGC421_R2(301, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_SGC421_R2(303, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_SGC421_R2(305, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_SGC421_R2(307, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_SGC421_R2(309, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_SGC421_R2(311, 0)
            frmOutputs.cbDOGPol.SelectedIndex = Parameter_array_SGC421_R2(313, 0)
            frmOutputs.cbDOPfcAPol.SelectedIndex = Parameter_array_SGC421_R2(315, 0)
            ' The output rows end at 317, and the timers begin at 318.
            frmOutputs.cbDOPfcBPol.SelectedIndex = Parameter_array_SGC421_R2(317, 0)

            ''timers
            ''timers
            frmTimers.udCrankTime.Value = Parameter_array_SGC421_R2(318, 0) / Parameter_array_SGC421_R2(318, 5)
            ' Timer rows 318-336 map one to one to controls. FailStop (328) and StopSol (329) are
            ' assigned out of row order, so the pairing follows the row number, not the line
            ' order.
            frmTimers.udCrankRest.Value = Parameter_array_SGC421_R2(319, 0) / Parameter_array_SGC421_R2(319, 5)
            ' Each timer divides by its own row's divisor: raw 150 with divisor 10 shows as 15.
            frmTimers.udManStartDelay.Value = Parameter_array_SGC421_R2(320, 0) / Parameter_array_SGC421_R2(320, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_SGC421_R2(321, 0) / Parameter_array_SGC421_R2(321, 5)
            frmTimers.udMonOn.Value = Parameter_array_SGC421_R2(322, 0) / Parameter_array_SGC421_R2(322, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_SGC421_R2(323, 0) / Parameter_array_SGC421_R2(323, 5)
            frmTimers.udGenTrans.Value = Parameter_array_SGC421_R2(324, 0) / Parameter_array_SGC421_R2(324, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_SGC421_R2(325, 0) / Parameter_array_SGC421_R2(325, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_SGC421_R2(326, 0) / Parameter_array_SGC421_R2(326, 5)

            frmTimers.udCoolTime.Value = Parameter_array_SGC421_R2(327, 0) / Parameter_array_SGC421_R2(327, 5)
            frmTimers.udStopSol.Value = Parameter_array_SGC421_R2(329, 0) / Parameter_array_SGC421_R2(329, 5)
            frmTimers.udFailStop.Value = Parameter_array_SGC421_R2(328, 0) / Parameter_array_SGC421_R2(328, 5)
            frmTimers.udTransTime.Value = Parameter_array_SGC421_R2(330, 0) / Parameter_array_SGC421_R2(330, 5)

            ' Six module timers fill rows 331 to 336 in order, each scaled by its own divisor.
            frmTimers.ud1ModuleTimers.Value = Parameter_array_SGC421_R2(331, 0) / Parameter_array_SGC421_R2(331, 5)
            frmTimers.ud2ModuleTimers.Value = Parameter_array_SGC421_R2(332, 0) / Parameter_array_SGC421_R2(332, 5)
            frmTimers.ud3ModuleTimers.Value = Parameter_array_SGC421_R2(333, 0) / Parameter_array_SGC421_R2(333, 5)
            frmTimers.ud4ModuleTimers.Value = Parameter_array_SGC421_R2(334, 0) / Parameter_array_SGC421_R2(334, 5)
            frmTimers.ud5ModuleTimers.Value = Parameter_array_SGC421_R2(335, 0) / Parameter_array_SGC421_R2(335, 5)
            frmTimers.ud6ModuleTimers.Value = Parameter_array_SGC421_R2(336, 0) / Parameter_array_SGC421_R2(336, 5)

            'generator
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_SGC421_R2(337, 0))
            ' Any non-zero value in row 337 selects Yes. Both buttons are written, so exactly one
            ' ends up checked.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_SGC421_R2(337, 0))
            ' Rows 338 and 339 select the pole count and the AC system by their position in the
            ' lists.
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_SGC421_R2(338, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_SGC421_R2(339, 0)
            ' The load voltage and frequency at rows 340 and 341 are scaled by their own divisors.
            frmGenerator.udLoadVolt.Value = Parameter_array_SGC421_R2(340, 0) / Parameter_array_SGC421_R2(340, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_SGC421_R2(341, 0) / Parameter_array_SGC421_R2(341, 5)
            ' Phase reversal detection at 342 comes before its action at 343. Row 344 then sets
            ' cbLMAutoLoadTfr.
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_SGC421_R2(342, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_SGC421_R2(343, 0)

            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_SGC421_R2(344, 0)

            frmGenerator.chAltWaveDetection.CheckState = Parameter_array_SGC421_R2(345, 0)
            frmGenerator.chUVShut.CheckState = Parameter_array_SGC421_R2(346, 0)
            ' The UV shutdown threshold at 347 is assigned before the OV shutdown pair, even
            ' though the UV warning rows 348 and 349 lie between them.
            frmGenerator.udUVShutTh.Value = Parameter_array_SGC421_R2(347, 0) / Parameter_array_SGC421_R2(347, 5)

            ' Voltage rows interleave shutdown and warning. UV shutdown uses 346/347, UV warning
            ' 348/349, OV shutdown 350/351 and OV warning 352/353. The frequency rows 354-361
            ' follow the same pattern.
            frmGenerator.chOVShut.CheckState = Parameter_array_SGC421_R2(350, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_SGC421_R2(351, 0) / Parameter_array_SGC421_R2(351, 5)
            frmGenerator.chUVWar.CheckState = Parameter_array_SGC421_R2(348, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_SGC421_R2(349, 0) / Parameter_array_SGC421_R2(349, 5)

            frmGenerator.chOVWar.CheckState = Parameter_array_SGC421_R2(352, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_SGC421_R2(353, 0) / Parameter_array_SGC421_R2(353, 5)

            ' The frequency rows map as UF shutdown 354/355, UF warning 356/357, OF shutdown
            ' 358/359 and OF warning 360/361.
            frmGenerator.chUFShut.CheckState = Parameter_array_SGC421_R2(354, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_SGC421_R2(355, 0) / Parameter_array_SGC421_R2(355, 5)
            frmGenerator.chOFShut.CheckState = Parameter_array_SGC421_R2(358, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_SGC421_R2(359, 0) / Parameter_array_SGC421_R2(359, 5)

            frmGenerator.chUFWar.CheckState = Parameter_array_SGC421_R2(356, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_SGC421_R2(357, 0) / Parameter_array_SGC421_R2(357, 5)
            frmGenerator.chOFWar.CheckState = Parameter_array_SGC421_R2(360, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_SGC421_R2(361, 0) / Parameter_array_SGC421_R2(361, 5)

            ' The CT primary at 362 is scaled like the thresholds. The over-current action,
            ' threshold and delay then take rows 363 to 365.
            frmGenerator.udCTPri.Value = Parameter_array_SGC421_R2(362, 0) / Parameter_array_SGC421_R2(362, 5)

            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_SGC421_R2(363, 0)
            frmGenerator.udOCTh.Value = Parameter_array_SGC421_R2(364, 0) / Parameter_array_SGC421_R2(364, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_SGC421_R2(365, 0) / Parameter_array_SGC421_R2(365, 5)

            ' Row 366 selects the CT location. The fan current settings follow from 367 to 373.
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_SGC421_R2(366, 0)

            'Protections added for ZSL-GC421-AI-191
            frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex = Parameter_array_SGC421_R2(367, 0)
            frmGenerator.udFanCtRatio.Value = Parameter_array_SGC421_R2(368, 0) / Parameter_array_SGC421_R2(368, 5)
            frmGenerator.cbFanHighAction.SelectedIndex = Parameter_array_SGC421_R2(369, 0)
            frmGenerator.udFanHighThreshold.Value = Parameter_array_SGC421_R2(370, 0) / Parameter_array_SGC421_R2(370, 5)
            frmGenerator.udFanCurrDelay.Value = Parameter_array_SGC421_R2(371, 0) / Parameter_array_SGC421_R2(371, 5)
            frmGenerator.cbFanLowAction.SelectedIndex = Parameter_array_SGC421_R2(372, 0)
            frmGenerator.udFanLowThreshold.Value = Parameter_array_SGC421_R2(373, 0) / Parameter_array_SGC421_R2(373, 5)
            ' Rows 374 to 377 cover the generator rating and the overload action, threshold and
            ' delay.
            frmGenerator.udGenRate.Value = Parameter_array_SGC421_R2(374, 0) / Parameter_array_SGC421_R2(374, 5)
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_SGC421_R2(375, 0)
            frmGenerator.udLoadMonTh.Value = Parameter_array_SGC421_R2(376, 0) / Parameter_array_SGC421_R2(376, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_SGC421_R2(377, 0) / Parameter_array_SGC421_R2(377, 5)

            ' Load unbalance uses rows 378 to 380. The external overload trip at 381 and 382
            ' closes the generator rows.
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_SGC421_R2(378, 0)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_SGC421_R2(379, 0) / Parameter_array_SGC421_R2(379, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_SGC421_R2(380, 0) / Parameter_array_SGC421_R2(380, 5)

            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_SGC421_R2(381, 0)
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_SGC421_R2(382, 0) / Parameter_array_SGC421_R2(382, 5)

            'mains

            frmMains.chMainsMonEn.CheckState = Parameter_array_SGC421_R2(383, 0)
            ' The mains rows run from 383 to 399. The system type and the phase rotation action
            ' are positional indexes.
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_SGC421_R2(384, 0)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_SGC421_R2(385, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_SGC421_R2(386, 0)

            frmMains.chMainsPartialHealthyDetect.CheckState = Parameter_array_SGC421_R2(387, 0)
            ' Each mains limit has three consecutive rows, enable, trip and return: UV 388-390, OV
            ' 391-393, UF 394-396 and OF 397-399.
            frmMains.chUVEnable.CheckState = Parameter_array_SGC421_R2(388, 0)
            frmMains.udUVTrip.Value = Parameter_array_SGC421_R2(389, 0) / Parameter_array_SGC421_R2(389, 5)
            frmMains.udUVReturn.Value = Parameter_array_SGC421_R2(390, 0) / Parameter_array_SGC421_R2(390, 5)

            frmMains.chOVEnable.CheckState = Parameter_array_SGC421_R2(391, 0)
            frmMains.udOVTrip.Value = Parameter_array_SGC421_R2(392, 0) / Parameter_array_SGC421_R2(392, 5)
            frmMains.udOVReturn.Value = Parameter_array_SGC421_R2(393, 0) / Parameter_array_SGC421_R2(393, 5)

            frmMains.chUFEnable.CheckState = Parameter_array_SGC421_R2(394, 0)
            frmMains.udUFTrip.Value = Parameter_array_SGC421_R2(395, 0) / Parameter_array_SGC421_R2(395, 5)
            frmMains.udUFReturn.Value = Parameter_array_SGC421_R2(396, 0) / Parameter_array_SGC421_R2(396, 5)

            frmMains.chOFEnable.CheckState = Parameter_array_SGC421_R2(397, 0)
            frmMains.udOFTrip.Value = Parameter_array_SGC421_R2(398, 0) / Parameter_array_SGC421_R2(398, 5)
            frmMains.udOFReturn.Value = Parameter_array_SGC421_R2(399, 0) / Parameter_array_SGC421_R2(399, 5)

            ''Engine
            frmEngine.udStartAttempts.Value = Parameter_array_SGC421_R2(400, 0) / Parameter_array_SGC421_R2(400, 5)

            ' The oil disconnect uses an enable at 401 and a scaled threshold at 402. Rows 403 to
            ' 405 are further check states.
            frmEngine.chDisOil.CheckState = Parameter_array_SGC421_R2(401, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_SGC421_R2(402, 0) / Parameter_array_SGC421_R2(402, 5)

            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_SGC421_R2(403, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_SGC421_R2(404, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_SGC421_R2(405, 0)
            ' The pressure transfer time at 406 and the frequency and speed thresholds at 407 and
            ' 408 are each divided by their own row divisor.
            frmEngine.udPresTranTime.Value = Parameter_array_SGC421_R2(406, 0) / Parameter_array_SGC421_R2(406, 5)

            frmEngine.udDisFreq.Value = Parameter_array_SGC421_R2(407, 0) / Parameter_array_SGC421_R2(407, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_SGC421_R2(408, 0) / Parameter_array_SGC421_R2(408, 5)
            ' The charge alternator check at 409 is paired with its threshold at 410.
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_SGC421_R2(409, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_SGC421_R2(410, 0) / Parameter_array_SGC421_R2(410, 5)

            ' Row 411 selects the speed source by index. The tooth count at 412 is scaled, so a
            ' divisor of 1 keeps it a whole number.
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_SGC421_R2(411, 0)
            frmEngine.udTeeth.Value = Parameter_array_SGC421_R2(412, 0) / Parameter_array_SGC421_R2(412, 5)
            ' Under-speed uses enable 413, threshold 414 and delay 415. Over-speed follows with
            ' threshold 416, delay 417 and a second limit at 418.
            frmEngine.chUSShut.CheckState = Parameter_array_SGC421_R2(413, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_SGC421_R2(414, 0) / Parameter_array_SGC421_R2(414, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_SGC421_R2(415, 0) / Parameter_array_SGC421_R2(415, 5)

            frmEngine.udOSShutTh.Value = Parameter_array_SGC421_R2(416, 0) / Parameter_array_SGC421_R2(416, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_SGC421_R2(417, 0) / Parameter_array_SGC421_R2(417, 5)
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_SGC421_R2(418, 0) / Parameter_array_SGC421_R2(418, 5)

            ' Low battery, high battery and charge alternator each take an action, threshold and
            ' delay: rows 419-421, 422-424 and 425-427.
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_SGC421_R2(419, 0)
            frmEngine.udLowBatTh.Value = Parameter_array_SGC421_R2(420, 0) / Parameter_array_SGC421_R2(420, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_SGC421_R2(421, 0) / Parameter_array_SGC421_R2(421, 5)
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_SGC421_R2(422, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_SGC421_R2(423, 0) / Parameter_array_SGC421_R2(423, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_SGC421_R2(424, 0) / Parameter_array_SGC421_R2(424, 5)

            frmEngine.cbCAAction.SelectedIndex = Parameter_array_SGC421_R2(425, 0)
            frmEngine.udCAFailTh.Value = Parameter_array_SGC421_R2(426, 0) / Parameter_array_SGC421_R2(426, 5)
            frmEngine.udCADelay.Value = Parameter_array_SGC421_R2(427, 0) / Parameter_array_SGC421_R2(427, 5)

            ''preheat

            frmEngine.udPHTime.Value = Parameter_array_SGC421_R2(428, 0)
            ' Preheat time and temperature are stored unscaled.
            frmEngine.chPHTempEn.CheckState = Parameter_array_SGC421_R2(429, 0)
            frmEngine.udPHTemp.Value = Parameter_array_SGC421_R2(430, 0)

            ' Engine type is an index. The source address at 432 and the target speed at 433 go to
            ' Value unscaled.
            frmEngine.cbEngType.SelectedIndex = Parameter_array_SGC421_R2(431, 0)
            frmEngine.udEngSourceAddress.Value = Parameter_array_SGC421_R2(432, 0)
            frmEngine.udEngTargetSpeed.Value = Parameter_array_SGC421_R2(433, 0)
            ' Rows 434 to 441 are eight check states in a row, one for each ECU data or command
            ' box.
            frmEngine.chEngOilPressFrmECU.CheckState = Parameter_array_SGC421_R2(434, 0)
            frmEngine.chEngCoolTempFrmECU.CheckState = Parameter_array_SGC421_R2(435, 0)
            frmEngine.chEngSpeedFrmECU.CheckState = Parameter_array_SGC421_R2(436, 0)
            frmEngine.chEngRunHrsFrmECU.CheckState = Parameter_array_SGC421_R2(437, 0)
            frmEngine.chEngBatVoltFrmECU.CheckState = Parameter_array_SGC421_R2(438, 0)
            frmEngine.chEngPreheatCmdToECU.CheckState = Parameter_array_SGC421_R2(439, 0)
            frmEngine.chEngStrtCmdToECU.CheckState = Parameter_array_SGC421_R2(440, 0)
            frmEngine.chEngStopCmdToECU.CheckState = Parameter_array_SGC421_R2(441, 0)

            ' The ECU alarms come in five groups of three rows each (action, activation, delay),
            ' from 442 to 456. The same SelectedItem matching rule applies as for the digital
            ' inputs.
            frmEngine.cbEngCommAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(442, 0), 157)
            frmEngine.cbEngCommActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(443, 0), 55)
            frmEngine.udEngCommActivDelay.Value = Parameter_array_SGC421_R2(444, 0)
            ' The second group uses action 445, activation 446 and delay 447.
            frmEngine.cbEngAmberAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(445, 0), 157)

            frmEngine.cbEngAmberActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(446, 0), 55)
            frmEngine.udEngAmberActivDelay.Value = Parameter_array_SGC421_R2(447, 0)
            ' The third group uses rows 448 to 450.
            frmEngine.cbEngRedAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(448, 0), 157)

            frmEngine.cbEngRedActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(449, 0), 55)
            frmEngine.udEngRedActivDelay.Value = Parameter_array_SGC421_R2(450, 0)
            ' The fourth group uses rows 451 to 453.
            frmEngine.cbEngMalfunAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(451, 0), 157)
            frmEngine.cbEngMalfunActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(452, 0), 55)
            frmEngine.udEngMalfunActivDelay.Value = Parameter_array_SGC421_R2(453, 0)
            ' The fifth and last group uses rows 454 to 456.
            frmEngine.cbEngProAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(454, 0), 157)
            frmEngine.cbEngProActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(455, 0), 55)
            frmEngine.udEngProActivDelay.Value = Parameter_array_SGC421_R2(456, 0)


            ' The level protections pair an enable with a scaled threshold: low shutdown 457/458,
            ' low warning 459/460, high shutdown 461/462 and high warning 463/464.
            frmEngine.chEngLowLvlShut.CheckState = Parameter_array_SGC421_R2(457, 0)
            frmEngine.udEngLowLvlShutThresh.Value = Parameter_array_SGC421_R2(458, 0) / Parameter_array_SGC421_R2(458, 5)
            frmEngine.chEngLowLvlWar.CheckState = Parameter_array_SGC421_R2(459, 0)
            frmEngine.udEngLowLvlWarThresh.Value = Parameter_array_SGC421_R2(460, 0) / Parameter_array_SGC421_R2(460, 5)
            frmEngine.chEngHighLvlShut.CheckState = Parameter_array_SGC421_R2(461, 0)
            frmEngine.udEngHighLvlShutThresh.Value = Parameter_array_SGC421_R2(462, 0) / Parameter_array_SGC421_R2(462, 5)
            frmEngine.chEngHighLvlWar.CheckState = Parameter_array_SGC421_R2(463, 0)
            frmEngine.udEngHighLvlWarThresh.Value = Parameter_array_SGC421_R2(464, 0) / Parameter_array_SGC421_R2(464, 5)


            ' The service due date is split across rows: day in 467, month in 468 and year in 469.
            ' They are joined with "/" and parsed against dd/MM/yyyy. A day and month combination
            ' that does not exist throws and fails the load. Action (465) and hours (466) are
            ' assigned before the date.
            Dim DFI_SRVDate As New System.Globalization.DateTimeFormatInfo
            DFI_SRVDate.ShortDatePattern = "dd/MM/yyyy"
            DFI_SRVDate.DateSeparator = "/"
            Dim srvmrdate As String
            ' The parts are joined without zero padding: day 5 and month 3 give "5/3/" followed by
            ' the year. The day-first pattern reads the first number as the day.
            srvmrdate = Parameter_array_SGC421_R2(467, 0) & "/" & Parameter_array_SGC421_R2(468, 0) & "/" & Parameter_array_SGC421_R2(469, 0)

            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_SGC421_R2(465, 0)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_SGC421_R2(466, 0) / Parameter_array_SGC421_R2(466, 5)

            ' The picker also throws if the parsed date lies outside its MinDate to MaxDate range,
            ' and this fails the load like any other error.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(srvmrdate, DFI_SRVDate)

            ' The governor rows start at 470, with the actuator application, speed, direction and
            ' governing mode running through 473.
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_SGC421_R2(470, 0)
            frmGovernor.udActSpeed1.Value = Parameter_array_SGC421_R2(471, 0) / Parameter_array_SGC421_R2(471, 5)

            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_SGC421_R2(472, 0)
            frmGovernor.cbGoverningModepGen1.SelectedIndex = Parameter_array_SGC421_R2(473, 0)

            ' udEcoSetSpeed and udGenSetSpeed both read row 506.
            frmGovernor.udEcoSetSpeed.Value = Parameter_array_SGC421_R2(506, 0) / Parameter_array_SGC421_R2(506, 5)

            'Eco
            frmGovernor.udEcoRPMRecovery.Value = Parameter_array_SGC421_R2(474, 0) / Parameter_array_SGC421_R2(474, 5)
            frmGovernor.udEcoLowVoltRec.Value = Parameter_array_SGC421_R2(475, 0) / Parameter_array_SGC421_R2(475, 5)

            frmGovernor.udEcoLowLoadEntry.Value = Parameter_array_SGC421_R2(476, 0) / Parameter_array_SGC421_R2(476, 5)
            frmGovernor.udEcoLowLoadExit.Value = Parameter_array_SGC421_R2(477, 0) / Parameter_array_SGC421_R2(477, 5)
            frmGovernor.udEcoRecovTime.Value = Parameter_array_SGC421_R2(478, 0) / Parameter_array_SGC421_R2(478, 5)
            frmGovernor.udEcoLowSatuVolt.Value = Parameter_array_SGC421_R2(479, 0) / Parameter_array_SGC421_R2(479, 5)

            frmGovernor.udEcoStepUpRate.Value = Parameter_array_SGC421_R2(480, 0) / Parameter_array_SGC421_R2(480, 5)
            frmGovernor.udEcoStepDownRate.Value = Parameter_array_SGC421_R2(481, 0) / Parameter_array_SGC421_R2(481, 5)


            ' Eleven RPM/load points (l = 0 to 10) sit at 482+2l and 483+2l. They fill rows
            ' 482-503, ending just before the set-speed selection at row 504. A longer loop would
            ' read into row 504 and beyond. y is not scaled.
            Dim l As Integer = 0

            For l = 0 To 10

                ' The even rows 482 + 2l hold x. So l = 10 reads row 502, with its y at 503.
                frmGovernor.tbRpmLoadx(l).Text = Parameter_array_SGC421_R2(482 + (l * 2), 0).ToString
                ' The y value is assigned without ToString and becomes text by implicit
                ' conversion.
                frmGovernor.tbRpmLoady(l).Text = Parameter_array_SGC421_R2(482 + 1 + (l * 2), 0)

            Next
            ''pfc

            frmGovernor.cbSetSpeedSel1.SelectedItem = GetStringFromInteger(Parameter_array_SGC421_R2(504, 0), 202)

            ' Droop here and crank boost at row 522 are both stored unscaled.
            frmGovernor.udDroop1.Value = Parameter_array_SGC421_R2(505, 0)

            ''pfc
            frmGovernor.udGenSetSpeed.Value = Parameter_array_SGC421_R2(506, 0) / Parameter_array_SGC421_R2(506, 5)
            ' The generator PID and tuning rows run from 507 to 513. The engine rows repeat the
            ' layout eight rows later, so udGenPIDKp at 507 pairs with udEngPIDKp at 515.
            frmGovernor.udGenPIDKp.Value = Parameter_array_SGC421_R2(507, 0) / Parameter_array_SGC421_R2(507, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_SGC421_R2(508, 0) / Parameter_array_SGC421_R2(508, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_SGC421_R2(509, 0) / Parameter_array_SGC421_R2(509, 5)
            frmGovernor.udGenDither.Value = Parameter_array_SGC421_R2(510, 0) / Parameter_array_SGC421_R2(510, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_SGC421_R2(511, 0) / Parameter_array_SGC421_R2(511, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_SGC421_R2(512, 0) / Parameter_array_SGC421_R2(512, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_SGC421_R2(513, 0) / Parameter_array_SGC421_R2(513, 5)
            ''pfc
            frmGovernor.udEngSetSpeed.Value = Parameter_array_SGC421_R2(514, 0) / Parameter_array_SGC421_R2(514, 5)
            frmGovernor.udEngPIDKp.Value = Parameter_array_SGC421_R2(515, 0) / Parameter_array_SGC421_R2(515, 5)
            frmGovernor.udEngPIDKi.Value = Parameter_array_SGC421_R2(516, 0) / Parameter_array_SGC421_R2(516, 5)
            frmGovernor.udEngPIDKd.Value = Parameter_array_SGC421_R2(517, 0) / Parameter_array_SGC421_R2(517, 5)
            frmGovernor.udEngDither.Value = Parameter_array_SGC421_R2(518, 0) / Parameter_array_SGC421_R2(518, 5)
            frmGovernor.udEngGSTrigger.Value = Parameter_array_SGC421_R2(519, 0) / Parameter_array_SGC421_R2(519, 5)
            frmGovernor.udEngLoadFact.Value = Parameter_array_SGC421_R2(520, 0) / Parameter_array_SGC421_R2(520, 5)
            frmGovernor.udEngUnloadFact.Value = Parameter_array_SGC421_R2(521, 0) / Parameter_array_SGC421_R2(521, 5)

            frmGovernor.udCrankBoost1.Value = Parameter_array_SGC421_R2(522, 0)
            ' Rows 523 to 528 are each divided by their row divisor. Row 528 is the last array row
            ' this function reads.
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_SGC421_R2(523, 0) / Parameter_array_SGC421_R2(523, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_SGC421_R2(524, 0) / Parameter_array_SGC421_R2(524, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_SGC421_R2(525, 0) / Parameter_array_SGC421_R2(525, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_SGC421_R2(526, 0) / Parameter_array_SGC421_R2(526, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_SGC421_R2(527, 0) / Parameter_array_SGC421_R2(527, 5)
            frmGovernor.udRunSteps.Value = Parameter_array_SGC421_R2(528, 0) / Parameter_array_SGC421_R2(528, 5)

            ' Names come from myDefinitions.Aux_Inputs_Strings32. Indices 0-8 hold digital inputs
            ' A-I, 9-19 hold the sensor-form inputs, and 20 holds the profile id. TrimEnd strips
            ' trailing white space before display.
            DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings32(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings32(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings32(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings32(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings32(4).ToString.TrimEnd()
            DigitalInputs.tbDI2FName.Text = myDefinitions.Aux_Inputs_Strings32(5).ToString.TrimEnd()
            DigitalInputs.tbDI2GName.Text = myDefinitions.Aux_Inputs_Strings32(6).ToString.TrimEnd()
            DigitalInputs.tbDI2HName.Text = myDefinitions.Aux_Inputs_Strings32(7).ToString.TrimEnd()
            DigitalInputs.tbDI2IName.Text = myDefinitions.Aux_Inputs_Strings32(8).ToString.TrimEnd()

            ' If any of these entries is Nothing, calling ToString on it throws. The load then
            ' returns False with almost every control already filled.
            InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings32(9).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings32(10).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings32(11).ToString.TrimEnd()
            InputSensorCalib.tbDIMName.Text = myDefinitions.Aux_Inputs_Strings32(12).ToString.TrimEnd()
            InputSensorCalib.tbDINName.Text = myDefinitions.Aux_Inputs_Strings32(13).ToString.TrimEnd()
            InputSensorCalib.tbDIOName.Text = myDefinitions.Aux_Inputs_Strings32(14).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = myDefinitions.Aux_Inputs_Strings32(15).ToString.TrimEnd()

            ' Indices 16 to 19 fill the auxiliary alarm names on the sensor form, one for each of
            ' S1, S2, S3 and S4.
            InputSensorCalib.tbS1AuxiliaryName.Text = myDefinitions.Aux_Inputs_Strings32(16).ToString.TrimEnd()
            InputSensorCalib.tbS2AuxName.Text = myDefinitions.Aux_Inputs_Strings32(17).ToString.TrimEnd()
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = myDefinitions.Aux_Inputs_Strings32(18).ToString.TrimEnd()
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = myDefinitions.Aux_Inputs_Strings32(19).ToString.TrimEnd()
            ' The profile id is the final assignment, so a failure anywhere earlier leaves this
            ' box unchanged.
            frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings32(20).ToString.TrimEnd()

        Catch ex As Exception
            ' The exception itself is discarded, so callers see only False.
            Return False
        End Try

        ' This line is reached only when every assignment above succeeded.
        Return True
    End Function

End Module
