' Copies a stored controller configuration into the controls of the configuration forms. The
' numeric table Parameter_array_GC1031_R7 and the string table Aux_Inputs_Strings32 must be filled
' before the call, because this code only reads them. Each setting is read from column 0 of its
' row, and when a scaled value is needed it is divided by column 5 of a row, so column 5 acts as
' that row's divisor. Some controls depend on others set earlier in the same call, such as the
' event day after cbEvOcc and the S4 table after cbS4SensorSelection. Any exception stops the copy
' and returns False, and controls set before the failure keep their new values.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Globalization


Partial Module M_GC1031__R7

    ''' <summary>
    ''' Returns True once every control has been set, and False as soon as any assignment throws.
    ''' Callers get no partial-success report, so a False may leave the forms holding a mix of
    ''' loaded values and earlier values. Option Strict Off lets the table values go straight into
    ''' SelectedIndex, CheckState, Value and Text through implicit conversion.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC1031_R7() As Boolean

        ' Every assignment sits in one Try. Because of that, a single bad row, such as an index
        ' beyond a combo's item count or a number outside a NumericUpDown's Minimum to Maximum
        ' range, aborts the rest of the load.
        Try
            'Module 
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC1031_R7(0, 0)
            ' CheckState takes 0, 1 or 2 (unchecked, checked, indeterminate). A row holding any
            ' other number cannot become a valid CheckState and ends the load with False.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC1031_R7(1, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC1031_R7(2, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_GC1031_R7(3, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC1031_R7(4, 0)


            ' Combo boxes restored by SelectedIndex rely on the stored number being a zero-based
            ' position in the control's item list. Reordering the items in the designer changes
            ' which option each stored number selects.
            frmModule.cbLanguage.SelectedIndex = Parameter_array_GC1031_R7(5, 0)
            ' Contrast is taken raw from column 0 with no column-5 divisor, unlike most numeric
            ' boxes further down.
            frmModule.udContrast.Value = Parameter_array_GC1031_R7(6, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC1031_R7(7, 0)

            frmModule.cbCommMode.SelectedIndex = Parameter_array_GC1031_R7(8, 0)
            ' The Modbus slave address goes in through Text rather than Value, so it is shown as a
            ' string of the stored number.
            frmModule.udMBSlave.Text = Parameter_array_GC1031_R7(9, 0).ToString()
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_GC1031_R7(NumberOfAuxiliaryStings1X, 0)

            frmModule.cbParityBit.SelectedIndex = Parameter_array_GC1031_R7(11, 0)

            frmModule.cbexOption.SelectedIndex = Parameter_array_GC1031_R7(12, 0)



            'GensetControl 
            frmModule.cbCycl.SelectedIndex = Parameter_array_GC1031_R7(13, 0)

            ' The event occurrence combo is selected by matching the string from
            ' GetStringFromInteger against its items, not by position. This assignment must run
            ' before the If below, which reads the resulting SelectedIndex.
            frmModule.cbEvOcc.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R7(14, 0), 200)
            ' Row 15 holds the event day. It goes to the cbEvDay combo when the first occurrence
            ' option (index 0) is selected, and to the numeric ndEvDay box for any other index,
            ' including -1 if no item matched.
            If (frmModule.cbEvOcc.SelectedIndex = 0) Then
                frmModule.cbEvDay.SelectedIndex = Parameter_array_GC1031_R7(15, 0)
            Else
                frmModule.ndEvDay.Value = Parameter_array_GC1031_R7(15, 0)
            End If

            ' Start times are stored as one integer in HHMM form. Integer division by 100 gives
            ' the hours and the remainder gives the minutes.
            Dim m As Integer = 0
            Dim h As Integer = 0
            Dim s_time_format As DateTimeFormatInfo = New DateTimeFormatInfo
            s_time_format.TimeSeparator = ":"
            ' Worked example: a row value of 1430 gives h = 14 and m = 30, so the picker shows
            ' today's date at 14:30. A value such as 1275 gives 12 hours plus 75 minutes, which
            ' AddMinutes rolls over to 13:15.
            Dim temp_int As Integer = Parameter_array_GC1031_R7(16, 0)
            h = temp_int \ 100
            m = temp_int Mod 100
            ' Only the time part of the picker is meaningful. The date part is always today, taken
            ' from Today at load time.
            frmModule.dpStart.Value = Today.AddHours(h).AddMinutes(m)

            ' Rows 17 to 24 continue the genset-control page: an enable flag, an index, then two
            ' event blocks. Each event block holds a month index, a day number and an HHMM start
            ' time decoded the same way as row 16.
            frmModule.chbECOcise.CheckState = Parameter_array_GC1031_R7(17, 0)
            frmModule.cb45minBO.SelectedIndex = Parameter_array_GC1031_R7(18, 0)
            frmModule.cbEvMon1.SelectedIndex = Parameter_array_GC1031_R7(19, 0)
            frmModule.ndEvDay1.Value = Parameter_array_GC1031_R7(20, 0)

            s_time_format.TimeSeparator = ":"
            temp_int = Parameter_array_GC1031_R7(21, 0)
            h = temp_int \ 100
            m = temp_int Mod 100
            ' Event 1 start time from row 21, decoded as above. For example, 600 gives 6:00.
            frmModule.dpEvStart1.Value = Today.AddHours(h).AddMinutes(m)

            frmModule.cbEvMon2.SelectedIndex = Parameter_array_GC1031_R7(22, 0)
            frmModule.ndEvDay2.Value = Parameter_array_GC1031_R7(23, 0)

            s_time_format.TimeSeparator = ":"
            temp_int = Parameter_array_GC1031_R7(24, 0)
            h = temp_int \ 100
            m = temp_int Mod 100
            ' Event 2 start time from row 24, same HHMM decoding.
            frmModule.dpEvStart2.Value = Today.AddHours(h).AddMinutes(m)

            'Digital inputs  
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R7(25, 0), 25)
            ' Each of the five digital inputs A to E uses five consecutive rows in this order:
            ' source, polarity, action, activation and delay. Input A uses rows 25 to 29, B uses
            ' 30 to 34, and so on up to E at 45 to 49. The source is matched as a string, and the
            ' other four are positions or raw numbers.
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_GC1031_R7(26, 0)
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_GC1031_R7(27, 0)
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_GC1031_R7(28, 0)
            DigitalInputs.udDIADelay.Value = Parameter_array_GC1031_R7(29, 0)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R7(30, 0), 25)
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_GC1031_R7(31, 0)
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_GC1031_R7(32, 0)
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_GC1031_R7(33, 0)
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC1031_R7(34, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R7(35, 0), 25)
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_GC1031_R7(36, 0)
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_GC1031_R7(37, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_GC1031_R7(38, 0)
            DigitalInputs.udDICDelay.Value = Parameter_array_GC1031_R7(39, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R7(40, 0), 25)
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_GC1031_R7(41, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_GC1031_R7(42, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_GC1031_R7(43, 0)
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC1031_R7(44, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R7(45, 0), 25)
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_GC1031_R7(46, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_GC1031_R7(47, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_GC1031_R7(48, 0)
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC1031_R7(49, 0)

            ' sensor Calib 
            'LOP Resistive - ABCD
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC1031_R7(112, 0)
            'ET 4-20mA
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC1031_R7(50, 0)
            'Fuel Sensor
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC1031_R7(77, 0)

            ' The engine temperature digital input follows the same five-row pattern at rows 51 to
            ' 55. The source is resolved through GetStringFromInteger with the same second
            ' argument as the digital inputs.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R7(51, 0), 25)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC1031_R7(52, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC1031_R7(53, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC1031_R7(54, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC1031_R7(55, 0)

            ' The DIH input block uses rows 78 to 82 in the same source, polarity, action,
            ' activation and delay order.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R7(78, 0), 25)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC1031_R7(79, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC1031_R7(80, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC1031_R7(81, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC1031_R7(82, 0)

            'S4 Sensor Setup
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_GC1031_R7(143, 0)
            ' The S4 digital-input block sits at rows 144 to 148, right after the S4 sensor
            ' selection in row 143. That selection must be set before the lookup-table branch
            ' further down, which tests its selected text.
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R7(144, 0), 25)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC1031_R7(145, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC1031_R7(146, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC1031_R7(147, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_GC1031_R7(148, 0)

            'LOP Resistive Sensor Setup
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R7(113, 0), 25)
            ' The LOP resistive digital-input block uses rows 113 to 117, after the LOP source
            ' selection in row 112.
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC1031_R7(114, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC1031_R7(115, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC1031_R7(116, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC1031_R7(117, 0)

            'Engines
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC1031_R7(56, 0)


            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC1031_R7(83, 0)
            ' Scaled values are column 0 divided by column 5. For example, a stored 255 with a
            ' divisor of 10 shows 25.5. A zero divisor or a quotient outside the box's range
            ' throws, and the function returns False.
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_GC1031_R7(84, 0) / Parameter_array_GC1031_R7(84, 5)


            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC1031_R7(85, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_GC1031_R7(86, 0) / Parameter_array_GC1031_R7(86, 5)

            ' Fuel capacity and the fuel theft threshold below use the same column-0 over column-5
            ' scaling.
            InputSensorCalib.udFuelCap.Value = Parameter_array_GC1031_R7(87, 0) / Parameter_array_GC1031_R7(87, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC1031_R7(88, 0)

            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_GC1031_R7(89, 0) / Parameter_array_GC1031_R7(89, 5)
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC1031_R7(90, 0)

            'Input config
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC1031_R7(91, 0)

            'Setup Shutdown Threshold
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC1031_R7(118, 0)
            ' The LOP shutdown and warning thresholds (rows 119 and 121) are scaled by their own
            ' divisors.
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_GC1031_R7(119, 0) / Parameter_array_GC1031_R7(119, 5)

            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC1031_R7(120, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_GC1031_R7(121, 0) / Parameter_array_GC1031_R7(121, 5)

            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC1031_R7(122, 0)

            'Setup Sensor 4 Setup
            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_GC1031_R7(149, 0) 'Shutdown Enable
            ' The S4 shutdown and warning thresholds read their raw values from rows 150 and 152.
            ' They are divided by the column-5 entries of rows 119 and 121, not by those of rows
            ' 150 and 152.
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_GC1031_R7(150, 0) / Parameter_array_GC1031_R7(119, 5)  'Shutdown Threshold

            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_GC1031_R7(151, 0) 'Warning Enable
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_GC1031_R7(152, 0) / Parameter_array_GC1031_R7(121, 5) 'Warning Threshold

            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC1031_R7(153, 0) 'Circuit Fault Action

            ' Each 4-20mA lookup table has ten points stored as interleaved x,y row pairs starting
            ' at a base row. Point i uses rows base + 2i and base + 2i + 1. For example, with i =
            ' 3 the LOP table reads x from row 129 and y from row 130.
            For i As Integer = 0 To 9
                '4-20mA LOP Sensing
                InputSensorCalib.tbLOPx(i).Text = Parameter_array_GC1031_R7(123 + i * 2, 0).ToString
                ' LOP y values are scaled by their own row's divisor, while the x values are shown
                ' raw.
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array_GC1031_R7(124 + i * 2, 0) / Parameter_array_GC1031_R7(124 + i * 2, 5)).ToString

                '4-20mA Engine Temperature Sensing
                InputSensorCalib.tbETx(i).Text = Parameter_array_GC1031_R7(57 + i * 2, 0).ToString
                ' Engine temperature y values are not divided. Instead 273 is subtracted from the
                ' stored number, so a stored 363 is shown as 90.
                InputSensorCalib.tbETy(i).Text = (Parameter_array_GC1031_R7(58 + i * 2, 0) - 273).ToString

                '4-20mA Engine Fuel Level Sensing
                InputSensorCalib.tbFLSx(i).Text = Parameter_array_GC1031_R7(92 + i * 2, 0).ToString
                ' Fuel level points use rows 92 to 111, with the x values raw and the y values
                ' scaled by their row's divisor.
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array_GC1031_R7(93 + i * 2, 0) / Parameter_array_GC1031_R7(93 + i * 2, 5)).ToString
            Next

            'S4 Lookup Table
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP 4-20mA Sensor") Then
                ' For the LOP 4-20mA choice, both axes of the ten S4 points in rows 154 to 173 are
                ' divided by each row's own column-5 divisor. The branch is picked by comparing
                ' the selected item's text, so renaming these combo items changes which branch
                ' runs.
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = (Parameter_array_GC1031_R7(154 + i * 2, 0) / Parameter_array_GC1031_R7(154 + i * 2, 5)).ToString
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_GC1031_R7(155 + i * 2, 0) / Parameter_array_GC1031_R7(155 + i * 2, 5)).ToString
                Next
            ElseIf (InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor") Then
                For i As Integer = 0 To 9
                    ' For the 0-5V choice, x uses a fixed divisor of 10 instead of column 5, so a
                    ' stored 25 shows as 2.5. The y values still use the row divisor.
                    InputSensorCalib.tbS4x(i).Text = Parameter_array_GC1031_R7(154 + i * 2, 0) / 10
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_GC1031_R7(155 + i * 2, 0) / Parameter_array_GC1031_R7(155 + i * 2, 5)).ToString
                Next
            Else
                '4-20mA Engine S4 Analog Input
                For i As Integer = 0 To 9
                    ' For any other selection, the S4 table is filled with constant values instead
                    ' of being read from rows 154 to 173.
                    InputSensorCalib.tbS4x(i).Text = 4
                    InputSensorCalib.tbS4y(i).Text = NumberOfAuxiliaryStings1X
                Next
            End If


            ' outputs 
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R7(174, 0), 109)
            ' Each of the six digital outputs A to F uses a pair of rows: the source at the even
            ' row (174, 176, ... 184) and the polarity at the odd row after it. The source is
            ' matched as a string through GetStringFromInteger with its own second argument, which
            ' differs from the one used for inputs.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R7(176, 0), 109)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R7(178, 0), 109)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R7(180, 0), 109)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R7(182, 0), 109)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R7(184, 0), 109)

            ' Polarities come from the odd rows 175 to 185 and are restored by position.
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC1031_R7(175, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC1031_R7(177, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC1031_R7(179, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC1031_R7(181, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC1031_R7(183, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC1031_R7(185, 0)


            ' Timers 
            frmTimers.udCrankTime.Value = Parameter_array_GC1031_R7(186, 0) / Parameter_array_GC1031_R7(186, 5)
            ' Timers occupy rows 186 to 203, each shown as column 0 divided by column 5. A stored
            ' 150 with a divisor of 10, for example, shows 15.
            frmTimers.udCrankRest.Value = Parameter_array_GC1031_R7(187, 0) / Parameter_array_GC1031_R7(187, 5)
            frmTimers.udManStartDelay.Value = Parameter_array_GC1031_R7(188, 0) / Parameter_array_GC1031_R7(188, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_GC1031_R7(189, 0) / Parameter_array_GC1031_R7(189, 5)
            frmTimers.udMonOn.Value = Parameter_array_GC1031_R7(190, 0) / Parameter_array_GC1031_R7(190, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_GC1031_R7(191, 0) / Parameter_array_GC1031_R7(191, 5)
            frmTimers.udGenTrans.Value = Parameter_array_GC1031_R7(192, 0) / Parameter_array_GC1031_R7(192, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_GC1031_R7(193, 0) / Parameter_array_GC1031_R7(193, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_GC1031_R7(194, 0) / Parameter_array_GC1031_R7(194, 5)
            frmTimers.udCoolTime.Value = Parameter_array_GC1031_R7(195, 0) / Parameter_array_GC1031_R7(195, 5)
            ' The statements do not follow row order here: the stop-solenoid timer reads row 197
            ' and the fail-to-stop timer reads row 196. Match a control to its setting by the row
            ' number, not by its position in the list.
            frmTimers.udStopSol.Value = Parameter_array_GC1031_R7(197, 0) / Parameter_array_GC1031_R7(197, 5)
            frmTimers.udFailStop.Value = Parameter_array_GC1031_R7(196, 0) / Parameter_array_GC1031_R7(196, 5)
            frmTimers.udTransTime.Value = Parameter_array_GC1031_R7(198, 0) / Parameter_array_GC1031_R7(198, 5)
            frmTimers.udPowerSave.Value = Parameter_array_GC1031_R7(199, 0) / Parameter_array_GC1031_R7(199, 5)
            frmTimers.udPageDisplay.Value = Parameter_array_GC1031_R7(200, 0) / Parameter_array_GC1031_R7(200, 5)
            frmTimers.udDeepSleep.Value = Parameter_array_GC1031_R7(201, 0) / Parameter_array_GC1031_R7(201, 5)
            frmTimers.udAudAlarm.Value = Parameter_array_GC1031_R7(202, 0) / Parameter_array_GC1031_R7(202, 5)
            frmTimers.udTestMode.Value = Parameter_array_GC1031_R7(203, 0) / Parameter_array_GC1031_R7(203, 5)

            'Genset 
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC1031_R7(204, 0))
            ' Row 204 drives both radio buttons. Convert.ToBoolean turns any nonzero value into
            ' True, so exactly one of Yes and No ends up checked. For example, 2 checks Yes and 0
            ' checks No.
            frmGenerator.rbAltFitNo.Checked = Not (Convert.ToBoolean(Parameter_array_GC1031_R7(204, 0)))
            ' Rows 205 to 213 hold the alternator settings in statement order. The voltages and
            ' frequencies are scaled by each row's divisor.
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC1031_R7(205, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC1031_R7(206, 0)
            frmGenerator.udLoadVolt.Value = Parameter_array_GC1031_R7(207, 0) / Parameter_array_GC1031_R7(207, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_GC1031_R7(208, 0) / Parameter_array_GC1031_R7(208, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_GC1031_R7(209, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC1031_R7(210, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_GC1031_R7(211, 0)
            frmGenerator.udNominalVoltage.Value = Parameter_array_GC1031_R7(212, 0) / Parameter_array_GC1031_R7(212, 5)
            frmGenerator.udNominalFreq.Value = Parameter_array_GC1031_R7(213, 0) / Parameter_array_GC1031_R7(213, 5)

            'generator protections
            '-under volt shut
            frmGenerator.chUVShut.CheckState = Parameter_array_GC1031_R7(214, 0)
            ' The generator protections use rows 214 to 229 as enable/threshold pairs:
            ' under-voltage shutdown 214/215, under-voltage warning 216/217, over-voltage shutdown
            ' 218/219 and over-voltage warning 220/221. Frequency follows the same layout at 222
            ' to 229, and the statements below visit these pairs out of row order.
            frmGenerator.udUVShutTh.Value = Parameter_array_GC1031_R7(215, 0) / Parameter_array_GC1031_R7(215, 5)
            'over volt shut
            frmGenerator.chOVShut.CheckState = Parameter_array_GC1031_R7(218, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_GC1031_R7(219, 0) / Parameter_array_GC1031_R7(219, 5)
            'under volt wrn
            frmGenerator.chUVWar.CheckState = Parameter_array_GC1031_R7(216, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_GC1031_R7(217, 0) / Parameter_array_GC1031_R7(217, 5)
            'over volt wrn
            frmGenerator.chOVWar.CheckState = Parameter_array_GC1031_R7(220, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_GC1031_R7(221, 0) / Parameter_array_GC1031_R7(221, 5)

            'under frq shut
            frmGenerator.chUFShut.CheckState = Parameter_array_GC1031_R7(222, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_GC1031_R7(223, 0) / Parameter_array_GC1031_R7(223, 5)

            'over frq shut
            frmGenerator.chOFShut.CheckState = Parameter_array_GC1031_R7(226, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_GC1031_R7(227, 0) / Parameter_array_GC1031_R7(227, 5)
            'under frq war
            frmGenerator.chUFWar.CheckState = Parameter_array_GC1031_R7(224, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_GC1031_R7(225, 0) / Parameter_array_GC1031_R7(225, 5)
            'over frq war
            frmGenerator.chOFWar.CheckState = Parameter_array_GC1031_R7(228, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_GC1031_R7(229, 0) / Parameter_array_GC1031_R7(229, 5)


            ' Rows 230 to 243 cover current transformer, over-current, overload, unbalance and
            ' external overload trip settings. Action combos are restored by position and
            ' thresholds and delays by scaling.
            frmGenerator.udCTPri.Value = Parameter_array_GC1031_R7(230, 0) / Parameter_array_GC1031_R7(230, 5)
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_GC1031_R7(231, 0)
            frmGenerator.udOCTh.Value = Parameter_array_GC1031_R7(232, 0) / Parameter_array_GC1031_R7(232, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_GC1031_R7(233, 0) / Parameter_array_GC1031_R7(233, 5)
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_GC1031_R7(234, 0)
            frmGenerator.udGenRate.Value = Parameter_array_GC1031_R7(235, 0) / Parameter_array_GC1031_R7(235, 5)
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_GC1031_R7(236, 0)
            frmGenerator.udLoadMonTh.Value = Parameter_array_GC1031_R7(237, 0) / Parameter_array_GC1031_R7(237, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_GC1031_R7(238, 0) / Parameter_array_GC1031_R7(238, 5)
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC1031_R7(239, 0)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_GC1031_R7(240, 0) / Parameter_array_GC1031_R7(240, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_GC1031_R7(241, 0) / Parameter_array_GC1031_R7(241, 5)
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_GC1031_R7(242, 0)
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_GC1031_R7(243, 0) / Parameter_array_GC1031_R7(243, 5)

            'Mains 
            frmMains.chMainsMonEn.CheckState = Parameter_array_GC1031_R7(244, 0)
            ' Rows 244 to 259 hold the mains settings. After the system and phase-rotation rows,
            ' each of the four limits (UV, OV, UF, OF) takes three consecutive rows: enable, trip
            ' value and return value.
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_GC1031_R7(245, 0)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_GC1031_R7(246, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC1031_R7(247, 0)
            frmMains.chUVEnable.CheckState = Parameter_array_GC1031_R7(248, 0)
            ' Trip and return values are scaled separately by their own rows' divisors.
            frmMains.udUVTrip.Value = Parameter_array_GC1031_R7(249, 0) / Parameter_array_GC1031_R7(249, 5)
            frmMains.udUVReturn.Value = Parameter_array_GC1031_R7(250, 0) / Parameter_array_GC1031_R7(250, 5)

            frmMains.chOVEnable.CheckState = Parameter_array_GC1031_R7(251, 0)
            frmMains.udOVTrip.Value = Parameter_array_GC1031_R7(252, 0) / Parameter_array_GC1031_R7(252, 5)
            frmMains.udOVReturn.Value = Parameter_array_GC1031_R7(253, 0) / Parameter_array_GC1031_R7(253, 5)

            frmMains.chUFEnable.CheckState = Parameter_array_GC1031_R7(254, 0)
            frmMains.udUFTrip.Value = Parameter_array_GC1031_R7(255, 0) / Parameter_array_GC1031_R7(255, 5)
            frmMains.udUFReturn.Value = Parameter_array_GC1031_R7(256, 0) / Parameter_array_GC1031_R7(256, 5)

            frmMains.chOFEnable.CheckState = Parameter_array_GC1031_R7(257, 0)
            frmMains.udOFTrip.Value = Parameter_array_GC1031_R7(258, 0) / Parameter_array_GC1031_R7(258, 5)
            frmMains.udOFReturn.Value = Parameter_array_GC1031_R7(259, 0) / Parameter_array_GC1031_R7(259, 5)

            'Engine 
            frmEngine.udStartAttempts.Value = Parameter_array_GC1031_R7(260, 0) / Parameter_array_GC1031_R7(260, 5)
            ' Engine rows 260 to 271 mix flags restored through CheckState with values scaled by
            ' their divisors. The speed-source combo at row 270 is restored by position.
            frmEngine.chDisOil.CheckState = Parameter_array_GC1031_R7(261, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_GC1031_R7(262, 0) / Parameter_array_GC1031_R7(262, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_GC1031_R7(263, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_GC1031_R7(264, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_GC1031_R7(265, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_GC1031_R7(266, 0) / Parameter_array_GC1031_R7(266, 5)
            frmEngine.udDisFreq.Value = Parameter_array_GC1031_R7(267, 0) / Parameter_array_GC1031_R7(267, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_GC1031_R7(268, 0) / Parameter_array_GC1031_R7(268, 5)
            frmEngine.udEngMinAlterVolt.Value = Parameter_array_GC1031_R7(269, 0) / Parameter_array_GC1031_R7(269, 5)
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC1031_R7(270, 0)
            frmEngine.udTeeth.Value = Parameter_array_GC1031_R7(271, 0) / Parameter_array_GC1031_R7(271, 5)

            'under speed shutdown
            frmEngine.chUSShut.CheckState = Parameter_array_GC1031_R7(272, 0)
            ' Speed protections follow at rows 272 to 277: under-speed enable, threshold and
            ' delay, then over-speed threshold and delay, then a second speed limit.
            frmEngine.udUSShutTh.Value = Parameter_array_GC1031_R7(273, 0) / Parameter_array_GC1031_R7(273, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_GC1031_R7(274, 0) / Parameter_array_GC1031_R7(274, 5)

            'over speed shutdown
            frmEngine.udOSShutTh.Value = Parameter_array_GC1031_R7(275, 0) / Parameter_array_GC1031_R7(275, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_GC1031_R7(276, 0) / Parameter_array_GC1031_R7(276, 5)

            '4 SpdLimit2 
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_GC1031_R7(277, 0) / Parameter_array_GC1031_R7(277, 5)

            'Low Bat 
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC1031_R7(278, 0)
            ' The battery limits use rows 278 to 283, with action, threshold and delay for low
            ' battery, then the same three for high battery.
            frmEngine.udLowBatTh.Value = Parameter_array_GC1031_R7(279, 0) / Parameter_array_GC1031_R7(279, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_GC1031_R7(280, 0) / Parameter_array_GC1031_R7(280, 5)

            'High Bat 
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC1031_R7(281, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_GC1031_R7(282, 0) / Parameter_array_GC1031_R7(282, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_GC1031_R7(283, 0) / Parameter_array_GC1031_R7(283, 5)

            ' maintenance  
            Dim dtFormat As New DateTimeFormatInfo
            ' The maintenance due date is stored as three numbers: day in row 286, month in row
            ' 287 and year in row 288. They are joined with "/" and parsed day-first using the
            ' dd/MM/yyyy pattern set on dtFormat.
            Dim dateString As String
            dtFormat.ShortDatePattern = "dd/MM/yyyy"
            dtFormat.DateSeparator = "/"
            ' For example, a day of 7 and a month of 11 give a string that starts "7/11/" followed
            ' by the year, which is read as 7 November, not July 11.
            dateString = Parameter_array_GC1031_R7(286, 0) & "/" & Parameter_array_GC1031_R7(287, 0) & "/" & Parameter_array_GC1031_R7(288, 0)
            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_GC1031_R7(284, 0)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_GC1031_R7(285, 0) / Parameter_array_GC1031_R7(285, 5)
            ' A day, month or year that does not form a valid calendar date makes
            ' Convert.ToDateTime throw, which returns False and leaves the governor and string
            ' controls below untouched.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(dateString, dtFormat)


            'Governor Level 
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_GC1031_R7(289, 0)
            ' The governor settings use rows 289 to 313, mostly scaled by each row's divisor. The
            ' set-speed selection reads row 303, out of sequence with its neighbours.
            frmGovernor.udActSpeed1.Value = Parameter_array_GC1031_R7(290, 0) / Parameter_array_GC1031_R7(290, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_GC1031_R7(291, 0)
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_GC1031_R7(303, 0)

            ' Crank boost is taken raw from row 292 with no divisor, unlike the surrounding
            ' governor values.
            frmGovernor.udCrankBoost1.Value = Parameter_array_GC1031_R7(292, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_GC1031_R7(293, 0) / Parameter_array_GC1031_R7(293, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_GC1031_R7(294, 0) / Parameter_array_GC1031_R7(294, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_GC1031_R7(295, 0) / Parameter_array_GC1031_R7(295, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_GC1031_R7(296, 0) / Parameter_array_GC1031_R7(296, 5)

            frmGovernor.udPIDOnTime.Value = Parameter_array_GC1031_R7(297, 0) / Parameter_array_GC1031_R7(297, 5)
            frmGovernor.udkp.Value = Parameter_array_GC1031_R7(298, 0) / Parameter_array_GC1031_R7(298, 5)
            frmGovernor.udki.Value = Parameter_array_GC1031_R7(299, 0) / Parameter_array_GC1031_R7(299, 5)
            frmGovernor.udkd.Value = Parameter_array_GC1031_R7(300, 0) / Parameter_array_GC1031_R7(300, 5)

            frmGovernor.chColdSwEn.CheckState = Parameter_array_GC1031_R7(301, 0)
            frmGovernor.udColdSwAngle.Value = Parameter_array_GC1031_R7(302, 0) / Parameter_array_GC1031_R7(302, 5)

            'Gen
            frmGovernor.udGenSetSpeed.Value = Parameter_array_GC1031_R7(305, 0) / Parameter_array_GC1031_R7(305, 5)
            ' Droop is also taken raw, from row 304, and is assigned after the set speed from row
            ' 305.
            frmGovernor.udDroop1.Value = Parameter_array_GC1031_R7(304, 0)
            frmGovernor.udGenPIDKp.Value = Parameter_array_GC1031_R7(306, 0) / Parameter_array_GC1031_R7(306, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_GC1031_R7(307, 0) / Parameter_array_GC1031_R7(307, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_GC1031_R7(308, 0) / Parameter_array_GC1031_R7(308, 5)
            frmGovernor.udGenDither.Value = Parameter_array_GC1031_R7(309, 0) / Parameter_array_GC1031_R7(309, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_GC1031_R7(310, 0) / Parameter_array_GC1031_R7(310, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_GC1031_R7(311, 0) / Parameter_array_GC1031_R7(311, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_GC1031_R7(312, 0) / Parameter_array_GC1031_R7(312, 5)
            frmGovernor.udRunSteps.Value = Parameter_array_GC1031_R7(313, 0) / Parameter_array_GC1031_R7(313, 5)


            '------------------------------------------------
            ' Strings 
            '------------------------------------------------

            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString().TrimEnd
            ' The names shown on the input pages come from Aux_Inputs_Strings32 in a fixed order:
            ' entries 0 to 4 for inputs A to E, then 5 to 8 for the sensor-page inputs. TrimEnd
            ' strips trailing padding so the text boxes do not show it.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString().TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString().TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString().TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString().TrimEnd

            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString().TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString().TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString().TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString().TrimEnd

            ' Entry 9 of the same string table holds the profile identifier shown on the module
            ' page.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString().TrimEnd

            '--------------------------------------

            Return True
        Catch ex As Exception
            ' The exception is discarded, so the caller learns only that loading stopped
            ' somewhere. Controls assigned before the failing statement keep the loaded values.
            Return False
        End Try

    End Function


End Module
