' Copies a loaded parameter table into the configuration forms so that each control shows its
' stored setting. Each setting has its own row in Parameter_array_GC1031_R6, and column 0 of that
' row holds the stored value. Where a control shows a scaled quantity, the code divides that value
' by column 5 of the same row. Lists whose item text comes from GetStringFromInteger are matched
' by text, and the other lists are matched by index. Input names and the profile id are taken from
' Aux_Inputs_Strings32. All of the copying runs in one Try block, so the Boolean result tells the
' caller whether every assignment went through.
Partial Module M_GC1031__R6
    ''' <summary>
    ''' Reads the table and the name array as they stand, so both need to be filled before this is
    ''' called. Returns True only after the last assignment. It returns False as soon as any
    ''' assignment throws. Controls set before the failing one keep their new values, because
    ''' nothing is rolled back.
    ''' </summary>
    Function InitialiseControlsFromFile_GC1031_R6() As Boolean
        Try
            With frmModule
                ' Row numbers, not statement order, tie a control to its setting. Several groups
                ' below read rows out of sequence, so changing an index moves a control onto a
                ' different setting. A SelectedIndex outside the list's item range throws, and the
                ' load ends with False.
                .cbPowerOnMode.SelectedIndex = Parameter_array_GC1031_R6(0, 0)
                ' An integer row value converts to the CheckState enumeration: 0 is Unchecked, 1
                ' is Checked and 2 is Indeterminate.
                .chPowerOnLampTest.CheckState = Parameter_array_GC1031_R6(1, 0)
                .chDeepSleepEn.CheckState = Parameter_array_GC1031_R6(2, 0)
                .chHistogramEn.CheckState = Parameter_array_GC1031_R6(3, 0)
                .chAutoClearWarningEnable.CheckState = Parameter_array_GC1031_R6(4, 0)
                .cbLanguage.SelectedIndex = Parameter_array_GC1031_R6(5, 0)
                ' The raw value goes to NumericUpDown.Value without scaling. A value outside the
                ' control's Minimum to Maximum range throws ArgumentOutOfRangeException.
                .udContrast.Value = Parameter_array_GC1031_R6(6, 0)
                .chPowerSaveMode.CheckState = Parameter_array_GC1031_R6(7, 0)
                .cbCommMode.SelectedIndex = Parameter_array_GC1031_R6(8, 0)
                .udMBSlave.Text = Parameter_array_GC1031_R6(9, 0).ToString
                .cbMBBaudrate.SelectedIndex = Parameter_array_GC1031_R6(10, 0)
                .cbParityBit.SelectedIndex = Parameter_array_GC1031_R6(11, 0)
                .cbexOption.SelectedIndex = Parameter_array_GC1031_R6(12, 0)
                .cbCycl.SelectedIndex = Parameter_array_GC1031_R6(13, 0)
                ' This list is matched by item text. GetStringFromInteger turns the stored number
                ' into a string, with 200 as its second argument, and an item is selected only
                ' when that string equals one of the list's items.
                .cbEvOcc.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R6(14, 0), 200)
                ' Row 15 is read in one of two ways, depending on the occurrence chosen just
                ' above. When the first occurrence item is selected, row 15 is an index into the
                ' day list. Otherwise it is a plain number for the day up-down control. For this
                ' reason the occurrence row has to be applied before this test.
                If .cbEvOcc.SelectedIndex = 0 Then
                    .cbEvDay.SelectedIndex = Parameter_array_GC1031_R6(15, 0)
                Else
                    .ndEvDay.Value = Parameter_array_GC1031_R6(15, 0)
                End If
                ' The variables hour and min are shared by all three start times, and each is
                ' overwritten before its picker is set.
                Dim hour As Integer = 0, min As Integer = 0
                Dim myDateFormat As New Globalization.DateTimeFormatInfo
                myDateFormat.TimeSeparator = ":"
                ' The start time is packed as hours times 100 plus minutes. For example, 1430
                ' gives 1430 \ 100 = 14 and 1430 Mod 100 = 30, so the picker shows today at 14:30.
                ' The date part is simply today's date and comes from no row.
                Dim tempEvStart As Integer = Parameter_array_GC1031_R6(16, 0)
                hour = tempEvStart \ 100
                min = tempEvStart Mod 100
                .dpStart.Value = Today.AddHours(hour).AddMinutes(min)
                .chbECOcise.CheckState = Parameter_array_GC1031_R6(17, 0)
                .cb45minBO.SelectedIndex = Parameter_array_GC1031_R6(18, 0)
                .cbEvMon1.SelectedIndex = Parameter_array_GC1031_R6(19, 0)
                ' The second and third schedule entries always read their day as a plain number,
                ' unlike the first entry, whose reading depends on the occurrence selection.
                .ndEvDay1.Value = Parameter_array_GC1031_R6(20, 0)
                myDateFormat.TimeSeparator = ":"
                ' Uses the same hours-and-minutes packing as the first start time. For example,
                ' 905 gives hour 9 and minute 5.
                Dim tempEvStart1 As Integer = Parameter_array_GC1031_R6(21, 0)
                hour = tempEvStart1 \ 100
                min = tempEvStart1 Mod 100
                .dpEvStart1.Value = Today.AddHours(hour).AddMinutes(min)
                .cbEvMon2.SelectedIndex = Parameter_array_GC1031_R6(22, 0)
                .ndEvDay2.Value = Parameter_array_GC1031_R6(23, 0)
                myDateFormat.TimeSeparator = ":"
                ' The third start time uses the same packing again, read from row 24.
                Dim tempEvStart2 As Integer = Parameter_array_GC1031_R6(24, 0)
                hour = tempEvStart2 \ 100
                min = tempEvStart2 Mod 100
                .dpEvStart2.Value = Today.AddHours(hour).AddMinutes(min)
            End With
            With DigitalInputs
                ' Each of the five inputs takes five consecutive rows, in the order source,
                ' polarity, action, activation and delay. These blocks start at rows 25, 30, 35,
                ' 40 and 45. Only the source is matched by text, with 24 as the second argument to
                ' GetStringFromInteger.
                .cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R6(25, 0), 24)
                .cbDIAPolarity.SelectedIndex = Parameter_array_GC1031_R6(26, 0)
                .cbDIAAction.SelectedIndex = Parameter_array_GC1031_R6(27, 0)
                .cbDIAActiv.SelectedIndex = Parameter_array_GC1031_R6(28, 0)
                .udDIADelay.Value = Parameter_array_GC1031_R6(29, 0)
                .cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R6(30, 0), 24)
                .cbDIBPolarity.SelectedIndex = Parameter_array_GC1031_R6(31, 0)
                .cbDIBAction.SelectedIndex = Parameter_array_GC1031_R6(32, 0)
                .cbDIBActiv.SelectedIndex = Parameter_array_GC1031_R6(33, 0)
                .udDIBDelay.Value = Parameter_array_GC1031_R6(34, 0)
                .cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R6(35, 0), 24)
                .cbDICPolarity.SelectedIndex = Parameter_array_GC1031_R6(36, 0)
                .cbDICAction.SelectedIndex = Parameter_array_GC1031_R6(37, 0)
                .cbDICActiv.SelectedIndex = Parameter_array_GC1031_R6(38, 0)
                .udDICDelay.Value = Parameter_array_GC1031_R6(39, 0)
                .cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R6(40, 0), 24)
                .cbDIDPolarity.SelectedIndex = Parameter_array_GC1031_R6(41, 0)
                .cbDIDAction.SelectedIndex = Parameter_array_GC1031_R6(42, 0)
                .cbDIDActiv.SelectedIndex = Parameter_array_GC1031_R6(43, 0)
                .udDIDDelay.Value = Parameter_array_GC1031_R6(44, 0)
                .cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R6(45, 0), 24)
                .cbDIEPolarity.SelectedIndex = Parameter_array_GC1031_R6(46, 0)
                .cbDIEAction.SelectedIndex = Parameter_array_GC1031_R6(47, 0)
                .cbDIEActiv.SelectedIndex = Parameter_array_GC1031_R6(48, 0)
                .udDIEDelay.Value = Parameter_array_GC1031_R6(49, 0)
            End With

            With InputSensorCalib
                ' The three analog source selections come from rows 112, 50 and 77, which are not
                ' next to each other in the table.
                .cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC1031_R6(112, 0)
                .cbAnalogHwtSource.SelectedIndex = Parameter_array_GC1031_R6(50, 0)
                .cbAnalogFLSSource.SelectedIndex = Parameter_array_GC1031_R6(77, 0)

                ' The digital blocks here use the same five-row order as the input form. Engine
                ' temperature uses rows 51 to 55, the H input rows 78 to 82, S4 rows 144 to 148,
                ' and the resistive LOP input rows 113 to 117.
                .cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R6(51, 0), 24)
                .cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC1031_R6(52, 0)
                .cbEngineTempDIAction.SelectedIndex = Parameter_array_GC1031_R6(53, 0)
                .cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC1031_R6(54, 0)
                .udEngineTempDIDelay.Value = Parameter_array_GC1031_R6(55, 0)

                .cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R6(78, 0), 24)
                .cbDIHPolarity.SelectedIndex = Parameter_array_GC1031_R6(79, 0)
                .cbDIHAction.SelectedIndex = Parameter_array_GC1031_R6(80, 0)
                .cbDIHActiv.SelectedIndex = Parameter_array_GC1031_R6(81, 0)
                .udDIHDelay.Value = Parameter_array_GC1031_R6(82, 0)

                ' The S4 sensor selection is set here, ahead of the curve loops below, because a
                ' later branch reads this control's selected item.
                .cbS4SensorSelection.SelectedIndex = Parameter_array_GC1031_R6(143, 0)
                .cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R6(144, 0), 24)
                .cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC1031_R6(145, 0)
                .cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC1031_R6(146, 0)
                .cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC1031_R6(147, 0)
                .udS4DigitalInputDelay.Value = Parameter_array_GC1031_R6(148, 0)

                .cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R6(113, 0), 24)
                .cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC1031_R6(114, 0)
                .cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC1031_R6(115, 0)
                .cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC1031_R6(116, 0)
                .udLOPResistiveDIDelay.Value = Parameter_array_GC1031_R6(117, 0)

                ' Row 56 sits between the engine temperature digital block and that sensor's curve
                ' rows.
                .cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC1031_R6(56, 0)
                .chFlsShutdownEnable.CheckState = Parameter_array_GC1031_R6(83, 0)
                ' The stored value is divided by the divisor in column 5 of its row. For example,
                ' 125 with a divisor of 10 shows 12.5. A divisor of 0 makes the assignment throw,
                ' as does a result outside the control's range, and the load then returns False.
                .udFuelShutThresh.Value = Parameter_array_GC1031_R6(84, 0) / Parameter_array_GC1031_R6(84, 5)
                .chFlsWarningEnable.CheckState = Parameter_array_GC1031_R6(85, 0)
                .udFuelNotThresh.Value = Parameter_array_GC1031_R6(86, 0) / Parameter_array_GC1031_R6(86, 5)
                .udFuelCap.Value = Parameter_array_GC1031_R6(87, 0) / Parameter_array_GC1031_R6(87, 5)
                .chFuelTheftAlarm.CheckState = Parameter_array_GC1031_R6(88, 0)
                .udFuelTheftTh.Value = Parameter_array_GC1031_R6(89, 0) / Parameter_array_GC1031_R6(89, 5)
                .cbFuelAction.SelectedIndex = Parameter_array_GC1031_R6(90, 0)
                .cbFlsReference.SelectedIndex = Parameter_array_GC1031_R6(91, 0)
                ' The resistive LOP shutdown and warning settings occupy rows 118 to 122,
                ' alternating enable and threshold, with the fault action last.
                .chLOPShutDownEnable.CheckState = Parameter_array_GC1031_R6(118, 0)
                .udLOPShutDownThreshold.Value = Parameter_array_GC1031_R6(119, 0) / Parameter_array_GC1031_R6(119, 5)
                .chLOPLevelWarningEnable.CheckState = Parameter_array_GC1031_R6(120, 0)
                .udLOPWarningThreshold.Value = Parameter_array_GC1031_R6(121, 0) / Parameter_array_GC1031_R6(121, 5)
                .cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC1031_R6(122, 0)
                .chS4ShutdownEnable.CheckState = Parameter_array_GC1031_R6(149, 0)
                .udS4ShutdownThreshold.Value = Parameter_array_GC1031_R6(150, 0) / Parameter_array_GC1031_R6(119, 5)
                .chS4WarningEnable.CheckState = Parameter_array_GC1031_R6(151, 0)
                .udS4WarningThreshold.Value = Parameter_array_GC1031_R6(152, 0) / Parameter_array_GC1031_R6(121, 5)
                .cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC1031_R6(153, 0)
                ' Each curve has ten calibration points, stored as an x row followed by its y row.
                ' For ind 0 the LOP pair is rows 123 and 124, and for ind 9 it is rows 141 and
                ' 142. The engine temperature pairs run from 57/58 to 75/76, and the fuel level
                ' pairs from 92/93 to 110/111.
                For ind = 0 To 9
                    .tbLOPx(ind).Text = Parameter_array_GC1031_R6(123 + 2 * ind, 0).ToString
                    ' Only the y side is divided by its column 5 divisor. The x side is shown
                    ' exactly as stored.
                    .tbLOPy(ind).Text = (Parameter_array_GC1031_R6(124 + 2 * ind, 0) / Parameter_array_GC1031_R6(124 + 2 * ind, 5)).ToString
                    .tbETx(ind).Text = Parameter_array_GC1031_R6(57 + 2 * ind, 0).ToString
                    ' Engine temperature y values are not divided. Instead a fixed 273 is
                    ' subtracted, so a stored 363 shows as 90.
                    .tbETy(ind).Text = (Parameter_array_GC1031_R6(58 + 2 * ind, 0) - 273).ToString

                    .tbFLSx(ind).Text = Parameter_array_GC1031_R6(92 + 2 * ind, 0).ToString
                    .tbFLSy(ind).Text = (Parameter_array_GC1031_R6(93 + 2 * ind, 0) / Parameter_array_GC1031_R6(93 + 2 * ind, 5)).ToString
                Next
                ' How the S4 curve is laid out depends on the selected sensor text. For the first
                ' text, x and y are both scaled by column 5. For the second text, x is divided by
                ' a fixed 10. Any other selection fills all ten points with fixed values and does
                ' not read rows 154 to 173.
                If .cbS4SensorSelection.SelectedItem = "LOP 4-20mA Sensor" Then
                    For ind = 0 To 9
                        .tbS4x(ind).Text = (Parameter_array_GC1031_R6(154 + 2 * ind, 0) / Parameter_array_GC1031_R6(154 + 2 * ind, 5)).ToString
                        .tbS4y(ind).Text = (Parameter_array_GC1031_R6(155 + 2 * ind, 0) / Parameter_array_GC1031_R6(155 + 2 * ind, 5)).ToString
                    Next
                ElseIf .cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                    For ind = 0 To 9
                        ' Dividing a whole number by 10 gives a fractional result, which is
                        ' converted to text implicitly. For example, 45 becomes 4.5.
                        .tbS4x(ind).Text = Parameter_array_GC1031_R6(154 + 2 * ind, 0) / 10
                        .tbS4y(ind).Text = (Parameter_array_GC1031_R6(155 + 2 * ind, 0) / Parameter_array_GC1031_R6(155 + 2 * ind, 5)).ToString
                    Next
                Else
                    For ind = 0 To 9
                        .tbS4x(ind).Text = 4
                        .tbS4y(ind).Text = NumberOfAuxiliaryStings1X
                    Next
                End If
            End With

            With frmOutputs

                ' Output sources are matched by text, with 108 as the second argument to
                ' GetStringFromInteger. Each output's source is on an even row (174, 176 and so on
                ' up to 184), and its polarity is on the odd row right after it.
                .cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R6(174, 0), 108)
                .cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R6(176, 0), 108)
                .cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R6(178, 0), 108)
                .cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R6(180, 0), 108)
                .cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R6(182, 0), 108)
                .cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R6(184, 0), 108)

                .cbDOAPol.SelectedIndex = Parameter_array_GC1031_R6(175, 0)
                .cbDOBPol.SelectedIndex = Parameter_array_GC1031_R6(177, 0)
                .cbDOCPol.SelectedIndex = Parameter_array_GC1031_R6(179, 0)
                .cbDODPol.SelectedIndex = Parameter_array_GC1031_R6(181, 0)
                .cbDOEPol.SelectedIndex = Parameter_array_GC1031_R6(183, 0)
                .cbDOFPol.SelectedIndex = Parameter_array_GC1031_R6(185, 0)

            End With

            With frmTimers
                ' Every timer is divided by its own column 5 divisor, so a divisor of 1 shows the
                ' stored number unchanged.
                .udCrankTime.Value = Parameter_array_GC1031_R6(186, 0) / Parameter_array_GC1031_R6(186, 5)
                .udCrankRest.Value = Parameter_array_GC1031_R6(187, 0) / Parameter_array_GC1031_R6(187, 5)
                .udManStartDelay.Value = Parameter_array_GC1031_R6(188, 0) / Parameter_array_GC1031_R6(188, 5)
                .udAutoStartDelay.Value = Parameter_array_GC1031_R6(189, 0) / Parameter_array_GC1031_R6(189, 5)
                .udMonOn.Value = Parameter_array_GC1031_R6(190, 0) / Parameter_array_GC1031_R6(190, 5)
                .udMainsTrans.Value = Parameter_array_GC1031_R6(191, 0) / Parameter_array_GC1031_R6(191, 5)
                .udGenTrans.Value = Parameter_array_GC1031_R6(192, 0) / Parameter_array_GC1031_R6(192, 5)
                .udWarmUpDelay.Value = Parameter_array_GC1031_R6(193, 0) / Parameter_array_GC1031_R6(193, 5)
                .udReturnDelay.Value = Parameter_array_GC1031_R6(194, 0) / Parameter_array_GC1031_R6(194, 5)
                .udCoolTime.Value = Parameter_array_GC1031_R6(195, 0) / Parameter_array_GC1031_R6(195, 5)
                ' Rows 196 and 197 are read in swapped statement order. Row 197 feeds udStopSol,
                ' and row 196 feeds udFailStop.
                .udStopSol.Value = Parameter_array_GC1031_R6(197, 0) / Parameter_array_GC1031_R6(197, 5)
                .udFailStop.Value = Parameter_array_GC1031_R6(196, 0) / Parameter_array_GC1031_R6(196, 5)
                .udTransTime.Value = Parameter_array_GC1031_R6(198, 0) / Parameter_array_GC1031_R6(198, 5)
                .udPowerSave.Value = Parameter_array_GC1031_R6(199, 0) / Parameter_array_GC1031_R6(199, 5)
                .udPageDisplay.Value = Parameter_array_GC1031_R6(200, 0) / Parameter_array_GC1031_R6(200, 5)
                .udDeepSleep.Value = Parameter_array_GC1031_R6(201, 0) / Parameter_array_GC1031_R6(201, 5)
                .udAudAlarm.Value = Parameter_array_GC1031_R6(202, 0) / Parameter_array_GC1031_R6(202, 5)
                .udTestMode.Value = Parameter_array_GC1031_R6(203, 0) / Parameter_array_GC1031_R6(203, 5)
            End With

            With frmGenerator
                ' Convert.ToBoolean maps 0 to False and any other number to True. Both radio
                ' buttons are set from that result, so exactly one of them ends up checked.
                .rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC1031_R6(204, 0))
                .rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_GC1031_R6(204, 0))

                .cbPoles.SelectedIndex = Parameter_array_GC1031_R6(205, 0)
                .cbACSys.SelectedIndex = Parameter_array_GC1031_R6(206, 0)
                .udLoadVolt.Value = Parameter_array_GC1031_R6(207, 0) / Parameter_array_GC1031_R6(207, 5)
                .udLoadFreq.Value = Parameter_array_GC1031_R6(208, 0) / Parameter_array_GC1031_R6(208, 5)
                .chAltPhRevDetection.CheckState = Parameter_array_GC1031_R6(209, 0)
                .cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC1031_R6(210, 0)
                .cbLMAutoLoadTfr.CheckState = Parameter_array_GC1031_R6(211, 0)
                .udNominalVoltage.Value = Parameter_array_GC1031_R6(212, 0) / Parameter_array_GC1031_R6(212, 5)
                .udNominalFreq.Value = Parameter_array_GC1031_R6(213, 0) / Parameter_array_GC1031_R6(213, 5)
                .chUVShut.CheckState = Parameter_array_GC1031_R6(214, 0)
                .udUVShutTh.Value = Parameter_array_GC1031_R6(215, 0) / Parameter_array_GC1031_R6(215, 5)
                ' The shutdown and warning pairs are not read in row order. The voltage pairs are
                ' interleaved as 214–215, 218–219, 216–217 and 220–221, and the frequency pairs
                ' follow the same pattern from 222 to 229.
                .chOVShut.CheckState = Parameter_array_GC1031_R6(218, 0)
                .udOVShutTh.Value = Parameter_array_GC1031_R6(219, 0) / Parameter_array_GC1031_R6(219, 5)
                .chUVWar.CheckState = Parameter_array_GC1031_R6(216, 0)
                .udUVWarTh.Value = Parameter_array_GC1031_R6(217, 0) / Parameter_array_GC1031_R6(217, 5)
                .chOVWar.CheckState = Parameter_array_GC1031_R6(220, 0)
                .udOVWarTh.Value = Parameter_array_GC1031_R6(221, 0) / Parameter_array_GC1031_R6(221, 5)
                .chUFShut.CheckState = Parameter_array_GC1031_R6(222, 0)
                .udUFShutTh.Value = Parameter_array_GC1031_R6(223, 0) / Parameter_array_GC1031_R6(223, 5)
                .chOFShut.CheckState = Parameter_array_GC1031_R6(226, 0)
                .udOFShutTh.Value = Parameter_array_GC1031_R6(227, 0) / Parameter_array_GC1031_R6(227, 5)
                .chUFWar.CheckState = Parameter_array_GC1031_R6(224, 0)
                .udUFWarTh.Value = Parameter_array_GC1031_R6(225, 0) / Parameter_array_GC1031_R6(225, 5)
                .chOFWar.CheckState = Parameter_array_GC1031_R6(228, 0)
                .udOFWarTh.Value = Parameter_array_GC1031_R6(229, 0) / Parameter_array_GC1031_R6(229, 5)
                .udCTPri.Value = Parameter_array_GC1031_R6(230, 0) / Parameter_array_GC1031_R6(230, 5)
                ' The over-current and overload blocks each keep action, threshold and delay in
                ' consecutive rows (231 to 233 and 236 to 238). The unbalance block uses rows 239
                ' to 241 in the same order.
                .cbOCAction.SelectedIndex = Parameter_array_GC1031_R6(231, 0)
                .udOCTh.Value = Parameter_array_GC1031_R6(232, 0) / Parameter_array_GC1031_R6(232, 5)
                .udOCDelay.Value = Parameter_array_GC1031_R6(233, 0) / Parameter_array_GC1031_R6(233, 5)
                .cbCTLocation.SelectedIndex = Parameter_array_GC1031_R6(234, 0)
                .udGenRate.Value = Parameter_array_GC1031_R6(235, 0) / Parameter_array_GC1031_R6(235, 5)
                .cbOLAction.SelectedIndex = Parameter_array_GC1031_R6(236, 0)
                .udLoadMonTh.Value = Parameter_array_GC1031_R6(237, 0) / Parameter_array_GC1031_R6(237, 5)
                .udOLDelay.Value = Parameter_array_GC1031_R6(238, 0) / Parameter_array_GC1031_R6(238, 5)
                .cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC1031_R6(239, 0)
                .udLoadUnbalTh1.Value = Parameter_array_GC1031_R6(240, 0) / Parameter_array_GC1031_R6(240, 5)
                .udLoadUnbalDelay1.Value = Parameter_array_GC1031_R6(241, 0) / Parameter_array_GC1031_R6(241, 5)
                .chExtOLTripEn.CheckState = Parameter_array_GC1031_R6(242, 0)
                .udExtOLTripThresh.Value = Parameter_array_GC1031_R6(243, 0) / Parameter_array_GC1031_R6(243, 5)
            End With

            With frmMains
                ' The mains settings read rows 244 to 259 in order. Each trip and return threshold
                ' is divided by its own column 5 divisor.
                .chMainsMonEn.CheckState = Parameter_array_GC1031_R6(244, 0)
                .cbMainsSys11.SelectedIndex = Parameter_array_GC1031_R6(245, 0)
                .cbMainsPhRevDetection.CheckState = Parameter_array_GC1031_R6(246, 0)
                .cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC1031_R6(247, 0)
                .chUVEnable.CheckState = Parameter_array_GC1031_R6(248, 0)
                .udUVTrip.Value = Parameter_array_GC1031_R6(249, 0) / Parameter_array_GC1031_R6(249, 5)
                .udUVReturn.Value = Parameter_array_GC1031_R6(250, 0) / Parameter_array_GC1031_R6(250, 5)
                .chOVEnable.CheckState = Parameter_array_GC1031_R6(251, 0)
                .udOVTrip.Value = Parameter_array_GC1031_R6(252, 0) / Parameter_array_GC1031_R6(252, 5)
                .udOVReturn.Value = Parameter_array_GC1031_R6(253, 0) / Parameter_array_GC1031_R6(253, 5)
                .chUFEnable.CheckState = Parameter_array_GC1031_R6(254, 0)
                .udUFTrip.Value = Parameter_array_GC1031_R6(255, 0) / Parameter_array_GC1031_R6(255, 5)
                .udUFReturn.Value = Parameter_array_GC1031_R6(256, 0) / Parameter_array_GC1031_R6(256, 5)
                .chOFEnable.CheckState = Parameter_array_GC1031_R6(257, 0)
                .udOFTrip.Value = Parameter_array_GC1031_R6(258, 0) / Parameter_array_GC1031_R6(258, 5)
                .udOFReturn.Value = Parameter_array_GC1031_R6(259, 0) / Parameter_array_GC1031_R6(259, 5)
            End With

            With frmEngine
                ' The engine group reads rows 260 to 282 in order. Every numeric entry, counts
                ' such as start attempts included, goes through its column 5 divisor.
                .udStartAttempts.Value = Parameter_array_GC1031_R6(260, 0) / Parameter_array_GC1031_R6(260, 5)
                .chDisOil.CheckState = Parameter_array_GC1031_R6(261, 0)
                .udDisOilTh.Value = Parameter_array_GC1031_R6(262, 0) / Parameter_array_GC1031_R6(262, 5)
                .chPresMonStartSwitch.CheckState = Parameter_array_GC1031_R6(263, 0)
                .chPresMonStartSensor.CheckState = Parameter_array_GC1031_R6(264, 0)
                .chDisOilSwitch.CheckState = Parameter_array_GC1031_R6(265, 0)
                .udPresTranTime.Value = Parameter_array_GC1031_R6(266, 0) / Parameter_array_GC1031_R6(266, 5)
                .udDisFreq.Value = Parameter_array_GC1031_R6(267, 0) / Parameter_array_GC1031_R6(267, 5)
                .udDisSpeed.Value = Parameter_array_GC1031_R6(268, 0) / Parameter_array_GC1031_R6(268, 5)
                .cbEngineSpeed.SelectedIndex = Parameter_array_GC1031_R6(269, 0)
                .udTeeth.Value = Parameter_array_GC1031_R6(270, 0) / Parameter_array_GC1031_R6(270, 5)
                .chUSShut.CheckState = Parameter_array_GC1031_R6(271, 0)
                .udUSShutTh.Value = Parameter_array_GC1031_R6(272, 0) / Parameter_array_GC1031_R6(272, 5)
                .udUSShutDelay.Value = Parameter_array_GC1031_R6(273, 0) / Parameter_array_GC1031_R6(273, 5)
                .udOSShutTh.Value = Parameter_array_GC1031_R6(274, 0) / Parameter_array_GC1031_R6(274, 5)
                .udOSShutDelay.Value = Parameter_array_GC1031_R6(275, 0) / Parameter_array_GC1031_R6(275, 5)
                .udOvrSpdLmit2.Value = Parameter_array_GC1031_R6(276, 0) / Parameter_array_GC1031_R6(276, 5)
                .cbLowBatAction.SelectedIndex = Parameter_array_GC1031_R6(277, 0)
                .udLowBatTh.Value = Parameter_array_GC1031_R6(278, 0) / Parameter_array_GC1031_R6(278, 5)
                .udLowBatDelay.Value = Parameter_array_GC1031_R6(279, 0) / Parameter_array_GC1031_R6(279, 5)
                .cbHighBatAction.SelectedIndex = Parameter_array_GC1031_R6(280, 0)
                .udHighBatTh.Value = Parameter_array_GC1031_R6(281, 0) / Parameter_array_GC1031_R6(281, 5)
                .udHighBatDelay.Value = Parameter_array_GC1031_R6(282, 0) / Parameter_array_GC1031_R6(282, 5)
            End With

            ' The service due date is assembled as text in day/month/year order. It is parsed with
            ' this dd/MM/yyyy pattern and a "/" separator, so the result does not depend on the
            ' machine's regional date settings.
            Dim mnDateFormat As New Globalization.DateTimeFormatInfo
            mnDateFormat.ShortDatePattern = "dd/MM/yyyy"
            mnDateFormat.DateSeparator = "/"
            ' Rows 285, 286 and 287 supply the day, month and year. They are joined without zero
            ' padding, which the parse accepts because Convert.ToDateTime is not an exact-format
            ' parse. A combination that is not a real date, such as month 13, throws, and the load
            ' returns False.
            Dim tempMnDueDt As String = CStr(Parameter_array_GC1031_R6(285, 0)) & "/" _
                & CStr(Parameter_array_GC1031_R6(286, 0)) & "/" & CStr(Parameter_array_GC1031_R6(287, 0))
            With frmMaintenance
                .cbMnanceAction.SelectedIndex = Parameter_array_GC1031_R6(283, 0)
                .udMnanceHrsValue.Value = Parameter_array_GC1031_R6(284, 0) / Parameter_array_GC1031_R6(284, 5)
                .dpMnanceSerDueDate.Value = Convert.ToDateTime(tempMnDueDt, mnDateFormat)
            End With

            With frmGovernor
                ' Most governor settings are scaled by column 5. Row 302 is read early, for the
                ' set-speed selection, and row 303 is read late, for droop.
                .cbGovActApp.SelectedIndex = Parameter_array_GC1031_R6(288, 0)
                .udActSpeed1.Value = Parameter_array_GC1031_R6(289, 0) / Parameter_array_GC1031_R6(289, 5)
                .cbActDir1.SelectedIndex = Parameter_array_GC1031_R6(290, 0)
                .cbSetSpeedSel1.SelectedIndex = Parameter_array_GC1031_R6(302, 0)
                ' Like udDroop1 further down, this control takes its row unscaled, unlike the
                ' entries around it.
                .udCrankBoost1.Value = Parameter_array_GC1031_R6(291, 0)
                .udInitLowSpdDelay.Value = Parameter_array_GC1031_R6(292, 0) / Parameter_array_GC1031_R6(292, 5)
                .udInitLowSpd.Value = Parameter_array_GC1031_R6(293, 0) / Parameter_array_GC1031_R6(293, 5)
                .udPidTrigSpd.Value = Parameter_array_GC1031_R6(294, 0) / Parameter_array_GC1031_R6(294, 5)
                .udRampUpTime.Value = Parameter_array_GC1031_R6(295, 0) / Parameter_array_GC1031_R6(295, 5)
                .udPIDOnTime.Value = Parameter_array_GC1031_R6(296, 0) / Parameter_array_GC1031_R6(296, 5)
                .udkp.Value = Parameter_array_GC1031_R6(297, 0) / Parameter_array_GC1031_R6(297, 5)
                .udki.Value = Parameter_array_GC1031_R6(298, 0) / Parameter_array_GC1031_R6(298, 5)
                .udkd.Value = Parameter_array_GC1031_R6(299, 0) / Parameter_array_GC1031_R6(299, 5)
                .chColdSwEn.CheckState = Parameter_array_GC1031_R6(300, 0)
                .udColdSwAngle.Value = Parameter_array_GC1031_R6(301, 0) / Parameter_array_GC1031_R6(301, 5)
                .udGenSetSpeed.Value = Parameter_array_GC1031_R6(304, 0) / Parameter_array_GC1031_R6(304, 5)
                .udDroop1.Value = Parameter_array_GC1031_R6(303, 0)
                .udGenPIDKp.Value = Parameter_array_GC1031_R6(305, 0) / Parameter_array_GC1031_R6(305, 5)
                .udGenPIDKi.Value = Parameter_array_GC1031_R6(306, 0) / Parameter_array_GC1031_R6(306, 5)
                .udGenPIDKd.Value = Parameter_array_GC1031_R6(307, 0) / Parameter_array_GC1031_R6(307, 5)
                .udGenDither.Value = Parameter_array_GC1031_R6(308, 0) / Parameter_array_GC1031_R6(308, 5)
                .udGenGSTrigger.Value = Parameter_array_GC1031_R6(309, 0) / Parameter_array_GC1031_R6(309, 5)
                .udGenLoadFact.Value = Parameter_array_GC1031_R6(310, 0) / Parameter_array_GC1031_R6(310, 5)
                .udGenUnloadFact.Value = Parameter_array_GC1031_R6(311, 0) / Parameter_array_GC1031_R6(311, 5)
                .udRunSteps.Value = Parameter_array_GC1031_R6(312, 0) / Parameter_array_GC1031_R6(312, 5)
            End With

            ' Names are trimmed of trailing whitespace, so any trailing spaces stored with a name
            ' do not show in the text boxes. Entries 0 to 4 go to the input form and entries 5 to
            ' 8 go to the calibration form. Entry 9 fills frmModule.tbProfileId. A Nothing entry
            ' makes ToString throw, and the load returns False.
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

            Return True
        Catch ex As Exception
            ' Any exception ends up here, whether from an index, a range check, a division, a date
            ' parse or a missing name. The cause is discarded, and only False reaches the caller.
            Return False
        End Try
    End Function
End Module
