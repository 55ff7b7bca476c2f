' Copies a loaded parameter table into the configuration screens. Each setting is read from a row
' of Parameter_array_GC2X_R2 and written to a control on frmModule, DigitalInputs,
' InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance or
' frmGovernor, and the names in Aux_Inputs_Strings go into text boxes. Column 0 of a row holds the
' stored value, and for scaled settings column 5 of the same row is the divisor applied before
' display. Several later steps read back a combo box set earlier in the same pass, so the order of
' assignments matters. Everything runs in one Try block: a failing assignment stops the load,
' leaves earlier controls filled and later ones unchanged, and the function returns False.
Partial Module M_GC2X__R2

    '********************************************************************************
    '* Description: Fills all screen controls with values from Parameter_array_GC2X_R2
    '* Module:      M_GC2X__R2.vb
    '********************************************************************************
    Public Function InitialiseControlsFromFile_GC2X_R2() As Boolean
        ' A single Try covers the whole load. Setting a control's value may raise that control's
        ' change events, so handlers on these forms run while the load is in progress. A value the
        ' control does not accept throws, and the Catch below handles it. Examples are a
        ' SelectedIndex past the item count, or a NumericUpDown value outside Minimum to Maximum.
        Try

            ' System Module Screen
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC2X_R2(0, 0)
            ' CheckState is assigned the raw integer, which converts to the CheckState
            ' enumeration: 0 unchecked, 1 checked, 2 indeterminate. Every check box below follows
            ' the same pattern.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC2X_R2(1, 0)
            ' Rows 0 to 11 fill the module screen in row order; combo boxes are selected by
            ' position, so stored values must match the order of the items in each list.
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC2X_R2(2, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_GC2X_R2(3, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC2X_R2(4, 0)
            frmModule.cbLanguage.SelectedIndex = Parameter_array_GC2X_R2(5, 0)
            ' Unscaled: the stored number goes into the spinner without dividing by column 5.
            frmModule.udContrast.Value = Parameter_array_GC2X_R2(6, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC2X_R2(7, 0)
            frmModule.cbCommMode.SelectedIndex = Parameter_array_GC2X_R2(8, 0)
            ' The slave number is written through Text, as the string form of the stored value,
            ' rather than through Value.
            frmModule.udMBSlave.Text = Parameter_array_GC2X_R2(9, 0).ToString
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_GC2X_R2(10, 0)
            frmModule.cbParityBit.SelectedIndex = Parameter_array_GC2X_R2(11, 0)
            ' Schedule 1 uses rows 19, 20, 22, 23 and 24, and takes its day value from the row
            ' indexed by NumberOfAuxiliaryStings.
            frmModule.cbSchedEnable1.CheckState = Parameter_array_GC2X_R2(19, 0)
            ' The occurrence index must be set before the If below, because the test reads the
            ' item this index has just selected.
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_GC2X_R2(20, 0)
            ' Select the correct control for this type of schedule
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                ' A weekly schedule uses the stored day as an index into the week-day list. Any
                ' other occurrence type puts the same number into the month-day spinner.
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_GC2X_R2(NumberOfAuxiliaryStings, 0)
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_GC2X_R2(NumberOfAuxiliaryStings, 0)
            End If
            ' The start time is stored as one integer packing hours and minutes as HHMM.
            Dim hours As Int32 = 0
            Dim minutes As Int32 = 0
            Dim Ti As New System.Globalization.DateTimeFormatInfo
            Ti.TimeSeparator = ":"
            Dim timefrmt As Int32 = Parameter_array_GC2X_R2(22, 0)
            ' Integer division splits it. For 1730, 1730 \ 100 = 17 hours and 1730 Mod 100 = 30
            ' minutes, so the picker shows 17:30 on today's date.
            hours = timefrmt \ 100
            minutes = timefrmt Mod 100
            ' Minutes of 60 or more are not rejected; AddMinutes carries them on, so 1075 becomes
            ' 10:00 plus 75 minutes, shown as 11:15.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(hours).AddMinutes(minutes)
            Dim durats As Int32 = 0
            ' The duration uses the same packing: 230 puts 2 into the hours spinner and 30 into
            ' the minutes spinner.
            durats = Parameter_array_GC2X_R2(23, 0)
            frmModule.udSchedDurationHrs1.Value = durats \ 100
            frmModule.udSchedDurationMins1.Value = durats Mod 100

            frmModule.chSchdLoadEn1.CheckState = Parameter_array_GC2X_R2(24, 0)
            ' Schedule 2 repeats the layout in rows 25 to 30, with its day value read from row 27.
            frmModule.cbSchedEnable2.CheckState = Parameter_array_GC2X_R2(25, 0)
            ' As with schedule 1, the occurrence must be selected before the Weekly test that
            ' follows.
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_GC2X_R2(26, 0)
            ' Select the correct control for this type of schedule
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_GC2X_R2(27, 0)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_GC2X_R2(27, 0)
            End If
            Dim hours2 As Int32 = 0
            Dim minutes2 As Int32 = 0
            Dim Ti2 As New System.Globalization.DateTimeFormatInfo
            Ti2.TimeSeparator = ":"
            Dim timefrmt2 As Int32 = Parameter_array_GC2X_R2(28, 0)
            ' Same HHMM split as schedule 1: 0645 stored as 645 gives 6 hours and 45 minutes.
            hours2 = timefrmt2 \ 100
            minutes2 = timefrmt2 Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(hours2).AddMinutes(minutes2)
            ' durats is reused from schedule 1 and simply overwritten with row 29.
            durats = Parameter_array_GC2X_R2(29, 0)
            frmModule.udSchedDurationHrs2.Value = durats \ 100
            frmModule.udSchedDurationMins2.Value = durats Mod 100
            frmModule.chSchdLoadEn2.CheckState = Parameter_array_GC2X_R2(30, 0)
            ' Rows 12 to 18 are applied after the schedules even though they come first in the
            ' table. Each assignment stands alone, so their position here does not change the
            ' result.
            frmModule.chBtsEn.CheckState = Parameter_array_GC2X_R2(12, 0)
            ' Scaled value: the raw number is divided by column 5 of the same row. Raw 485 with
            ' divisor 10 shows 48.5. A zero divisor makes this assignment throw and ends the load
            ' with False.
            frmModule.udBtsTh.Value = Parameter_array_GC2X_R2(13, 0) / Parameter_array_GC2X_R2(13, 5)
            frmModule.udBtsDelay.Value = Parameter_array_GC2X_R2(14, 0)
            frmModule.udBtsDGDuratn.Value = Parameter_array_GC2X_R2(15, 0)
            frmModule.cbCyclicDGMode.CheckState = Parameter_array_GC2X_R2(16, 0)
            frmModule.udCyclicDGModeOff.Value = Parameter_array_GC2X_R2(17, 0)
            frmModule.udCyclicDGModeOn.Value = Parameter_array_GC2X_R2(18, 0)
            frmModule.chNightModeEnable.CheckState = Parameter_array_GC2X_R2(31, 0)
            ' NightModeStartTime, NightModeStartHour and NightModeStartMin are not declared in
            ' this function. The decoded start time therefore stays in them after the function
            ' returns.
            NightModeStartTime = Parameter_array_GC2X_R2(32, 0)

            ' Same HHMM split as the schedules: 2215 gives hour 22 and minute 15, shown on today's
            ' date.
            NightModeStartHour = NightModeStartTime \ 100
            NightModeStartMin = (NightModeStartTime Mod 100)
            frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)
            ' The off duration is written raw, without a divisor.
            frmModule.udNIghtModeOffDuration.Value = Parameter_array_GC2X_R2(33, 0)


            'Digital Inputs Screen
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(34, 0), 11)
            ' Each of the nine inputs takes five consecutive rows starting at 34 + 5 × n: source,
            ' polarity, action, activation, delay. The first four are stored codes turned into
            ' display text by GetStringFromInteger, and the combo is then selected by that text
            ' rather than by index. The second argument is the same for each field kind across all
            ' inputs: 11 for source, 166 polarity, 157 action, 55 activation.
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(35, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(36, 0), 157)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(37, 0), 55)
            ' The delay is the fifth row of the group and is written raw.
            DigitalInputs.udDIADelay.Value = Parameter_array_GC2X_R2(38, 0)
            ' Input B starts at row 39, which is 34 + 5.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(39, 0), 11)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(40, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(41, 0), 157)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(42, 0), 55)
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC2X_R2(43, 0)
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(44, 0), 11)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(45, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(46, 0), 157)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(47, 0), 55)
            DigitalInputs.udDICDelay.Value = Parameter_array_GC2X_R2(48, 0)
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(49, 0), 11)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(50, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(51, 0), 157)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(52, 0), 55)
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC2X_R2(53, 0)
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(54, 0), 11)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(55, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(56, 0), 157)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(57, 0), 55)
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC2X_R2(58, 0)
            ' The remaining inputs continue the same five-row stride; the last group, rows 74 to
            ' 78, ends just before the sensor blocks.
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(59, 0), 11)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(60, 0), 166)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(61, 0), 157)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(62, 0), 55)
            DigitalInputs.udDI2FDelay.Value = Parameter_array_GC2X_R2(63, 0)
            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(64, 0), 11)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(65, 0), 166)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(66, 0), 157)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(67, 0), 55)
            DigitalInputs.udDI2GDelay.Value = Parameter_array_GC2X_R2(68, 0)
            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(69, 0), 11)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(70, 0), 166)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(71, 0), 157)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(72, 0), 55)
            DigitalInputs.udDI2HDelay.Value = Parameter_array_GC2X_R2(73, 0)
            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(74, 0), 11)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(75, 0), 166)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(76, 0), 157)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(77, 0), 55)
            DigitalInputs.udDI2IDelay.Value = Parameter_array_GC2X_R2(78, 0)

            'Input Sensor Calibration Screen
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC2X_R2(79, 0)
            ' Each sensor block begins with a selection row, then a digital-input group. Its
            ' source goes through GetStringFromInteger with 11, as on the Digital Inputs screen,
            ' but polarity, action and activation are set here by index. This first block covers
            ' rows 79 to 89; its ten calibration points at rows 90 to 109 are filled by the loop
            ' further down.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(80, 0), 11)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC2X_R2(81, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC2X_R2(82, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC2X_R2(83, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC2X_R2(84, 0)
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC2X_R2(85, 0)
            ' Thresholds in the sensor blocks are scaled by their own column 5, like the
            ' module-screen values.
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_GC2X_R2(86, 0) / Parameter_array_GC2X_R2(86, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC2X_R2(87, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_GC2X_R2(88, 0) / Parameter_array_GC2X_R2(88, 5)
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R2(89, 0)

            ' The fuel level block covers rows 110 to 124; its calibration points sit at rows 125
            ' to 144.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC2X_R2(110, 0)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(111, 0), 11)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC2X_R2(112, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC2X_R2(113, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC2X_R2(114, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC2X_R2(115, 0)
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC2X_R2(116, 0)
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_GC2X_R2(117, 0) / Parameter_array_GC2X_R2(117, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC2X_R2(118, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_GC2X_R2(119, 0) / Parameter_array_GC2X_R2(119, 5)
            ' Capacity and theft threshold are scaled by column 5 like the other thresholds.
            InputSensorCalib.udFuelCap.Value = Parameter_array_GC2X_R2(120, 0) / Parameter_array_GC2X_R2(120, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC2X_R2(121, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_GC2X_R2(122, 0) / Parameter_array_GC2X_R2(122, 5)
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC2X_R2(123, 0)
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC2X_R2(124, 0)

            ' The engine temperature block covers rows 145 to 155; its calibration points are at
            ' rows 156 to 175.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC2X_R2(145, 0)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(146, 0), 11)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC2X_R2(147, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC2X_R2(148, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC2X_R2(149, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC2X_R2(150, 0)
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_GC2X_R2(151, 0)
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Parameter_array_GC2X_R2(152, 0) / Parameter_array_GC2X_R2(152, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_GC2X_R2(153, 0)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Parameter_array_GC2X_R2(154, 0) / Parameter_array_GC2X_R2(154, 5)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC2X_R2(155, 0)

            ' The S1 block covers rows 176 to 191, with calibration points at rows 192 to 211. The
            ' selection made here decides later which fault-action combo receives row 187 and how
            ' the table is converted, so it must stay ahead of that If.
            InputSensorCalib.cbS1SensorSelection.SelectedIndex = Parameter_array_GC2X_R2(176, 0)
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(177, 0), 11)
            InputSensorCalib.cbDIMPolarity.SelectedIndex = Parameter_array_GC2X_R2(178, 0)
            InputSensorCalib.cbDIMAction.SelectedIndex = Parameter_array_GC2X_R2(179, 0)
            InputSensorCalib.cbDIMActiv.SelectedIndex = Parameter_array_GC2X_R2(180, 0)
            InputSensorCalib.udDIMDelay.Value = Parameter_array_GC2X_R2(181, 0)
            InputSensorCalib.cbS1AuxThresholdType.SelectedIndex = Parameter_array_GC2X_R2(182, 0)
            InputSensorCalib.chS1AuxShutdownEnable.CheckState = Parameter_array_GC2X_R2(183, 0)
            InputSensorCalib.udS1AuxShutdownThreshold.Value = Parameter_array_GC2X_R2(184, 0) / Parameter_array_GC2X_R2(184, 5)
            InputSensorCalib.chS1AuxWarningEnable.CheckState = Parameter_array_GC2X_R2(185, 0)
            InputSensorCalib.udS1AuxWarningThreshold.Value = Parameter_array_GC2X_R2(186, 0) / Parameter_array_GC2X_R2(186, 5)
            ' The four shelter settings are written raw, without a divisor.
            InputSensorCalib.udS1ShelterHighThreshold.Value = Parameter_array_GC2X_R2(188, 0)
            InputSensorCalib.udS1ShelterLowThreshold.Value = Parameter_array_GC2X_R2(189, 0)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = Parameter_array_GC2X_R2(190, 0)
            InputSensorCalib.udS1ShelterDGRunDuration.Value = Parameter_array_GC2X_R2(191, 0)

            ' The S2 block covers rows 212 to 223, with calibration points at rows 224 to 243.
            InputSensorCalib.cbS2SensorSelection.SelectedIndex = Parameter_array_GC2X_R2(212, 0)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(213, 0), 11)
            InputSensorCalib.cbDINPolarity.SelectedIndex = Parameter_array_GC2X_R2(214, 0)
            InputSensorCalib.cbDINAction.SelectedIndex = Parameter_array_GC2X_R2(215, 0)
            InputSensorCalib.cbDINActiv.SelectedIndex = Parameter_array_GC2X_R2(216, 0)
            InputSensorCalib.udDINDelay.Value = Parameter_array_GC2X_R2(217, 0)
            InputSensorCalib.cbS2ThresholdType.SelectedIndex = Parameter_array_GC2X_R2(218, 0)
            InputSensorCalib.chS2ShutdownEnable.CheckState = Parameter_array_GC2X_R2(219, 0)
            InputSensorCalib.udS2ShutdownThreshold.Value = Parameter_array_GC2X_R2(220, 0) / Parameter_array_GC2X_R2(220, 5)
            InputSensorCalib.chS2WarningEnable.CheckState = Parameter_array_GC2X_R2(221, 0)
            InputSensorCalib.udS2WarningThreshold.Value = Parameter_array_GC2X_R2(222, 0) / Parameter_array_GC2X_R2(222, 5)
            InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R2(223, 0)

            Dim S2ShutdownScale As Integer = Parameter_array_GC2X_R2(220, 5)

            ' The selection at row 244 decides how the calibration table at rows 256 to 275 is
            ' loaded further down. The rest of this block runs to row 255.
            InputSensorCalib.cbLOPCurrSelectn.SelectedIndex = Parameter_array_GC2X_R2(244, 0)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(245, 0), 11)
            InputSensorCalib.cbDIOPolarity.SelectedIndex = Parameter_array_GC2X_R2(246, 0)
            InputSensorCalib.cbDIOAction.SelectedIndex = Parameter_array_GC2X_R2(247, 0)
            InputSensorCalib.cbDIOActivation.SelectedIndex = Parameter_array_GC2X_R2(248, 0)
            InputSensorCalib.udDIODelay.Value = Parameter_array_GC2X_R2(249, 0)
            InputSensorCalib.cbS3ThresholdType.SelectedIndex = Parameter_array_GC2X_R2(250, 0)
            InputSensorCalib.chLOPCurShtEn.CheckState = Parameter_array_GC2X_R2(251, 0)
            InputSensorCalib.udLOPCurShtThresh.Value = Parameter_array_GC2X_R2(252, 0) / Parameter_array_GC2X_R2(252, 5)
            InputSensorCalib.chLOPCurWarnEn.CheckState = Parameter_array_GC2X_R2(253, 0)
            InputSensorCalib.udLOPCurWarnThresh.Value = Parameter_array_GC2X_R2(254, 0) / Parameter_array_GC2X_R2(254, 5)
            InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R2(255, 0)

            ' The S4 block covers rows 276 to 287, with calibration points at rows 288 to 307. Its
            ' selection chooses the table conversion below.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_GC2X_R2(276, 0)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(277, 0), 11)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC2X_R2(278, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC2X_R2(279, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC2X_R2(280, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_GC2X_R2(281, 0)
            InputSensorCalib.cbS4ThresholdType.SelectedIndex = Parameter_array_GC2X_R2(282, 0)
            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_GC2X_R2(283, 0)
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_GC2X_R2(284, 0) / Parameter_array_GC2X_R2(284, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_GC2X_R2(285, 0)
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_GC2X_R2(286, 0) / Parameter_array_GC2X_R2(286, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R2(287, 0)

            ' Fills ten calibration points for the four tables whose conversion does not depend on
            ' a selection. Point n takes x from row base + 2n and y from row base + 2n + 1. For
            ' the LOP table at n = 3, x comes from row 96 and y from row 97 divided by row 97's
            ' column 5.
            For counter As Integer = 0 To 9
                InputSensorCalib.tbLOPx(counter).Text = Parameter_array_GC2X_R2(90 + 2 * counter, 0).ToString
                InputSensorCalib.tbLOPy(counter).Text = (Parameter_array_GC2X_R2(91 + 2 * counter, 0) / Parameter_array_GC2X_R2(91 + 2 * counter, 5)).ToString
                InputSensorCalib.tbETx(counter).Text = Parameter_array_GC2X_R2(156 + 2 * counter, 0).ToString
                ' Engine temperature y values are shifted rather than divided: stored 363 shows as
                ' 90.
                InputSensorCalib.tbETy(counter).Text = (Parameter_array_GC2X_R2(157 + 2 * counter, 0) - 273).ToString
                InputSensorCalib.tbFLSx(counter).Text = Parameter_array_GC2X_R2(125 + 2 * counter, 0).ToString
                InputSensorCalib.tbFLSy(counter).Text = (Parameter_array_GC2X_R2(126 + 2 * counter, 0) / Parameter_array_GC2X_R2(126 + 2 * counter, 5)).ToString
                InputSensorCalib.tbS2x(counter).Text = Parameter_array_GC2X_R2(224 + 2 * counter, 0).ToString
                ' S2 points follow the same even/odd layout starting at row 224, with y scaled by
                ' column 5.
                InputSensorCalib.tbS2y(counter).Text = (Parameter_array_GC2X_R2(225 + 2 * counter, 0) / Parameter_array_GC2X_R2(225 + 2 * counter, 5)).ToString
            Next

            ' The test compares the selected item's text with these literals. Item text must match
            ' exactly; a selection matching neither literal falls to the Else branch.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R2(187, 0)

                For counter As Integer = 0 To 9
                    InputSensorCalib.tbS1x(counter).Text = Parameter_array_GC2X_R2(192 + 2 * counter, 0).ToString
                    ' For this selection the y values use a fixed divisor of 10 instead of column
                    ' 5, so 125 shows as 12.5. The result is converted to text implicitly.
                    InputSensorCalib.tbS1y(counter).Text = (Parameter_array_GC2X_R2(193 + 2 * counter, 0) / 10)
                Next
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                ' A shelter sensor sends row 187 to the shelter fault-action combo instead of the
                ' auxiliary one.
                InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex = Parameter_array_GC2X_R2(187, 0)

                For counter As Integer = 0 To 9
                    InputSensorCalib.tbS1x(counter).Text = Parameter_array_GC2X_R2(192 + 2 * counter, 0).ToString
                    ' Shelter y values use the same 273 offset as engine temperature: 298 shows as
                    ' 25.
                    InputSensorCalib.tbS1y(counter).Text = (Parameter_array_GC2X_R2(193 + 2 * counter, 0) - 273)
                Next
            Else
                ' Any other selection still loads the auxiliary fault action. It ignores rows 192
                ' to 211 and writes 0 into all ten points.
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex = Parameter_array_GC2X_R2(187, 0)

                For counter As Integer = 0 To 9
                    InputSensorCalib.tbS1x(counter).Text = 0
                    InputSensorCalib.tbS1y(counter).Text = 0
                Next
            End If

            ' Or evaluates both comparisons. Either item loads x unchanged and y divided by column
            ' 5.
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor") Or (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
                For counter As Integer = 0 To 9
                    InputSensorCalib.tbLOPCurrx(counter).Text = Parameter_array_GC2X_R2(256 + 2 * counter, 0).ToString
                    InputSensorCalib.tbLOPCurry(counter).Text = (Parameter_array_GC2X_R2(257 + 2 * counter, 0) / Parameter_array_GC2X_R2(257 + 2 * counter, 5)).ToString
                Next
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                For counter As Integer = 0 To 9
                    ' For a 0-5V sensor the x values are divided by 10, so 25 shows as 2.5. The y
                    ' values still use column 5.
                    InputSensorCalib.tbLOPCurrx(counter).Text = (Parameter_array_GC2X_R2(256 + 2 * counter, 0) / 10)
                    InputSensorCalib.tbLOPCurry(counter).Text = (Parameter_array_GC2X_R2(257 + 2 * counter, 0) / Parameter_array_GC2X_R2(257 + 2 * counter, 5)).ToString
                Next
            Else
                ' Any other selection ignores rows 256 to 275 and fills every point with 4 for x
                ' and 40 for y.
                For counter As Integer = 0 To 9
                    InputSensorCalib.tbLOPCurrx(counter).Text = 4
                    InputSensorCalib.tbLOPCurry(counter).Text = 40
                Next
            End If

            ' Same three-way choice for S4 over rows 288 to 307: unchanged x, x divided by 10, or
            ' fixed 4 and 40.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Then
                For counter As Integer = 0 To 9
                    InputSensorCalib.tbS4x(counter).Text = Parameter_array_GC2X_R2(288 + 2 * counter, 0).ToString
                    InputSensorCalib.tbS4y(counter).Text = (Parameter_array_GC2X_R2(289 + 2 * counter, 0) / Parameter_array_GC2X_R2(289 + 2 * counter, 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For counter As Integer = 0 To 9
                    InputSensorCalib.tbS4x(counter).Text = (Parameter_array_GC2X_R2(288 + 2 * counter, 0) / 10)
                    InputSensorCalib.tbS4y(counter).Text = (Parameter_array_GC2X_R2(289 + 2 * counter, 0) / Parameter_array_GC2X_R2(289 + 2 * counter, 5)).ToString
                Next
            Else
                For counter As Integer = 0 To 9
                    InputSensorCalib.tbS4x(counter).Text = 4
                    InputSensorCalib.tbS4y(counter).Text = 40
                Next
            End If

            'Output Screen
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(308, 0), 100)
            ' There are nine outputs. Each has its source at an even row from 308 to 324 and its
            ' polarity at the next odd row. Sources are turned into text by GetStringFromInteger
            ' with 100 and selected by that text.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(310, 0), 100)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(312, 0), 100)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(314, 0), 100)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(316, 0), 100)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(318, 0), 100)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(320, 0), 100)
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(322, 0), 100)
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(324, 0), 100)

            ' Polarities come from the odd rows 309 to 325 and are selected by index.
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC2X_R2(309, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC2X_R2(311, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC2X_R2(313, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC2X_R2(315, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC2X_R2(317, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC2X_R2(319, 0)
            frmOutputs.cbDOGPol.SelectedIndex = Parameter_array_GC2X_R2(321, 0)
            frmOutputs.cbDOPfcAPol.SelectedIndex = Parameter_array_GC2X_R2(323, 0)
            frmOutputs.cbDOPfcBPol.SelectedIndex = Parameter_array_GC2X_R2(325, 0)

            'Timers Screen
            frmTimers.udCrankTime.Value = Parameter_array_GC2X_R2(326, 0) / Parameter_array_GC2X_R2(326, 5)
            ' Timers use rows 326 to 344, each divided by its own column 5. Raw 150 with divisor
            ' 10 shows 15.
            frmTimers.udCrankRest.Value = Parameter_array_GC2X_R2(327, 0) / Parameter_array_GC2X_R2(327, 5)
            frmTimers.udManStartDelay.Value = Parameter_array_GC2X_R2(328, 0) / Parameter_array_GC2X_R2(328, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_GC2X_R2(329, 0) / Parameter_array_GC2X_R2(329, 5)
            frmTimers.udMonOn.Value = Parameter_array_GC2X_R2(330, 0) / Parameter_array_GC2X_R2(330, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_GC2X_R2(331, 0) / Parameter_array_GC2X_R2(331, 5)
            frmTimers.udGenTrans.Value = Parameter_array_GC2X_R2(332, 0) / Parameter_array_GC2X_R2(332, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_GC2X_R2(333, 0) / Parameter_array_GC2X_R2(333, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_GC2X_R2(334, 0) / Parameter_array_GC2X_R2(334, 5)
            frmTimers.udCoolTime.Value = Parameter_array_GC2X_R2(335, 0) / Parameter_array_GC2X_R2(335, 5)
            ' Rows 336 and 337 are read in the opposite order to the controls: udStopSol takes row
            ' 337 and udFailStop takes row 336.
            frmTimers.udStopSol.Value = Parameter_array_GC2X_R2(337, 0) / Parameter_array_GC2X_R2(337, 5)
            frmTimers.udFailStop.Value = Parameter_array_GC2X_R2(336, 0) / Parameter_array_GC2X_R2(336, 5)
            frmTimers.udTransTime.Value = Parameter_array_GC2X_R2(338, 0) / Parameter_array_GC2X_R2(338, 5)
            ' The six module timers take rows 339 to 344 in sequence.
            frmTimers.ud1ModuleTimers.Value = Parameter_array_GC2X_R2(339, 0) / Parameter_array_GC2X_R2(339, 5)
            frmTimers.ud2ModuleTimers.Value = Parameter_array_GC2X_R2(340, 0) / Parameter_array_GC2X_R2(340, 5)
            frmTimers.ud3ModuleTimers.Value = Parameter_array_GC2X_R2(341, 0) / Parameter_array_GC2X_R2(341, 5)
            frmTimers.ud4ModuleTimers.Value = Parameter_array_GC2X_R2(342, 0) / Parameter_array_GC2X_R2(342, 5)
            frmTimers.ud5ModuleTimers.Value = Parameter_array_GC2X_R2(343, 0) / Parameter_array_GC2X_R2(343, 5)
            frmTimers.ud6ModuleTimers.Value = Parameter_array_GC2X_R2(344, 0) / Parameter_array_GC2X_R2(344, 5)

            'Generator
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC2X_R2(345, 0))
            ' Row 345 drives both radio buttons. Convert.ToBoolean gives True for any nonzero
            ' value, so 0 checks No and anything else checks Yes. Setting both buttons keeps the
            ' pair consistent whatever was checked before.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_GC2X_R2(345, 0))
            ' Pole count, AC system and phase-rotation action are selected by index from rows 346,
            ' 347 and 351.
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC2X_R2(346, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC2X_R2(347, 0)
            frmGenerator.udLoadVolt.Value = Parameter_array_GC2X_R2(348, 0) / Parameter_array_GC2X_R2(348, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_GC2X_R2(349, 0) / Parameter_array_GC2X_R2(349, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_GC2X_R2(350, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC2X_R2(351, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_GC2X_R2(352, 0)
            frmGenerator.chAltWaveDetection.CheckState = Parameter_array_GC2X_R2(353, 0)
            ' Voltage and frequency protections use rows 354 to 369 as enable/threshold pairs, set
            ' shutdown first and warning second. The rows are therefore not visited in order:
            ' under-voltage shutdown is 354/355 and warning 356/357; over-voltage shutdown is
            ' 358/359 and warning 360/361. Frequency follows the same pattern from 362.
            frmGenerator.chUVShut.CheckState = Parameter_array_GC2X_R2(354, 0)
            frmGenerator.udUVShutTh.Value = Parameter_array_GC2X_R2(355, 0) / Parameter_array_GC2X_R2(355, 5)
            frmGenerator.chOVShut.CheckState = Parameter_array_GC2X_R2(358, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_GC2X_R2(359, 0) / Parameter_array_GC2X_R2(359, 5)
            frmGenerator.chUVWar.CheckState = Parameter_array_GC2X_R2(356, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_GC2X_R2(357, 0) / Parameter_array_GC2X_R2(357, 5)
            frmGenerator.chOVWar.CheckState = Parameter_array_GC2X_R2(360, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_GC2X_R2(361, 0) / Parameter_array_GC2X_R2(361, 5)
            frmGenerator.chUFShut.CheckState = Parameter_array_GC2X_R2(362, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_GC2X_R2(363, 0) / Parameter_array_GC2X_R2(363, 5)
            frmGenerator.chOFShut.CheckState = Parameter_array_GC2X_R2(366, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_GC2X_R2(367, 0) / Parameter_array_GC2X_R2(367, 5)
            frmGenerator.chUFWar.CheckState = Parameter_array_GC2X_R2(364, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_GC2X_R2(365, 0) / Parameter_array_GC2X_R2(365, 5)
            frmGenerator.chOFWar.CheckState = Parameter_array_GC2X_R2(368, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_GC2X_R2(369, 0) / Parameter_array_GC2X_R2(369, 5)
            ' Current settings continue in row order from 370 to 385. Each action row is an index
            ' and each threshold or delay is scaled by column 5.
            frmGenerator.udCTPri.Value = Parameter_array_GC2X_R2(370, 0) / Parameter_array_GC2X_R2(370, 5)
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_GC2X_R2(371, 0)
            frmGenerator.udOCTh.Value = Parameter_array_GC2X_R2(372, 0) / Parameter_array_GC2X_R2(372, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_GC2X_R2(373, 0) / Parameter_array_GC2X_R2(373, 5)
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_GC2X_R2(374, 0)
            frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex = Parameter_array_GC2X_R2(375, 0)
            frmGenerator.udFanCtRatio.Value = Parameter_array_GC2X_R2(376, 0) / Parameter_array_GC2X_R2(376, 5)
            frmGenerator.cbFanHighAction.SelectedIndex = Parameter_array_GC2X_R2(377, 0)
            frmGenerator.udFanHighThreshold.Value = Parameter_array_GC2X_R2(378, 0) / Parameter_array_GC2X_R2(378, 5)
            frmGenerator.udFanCurrDelay.Value = Parameter_array_GC2X_R2(379, 0) / Parameter_array_GC2X_R2(379, 5)
            frmGenerator.cbFanLowAction.SelectedIndex = Parameter_array_GC2X_R2(380, 0)
            frmGenerator.udFanLowThreshold.Value = Parameter_array_GC2X_R2(381, 0) / Parameter_array_GC2X_R2(381, 5)
            frmGenerator.udGenRate.Value = Parameter_array_GC2X_R2(382, 0) / Parameter_array_GC2X_R2(382, 5)
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_GC2X_R2(383, 0)
            frmGenerator.udLoadMonTh.Value = Parameter_array_GC2X_R2(384, 0) / Parameter_array_GC2X_R2(384, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_GC2X_R2(385, 0) / Parameter_array_GC2X_R2(385, 5)

            ' Load unbalance uses rows 386 to 388: action index, then scaled threshold and delay.
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC2X_R2(386, 0)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_GC2X_R2(387, 0) / Parameter_array_GC2X_R2(387, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_GC2X_R2(388, 0) / Parameter_array_GC2X_R2(388, 5)

            ' The external overload trip takes its enable from row 389 and its scaled threshold
            ' from row 390.
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_GC2X_R2(389, 0)
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_GC2X_R2(390, 0) / Parameter_array_GC2X_R2(390, 5)

            'Mains
            frmMains.chMainsMonEn.CheckState = Parameter_array_GC2X_R2(391, 0)
            ' Mains settings span rows 391 to 407. Each voltage or frequency protection has an
            ' enable row followed by trip and return thresholds, both scaled by column 5.
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_GC2X_R2(392, 0)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_GC2X_R2(393, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC2X_R2(394, 0)
            frmMains.chMainsPartialHealthyDetect.CheckState = Parameter_array_GC2X_R2(395, 0)
            frmMains.chUVEnable.CheckState = Parameter_array_GC2X_R2(396, 0)
            frmMains.udUVTrip.Value = Parameter_array_GC2X_R2(397, 0) / Parameter_array_GC2X_R2(397, 5)
            frmMains.udUVReturn.Value = Parameter_array_GC2X_R2(398, 0) / Parameter_array_GC2X_R2(398, 5)
            frmMains.chOVEnable.CheckState = Parameter_array_GC2X_R2(399, 0)
            frmMains.udOVTrip.Value = Parameter_array_GC2X_R2(400, 0) / Parameter_array_GC2X_R2(400, 5)
            frmMains.udOVReturn.Value = Parameter_array_GC2X_R2(401, 0) / Parameter_array_GC2X_R2(401, 5)
            frmMains.chUFEnable.CheckState = Parameter_array_GC2X_R2(402, 0)
            frmMains.udUFTrip.Value = Parameter_array_GC2X_R2(403, 0) / Parameter_array_GC2X_R2(403, 5)
            frmMains.udUFReturn.Value = Parameter_array_GC2X_R2(404, 0) / Parameter_array_GC2X_R2(404, 5)
            frmMains.chOFEnable.CheckState = Parameter_array_GC2X_R2(405, 0)
            frmMains.udOFTrip.Value = Parameter_array_GC2X_R2(406, 0) / Parameter_array_GC2X_R2(406, 5)
            frmMains.udOFReturn.Value = Parameter_array_GC2X_R2(407, 0) / Parameter_array_GC2X_R2(407, 5)

            'Engine, Gas, Speed
            'Engine
            frmEngine.udStartAttempts.Value = Parameter_array_GC2X_R2(408, 0) / Parameter_array_GC2X_R2(408, 5)
            ' Engine settings run from row 408 to row 438, in row order. Numeric values are
            ' divided by column 5 except where written raw.
            frmEngine.chDisOil.CheckState = Parameter_array_GC2X_R2(409, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_GC2X_R2(410, 0) / Parameter_array_GC2X_R2(410, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_GC2X_R2(411, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_GC2X_R2(412, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_GC2X_R2(413, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_GC2X_R2(414, 0) / Parameter_array_GC2X_R2(414, 5)
            frmEngine.udDisFreq.Value = Parameter_array_GC2X_R2(415, 0) / Parameter_array_GC2X_R2(415, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_GC2X_R2(416, 0) / Parameter_array_GC2X_R2(416, 5)
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_GC2X_R2(417, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_GC2X_R2(418, 0) / Parameter_array_GC2X_R2(418, 5)
            ' Row 419 selects the speed source by index; row 420 is scaled like the other numeric
            ' values.
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC2X_R2(419, 0)
            frmEngine.udTeeth.Value = Parameter_array_GC2X_R2(420, 0) / Parameter_array_GC2X_R2(420, 5)
            frmEngine.chUSShut.CheckState = Parameter_array_GC2X_R2(421, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_GC2X_R2(422, 0) / Parameter_array_GC2X_R2(422, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_GC2X_R2(423, 0) / Parameter_array_GC2X_R2(423, 5)
            ' Over-speed shutdown has no enable row here. Rows 424 to 426 are all scaled numbers.
            frmEngine.udOSShutTh.Value = Parameter_array_GC2X_R2(424, 0) / Parameter_array_GC2X_R2(424, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_GC2X_R2(425, 0) / Parameter_array_GC2X_R2(425, 5)
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_GC2X_R2(426, 0) / Parameter_array_GC2X_R2(426, 5)
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC2X_R2(427, 0)
            frmEngine.udLowBatTh.Value = Parameter_array_GC2X_R2(428, 0) / Parameter_array_GC2X_R2(428, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_GC2X_R2(429, 0) / Parameter_array_GC2X_R2(429, 5)
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC2X_R2(430, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_GC2X_R2(431, 0) / Parameter_array_GC2X_R2(431, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_GC2X_R2(432, 0) / Parameter_array_GC2X_R2(432, 5)
            frmEngine.cbCAAction.SelectedIndex = Parameter_array_GC2X_R2(433, 0)
            frmEngine.udCAFailTh.Value = Parameter_array_GC2X_R2(434, 0) / Parameter_array_GC2X_R2(434, 5)
            frmEngine.udCADelay.Value = Parameter_array_GC2X_R2(435, 0) / Parameter_array_GC2X_R2(435, 5)
            ' Rows 436 and 438 are written raw, without a divisor.
            frmEngine.udPHTime.Value = Parameter_array_GC2X_R2(436, 0)
            frmEngine.chPHTempEn.CheckState = Parameter_array_GC2X_R2(437, 0)
            frmEngine.udPHTemp.Value = Parameter_array_GC2X_R2(438, 0)

            ' The service due date is built from rows 441, 442 and 443 joined with "/". It is
            ' parsed with this day/month/year pattern, so the rows are taken as day, month and
            ' year in that order.
            Dim frmt As New System.Globalization.DateTimeFormatInfo
            frmt.ShortDatePattern = "dd/MM/yyyy"
            frmt.DateSeparator = "/"
            ' The string is built before the maintenance combo but is only used at the date
            ' assignment below.
            Dim Datestr As String = Parameter_array_GC2X_R2(441, 0) & "/" & Parameter_array_GC2X_R2(442, 0) & "/" & Parameter_array_GC2X_R2(443, 0)
            'Maintenance
            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_GC2X_R2(439, 0)
            ' Maintenance hours are scaled by column 5 of row 440.
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_GC2X_R2(440, 0) / Parameter_array_GC2X_R2(440, 5)
            ' A combination that is not a valid date makes Convert.ToDateTime throw, which ends
            ' the load with False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(Datestr, frmt)

            'Governor
            'Active Parameterset
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_GC2X_R2(444, 0)
            ' The active parameter set uses rows 444 to 447; only the speed is scaled.
            frmGovernor.udActSpeed1.Value = Parameter_array_GC2X_R2(445, 0) / Parameter_array_GC2X_R2(445, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_GC2X_R2(446, 0)
            frmGovernor.cbGoverningModepGen1.SelectedIndex = Parameter_array_GC2X_R2(447, 0)

            'ECO parameters
            frmGovernor.udEcoSetSpeed.Value = Parameter_array_GC2X_R2(480, 0) / Parameter_array_GC2X_R2(480, 5)
            ' Eco parameters use rows 448 to 455. The eco set speed above comes from row 480, the
            ' row later written to udGenSetSpeed, so both spinners end up showing the same value.
            frmGovernor.udEcoRPMRecovery.Value = Parameter_array_GC2X_R2(448, 0) / Parameter_array_GC2X_R2(448, 5)
            frmGovernor.udEcoLowVoltRec.Value = Parameter_array_GC2X_R2(449, 0) / Parameter_array_GC2X_R2(449, 5)
            frmGovernor.udEcoLowLoadEntry.Value = Parameter_array_GC2X_R2(450, 0) / Parameter_array_GC2X_R2(450, 5)
            frmGovernor.udEcoLowLoadExit.Value = Parameter_array_GC2X_R2(451, 0) / Parameter_array_GC2X_R2(451, 5)
            frmGovernor.udEcoRecovTime.Value = Parameter_array_GC2X_R2(452, 0) / Parameter_array_GC2X_R2(452, 5)
            frmGovernor.udEcoLowSatuVolt.Value = Parameter_array_GC2X_R2(453, 0) / Parameter_array_GC2X_R2(453, 5)
            frmGovernor.udEcoStepUpRate.Value = Parameter_array_GC2X_R2(454, 0) / Parameter_array_GC2X_R2(454, 5)
            frmGovernor.udEcoStepDownRate.Value = Parameter_array_GC2X_R2(455, 0) / Parameter_array_GC2X_R2(455, 5)

            ' Eleven RPM/load points, with counter running 0 to 10, occupy rows 456 to 477. x is
            ' at 456 + 2n and y at 457 + 2n, both unscaled; the last y is row 477, just before the
            ' set-speed selection.
            For counter As Integer = 0 To 10
                frmGovernor.tbRpmLoadx(counter).Text = Parameter_array_GC2X_R2(456 + 2 * counter, 0).ToString
                frmGovernor.tbRpmLoady(counter).Text = Parameter_array_GC2X_R2(457 + 2 * counter, 0)
            Next

            'Generator control parameters
            frmGovernor.cbSetSpeedSel1.SelectedItem = GetStringFromInteger(Parameter_array_GC2X_R2(478, 0), 202)
            ' The set-speed selection in row 478 goes through GetStringFromInteger with 202 and is
            ' selected by text. Droop in row 479 is raw.
            frmGovernor.udDroop1.Value = Parameter_array_GC2X_R2(479, 0)
            ' Generator control settings use rows 480 to 487 and engine control settings rows 488
            ' to 495, each in the same order: set speed, Kp, Ki, Kd, dither, trigger, load and
            ' unload factors.
            frmGovernor.udGenSetSpeed.Value = Parameter_array_GC2X_R2(480, 0) / Parameter_array_GC2X_R2(480, 5)
            frmGovernor.udGenPIDKp.Value = Parameter_array_GC2X_R2(481, 0) / Parameter_array_GC2X_R2(481, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_GC2X_R2(482, 0) / Parameter_array_GC2X_R2(482, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_GC2X_R2(483, 0) / Parameter_array_GC2X_R2(483, 5)
            frmGovernor.udGenDither.Value = Parameter_array_GC2X_R2(484, 0) / Parameter_array_GC2X_R2(484, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_GC2X_R2(485, 0) / Parameter_array_GC2X_R2(485, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_GC2X_R2(486, 0) / Parameter_array_GC2X_R2(486, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_GC2X_R2(487, 0) / Parameter_array_GC2X_R2(487, 5)

            ' Engine values start at row 488, eight rows after the generator set, and follow the
            ' same order.
            frmGovernor.udEngSetSpeed.Value = Parameter_array_GC2X_R2(488, 0) / Parameter_array_GC2X_R2(488, 5)
            frmGovernor.udEngPIDKp.Value = Parameter_array_GC2X_R2(489, 0) / Parameter_array_GC2X_R2(489, 5)
            frmGovernor.udEngPIDKi.Value = Parameter_array_GC2X_R2(490, 0) / Parameter_array_GC2X_R2(490, 5)
            frmGovernor.udEngPIDKd.Value = Parameter_array_GC2X_R2(491, 0) / Parameter_array_GC2X_R2(491, 5)
            frmGovernor.udEngDither.Value = Parameter_array_GC2X_R2(492, 0) / Parameter_array_GC2X_R2(492, 5)
            frmGovernor.udEngGSTrigger.Value = Parameter_array_GC2X_R2(493, 0) / Parameter_array_GC2X_R2(493, 5)
            frmGovernor.udEngLoadFact.Value = Parameter_array_GC2X_R2(494, 0) / Parameter_array_GC2X_R2(494, 5)
            frmGovernor.udEngUnloadFact.Value = Parameter_array_GC2X_R2(495, 0) / Parameter_array_GC2X_R2(495, 5)

            ' Crank boost in row 496 is raw; rows 497 to 502 are scaled by column 5.
            frmGovernor.udCrankBoost1.Value = Parameter_array_GC2X_R2(496, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_GC2X_R2(497, 0) / Parameter_array_GC2X_R2(497, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_GC2X_R2(498, 0) / Parameter_array_GC2X_R2(498, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_GC2X_R2(499, 0) / Parameter_array_GC2X_R2(499, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_GC2X_R2(500, 0) / Parameter_array_GC2X_R2(500, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_GC2X_R2(501, 0) / Parameter_array_GC2X_R2(501, 5)
            frmGovernor.udRunSteps.Value = Parameter_array_GC2X_R2(502, 0) / Parameter_array_GC2X_R2(502, 5)


            ' Names come from Aux_Inputs_Strings, not the parameter table. Entries 0 to 8 go to
            ' the nine digital inputs A to I, entries 9 to 19 to the sensor screens, and entry 20
            ' to the profile ID. TrimEnd drops trailing white space, and a Nothing entry makes
            ' ToString throw, ending the load with False.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd
            ' From entry 9 the names belong to the sensor calibration screen and no longer follow
            ' the digital input order.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString.TrimEnd
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString.TrimEnd
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString.TrimEnd
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString.TrimEnd
            InputSensorCalib.tbS1AuxiliaryName.Text = Aux_Inputs_Strings(16).ToString.TrimEnd
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(17).ToString.TrimEnd
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = Aux_Inputs_Strings(18).ToString.TrimEnd
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = Aux_Inputs_Strings(19).ToString.TrimEnd
            ' The last entry, 20, is the profile ID on the module screen rather than an input
            ' name.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(20).ToString.TrimEnd

            ' Reached only when every assignment above completed without an exception.
            Return True
        Catch ex As Exception
            ' Any exception returns False. Controls changed before the failure are not restored,
            ' and the failing row is not reported.
            Return False
        End Try
    End Function
End Module
