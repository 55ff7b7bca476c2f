' Fills the controls of the configuration forms (frmModule, DigitalInputs, InputSensorCalib,
' frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance) from the shared
' two-dimensional ParameterArray_GC1111_R1. Column 0 of each row holds a stored integer, and for
' scaled quantities column 5 holds the divisor that turns it into the number shown on screen.
' Coded settings are shown by assigning the string returned from GetStringFromInteger as a list's
' SelectedItem, and a few lists are set by raw index instead. The engine serial number is rebuilt
' into the module-level tempEngineString from twelve rows of character codes, and input names and
' the profile ID come from Aux_Inputs_Strings. Everything runs inside one Try, so the first
' exception stops the copy and the function reports False.
Partial Module M_GC1111_R1
    'Initialise all controls with Values from ParameterArray_GC1111_R1 and .text files
    Public Function InitialiseControlsFromFile_GC1111R1() As Boolean
        ' The whole body is one Try block. If any assignment throws, the controls already written
        ' keep their new values and every later control keeps its previous value, so a False
        ' result can leave the forms partly refreshed. Callers can only learn that a failure
        ' happened, not which row caused it.
        Try
            With frmModule
                ' SelectedIndex takes the stored number directly as a position in the list, so the
                ' item order in cbPowerOnMode must match the stored codes. A value outside the
                ' list's index range raises an exception and ends the method with False.
                .cbPowerOnMode.SelectedIndex = ParameterArray_GC1111_R1(1, 0)
                ' The stored integer is converted implicitly to a CheckState, where 0 is
                ' Unchecked, 1 is Checked and 2 is Indeterminate. Every other CheckState line in
                ' this method follows the same rule.
                .chPowerOnLampTest.CheckState = ParameterArray_GC1111_R1(2, 0)
                .chDeepSleepEn.CheckState = ParameterArray_GC1111_R1(4, 0)
                .udContrast.Value = ParameterArray_GC1111_R1(5, 0)
                .chPowerSaveMode.CheckState = ParameterArray_GC1111_R1(6, 0)
                ' The mask and prompt character are set before Text so that the incoming text is
                ' laid into twelve alphanumeric slots. The '#' prompt character is the same one
                ' that is removed from tempEngineString near the end of the method.
                .mtEngNo.Mask() = "AAAAAAAAAAAA"
                .mtEngNo.PromptChar = "#"c
                ' This value does not come from ParameterArray_GC1111_R1. It is read from the
                ' first table of frmMain.DataSet_string, row 6, column 3, so that table must
                ' already be loaded with at least seven rows.
                .mtEngNo.Text = frmMain.DataSet_string.Tables(0).Rows(6).Item(3)
                ' The second argument of GetStringFromInteger stays the same for every control of
                ' one kind. The item is then selected by matching the returned string, so the list
                ' must contain that exact text for the selection to show.
                .cbCommMode.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(7, 0), &HB6)
                ' The slave number is written through Text as a string rather than through Value,
                ' so it is passed on without a numeric range check at this point.
                .udMBSlave.Text = ParameterArray_GC1111_R1(8, 0).ToString
                .cbMBBaudrate.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(9, 0), &HB8)
            End With
            With DigitalInputs
                ' Each digital input uses a block of five consecutive rows: source, polarity,
                ' action, activation and delay. Input A uses rows 26 to 30, and each later input
                ' starts five rows further on, so input E ends at row 50.
                .cbDIASource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(26, 0), &H29)
                .cbDIAPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(27, 0), &HA6)
                .cbDIAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(28, 0), &H9D)
                .cbDIAActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(29, 0), &H37)
                ' The delay is copied unscaled from column 0, unlike the thresholds further down,
                ' which are divided by their column-5 divisor.
                .udDIADelay.Value = ParameterArray_GC1111_R1(30, 0)
                .cbDIBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(31, 0), &H29)
                .cbDIBPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(32, 0), &HA6)
                .cbDIBAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(33, 0), &H9D)
                .cbDIBActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(34, 0), &H37)
                .udDIBDelay.Value = ParameterArray_GC1111_R1(35, 0)
                .cbDICSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(36, 0), &H29)
                .cbDICPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(37, 0), &HA6)
                .cbDICAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(38, 0), &H9D)
                .cbDICActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(39, 0), &H37)
                .udDICDelay.Value = ParameterArray_GC1111_R1(40, 0)
                .cbDIDSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(41, 0), &H29)
                .cbDIDPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(42, 0), &HA6)
                .cbDIDAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(43, 0), &H9D)
                .cbDIDActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(44, 0), &H37)
                .udDIDDelay.Value = ParameterArray_GC1111_R1(45, 0)
                .cbDIESource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(46, 0), &H29)
                .cbDIEPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(47, 0), &HA6)
                .cbDIEAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(48, 0), &H9D)
                .cbDIEActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(49, 0), &H37)
                .udDIEDelay.Value = ParameterArray_GC1111_R1(50, 0)
            End With
            With InputSensorCalib
                ' The four source selectors sit six rows apart (51, 57, 63, 69). Each one heads a
                ' group whose next five rows hold that input's digital-input settings, which the
                ' lines after the loop assign.
                .cbAnalogLOPResSource.SelectedIndex = ParameterArray_GC1111_R1(51, 0)
                .cbAnalogHwtSource.SelectedIndex = ParameterArray_GC1111_R1(57, 0)
                .cbAnalogFLSSource.SelectedIndex = ParameterArray_GC1111_R1(63, 0)
                .cbLOPCurrSelectn.SelectedIndex = ParameterArray_GC1111_R1(69, 0)
                ' Fills four ten-point curves whose x and y values are interleaved in consecutive
                ' rows: LOP uses rows 75 to 94, ET uses 95 to 114, FLS uses 115 to 134 and LOPCurr
                ' uses 135 to 154. For example, i = 3 reads LOP x from row 81 and LOP y from row
                ' 82.
                For i As Integer = 0 To 9
                    ' The x values of the first three curves are shown raw, but every y value is
                    ' divided by its column-5 divisor. For example, a stored 250 with a divisor of
                    ' 10 displays as 25.
                    .tbLOPx(i).Text() = ParameterArray_GC1111_R1(75 + (2 * i), 0).ToString
                    .tbLOPy(i).Text() = (ParameterArray_GC1111_R1(76 + (2 * i), 0) / ParameterArray_GC1111_R1(76 + (2 * i), 5)).ToString
                    .tbETx(i).Text() = ParameterArray_GC1111_R1(95 + (2 * i), 0).ToString
                    .tbETy(i).Text() = (ParameterArray_GC1111_R1(96 + (2 * i), 0) / ParameterArray_GC1111_R1(96 + (2 * i), 5)).ToString
                    .tbFLSx(i).Text() = ParameterArray_GC1111_R1(115 + (2 * i), 0).ToString
                    .tbFLSy(i).Text() = (ParameterArray_GC1111_R1(116 + (2 * i), 0) / ParameterArray_GC1111_R1(116 + (2 * i), 5)).ToString
                    ' In the LOPCurr curve both x and y are scaled, unlike the three curves above,
                    ' where only y is.
                    .tbLOPCurrx(i).Text() = (ParameterArray_GC1111_R1(135 + (2 * i), 0) / ParameterArray_GC1111_R1(135 + (2 * i), 5)).ToString
                    .tbLOPCurry(i).Text() = (ParameterArray_GC1111_R1(136 + (2 * i), 0) / ParameterArray_GC1111_R1(136 + (2 * i), 5)).ToString
                Next
                ' Rows 52 to 56 complete the group headed by row 51, and rows 58 to 62 and 64 to
                ' 68 below follow the same pattern.
                .cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(52, 0), &H29)
                .cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(53, 0), &HA6)
                .cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(54, 0), &H9D)
                .cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(55, 0), &H37)
                .udLOPResistiveDIDelay.Value = ParameterArray_GC1111_R1(56, 0)

                .cbEngineTempDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(58, 0), &H29)
                .cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(59, 0), &HA6)
                .cbEngineTempDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(60, 0), &H9D)
                .cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(61, 0), &H37)
                .udEngineTempDIDelay.Value = ParameterArray_GC1111_R1(62, 0)

                .cbDIHSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(64, 0), &H29)
                .cbDIHPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(65, 0), &HA6)
                .cbDIHAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(66, 0), &H9D)
                .cbDIHActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(67, 0), &H37)
                .udDIHDelay.Value = ParameterArray_GC1111_R1(68, 0)
                ' Row 70 is shown through a string lookup, but rows 71 to 73 of the same group use
                ' SelectedIndex. Their lists must therefore be ordered to match the stored codes.
                .cbDIOSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(70, 0), &H29)

                .cbDIOPolarity.SelectedIndex = ParameterArray_GC1111_R1(71, 0)
                .cbDIOAction.SelectedIndex = ParameterArray_GC1111_R1(72, 0)
                .cbDIOActivation.SelectedIndex = ParameterArray_GC1111_R1(73, 0)
                .udDIODelay.Value = ParameterArray_GC1111_R1(74, 0)

                ' The row index here comes from NumberOfAuxiliaryStings rather than a literal, so
                ' this control reads whichever row that value names.
                .cbLowAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(NumberOfAuxiliaryStings, 0), &H99)
                ' Each threshold is its stored value divided by the column-5 divisor. A zero
                ' divisor or a result outside the control's range makes the assignment throw, and
                ' the method then returns False.
                .udLowThres.Value = (ParameterArray_GC1111_R1(11, 0) / ParameterArray_GC1111_R1(11, 5))
                .chOilAlarm.CheckState = ParameterArray_GC1111_R1(12, 0)
                .cbTempAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(13, 0), &H99)
                .udTempThres.Value = (ParameterArray_GC1111_R1(14, 0) / ParameterArray_GC1111_R1(14, 5))
                .chHwtCircuitFaultWarningAlarm.CheckState = ParameterArray_GC1111_R1(15, 0)
                .chFlsShutdownEnable.CheckState = ParameterArray_GC1111_R1(16, 0)
                .udFuelShutThresh.Value = (ParameterArray_GC1111_R1(17, 0) / ParameterArray_GC1111_R1(17, 5))
                .chFlsWarningEnable.CheckState = ParameterArray_GC1111_R1(18, 0)
                .udFuelNotThresh.Value = (ParameterArray_GC1111_R1(19, 0) / ParameterArray_GC1111_R1(19, 5))
                .udFuelCap.Value = ParameterArray_GC1111_R1(20, 0) / ParameterArray_GC1111_R1(20, 5)
                .chFuelTheftAlarm.CheckState = ParameterArray_GC1111_R1(21, 0)
                .udFuelTheftTh.Value = (ParameterArray_GC1111_R1(22, 0) / ParameterArray_GC1111_R1(22, 5))

                .cbS3LOPAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(23, 0), &H99)
                .udS3LOPThreshold.Value = (ParameterArray_GC1111_R1(24, 0) / ParameterArray_GC1111_R1(24, 5))
                .chLOPCurCktAlarm.CheckState = ParameterArray_GC1111_R1(25, 0)

            End With
            'Relay outputs
            With frmOutputs
                ' Each relay output owns two adjacent rows: the source on an even row from 160 to
                ' 170, and the polarity on the odd row after it. For example, output C uses rows
                ' 164 and 165.
                .cbDOASource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(160, 0), &H88)
                .cbDOBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(162, 0), &H88)
                .cbDOCSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(164, 0), &H88)
                .cbDODSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(166, 0), &H88)
                .cbDOESource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(168, 0), &H88)
                .cbDOFSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(170, 0), &H88)

                .cbDOAPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(161, 0), &HA7)
                .cbDOBPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(163, 0), &HA7)
                .cbDOCPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(165, 0), &HA7)
                .cbDODPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(167, 0), &HA7)
                .cbDOEPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(169, 0), &HA7)
                .cbDOFPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(171, 0), &HA7)
            End With
            'Timer Form
            With frmTimers
                ' Every timer from row 172 to 186 is scaled by its own column-5 divisor, so a
                ' divisor of 1 displays the stored value unchanged.
                .udCrankTime.Value = (ParameterArray_GC1111_R1(172, 0) / ParameterArray_GC1111_R1(172, 5))
                .udCrankRest.Value = ParameterArray_GC1111_R1(173, 0) / ParameterArray_GC1111_R1(173, 5)
                .udMonOn.Value = ParameterArray_GC1111_R1(174, 0) / ParameterArray_GC1111_R1(174, 5)
                .udMainsTrans.Value = ParameterArray_GC1111_R1(175, 0) / ParameterArray_GC1111_R1(175, 5)
                .udGenTrans.Value = ParameterArray_GC1111_R1(176, 0) / ParameterArray_GC1111_R1(176, 5)
                .udWarmUpDelay.Value = ParameterArray_GC1111_R1(177, 0) / ParameterArray_GC1111_R1(177, 5)
                .udStartDelay.Value = ParameterArray_GC1111_R1(178, 0) / ParameterArray_GC1111_R1(178, 5)
                .udReturnDelay.Value = ParameterArray_GC1111_R1(179, 0) / ParameterArray_GC1111_R1(179, 5)
                .udCoolTime.Value = ParameterArray_GC1111_R1(180, 0) / ParameterArray_GC1111_R1(180, 5)
                .udFailStop.Value = ParameterArray_GC1111_R1(181, 0) / ParameterArray_GC1111_R1(181, 5)
                .udStopSol.Value = ParameterArray_GC1111_R1(182, 0) / ParameterArray_GC1111_R1(182, 5)
                .udTransTime.Value = ParameterArray_GC1111_R1(183, 0) / ParameterArray_GC1111_R1(183, 5)
                .udPowerSave.Value = ParameterArray_GC1111_R1(184, 0) / ParameterArray_GC1111_R1(184, 5)
                .udPageDisplay.Value = ParameterArray_GC1111_R1(185, 0) / ParameterArray_GC1111_R1(185, 5)
                .udDeepSleep.Value = ParameterArray_GC1111_R1(186, 0) / ParameterArray_GC1111_R1(186, 5)
            End With
            With frmGenerator
                ' A nonzero stored value converts to True. The next line sets the opposite, so
                ' exactly one of the two radio buttons ends up checked.
                .rbAltFitYes.Checked = ParameterArray_GC1111_R1(187, 0)
                .rbAltFitNo.Checked = Not CBool(ParameterArray_GC1111_R1(187, 0))
                ' The stored code counts pole pairs from zero: (code + 1) * 2 gives 0 → "2", 1 →
                ' "4" and 2 → "6". The result is turned into a string so it can match the list
                ' item's text.
                .cbPoles.SelectedItem = Convert.ToString((ParameterArray_GC1111_R1(188, 0) + 1) * 2)
                .cbACSys.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(189, 0), &H92)
                ' Frequency (row 191) is read before voltage (row 190), so these two controls are
                ' filled in the reverse of their row order.
                .udLoadFreq.Value = ParameterArray_GC1111_R1(191, 0) / ParameterArray_GC1111_R1(191, 5)
                .udLoadVolt.Value = ParameterArray_GC1111_R1(190, 0) / ParameterArray_GC1111_R1(190, 5)
                .chAltPhRevDetection.CheckState = ParameterArray_GC1111_R1(192, 0)
                .cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(193, 0), &H99)
                ' Rows 210 to 221 hold the current-transformer, full-load, overcurrent and
                ' load-monitoring settings. The voltage and frequency limits that follow use rows
                ' 194 to 209, so the assignment order does not follow the row order.
                .udCTPri.Value = ParameterArray_GC1111_R1(210, 0) / ParameterArray_GC1111_R1(210, 5)
                .udFLRate.Value = ParameterArray_GC1111_R1(211, 0) / ParameterArray_GC1111_R1(211, 5)
                .udOCTh.Value = ParameterArray_GC1111_R1(212, 0) / ParameterArray_GC1111_R1(212, 5)
                .udOCDelay.Value = ParameterArray_GC1111_R1(213, 0) / ParameterArray_GC1111_R1(213, 5)
                .cbOCAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(214, 0), &H9A)
                .udGenRate.Value = ParameterArray_GC1111_R1(218, 0) / ParameterArray_GC1111_R1(218, 5)
                .udLoadMonTh.Value = ParameterArray_GC1111_R1(219, 0) / ParameterArray_GC1111_R1(219, 5)
                .udOLDelay.Value = ParameterArray_GC1111_R1(220, 0) / ParameterArray_GC1111_R1(220, 5)
                .cbOLAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(221, 0), &H99)
                ' The voltage and frequency limits are stored as enable/threshold pairs, with the
                ' enable on the even row and the threshold on the odd row: under-voltage shutdown
                ' 194/195, under-voltage warning 196/197, over-voltage 198 to 201, under-frequency
                ' 202 to 205 and over-frequency 206 to 209.
                .chUVShut.CheckState = ParameterArray_GC1111_R1(194, 0)
                .udUVShutTh.Value = ParameterArray_GC1111_R1(195, 0) / ParameterArray_GC1111_R1(195, 5)
                .chOVShut.CheckState = ParameterArray_GC1111_R1(198, 0)
                .udOVShutTh.Value = ParameterArray_GC1111_R1(199, 0) / ParameterArray_GC1111_R1(199, 5)
                .chUVWar.CheckState = ParameterArray_GC1111_R1(196, 0)
                .udUVWarTh.Value = ParameterArray_GC1111_R1(197, 0) / ParameterArray_GC1111_R1(197, 5)
                .chOVWar.CheckState = ParameterArray_GC1111_R1(200, 0)
                .udOVWarTh.Value = ParameterArray_GC1111_R1(201, 0) / ParameterArray_GC1111_R1(201, 5)
                .chUFShut.CheckState = ParameterArray_GC1111_R1(202, 0)
                .udUFShutTh.Value = ParameterArray_GC1111_R1(203, 0) / ParameterArray_GC1111_R1(203, 5)
                .chOFShut.CheckState = ParameterArray_GC1111_R1(206, 0)
                .udOFShutTh.Value = ParameterArray_GC1111_R1(207, 0) / ParameterArray_GC1111_R1(207, 5)
                .chUFWar.CheckState = ParameterArray_GC1111_R1(204, 0)
                .udUFWarTh.Value = ParameterArray_GC1111_R1(205, 0) / ParameterArray_GC1111_R1(205, 5)
                .chOFWar.CheckState = ParameterArray_GC1111_R1(208, 0)
                .udOFWarTh.Value = ParameterArray_GC1111_R1(209, 0) / ParameterArray_GC1111_R1(209, 5)
                .cbLoadUnbalAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(215, 0), &H9A)
                .udLoadUnbalTh.Value = ParameterArray_GC1111_R1(216, 0) / ParameterArray_GC1111_R1(216, 5)
                .udLoadUnbalDelay.Value = ParameterArray_GC1111_R1(217, 0) / ParameterArray_GC1111_R1(217, 5)
            End With
            With frmMains
                ' Row 222 uses the same lookup argument (&H92) as the generator's cbACSys, so both
                ' lists are filled from the same set of strings.
                .cbMainsSys11.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(222, 0), &H92)
                .chMainsMonEn.CheckState = ParameterArray_GC1111_R1(223, 0)
                ' This control is driven through CheckState, so it must expose that property
                ' despite its cb prefix.
                .cbMainsPhRevDetection.CheckState = ParameterArray_GC1111_R1(224, 0)
                .cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(225, 0), &H9C)
                ' Each mains limit occupies three rows: enable, trip and return. Under-voltage
                ' uses rows 226 to 228, and over-voltage, under-frequency and over-frequency
                ' follow in steps of three up to row 237.
                .chUVEnable.CheckState = ParameterArray_GC1111_R1(226, 0)
                .udUVTrip.Value = ParameterArray_GC1111_R1(227, 0) / ParameterArray_GC1111_R1(227, 5)
                .udUVReturn.Value = ParameterArray_GC1111_R1(228, 0) / ParameterArray_GC1111_R1(228, 5)
                .chOVEnable.CheckState = ParameterArray_GC1111_R1(229, 0)
                .udOVTrip.Value = ParameterArray_GC1111_R1(230, 0) / ParameterArray_GC1111_R1(230, 5)
                .udOVReturn.Value = ParameterArray_GC1111_R1(231, 0) / ParameterArray_GC1111_R1(231, 5)
                .chUFEnable.CheckState = ParameterArray_GC1111_R1(232, 0)
                .udUFTrip.Value = ParameterArray_GC1111_R1(233, 0) / ParameterArray_GC1111_R1(233, 5)
                .udUFReturn.Value = ParameterArray_GC1111_R1(234, 0) / ParameterArray_GC1111_R1(234, 5)
                .chOFEnable.CheckState = ParameterArray_GC1111_R1(235, 0)
                .udOFTrip.Value = ParameterArray_GC1111_R1(236, 0) / ParameterArray_GC1111_R1(236, 5)
                .udOFReturn.Value = ParameterArray_GC1111_R1(237, 0) / ParameterArray_GC1111_R1(237, 5)
            End With
            With frmEngine
                ' The start-attempt count is also divided by its column-5 divisor, so that divisor
                ' must be nonzero even though the value counts whole attempts.
                .udStartAttempts.Value = ParameterArray_GC1111_R1(238, 0) / ParameterArray_GC1111_R1(238, 5)
                .chDisOil.CheckState = ParameterArray_GC1111_R1(239, 0)
                .udDisOilTh.Value = ParameterArray_GC1111_R1(240, 0) / ParameterArray_GC1111_R1(240, 5)
                .chPresMonStartSwitch.CheckState = ParameterArray_GC1111_R1(241, 0)
                .chDisOilSwitch.CheckState = ParameterArray_GC1111_R1(242, 0)
                .udPresTranTime.Value = ParameterArray_GC1111_R1(243, 0) / ParameterArray_GC1111_R1(243, 5)
                .udDisFreq.Value = ParameterArray_GC1111_R1(244, 0) / ParameterArray_GC1111_R1(244, 5)
                .udDisSpeed.Value = ParameterArray_GC1111_R1(245, 0) / ParameterArray_GC1111_R1(245, 5)
                .cbEngineSpeed.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(246, 0), &HAE)
                .udTeeth.Value = ParameterArray_GC1111_R1(247, 0) / ParameterArray_GC1111_R1(247, 5)
                .udWpointFreq.Value = ParameterArray_GC1111_R1(248, 0) / ParameterArray_GC1111_R1(248, 5)
                .chUSShut.CheckState = ParameterArray_GC1111_R1(249, 0)
                .udUSShutTh.Value = ParameterArray_GC1111_R1(250, 0) / ParameterArray_GC1111_R1(250, 5)
                .udUSShutDelay.Value = ParameterArray_GC1111_R1(251, 0) / ParameterArray_GC1111_R1(251, 5)
                .udOSShutTh.Value = ParameterArray_GC1111_R1(252, 0) / ParameterArray_GC1111_R1(252, 5)
                .udOSShutDelay.Value = ParameterArray_GC1111_R1(253, 0) / ParameterArray_GC1111_R1(253, 5)
                .cbLowBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(254, 0), &H99)
                .udLowBatTh.Value = ParameterArray_GC1111_R1(255, 0) / ParameterArray_GC1111_R1(255, 5)
                .udLowBatDelay.Value = ParameterArray_GC1111_R1(256, 0) / ParameterArray_GC1111_R1(256, 5)
                .cbHighBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(257, 0), &H99)
                .udHighBatTh.Value = ParameterArray_GC1111_R1(258, 0) / ParameterArray_GC1111_R1(258, 5)
                .udHighBatDelay.Value = ParameterArray_GC1111_R1(259, 0) / ParameterArray_GC1111_R1(259, 5)
                .cbCAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(260, 0), &H99)
                .udCAFailTh.Value = ParameterArray_GC1111_R1(261, 0) / ParameterArray_GC1111_R1(261, 5)
                .udCADelay.Value = ParameterArray_GC1111_R1(262, 0) / ParameterArray_GC1111_R1(262, 5)
                ' The two PH values on rows 263 and 265 are copied unscaled, as is the enable flag
                ' on row 264 between them.
                .udPHTime.Value = ParameterArray_GC1111_R1(263, 0)
                .chPHTempEn.CheckState = ParameterArray_GC1111_R1(264, 0)
                .udPHTemp.Value = ParameterArray_GC1111_R1(265, 0)
            End With
            With frmMaintenance
                ' Each filter's interval is written to two controls, a track bar and an up-down,
                ' from the same scaled row. Both controls must accept the quotient, or the
                ' assignment throws.
                .trAirFilter.Value() = ParameterArray_GC1111_R1(269, 0) / ParameterArray_GC1111_R1(269, 5)
                .trFuelFilter.Value() = ParameterArray_GC1111_R1(271, 0) / ParameterArray_GC1111_R1(271, 5)
                .trOilFilter.Value() = ParameterArray_GC1111_R1(267, 0) / ParameterArray_GC1111_R1(267, 5)
                .udAirFilter.Value = ParameterArray_GC1111_R1(269, 0) / ParameterArray_GC1111_R1(269, 5)
                .udFuelFilter.Value = ParameterArray_GC1111_R1(271, 0) / ParameterArray_GC1111_R1(271, 5)
                .udOilFilter.Value = ParameterArray_GC1111_R1(267, 0) / ParameterArray_GC1111_R1(267, 5)
                ' The maintenance rows come in action/interval pairs, with the action on the even
                ' row: oil 266/267, air 268/269 and fuel 270/271.
                .cbAirAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(268, 0), &H9B)
                .cbFuelAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(270, 0), &H9B)
                .cbOilAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R1(266, 0), &H9B)
            End With
            ' The initial value does not matter, because the loop below assigns tempChar on every
            ' pass before it is used.
            Dim tempChar As Char = ""
            ' Rebuilds the first twelve characters of the shared tempEngineString from rows 272 to
            ' 283. Each row holds one character code, and Convert.ToChar turns it into that UTF-16
            ' character. tempEngineString must already be at least twelve characters long, and
            ' each code must lie between 0 and 65535, or Remove or Convert.ToChar throws and the
            ' method returns False.
            For i As Integer = 0 To 11
                tempChar = Convert.ToChar(ParameterArray_GC1111_R1(272 + i, 0))
                ' Remove followed by Insert at the same index replaces exactly one character, so
                ' the string's length never changes. Any characters after position 11 are kept as
                ' they were.
                tempEngineString = tempEngineString.Remove(i, 1)
                tempEngineString = tempEngineString.Insert(i, tempChar)
            Next

            ' '#' marks unused positions, matching the mask prompt set on mtEngNo. Replacing each
            ' '#' with a space and then trimming the end turns "AB12########" into "AB12". Both
            ' branches trim trailing spaces, so a serial without '#' loses only its trailing
            ' spaces.
            If tempEngineString.Contains("#") Then
                frmModule.tbEngineSerNum.Text = tempEngineString.Replace("#", " ").ToString.TrimEnd()
            Else
                frmModule.tbEngineSerNum.Text = tempEngineString.ToString.TrimEnd()
            End If
            ' Aux_Inputs_Strings must hold at least ten entries. Entries 0 to 4 name DigitalInputs
            ' A to E, entries 5 to 8 name the four inputs on InputSensorCalib, and entry 9 is the
            ' profile ID.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0)
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1)
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2)
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3)
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4)
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5)
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6)
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7)
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(8)
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9)
        Catch ex As Exception
            Return False
        End Try
        ' True is reached only when every assignment and the serial rebuild above have completed
        ' without an exception.
        Return True
    End Function



End Module
