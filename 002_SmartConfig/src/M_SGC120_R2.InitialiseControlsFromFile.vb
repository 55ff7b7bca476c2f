' Copies stored configuration values from the two-dimensional table Parameter_array_SGC120_R2 and
' the name table Aux_Inputs_Strings32 into the controls of several forms, such as frmModule,
' DigitalInputs, InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine,
' frmMaintenance and frmGovernor. Column 0 of a parameter row holds the stored value, and controls
' that show a scaled number divide it by column 5 of the same row. Simple choices go straight into
' SelectedIndex or CheckState, some lists are selected by text through GetStringFromInteger, and
' packed values such as hhmm times, durations and a day, month and year date are split before
' display. Some steps read controls that were set earlier in the same run, so the order of
' assignments matters. Everything runs inside one Try, so the first failing assignment stops the
' load and the function returns False.
Imports System.Globalization

Partial Module M_SGC120_R2

    ''' <summary>
    ''' Returns True only when every assignment below succeeds; on the first exception it returns
    ''' False at once, and the controls already filled keep their new values because nothing is
    ''' rolled back.
    ''' </summary>
    Function InitialiseControlsFromFile_SGC120_R2() As Boolean

        'Set all control default values based on default parameter array values
        Try

            ' Index-style settings are used directly as SelectedIndex, so a stored value outside 0
            ' to Items.Count - 1 raises ArgumentOutOfRangeException and ends the whole load
            ' through the Catch below.
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_SGC120_R2(0, 0)
            ' Assigning a number to CheckState maps 0 to Unchecked, 1 to Checked and 2 to
            ' Indeterminate; other numbers are not valid CheckState members.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_SGC120_R2(1, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_SGC120_R2(2, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_SGC120_R2(3, 0)
            frmModule.cbLanguage.SelectedIndex = Parameter_array_SGC120_R2(4, 0)
            frmModule.udContrast.Value = Parameter_array_SGC120_R2(5, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_SGC120_R2(6, 0)
            frmModule.cbCommMode.SelectedIndex = Parameter_array_SGC120_R2(7, 0)
            ' The slave address goes in through the Text property as a string rather than through
            ' Value, so it is not range-checked here the way the Value assignments are.
            frmModule.udMBSlave.Text = Parameter_array_SGC120_R2(8, 0).ToString
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_SGC120_R2(9, 0)
            frmModule.cbParityBit.SelectedIndex = Parameter_array_SGC120_R2(NumberOfAuxiliaryStings1X, 0)
            frmModule.cbSchedEnable1.CheckState = Parameter_array_SGC120_R2(11, 0)
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_SGC120_R2(12, 0)

            ' The occurrence index read just above chooses how parameter 13 is read: 0 means daily
            ' and only the note label is set, 1 uses parameter 13 as a weekday list index, and any
            ' other index uses it as a day of the month. Only one of the two day controls is
            ' updated; the other keeps its previous value.
            If (frmModule.cbShedOccur1.SelectedIndex = 0) Then
                frmModule.lblSchdDailyNote1.Text = "Runs Everyday"
            ElseIf (frmModule.cbShedOccur1.SelectedIndex = 1) Then
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_SGC120_R2(13, 0)
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_SGC120_R2(13, 0)
            End If

            ' hr and min are shared by both schedules and reset before schedule 2, so every
            ' schedule decodes its own start time from scratch.
            Dim hr As Integer = 0
            Dim min As Integer = 0

            Dim dateFormat As New DateTimeFormatInfo()
            dateFormat.TimeSeparator = ":"

            ' Start time is packed as hours times 100 plus minutes; for example 1430 gives 1430 \
            ' 100 = 14 hours and 1430 Mod 100 = 30 minutes.
            Dim startHhmm1 As Integer = Parameter_array_SGC120_R2(14, 0)
            hr = startHhmm1 \ 100
            min = startHhmm1 Mod 100

            ' The time picker needs a full DateTime, so the decoded hours and minutes are added to
            ' midnight of the current date; only the time part carries the stored setting.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(hr).AddMinutes(min)

            ' Duration uses the same hours times 100 plus minutes packing; for example 230 fills
            ' the hours box with 2 and the minutes box with 30.
            Dim duration As Integer = 0
            duration = Parameter_array_SGC120_R2(15, 0)
            frmModule.udSchedDurationHrs1.Value = duration \ 100
            frmModule.udSchedDurationMins1.Value = duration Mod 100

            frmModule.chSchdLoadEn1.CheckState = Parameter_array_SGC120_R2(16, 0)

            ' Schedule 2 repeats the schedule 1 decoding with parameters 17 to 22 in place of 11
            ' to 16.
            frmModule.cbSchedEnable2.CheckState = Parameter_array_SGC120_R2(17, 0)
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_SGC120_R2(18, 0)
            ' As for schedule 1, the occurrence index chosen just above decides whether parameter
            ' 19 is a weekday index, a day of the month, or unused.
            If (frmModule.cbShedOccur2.SelectedIndex = 0) Then
                frmModule.lblSchdDailyNote2.Text = "Runs Everyday"
            ElseIf (frmModule.cbShedOccur2.SelectedIndex = 1) Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_SGC120_R2(19, 0)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_SGC120_R2(19, 0)
            End If
            hr = 0
            min = 0

            Dim dateFormat1 As New DateTimeFormatInfo()
            dateFormat1.TimeSeparator = ":"

            ' Same hhmm split as schedule 1; for example 905 gives 9 hours and 5 minutes.
            Dim startHhmm2 As Integer = Parameter_array_SGC120_R2(20, 0)
            hr = startHhmm2 \ 100
            min = startHhmm2 Mod 100

            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(hr).AddMinutes(min)

            duration = 0
            ' Same hours times 100 plus minutes split as schedule 1.
            duration = Parameter_array_SGC120_R2(21, 0)
            frmModule.udSchedDurationHrs2.Value = duration \ 100
            frmModule.udSchedDurationMins2.Value = duration Mod 100

            frmModule.chSchdLoadEn2.CheckState = Parameter_array_SGC120_R2(22, 0)

            ' Source lists are selected by item text: the stored number and the constant 45 go to
            ' GetStringFromInteger, and its returned string becomes SelectedItem, so the match
            ' depends on that string equalling an item in the list rather than on list position.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(23, 0), 45)
            ' Each digital input uses five consecutive parameters in this order: source, polarity,
            ' action, activation and delay; input A uses 23 to 27.
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_SGC120_R2(24, 0)
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_SGC120_R2(25, 0)
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_SGC120_R2(26, 0)
            DigitalInputs.udDIADelay.Value = Parameter_array_SGC120_R2(27, 0)

            ' Input B follows the same five-parameter layout at 28 to 32.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(28, 0), 45)
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_SGC120_R2(29, 0)
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_SGC120_R2(30, 0)
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_SGC120_R2(31, 0)
            DigitalInputs.udDIBDelay.Value = Parameter_array_SGC120_R2(32, 0)

            ' Input C uses 33 to 37 with the same layout.
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(33, 0), 45)
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_SGC120_R2(34, 0)
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_SGC120_R2(35, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_SGC120_R2(36, 0)
            DigitalInputs.udDICDelay.Value = Parameter_array_SGC120_R2(37, 0)

            ' Input D uses 38 to 42 with the same layout.
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(38, 0), 45)
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_SGC120_R2(39, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_SGC120_R2(40, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_SGC120_R2(41, 0)
            DigitalInputs.udDIDDelay.Value = Parameter_array_SGC120_R2(42, 0)

            ' Input E uses 43 to 47 with the same layout.
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(43, 0), 45)
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_SGC120_R2(44, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_SGC120_R2(45, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_SGC120_R2(46, 0)
            DigitalInputs.udDIEDelay.Value = Parameter_array_SGC120_R2(47, 0)

            ' Parameter indices on this form are not consecutive: the resistive LOP source comes
            ' from 110, the temperature source from 48 and the fuel level source from 75.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_SGC120_R2(110, 0)
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_SGC120_R2(48, 0)
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_SGC120_R2(75, 0)
            ' The engine temperature digital input uses 49 to 53 with the same source, polarity,
            ' action, activation and delay layout as inputs A to E.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(49, 0), 45)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_SGC120_R2(50, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_SGC120_R2(51, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_SGC120_R2(52, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_SGC120_R2(53, 0)

            ' Input H uses 76 to 80 with the same layout.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(76, 0), 45)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_SGC120_R2(77, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_SGC120_R2(78, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_SGC120_R2(79, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_SGC120_R2(80, 0)

            ' The S4 sensor selection is set here first because the curve loading further down
            ' compares this control's selected text to decide how to fill the S4 table.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_SGC120_R2(137, 0)
            ' The S4 digital input uses 138 to 142 with the same layout as the other digital
            ' inputs.
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(138, 0), 45)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_SGC120_R2(139, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_SGC120_R2(140, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_SGC120_R2(141, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_SGC120_R2(142, 0)

            ' The resistive LOP digital input uses 111 to 115 with the same layout.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(111, 0), 45)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_SGC120_R2(112, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_SGC120_R2(113, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_SGC120_R2(114, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_SGC120_R2(115, 0)

            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_SGC120_R2(116, 0)

            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_SGC120_R2(81, 0)
            ' Thresholds are shown as the stored value divided by the row's column 5; for example
            ' a stored 200 with a divisor of 10 is shown as 20. The result must fall inside the
            ' control's Minimum and Maximum or the assignment throws.
            InputSensorCalib.udFuelShutThresh.Value = (Parameter_array_SGC120_R2(82, 0)) / (Parameter_array_SGC120_R2(82, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_SGC120_R2(83, 0)
            InputSensorCalib.udFuelNotThresh.Value = (Parameter_array_SGC120_R2(84, 0)) / (Parameter_array_SGC120_R2(84, 5))
            InputSensorCalib.udFuelCap.Value = (Parameter_array_SGC120_R2(85, 0)) / (Parameter_array_SGC120_R2(85, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_SGC120_R2(86, 0)
            InputSensorCalib.udFuelTheftTh.Value = (Parameter_array_SGC120_R2(87, 0)) / (Parameter_array_SGC120_R2(87, 5))
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_SGC120_R2(88, 0)
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_SGC120_R2(89, 0)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_SGC120_R2(54, 0)
            ' The S4 thresholds at 144 and 146 are scaled the same way as the fuel thresholds,
            ' while the enable flags at 143 and 145 are plain check states.
            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_SGC120_R2(143, 0)
            InputSensorCalib.udS4ShutdownThreshold.Value = (Parameter_array_SGC120_R2(144, 0)) / (Parameter_array_SGC120_R2(144, 5))
            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_SGC120_R2(145, 0)
            InputSensorCalib.udS4WarningThreshold.Value = (Parameter_array_SGC120_R2(146, 0)) / (Parameter_array_SGC120_R2(146, 5))
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_SGC120_R2(147, 0)
            ' Each curve has ten points stored as x,y pairs in consecutive rows: for point i, LOP
            ' uses 117 + 2i and 118 + 2i (i = 9 reaches 135 and 136), engine temperature uses 55 +
            ' 2i and 56 + 2i, and fuel level uses 90 + 2i and 91 + 2i. Only the y values of the
            ' LOP and fuel level curves are divided by their row's column 5.
            For i As Integer = 0 To 9
                InputSensorCalib.tbLOPx(i).Text = Parameter_array_SGC120_R2(117 + 2 * i, 0).ToString
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array_SGC120_R2(118 + 2 * i, 0) / Parameter_array_SGC120_R2(118 + 2 * i, 5)).ToString

                InputSensorCalib.tbETx(i).Text = Parameter_array_SGC120_R2(55 + 2 * i, 0).ToString
                ' Temperature y values are stored offset by 273, so a stored 373 is shown as 100.
                InputSensorCalib.tbETy(i).Text = Parameter_array_SGC120_R2(56 + 2 * i, 0) - 273

                InputSensorCalib.tbFLSx(i).Text = Parameter_array_SGC120_R2(90 + 2 * i, 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array_SGC120_R2(91 + 2 * i, 0) / Parameter_array_SGC120_R2(91 + 2 * i, 5)).ToString

            Next
            ' The S4 table is filled according to the text chosen at the top of this block, so the
            ' comparison relies on these exact item strings; renaming a list item would route
            ' loading into a different branch.
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)") Then
                For i As Integer = 0 To 9
                    ' S4 points use rows 148 + 2i for x and 149 + 2i for y, i from 0 to 9, which
                    ' ends at 166 and 167.
                    InputSensorCalib.tbS4x(i).Text = Parameter_array_SGC120_R2(148 + 2 * i, 0).ToString
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_SGC120_R2(149 + 2 * i, 0) / Parameter_array_SGC120_R2(149 + 2 * i, 5)).ToString
                Next

            ElseIf (InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor") Then
                For i As Integer = 0 To 9
                    ' For the 0-5V selection the stored x is divided by 10 before display; for
                    ' example 25 is shown as 2.5, while y is still scaled by its row's column 5.
                    InputSensorCalib.tbS4x(i).Text = Parameter_array_SGC120_R2(148 + 2 * i, 0) / 10
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_SGC120_R2(149 + 2 * i, 0) / Parameter_array_SGC120_R2(149 + 2 * i, 5)).ToString
                Next
            Else
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = 4
                    InputSensorCalib.tbS4y(i).Text = NumberOfAuxiliaryStings1X
                Next

            End If
            ' Output sources are matched by item text through GetStringFromInteger with the
            ' constant 142. Sources and polarities interleave in the table: output A uses 168 and
            ' 169, B 170 and 171, up to F at 178 and 179.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(168, 0), 142)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(170, 0), 142)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(172, 0), 142)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(174, 0), 142)

            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(176, 0), 142)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(178, 0), 142)

            ' Polarities are plain list indices taken from the odd rows of each output pair.
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_SGC120_R2(169, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_SGC120_R2(171, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_SGC120_R2(173, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_SGC120_R2(175, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_SGC120_R2(177, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_SGC120_R2(179, 0)

            'frmTimers 
            frmTimers.udCrankTime.Value = Parameter_array_SGC120_R2(180, 0) / Parameter_array_SGC120_R2(180, 5)
            ' Every timer is stored value divided by its row's column 5. The rows are not read in
            ' control order: the stop solenoid value comes from 191 and the fail-to-stop value
            ' from 190.
            frmTimers.udCrankRest.Value = Parameter_array_SGC120_R2(181, 0) / Parameter_array_SGC120_R2(181, 5)
            frmTimers.udManStartDelay.Value = Parameter_array_SGC120_R2(182, 0) / Parameter_array_SGC120_R2(182, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_SGC120_R2(183, 0) / Parameter_array_SGC120_R2(183, 5)
            frmTimers.udMonOn.Value = Parameter_array_SGC120_R2(184, 0) / Parameter_array_SGC120_R2(184, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_SGC120_R2(185, 0) / Parameter_array_SGC120_R2(185, 5)
            frmTimers.udGenTrans.Value = Parameter_array_SGC120_R2(186, 0) / Parameter_array_SGC120_R2(186, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_SGC120_R2(187, 0) / Parameter_array_SGC120_R2(187, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_SGC120_R2(188, 0) / Parameter_array_SGC120_R2(188, 5)
            frmTimers.udCoolTime.Value = Parameter_array_SGC120_R2(189, 0) / Parameter_array_SGC120_R2(189, 5)
            frmTimers.udStopSol.Value = Parameter_array_SGC120_R2(191, 0) / Parameter_array_SGC120_R2(191, 5)
            frmTimers.udFailStop.Value = Parameter_array_SGC120_R2(190, 0) / Parameter_array_SGC120_R2(190, 5)
            frmTimers.udTransTime.Value = Parameter_array_SGC120_R2(192, 0) / Parameter_array_SGC120_R2(192, 5)
            frmTimers.udPowerSave.Value = Parameter_array_SGC120_R2(193, 0) / Parameter_array_SGC120_R2(193, 5)
            frmTimers.udPageDisplay.Value = Parameter_array_SGC120_R2(194, 0) / Parameter_array_SGC120_R2(194, 5)
            frmTimers.udDeepSleep.Value = (Parameter_array_SGC120_R2(195, 0) / Parameter_array_SGC120_R2(195, 5))
            frmTimers.udAudAlarm.Value = (Parameter_array_SGC120_R2(196, 0) / Parameter_array_SGC120_R2(196, 5))
            frmTimers.udTestMode.Value = (Parameter_array_SGC120_R2(197, 0) / Parameter_array_SGC120_R2(197, 5))

            'frmGenerator
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_SGC120_R2(198, 0))
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_SGC120_R2(198, 0))
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_SGC120_R2(199, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_SGC120_R2(200, 0)
            ' Voltage and frequency values use the same column 0 over column 5 scaling as the
            ' timers.
            frmGenerator.udLoadVolt.Value = Parameter_array_SGC120_R2(201, 0) / Parameter_array_SGC120_R2(201, 5)
            frmGenerator.udLoadFreq.Value = (Parameter_array_SGC120_R2(202, 0) / Parameter_array_SGC120_R2(202, 5))
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_SGC120_R2(203, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_SGC120_R2(204, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_SGC120_R2(205, 0)
            frmGenerator.chUVShut.CheckState = Parameter_array_SGC120_R2(206, 0)
            frmGenerator.udUVShutTh.Value = Parameter_array_SGC120_R2(207, 0) / Parameter_array_SGC120_R2(207, 5)
            ' Generator protection rows are read out of control order: overvoltage shutdown comes
            ' from 210 and 211 before undervoltage warning at 208 and 209, and the frequency rows
            ' follow the same pattern with 218 to 221 and 216 to 217.
            frmGenerator.chOVShut.CheckState = Parameter_array_SGC120_R2(210, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_SGC120_R2(211, 0) / Parameter_array_SGC120_R2(211, 5)
            frmGenerator.chUVWar.CheckState = Parameter_array_SGC120_R2(208, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_SGC120_R2(209, 0) / Parameter_array_SGC120_R2(209, 5)
            frmGenerator.chOVWar.CheckState = Parameter_array_SGC120_R2(212, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_SGC120_R2(213, 0) / Parameter_array_SGC120_R2(213, 5)
            frmGenerator.chUFShut.CheckState = Parameter_array_SGC120_R2(214, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_SGC120_R2(215, 0) / Parameter_array_SGC120_R2(215, 5)
            frmGenerator.chOFShut.CheckState = Parameter_array_SGC120_R2(218, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_SGC120_R2(219, 0) / Parameter_array_SGC120_R2(219, 5)
            frmGenerator.chUFWar.CheckState = Parameter_array_SGC120_R2(216, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_SGC120_R2(217, 0) / Parameter_array_SGC120_R2(217, 5)
            frmGenerator.chOFWar.CheckState = Parameter_array_SGC120_R2(220, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_SGC120_R2(221, 0) / Parameter_array_SGC120_R2(221, 5)
            ' The current, load and unbalance settings from 222 to 234 mix list indices for
            ' actions and location with scaled numbers for thresholds, delays and ratings.
            frmGenerator.udCTPri.Value = Parameter_array_SGC120_R2(222, 0) / Parameter_array_SGC120_R2(222, 5)
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_SGC120_R2(223, 0)
            frmGenerator.udOCTh.Value = (Parameter_array_SGC120_R2(224, 0) / Parameter_array_SGC120_R2(224, 5))
            frmGenerator.udOCDelay.Value = Parameter_array_SGC120_R2(225, 0) / Parameter_array_SGC120_R2(225, 5)
            frmGenerator.udCTCalibFac.Value = Parameter_array_SGC120_R2(226, 0) / Parameter_array_SGC120_R2(226, 5)
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_SGC120_R2(227, 0)
            frmGenerator.udGenRate.Value = Parameter_array_SGC120_R2(228, 0) / Parameter_array_SGC120_R2(228, 5)
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_SGC120_R2(229, 0)
            frmGenerator.udLoadMonTh.Value = (Parameter_array_SGC120_R2(230, 0) / Parameter_array_SGC120_R2(230, 5))
            frmGenerator.udOLDelay.Value = Parameter_array_SGC120_R2(231, 0) / Parameter_array_SGC120_R2(231, 5)
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_SGC120_R2(232, 0)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_SGC120_R2(233, 0) / Parameter_array_SGC120_R2(233, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_SGC120_R2(234, 0) / Parameter_array_SGC120_R2(234, 5)

            'frmMains()
            frmMains.chMainsMonEn.CheckState = Parameter_array_SGC120_R2(235, 0)
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_SGC120_R2(236, 0)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_SGC120_R2(237, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_SGC120_R2(238, 0)
            frmMains.chMainsPartialHealthyDetect.CheckState = Parameter_array_SGC120_R2(239, 0)
            frmMains.chUVEnable.CheckState = Parameter_array_SGC120_R2(240, 0)
            frmMains.udUVTrip.Value = Parameter_array_SGC120_R2(241, 0) / Parameter_array_SGC120_R2(241, 5)
            frmMains.udUVReturn.Value = Parameter_array_SGC120_R2(242, 0) / Parameter_array_SGC120_R2(242, 5)
            frmMains.chOVEnable.CheckState = Parameter_array_SGC120_R2(243, 0)
            frmMains.udOVTrip.Value = Parameter_array_SGC120_R2(244, 0) / Parameter_array_SGC120_R2(244, 5)
            frmMains.udOVReturn.Value = Parameter_array_SGC120_R2(245, 0) / Parameter_array_SGC120_R2(245, 5)
            frmMains.chUFEnable.CheckState = Parameter_array_SGC120_R2(246, 0)
            frmMains.udUFTrip.Value = Parameter_array_SGC120_R2(247, 0) / Parameter_array_SGC120_R2(247, 5)
            frmMains.udUFReturn.Value = Parameter_array_SGC120_R2(248, 0) / Parameter_array_SGC120_R2(248, 5)
            frmMains.chOFEnable.CheckState = Parameter_array_SGC120_R2(249, 0)
            frmMains.udOFTrip.Value = Parameter_array_SGC120_R2(250, 0) / Parameter_array_SGC120_R2(250, 5)
            frmMains.udOFReturn.Value = Parameter_array_SGC120_R2(251, 0) / Parameter_array_SGC120_R2(251, 5)

            'frmEngine()
            frmEngine.udStartAttempts.Value = Parameter_array_SGC120_R2(252, 0) / Parameter_array_SGC120_R2(252, 5)
            frmEngine.chDisOil.CheckState = Parameter_array_SGC120_R2(253, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_SGC120_R2(254, 0) / Parameter_array_SGC120_R2(254, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_SGC120_R2(255, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_SGC120_R2(256, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_SGC120_R2(257, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_SGC120_R2(258, 0) / Parameter_array_SGC120_R2(258, 5)
            frmEngine.udDisFreq.Value = Parameter_array_SGC120_R2(259, 0) / Parameter_array_SGC120_R2(259, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_SGC120_R2(260, 0) / Parameter_array_SGC120_R2(260, 5)
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_SGC120_R2(261, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_SGC120_R2(262, 0) / Parameter_array_SGC120_R2(262, 5)
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_SGC120_R2(263, 0)
            frmEngine.udTeeth.Value = Parameter_array_SGC120_R2(264, 0) / Parameter_array_SGC120_R2(264, 5)
            frmEngine.udWpointFreq.Value = Parameter_array_SGC120_R2(265, 0) / Parameter_array_SGC120_R2(265, 5)
            frmEngine.chUSShut.CheckState = Parameter_array_SGC120_R2(266, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_SGC120_R2(267, 0) / Parameter_array_SGC120_R2(267, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_SGC120_R2(268, 0) / Parameter_array_SGC120_R2(268, 5)
            frmEngine.udOSShutTh.Value = Parameter_array_SGC120_R2(269, 0) / Parameter_array_SGC120_R2(269, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_SGC120_R2(270, 0) / Parameter_array_SGC120_R2(270, 5)
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_SGC120_R2(271, 0) / Parameter_array_SGC120_R2(271, 5)
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_SGC120_R2(272, 0)
            frmEngine.udLowBatTh.Value = Parameter_array_SGC120_R2(273, 0) / Parameter_array_SGC120_R2(273, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_SGC120_R2(274, 0) / Parameter_array_SGC120_R2(274, 5)
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_SGC120_R2(275, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_SGC120_R2(276, 0) / Parameter_array_SGC120_R2(276, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_SGC120_R2(277, 0) / Parameter_array_SGC120_R2(277, 5)
            frmEngine.cbCAAction.SelectedIndex = Parameter_array_SGC120_R2(278, 0)
            frmEngine.udCAFailTh.Value = Parameter_array_SGC120_R2(279, 0) / Parameter_array_SGC120_R2(279, 5)
            frmEngine.udCADelay.Value = Parameter_array_SGC120_R2(280, 0) / Parameter_array_SGC120_R2(280, 5)
            ' The preheat time and temperature, engine type, ECU source address and target speed
            ' are shown as stored, without column 5 scaling.
            frmEngine.udPHTime.Value = Parameter_array_SGC120_R2(281, 0)
            frmEngine.chPHTempEn.CheckState = Parameter_array_SGC120_R2(282, 0)
            frmEngine.udPHTemp.Value = Parameter_array_SGC120_R2(283, 0)
            frmEngine.cbEngType.SelectedIndex = Parameter_array_SGC120_R2(284, 0)
            frmEngine.udEngSourceAddress.Value = Parameter_array_SGC120_R2(285, 0)
            frmEngine.udEngTargetSpeed.Value = Parameter_array_SGC120_R2(286, 0)
            ' The flags at 287 to 294 are plain check states, one per row.
            frmEngine.chEngOilPressFrmECU.CheckState = Parameter_array_SGC120_R2(287, 0)
            frmEngine.chEngCoolTempFrmECU.CheckState = Parameter_array_SGC120_R2(288, 0)
            frmEngine.chEngSpeedFrmECU.CheckState = Parameter_array_SGC120_R2(289, 0)
            frmEngine.chEngRunHrsFrmECU.CheckState = Parameter_array_SGC120_R2(290, 0)
            frmEngine.chEngBatVoltFrmECU.CheckState = Parameter_array_SGC120_R2(291, 0)
            frmEngine.chEngPreheatCmdToECU.CheckState = Parameter_array_SGC120_R2(292, 0)
            frmEngine.chEngStrtCmdToECU.CheckState = Parameter_array_SGC120_R2(293, 0)
            frmEngine.chEngStopCmdToECU.CheckState = Parameter_array_SGC120_R2(294, 0)
            ' Engine communication fault entries come in triples of action, activation and delay
            ' from 295 to 309. Actions are matched by text through GetStringFromInteger with 157,
            ' activations with 55, and delays are shown unscaled.
            frmEngine.cbEngCommAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(295, 0), 157)
            frmEngine.cbEngCommActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(296, 0), 55)
            frmEngine.udEngCommActivDelay.Value = Parameter_array_SGC120_R2(297, 0)
            frmEngine.cbEngAmberAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(298, 0), 157)
            frmEngine.cbEngAmberActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(299, 0), 55)
            frmEngine.udEngAmberActivDelay.Value = Parameter_array_SGC120_R2(300, 0)
            frmEngine.cbEngRedAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(301, 0), 157)
            frmEngine.cbEngRedActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(302, 0), 55)
            frmEngine.udEngRedActivDelay.Value = Parameter_array_SGC120_R2(303, 0)
            frmEngine.cbEngMalfunAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(304, 0), 157)
            frmEngine.cbEngMalfunActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(305, 0), 55)
            frmEngine.udEngMalfunActivDelay.Value = Parameter_array_SGC120_R2(306, 0)
            frmEngine.cbEngProAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(307, 0), 157)
            frmEngine.cbEngProActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC120_R2(308, 0), 55)
            frmEngine.udEngProActivDelay.Value = Parameter_array_SGC120_R2(309, 0)
            ' Level thresholds at 311, 313, 315 and 317 are scaled by column 5, each paired with
            ' its enable flag in the row before.
            frmEngine.chEngLowLvlShut.CheckState = Parameter_array_SGC120_R2(310, 0)
            frmEngine.udEngLowLvlShutThresh.Value = Parameter_array_SGC120_R2(311, 0) / Parameter_array_SGC120_R2(311, 5)
            frmEngine.chEngLowLvlWar.CheckState = Parameter_array_SGC120_R2(312, 0)
            frmEngine.udEngLowLvlWarThresh.Value = Parameter_array_SGC120_R2(313, 0) / Parameter_array_SGC120_R2(313, 5)
            frmEngine.chEngHighLvlShut.CheckState = Parameter_array_SGC120_R2(314, 0)
            frmEngine.udEngHighLvlShutThresh.Value = Parameter_array_SGC120_R2(315, 0) / Parameter_array_SGC120_R2(315, 5)
            frmEngine.chEngHighLvlWar.CheckState = Parameter_array_SGC120_R2(316, 0)
            frmEngine.udEngHighLvlWarThresh.Value = Parameter_array_SGC120_R2(317, 0) / Parameter_array_SGC120_R2(317, 5)

            'frmMaintenance
            Dim dtInString As String

            ' The due date is rebuilt as day/month/year text and parsed with an explicit
            ' dd/MM/yyyy pattern, so the result does not depend on the PC's regional date
            ' settings.
            Dim dateInfo As New DateTimeFormatInfo()
            dateInfo.ShortDatePattern = "dd/MM/yyyy"
            dateInfo.DateSeparator = "/"
            ' Rows 320, 321 and 322 hold day, month and year; for example day 5 and month 3 give
            ' text starting "5/3/". An impossible date makes Convert.ToDateTime throw, which
            ' reaches the Catch after the action and hours controls have already been set.
            dtInString = Parameter_array_SGC120_R2(320, 0) & "/" & Parameter_array_SGC120_R2(321, 0) & "/" & Parameter_array_SGC120_R2(322, 0)
            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_SGC120_R2(318, 0)
            frmMaintenance.udMnanceHrsValue.Value = (Parameter_array_SGC120_R2(319, 0) / Parameter_array_SGC120_R2(319, 5))
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(dtInString, dateInfo)

            'frmGovernor
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_SGC120_R2(323, 0)
            ' Governor rows are read out of control order: the set speed selection comes from 332
            ' and crank boost from 326, and droop at 333 and crank boost are shown unscaled while
            ' the other numeric values are divided by column 5.
            frmGovernor.udActSpeed1.Value = Parameter_array_SGC120_R2(324, 0) / Parameter_array_SGC120_R2(324, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_SGC120_R2(325, 0)
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_SGC120_R2(332, 0)
            frmGovernor.udCrankBoost1.Value = Parameter_array_SGC120_R2(326, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_SGC120_R2(327, 0) / Parameter_array_SGC120_R2(327, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_SGC120_R2(328, 0) / Parameter_array_SGC120_R2(328, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_SGC120_R2(329, 0) / Parameter_array_SGC120_R2(329, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_SGC120_R2(330, 0) / Parameter_array_SGC120_R2(330, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_SGC120_R2(331, 0) / Parameter_array_SGC120_R2(331, 5)
            frmGovernor.udGenSetSpeed.Value = Parameter_array_SGC120_R2(334, 0) / Parameter_array_SGC120_R2(334, 5)
            frmGovernor.udDroop1.Value = Parameter_array_SGC120_R2(333, 0)
            ' The PID gains, dither, trigger and load factors at 335 to 342 are all stored value
            ' divided by their row's column 5.
            frmGovernor.udGenPIDKp.Value = Parameter_array_SGC120_R2(335, 0) / Parameter_array_SGC120_R2(335, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_SGC120_R2(336, 0) / Parameter_array_SGC120_R2(336, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_SGC120_R2(337, 0) / Parameter_array_SGC120_R2(337, 5)
            frmGovernor.udGenDither.Value = Parameter_array_SGC120_R2(338, 0) / Parameter_array_SGC120_R2(338, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_SGC120_R2(339, 0) / Parameter_array_SGC120_R2(339, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_SGC120_R2(340, 0) / Parameter_array_SGC120_R2(340, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_SGC120_R2(341, 0) / Parameter_array_SGC120_R2(341, 5)
            frmGovernor.udRunSteps.Value = Parameter_array_SGC120_R2(342, 0) / Parameter_array_SGC120_R2(342, 5)


            ' Input names come from the auxiliary string table in a fixed order: entries 0 to 4
            ' name inputs A to E, 5 to 8 name the inputs on the sensor calibration form, and 9 is
            ' the profile id. TrimEnd removes trailing whitespace so fixed-width stored names show
            ' without padding.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd()

            ' Entries 5 to 8 go to the sensor calibration form, in the same order as its digital
            ' inputs above.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd()

            ' The profile id is the last entry read from the auxiliary string table.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd()

        Catch ex As Exception
            ' Any exception from the assignments above ends up here, including an out-of-range
            ' SelectedIndex or Value, and the caller only receives False, with no record of which
            ' control failed.
            Return False
        End Try

        ' Reached only when every assignment above has completed.
        Return True
    End Function


End Module
