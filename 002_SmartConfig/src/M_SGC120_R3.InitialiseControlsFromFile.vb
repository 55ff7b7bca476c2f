' Copies a configuration already held in memory into the controls of several forms, so the user
' sees the values that were loaded. Values are read from Parameter_array_SGC120_R3, where column 0
' of each row holds a stored value and, for scaled quantities, column 5 of the same row holds the
' number it is divided by for display. Label texts come from Aux_Inputs_Strings32. Both arrays
' must be filled before this is called, since nothing here reads a file itself. The order of
' assignments matters in a few places, because some later steps read back controls that were set
' earlier.
Partial Module M_SGC120_R3

    ''' <summary>
    ''' Returns True only when every assignment below has run. Any exception stops loading at that
    ''' point and returns False. Controls already assigned keep their new values, so the forms may
    ''' be left partly filled.
    ''' </summary>
    Public Function InitialiseControlsFromFile_SGC120_R3() As Boolean

        ' A single Try covers the whole load. An out-of-range SelectedIndex, a NumericUpDown value
        ' outside its Minimum/Maximum, or a bad date all end up in the same Catch.
        Try

            ' Integer values are assigned straight to SelectedIndex and CheckState. A CheckState
            ' of 0 means Unchecked, 1 Checked and 2 Indeterminate; any index outside a combo box's
            ' item range throws.
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_SGC120_R3(0, 0)
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_SGC120_R3(1, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_SGC120_R3(2, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_SGC120_R3(3, 0)
            frmModule.cbLanguage.SelectedIndex = Parameter_array_SGC120_R3(4, 0)
            frmModule.udContrast.Value = Parameter_array_SGC120_R3(5, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_SGC120_R3(6, 0)
            frmModule.cbCommMode.SelectedIndex = Parameter_array_SGC120_R3(7, 0)
            ' The Modbus slave control is filled through its Text, as a string, rather than
            ' through Value like the other up-down controls.
            frmModule.udMBSlave.Text = Parameter_array_SGC120_R3(8, 0).ToString
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_SGC120_R3(9, 0)
            ' This row index comes from the NumberOfAuxiliaryStings1X constant rather than a
            ' literal, so changing that constant also changes which row feeds the parity
            ' selection.
            frmModule.cbParityBit.SelectedIndex = Parameter_array_SGC120_R3(NumberOfAuxiliaryStings1X, 0)


            'Load Scheduler Parameters
            'Schedule 1 Enable
            frmModule.cbSchedEnable1.CheckState = Parameter_array_SGC120_R3(11, 0)
            'Schedule 1 Occurrence
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_SGC120_R3(12, 0)
            ' Branches on the occurrence index that was just loaded. Row 13 is shared: it means
            ' the week day when the index is 1 and the month day when it is anything above 1. In
            ' the daily case row 13 is not read at all, and only the note label is set.
            If frmModule.cbShedOccur1.SelectedIndex = 0 Then
                ' Daily
                frmModule.lblSchdDailyNote1.Text = "Runs Everyday"
            ElseIf frmModule.cbShedOccur1.SelectedIndex = 1 Then
                ' Weekly
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_SGC120_R3(13, 0)
            Else
                ' Monthly
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_SGC120_R3(13, 0)
            End If
            'Start Time Schedule 1
            Dim hrsPart As Integer = 0
            Dim minsPart As Integer = 0
            Dim timeFormat1 As New System.Globalization.DateTimeFormatInfo
            timeFormat1.TimeSeparator = ":"
            ' Start times are stored as hours*100+minutes. For example, 1430 gives 14 by integer
            ' division and 30 by Mod, so the picker shows today at 14:30.
            Dim tempTimer3 As Integer = Parameter_array_SGC120_R3(14, 0)
            hrsPart = tempTimer3 \ 100
            minsPart = tempTimer3 Mod 100
            ' Only the time-of-day part of this value carries stored data, because the date part
            ' is always today.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(hrsPart).AddMinutes(minsPart)
            'Duration Time Schedule 1
            Dim tempTimer2 As Integer = 0
            ' Durations use the same hours*100+minutes packing. For example, 230 splits into 2 in
            ' the hours box and 30 in the minutes box.
            tempTimer2 = Parameter_array_SGC120_R3(15, 0)
            frmModule.udSchedDurationHrs1.Value = tempTimer2 \ 100
            frmModule.udSchedDurationMins1.Value = tempTimer2 Mod 100
            'Schedule Load Enable 1
            frmModule.chSchdLoadEn1.CheckState = Parameter_array_SGC120_R3(16, 0)
            'Schedule 2 Enable
            frmModule.cbSchedEnable2.CheckState = Parameter_array_SGC120_R3(17, 0)
            'Schedule 2 Occurrence
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_SGC120_R3(18, 0)
            ' Schedule 2 mirrors schedule 1 using rows 17 to 22. Row 19 is again shared between
            ' the weekly day and the monthly day.
            If frmModule.cbShedOccur2.SelectedIndex = 0 Then
                ' Daily
                frmModule.lblSchdDailyNote2.Text = "Runs Everyday"
            ElseIf frmModule.cbShedOccur2.SelectedIndex = 1 Then
                ' Weekly
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_SGC120_R3(19, 0)
            Else
                ' Monthly
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_SGC120_R3(19, 0)
            End If

            'Start Time Schedule 2
            hrsPart = 0
            minsPart = 0
            Dim timeFormat2 As New System.Globalization.DateTimeFormatInfo
            timeFormat2.TimeSeparator = ":"
            ' Same packing as schedule 1. For example, 815 becomes 8 hours and 15 minutes, added
            ' to today.
            Dim tempTimer As Integer = Parameter_array_SGC120_R3(20, 0)
            hrsPart = tempTimer \ 100
            minsPart = tempTimer Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(hrsPart).AddMinutes(minsPart)

            'Duration Time Schedule 2
            tempTimer2 = Parameter_array_SGC120_R3(21, 0)
            ' For example, 45 gives 0 hours and 45 minutes.
            frmModule.udSchedDurationHrs2.Value = tempTimer2 \ 100
            frmModule.udSchedDurationMins2.Value = tempTimer2 Mod 100
            'Schedule Load Enable 2
            frmModule.chSchdLoadEn2.CheckState = Parameter_array_SGC120_R3(22, 0)

            'Digital A Input
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(23, 0), _
                                                                           46)
            ' Each digital input takes five consecutive rows: a source (set through SelectedItem
            ' from GetStringFromInteger), then polarity, action, activation and delay. Input A
            ' uses rows 23 to 27.
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_SGC120_R3(24, 0)
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_SGC120_R3(25, 0)
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_SGC120_R3(26, 0)
            DigitalInputs.udDIADelay.Value = Parameter_array_SGC120_R3(27, 0)
            'Digital B Input
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(28, 0), _
                                                                           46)
            ' Input B uses rows 28 to 32, with the same five-row layout as input A.
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_SGC120_R3(29, 0)
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_SGC120_R3(30, 0)
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_SGC120_R3(31, 0)
            DigitalInputs.udDIBDelay.Value = Parameter_array_SGC120_R3(32, 0)
            'Digital C Input
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(33, 0), _
                                                                           46)
            ' Input C uses rows 33 to 37.
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_SGC120_R3(34, 0)
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_SGC120_R3(35, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_SGC120_R3(36, 0)
            DigitalInputs.udDICDelay.Value = Parameter_array_SGC120_R3(37, 0)
            'Digital D Input
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(38, 0), _
                                                                           46)
            ' Input D uses rows 38 to 42.
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_SGC120_R3(39, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_SGC120_R3(40, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_SGC120_R3(41, 0)
            DigitalInputs.udDIDDelay.Value = Parameter_array_SGC120_R3(42, 0)
            'Digital E Input
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(43, 0), _
                                                                           46)
            ' Input E uses rows 43 to 47. The rows after it are not laid out in form order: the
            ' sensor sources below jump to rows 110, 48 and 75.
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_SGC120_R3(44, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_SGC120_R3(45, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_SGC120_R3(46, 0)
            DigitalInputs.udDIEDelay.Value = Parameter_array_SGC120_R3(47, 0)

            'AI1 analog Resistive
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_SGC120_R3(110, 0)
            'AI2 analog, resistive temp sensor or digital input
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_SGC120_R3(48, 0)
            'AI3 analog
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_SGC120_R3(75, 0)
            'Engine Temp digital
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(49, 0), _
                                                                           46)
            ' The engine-temperature digital settings use rows 49 to 53, right after the AI2
            ' source in row 48. Their circuit-fault action in row 54 is loaded further down.
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_SGC120_R3(50, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_SGC120_R3(51, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_SGC120_R3(52, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_SGC120_R3(53, 0)
            'Digital H input
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(76, 0), _
                                                                           46)
            ' Digital input H uses rows 76 to 80, with the same five-row layout as the other
            ' digital inputs.
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_SGC120_R3(77, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_SGC120_R3(78, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_SGC120_R3(79, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_SGC120_R3(80, 0)
            ' S4 Sensor Selection
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_SGC120_R3(137, 0)
            ' S4 Digital Input Parameters
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(138, 0), _
                                                                                        46)
            ' The S4 digital input uses rows 138 to 142. Its sensor selection in row 137 must
            ' already be set, because the curve branch below reads it back.
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_SGC120_R3(139, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_SGC120_R3(140, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_SGC120_R3(141, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_SGC120_R3(142, 0)
            ' LOP Resistive Sensor Parameters
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(111, 0), _
                                                                                        46)
            ' The LOP resistive digital settings use rows 111 to 115, followed by the
            ' circuit-fault action in row 116.
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_SGC120_R3(112, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_SGC120_R3(113, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_SGC120_R3(114, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_SGC120_R3(115, 0)
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_SGC120_R3(116, 0)
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_SGC120_R3(81, 0)

            ' Scaled values are the stored integer divided by the row's column-5 divisor. For
            ' example, 250 with a divisor of 10 gives 25 in the up-down control.
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_SGC120_R3(82, 0) / Parameter_array_SGC120_R3(82, 5)

            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_SGC120_R3(83, 0)

            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_SGC120_R3(84, 0) / Parameter_array_SGC120_R3(84, 5)

            ' The fuel capacity uses the same stored/divisor scaling as the thresholds around it.
            InputSensorCalib.udFuelCap.Value = Parameter_array_SGC120_R3(85, 0) / Parameter_array_SGC120_R3(85, 5)

            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_SGC120_R3(86, 0)

            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_SGC120_R3(87, 0) / Parameter_array_SGC120_R3(87, 5)
            ' Rows 88 and 89 are plain indices, with no scaling applied.
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_SGC120_R3(88, 0)
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_SGC120_R3(89, 0)
            ' Engine Temp Circuit Fault Action
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_SGC120_R3(54, 0)
            ' S4 Shutdown Threshold Enable 
            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_SGC120_R3(143, 0)
            ' S4 Shutdown Threshold
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_SGC120_R3(144, 0) / _
                                                     Parameter_array_SGC120_R3(144, 5)
            ' S4 Warning Threshold Enable 
            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_SGC120_R3(145, 0)
            ' S4 Warning Threshold
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_SGC120_R3(146, 0) / _
                                                     Parameter_array_SGC120_R3(146, 5)
            ' S4 Sensor Circuit Fault Action
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_SGC120_R3(147, 0)
            'LOP Curve Data
            For c1 = 0 To 9
                ' Each curve has 10 points stored as x,y row pairs. The LOP curve uses rows 117 to
                ' 136, the engine-temperature curve rows 55 to 74, and the fuel curve rows 90 to
                ' 109. Each block ends just before the next independent setting.
                InputSensorCalib.tbLOPx(c1).Text = Parameter_array_SGC120_R3(117 + 2 * c1, 0).ToString
                ' Y values are scaled by their own row's divisor. For example, 35 with a divisor
                ' of 10 shows as 3.5.
                InputSensorCalib.tbLOPy(c1).Text = (Parameter_array_SGC120_R3(118 + 2 * c1, 0) / Parameter_array_SGC120_R3(118 + 2 * c1, 5)).ToString
                InputSensorCalib.tbETx(c1).Text = Parameter_array_SGC120_R3(55 + 2 * c1, 0).ToString
                ' The engine-temperature y values are shown with 273 subtracted from the stored
                ' number. For example, a stored 363 displays as 90.
                InputSensorCalib.tbETy(c1).Text = CStr(Parameter_array_SGC120_R3(56 + 2 * c1, 0) - 273)
                InputSensorCalib.tbFLSx(c1).Text = Parameter_array_SGC120_R3(90 + 2 * c1, 0).ToString
                InputSensorCalib.tbFLSy(c1).Text = (Parameter_array_SGC120_R3(91 + 2 * c1, 0) / Parameter_array_SGC120_R3(91 + 2 * c1, 5)).ToString
            Next
            ' S4 Sensor Curve data
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                For c1 = 0 To 9
                    ' For this sensor the x values are shown unscaled, and rows 148 to 167 hold
                    ' the 10 x,y pairs.
                    InputSensorCalib.tbS4x(c1).Text = Parameter_array_SGC120_R3(148 + 2 * c1, 0).ToString
                    InputSensorCalib.tbS4y(c1).Text = (Parameter_array_SGC120_R3(149 + 2 * c1, 0) / Parameter_array_SGC120_R3(149 + 2 * c1, 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                For c1 = 0 To 9
                    ' For this sensor the stored x is divided by 10. For example, 25 shows as 2.5;
                    ' y uses the divisor in column 5.
                    InputSensorCalib.tbS4x(c1).Text = CStr(Parameter_array_SGC120_R3(148 + 2 * c1, 0) / 10)
                    InputSensorCalib.tbS4y(c1).Text = (Parameter_array_SGC120_R3(149 + 2 * c1, 0) / Parameter_array_SGC120_R3(149 + 2 * c1, 5)).ToString
                Next
            Else
                ' For any other selection nothing is read from rows 148 to 167. Every row gets the
                ' fixed x text "4" and the value of NumberOfAuxiliaryStings1X as its y.
                For c1 = 0 To 9
                    InputSensorCalib.tbS4x(c1).Text = "4"
                    InputSensorCalib.tbS4y(c1).Text = CStr(NumberOfAuxiliaryStings1X)
                Next
            End If

            ' Realy Outputs 
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(168, 0), 143)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(170, 0), 143)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(172, 0), 143)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(174, 0), 143)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(176, 0), 143)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(178, 0), 143)
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_SGC120_R3(169, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_SGC120_R3(171, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_SGC120_R3(173, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_SGC120_R3(175, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_SGC120_R3(177, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_SGC120_R3(179, 0)

            'Timers
            frmTimers.udCrankTime.Value = (Parameter_array_SGC120_R3(180, 0) / Parameter_array_SGC120_R3(180, 5))
            frmTimers.udCrankRest.Value = (Parameter_array_SGC120_R3(181, 0) / Parameter_array_SGC120_R3(181, 5))
            frmTimers.udManStartDelay.Value = (Parameter_array_SGC120_R3(182, 0) / Parameter_array_SGC120_R3(182, 5))
            frmTimers.udAutoStartDelay.Value = (Parameter_array_SGC120_R3(183, 0) / Parameter_array_SGC120_R3(183, 5))
            frmTimers.udMonOn.Value = (Parameter_array_SGC120_R3(184, 0) / Parameter_array_SGC120_R3(184, 5))
            frmTimers.udMainsTrans.Value = (Parameter_array_SGC120_R3(185, 0) / Parameter_array_SGC120_R3(185, 5))
            frmTimers.udGenTrans.Value = (Parameter_array_SGC120_R3(186, 0) / Parameter_array_SGC120_R3(186, 5))
            frmTimers.udWarmUpDelay.Value = (Parameter_array_SGC120_R3(187, 0) / Parameter_array_SGC120_R3(187, 5))
            frmTimers.udReturnDelay.Value = (Parameter_array_SGC120_R3(188, 0) / Parameter_array_SGC120_R3(188, 5))
            frmTimers.udCoolTime.Value = (Parameter_array_SGC120_R3(189, 0) / Parameter_array_SGC120_R3(189, 5))
            ' Note the row order here: the stop-solenoid timer reads row 191 and the fail-to-stop
            ' timer reads row 190.
            frmTimers.udStopSol.Value = (Parameter_array_SGC120_R3(191, 0) / Parameter_array_SGC120_R3(191, 5))
            frmTimers.udFailStop.Value = (Parameter_array_SGC120_R3(190, 0) / Parameter_array_SGC120_R3(190, 5))
            frmTimers.udTransTime.Value = (Parameter_array_SGC120_R3(192, 0) / Parameter_array_SGC120_R3(192, 5))
            frmTimers.udPowerSave.Value = (Parameter_array_SGC120_R3(193, 0) / Parameter_array_SGC120_R3(193, 5))
            frmTimers.udPageDisplay.Value = (Parameter_array_SGC120_R3(194, 0) / Parameter_array_SGC120_R3(194, 5))
            frmTimers.udDeepSleep.Value = (Parameter_array_SGC120_R3(195, 0) / Parameter_array_SGC120_R3(195, 5))
            frmTimers.udAudAlarm.Value = (Parameter_array_SGC120_R3(196, 0) / Parameter_array_SGC120_R3(196, 5))
            frmTimers.udTestMode.Value = (Parameter_array_SGC120_R3(197, 0) / Parameter_array_SGC120_R3(197, 5))

            'Generator form
            'set AC System & Alternator Phase Rotation
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_SGC120_R3(198, 0))
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_SGC120_R3(198, 0))
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_SGC120_R3(199, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_SGC120_R3(200, 0)
            frmGenerator.udLoadVolt.Value = Parameter_array_SGC120_R3(201, 0) / Parameter_array_SGC120_R3(201, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_SGC120_R3(202, 0) / Parameter_array_SGC120_R3(202, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_SGC120_R3(203, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_SGC120_R3(204, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_SGC120_R3(205, 0)

            'Generator Voltage
            frmGenerator.chUVShut.CheckState = Parameter_array_SGC120_R3(206, 0)
            frmGenerator.udUVShutTh.Value = Parameter_array_SGC120_R3(207, 0) / Parameter_array_SGC120_R3(207, 5)
            ' For each voltage or frequency limit, the checkbox row is followed by its threshold
            ' row. Undervoltage uses rows 206 to 209 and overvoltage rows 210 to 213, but the
            ' lines here are grouped by shutdown and warning.
            frmGenerator.chOVShut.CheckState = Parameter_array_SGC120_R3(210, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_SGC120_R3(211, 0) / Parameter_array_SGC120_R3(211, 5)
            frmGenerator.chUVWar.CheckState = Parameter_array_SGC120_R3(208, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_SGC120_R3(209, 0) / Parameter_array_SGC120_R3(209, 5)
            frmGenerator.chOVWar.CheckState = Parameter_array_SGC120_R3(212, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_SGC120_R3(213, 0) / Parameter_array_SGC120_R3(213, 5)

            ' The frequency limits follow the same pattern: underfrequency uses rows 214 to 217
            ' and overfrequency rows 218 to 221.
            frmGenerator.chUFShut.CheckState = Parameter_array_SGC120_R3(214, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_SGC120_R3(215, 0) / Parameter_array_SGC120_R3(215, 5)
            frmGenerator.chOFShut.CheckState = Parameter_array_SGC120_R3(218, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_SGC120_R3(219, 0) / Parameter_array_SGC120_R3(219, 5)
            frmGenerator.chUFWar.CheckState = Parameter_array_SGC120_R3(216, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_SGC120_R3(217, 0) / Parameter_array_SGC120_R3(217, 5)
            frmGenerator.chOFWar.CheckState = Parameter_array_SGC120_R3(220, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_SGC120_R3(221, 0) / Parameter_array_SGC120_R3(221, 5)

            'Over Current
            frmGenerator.udCTPri.Value = Parameter_array_SGC120_R3(222, 0) / Parameter_array_SGC120_R3(222, 5)
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_SGC120_R3(223, 0)
            frmGenerator.udOCTh.Value = Parameter_array_SGC120_R3(224, 0) / Parameter_array_SGC120_R3(224, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_SGC120_R3(225, 0) / Parameter_array_SGC120_R3(225, 5)
            frmGenerator.udCTCalibFac.Value = Parameter_array_SGC120_R3(226, 0) / Parameter_array_SGC120_R3(226, 5)
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_SGC120_R3(227, 0)
            'Generator Load Monitoring
            frmGenerator.udGenRate.Value = Parameter_array_SGC120_R3(228, 0) / Parameter_array_SGC120_R3(228, 5)
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_SGC120_R3(229, 0)
            frmGenerator.udLoadMonTh.Value = Parameter_array_SGC120_R3(230, 0) / Parameter_array_SGC120_R3(230, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_SGC120_R3(231, 0) / Parameter_array_SGC120_R3(231, 5)
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_SGC120_R3(232, 0)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_SGC120_R3(233, 0) / Parameter_array_SGC120_R3(233, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_SGC120_R3(234, 0) / Parameter_array_SGC120_R3(234, 5)

            'Mains
            'Mains Monitoring
            frmMains.chMainsMonEn.CheckState = Parameter_array_SGC120_R3(235, 0)
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_SGC120_R3(236, 0)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_SGC120_R3(237, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_SGC120_R3(238, 0)
            frmMains.chMainsPartialHealthyDetect.CheckState = Parameter_array_SGC120_R3(239, 0)
            'Mains Voltages
            'Mains Undervoltage
            frmMains.chUVEnable.CheckState = Parameter_array_SGC120_R3(240, 0)
            ' The undervoltage trip and return values are both stored/divisor. For example, 1800
            ' with a divisor of 10 shows as 180.
            frmMains.udUVTrip.Value = Parameter_array_SGC120_R3(241, 0) / Parameter_array_SGC120_R3(241, 5)
            frmMains.udUVReturn.Value = Parameter_array_SGC120_R3(242, 0) / Parameter_array_SGC120_R3(242, 5)
            'Mains Overvoltage
            frmMains.chOVEnable.CheckState = Parameter_array_SGC120_R3(243, 0)
            frmMains.udOVTrip.Value = Parameter_array_SGC120_R3(244, 0) / Parameter_array_SGC120_R3(244, 5)
            frmMains.udOVReturn.Value = Parameter_array_SGC120_R3(245, 0) / Parameter_array_SGC120_R3(245, 5)
            'Mains Underfrequency
            frmMains.chUFEnable.CheckState = Parameter_array_SGC120_R3(246, 0)
            frmMains.udUFTrip.Value = Parameter_array_SGC120_R3(247, 0) / Parameter_array_SGC120_R3(247, 5)
            frmMains.udUFReturn.Value = Parameter_array_SGC120_R3(248, 0) / Parameter_array_SGC120_R3(248, 5)
            'Mains Overfrequency
            frmMains.chOFEnable.CheckState = Parameter_array_SGC120_R3(249, 0)
            frmMains.udOFTrip.Value = Parameter_array_SGC120_R3(250, 0) / Parameter_array_SGC120_R3(250, 5)
            frmMains.udOFReturn.Value = Parameter_array_SGC120_R3(251, 0) / Parameter_array_SGC120_R3(251, 5)

            'Engine
            'start Attempts
            frmEngine.udStartAttempts.Value = Parameter_array_SGC120_R3(252, 0) / Parameter_array_SGC120_R3(252, 5)
            'Low Oil Pressure
            frmEngine.chDisOil.CheckState = Parameter_array_SGC120_R3(253, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_SGC120_R3(254, 0) / Parameter_array_SGC120_R3(254, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_SGC120_R3(255, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_SGC120_R3(256, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_SGC120_R3(257, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_SGC120_R3(258, 0) / Parameter_array_SGC120_R3(258, 5)
            'Disengagement
            frmEngine.udDisFreq.Value = (Parameter_array_SGC120_R3(259, 0) / Parameter_array_SGC120_R3(259, 5))
            frmEngine.udDisSpeed.Value = (Parameter_array_SGC120_R3(260, 0) / Parameter_array_SGC120_R3(260, 5))
            'charging Alternator Voltage
            frmEngine.cbChrgAltVolten.CheckState = (Parameter_array_SGC120_R3(261, 0))
            frmEngine.udChrgAltVoltThresh.Value = (Parameter_array_SGC120_R3(262, 0) / Parameter_array_SGC120_R3(262, 5))
            'Engine Speed
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_SGC120_R3(263, 0)
            ' The teeth count and wave-point frequency use the same stored/divisor scaling as the
            ' other engine values.
            frmEngine.udTeeth.Value = (Parameter_array_SGC120_R3(264, 0) / Parameter_array_SGC120_R3(264, 5))
            frmEngine.udWpointFreq.Value = (Parameter_array_SGC120_R3(265, 0) / Parameter_array_SGC120_R3(265, 5))

            'Under Speed
            frmEngine.chUSShut.CheckState = Parameter_array_SGC120_R3(266, 0)
            frmEngine.udUSShutTh.Value = (Parameter_array_SGC120_R3(267, 0) / Parameter_array_SGC120_R3(267, 5))
            frmEngine.udUSShutDelay.Value = (Parameter_array_SGC120_R3(268, 0) / Parameter_array_SGC120_R3(268, 5))
            'Over Speed
            frmEngine.udOSShutTh.Value = (Parameter_array_SGC120_R3(269, 0) / Parameter_array_SGC120_R3(269, 5))
            frmEngine.udOSShutDelay.Value = (Parameter_array_SGC120_R3(270, 0) / Parameter_array_SGC120_R3(270, 5))
            ' The over-speed rows 269 to 271 are all scaled, including the second over-speed
            ' limit.
            frmEngine.udOvrSpdLmit2.Value = (Parameter_array_SGC120_R3(271, 0) / Parameter_array_SGC120_R3(271, 5))

            'Engine Battery Voltage
            'low Battery Voltage
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_SGC120_R3(272, 0)
            ' Each battery and charging-alternator check uses three rows: the action index, a
            ' scaled threshold and a scaled delay.
            frmEngine.udLowBatTh.Value = Parameter_array_SGC120_R3(273, 0) / Parameter_array_SGC120_R3(273, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_SGC120_R3(274, 0) / Parameter_array_SGC120_R3(274, 5)
            'high Battery Voltage
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_SGC120_R3(275, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_SGC120_R3(276, 0) / Parameter_array_SGC120_R3(276, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_SGC120_R3(277, 0) / Parameter_array_SGC120_R3(277, 5)
            'Charging Alternator Failure
            frmEngine.cbCAAction.SelectedIndex = Parameter_array_SGC120_R3(278, 0)
            frmEngine.udCAFailTh.Value = Parameter_array_SGC120_R3(279, 0) / Parameter_array_SGC120_R3(279, 5)
            frmEngine.udCADelay.Value = Parameter_array_SGC120_R3(280, 0) / Parameter_array_SGC120_R3(280, 5)
            'Pre-Heat
            frmEngine.udPHTime.Value = Parameter_array_SGC120_R3(281, 0)
            frmEngine.chPHTempEn.CheckState = Parameter_array_SGC120_R3(282, 0)
            frmEngine.udPHTemp.Value = (Parameter_array_SGC120_R3(283, 0))
            'ECU 
            frmEngine.cbEngNewEngType.SelectedIndex = Parameter_array_SGC120_R3(284, 0)
            frmEngine.chEngNewLOP.CheckState = Parameter_array_SGC120_R3(285, 0)
            frmEngine.chEngNewCoolTemp.CheckState = Parameter_array_SGC120_R3(286, 0)
            frmEngine.chEngNewEngSpeed.CheckState = Parameter_array_SGC120_R3(287, 0)
            ' Once the ECU type and its checkboxes are loaded, these blocks assign the same rows
            ' already read earlier (263, 110, 137 and 48) again. This only happens when the ECU
            ' type is not index 0 and the matching ECU checkbox is unchecked, so in that case
            ' those controls end with the stored values.
            If (frmEngine.cbEngNewEngType.SelectedIndex <> 0) And frmEngine.chEngNewEngSpeed.CheckState = CheckState.Unchecked Then
                frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_SGC120_R3(263, 0)
            End If
            If frmEngine.cbEngNewEngType.SelectedIndex <> 0 And frmEngine.chEngNewLOP.CheckState = CheckState.Unchecked Then
                ' The LOP source and the S4 selection are both assigned again here. The S4 curve
                ' text boxes filled earlier are not reloaded.
                InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_SGC120_R3(110, 0)
                InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_SGC120_R3(137, 0)
            End If
            If (frmEngine.cbEngNewEngType.SelectedIndex <> 0) And frmEngine.chEngNewCoolTemp.CheckState = CheckState.Unchecked Then
                InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_SGC120_R3(48, 0)
            End If
            frmEngine.chEngNewRunHrs.CheckState = Parameter_array_SGC120_R3(288, 0)
            frmEngine.chEngNewBattVolt.CheckState = Parameter_array_SGC120_R3(289, 0)
            frmEngine.chEngNewSpeed.CheckState = Parameter_array_SGC120_R3(290, 0)
            ' The requested speed and the two addresses in rows 294 and 295 are assigned as
            ' stored, with no divisor.
            frmEngine.udEngNewEngReqSpeed.Value = Parameter_array_SGC120_R3(291, 0)
            frmEngine.chEngNewStartStop.CheckState = Parameter_array_SGC120_R3(292, 0)
            frmEngine.chEngNewPreheat.CheckState = Parameter_array_SGC120_R3(293, 0)
            frmEngine.udEngNewEngSGCAddress.Value = Parameter_array_SGC120_R3(294, 0)
            frmEngine.udEngNewEngECUAddress.Value = Parameter_array_SGC120_R3(295, 0)
            ' The communication-failure and J1939 lamp selections are set by item text from
            ' GetStringFromInteger, not by index. The action lists pass 157, the
            ' communication-failure activation passes 212, and the lamp activations pass 55.
            frmEngine.cbEngNewComFailAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(296, 0), 157)
            frmEngine.cbEngNewComFailActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(297, 0), 212)
            frmEngine.udEngNewComFailActivDelay.Value = Parameter_array_SGC120_R3(298, 0)
            'J1939 Amber 
            frmEngine.cbEngNewAmberAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(299, 0), 157)
            frmEngine.cbEngNewAmberActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(300, 0), 55)
            frmEngine.udEngNewAmberDelay.Value = Parameter_array_SGC120_R3(301, 0)
            'J1939 Red 
            frmEngine.cbEngNewRedAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(302, 0), 157)
            frmEngine.cbEngNewRedActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(303, 0), 55)
            frmEngine.udEngNewRedDelay.Value = Parameter_array_SGC120_R3(304, 0)
            'J1939 Malfunction 
            frmEngine.cbEngNewMalfunAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(305, 0), 157)
            frmEngine.cbEngNewMalfunActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(306, 0), 55)
            frmEngine.udEngNewMalfunDelay.Value = Parameter_array_SGC120_R3(307, 0)
            'J1939 Protect 
            frmEngine.cbEngNewProtectAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(308, 0), 157)
            frmEngine.cbEngNewProtectActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R3(309, 0), 55)
            frmEngine.udEngNewProtectDelay.Value = Parameter_array_SGC120_R3(310, 0)
            'Engine Fuel Level
            frmEngine.chEngLowLvlShut.CheckState = Parameter_array_SGC120_R3(311, 0)
            ' The fuel-level limits alternate between enable and scaled threshold across rows 311
            ' to 318.
            frmEngine.udEngLowLvlShutThresh.Value = Parameter_array_SGC120_R3(312, 0) / Parameter_array_SGC120_R3(312, 5)
            frmEngine.chEngLowLvlWar.CheckState = Parameter_array_SGC120_R3(313, 0)
            frmEngine.udEngLowLvlWarThresh.Value = Parameter_array_SGC120_R3(314, 0) / Parameter_array_SGC120_R3(314, 5)
            frmEngine.chEngHighLvlShut.CheckState = Parameter_array_SGC120_R3(315, 0)
            frmEngine.udEngHighLvlShutThresh.Value = Parameter_array_SGC120_R3(316, 0) / Parameter_array_SGC120_R3(316, 5)
            frmEngine.chEngHighLvlWar.CheckState = Parameter_array_SGC120_R3(317, 0)
            frmEngine.udEngHighLvlWarThresh.Value = Parameter_array_SGC120_R3(318, 0) / Parameter_array_SGC120_R3(318, 5)

            ' The parse format is built before the date string, so slot 321 is read as the day,
            ' 322 as the month and 323 as the year. This follows the dd/MM/yyyy pattern and the
            ' "/" separator.
            Dim dtformat As New System.Globalization.DateTimeFormatInfo()
            dtformat.ShortDatePattern = "dd/MM/yyyy"
            dtformat.DateSeparator = "/"
            ' Joining the three numbers with "/" gives a d/M/y text. The stored values need no
            ' leading zeros, because parsing with this format accepts single-digit day and month.
            Dim txtMnanceSerDueDate As String = Parameter_array_SGC120_R3(321, 0) & "/" & Parameter_array_SGC120_R3(322, 0) & "/" & Parameter_array_SGC120_R3(323, 0)
            ' Maintanace Actions
            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_SGC120_R3(319, 0)
            ' Maintanace Hrs
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_SGC120_R3(320, 0) / Parameter_array_SGC120_R3(320, 5)
            ' Maintanace Service Due Days 
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(txtMnanceSerDueDate, dtformat)

            ' Governor 
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_SGC120_R3(324, 0)
            ' The governor speed values are scaled by their divisor. Direction and set-speed
            ' selection are indices; note that the set-speed selection reads row 333, out of
            ' sequence.
            frmGovernor.udActSpeed1.Value = Parameter_array_SGC120_R3(325, 0) / Parameter_array_SGC120_R3(325, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_SGC120_R3(326, 0)
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_SGC120_R3(333, 0)
            ' Crank boost (row 327) and droop (row 334) are assigned as stored, without a divisor.
            frmGovernor.udCrankBoost1.Value = Parameter_array_SGC120_R3(327, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_SGC120_R3(328, 0) / Parameter_array_SGC120_R3(328, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_SGC120_R3(329, 0) / Parameter_array_SGC120_R3(329, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_SGC120_R3(330, 0) / Parameter_array_SGC120_R3(330, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_SGC120_R3(331, 0) / Parameter_array_SGC120_R3(331, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_SGC120_R3(332, 0) / Parameter_array_SGC120_R3(332, 5)
            frmGovernor.udGenSetSpeed.Value = Parameter_array_SGC120_R3(335, 0) / Parameter_array_SGC120_R3(335, 5)
            frmGovernor.udDroop1.Value = Parameter_array_SGC120_R3(334, 0)
            ' The PID gains and the factors that follow are each divided by their own column-5
            ' value. For example, 150 with a divisor of 100 gives 1.5.
            frmGovernor.udGenPIDKp.Value = Parameter_array_SGC120_R3(336, 0) / Parameter_array_SGC120_R3(336, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_SGC120_R3(337, 0) / Parameter_array_SGC120_R3(337, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_SGC120_R3(338, 0) / Parameter_array_SGC120_R3(338, 5)
            frmGovernor.udGenDither.Value = Parameter_array_SGC120_R3(339, 0) / Parameter_array_SGC120_R3(339, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_SGC120_R3(340, 0) / Parameter_array_SGC120_R3(340, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_SGC120_R3(341, 0) / Parameter_array_SGC120_R3(341, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_SGC120_R3(342, 0) / Parameter_array_SGC120_R3(342, 5)
            frmGovernor.udRunSteps.Value = Parameter_array_SGC120_R3(343, 0) / Parameter_array_SGC120_R3(343, 5)
            'Labels Digital Input. Each 32 digit character
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd
        Catch ex As Exception
            ' The exception is discarded without any message, so the caller only learns of a
            ' failure from the False return value.
            Return False
        End Try

        ' Reached only when the whole Try block has completed without an exception.
        Return True

    End Function


End Module
