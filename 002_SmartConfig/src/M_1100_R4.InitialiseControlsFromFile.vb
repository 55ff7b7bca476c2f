' Copies a device parameter set, already loaded into Parameter_array_1_84 and Aux_Inputs_Strings,
' onto the controls of the module, digital input, sensor calibration, output, timer, generator,
' mains, engine, maintenance and governor forms. Each setting is read from column 0 of its row.
' Many numeric settings are divided by the same row's column 5, which holds the scale factor. Some
' rows are decoded before use: packed times, paired curve points and a date built from three rows.
' Both arrays must be filled before the call, because this code only reads them and writes the
' controls.
Imports System.Globalization

Partial Module M_1100_R4

#Region "Functions 1_84 device"
    'Populate controls from file imported
    Function InitialiseControlsFromFile_1_84() As Boolean
        ' Everything sits in one Try, so the first value a control rejects stops the load.
        ' Controls already set keep their new values, the rest keep their old ones, and the
        ' function returns False. Callers can only tell that something failed, not which setting.
        Try
            'Module
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_1_84(0, 0)
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_1_84(1, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_1_84(2, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_1_84(3, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_1_84(4, 0)
            frmModule.cbLanguage.SelectedIndex = Parameter_array_1_84(5, 0)
            frmModule.udContrast.Value = Parameter_array_1_84(6, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_1_84(7, 0)
            frmModule.cbCommMode.SelectedIndex = Parameter_array_1_84(8, 0)
            'RevMark
            frmModule.udMBSlave.Text = Parameter_array_1_84(9, 0).ToString
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_1_84(10, 0)
            frmModule.cbParityBit.SelectedIndex = Parameter_array_1_84(11, 0)

            'Scheduler
            frmModule.cbSchedEnable1.CheckState = Parameter_array_1_84(12, 0)
            ' The occurrence must be selected before the next line, because the branch reads
            ' SelectedItem to decide how row 14 is interpreted.
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_1_84(13, 0)
            ' Row 14 has two meanings. With the "Weekly" item selected it is a weekday list
            ' position. Otherwise it is a day-of-month value for the numeric control, so one
            ' stored number feeds only one of the two controls.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_1_84(14, 0)
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_1_84(14, 0)
            End If
            Dim startHrs1 As Integer = 0
            Dim startMins1 As Integer = 0
            Dim timeFormat1 As New DateTimeFormatInfo()
            timeFormat1.TimeSeparator = ":"
            ' The start time is packed as hours times 100 plus minutes. For a stored 1430, integer
            ' division gives 14 hours and Mod gives 30 minutes.
            Dim startTime1 As Integer = Parameter_array_1_84(15, 0)
            startHrs1 = startTime1 \ 100
            startMins1 = startTime1 Mod 100
            ' The picker value is midnight today plus the decoded hours and minutes, so only its
            ' time part carries stored data. For 1430 it shows 14:30 on today's date.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(startHrs1).AddMinutes(startMins1)

            Dim duration As Integer = 0
            ' The duration uses the same packing. For a stored 230, 230 \ 100 gives 2 hours and
            ' 230 Mod 100 gives 30 minutes.
            duration = Parameter_array_1_84(16, 0)
            frmModule.udSchedDurationHrs1.Value = duration \ 100
            frmModule.udSchedDurationMins1.Value = duration Mod 100
            'RevMark
            frmModule.chSchdLoadEn1.CheckState = Parameter_array_1_84(17, 0)

            ' Scheduler 2 repeats the layout of scheduler 1, six rows later: enable 18, occurrence
            ' 19, day 20, start 21, duration 22 and load enable 23.
            frmModule.cbSchedEnable2.CheckState = Parameter_array_1_84(18, 0)
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_1_84(19, 0)
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_1_84(20, 0)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_1_84(20, 0)
            End If
            Dim startHrs2 As Integer = 0
            Dim startMins2 As Integer = 0
            Dim timeFormat2 As New DateTimeFormatInfo()
            timeFormat2.TimeSeparator = ":"
            Dim startTime2 As Integer = Parameter_array_1_84(21, 0)
            startHrs2 = startTime2 \ 100
            startMins2 = startTime2 Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(startHrs2).AddMinutes(startMins2)

            ' The duration variable from scheduler 1 is reused here. It is overwritten before any
            ' use, so nothing carries over.
            duration = Parameter_array_1_84(22, 0)
            frmModule.udSchedDurationHrs2.Value = duration \ 100
            frmModule.udSchedDurationMins2.Value = duration Mod 100
            'RevMark
            frmModule.chSchdLoadEn2.CheckState = Parameter_array_1_84(23, 0)
            'Cyclic DG Mode
            frmModule.cbCyclicDGMode.CheckState = Parameter_array_1_84(24, 0)
            ' The cyclic off and on times are raw values with no column 5 scaling.
            frmModule.udCyclicDGModeOff.Value = Parameter_array_1_84(25, 0) 'Cyclic DG OFF Time
            frmModule.udCyclicDGModeOn.Value = Parameter_array_1_84(26, 0) 'Cyclic DG ON Time
            'Digital Inputs
            'RevMark
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_1_84(27, 0), 7)
            ' Each digital input takes five consecutive rows: source, polarity, action, activation
            ' and delay. Input A uses 27 to 31, B 32 to 36, C 37 to 41, D 42 to 46 and E 47 to 51.
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_1_84(28, 0)
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_1_84(29, 0)
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_1_84(30, 0)
            DigitalInputs.udDIADelay.Value = Parameter_array_1_84(31, 0)
            'RevMark
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_84(32, 0), 7)
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_1_84(33, 0)
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_1_84(34, 0)
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_1_84(35, 0)
            DigitalInputs.udDIBDelay.Value = Parameter_array_1_84(36, 0)
            'RevMark
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_1_84(37, 0), 7)
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_1_84(38, 0)
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_1_84(39, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_1_84(40, 0)
            DigitalInputs.udDICDelay.Value = Parameter_array_1_84(41, 0)
            'RevMark
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_1_84(42, 0), 7)
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_1_84(43, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_1_84(44, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_1_84(45, 0)
            DigitalInputs.udDIDDelay.Value = Parameter_array_1_84(46, 0)
            'RevMark
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_1_84(47, 0), 7)
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_1_84(48, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_1_84(49, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_1_84(50, 0)
            DigitalInputs.udDIEDelay.Value = Parameter_array_1_84(51, 0)
            'Calibration tab
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_1_84(118, 0)
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_1_84(52, 0)
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_1_84(83, 0)
            'RevMark
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_84(53, 0), 7)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_1_84(54, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_1_84(55, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_1_84(56, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_1_84(57, 0)
            'RevMark
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_1_84(84, 0), 7)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_1_84(85, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_1_84(86, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_1_84(87, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_1_84(88, 0)
            'RevMark
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_84(119, 0), 7)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_1_84(120, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_1_84(121, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_1_84(122, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_1_84(123, 0)

            'ET
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_1_84(58, 0)
            ' Scaled settings divide the raw value by the row's column 5 factor. A raw 950 with a
            ' factor of 10 shows as 95, so a value with one decimal place can be stored as an
            ' integer.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Parameter_array_1_84(59, 0) / Parameter_array_1_84(59, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_1_84(60, 0)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Parameter_array_1_84(61, 0) / Parameter_array_1_84(61, 5)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_1_84(62, 0)

            'FLS
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_1_84(89, 0)
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_1_84(90, 0) / Parameter_array_1_84(90, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_1_84(91, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_1_84(92, 0) / Parameter_array_1_84(92, 5)
            InputSensorCalib.udFuelCap.Value = Parameter_array_1_84(93, 0) / Parameter_array_1_84(93, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_1_84(94, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_1_84(95, 0) / Parameter_array_1_84(95, 5)
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_1_84(96, 0)
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_1_84(97, 0)

            ' The oil pressure threshold block uses rows 124 to 128, and its two thresholds are
            ' scaled by column 5.
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_1_84(124, 0)
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_1_84(125, 0) / Parameter_array_1_84(125, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_1_84(126, 0) 'RevMark
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_1_84(127, 0) / Parameter_array_1_84(127, 5) 'RevMark
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_1_84(128, 0) 'RevMark

            ' Each pass fills one of ten points on three sensor curves, and each point takes two
            ' rows: x, then y. The oil pressure curve starts at 129, temperature at 63 and fuel
            ' level at 98. For selCurve = 9, oil pressure reads 147 and 148, temperature 81 and
            ' 82, and fuel level 116 and 117. The control arrays must each hold at least ten text
            ' boxes.
            For selCurve As Integer = 0 To 9
                ' Only the y value of each point is divided by column 5, while x is shown raw.
                ' ToString on the quotient follows the current culture's decimal separator.
                InputSensorCalib.tbLOPx(selCurve).Text = Parameter_array_1_84(129 + selCurve * 2, 0).ToString
                InputSensorCalib.tbLOPy(selCurve).Text = (Parameter_array_1_84(130 + selCurve * 2, 0) / Parameter_array_1_84(130 + selCurve * 2, 5)).ToString
                InputSensorCalib.tbETx(selCurve).Text = Parameter_array_1_84(63 + selCurve * 2, 0).ToString
                InputSensorCalib.tbETy(selCurve).Text = (Parameter_array_1_84(64 + selCurve * 2, 0) / Parameter_array_1_84(64 + selCurve * 2, 5)).ToString

                InputSensorCalib.tbFLSx(selCurve).Text = Parameter_array_1_84(98 + selCurve * 2, 0).ToString
                InputSensorCalib.tbFLSy(selCurve).Text = (Parameter_array_1_84(99 + selCurve * 2, 0) / Parameter_array_1_84(99 + selCurve * 2, 5)).ToString
            Next

            'Outputs
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_1_84(149, 0), 94)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_84(151, 0), 94)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_1_84(153, 0), 94)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_1_84(155, 0), 94)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_1_84(157, 0), 94)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_1_84(159, 0), 94)
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_1_84(150, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_1_84(152, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_1_84(154, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_1_84(156, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_1_84(158, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_1_84(160, 0)
            'Timers
            frmTimers.udCrankTime.Value = Parameter_array_1_84(161, 0) / Parameter_array_1_84(161, 5)
            frmTimers.udCrankRest.Value = Parameter_array_1_84(162, 0) / Parameter_array_1_84(162, 5)
            frmTimers.udManStartDelay.Value = Parameter_array_1_84(163, 0) / Parameter_array_1_84(163, 5)
            'RevMark
            frmTimers.udAutoStartDelay.Value = Parameter_array_1_84(164, 0) / Parameter_array_1_84(164, 5)
            frmTimers.udMonOn.Value = Parameter_array_1_84(165, 0) / Parameter_array_1_84(165, 5)
            'RevMark
            frmTimers.udMainsTrans.Value = Parameter_array_1_84(166, 0) / Parameter_array_1_84(166, 5)
            frmTimers.udGenTrans.Value = Parameter_array_1_84(167, 0) / Parameter_array_1_84(167, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_1_84(168, 0) / Parameter_array_1_84(168, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_1_84(169, 0) / Parameter_array_1_84(169, 5)
            frmTimers.udCoolTime.Value = Parameter_array_1_84(170, 0) / Parameter_array_1_84(170, 5)
            ' The stop solenoid reads row 172 and the fail-to-stop timer reads row 171. The line
            ' order here is not the row order.
            frmTimers.udStopSol.Value = Parameter_array_1_84(172, 0) / Parameter_array_1_84(172, 5)
            frmTimers.udFailStop.Value = Parameter_array_1_84(171, 0) / Parameter_array_1_84(171, 5)
            frmTimers.udTransTime.Value = Parameter_array_1_84(173, 0) / Parameter_array_1_84(173, 5)
            frmTimers.udPowerSave.Value = Parameter_array_1_84(174, 0) / Parameter_array_1_84(174, 5)
            frmTimers.udPageDisplay.Value = Parameter_array_1_84(175, 0) / Parameter_array_1_84(175, 5)
            frmTimers.udDeepSleep.Value = Parameter_array_1_84(176, 0) / Parameter_array_1_84(176, 5)
            frmTimers.udAudAlarm.Value = Parameter_array_1_84(177, 0) / Parameter_array_1_84(177, 5)
            'Generator
            frmGenerator.rbAltFitYes.Checked = CBool(Parameter_array_1_84(178, 0))
            frmGenerator.rbAltFitNo.Checked = Not CBool(Parameter_array_1_84(178, 0))
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_1_84(179, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_1_84(180, 0)
            frmGenerator.udLoadVolt.Value = Parameter_array_1_84(181, 0) / Parameter_array_1_84(181, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_1_84(182, 0) / Parameter_array_1_84(182, 5)
            'RevMark
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_1_84(183, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_1_84(184, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_1_84(185, 0)
            'RevMark
            frmGenerator.chUVShut.CheckState = Parameter_array_1_84(186, 0)
            'Updated to take into account new UV shutdown range values 110V to 440V
            frmGenerator.udUVShutTh.Value = Parameter_array_1_84(187, 0) / Parameter_array_1_84(187, 5)
            'RevMark
            frmGenerator.chOVShut.CheckState = Parameter_array_1_84(190, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_1_84(191, 0) / Parameter_array_1_84(191, 5)
            'RevMark
            frmGenerator.chUVWar.CheckState = Parameter_array_1_84(188, 0)
            'Updated to take into account new UV warning range values 110V to 460V 
            frmGenerator.udUVWarTh.Value = Parameter_array_1_84(189, 0) / Parameter_array_1_84(189, 5)
            'RevMark
            frmGenerator.chOVWar.CheckState = Parameter_array_1_84(192, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_1_84(193, 0) / Parameter_array_1_84(193, 5)
            'RevMark
            frmGenerator.chUFShut.CheckState = Parameter_array_1_84(194, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_1_84(195, 0) / Parameter_array_1_84(195, 5)
            'RevMark
            frmGenerator.chOFShut.CheckState = Parameter_array_1_84(198, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_1_84(199, 0) / Parameter_array_1_84(199, 5)
            'RevMark
            frmGenerator.chUFWar.CheckState = Parameter_array_1_84(196, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_1_84(197, 0) / Parameter_array_1_84(197, 5)
            'RevMark
            frmGenerator.chOFWar.CheckState = Parameter_array_1_84(200, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_1_84(201, 0) / Parameter_array_1_84(201, 5)
            frmGenerator.udCTPri.Value = Parameter_array_1_84(202, 0) / Parameter_array_1_84(202, 5)
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_1_84(203, 0)
            frmGenerator.udOCTh.Value = Parameter_array_1_84(204, 0) / Parameter_array_1_84(204, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_1_84(205, 0) / Parameter_array_1_84(205, 5)
            frmGenerator.udCTCalibFac.Value = Parameter_array_1_84(206, 0) / Parameter_array_1_84(206, 5)
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_1_84(207, 0)
            frmGenerator.udGenRate.Value = Parameter_array_1_84(208, 0) / Parameter_array_1_84(208, 5)
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_1_84(209, 0)
            'RevMark
            frmGenerator.udLoadMonTh.Value = Parameter_array_1_84(210, 0) / Parameter_array_1_84(210, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_1_84(211, 0) / Parameter_array_1_84(211, 5)

            'RevMark
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_1_84(212, 0)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_1_84(213, 0) / Parameter_array_1_84(213, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_1_84(214, 0) / Parameter_array_1_84(214, 5)
            'Genset EXTOL
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_1_84(215, 0)
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_1_84(216, 0) / Parameter_array_1_84(216, 5)

            'Mains
            frmMains.chMainsMonEn.CheckState = Parameter_array_1_84(217, 0)
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_1_84(218, 0)
            'RevMark
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_1_84(219, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_1_84(220, 0)
            'Updated to take into account new UV mains range values 40V to 160V
            frmMains.chUVEnable.CheckState = Parameter_array_1_84(221, 0)
            frmMains.udUVTrip.Value = Parameter_array_1_84(222, 0) / Parameter_array_1_84(222, 5)
            frmMains.udUVReturn.Value = Parameter_array_1_84(223, 0) / Parameter_array_1_84(223, 5)
            'RevMark
            frmMains.chOVEnable.CheckState = Parameter_array_1_84(224, 0)
            frmMains.udOVTrip.Value = Parameter_array_1_84(225, 0) / Parameter_array_1_84(225, 5)
            frmMains.udOVReturn.Value = Parameter_array_1_84(226, 0) / Parameter_array_1_84(226, 5)
            'RevMark
            frmMains.chUFEnable.CheckState = Parameter_array_1_84(227, 0)
            frmMains.udUFTrip.Value = Parameter_array_1_84(228, 0) / Parameter_array_1_84(228, 5)
            frmMains.udUFReturn.Value = Parameter_array_1_84(229, 0) / Parameter_array_1_84(229, 5)
            'RevMark
            frmMains.chOFEnable.CheckState = Parameter_array_1_84(230, 0)
            frmMains.udOFTrip.Value = Parameter_array_1_84(231, 0) / Parameter_array_1_84(231, 5)
            frmMains.udOFReturn.Value = Parameter_array_1_84(232, 0) / Parameter_array_1_84(232, 5)
            'Engine
            'RevMark
            frmEngine.udStartAttempts.Value = Parameter_array_1_84(233, 0) / Parameter_array_1_84(233, 5)
            'RevMark
            frmEngine.chDisOil.CheckState = Parameter_array_1_84(234, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_1_84(235, 0) / Parameter_array_1_84(235, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_1_84(236, 0) 'RevMark
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_1_84(237, 0) 'RevMark
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_1_84(238, 0) 'RevMark
            frmEngine.udPresTranTime.Value = Parameter_array_1_84(239, 0) / Parameter_array_1_84(239, 5) 'RevMark
            frmEngine.udDisFreq.Value = Parameter_array_1_84(240, 0) / Parameter_array_1_84(240, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_1_84(241, 0) / Parameter_array_1_84(241, 5)
            'RevMark
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_1_84(242, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_1_84(243, 0) / Parameter_array_1_84(243, 5)
            'RevMark
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_1_84(244, 0)
            frmEngine.udTeeth.Value = Parameter_array_1_84(245, 0) / Parameter_array_1_84(245, 5)
            'RevMark
            frmEngine.chUSShut.CheckState = Parameter_array_1_84(246, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_1_84(247, 0) / Parameter_array_1_84(247, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_1_84(248, 0) / Parameter_array_1_84(248, 5)
            frmEngine.udOSShutTh.Value = Parameter_array_1_84(249, 0) / Parameter_array_1_84(249, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_1_84(250, 0) / Parameter_array_1_84(250, 5)
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_1_84(251, 0) / Parameter_array_1_84(251, 5)
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_1_84(252, 0)
            frmEngine.udLowBatTh.Value = Parameter_array_1_84(253, 0) / Parameter_array_1_84(253, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_1_84(254, 0) / Parameter_array_1_84(254, 5)
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_1_84(255, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_1_84(256, 0) / Parameter_array_1_84(256, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_1_84(257, 0) / Parameter_array_1_84(257, 5)
            frmEngine.cbCAAction.SelectedIndex = Parameter_array_1_84(258, 0)
            frmEngine.udCAFailTh.Value = Parameter_array_1_84(259, 0) / Parameter_array_1_84(259, 5)
            frmEngine.udCADelay.Value = Parameter_array_1_84(260, 0) / Parameter_array_1_84(260, 5)
            'RevMark
            frmEngine.udPHTime.Value = Parameter_array_1_84(261, 0)
            frmEngine.chPHTempEn.CheckState = Parameter_array_1_84(262, 0) 'RevMark
            frmEngine.udPHTemp.Value = Parameter_array_1_84(263, 0) 'RevMark
            'Maintenance
            Dim dateFormat = New DateTimeFormatInfo()
            dateFormat.ShortDatePattern = "dd/MM/yyyy"
            dateFormat.DateSeparator = "/"
            ' The service due date is stored as three rows joined with "/": day from 266, month
            ' from 267 and year from 268. The day and month may have one or two digits.
            Dim hybridDate As String = CStr(Parameter_array_1_84(266, 0)) & "/" & CStr(Parameter_array_1_84(267, 0)) & "/" & CStr(Parameter_array_1_84(268, 0))
            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_1_84(264, 0)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_1_84(265, 0) / Parameter_array_1_84(265, 5)
            ' The string is parsed with the day/month/year pattern built above, so the result does
            ' not depend on the machine's regional date order. A combination that is not a real
            ' date throws, and the load returns False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(hybridDate, dateFormat)
            'Governor
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_1_84(269, 0)
            frmGovernor.udActSpeed1.Value = Parameter_array_1_84(270, 0) / Parameter_array_1_84(270, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_1_84(271, 0)
            ' The set-speed selection is row 277 while the next controls read 272 to 276. Line
            ' order does not follow row numbers.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_1_84(277, 0)
            ' Crank boost and droop are the only governor values taken raw. Every other governor
            ' value is divided by column 5.
            frmGovernor.udCrankBoost1.Value = Parameter_array_1_84(272, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_1_84(273, 0) / Parameter_array_1_84(273, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_1_84(274, 0) / Parameter_array_1_84(274, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_1_84(275, 0) / Parameter_array_1_84(275, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_1_84(276, 0) / Parameter_array_1_84(276, 5)
            frmGovernor.udGenSetSpeed.Value = Parameter_array_1_84(279, 0) / Parameter_array_1_84(279, 5)
            frmGovernor.udDroop1.Value = Parameter_array_1_84(278, 0)
            frmGovernor.udGenPIDKp.Value = Parameter_array_1_84(280, 0) / Parameter_array_1_84(280, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_1_84(281, 0) / Parameter_array_1_84(281, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_1_84(282, 0) / Parameter_array_1_84(282, 5)
            frmGovernor.udGenDither.Value = Parameter_array_1_84(283, 0) / Parameter_array_1_84(283, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_1_84(284, 0) / Parameter_array_1_84(284, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_1_84(285, 0) / Parameter_array_1_84(285, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_1_84(286, 0) / Parameter_array_1_84(286, 5)
            frmGovernor.udEngSetSpeed.Value = Parameter_array_1_84(287, 0) / Parameter_array_1_84(287, 5)
            frmGovernor.udEngPIDKp.Value = Parameter_array_1_84(288, 0) / Parameter_array_1_84(288, 5)
            frmGovernor.udEngPIDKi.Value = Parameter_array_1_84(289, 0) / Parameter_array_1_84(289, 5)
            frmGovernor.udEngPIDKd.Value = Parameter_array_1_84(290, 0) / Parameter_array_1_84(290, 5)
            frmGovernor.udEngDither.Value = Parameter_array_1_84(291, 0) / Parameter_array_1_84(291, 5)
            frmGovernor.udEngGSTrigger.Value = Parameter_array_1_84(292, 0) / Parameter_array_1_84(292, 5)
            frmGovernor.udEngLoadFact.Value = Parameter_array_1_84(293, 0) / Parameter_array_1_84(293, 5)
            frmGovernor.udEngUnloadFact.Value = Parameter_array_1_84(294, 0) / Parameter_array_1_84(294, 5)
            frmGovernor.udRunSteps.Value = Parameter_array_1_84(295, 0) / Parameter_array_1_84(295, 5)

            'DIGITAL INPUTS NAMES
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
            ' Position 8 of the same string array holds the profile identifier, not an input name.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()

        Catch ex As Exception
            ' Any exception from a conversion, a control rejecting a value or the date parse ends
            ' the load here and returns False. Controls set before the failure keep their new
            ' values.
            Return False
        End Try
        ' True is returned only after every control above has been set without an exception.
        Return True
    End Function
#End Region
End Module
