' Copies a parameter table that must already be loaded into Parameter_array_GC701_R1 onto the
' controls of several configuration forms, then copies the auxiliary input names from
' myDefinitions.Aux_Inputs_Strings into their text boxes. Each row of the table is one setting.
' Column 0 holds its stored integer, and for scaled settings column 5 holds the divisor that turns
' it into the value shown. The work runs as one straight sequence inside a single Try, so both
' sources must be filled before the call. The Boolean result tells the caller whether every
' control accepted its value.
Imports System.Globalization

Partial Module M_GC701__R1

    ''' <summary>
    ''' Returns True only when every assignment runs without an exception. Any exception returns
    ''' False, and controls assigned before the failing line keep their new values, because nothing
    ''' is rolled back. Typical failures are an index beyond a combo box's item count, a value
    ''' outside a NumericUpDown's Minimum to Maximum range, an integer outside the CheckState range
    ''' 0 to 2, or a scaled value whose divisor is zero, which gives an infinite or NaN Double that
    ''' cannot convert to Decimal.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC701_R1() As Boolean
        ' One Try covers the whole body, so the first failing assignment skips every later
        ' control, including the name text boxes at the end.
        Try
            ' Integer settings map straight to a combo box's SelectedIndex, so the stored number
            ' must equal the item's position in that list; for example, a stored 2 selects the
            ' third item.
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC701_R1(0, 0)
            ' Assigning the stored integer to CheckState relies on the enumeration's values: 0
            ' gives Unchecked, 1 Checked and 2 Indeterminate.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC701_R1(1, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC701_R1(2, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_GC701_R1(3, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC701_R1(4, 0)
            frmModule.cbLanguage.SelectedIndex = Parameter_array_GC701_R1(5, 0)
            ' Unscaled values go to NumericUpDown.Value as they are, so the stored number must
            ' already lie inside the control's Minimum and Maximum.
            frmModule.udContrast.Value = Parameter_array_GC701_R1(6, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC701_R1(7, 0)
            frmModule.cbCommMode.SelectedIndex = Parameter_array_GC701_R1(8, 0)
            ' The slave number is written through Text, as the integer's string form, rather than
            ' through Value.
            frmModule.udMBSlave.Text = Parameter_array_GC701_R1(9, 0).ToString
            ' Unlike its neighbours, this row is addressed through NumberOfAuxiliaryStings1X
            ' instead of a literal index, so the baud-rate setting comes from whatever row that
            ' value names.
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_GC701_R1(NumberOfAuxiliaryStings1X, 0)
            frmModule.cbParityBit.SelectedIndex = Parameter_array_GC701_R1(11, 0)
            frmModule.cbSchedEnable1.CheckState = Parameter_array_GC701_R1(12, 0)
            ' The occurrence must be selected first, because the test on the next line reads the
            ' item that this index produces.
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_GC701_R1(13, 0)
            ' Row 14 is shared. When the selected occurrence text is "Weekly", it is a position in
            ' the week-day list; otherwise it is loaded as a day-of-month number. Only one of the
            ' two controls is updated, and the other keeps its previous value.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_GC701_R1(14, 0)
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_GC701_R1(14, 0)
            End If
            ' Scheduler 1 start time
            Dim hr_start, min_start As Integer
            hr_start = 0
            min_start = 0
            Dim ts_start As New DateTimeFormatInfo
            ts_start.TimeSeparator = ":"
            ' The start time is packed as hours times 100 plus minutes. For example, 1430 gives
            ' 1430 \ 100 = 14 hours and 1430 Mod 100 = 30 minutes.
            Dim t As Integer = Parameter_array_GC701_R1(15, 0)
            hr_start = t \ 100
            min_start = t Mod 100
            ' The time is built on today's date from midnight, so only the time of day in the
            ' picker matters here. An hour part of 24 or more rolls into a later day instead of
            ' raising an error.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(hr_start).AddMinutes(min_start)
            Dim dur As Integer = 0
            ' The duration uses the same hours-times-100 packing. For example, 230 becomes 2 hours
            ' and 30 minutes, split across two up-down controls.
            dur = Parameter_array_GC701_R1(16, 0)
            frmModule.udSchedDurationHrs1.Value = (dur \ 100)
            frmModule.udSchedDurationMins1.Value = (dur Mod 100)
            ' The load enable is the last of scheduler 1's six consecutive rows, 12 to 17.
            frmModule.chSchdLoadEn1.CheckState = Parameter_array_GC701_R1(17, 0)
            '2nd Scheduler
            frmModule.cbSchedEnable2.CheckState = Parameter_array_GC701_R1(18, 0)
            ' The second scheduler repeats the first one's layout six rows further on, using rows
            ' 18 to 23 in place of 12 to 17. Its enable state on the line above must come before
            ' the occurrence, as with scheduler 1.
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_GC701_R1(19, 0)
            ' As for scheduler 1, row 20 is read either as a week-day index or as a month-day
            ' number, depending on the occurrence just selected from row 19.
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_GC701_R1(20, 0)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_GC701_R1(20, 0)
            End If
            ' Scheduler 2 start time
            Dim hr_start2, min_start2 As Integer
            hr_start2 = 0
            min_start2 = 0
            Dim ts_start2 As New DateTimeFormatInfo
            ts_start2.TimeSeparator = ":"
            ' This uses the same packed decoding as scheduler 1; for example, 730 becomes 7 hours
            ' and 30 minutes.
            Dim t2 As Integer = Parameter_array_GC701_R1(21, 0)
            hr_start2 = t2 \ 100
            min_start2 = t2 Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(hr_start2).AddMinutes(min_start2)
            Dim dur2 As Integer = 0
            dur2 = Parameter_array_GC701_R1(22, 0)
            ' Duration decoding matches scheduler 1; for example, 45 gives 0 hours and 45 minutes.
            frmModule.udSchedDurationHrs2.Value = (dur2 \ 100)
            frmModule.udSchedDurationMins2.Value = (dur2 Mod 100)
            frmModule.chSchdLoadEn2.CheckState = Parameter_array_GC701_R1(23, 0)
            ' clyclic DG mode
            frmModule.cbCyclicDGMode.CheckState = Parameter_array_GC701_R1(24, 0)
            ' The cyclic off and on times are taken unscaled, unlike most of the up-down values
            ' further down.
            frmModule.udCyclicDGModeOff.Value = Parameter_array_GC701_R1(25, 0)
            frmModule.udCyclicDGModeOn.Value = Parameter_array_GC701_R1(26, 0)
            ' digital inputs
            ' inputA
            DigitalInputs.cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC701_R1(27, 0), 34)
            ' Each digital input uses five consecutive rows: source, polarity, action, activation
            ' and delay. Input A uses rows 27 to 31, and each later input steps on by five. The
            ' source row on the line above is turned into a display string by
            ' MyFunctions.GetStringFromInteger with the second argument 34, and the combo box is
            ' matched by that item rather than by position. The other four rows are plain
            ' positions or unscaled numbers.
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_GC701_R1(28, 0)
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_GC701_R1(29, 0)
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_GC701_R1(30, 0)
            DigitalInputs.udDIADelay.Value = Parameter_array_GC701_R1(31, 0)
            ' InputB
            DigitalInputs.cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC701_R1(32, 0), 34)
            ' Input B follows the same five-row pattern at rows 32 to 36.
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_GC701_R1(33, 0)
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_GC701_R1(34, 0)
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_GC701_R1(35, 0)
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC701_R1(36, 0)
            ' InputC
            DigitalInputs.cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC701_R1(37, 0), 34)
            ' Input C uses rows 37 to 41.
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_GC701_R1(38, 0)
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_GC701_R1(39, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_GC701_R1(40, 0)
            DigitalInputs.udDICDelay.Value = Parameter_array_GC701_R1(41, 0)
            ' inputD
            DigitalInputs.cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC701_R1(42, 0), 34)
            ' Input D uses rows 42 to 46.
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_GC701_R1(43, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_GC701_R1(44, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_GC701_R1(45, 0)
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC701_R1(46, 0)
            ' InputE
            DigitalInputs.cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC701_R1(47, 0), 34)
            ' Input E uses rows 47 to 51, which ends the contiguous block of digital inputs.
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_GC701_R1(48, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_GC701_R1(49, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_GC701_R1(50, 0)
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC701_R1(51, 0)
            ' Input sensor calibration
            ' select Resistive,voltage, current
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC701_R1(118, 0)
            ' The three source-type selectors come from scattered rows, 118, 52 and 83, not from
            ' one block. Each is a plain list position.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC701_R1(52, 0)
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC701_R1(83, 0)
            ' engine temp
            InputSensorCalib.cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC701_R1(53, 0), 34)
            ' The engine-temperature digital input follows the five-row pattern at rows 53 to 57,
            ' with its source decoded through GetStringFromInteger and 34.
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC701_R1(54, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC701_R1(55, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC701_R1(56, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC701_R1(57, 0)
            ' input s3
            InputSensorCalib.cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC701_R1(84, 0), 34)
            ' This input follows the same pattern at rows 84 to 88.
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC701_R1(85, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC701_R1(86, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC701_R1(87, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC701_R1(88, 0)
            ' input S4 sensor
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_GC701_R1(149, 0)
            ' The S4 sensor selection on the line above must be loaded before the calibration
            ' table further down, because the branch that fills the S4 table compares against the
            ' item this index selects. The S4 digital-input settings then follow the usual
            ' five-row pattern at rows 150 to 154.
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC701_R1(150, 0), 34)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC701_R1(151, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC701_R1(152, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC701_R1(153, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_GC701_R1(154, 0)
            'LOP resistive input
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC701_R1(119, 0), 34)
            ' The LOP resistive digital input uses rows 119 to 123, in the same order.
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC701_R1(120, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC701_R1(121, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC701_R1(122, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC701_R1(123, 0)
            ' performace conditions and calibration for ET,flsand LOP.
            ' engine temp
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_GC701_R1(58, 0)
            ' From here, most up-down values are scaled: column 0 of the row is divided by column
            ' 5 of the same row. For example, a stored 955 with a divisor of 10 shows 95.5. The
            ' division is floating point and the result is converted to Decimal for Value, so it
            ' must fit the control's range.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Parameter_array_GC701_R1(59, 0) / Parameter_array_GC701_R1(59, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_GC701_R1(60, 0)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Parameter_array_GC701_R1(61, 0) / Parameter_array_GC701_R1(61, 5)
            ' Fault actions are list positions, so they are not divided.
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC701_R1(62, 0)
            'FLS
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC701_R1(89, 0)
            ' Fuel shutdown, warning, capacity and theft thresholds are each scaled by their own
            ' row's divisor.
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_GC701_R1(90, 0) / Parameter_array_GC701_R1(90, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC701_R1(91, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_GC701_R1(92, 0) / Parameter_array_GC701_R1(92, 5)
            InputSensorCalib.udFuelCap.Value = Parameter_array_GC701_R1(93, 0) / Parameter_array_GC701_R1(93, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC701_R1(94, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_GC701_R1(95, 0) / Parameter_array_GC701_R1(95, 5)
            ' The action and reference rows are list positions and are not scaled.
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC701_R1(96, 0)
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC701_R1(97, 0)
            ' LOP
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC701_R1(124, 0)
            ' The LOP thresholds at rows 125 and 127 are scaled by their own column 5 divisors.
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_GC701_R1(125, 0) / Parameter_array_GC701_R1(125, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC701_R1(126, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_GC701_R1(127, 0) / Parameter_array_GC701_R1(127, 5)
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC701_R1(128, 0)
            'S4 sensor
            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_GC701_R1(155, 0)
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_GC701_R1(156, 0) / Parameter_array_GC701_R1(125, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_GC701_R1(157, 0)
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_GC701_R1(158, 0) / Parameter_array_GC701_R1(127, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC701_R1(159, 0)
            'Resistance vs Property sensor calibration points
            For i As Integer = 0 To 9
                ' Each curve has ten calibration points, stored as interleaved x and y pairs:
                ' point i sits at base + 2*i for x and base + 2*i + 1 for y. LOP uses base 129
                ' (rows 129 to 148), engine temperature uses 63 (rows 63 to 82) and FLS uses 98
                ' (rows 98 to 117). The x values are shown raw and only the y values are divided
                ' by column 5. For example, at i = 3 the LOP x is row 135 and its y is row 136.
                InputSensorCalib.tbLOPx(i).Text = Parameter_array_GC701_R1(129 + i * 2, 0).ToString
                ' ToString on a Double formats with the current culture, so the decimal separator
                ' in these text boxes follows the machine's regional settings.
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array_GC701_R1(130 + i * 2, 0) / Parameter_array_GC701_R1(130 + i * 2, 5)).ToString
                InputSensorCalib.tbETx(i).Text = Parameter_array_GC701_R1(63 + i * 2, 0).ToString
                InputSensorCalib.tbETy(i).Text = (Parameter_array_GC701_R1(64 + i * 2, 0) / Parameter_array_GC701_R1(64 + i * 2, 5)).ToString
                InputSensorCalib.tbFLSx(i).Text = Parameter_array_GC701_R1(98 + i * 2, 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array_GC701_R1(99 + i * 2, 0) / Parameter_array_GC701_R1(99 + i * 2, 5)).ToString
            Next
            ' input S4 sensor calibration
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                ' The S4 table at rows 160 to 179 is decoded according to the sensor type chosen
                ' from row 149, matched by the exact item text. For the 4-20 mA sensor, both
                ' coordinates are divided by their own rows' column 5 divisors.
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = (Parameter_array_GC701_R1(160 + i * 2, 0) / Parameter_array_GC701_R1(160 + i * 2, 5)).ToString
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_GC701_R1(161 + i * 2, 0) / Parameter_array_GC701_R1(161 + i * 2, 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                ' For the 0-5 V sensor, the x value uses a fixed divisor of 10 instead of column
                ' 5, so a stored 25 shows as 2.5. The y value is still scaled by its row's
                ' divisor.
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = CStr(Parameter_array_GC701_R1(160 + i * 2, 0) / 10)
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_GC701_R1(161 + i * 2, 0) / Parameter_array_GC701_R1(161 + i * 2, 5)).ToString
                Next
            Else
                ' Any other selection ignores rows 160 to 179 and writes the same fixed text into
                ' all ten rows: "4" for x and the string form of NumberOfAuxiliaryStings1X for y.
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = "4"
                    InputSensorCalib.tbS4y(i).Text = CStr(NumberOfAuxiliaryStings1X)
                Next
            End If
            ' ' tabpage4 Outputs
            frmOutputs.cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC701_R1(180, 0), 114)
            ' Outputs alternate source and polarity rows: output A uses rows 180 and 181, B uses
            ' 182 and 183, and so on up to F at 190 and 191. Sources are turned into item strings
            ' by GetStringFromInteger with the second argument 114, a different list from the 34
            ' used for inputs.
            frmOutputs.cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC701_R1(182, 0), 114)
            frmOutputs.cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC701_R1(184, 0), 114)
            frmOutputs.cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC701_R1(186, 0), 114)
            frmOutputs.cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC701_R1(188, 0), 114)
            frmOutputs.cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC701_R1(190, 0), 114)
            '' output polarity
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC701_R1(181, 0)
            ' Polarity rows are the odd partners of the source rows above, and they map straight
            ' to list positions.
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC701_R1(183, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC701_R1(185, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC701_R1(187, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC701_R1(189, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC701_R1(191, 0)
            '' timers
            'crank
            frmTimers.udCrankTime.Value = Parameter_array_GC701_R1(192, 0) / Parameter_array_GC701_R1(192, 5)
            ' Timer rows 192 to 209 are all divided by their own column 5 divisor. For example, a
            ' stored 150 with a divisor of 10 puts 15.0 in the control. The order of the lines
            ' does not matter, because each line touches only its own row and control.
            frmTimers.udCrankRest.Value = Parameter_array_GC701_R1(193, 0) / Parameter_array_GC701_R1(193, 5)
            'manual start delay
            frmTimers.udManStartDelay.Value = Parameter_array_GC701_R1(194, 0) / Parameter_array_GC701_R1(194, 5)
            ' auto start delay
            frmTimers.udAutoStartDelay.Value = Parameter_array_GC701_R1(195, 0) / Parameter_array_GC701_R1(195, 5)
            ' Auto mains failure 
            frmTimers.udMonOn.Value = Parameter_array_GC701_R1(196, 0) / Parameter_array_GC701_R1(196, 5)
            ' Auto transfer to mains
            frmTimers.udMainsTrans.Value = Parameter_array_GC701_R1(197, 0) / Parameter_array_GC701_R1(197, 5)
            ' Auto transfer to generator
            frmTimers.udGenTrans.Value = Parameter_array_GC701_R1(198, 0) / Parameter_array_GC701_R1(198, 5)
            ' Auto warm up
            frmTimers.udWarmUpDelay.Value = Parameter_array_GC701_R1(199, 0) / Parameter_array_GC701_R1(199, 5)
            ' Auto return delay
            frmTimers.udReturnDelay.Value = Parameter_array_GC701_R1(200, 0) / Parameter_array_GC701_R1(200, 5)
            ' Auto cool down
            frmTimers.udCoolTime.Value = Parameter_array_GC701_R1(201, 0) / Parameter_array_GC701_R1(201, 5)
            ' stop solenoid time-time_index = 203
            frmTimers.udStopSol.Value = Parameter_array_GC701_R1(203, 0) / Parameter_array_GC701_R1(203, 5)
            ' Fail to stop
            frmTimers.udFailStop.Value = Parameter_array_GC701_R1(202, 0) / Parameter_array_GC701_R1(202, 5)
            ' The transition time comes from row 204, right after the stop-solenoid and
            ' fail-to-stop rows 203 and 202.
            frmTimers.udTransTime.Value = Parameter_array_GC701_R1(204, 0) / Parameter_array_GC701_R1(204, 5)
            'powersave deely
            frmTimers.udPowerSave.Value = Parameter_array_GC701_R1(205, 0) / Parameter_array_GC701_R1(205, 5)
            'event page
            frmTimers.udPageDisplay.Value = Parameter_array_GC701_R1(206, 0) / Parameter_array_GC701_R1(206, 5)
            'deep sleep 
            frmTimers.udDeepSleep.Value = Parameter_array_GC701_R1(207, 0) / Parameter_array_GC701_R1(207, 5)
            'audiable alm
            frmTimers.udAudAlarm.Value = Parameter_array_GC701_R1(208, 0) / Parameter_array_GC701_R1(208, 5)
            ' Test mode
            frmTimers.udTestMode.Value = Parameter_array_GC701_R1(209, 0) / Parameter_array_GC701_R1(209, 5)
            'Main generator
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC701_R1(210, 0))
            ' Row 210 drives both radio buttons. Convert.ToBoolean turns any non-zero value into
            ' True, so the Yes button gets the value and the No button gets its opposite, which
            ' leaves exactly one of the pair checked.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_GC701_R1(210, 0))
            ' The pole count and AC system are list positions, not counts, so the stored value
            ' must match the item order.
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC701_R1(211, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC701_R1(212, 0)
            ' Rated load voltage and frequency are divided by their column 5 divisors, for example
            ' 2300 over 10 gives 230.
            frmGenerator.udLoadVolt.Value = Parameter_array_GC701_R1(213, 0) / Parameter_array_GC701_R1(213, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_GC701_R1(214, 0) / Parameter_array_GC701_R1(214, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_GC701_R1(215, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC701_R1(216, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_GC701_R1(217, 0)
            ' generator protection
            ' gen uv
            frmGenerator.chUVShut.CheckState = Parameter_array_GC701_R1(218, 0)
            ' Voltage protection is stored as undervoltage shutdown in rows 218 and 219,
            ' undervoltage warning in 220 and 221, overvoltage shutdown in 222 and 223 and
            ' overvoltage warning in 224 and 225. The lines here are grouped by shutdown and
            ' warning, so the row numbers jump.
            frmGenerator.udUVShutTh.Value = Parameter_array_GC701_R1(219, 0) / Parameter_array_GC701_R1(219, 5)
            frmGenerator.chOVShut.CheckState = Parameter_array_GC701_R1(222, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_GC701_R1(223, 0) / Parameter_array_GC701_R1(223, 5)
            ' warning
            frmGenerator.chUVWar.CheckState = Parameter_array_GC701_R1(220, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_GC701_R1(221, 0) / Parameter_array_GC701_R1(221, 5)
            frmGenerator.chOVWar.CheckState = Parameter_array_GC701_R1(224, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_GC701_R1(225, 0) / Parameter_array_GC701_R1(225, 5)
            'gen uf
            frmGenerator.chUFShut.CheckState = Parameter_array_GC701_R1(226, 0)
            ' Frequency protection uses the same layout in rows 226 to 233: UF shutdown, UF
            ' warning, OF shutdown and OF warning, each as an enable row followed by a threshold
            ' row.
            frmGenerator.udUFShutTh.Value = Parameter_array_GC701_R1(227, 0) / Parameter_array_GC701_R1(227, 5)
            frmGenerator.chOFShut.CheckState = Parameter_array_GC701_R1(230, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_GC701_R1(231, 0) / Parameter_array_GC701_R1(231, 5)
            'warni
            frmGenerator.chUFWar.CheckState = Parameter_array_GC701_R1(228, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_GC701_R1(229, 0) / Parameter_array_GC701_R1(229, 5)
            frmGenerator.chOFWar.CheckState = Parameter_array_GC701_R1(232, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_GC701_R1(233, 0) / Parameter_array_GC701_R1(233, 5)
            'OC
            frmGenerator.udCTPri.Value = Parameter_array_GC701_R1(234, 0) / Parameter_array_GC701_R1(234, 5)
            ' Overcurrent settings sit in rows 234 to 239. The CT primary, threshold, delay and
            ' calibration factor are scaled, while the action and CT location are list positions.
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_GC701_R1(235, 0)
            frmGenerator.udOCTh.Value = Parameter_array_GC701_R1(236, 0) / Parameter_array_GC701_R1(236, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_GC701_R1(237, 0) / Parameter_array_GC701_R1(237, 5)
            frmGenerator.udCTCalibFac.Value = Parameter_array_GC701_R1(238, 0) / Parameter_array_GC701_R1(238, 5)
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_GC701_R1(239, 0)
            ' gen overload
            frmGenerator.udGenRate.Value = Parameter_array_GC701_R1(240, 0) / Parameter_array_GC701_R1(240, 5)
            ' The overload action is a position, while the rating, threshold and delay on the
            ' neighbouring lines are scaled values.
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_GC701_R1(241, 0)
            frmGenerator.udLoadMonTh.Value = Parameter_array_GC701_R1(242, 0) / Parameter_array_GC701_R1(242, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_GC701_R1(243, 0) / Parameter_array_GC701_R1(243, 5)
            ' load unbalance
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC701_R1(244, 0)
            ' Load unbalance uses rows 244 to 246: action, threshold and delay, in that order.
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_GC701_R1(245, 0) / Parameter_array_GC701_R1(245, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_GC701_R1(246, 0) / Parameter_array_GC701_R1(246, 5)
            ' ext overload trip
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_GC701_R1(247, 0)
            ' The external overload trip threshold is the only scaled value in its pair of rows,
            ' 247 and 248.
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_GC701_R1(248, 0) / Parameter_array_GC701_R1(248, 5)
            '' mains
            frmMains.chMainsMonEn.CheckState = Parameter_array_GC701_R1(249, 0)
            ' The mains system and phase-rotation action are list positions, while the monitoring
            ' and detection rows are check states from 0 to 2.
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_GC701_R1(250, 0)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_GC701_R1(251, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC701_R1(252, 0)
            frmMains.chMainsPartialHealthyDetect.CheckState = Parameter_array_GC701_R1(253, 0)
            ' UV
            frmMains.chUVEnable.CheckState = Parameter_array_GC701_R1(254, 0)
            ' Each mains limit (UV, OV, UF and OF) uses three consecutive rows: an enable row, a
            ' trip level and a return level. Together they run from row 254 to row 265.
            frmMains.udUVTrip.Value = Parameter_array_GC701_R1(255, 0) / Parameter_array_GC701_R1(255, 5)
            frmMains.udUVReturn.Value = Parameter_array_GC701_R1(256, 0) / Parameter_array_GC701_R1(256, 5)
            ' OV
            frmMains.chOVEnable.CheckState = Parameter_array_GC701_R1(257, 0)
            frmMains.udOVTrip.Value = Parameter_array_GC701_R1(258, 0) / Parameter_array_GC701_R1(258, 5)
            frmMains.udOVReturn.Value = Parameter_array_GC701_R1(259, 0) / Parameter_array_GC701_R1(259, 5)
            ' U F
            frmMains.chUFEnable.CheckState = Parameter_array_GC701_R1(260, 0)
            frmMains.udUFTrip.Value = Parameter_array_GC701_R1(261, 0) / Parameter_array_GC701_R1(261, 5)
            frmMains.udUFReturn.Value = Parameter_array_GC701_R1(262, 0) / Parameter_array_GC701_R1(262, 5)
            ' OF
            frmMains.chOFEnable.CheckState = Parameter_array_GC701_R1(263, 0)
            frmMains.udOFTrip.Value = Parameter_array_GC701_R1(264, 0) / Parameter_array_GC701_R1(264, 5)
            frmMains.udOFReturn.Value = Parameter_array_GC701_R1(265, 0) / Parameter_array_GC701_R1(265, 5)
            '' Engine
            frmEngine.udStartAttempts.Value = Parameter_array_GC701_R1(266, 0) / Parameter_array_GC701_R1(266, 5)
            ' disable oil/eng temp
            frmEngine.chDisOil.CheckState = Parameter_array_GC701_R1(267, 0)
            ' The disable threshold uses row 268's own divisor. Like the enable on the line above,
            ' it belongs to the block that begins with start attempts at row 266.
            frmEngine.udDisOilTh.Value = Parameter_array_GC701_R1(268, 0) / Parameter_array_GC701_R1(268, 5)
            ' presence monitoring in startup
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_GC701_R1(269, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_GC701_R1(270, 0)
            ' disable low oil/temp switch
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_GC701_R1(271, 0)
            ' The transition time, disable frequency and disable speed come from rows 272 to 274,
            ' each divided by its own column 5.
            frmEngine.udPresTranTime.Value = Parameter_array_GC701_R1(272, 0) / Parameter_array_GC701_R1(272, 5)
            frmEngine.udDisFreq.Value = Parameter_array_GC701_R1(273, 0) / Parameter_array_GC701_R1(273, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_GC701_R1(274, 0) / Parameter_array_GC701_R1(274, 5)
            ' chrg alt volt
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_GC701_R1(275, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_GC701_R1(276, 0) / Parameter_array_GC701_R1(276, 5)
            ' The speed source selection is a list position, while the teeth count and the
            ' frequency on the next lines are scaled values.
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC701_R1(277, 0)
            frmEngine.udTeeth.Value = Parameter_array_GC701_R1(278, 0) / Parameter_array_GC701_R1(278, 5)
            frmEngine.udWpointFreq.Value = Parameter_array_GC701_R1(279, 0) / Parameter_array_GC701_R1(279, 5)
            'under speed protection
            frmEngine.chUSShut.CheckState = Parameter_array_GC701_R1(280, 0)
            ' Underspeed uses three rows from 280, and overspeed uses 283 to 285 with no enable
            ' row of its own.
            frmEngine.udUSShutTh.Value = Parameter_array_GC701_R1(281, 0) / Parameter_array_GC701_R1(281, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_GC701_R1(282, 0) / Parameter_array_GC701_R1(282, 5)
            'over speed protn
            frmEngine.udOSShutTh.Value = Parameter_array_GC701_R1(283, 0) / Parameter_array_GC701_R1(283, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_GC701_R1(284, 0) / Parameter_array_GC701_R1(284, 5)
            'over speed limit
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_GC701_R1(285, 0) / Parameter_array_GC701_R1(285, 5)
            'Low Battery
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC701_R1(286, 0)
            ' The battery and charge-alternator checks each use three rows: action position,
            ' scaled threshold and scaled delay. Low battery is at 286 to 288, high battery at 289
            ' to 291 and charge alternator failure at 292 to 294.
            frmEngine.udLowBatTh.Value = Parameter_array_GC701_R1(287, 0) / Parameter_array_GC701_R1(287, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_GC701_R1(288, 0) / Parameter_array_GC701_R1(288, 5)
            'HIghBattery
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC701_R1(289, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_GC701_R1(290, 0) / Parameter_array_GC701_R1(290, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_GC701_R1(291, 0) / Parameter_array_GC701_R1(291, 5)
            'CHGALT FAIL
            frmEngine.cbCAAction.SelectedIndex = Parameter_array_GC701_R1(292, 0)
            frmEngine.udCAFailTh.Value = Parameter_array_GC701_R1(293, 0) / Parameter_array_GC701_R1(293, 5)
            frmEngine.udCADelay.Value = Parameter_array_GC701_R1(294, 0) / Parameter_array_GC701_R1(294, 5)
            'Preheat
            frmEngine.udPHTime.Value = Parameter_array_GC701_R1(295, 0)
            ' The preheat time on the line above and the preheat temperature below are taken
            ' unscaled, without column 5.
            frmEngine.chPHTempEn.CheckState = Parameter_array_GC701_R1(296, 0)
            frmEngine.udPHTemp.Value = Parameter_array_GC701_R1(297, 0)
            ' maintenance alarm
            'If at some later stage anybody needs the date in this format at  places this part of code may be used
            Dim ts_date As New DateTimeFormatInfo
            ' A new DateTimeFormatInfo does not follow the machine's regional settings, so setting
            ' a day-first pattern here makes the parse further down read the first part as the day
            ' on every machine.
            ts_date.ShortDatePattern = "dd/MM/yyyy"
            ts_date.DateSeparator = "/"
            Dim MntnceDueDate As String
            ' Joins rows 300, 301 and 302 with slashes into day, month and year text. The integers
            ' are written without leading zeros, so a day of 5 and a month of 7 give "5/7/" before
            ' the year. The lenient parse still accepts single-digit parts.
            MntnceDueDate = Parameter_array_GC701_R1(300, 0) & "/" & Parameter_array_GC701_R1(301, 0) & "/" & Parameter_array_GC701_R1(302, 0)
            '_______________________________________________________________________________
            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_GC701_R1(298, 0)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_GC701_R1(299, 0) / Parameter_array_GC701_R1(299, 5)
            ' Convert.ToDateTime parses the joined text with the day-first format set above. If a
            ' part is out of range, such as a month of 13 or a day of 0, the parse throws and the
            ' whole method returns False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(MntnceDueDate, ts_date)
            ' Actuator1
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_GC701_R1(303, 0)
            ' Governor rows 303 to 330 are read mostly in order. The set-speed selection comes
            ' from row 312, however, ahead of rows 306 to 311.
            frmGovernor.udActSpeed1.Value = Parameter_array_GC701_R1(304, 0) / Parameter_array_GC701_R1(304, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_GC701_R1(305, 0)
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_GC701_R1(312, 0)
            ' Crank boost (row 306) and droop (row 313) are shown unscaled, while the neighbouring
            ' speed, timing and PID values are divided by column 5.
            frmGovernor.udCrankBoost1.Value = Parameter_array_GC701_R1(306, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_GC701_R1(307, 0) / Parameter_array_GC701_R1(307, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_GC701_R1(308, 0) / Parameter_array_GC701_R1(308, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_GC701_R1(309, 0) / Parameter_array_GC701_R1(309, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_GC701_R1(310, 0) / Parameter_array_GC701_R1(310, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_GC701_R1(311, 0) / Parameter_array_GC701_R1(311, 5)
            ' The generator-side settings use rows 314 to 321: set speed, then Kp, Ki, Kd, dither,
            ' trigger, load factor and unload factor.
            frmGovernor.udGenSetSpeed.Value = Parameter_array_GC701_R1(314, 0) / Parameter_array_GC701_R1(314, 5)
            frmGovernor.udDroop1.Value = Parameter_array_GC701_R1(313, 0)
            frmGovernor.udGenPIDKp.Value = Parameter_array_GC701_R1(315, 0) / Parameter_array_GC701_R1(315, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_GC701_R1(316, 0) / Parameter_array_GC701_R1(316, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_GC701_R1(317, 0) / Parameter_array_GC701_R1(317, 5)
            frmGovernor.udGenDither.Value = Parameter_array_GC701_R1(318, 0) / Parameter_array_GC701_R1(318, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_GC701_R1(319, 0) / Parameter_array_GC701_R1(319, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_GC701_R1(320, 0) / Parameter_array_GC701_R1(320, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_GC701_R1(321, 0) / Parameter_array_GC701_R1(321, 5)
            ' The engine-side settings mirror the generator side at rows 322 to 329, one row per
            ' control in the same order.
            frmGovernor.udEngSetSpeed.Value = Parameter_array_GC701_R1(322, 0) / Parameter_array_GC701_R1(322, 5)
            frmGovernor.udEngPIDKp.Value = Parameter_array_GC701_R1(323, 0) / Parameter_array_GC701_R1(323, 5)
            frmGovernor.udEngPIDKi.Value = Parameter_array_GC701_R1(324, 0) / Parameter_array_GC701_R1(324, 5)
            frmGovernor.udEngPIDKd.Value = Parameter_array_GC701_R1(325, 0) / Parameter_array_GC701_R1(325, 5)
            frmGovernor.udEngDither.Value = Parameter_array_GC701_R1(326, 0) / Parameter_array_GC701_R1(326, 5)
            frmGovernor.udEngGSTrigger.Value = Parameter_array_GC701_R1(327, 0) / Parameter_array_GC701_R1(327, 5)
            frmGovernor.udEngLoadFact.Value = Parameter_array_GC701_R1(328, 0) / Parameter_array_GC701_R1(328, 5)
            frmGovernor.udEngUnloadFact.Value = Parameter_array_GC701_R1(329, 0) / Parameter_array_GC701_R1(329, 5)
            'common code
            frmGovernor.udRunSteps.Value = Parameter_array_GC701_R1(330, 0) / Parameter_array_GC701_R1(330, 5)
            'inputs names
            DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings(0).ToString.TrimEnd()
            ' Names come from the first ten entries of myDefinitions.Aux_Inputs_Strings rather
            ' than from the parameter table. TrimEnd strips trailing white space, so padded names
            ' show without it. Entries 0 to 4 are inputs A to E, entries 5 to 8 are the inputs on
            ' the sensor form, and entry 9 is the profile id.
            DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings(4).ToString.TrimEnd()
            ' DIF
            InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings(5).ToString.TrimEnd()
            ' engine temp
            InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings(6).ToString.TrimEnd()
            ' DIH
            InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings(7).ToString.TrimEnd()
            ' s4
            InputSensorCalib.tbS4DigitalInputName.Text = myDefinitions.Aux_Inputs_Strings(8).ToString.TrimEnd()
            ' Profile Id
            frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings(9).ToString.TrimEnd()
            ' True is reached only after every control above has been assigned.
            Return True
        Catch ex As Exception
            ' The exception is dropped without being reported, so the caller learns only that
            ' loading stopped somewhere and not which setting failed.
            Return False

        End Try
    End Function
End Module
