' Loads a parameter set that is already held in Parameter_array_GC1031_R3 and Aux_Inputs_Strings
' into the controls of the module, input, sensor, output, timer, generator, mains, engine,
' maintenance and governor forms. Each array row is one parameter. Column 0 holds its stored value
' and, for scaled quantities, column 5 holds the divisor that turns that value into the unit shown
' on screen. Combo boxes take the value either as a list index or, through GetStringFromInteger,
' as the text of the item to select, while check boxes take it as a CheckState. One Try wraps
' every step, so the first assignment that fails stops the load and the function reports False.
Imports SmartConfig.Parameters
Imports SmartConfig.SupportedControllerList
Partial Module M_GC1031__R3

    ''' <summary>
    ''' Returns True only when every assignment below completes. Any exception ends the load at that
    ''' point and returns False, so controls set before the failing line keep their new values and
    ''' later ones keep their old values. A caller must treat False as a partially updated set of
    ''' forms.
    ''' </summary>
    Function InitialiseControlsFromFile_GC1031_R3() As Boolean

        ' Typical ways to reach the Catch are a SelectedIndex outside the combo's item range, a
        ' NumericUpDown value outside its Minimum and Maximum, a CheckState value other than 0, 1
        ' or 2, a zero divisor in column 5, or a due date that cannot be parsed.
        Try

            ' Values used as SelectedIndex depend on the order of items in each combo box: a
            ' stored 2 selects the third item, so reordering a combo's items changes what every
            ' stored value means.
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC1031_R3(0, 0)
            ' The number converts implicitly to CheckState, where 0 is unchecked, 1 is checked and
            ' 2 is indeterminate. Any other stored value raises an exception and aborts the load.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC1031_R3(1, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC1031_R3(2, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_GC1031_R3(3, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC1031_R3(4, 0)
            frmModule.cbLanguage.SelectedIndex = Parameter_array_GC1031_R3(5, 0)
            frmModule.chbDaylight.CheckState = Parameter_array_GC1031_R3(6, 0)
            ' Contrast is taken directly from column 0 with no divisor, unlike the scaled values
            ' further down.
            frmModule.udContrast.Value = Parameter_array_GC1031_R3(7, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC1031_R3(8, 0)
            frmModule.cbCommMode.SelectedIndex = Parameter_array_GC1031_R3(9, 0)
            ' Unlike its neighbours, this row is chosen by NumberOfAuxiliaryStings1X rather than a
            ' literal index, and the value reaches the control through its Text instead of its
            ' Value.
            frmModule.udMBSlave.Text = Parameter_array_GC1031_R3(NumberOfAuxiliaryStings1X, 0).ToString
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_GC1031_R3(11, 0)
            frmModule.cbParityBit.SelectedIndex = Parameter_array_GC1031_R3(12, 0)
            frmModule.cbexOption.SelectedIndex = Parameter_array_GC1031_R3(13, 0)
            frmModule.cbCycl.SelectedIndex = Parameter_array_GC1031_R3(14, 0)
            ' The occurrence combo is matched by item text: GetStringFromInteger turns the stored
            ' value into a string, with 200 as its second argument, and SelectedItem picks the
            ' entry with that text. This must run before the branch below, which reads the
            ' resulting SelectedIndex.
            frmModule.cbEvOcc.SelectedItem = MyFunctions.GetStringFromInteger(Parameter_array_GC1031_R3(15, 0),
                                                                              200)
            ' Row 16 is read according to the occurrence just selected. With the first occurrence
            ' entry it is an index into cbEvDay; otherwise it is a numeric day for ndEvDay. Only
            ' one of the two day controls is updated, so the other keeps whatever it held before.
            If frmModule.cbEvOcc.SelectedIndex = 0 Then
                frmModule.cbEvDay.SelectedIndex = Parameter_array_GC1031_R3(16, 0)
            Else
                frmModule.ndEvDay.Value = Parameter_array_GC1031_R3(16, 0)
            End If

            Dim hour As Integer = 0
            Dim min As Integer = 0

            Dim Timef As New Globalization.DateTimeFormatInfo
            Timef.TimeSeparator = ":"

            ' Start times are stored packed as hours times 100 plus minutes in a single value.
            Dim packedTime As Integer

            packedTime = Parameter_array_GC1031_R3(17, 0)
            ' Integer division and Mod split the packed value: 1730 gives hour 17 and min 30, so
            ' the picker shows today at 17:30. A minute part of 60 or more is not rejected;
            ' AddMinutes carries it into the next hour, so 1075 shows as 11:15.
            hour = packedTime \ 100
            min = packedTime Mod 100
            frmModule.dpStart.Value = Today.AddHours(hour).AddMinutes(min)
            frmModule.chbECOcise.CheckState = Parameter_array_GC1031_R3(18, 0)
            frmModule.cb45minBO.SelectedIndex = Parameter_array_GC1031_R3(19, 0)
            ' The second and third schedules repeat the layout of the first: a month selection, a
            ' day number, then a packed start time, at rows 20 to 22 and 23 to 25.
            frmModule.cbEvMon1.SelectedIndex = Parameter_array_GC1031_R3(20, 0)
            frmModule.ndEvDay1.Value = Parameter_array_GC1031_R3(21, 0)

            Timef.TimeSeparator = ":"
            packedTime = Parameter_array_GC1031_R3(22, 0)
            hour = packedTime \ 100
            min = packedTime Mod 100
            ' Unpacked the same way as the first start time: a stored 905 gives hour 9 and min 5.
            frmModule.dpEvStart1.Value = Today.AddHours(hour).AddMinutes(min)


            frmModule.cbEvMon2.SelectedIndex = Parameter_array_GC1031_R3(23, 0)
            frmModule.ndEvDay2.Value = Parameter_array_GC1031_R3(24, 0)

            Timef.TimeSeparator = ":"
            packedTime = Parameter_array_GC1031_R3(25, 0)
            hour = packedTime \ 100
            min = packedTime Mod 100
            frmModule.dpEvStart2.Value = Today.AddHours(hour).AddMinutes(min)

            ' Digital inputs
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R3(26, 0),
                                                                          21)
            ' Each of the five digital inputs A to E uses five consecutive rows: source, polarity,
            ' action, activation and delay. Input A uses rows 26 to 30 and input E uses rows 46 to
            ' 50. Sources are matched by text through GetStringFromInteger with 21; the other
            ' three combos are set by index, and the delay goes in unscaled.
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_GC1031_R3(27, 0)
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_GC1031_R3(28, 0)
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_GC1031_R3(29, 0)
            DigitalInputs.udDIADelay.Value = Parameter_array_GC1031_R3(30, 0)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R3(31, 0),
                                                                          21)
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_GC1031_R3(32, 0)
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_GC1031_R3(33, 0)
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_GC1031_R3(34, 0)
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC1031_R3(35, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R3(36, 0),
                                                                          21)
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_GC1031_R3(37, 0)
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_GC1031_R3(38, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_GC1031_R3(39, 0)
            DigitalInputs.udDICDelay.Value = Parameter_array_GC1031_R3(40, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R3(41, 0),
                                                                          21)
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_GC1031_R3(42, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_GC1031_R3(43, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_GC1031_R3(44, 0)
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC1031_R3(45, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R3(46, 0),
                                                                          21)
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_GC1031_R3(47, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_GC1031_R3(48, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_GC1031_R3(49, 0)
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC1031_R3(50, 0)

            ' The three analog source selectors come from rows 113, 51 and 78. The statements
            ' follow the layout of the form, not the order of the rows.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC1031_R3(113, 0)
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC1031_R3(51, 0)
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC1031_R3(78, 0)

            ' The engine temperature, H, S4 and resistive LOP channels reuse the five-field
            ' digital input layout, at rows 52 to 56, 79 to 83, 145 to 149 and 114 to 118.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(
                Parameter_array_GC1031_R3(52, 0), 21)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC1031_R3(53, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC1031_R3(54, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC1031_R3(55, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC1031_R3(56, 0)

            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(
                Parameter_array_GC1031_R3(79, 0), 21)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC1031_R3(80, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC1031_R3(81, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC1031_R3(82, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC1031_R3(83, 0)

            ' The S4 sensor type is loaded here, ahead of the curve section, because the S4 table
            ' further down decides how to format its points from the text of this selection.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_GC1031_R3(144, 0)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(
                Parameter_array_GC1031_R3(145, 0), 21)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC1031_R3(146, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC1031_R3(147, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC1031_R3(148, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_GC1031_R3(149, 0)


            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(
                Parameter_array_GC1031_R3(114, 0), 21)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC1031_R3(115, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC1031_R3(116, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC1031_R3(
                117, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC1031_R3(118, 0)


            ' analog sensor protections


            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC1031_R3(57, 0)

            ' Scaled values divide the stored value by the divisor in column 5 of the same row: a
            ' raw 250 with divisor 10 is shown as 25. A zero divisor raises an exception on
            ' assignment, and the load returns False.
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC1031_R3(84, 0)
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_GC1031_R3(85, 0) /
                                                      Parameter_array_GC1031_R3(85, 5)

            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC1031_R3(86, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_GC1031_R3(87, 0) /
                                                     Parameter_array_GC1031_R3(87, 5)

            ' Fuel capacity uses the same value-over-divisor conversion as the thresholds around
            ' it.
            InputSensorCalib.udFuelCap.Value = Parameter_array_GC1031_R3(88, 0) / Parameter_array_GC1031_R3(88, 5)

            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC1031_R3(89, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_GC1031_R3(90, 0) /
                                                   Parameter_array_GC1031_R3(90, 5)
            ' The fuel action and reference selections are plain indexes at rows 91 and 92, right
            ' after the fuel theft pair at 89 and 90.
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC1031_R3(91, 0)

            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC1031_R3(92, 0)

            ' The resistive LOP protections follow the same shape as the fuel level ones: an
            ' enable flag and a scaled threshold for shutdown and for warning, then a circuit
            ' fault action at row 123.
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC1031_R3(119, 0)
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_GC1031_R3(120, 0) /
                                                            Parameter_array_GC1031_R3(120, 5)

            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC1031_R3(121, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_GC1031_R3(122, 0) /
                                                           Parameter_array_GC1031_R3(122, 5)

            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = _
                                                                        Parameter_array_GC1031_R3(123,
                                                                                                  0)

            ' The S4 protections occupy rows 150 to 154: shutdown enable, shutdown threshold,
            ' warning enable, warning threshold and circuit fault action.
            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_GC1031_R3(150, 0)
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_GC1031_R3(151, 0) /
                                                           Parameter_array_GC1031_R3(120, 5)

            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_GC1031_R3(152, 0)
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_GC1031_R3(153, 0) /
                                                          Parameter_array_GC1031_R3(122, 5)

            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = _
                                                                    Parameter_array_GC1031_R3(154,
                                                                                              0)

            ' One loop fills three ten-point calibration curves, each stored as interleaved x,y
            ' pairs: point i reads x from base + 2*i and y from base + 2*i + 1. For i = 9 the LOP
            ' table reads rows 142 and 143, the engine temperature table rows 76 and 77, and the
            ' fuel level table rows 111 and 112.
            For i As Integer = 0 To 9

                ' LOP x values are shown as stored, while LOP y values are divided by their own
                ' column 5 divisor before being turned into text.
                InputSensorCalib.tbLOPx(i).Text = Parameter_array_GC1031_R3(124 + 2 * i, 0).ToString
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array_GC1031_R3(125 + 2 * i, 0) / _
                                                                Parameter_array_GC1031_R3(125 + 2 * i, 5)).
                    ToString
                InputSensorCalib.tbETx(i).Text = Parameter_array_GC1031_R3(58 + 2 * i, 0).ToString
                ' Engine temperature y values are shown with 273 subtracted and no divisor, so a
                ' stored 353 appears as 80. The x values are shown as stored.
                InputSensorCalib.tbETy(i).Text = (Parameter_array_GC1031_R3(59 + 2 * i, 0) - 273).ToString
                InputSensorCalib.tbFLSx(i).Text = Parameter_array_GC1031_R3(93 + 2 * i, 0).ToString
                ' Fuel level y values follow the LOP pattern: raw x, and y divided by its own
                ' divisor.
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array_GC1031_R3(94 + 2 * i, 0) / _
                                                                Parameter_array_GC1031_R3(94 + 2 * i, 5)).
                    ToString

            Next i

            ' The S4 table shares rows 155 to 174 across sensor types, so the branch picks how to
            ' read the points from the text of the selected type. The comparison uses exact item
            ' strings, so renaming a combo item sends that type to the final branch.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then

                For i As Integer = 0 To 9

                    ' For the current-loop sensor, both coordinates are divided by their own
                    ' column 5 divisors.
                    InputSensorCalib.tbS4x(i).Text = (Parameter_array_GC1031_R3(155 + 2 * i, 0) / _
                                                                Parameter_array_GC1031_R3(155 + 2 * i, 5)).ToString()

                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_GC1031_R3(156 + 2 * i, 0) / _
                                                                Parameter_array_GC1031_R3(156 + 2 * i, 5)).ToString()
                Next i

            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For i As Integer = 0 To 9

                    ' For the voltage sensor, x is always divided by 10 rather than by column 5,
                    ' so a stored 25 appears as 2.5. The y value still uses its own divisor.
                    InputSensorCalib.tbS4x(i).Text = CStr(Parameter_array_GC1031_R3(155 + 2 * i, 0) / 10)
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_GC1031_R3(156 + 2 * i, 0) / _
                                                                Parameter_array_GC1031_R3(156 + 2 * i, 5)).ToString()
                Next i
            Else

                ' Any other selection skips the stored S4 points and writes the same fixed text
                ' into all ten rows of the table.
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = "4"
                    InputSensorCalib.tbS4y(i).Text = CStr(NumberOfAuxiliaryStings1X)
                Next i

            End If

            'outputs

            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R3(175, 0), 105)
            ' Output sources are matched by item text: GetStringFromInteger converts the stored
            ' value with 105 as its second argument.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R3(177, 0), 105)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R3(179, 0), 105)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R3(181, 0), 105)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R3(183, 0), 105)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R3(185, 0), 105)

            ' Polarities interleave with the sources above, each polarity row being its source row
            ' plus one. Output A therefore uses rows 175 and 176 and output F rows 185 and 186.
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC1031_R3(176, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC1031_R3(178, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC1031_R3(180, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC1031_R3(182, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC1031_R3(184, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC1031_R3(186, 0)

            ' timers

            frmTimers.udCrankTime.Value = Parameter_array_GC1031_R3(187, 0) /
                                          Parameter_array_GC1031_R3(187, 5)
            ' Timer rows 187 to 204 are all scaled by their own divisor. The assignments are not
            ' in row order (udStopSol reads row 198 before udFailStop reads 197), so match
            ' controls to rows by index, not by position in this list.
            frmTimers.udCrankRest.Value = Parameter_array_GC1031_R3(188, 0) /
                                          Parameter_array_GC1031_R3(188, 5)
            frmTimers.udManStartDelay.Value = Parameter_array_GC1031_R3(189, 0) /
                                              Parameter_array_GC1031_R3(189, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_GC1031_R3(190, 0) /
                                               Parameter_array_GC1031_R3(190, 5)
            frmTimers.udMonOn.Value = Parameter_array_GC1031_R3(191, 0) / Parameter_array_GC1031_R3(191, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_GC1031_R3(192, 0) /
                                           Parameter_array_GC1031_R3(192, 5)
            frmTimers.udGenTrans.Value = Parameter_array_GC1031_R3(193, 0) /
                                         Parameter_array_GC1031_R3(193, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_GC1031_R3(194, 0) /
                                            Parameter_array_GC1031_R3(194, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_GC1031_R3(195, 0) /
                                            Parameter_array_GC1031_R3(195, 5)
            frmTimers.udCoolTime.Value = Parameter_array_GC1031_R3(196, 0) /
                                         Parameter_array_GC1031_R3(196, 5)
            frmTimers.udStopSol.Value = Parameter_array_GC1031_R3(198, 0) /
                                        Parameter_array_GC1031_R3(198, 5)
            frmTimers.udFailStop.Value = Parameter_array_GC1031_R3(197, 0) / Parameter_array_GC1031_R3(197, 5)
            frmTimers.udTransTime.Value = Parameter_array_GC1031_R3(199, 0) /
                                          Parameter_array_GC1031_R3(199, 5)
            frmTimers.udPowerSave.Value = Parameter_array_GC1031_R3(200, 0) /
                                          Parameter_array_GC1031_R3(200, 5)

            ' Display, sleep, audible alarm and test timers end the timer block at row 204. Row
            ' 205 starts the generator section.
            frmTimers.udPageDisplay.Value = Parameter_array_GC1031_R3(201, 0) /
                                            Parameter_array_GC1031_R3(201, 5)
            frmTimers.udDeepSleep.Value = Parameter_array_GC1031_R3(202, 0) /
                                          Parameter_array_GC1031_R3(202, 5)
            frmTimers.udAudAlarm.Value = Parameter_array_GC1031_R3(203, 0) /
                                         Parameter_array_GC1031_R3(203, 5)
            frmTimers.udTestMode.Value = Parameter_array_GC1031_R3(204, 0) /
                                         Parameter_array_GC1031_R3(204, 5)

            ' genset
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC1031_R3(205, 0))
            ' Row 205 drives a pair of radio buttons: any nonzero value checks Yes and zero checks
            ' No. Both buttons are set explicitly, so the pair follows the stored flag whatever
            ' state it was in before.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_GC1031_R3(205, 0))
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC1031_R3(206, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC1031_R3(207, 0)
            frmGenerator.udLoadVolt.Value = Parameter_array_GC1031_R3(208, 0) /
                                            Parameter_array_GC1031_R3(208, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_GC1031_R3(209, 0) /
                                            Parameter_array_GC1031_R3(209, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_GC1031_R3(210, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC1031_R3(211, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_GC1031_R3(212, 0)
            frmGenerator.udNominalVoltage.Value = Parameter_array_GC1031_R3(213, 0) / _
                                                    Parameter_array_GC1031_R3(213, 5)
            frmGenerator.udNominalFreq.Value = Parameter_array_GC1031_R3(214, 0) / Parameter_array_GC1031_R3(214, 5)
            frmGenerator.chUVShut.CheckState = Parameter_array_GC1031_R3(215, 0)
            frmGenerator.udUVShutTh.Value = Parameter_array_GC1031_R3(216, 0) /
                                            Parameter_array_GC1031_R3(216, 5)
            ' Voltage and frequency protections are stored as shutdown then warning, under before
            ' over: UV shutdown 215 to 216, UV warning 217 to 218, OV shutdown 219 to 220, OV
            ' warning 221 to 222. Frequency has the same shape at 223 to 230. The form assigns
            ' them in a different order from the rows.
            frmGenerator.chOVShut.CheckState = Parameter_array_GC1031_R3(219, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_GC1031_R3(220, 0) /
                                            Parameter_array_GC1031_R3(220, 5)
            frmGenerator.chUVWar.CheckState = Parameter_array_GC1031_R3(217, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_GC1031_R3(218, 0) /
                                           Parameter_array_GC1031_R3(218, 5)
            frmGenerator.chOVWar.CheckState = Parameter_array_GC1031_R3(221, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_GC1031_R3(222, 0) /
                                           Parameter_array_GC1031_R3(222, 5)
            frmGenerator.chUFShut.CheckState = Parameter_array_GC1031_R3(223, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_GC1031_R3(224, 0) /
                                            Parameter_array_GC1031_R3(224, 5)
            frmGenerator.chOFShut.CheckState = Parameter_array_GC1031_R3(227, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_GC1031_R3(228, 0) /
                                            Parameter_array_GC1031_R3(228, 5)
            frmGenerator.chUFWar.CheckState = Parameter_array_GC1031_R3(225, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_GC1031_R3(226, 0) /
                                           Parameter_array_GC1031_R3(226, 5)
            frmGenerator.chOFWar.CheckState = Parameter_array_GC1031_R3(229, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_GC1031_R3(230, 0) /
                                           Parameter_array_GC1031_R3(230, 5)
            frmGenerator.udCTPri.Value = Parameter_array_GC1031_R3(231, 0) /
                                         Parameter_array_GC1031_R3(231, 5)
            ' The OC, OL and first load unbalance blocks each take an action index, then a scaled
            ' threshold and a scaled delay. CT location and generator rating sit between them, at
            ' rows 235 and 236.
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_GC1031_R3(232, 0)
            frmGenerator.udOCTh.Value = Parameter_array_GC1031_R3(233, 0) /
                                        Parameter_array_GC1031_R3(233, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_GC1031_R3(234, 0) /
                                           Parameter_array_GC1031_R3(234, 5)
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_GC1031_R3(235, 0)
            frmGenerator.udGenRate.Value = Parameter_array_GC1031_R3(236, 0) /
                                           Parameter_array_GC1031_R3(236, 5)
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_GC1031_R3(237, 0)
            frmGenerator.udLoadMonTh.Value = Parameter_array_GC1031_R3(238, 0) /
                                             Parameter_array_GC1031_R3(238, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_GC1031_R3(239, 0) /
                                           Parameter_array_GC1031_R3(239, 5)


            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC1031_R3(240, 0)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_GC1031_R3(241, 0) /
                                                Parameter_array_GC1031_R3(241, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_GC1031_R3(242, 0) /
                                                   Parameter_array_GC1031_R3(242, 5)

            ' The external trip flag and threshold at rows 243 and 244 close the generator
            ' section.
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_GC1031_R3(243, 0)
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_GC1031_R3(244, 0) /
                                                   Parameter_array_GC1031_R3(244, 5)

            'mains
            frmMains.chMainsMonEn.CheckState = Parameter_array_GC1031_R3(245, 0)
            ' Mains rows 245 to 260 hold the system and phase rotation settings first. Four
            ' enable, trip and return triples follow, for UV, OV, UF and OF, with each trip and
            ' return scaled by its own divisor.
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_GC1031_R3(246, 0)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_GC1031_R3(247, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC1031_R3(248, 0)

            frmMains.chUVEnable.CheckState = Parameter_array_GC1031_R3(249, 0)
            frmMains.udUVTrip.Value = Parameter_array_GC1031_R3(250, 0) /
                                      Parameter_array_GC1031_R3(250, 5)
            frmMains.udUVReturn.Value = Parameter_array_GC1031_R3(251, 0) /
                                        Parameter_array_GC1031_R3(251, 5)

            frmMains.chOVEnable.CheckState = Parameter_array_GC1031_R3(252, 0)
            frmMains.udOVTrip.Value = Parameter_array_GC1031_R3(253, 0) /
                                      Parameter_array_GC1031_R3(253, 5)
            frmMains.udOVReturn.Value = Parameter_array_GC1031_R3(254, 0) /
                                        Parameter_array_GC1031_R3(254, 5)

            frmMains.chUFEnable.CheckState = Parameter_array_GC1031_R3(255, 0)
            frmMains.udUFTrip.Value = Parameter_array_GC1031_R3(256, 0) /
                                      Parameter_array_GC1031_R3(256, 5)
            frmMains.udUFReturn.Value = Parameter_array_GC1031_R3(257, 0) /
                                        Parameter_array_GC1031_R3(257, 5)

            frmMains.chOFEnable.CheckState = Parameter_array_GC1031_R3(258, 0)
            frmMains.udOFTrip.Value = Parameter_array_GC1031_R3(259, 0) /
                                      Parameter_array_GC1031_R3(259, 5)
            frmMains.udOFReturn.Value = Parameter_array_GC1031_R3(260, 0) /
                                        Parameter_array_GC1031_R3(260, 5)

            'engine
            frmEngine.udStartAttempts.Value = Parameter_array_GC1031_R3(261, 0) /
                                              Parameter_array_GC1031_R3(261, 5)
            ' Engine start attempts are scaled like the other values, so a divisor of 1 passes the
            ' count through unchanged.
            frmEngine.chDisOil.CheckState = Parameter_array_GC1031_R3(262, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_GC1031_R3(263, 0) / Parameter_array_GC1031_R3(263, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_GC1031_R3(264, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_GC1031_R3(265, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_GC1031_R3(266, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_GC1031_R3(267, 0) /
                                             Parameter_array_GC1031_R3(267, 5)
            frmEngine.udDisFreq.Value = Parameter_array_GC1031_R3(268, 0) / Parameter_array_GC1031_R3(268, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_GC1031_R3(269, 0) /
                                         Parameter_array_GC1031_R3(269, 5)
            ' The engine speed source is a plain index. The tooth count that follows is divided by
            ' its divisor like any scaled value.
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC1031_R3(270, 0)
            frmEngine.udTeeth.Value = Parameter_array_GC1031_R3(271, 0) / Parameter_array_GC1031_R3(271, 5)

            ' Under-speed has an enable flag, a threshold and a delay. The over-speed rows 275 to
            ' 277 that follow have no enable flag of their own.
            frmEngine.chUSShut.CheckState = Parameter_array_GC1031_R3(272, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_GC1031_R3(273, 0) /
                                         Parameter_array_GC1031_R3(273, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_GC1031_R3(274, 0) /
                                            Parameter_array_GC1031_R3(274, 5)

            frmEngine.udOSShutTh.Value = Parameter_array_GC1031_R3(275, 0) /
                                         Parameter_array_GC1031_R3(275, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_GC1031_R3(276, 0) /
                                            Parameter_array_GC1031_R3(276, 5)
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_GC1031_R3(277, 0) /
                                            Parameter_array_GC1031_R3(277, 5)
            ' Low and high battery protections each use an action index, a scaled threshold and a
            ' scaled delay, at rows 278 to 283.
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC1031_R3(278, 0)
            frmEngine.udLowBatTh.Value = Parameter_array_GC1031_R3(279, 0) / Parameter_array_GC1031_R3(279, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_GC1031_R3(280, 0) /
                                            Parameter_array_GC1031_R3(280, 5)

            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC1031_R3(281, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_GC1031_R3(282, 0) / Parameter_array_GC1031_R3(282, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_GC1031_R3(283, 0) /
                                             Parameter_array_GC1031_R3(283, 5)
            ' Maintenance

            Dim myCulture2 As New Globalization.DateTimeFormatInfo
            ' The fixed short date pattern makes Convert.ToDateTime read the text as day, month,
            ' year regardless of the machine's regional settings. This matters because the text is
            ' put together from three separate rows.
            myCulture2.ShortDatePattern = "dd/MM/yyyy"
            myCulture2.DateSeparator = "/"
            ' Rows 286, 287 and 288 hold day, month and year as plain numbers joined with slashes.
            ' Parts are not zero-padded, so day 7 of month 3 becomes "7/3/" followed by the year.
            ' An impossible combination such as day 31 in month 2 makes the parse throw and the
            ' load return False.
            Dim dueDateText As String = CStr(Parameter_array_GC1031_R3(286, 0)) & "/" & _
                                      CStr(Parameter_array_GC1031_R3(287, 0)) & "/" & _
                                      CStr(Parameter_array_GC1031_R3(288, 0))

            ' Action and hours are assigned before the date is parsed, so a bad date still leaves
            ' these two controls updated.
            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_GC1031_R3(284, 0)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_GC1031_R3(285, 0) /
                                                    Parameter_array_GC1031_R3(285, 5)
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(dueDateText, myCulture2)

            ' governor
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_GC1031_R3(289, 0)
            frmGovernor.udActSpeed1.Value = Parameter_array_GC1031_R3(290, 0) / _
                                                    Parameter_array_GC1031_R3(290, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_GC1031_R3(291, 0)
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_GC1031_R3(298, 0)
            ' Governor rows 289 to 308 are mostly scaled, but udCrankBoost1 and udDroop1 take the
            ' raw value. cbSetSpeedSel1 (row 298) and udGenSetSpeed (row 300) appear out of row
            ' order.
            frmGovernor.udCrankBoost1.Value = Parameter_array_GC1031_R3(292, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_GC1031_R3(293, 0) / _
                                                    Parameter_array_GC1031_R3(293, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_GC1031_R3(294, 0) / _
                                                        Parameter_array_GC1031_R3(294, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_GC1031_R3(295, 0) / _
                                                        Parameter_array_GC1031_R3(295, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_GC1031_R3(296, 0) / _
                                                        Parameter_array_GC1031_R3(296, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_GC1031_R3(297, 0) / _
                                                        Parameter_array_GC1031_R3(297, 5)
            frmGovernor.udGenSetSpeed.Value = Parameter_array_GC1031_R3(300, 0) / _
                                                        Parameter_array_GC1031_R3(300, 5)
            frmGovernor.udDroop1.Value = Parameter_array_GC1031_R3(299, 0)
            ' The three PID gains at rows 301 to 303 each use their own divisor, so fractional
            ' gains such as 0.25 come from a raw 25 over a divisor of 100.
            frmGovernor.udGenPIDKp.Value = Parameter_array_GC1031_R3(301, 0) / _
                                                        Parameter_array_GC1031_R3(301, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_GC1031_R3(302, 0) / _
                                                        Parameter_array_GC1031_R3(302, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_GC1031_R3(303, 0) / _
                                                        Parameter_array_GC1031_R3(303, 5)
            frmGovernor.udGenDither.Value = Parameter_array_GC1031_R3(304, 0) / _
                                                        Parameter_array_GC1031_R3(304, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_GC1031_R3(305, 0) / _
                                                        Parameter_array_GC1031_R3(305, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_GC1031_R3(306, 0) / _
                                                        Parameter_array_GC1031_R3(306, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_GC1031_R3(307, 0) / _
                                                        Parameter_array_GC1031_R3(307, 5)
            frmGovernor.udRunSteps.Value = Parameter_array_GC1031_R3(308, 0) / _
                                                        Parameter_array_GC1031_R3(308, 5)


            ' Names come from the separate Aux_Inputs_Strings list: indexes 0 to 4 for inputs A to
            ' E, 5 to 8 for the sensor-channel inputs, and 9 for the profile id. TrimEnd drops
            ' trailing white space so each text box shows only the name. An entry that is Nothing
            ' makes ToString throw, which ends the load with False.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString().TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString().TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString().TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString().TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString().TrimEnd()
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString().TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString().TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString().TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(8).ToString().TrimEnd()
            ' The profile id shares the string list with the input names and is the last entry
            ' read, at index 9.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString().TrimEnd()


        Catch ex As Exception
            ' The exception details are discarded, so the caller only learns that loading stopped,
            ' not which control or row caused it.
            Return False
        End Try

        ' Reached only when every assignment in the Try has succeeded.
        Return True

    End Function

End Module
