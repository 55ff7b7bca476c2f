' Copies a loaded configuration into the editing forms. Each setting is read from the shared
' two-dimensional Parameter_array_SGC110_R3 and written to the matching control on frmModule,
' DigitalInputs, InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine,
' frmMaintenance or frmGovernor. Column 0 of a row holds the stored value, and for scaled settings
' column 5 of the same row is the divisor that turns it into display units. Some values are
' unpacked on the way: hour-minute pairs packed into one number, a date built from three rows,
' codes turned into list items by GetStringFromInteger, and an offset of 273 removed from one
' curve. Input names come from myDefinitions.Aux_Inputs_Strings32, so both sources must be filled
' before the call, and any failure stops the copy and yields False.
Imports System.Globalization

Partial Module M_SGC110__R3

    ''' <summary>
    ''' Returns True only when every assignment below succeeds. Controls are filled in the order
    ''' written, so an exception partway through leaves the earlier controls holding new values and
    ''' the later ones holding their old values.
    ''' </summary>
    Public Function InitialiseControlsFromFile_SGC110_R3() As Boolean

        ' Assigning SelectedIndex beyond a combo's item count, or a Value outside a
        ' NumericUpDown's Minimum to Maximum range, raises ArgumentOutOfRangeException. A
        ' malformed date does the same with a FormatException. Each of these lands in the Catch
        ' below.
        Try
            ' Rows 0 to 10 are general module settings stored unscaled. The stored number is used
            ' directly as a list position or as a check state, where 0 is unchecked, 1 is checked
            ' and 2 is indeterminate.
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_SGC110_R3(0, 0)
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_SGC110_R3(1, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_SGC110_R3(2, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_SGC110_R3(3, 0)
            frmModule.cbLanguage.SelectedIndex = Parameter_array_SGC110_R3(4, 0)
            frmModule.udContrast.Value = Parameter_array_SGC110_R3(5, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_SGC110_R3(6, 0)
            frmModule.cbCommMode.SelectedIndex = Parameter_array_SGC110_R3(7, 0)
            frmModule.udMBSlave.Text = Parameter_array_SGC110_R3(8, 0).ToString
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_SGC110_R3(9, 0)
            frmModule.cbParityBit.SelectedIndex = Parameter_array_SGC110_R3(10, 0)
            frmModule.cbSchedEnable1.CheckState = Parameter_array_SGC110_R3(11, 0)
            ' The branch below tests the combo box after assignment, not the raw row, so it
            ' follows whatever index was accepted. Row 13 is shared: a weekly schedule reads it as
            ' a weekday list position and a monthly one as a day number. The daily case ignores
            ' row 13 and only sets the note label.
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_SGC110_R3(12, 0)
            If (frmModule.cbShedOccur1.SelectedIndex = 0) Then
                frmModule.lblSchdDailyNote1.Text = "Runs Everyday"
            ElseIf (frmModule.cbShedOccur1.SelectedIndex = 1) Then
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_SGC110_R3(13, 0)
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_SGC110_R3(13, 0)
            End If

            Dim Scdhr As Integer = 0, Scdmin As Integer = 0
            Dim Time_Format = New DateTimeFormatInfo()
            Time_Format.TimeSeparator = ":"
            Dim temp_val = Parameter_array_SGC110_R3(14, 0)
            ' The start time is packed as hours times 100 plus minutes. A stored 1430 gives 1430 \
            ' 100 = 14 hours and 1430 Mod 100 = 30 minutes, so the picker shows 14:30 on today's
            ' date.
            Scdhr = temp_val \ 100
            Scdmin = temp_val Mod 100
            ' Only the time-of-day part of the picker value carries meaning. Today supplies the
            ' date so that the value is a valid DateTime.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(Scdhr).AddMinutes(Scdmin)
            Dim dur As Integer = 0
            ' The duration uses the same packing as the start time: a stored 230 becomes 2 in the
            ' hours control and 30 in the minutes control. Each part must lie inside its own
            ' control's range.
            dur = Parameter_array_SGC110_R3(15, 0)
            frmModule.udSchedDurationHrs1.Value = dur \ 100
            frmModule.udSchedDurationMins1.Value = dur Mod 100
            frmModule.chSchdLoadEn1.CheckState = Parameter_array_SGC110_R3(16, 0)

            ' Schedule 2 repeats the schedule 1 layout on rows 17 to 22, one row for each field,
            ' in the same order.
            frmModule.cbSchedEnable2.CheckState = Parameter_array_SGC110_R3(17, 0)
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_SGC110_R3(18, 0)
            If (frmModule.cbShedOccur2.SelectedIndex = 0) Then
                frmModule.lblSchdDailyNote2.Text = "Runs Everyday"
            ElseIf (frmModule.cbShedOccur2.SelectedIndex = 1) Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_SGC110_R3(19, 0)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_SGC110_R3(19, 0)
            End If

            ' The working variables are reset before reuse, but rows 20 and 21 overwrite them in
            ' full anyway.
            Scdhr = 0
            Scdmin = 0
            Time_Format = New DateTimeFormatInfo()
            Time_Format.TimeSeparator = ":"
            temp_val = Parameter_array_SGC110_R3(20, 0)
            Scdhr = temp_val \ 100
            Scdmin = temp_val Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(Scdhr).AddMinutes(Scdmin)
            dur = Parameter_array_SGC110_R3(21, 0)
            frmModule.udSchedDurationHrs2.Value = dur \ 100
            frmModule.udSchedDurationMins2.Value = dur Mod 100
            frmModule.chSchdLoadEn2.CheckState = Parameter_array_SGC110_R3(22, 0)

            ' Digital inputs A to E each use five consecutive rows: source, polarity, action,
            ' activation and delay (A on 23 to 27, B on 28 to 32, and so on up to E on 43 to 47).
            ' The source is stored as a code and set through SelectedItem using the string
            ' GetStringFromInteger returns. The other four fields are list positions or raw
            ' numbers.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(23, 0), 44)
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_SGC110_R3(24, 0)
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_SGC110_R3(25, 0)
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_SGC110_R3(26, 0)
            DigitalInputs.udDIADelay.Value = Parameter_array_SGC110_R3(27, 0)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(28, 0), 44)
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_SGC110_R3(29, 0)
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_SGC110_R3(30, 0)
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_SGC110_R3(31, 0)
            DigitalInputs.udDIBDelay.Value = Parameter_array_SGC110_R3(32, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(33, 0), 44)
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_SGC110_R3(34, 0)
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_SGC110_R3(35, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_SGC110_R3(36, 0)
            DigitalInputs.udDICDelay.Value = Parameter_array_SGC110_R3(37, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(38, 0), 44)
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_SGC110_R3(39, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_SGC110_R3(40, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_SGC110_R3(41, 0)
            DigitalInputs.udDIDDelay.Value = Parameter_array_SGC110_R3(42, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(43, 0), 44)
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_SGC110_R3(44, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_SGC110_R3(45, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_SGC110_R3(46, 0)
            DigitalInputs.udDIEDelay.Value = Parameter_array_SGC110_R3(47, 0)

            ' The three analog source selectors come from rows that are not adjacent (110, 48 and
            ' 75), so this block does not follow row order.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_SGC110_R3(110, 0)
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_SGC110_R3(48, 0)
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_SGC110_R3(75, 0)

            ' The engine temperature digital input uses the same five-field layout as inputs A to
            ' E, on rows 49 to 53. Input H uses it on rows 76 to 80, the S4 input on rows 138 to
            ' 142, and the resistive LOP input on rows 111 to 115.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(49, 0), 44)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_SGC110_R3(50, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_SGC110_R3(51, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_SGC110_R3(52, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_SGC110_R3(53, 0)

            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(76, 0), 44)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_SGC110_R3(77, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_SGC110_R3(78, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_SGC110_R3(79, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_SGC110_R3(80, 0)

            ' Row 137 picks the S4 sensor type. The curve loader further down branches on the item
            ' text this index selects, so this line must run before that loop.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_SGC110_R3(137, 0)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(138, 0), 44)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_SGC110_R3(139, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_SGC110_R3(140, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_SGC110_R3(141, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_SGC110_R3(142, 0)

            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(111, 0), 44)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_SGC110_R3(112, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_SGC110_R3(113, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_SGC110_R3(114, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_SGC110_R3(115, 0)

            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_SGC110_R3(54, 0)

            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_SGC110_R3(81, 0)
            ' A scaled value is stored as row column 0 divided by column 5. For example, a stored
            ' 125 with a divisor of 10 puts 12.5 in the control. A zero divisor, or a quotient
            ' outside the control's range, raises an exception and makes the whole load return
            ' False.
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_SGC110_R3(82, 0) / Parameter_array_SGC110_R3(82, 5)

            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_SGC110_R3(83, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_SGC110_R3(84, 0) / Parameter_array_SGC110_R3(84, 5)
            InputSensorCalib.udFuelCap.Value = Parameter_array_SGC110_R3(85, 0) / Parameter_array_SGC110_R3(85, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_SGC110_R3(86, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_SGC110_R3(87, 0) / Parameter_array_SGC110_R3(87, 5)
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_SGC110_R3(88, 0)


            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_SGC110_R3(89, 0)

            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_SGC110_R3(116, 0)

            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_SGC110_R3(143, 0)
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_SGC110_R3(144, 0) / Parameter_array_SGC110_R3(144, 5)

            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_SGC110_R3(145, 0)
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_SGC110_R3(146, 0) / Parameter_array_SGC110_R3(146, 5)

            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_SGC110_R3(147, 0)

            ' Loads four ten-point calibration curves, each stored as interleaved x, y row pairs:
            ' LOP on rows 117 to 136, engine temperature on 55 to 74, and fuel level on 90 to 109.
            ' For Indx = 3 the LOP x comes from row 123 and the y from row 124. The text boxes
            ' accept any string, so these values are not range-checked here.
            For Indx = 0 To 9 Step 1

                InputSensorCalib.tbLOPx(Indx).Text = Parameter_array_SGC110_R3(117 + (2 * Indx), 0).ToString
                InputSensorCalib.tbLOPy(Indx).Text = (Parameter_array_SGC110_R3(118 + (2 * Indx), 0) / Parameter_array_SGC110_R3(118 + (2 * Indx), 5)).ToString
                InputSensorCalib.tbETx(Indx).Text = Parameter_array_SGC110_R3(55 + (2 * Indx), 0).ToString
                ' The engine temperature y value is shown with 273 subtracted from the stored row:
                ' a stored 363 appears as 90. The integer result is converted implicitly to text.
                InputSensorCalib.tbETy(Indx).Text = Parameter_array_SGC110_R3(56 + (2 * Indx), 0) - 273

                InputSensorCalib.tbFLSx(Indx).Text = Parameter_array_SGC110_R3(90 + (2 * Indx), 0).ToString
                InputSensorCalib.tbFLSy(Indx).Text = (Parameter_array_SGC110_R3(91 + (2 * Indx), 0) / Parameter_array_SGC110_R3(91 + (2 * Indx), 5)).ToString

            Next Indx
            ' The S4 curve on rows 148 to 167 is read according to the sensor type chosen from row
            ' 137. The 4 to 20 mA type scales both x and y by their column 5 divisors. The 0 to 5
            ' V type divides x by a fixed 10, so a stored 25 shows as 2.5. Any other selection
            ' ignores those rows.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                For Indx1 = 0 To 9 Step 1
                    InputSensorCalib.tbS4x(Indx1).Text = (Parameter_array_SGC110_R3(148 + (2 * Indx1), 0) / Parameter_array_SGC110_R3(148 + (2 * Indx1), 5)).ToString
                    InputSensorCalib.tbS4y(Indx1).Text = (Parameter_array_SGC110_R3(149 + (2 * Indx1), 0) / Parameter_array_SGC110_R3(149 + (2 * Indx1), 5)).ToString
                Next Indx1

            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then

                For Indx1 = 0 To 9 Step 1

                    InputSensorCalib.tbS4x(Indx1).Text = Parameter_array_SGC110_R3(148 + (2 * Indx1), 0) / 10

                    InputSensorCalib.tbS4y(Indx1).Text = (Parameter_array_SGC110_R3(149 + (2 * Indx1), 0) / Parameter_array_SGC110_R3(149 + (2 * Indx1), 5)).ToString

                Next Indx1
            Else

                ' Every one of the ten points receives the same two values. Nothing from rows 148
                ' to 167 reaches the text boxes in this case.
                For Indx1 = 0 To 9 Step 1
                    InputSensorCalib.tbS4x(Indx1).Text = 4
                    InputSensorCalib.tbS4y(Indx1).Text = NumberOfAuxiliaryStings

                Next Indx1

            End If


            ' Outputs A to F use interleaved row pairs starting at 168: an even row for the source
            ' code and the next odd row for polarity. The sources are all set first and the
            ' polarities second, but each output still reads its own pair.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(168, 0), 141)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(170, 0), 141)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(172, 0), 141)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(174, 0), 141)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(176, 0), 141)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(178, 0), 141)

            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_SGC110_R3(169, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_SGC110_R3(171, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_SGC110_R3(173, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_SGC110_R3(175, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_SGC110_R3(177, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_SGC110_R3(179, 0)

            ' Every timer on rows 180 to 197 is scaled by its own column 5 divisor, and each
            ' result must fall within the range of its up-down control.
            frmTimers.udCrankTime.Value = Parameter_array_SGC110_R3(180, 0) / Parameter_array_SGC110_R3(180, 5)

            frmTimers.udCrankRest.Value = Parameter_array_SGC110_R3(181, 0) / Parameter_array_SGC110_R3(181, 5)
            frmTimers.udManStartDelay.Value = Parameter_array_SGC110_R3(182, 0) / Parameter_array_SGC110_R3(182, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_SGC110_R3(183, 0) / Parameter_array_SGC110_R3(183, 5)
            frmTimers.udMonOn.Value = Parameter_array_SGC110_R3(184, 0) / Parameter_array_SGC110_R3(184, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_SGC110_R3(185, 0) / Parameter_array_SGC110_R3(185, 5)
            frmTimers.udGenTrans.Value = Parameter_array_SGC110_R3(186, 0) / Parameter_array_SGC110_R3(186, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_SGC110_R3(187, 0) / Parameter_array_SGC110_R3(187, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_SGC110_R3(188, 0) / Parameter_array_SGC110_R3(188, 5)


            frmTimers.udCoolTime.Value = Parameter_array_SGC110_R3(189, 0) / Parameter_array_SGC110_R3(189, 5)
            ' The rows are crossed here: udStopSol reads row 191 and udFailStop reads row 190, so
            ' the row numbers do not follow the order of the controls.
            frmTimers.udStopSol.Value = Parameter_array_SGC110_R3(191, 0) / Parameter_array_SGC110_R3(191, 5)
            frmTimers.udFailStop.Value = Parameter_array_SGC110_R3(190, 0) / Parameter_array_SGC110_R3(190, 5)
            frmTimers.udTransTime.Value = Parameter_array_SGC110_R3(192, 0) / Parameter_array_SGC110_R3(192, 5)
            frmTimers.udPowerSave.Value = Parameter_array_SGC110_R3(193, 0) / Parameter_array_SGC110_R3(193, 5)
            frmTimers.udPageDisplay.Value = Parameter_array_SGC110_R3(194, 0) / Parameter_array_SGC110_R3(194, 5)
            frmTimers.udDeepSleep.Value = Parameter_array_SGC110_R3(195, 0) / Parameter_array_SGC110_R3(195, 5)

            frmTimers.udAudAlarm.Value = Parameter_array_SGC110_R3(196, 0) / Parameter_array_SGC110_R3(196, 5)
            frmTimers.udTestMode.Value = Parameter_array_SGC110_R3(197, 0) / Parameter_array_SGC110_R3(197, 5)


            ' One row drives both radio buttons. A nonzero value checks Yes, and zero checks No.
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_SGC110_R3(198, 0))
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_SGC110_R3(198, 0))
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_SGC110_R3(199, 0)

            frmGenerator.cbACSys.SelectedIndex = Parameter_array_SGC110_R3(200, 0)
            frmGenerator.udLoadVolt.Value = Parameter_array_SGC110_R3(201, 0) / Parameter_array_SGC110_R3(201, 5)


            frmGenerator.udLoadFreq.Value = Parameter_array_SGC110_R3(202, 0) / Parameter_array_SGC110_R3(202, 5)

            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_SGC110_R3(203, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_SGC110_R3(204, 0)


            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_SGC110_R3(205, 0)
            frmGenerator.chUVShut.CheckState = Parameter_array_SGC110_R3(206, 0)
            ' Voltage limits use enable/threshold pairs: under-voltage shutdown on 206 and 207,
            ' under-voltage warning on 208 and 209, over-voltage shutdown on 210 and 211, and
            ' over-voltage warning on 212 and 213. The statements run in a different order from
            ' the rows, but each check box reads the row right before its threshold.
            frmGenerator.udUVShutTh.Value = Parameter_array_SGC110_R3(207, 0) / Parameter_array_SGC110_R3(207, 5)

            frmGenerator.chOVShut.CheckState = Parameter_array_SGC110_R3(210, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_SGC110_R3(211, 0) / Parameter_array_SGC110_R3(211, 5)

            frmGenerator.chUVWar.CheckState = Parameter_array_SGC110_R3(208, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_SGC110_R3(209, 0) / Parameter_array_SGC110_R3(209, 5)

            frmGenerator.chOVWar.CheckState = Parameter_array_SGC110_R3(212, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_SGC110_R3(213, 0) / Parameter_array_SGC110_R3(213, 5)

            frmGenerator.chUFShut.CheckState = Parameter_array_SGC110_R3(214, 0)
            ' Frequency limits mirror the voltage layout: under-frequency shutdown on 214 and 215,
            ' under-frequency warning on 216 and 217, over-frequency shutdown on 218 and 219, and
            ' over-frequency warning on 220 and 221.
            frmGenerator.udUFShutTh.Value = Parameter_array_SGC110_R3(215, 0) / Parameter_array_SGC110_R3(215, 5)

            frmGenerator.chOFShut.CheckState = Parameter_array_SGC110_R3(218, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_SGC110_R3(219, 0) / Parameter_array_SGC110_R3(219, 5)

            frmGenerator.chUFWar.CheckState = Parameter_array_SGC110_R3(216, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_SGC110_R3(217, 0) / Parameter_array_SGC110_R3(217, 5)

            frmGenerator.chOFWar.CheckState = Parameter_array_SGC110_R3(220, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_SGC110_R3(221, 0) / Parameter_array_SGC110_R3(221, 5)


            frmGenerator.udCTPri.Value = Parameter_array_SGC110_R3(222, 0) / Parameter_array_SGC110_R3(222, 5)


            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_SGC110_R3(223, 0)
            frmGenerator.udOCTh.Value = Parameter_array_SGC110_R3(224, 0) / Parameter_array_SGC110_R3(224, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_SGC110_R3(225, 0) / Parameter_array_SGC110_R3(225, 5)
            frmGenerator.udCTCalibFac.Value = Parameter_array_SGC110_R3(226, 0) / Parameter_array_SGC110_R3(226, 5)


            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_SGC110_R3(227, 0)

            ' The extra parentheses do not change the result. This is still column 0 divided by
            ' column 5, like the other scaled rows.
            frmGenerator.udGenRate.Value = (Parameter_array_SGC110_R3(228, 0) / (Parameter_array_SGC110_R3(228, 5)))

            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_SGC110_R3(229, 0)
            frmGenerator.udLoadMonTh.Value = (Parameter_array_SGC110_R3(230, 0) / (Parameter_array_SGC110_R3(230, 5)))
            frmGenerator.udOLDelay.Value = Parameter_array_SGC110_R3(231, 0) / Parameter_array_SGC110_R3(231, 5)

            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_SGC110_R3(232, 0)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_SGC110_R3(233, 0) / Parameter_array_SGC110_R3(233, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_SGC110_R3(234, 0) / Parameter_array_SGC110_R3(234, 5)


            ' Mains settings on rows 235 to 251 follow the generator pattern. Each of the
            ' under-voltage, over-voltage, under-frequency and over-frequency checks has an enable
            ' row followed by separately scaled trip and return thresholds.
            frmMains.chMainsMonEn.CheckState = Parameter_array_SGC110_R3(235, 0)

            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_SGC110_R3(236, 0)

            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_SGC110_R3(237, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_SGC110_R3(238, 0)

            frmMains.chMainsPartialHealthyDetect.CheckState = Parameter_array_SGC110_R3(239, 0)
            frmMains.chUVEnable.CheckState = Parameter_array_SGC110_R3(240, 0)
            frmMains.udUVTrip.Value = Parameter_array_SGC110_R3(241, 0) / Parameter_array_SGC110_R3(241, 5)
            frmMains.udUVReturn.Value = Parameter_array_SGC110_R3(242, 0) / Parameter_array_SGC110_R3(242, 5)

            frmMains.chOVEnable.CheckState = Parameter_array_SGC110_R3(243, 0)
            frmMains.udOVTrip.Value = Parameter_array_SGC110_R3(244, 0) / Parameter_array_SGC110_R3(244, 5)
            frmMains.udOVReturn.Value = Parameter_array_SGC110_R3(245, 0) / Parameter_array_SGC110_R3(245, 5)


            frmMains.chUFEnable.CheckState = Parameter_array_SGC110_R3(246, 0)
            frmMains.udUFTrip.Value = Parameter_array_SGC110_R3(247, 0) / Parameter_array_SGC110_R3(247, 5)
            frmMains.udUFReturn.Value = Parameter_array_SGC110_R3(248, 0) / Parameter_array_SGC110_R3(248, 5)

            frmMains.chOFEnable.CheckState = Parameter_array_SGC110_R3(249, 0)
            frmMains.udOFTrip.Value = Parameter_array_SGC110_R3(250, 0) / Parameter_array_SGC110_R3(250, 5)
            frmMains.udOFReturn.Value = Parameter_array_SGC110_R3(251, 0) / Parameter_array_SGC110_R3(251, 5)

            ' The attempt count is also divided by its column 5 divisor, so a divisor other than 1
            ' would show a fractional count in the control.
            frmEngine.udStartAttempts.Value = Parameter_array_SGC110_R3(252, 0) / Parameter_array_SGC110_R3(252, 5)

            frmEngine.chDisOil.CheckState = Parameter_array_SGC110_R3(253, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_SGC110_R3(254, 0) / Parameter_array_SGC110_R3(254, 5)


            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_SGC110_R3(255, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_SGC110_R3(256, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_SGC110_R3(257, 0)

            frmEngine.udPresTranTime.Value = Parameter_array_SGC110_R3(258, 0) / Parameter_array_SGC110_R3(258, 5)
            frmEngine.udDisFreq.Value = Parameter_array_SGC110_R3(259, 0) / Parameter_array_SGC110_R3(259, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_SGC110_R3(260, 0) / Parameter_array_SGC110_R3(260, 5)


            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_SGC110_R3(261, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_SGC110_R3(262, 0) / Parameter_array_SGC110_R3(262, 5)
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_SGC110_R3(263, 0)
            frmEngine.udTeeth.Value = Parameter_array_SGC110_R3(264, 0) / Parameter_array_SGC110_R3(264, 5)
            frmEngine.udWpointFreq.Value = Parameter_array_SGC110_R3(265, 0) / Parameter_array_SGC110_R3(265, 5)
            frmEngine.chUSShut.CheckState = Parameter_array_SGC110_R3(266, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_SGC110_R3(267, 0) / Parameter_array_SGC110_R3(267, 5)

            frmEngine.udUSShutDelay.Value = Parameter_array_SGC110_R3(268, 0) / Parameter_array_SGC110_R3(268, 5)
            frmEngine.udOSShutTh.Value = Parameter_array_SGC110_R3(269, 0) / Parameter_array_SGC110_R3(269, 5)

            frmEngine.udOSShutDelay.Value = Parameter_array_SGC110_R3(270, 0) / Parameter_array_SGC110_R3(270, 5)

            frmEngine.udOvrSpdLmit2.Value = Parameter_array_SGC110_R3(271, 0) / Parameter_array_SGC110_R3(271, 5)


            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_SGC110_R3(272, 0)
            frmEngine.udLowBatTh.Value = Parameter_array_SGC110_R3(273, 0) / Parameter_array_SGC110_R3(273, 5)

            frmEngine.udLowBatDelay.Value = Parameter_array_SGC110_R3(274, 0) / Parameter_array_SGC110_R3(274, 5)

            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_SGC110_R3(275, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_SGC110_R3(276, 0) / Parameter_array_SGC110_R3(276, 5)

            frmEngine.udHighBatDelay.Value = Parameter_array_SGC110_R3(277, 0) / Parameter_array_SGC110_R3(277, 5)

            frmEngine.cbCAAction.SelectedIndex = Parameter_array_SGC110_R3(278, 0)
            frmEngine.udCAFailTh.Value = Parameter_array_SGC110_R3(279, 0) / Parameter_array_SGC110_R3(279, 5)
            frmEngine.udCADelay.Value = Parameter_array_SGC110_R3(280, 0) / Parameter_array_SGC110_R3(280, 5)

            ' From here to row 310, several values (preheat time and temperature, requested speed,
            ' and the two addresses) are placed into up-down controls unscaled. Column 5 is not
            ' consulted for these rows.
            frmEngine.udPHTime.Value = Parameter_array_SGC110_R3(281, 0)
            frmEngine.chPHTempEn.CheckState = Parameter_array_SGC110_R3(282, 0)
            frmEngine.udPHTemp.Value = Parameter_array_SGC110_R3(283, 0)
            frmEngine.cbEngNewEngType.SelectedIndex = Parameter_array_SGC110_R3(284, 0)
            frmEngine.chEngNewLOP.CheckState = Parameter_array_SGC110_R3(285, 0)
            frmEngine.chEngNewCoolTemp.CheckState = Parameter_array_SGC110_R3(286, 0)
            frmEngine.chEngNewEngSpeed.CheckState = Parameter_array_SGC110_R3(287, 0)
            frmEngine.chEngNewRunHrs.CheckState = Parameter_array_SGC110_R3(288, 0)
            frmEngine.chEngNewBattVolt.CheckState = Parameter_array_SGC110_R3(289, 0)
            frmEngine.chEngNewSpeed.CheckState = Parameter_array_SGC110_R3(290, 0)
            frmEngine.udEngNewEngReqSpeed.Value = Parameter_array_SGC110_R3(291, 0)
            frmEngine.chEngNewStartStop.CheckState = Parameter_array_SGC110_R3(292, 0)
            frmEngine.chEngNewPreheat.CheckState = Parameter_array_SGC110_R3(293, 0)
            frmEngine.udEngNewEngSGCAddress.Value = Parameter_array_SGC110_R3(294, 0)
            frmEngine.udEngNewEngECUAddress.Value = Parameter_array_SGC110_R3(295, 0)
            ' Each group of engine communication alarms uses three rows: action, activation and
            ' delay. Action and activation are codes turned into list items by
            ' GetStringFromInteger. Activation uses a different second argument for communication
            ' failure (212) than for the amber, red, malfunction and protect groups (55).
            frmEngine.cbEngNewComFailAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(296, 0), 157)
            frmEngine.cbEngNewComFailActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(297, 0), 212)
            frmEngine.udEngNewComFailActivDelay.Value = Parameter_array_SGC110_R3(298, 0)
            frmEngine.cbEngNewAmberAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(299, 0), 157)
            frmEngine.cbEngNewAmberActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(300, 0), 55)
            frmEngine.udEngNewAmberDelay.Value = Parameter_array_SGC110_R3(301, 0)
            frmEngine.cbEngNewRedAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(302, 0), 157)
            frmEngine.cbEngNewRedActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(303, 0), 55)
            frmEngine.udEngNewRedDelay.Value = Parameter_array_SGC110_R3(304, 0)
            frmEngine.cbEngNewMalfunAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(305, 0), 157)
            frmEngine.cbEngNewMalfunActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(306, 0), 55)
            frmEngine.udEngNewMalfunDelay.Value = Parameter_array_SGC110_R3(307, 0)
            frmEngine.cbEngNewProtectAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(308, 0), 157)
            frmEngine.cbEngNewProtectActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R3(309, 0), 55)
            frmEngine.udEngNewProtectDelay.Value = Parameter_array_SGC110_R3(310, 0)
            ' Rows 311 to 318 hold four enable/threshold pairs, in order: low-level shutdown,
            ' low-level warning, high-level shutdown and high-level warning. The thresholds are
            ' scaled by column 5.
            frmEngine.chEngLowLvlShut.CheckState = Parameter_array_SGC110_R3(311, 0)
            frmEngine.udEngLowLvlShutThresh.Value = Parameter_array_SGC110_R3(312, 0) / Parameter_array_SGC110_R3(312, 5)
            frmEngine.chEngLowLvlWar.CheckState = Parameter_array_SGC110_R3(313, 0)
            frmEngine.udEngLowLvlWarThresh.Value = Parameter_array_SGC110_R3(314, 0) / Parameter_array_SGC110_R3(314, 5)
            frmEngine.chEngHighLvlShut.CheckState = Parameter_array_SGC110_R3(315, 0)
            frmEngine.udEngHighLvlShutThresh.Value = Parameter_array_SGC110_R3(316, 0) / Parameter_array_SGC110_R3(316, 5)
            frmEngine.chEngHighLvlWar.CheckState = Parameter_array_SGC110_R3(317, 0)
            frmEngine.udEngHighLvlWarThresh.Value = Parameter_array_SGC110_R3(318, 0) / Parameter_array_SGC110_R3(318, 5)

            Dim dateFormat As DateTimeFormatInfo
            dateFormat = New DateTimeFormatInfo
            ' Rows 321, 322 and 323 are joined with slashes and parsed with a day/month/year
            ' pattern, so row 321 is the day, 322 the month and 323 the year. Single-digit days
            ' and months still parse. A combination that is not a real date raises
            ' FormatException.
            dateFormat.ShortDatePattern = "dd/MM/yyyy"
            dateFormat.DateSeparator = "/"
            Dim datestring As String = Parameter_array_SGC110_R3(321, 0) & "/" & Parameter_array_SGC110_R3(322, 0) & "/" & Parameter_array_SGC110_R3(323, 0)

            ' The action and hours are set before the date is parsed, so they are already in place
            ' if the date conversion fails.
            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_SGC110_R3(319, 0)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_SGC110_R3(320, 0) / Parameter_array_SGC110_R3(320, 5)
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(datestring, dateFormat)

            ' Governor settings on rows 324 to 343 are not read in row order. The set-speed
            ' selector reads row 333, and the crank boost (327) and droop (334) values go into
            ' their controls unscaled. The rest are divided by their column 5 divisors.
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_SGC110_R3(324, 0)
            frmGovernor.udActSpeed1.Value = Parameter_array_SGC110_R3(325, 0) / Parameter_array_SGC110_R3(325, 5)

            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_SGC110_R3(326, 0)

            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_SGC110_R3(333, 0)
            frmGovernor.udCrankBoost1.Value = Parameter_array_SGC110_R3(327, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_SGC110_R3(328, 0) / Parameter_array_SGC110_R3(328, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_SGC110_R3(329, 0) / Parameter_array_SGC110_R3(329, 5)

            frmGovernor.udPidTrigSpd.Value = Parameter_array_SGC110_R3(330, 0) / Parameter_array_SGC110_R3(330, 5)

            frmGovernor.udRampUpTime.Value = Parameter_array_SGC110_R3(331, 0) / Parameter_array_SGC110_R3(331, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_SGC110_R3(332, 0) / Parameter_array_SGC110_R3(332, 5)
            frmGovernor.udGenSetSpeed.Value = Parameter_array_SGC110_R3(335, 0) / Parameter_array_SGC110_R3(335, 5)


            frmGovernor.udDroop1.Value = Parameter_array_SGC110_R3(334, 0)
            frmGovernor.udGenPIDKp.Value = Parameter_array_SGC110_R3(336, 0) / Parameter_array_SGC110_R3(336, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_SGC110_R3(337, 0) / Parameter_array_SGC110_R3(337, 5)

            frmGovernor.udGenPIDKd.Value = Parameter_array_SGC110_R3(338, 0) / Parameter_array_SGC110_R3(338, 5)
            frmGovernor.udGenDither.Value = Parameter_array_SGC110_R3(339, 0) / Parameter_array_SGC110_R3(339, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_SGC110_R3(340, 0) / Parameter_array_SGC110_R3(340, 5)

            frmGovernor.udGenLoadFact.Value = Parameter_array_SGC110_R3(341, 0) / Parameter_array_SGC110_R3(341, 5)

            frmGovernor.udGenUnloadFact.Value = Parameter_array_SGC110_R3(342, 0) / Parameter_array_SGC110_R3(342, 5)

            frmGovernor.udRunSteps.Value = Parameter_array_SGC110_R3(343, 0) / Parameter_array_SGC110_R3(343, 5)

            ' Input names come from myDefinitions.Aux_Inputs_Strings32 rather than the parameter
            ' array. TrimEnd removes trailing whitespace from each fixed-length entry before
            ' display. Entries 0 to 4 name inputs A to E, entries 5 to 8 name the InputSensorCalib
            ' inputs, and entry 9 is shown as the profile ID on frmModule.
            DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings32(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings32(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings32(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings32(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings32(4).ToString.TrimEnd()

            InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings32(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings32(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings32(7).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = myDefinitions.Aux_Inputs_Strings32(8).ToString.TrimEnd()
            frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings32(9).ToString.TrimEnd()

        Catch ex As Exception
            ' Any exception from the steps above, whether a range, format, division or lookup
            ' error, ends the load here. The exception itself is dropped, so callers only see
            ' False.
            Return False
        End Try
        Return True
    End Function

End Module
