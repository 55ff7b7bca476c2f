Imports System.IO.Path
Imports System.Data.OleDb
Imports System.Globalization

Partial Module M_GC1031__R4

    '############################################################################
    '############################################################################
    '############################################################################
    '############################################################################
    Public Function InitialiseControlsFromFile_GC1031_R4() As Boolean
        ' Any exception below ends loading and returns False. Screens filled before the failing
        ' line keep their new values, so a load can be partial. Typical causes are a SelectedIndex
        ' outside its list, a NumericUpDown value outside Minimum..Maximum, a CheckState outside
        ' 0..2, and a maintenance date that cannot be parsed.
        Try
            '___________________________________________________________________________________________________________________
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC1031_R4(0, 0)
            ' CheckState accepts only 0 (unchecked), 1 (checked) and 2 (indeterminate); any other
            ' stored value throws.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC1031_R4(1, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC1031_R4(2, 0)

            frmModule.chHistogramEn.CheckState = Parameter_array_GC1031_R4(3, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC1031_R4(4, 0)
            ' A stored -1 is accepted by SelectedIndex and leaves the list with no selection, so
            ' it does not end the load. Only values below -1 or at least the item count throw.
            frmModule.cbLanguage.SelectedIndex = Parameter_array_GC1031_R4(5, 0)
            ' Contrast is shown as stored, without column-5 scaling.
            frmModule.udContrast.Value = Parameter_array_GC1031_R4(6, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC1031_R4(7, 0)
            frmModule.cbCommMode.SelectedIndex = Parameter_array_GC1031_R4(8, 0)
            ' This box is filled through Text rather than Value, so no range check happens at this
            ' line. An out-of-range slave number does not stop the load here, unlike the other
            ' number boxes that are set through Value.
            frmModule.udMBSlave.Text = (Parameter_array_GC1031_R4(9, 0)).ToString
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_GC1031_R4(10, 0)
            frmModule.cbParityBit.SelectedIndex = Parameter_array_GC1031_R4(11, 0)
            frmModule.cbexOption.SelectedIndex = Parameter_array_GC1031_R4(12, 0)
            frmModule.cbCycl.SelectedIndex = Parameter_array_GC1031_R4(13, 0)
            ' The selection is made by matching item text rather than by index, so the list must
            ' hold the exact string returned for the stored value.
            frmModule.cbEvOcc.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R4(14, 0), 200)
            ' Row 15 goes to one of two controls, depending on the occurrence just selected. With
            ' the first occurrence entry it is an index into the day list; with any other it goes
            ' into the number box. Only one of the two is written, so the other keeps whatever it
            ' showed before.
            If frmModule.cbEvOcc.SelectedIndex = 0 Then
                frmModule.cbEvDay.SelectedIndex = Parameter_array_GC1031_R4(15, 0)
            Else
                frmModule.ndEvDay.Value = Parameter_array_GC1031_R4(15, 0)
            End If
            Dim hour As Integer = 0
            Dim minutes As Integer = 0
            Dim provider As New DateTimeFormatInfo With {.TimeSeparator = ":"}
            ' temp is reused for the three HHMM rows (16, 20 and 23), and hour and minutes are
            ' overwritten for each one.
            Dim temp As Integer
            ' The start time is stored as one HHMM integer and added to today's date. For example,
            ' 1430 gives hour 14 and minutes 30. Minutes above 59 roll into the next hour.
            temp = Parameter_array_GC1031_R4(16, 0)
            ' Integer division truncates, so a three-digit value also works. For example, 905
            ' gives hour 9 and minutes 5, which shows as 09:05.
            hour = temp \ 100
            minutes = temp Mod 100
            ' Today carries a midnight time, so the hours and minutes added become the time of day
            ' on the current date. A value of 2400 or more moves the picker to a later day, and a
            ' negative value lands on the previous day.
            frmModule.dpStart.Value = Today.AddHours(hour).AddMinutes(minutes)
            frmModule.cb45minBO.SelectedIndex = Parameter_array_GC1031_R4(17, 0)
            frmModule.cbEvMon1.SelectedIndex = Parameter_array_GC1031_R4(18, 0)
            ' The first extra event is read from rows 18-20 (month, day, HHMM start) and the
            ' second from rows 21-23, in the same order.
            frmModule.ndEvDay1.Value = Parameter_array_GC1031_R4(19, 0)
            provider.TimeSeparator = ":"
            ' Same HHMM encoding as row 16.
            temp = Parameter_array_GC1031_R4(20, 0)
            hour = temp \ 100
            minutes = temp Mod 100
            frmModule.dpEvStart1.Value = Today.AddHours(hour).AddMinutes(minutes)
            frmModule.cbEvMon2.SelectedIndex = Parameter_array_GC1031_R4(21, 0)
            frmModule.ndEvDay2.Value = Parameter_array_GC1031_R4(22, 0)
            provider.TimeSeparator = ":"
            ' Same HHMM encoding as row 16.
            temp = Parameter_array_GC1031_R4(23, 0)
            hour = temp \ 100
            minutes = temp Mod 100
            frmModule.dpEvStart2.Value = Today.AddHours(hour).AddMinutes(minutes)

            '___________________________________________________________________________________________________________________
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R4(24, 0), 22)
            ' The DigitalInputs blocks use five consecutive rows each (source, polarity, action,
            ' activation, delay), starting at 24, 29, 34, 39 and 44.
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_GC1031_R4(25, 0)
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_GC1031_R4(26, 0)
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_GC1031_R4(27, 0)
            ' Delay rows are assigned unscaled, unlike most thresholds further down, which divide
            ' column 0 by column 5. The box's Minimum..Maximum must therefore cover the raw stored
            ' numbers.
            DigitalInputs.udDIADelay.Value = Parameter_array_GC1031_R4(28, 0)

            ' Block B reads rows 29-33 with the same source lookup as block A. It is 22 again, as
            ' for every digital-input source in this function.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R4(29, 0), 22)
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_GC1031_R4(30, 0)
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_GC1031_R4(31, 0)
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_GC1031_R4(32, 0)
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC1031_R4(33, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R4(34, 0), 22)
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_GC1031_R4(35, 0)
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_GC1031_R4(36, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_GC1031_R4(37, 0)
            DigitalInputs.udDICDelay.Value = Parameter_array_GC1031_R4(38, 0)

            ' Block D reads rows 39-43 and block E reads rows 44-48. After these five blocks, row
            ' 49 belongs to the sensor screen.
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R4(39, 0), 22)
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_GC1031_R4(40, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_GC1031_R4(41, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_GC1031_R4(42, 0)
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC1031_R4(43, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R4(44, 0), 22)
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_GC1031_R4(45, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_GC1031_R4(46, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_GC1031_R4(47, 0)
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC1031_R4(48, 0)

            '___________________________________________________________________________________________________________________
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC1031_R4(111, 0)
            ' The three analog source selectors are not in row order: LOP resistive uses 111, HWT
            ' uses 49 and FLS uses 76. Each row sits just before or near the block that configures
            ' the same sensor.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC1031_R4(49, 0)
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC1031_R4(76, 0)

            ' The sensor-screen digital inputs use the same five-row layout at 50, 77, 143 and
            ' 112.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R4(50, 0), 22)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC1031_R4(51, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC1031_R4(52, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC1031_R4(53, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC1031_R4(54, 0)

            ' This input's five rows, 77-81, follow directly after the engine-temperature curve
            ' rows 56-75 and the FLS source at 76.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R4(77, 0), 22)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC1031_R4(78, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC1031_R4(79, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC1031_R4(80, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC1031_R4(81, 0)

            ' The S4 sensor selection must be set before the curve loop below. The branch that
            ' fills the S4 points reads this control's SelectedItem, so moving this line later
            ' would make the branch use a stale selection.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_GC1031_R4(142, 0)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R4(143, 0), 22)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC1031_R4(144, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC1031_R4(145, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC1031_R4(146, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_GC1031_R4(147, 0)

            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R4(112, 0), 22)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC1031_R4(113, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC1031_R4(114, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC1031_R4(115, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC1031_R4(116, 0)

            ' Row 55 sits right after the engine-temperature digital-input block 50-54. Row 82
            ' likewise follows the input block 77-81.
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC1031_R4(55, 0)
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC1031_R4(82, 0)
            ' Column 0 holds the stored value and column 5 holds its divisor. For example, 125
            ' with divisor 10 shows as 12.5. A zero divisor gives Infinity or NaN, which cannot
            ' become a Decimal, so loading stops with False.
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_GC1031_R4(83, 0) / Parameter_array_GC1031_R4(83, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC1031_R4(84, 0)
            ' Warning threshold, capacity and theft threshold each carry their own divisor in
            ' column 5. For example, a capacity stored as 2000 with divisor 10 shows as 200.
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_GC1031_R4(85, 0) / Parameter_array_GC1031_R4(85, 5)
            InputSensorCalib.udFuelCap.Value = Parameter_array_GC1031_R4(86, 0) / Parameter_array_GC1031_R4(86, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC1031_R4(87, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_GC1031_R4(88, 0) / Parameter_array_GC1031_R4(88, 5)
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC1031_R4(89, 0)
            ' The FLS settings end at row 90, and the FLS curve starts at row 91 in the loop
            ' below.
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC1031_R4(90, 0)
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC1031_R4(117, 0)
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_GC1031_R4(118, 0) / Parameter_array_GC1031_R4(118, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC1031_R4(119, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_GC1031_R4(120, 0) / Parameter_array_GC1031_R4(120, 5)
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC1031_R4(121, 0)

            ' The S4 enables and thresholds in rows 148-152 follow the S4 digital-input block
            ' 143-147.
            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_GC1031_R4(148, 0)
            ' The S4 thresholds take their divisors from the LOP rows 118 and 120, so changing
            ' those scales also changes these two values.
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_GC1031_R4(149, 0) / Parameter_array_GC1031_R4(118, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_GC1031_R4(150, 0)
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_GC1031_R4(151, 0) / Parameter_array_GC1031_R4(120, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC1031_R4(152, 0)
            'Engine Temperature Array
            For i = 0 To 9
                ' Each curve has 10 points stored as x/y pairs on consecutive rows: LOP 122-141,
                ' engine temperature 56-75, FLS 91-110. A zero divisor here does not throw; the
                ' box just shows non-numeric text.
                InputSensorCalib.tbLOPx(i).Text = Parameter_array_GC1031_R4(122 + 2 * i, 0).ToString
                ' Only the y values of the LOP and FLS curves are divided by their column-5
                ' divisor; x values are shown raw. For example, a y stored as 35 with divisor 10
                ' becomes the text 3.5, written with the current culture's decimal separator.
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array_GC1031_R4(123 + 2 * i, 0) / Parameter_array_GC1031_R4(123 + 2 * i, 5)).ToString
                ' Engine-temperature x values are shown raw. The y values below use the fixed 273
                ' offset instead of a divisor.
                InputSensorCalib.tbETx(i).Text = (Parameter_array_GC1031_R4(56 + 2 * i, 0)).ToString
                ' Temperature y values are stored with an offset of 273, so 373 shows as 100.
                InputSensorCalib.tbETy(i).Text = (Parameter_array_GC1031_R4(57 + 2 * i, 0) - 273).ToString
                InputSensorCalib.tbFLSx(i).Text = (Parameter_array_GC1031_R4(91 + 2 * i, 0)).ToString
                ' The FLS y rows (92, 94 … 110) each have their own column-5 divisor, just like
                ' the LOP y rows.
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array_GC1031_R4(92 + 2 * i, 0) / Parameter_array_GC1031_R4(92 + 2 * i, 5)).ToString
            Next i

            ' The branch depends on the exact item text. Renaming either list entry silently sends
            ' the load to the Else defaults. With no selection, neither text matches and the
            ' defaults are used as well.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then

                For i = 0 To 9
                    ' For the 4-20 mA sensor, both x and y of each S4 point are scaled by their
                    ' own row's column-5 divisor. For example, 200 with divisor 10 shows as 20.
                    InputSensorCalib.tbS4x(i).Text = (Parameter_array_GC1031_R4(153 + 2 * i, 0) / Parameter_array_GC1031_R4(153 + 2 * i, 5)).ToString
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_GC1031_R4(154 + 2 * i, 0) / Parameter_array_GC1031_R4(154 + 2 * i, 5)).ToString
                Next i
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For i = 0 To 9
                    ' 0-5V points use a fixed divisor of 10 instead of column 5, so 25 shows as
                    ' 2.5. The Double becomes text using the current culture's decimal separator.
                    InputSensorCalib.tbS4x(i).Text = Parameter_array_GC1031_R4(153 + 2 * i, 0) / CDbl(10 * 1)
                    ' The y side stays scaled by column 5 exactly as in the 4-20 mA branch. Only
                    ' the x side differs.
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_GC1031_R4(154 + 2 * i, 0) / Parameter_array_GC1031_R4(154 + 2 * i, 5)).ToString
                Next i
            Else
                ' Any other S4 selection ignores rows 153-172 and fills every point with 4 and 10.
                For i = 0 To 9
                    ' These literal texts replace any previous curve in the S4 boxes, so stored
                    ' rows 153-172 have no effect for other sensor types.
                    InputSensorCalib.tbS4x(i).Text = "4"
                    InputSensorCalib.tbS4y(i).Text = "10"
                Next i
            End If
            '___________________________________________________________________________________________________________________
            'Outputs
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R4(173, 0), 106)
            ' Each output uses a pair of rows, source then polarity: A uses 173/174, B 175/176, C
            ' 177/178, D 179/180, E 181/182 and F 183/184. All six sources are set before any
            ' polarity. The source lookup uses 106, not the 22 used for inputs.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R4(175, 0), 106)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R4(177, 0), 106)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R4(179, 0), 106)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R4(181, 0), 106)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R4(183, 0), 106)
            ' Polarity rows are the even numbers 174-184, each one row after its output's source.
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC1031_R4(174, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC1031_R4(176, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC1031_R4(178, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC1031_R4(180, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC1031_R4(182, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC1031_R4(184, 0)
            '___________________________________________________________________________________________________________________
            'Timers
            frmTimers.udCrankTime.Value = Parameter_array_GC1031_R4(185, 0) / Parameter_array_GC1031_R4(185, 5)
            ' Timer rows 185-202 are each divided by their own column-5 divisor. For example, a
            ' crank rest stored as 50 with divisor 10 shows as 5.
            frmTimers.udCrankRest.Value = Parameter_array_GC1031_R4(186, 0) / Parameter_array_GC1031_R4(186, 5)
            frmTimers.udManStartDelay.Value = Parameter_array_GC1031_R4(187, 0) / Parameter_array_GC1031_R4(187, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_GC1031_R4(188, 0) / Parameter_array_GC1031_R4(188, 5)
            frmTimers.udMonOn.Value = Parameter_array_GC1031_R4(189, 0) / Parameter_array_GC1031_R4(189, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_GC1031_R4(190, 0) / Parameter_array_GC1031_R4(190, 5)
            frmTimers.udGenTrans.Value = Parameter_array_GC1031_R4(191, 0) / Parameter_array_GC1031_R4(191, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_GC1031_R4(192, 0) / Parameter_array_GC1031_R4(192, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_GC1031_R4(193, 0) / Parameter_array_GC1031_R4(193, 5)
            frmTimers.udCoolTime.Value = Parameter_array_GC1031_R4(194, 0) / Parameter_array_GC1031_R4(194, 5)
            ' Stop solenoid reads row 196 and fail-to-stop reads row 195, the reverse of the
            ' screen order.
            frmTimers.udStopSol.Value = Parameter_array_GC1031_R4(196, 0) / Parameter_array_GC1031_R4(196, 5)
            frmTimers.udFailStop.Value = Parameter_array_GC1031_R4(195, 0) / Parameter_array_GC1031_R4(195, 5)
            frmTimers.udTransTime.Value = Parameter_array_GC1031_R4(197, 0) / Parameter_array_GC1031_R4(197, 5)
            frmTimers.udPowerSave.Value = Parameter_array_GC1031_R4(198, 0) / Parameter_array_GC1031_R4(198, 5)
            frmTimers.udPageDisplay.Value = Parameter_array_GC1031_R4(199, 0) / Parameter_array_GC1031_R4(199, 5)
            frmTimers.udDeepSleep.Value = Parameter_array_GC1031_R4(200, 0) / Parameter_array_GC1031_R4(200, 5)
            frmTimers.udAudAlarm.Value = Parameter_array_GC1031_R4(201, 0) / Parameter_array_GC1031_R4(201, 5)
            ' From row 197 onward the timers are back in screen order, ending with test mode at
            ' 202.
            frmTimers.udTestMode.Value = Parameter_array_GC1031_R4(202, 0) / Parameter_array_GC1031_R4(202, 5)
            '___________________________________________________________________________________________________________________
            'generator
            frmGenerator.rbAltFitYes.Checked = CBool(Parameter_array_GC1031_R4(203, 0))
            ' Row 203 drives both radio buttons: 0 selects No, and any nonzero value selects Yes.
            ' Both are assigned, so the pair always ends in opposite states.
            frmGenerator.rbAltFitNo.Checked = Not CBool(Parameter_array_GC1031_R4(203, 0))
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC1031_R4(204, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC1031_R4(205, 0)
            frmGenerator.udLoadVolt.Value = Parameter_array_GC1031_R4(206, 0) / Parameter_array_GC1031_R4(206, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_GC1031_R4(207, 0) / Parameter_array_GC1031_R4(207, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_GC1031_R4(208, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC1031_R4(209, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_GC1031_R4(210, 0)

            ' Rows 211 and 212 are scaled like the load voltage and frequency at 206 and 207, each
            ' by its own divisor.
            frmGenerator.udNominalVoltage.Value = Parameter_array_GC1031_R4(211, 0) / Parameter_array_GC1031_R4(211, 5)
            frmGenerator.udNominalFreq.Value = Parameter_array_GC1031_R4(212, 0) / Parameter_array_GC1031_R4(212, 5)

            ' Rows are grouped by kind, not by screen order: under-voltage shutdown/warning is
            ' 213-216 and over-voltage is 217-220. Frequency follows the same pattern at 221-228.
            frmGenerator.chUVShut.CheckState = Parameter_array_GC1031_R4(213, 0)
            frmGenerator.udUVShutTh.Value = Parameter_array_GC1031_R4(214, 0) / Parameter_array_GC1031_R4(214, 5)

            frmGenerator.chOVShut.CheckState = Parameter_array_GC1031_R4(217, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_GC1031_R4(218, 0) / Parameter_array_GC1031_R4(218, 5)

            frmGenerator.chUVWar.CheckState = Parameter_array_GC1031_R4(215, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_GC1031_R4(216, 0) / Parameter_array_GC1031_R4(216, 5)

            frmGenerator.chOVWar.CheckState = Parameter_array_GC1031_R4(219, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_GC1031_R4(220, 0) / Parameter_array_GC1031_R4(220, 5)

            frmGenerator.chUFShut.CheckState = Parameter_array_GC1031_R4(221, 0)
            ' Frequency rows mirror the voltage layout: under-frequency shutdown at 221/222,
            ' warning at 223/224; over-frequency shutdown at 225/226, warning at 227/228.
            frmGenerator.udUFShutTh.Value = Parameter_array_GC1031_R4(222, 0) / Parameter_array_GC1031_R4(222, 5)

            frmGenerator.chOFShut.CheckState = Parameter_array_GC1031_R4(225, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_GC1031_R4(226, 0) / Parameter_array_GC1031_R4(226, 5)

            frmGenerator.chUFWar.CheckState = Parameter_array_GC1031_R4(223, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_GC1031_R4(224, 0) / Parameter_array_GC1031_R4(224, 5)

            frmGenerator.chOFWar.CheckState = Parameter_array_GC1031_R4(227, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_GC1031_R4(228, 0) / Parameter_array_GC1031_R4(228, 5)

            ' The current and load settings run in row order from 229 to 242. Each action selector
            ' is an index, and each threshold or delay is scaled by its own divisor.
            frmGenerator.udCTPri.Value = Parameter_array_GC1031_R4(229, 0) / Parameter_array_GC1031_R4(229, 5)
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_GC1031_R4(230, 0)
            frmGenerator.udOCTh.Value = Parameter_array_GC1031_R4(231, 0) / Parameter_array_GC1031_R4(231, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_GC1031_R4(232, 0) / Parameter_array_GC1031_R4(232, 5)
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_GC1031_R4(233, 0)
            frmGenerator.udGenRate.Value = Parameter_array_GC1031_R4(234, 0) / Parameter_array_GC1031_R4(234, 5)

            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_GC1031_R4(235, 0)
            frmGenerator.udLoadMonTh.Value = Parameter_array_GC1031_R4(236, 0) / Parameter_array_GC1031_R4(236, 5)
            ' The overload group uses rows 235-237 (action, threshold, delay), and the unbalance
            ' group repeats that pattern at 238-240.
            frmGenerator.udOLDelay.Value = Parameter_array_GC1031_R4(237, 0) / Parameter_array_GC1031_R4(237, 5)

            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC1031_R4(238, 0)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_GC1031_R4(239, 0) / Parameter_array_GC1031_R4(239, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_GC1031_R4(240, 0) / Parameter_array_GC1031_R4(240, 5)

            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_GC1031_R4(241, 0)
            ' Row 242 is the last generator row; the mains screen starts at 243.
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_GC1031_R4(242, 0) / Parameter_array_GC1031_R4(242, 5)


            '___________________________________________________________________________________________________________________
            'mains
            frmMains.chMainsMonEn.CheckState = Parameter_array_GC1031_R4(243, 0)
            ' The mains rows run 243-258: enable, system, phase-reversal check and its action,
            ' then four protection groups of three rows each.
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_GC1031_R4(244, 0)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_GC1031_R4(245, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC1031_R4(246, 0)

            frmMains.chUVEnable.CheckState = Parameter_array_GC1031_R4(247, 0)
            ' Each mains protection group is enable, trip, return in consecutive rows. Trip and
            ' return are scaled separately, so they may use different divisors.
            frmMains.udUVTrip.Value = Parameter_array_GC1031_R4(248, 0) / Parameter_array_GC1031_R4(248, 5)
            frmMains.udUVReturn.Value = Parameter_array_GC1031_R4(249, 0) / Parameter_array_GC1031_R4(249, 5)

            frmMains.chOVEnable.CheckState = Parameter_array_GC1031_R4(250, 0)
            frmMains.udOVTrip.Value = Parameter_array_GC1031_R4(251, 0) / Parameter_array_GC1031_R4(251, 5)
            frmMains.udOVReturn.Value = Parameter_array_GC1031_R4(252, 0) / Parameter_array_GC1031_R4(252, 5)

            frmMains.chUFEnable.CheckState = Parameter_array_GC1031_R4(253, 0)
            frmMains.udUFTrip.Value = Parameter_array_GC1031_R4(254, 0) / Parameter_array_GC1031_R4(254, 5)
            frmMains.udUFReturn.Value = Parameter_array_GC1031_R4(255, 0) / Parameter_array_GC1031_R4(255, 5)

            frmMains.chOFEnable.CheckState = Parameter_array_GC1031_R4(256, 0)
            frmMains.udOFTrip.Value = Parameter_array_GC1031_R4(257, 0) / Parameter_array_GC1031_R4(257, 5)
            frmMains.udOFReturn.Value = Parameter_array_GC1031_R4(258, 0) / Parameter_array_GC1031_R4(258, 5)


            '___________________________________________________________________________________________________________________
            'Engine
            frmEngine.udStartAttempts.Value = Parameter_array_GC1031_R4(259, 0) / Parameter_array_GC1031_R4(259, 5)
            ' Engine rows run in screen order from 259 to 281. Enables and selectors are raw, and
            ' every numeric value is divided by its column-5 divisor.
            frmEngine.chDisOil.CheckState = Parameter_array_GC1031_R4(260, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_GC1031_R4(261, 0) / Parameter_array_GC1031_R4(261, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_GC1031_R4(262, 0)

            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_GC1031_R4(263, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_GC1031_R4(264, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_GC1031_R4(265, 0) / Parameter_array_GC1031_R4(265, 5)
            frmEngine.udDisFreq.Value = Parameter_array_GC1031_R4(266, 0) / Parameter_array_GC1031_R4(266, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_GC1031_R4(267, 0) / Parameter_array_GC1031_R4(267, 5)
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC1031_R4(268, 0)
            frmEngine.udTeeth.Value = Parameter_array_GC1031_R4(269, 0) / Parameter_array_GC1031_R4(269, 5)
            frmEngine.chUSShut.CheckState = Parameter_array_GC1031_R4(270, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_GC1031_R4(271, 0) / Parameter_array_GC1031_R4(271, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_GC1031_R4(272, 0) / Parameter_array_GC1031_R4(272, 5)
            ' Over-speed has threshold and delay rows but no enable row, so rows 273-275 follow
            ' straight after the under-speed group 270-272.
            frmEngine.udOSShutTh.Value = Parameter_array_GC1031_R4(273, 0) / Parameter_array_GC1031_R4(273, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_GC1031_R4(274, 0) / Parameter_array_GC1031_R4(274, 5)
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_GC1031_R4(275, 0) / Parameter_array_GC1031_R4(275, 5)
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC1031_R4(276, 0)
            frmEngine.udLowBatTh.Value = Parameter_array_GC1031_R4(277, 0) / Parameter_array_GC1031_R4(277, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_GC1031_R4(278, 0) / Parameter_array_GC1031_R4(278, 5)

            ' The high-battery group repeats the low-battery layout, one row each for action,
            ' threshold and delay (279-281).
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC1031_R4(279, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_GC1031_R4(280, 0) / Parameter_array_GC1031_R4(280, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_GC1031_R4(281, 0) / Parameter_array_GC1031_R4(281, 5)
            '___________________________________________________________________________________________________________________
            'Maintenance

            Dim provider1 As New DateTimeFormatInfo With {.ShortDatePattern = "dd/MM/yyyy", .DateSeparator = "/"}
            ' Rows 284, 285 and 286 are day, month and year, joined to match the dd/MM/yyyy
            ' pattern of provider1.
            Dim date_str As String = Parameter_array_GC1031_R4(284, 0) & "/" & Parameter_array_GC1031_R4(285, 0) & "/" & Parameter_array_GC1031_R4(286, 0)
            'dd/MM/yyyy
            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_GC1031_R4(282, 0)
            ' The day/month/year text built above is parsed in the next statement day-first
            ' through provider1, independent of the machine's culture. For example, day 5 and
            ' month 3 give "5/3/…", read as the fifth of March. Single-digit parts need no leading
            ' zero.
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_GC1031_R4(283, 0) / Parameter_array_GC1031_R4(283, 5)
            ' A combination that is not a real date, such as month 13, throws here. The governor
            ' settings and input names below then stay unloaded.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(date_str, provider1)

            ' Governor rows run 287-306 but are not read strictly in order. Row 296 is read early,
            ' and row 298 is read before 297.
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_GC1031_R4(287, 0)
            frmGovernor.udActSpeed1.Value = Parameter_array_GC1031_R4(288, 0) / Parameter_array_GC1031_R4(288, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_GC1031_R4(289, 0)
            ' Set-speed selection reads row 296, outside the 287-295 run around it.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_GC1031_R4(296, 0)
            ' Crank boost and droop (row 297) are assigned unscaled, unlike the other governor
            ' values, which divide by column 5.
            frmGovernor.udCrankBoost1.Value = Parameter_array_GC1031_R4(290, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_GC1031_R4(291, 0) / Parameter_array_GC1031_R4(291, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_GC1031_R4(292, 0) / Parameter_array_GC1031_R4(292, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_GC1031_R4(293, 0) / Parameter_array_GC1031_R4(293, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_GC1031_R4(294, 0) / Parameter_array_GC1031_R4(294, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_GC1031_R4(295, 0) / Parameter_array_GC1031_R4(295, 5)
            frmGovernor.udGenSetSpeed.Value = Parameter_array_GC1031_R4(298, 0) / Parameter_array_GC1031_R4(298, 5)
            frmGovernor.udDroop1.Value = Parameter_array_GC1031_R4(297, 0)
            ' The three PID gains use rows 299-301, each with its own divisor, so gains with
            ' fractional parts can be stored as whole numbers.
            frmGovernor.udGenPIDKp.Value = Parameter_array_GC1031_R4(299, 0) / Parameter_array_GC1031_R4(299, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_GC1031_R4(300, 0) / Parameter_array_GC1031_R4(300, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_GC1031_R4(301, 0) / Parameter_array_GC1031_R4(301, 5)
            frmGovernor.udGenDither.Value = Parameter_array_GC1031_R4(302, 0) / Parameter_array_GC1031_R4(302, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_GC1031_R4(303, 0) / Parameter_array_GC1031_R4(303, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_GC1031_R4(304, 0) / Parameter_array_GC1031_R4(304, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_GC1031_R4(305, 0) / Parameter_array_GC1031_R4(305, 5)
            ' Row 306 is the last parameter row read here. The remaining fields come from the
            ' separate string list.
            frmGovernor.udRunSteps.Value = Parameter_array_GC1031_R4(306, 0) / Parameter_array_GC1031_R4(306, 5)

            '___________________________________________________________________________________________________________________

            DigitalInputs.tbDIAName.Text = CStr(Aux_Inputs_Strings(0).ToString).TrimEnd()
            ' Entries 0-4 name digital inputs A-E in order. TrimEnd removes trailing whitespace,
            ' so a stored "Fuel   " shows as "Fuel". A Nothing entry makes ToString throw, which
            ' ends the load with False.
            DigitalInputs.tbDIBName.Text = CStr(Aux_Inputs_Strings(1).ToString).TrimEnd()
            DigitalInputs.tbDICName.Text = CStr(Aux_Inputs_Strings(2).ToString).TrimEnd()
            DigitalInputs.tbDIDName.Text = CStr(Aux_Inputs_Strings(3).ToString).TrimEnd()
            DigitalInputs.tbDIEName.Text = CStr(Aux_Inputs_Strings(4).ToString).TrimEnd()
            ' Entries 5-8 go to the sensor screen in this order: DIF name, engine-temperature
            ' input, DIH input and S4 input.
            InputSensorCalib.tbDIFName.Text = CStr(Aux_Inputs_Strings(5).ToString).TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = CStr(Aux_Inputs_Strings(6).ToString).TrimEnd()
            InputSensorCalib.tbDIHName.Text = CStr(Aux_Inputs_Strings(7).ToString).TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = CStr(Aux_Inputs_Strings(8).ToString).TrimEnd()
            ' Entry 9 of the same string list holds the profile id rather than an input name.
            frmModule.tbProfileId.Text = CStr(Aux_Inputs_Strings(9).ToString).TrimEnd()

        Catch ex As Exception
            ' The exception is discarded without a message, so the caller only learns that loading
            ' failed, not which row caused it.
            Return False
        End Try

        ' Reached only when every assignment above succeeded.
        Return True
    End Function


End Module
