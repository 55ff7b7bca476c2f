' Copies a saved GC1211 R6 configuration from column 3 of table 0 in FileSavingDataSet onto the
' controls of the module, sensor, digital input, output, timer, generator, mains, engine,
' maintenance and governor forms. A row's index is its parameter number, and most numeric values
' are divided by column 5 of the ParameterArray_GC1211_R6 row with that same index before display.
' The module-level strings tempEngineString, tempPhone1String to tempPhone3String and
' Aux_Inputs_Strings are rewritten in place character by character, so they must already be long
' enough. The steps run in a fixed order, and the first exception stops all later steps.
Imports SmartConfig.frmMain
Imports SmartConfig.myDefinitions

Partial Module M_GC1211_R6

#Region "                 > Init controls from rows, GC1211 R6"
    ''' <summary>
    ''' Returns True only when every assignment below completes. Any exception returns False,
    ''' including a failed conversion, a row index past the table's end, a SelectedIndex outside the
    ''' list, or a value outside a control's range. Controls set before the failing step keep their
    ''' new values, so the forms can show a mix of loaded and earlier settings.
    ''' </summary>
    Public Function InitControlsFromXML_GC1211R6() As Boolean
        Try
            ' * * * == Init global MODULE settings * * * == 
            frmModule.cbPowerOnMode.SelectedIndex = FileSavingDataSet.Tables(0).Rows(1)(3)
            ' The stored integer becomes a CheckState: 0 gives Unchecked, 1 gives Checked, 2 gives
            ' Indeterminate.
            frmModule.chPowerOnLampTest.CheckState = FileSavingDataSet.Tables(0).Rows(2)(3)
            frmModule.chDeepSleepEn.CheckState = FileSavingDataSet.Tables(0).Rows(4)(3)
            ' The raw value is divided by the divisor and rounded to the nearest even number by
            ' Convert.ToUInt16, so 7.5 gives 8 and 6.5 gives 6. A negative result or one above
            ' 65535 throws, and the function returns False.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(5)(3)) / ParameterArray_GC1211_R6(5, 5))
            frmModule.chPowerSaveMode.CheckState = FileSavingDataSet.Tables(0).Rows(6)(3)
            frmModule.cbCommMode.SelectedIndex = FileSavingDataSet.Tables(0).Rows(7)(3)
            ' Same divide-and-round pattern, but the UInt16 result is written as text into Text
            ' rather than into Value.
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(8)(3)) / ParameterArray_GC1211_R6(8, 5))
            frmModule.cbMBBaudrate.SelectedIndex = FileSavingDataSet.Tables(0).Rows(9)(3)

            ' * * * == Init global SENSORS module * * * ==
            InputSensorCalib.cbLowAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings)(3)
            ' "/" on the two values gives a Double, for example a raw 350 with divisor 10 gives
            ' 35.0. This result is then assigned to Value, so it must lie within the control's
            ' Minimum and Maximum, or the assignment throws.
            InputSensorCalib.udLowThres.Value = CDbl(FileSavingDataSet.Tables(0).Rows(11)(3) / ParameterArray_GC1211_R6(11, 5))

            ' Checkbox and combo values are copied without a divisor. Only the thresholds between
            ' them are scaled.
            InputSensorCalib.chOilAlarm.CheckState = FileSavingDataSet.Tables(0).Rows(12)(3)
            InputSensorCalib.cbTempAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(13)(3)
            InputSensorCalib.udTempThres.Value = CDbl(FileSavingDataSet.Tables(0).Rows(14)(3) / ParameterArray_GC1211_R6(14, 5))

            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = FileSavingDataSet.Tables(0).Rows(15)(3)
            InputSensorCalib.chFlsShutdownEnable.CheckState = FileSavingDataSet.Tables(0).Rows(16)(3)
            InputSensorCalib.udFuelShutThresh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(17)(3) / ParameterArray_GC1211_R6(17, 5))

            InputSensorCalib.chFlsWarningEnable.CheckState = FileSavingDataSet.Tables(0).Rows(18)(3)
            InputSensorCalib.udFuelNotThresh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(19)(3) / ParameterArray_GC1211_R6(19, 5))

            ' Same division as the other thresholds, but the result is converted with CDec to
            ' Decimal instead of Double.
            InputSensorCalib.udFuelCap.Value = CDec(FileSavingDataSet.Tables(0).Rows(20)(3) / ParameterArray_GC1211_R6(20, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = FileSavingDataSet.Tables(0).Rows(21)(3)
            InputSensorCalib.udFuelTheftTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(22)(3) / ParameterArray_GC1211_R6(22, 5))

            InputSensorCalib.cbS3LOPAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(23)(3)
            InputSensorCalib.udS3LOPThreshold.Value = CDbl(FileSavingDataSet.Tables(0).Rows(24)(3) / ParameterArray_GC1211_R6(24, 5))

            InputSensorCalib.chLOPCurCktAlarm.CheckState = FileSavingDataSet.Tables(0).Rows(25)(3)

            ' Digital inputs A to E each take five consecutive rows, 26 to 50: source, polarity,
            ' action, activation and delay. The source is chosen by item, matching the string that
            ' MyFunctions.GetStringFromInteger returns for the stored value and 38, while the
            ' other three combos are chosen by position.
            DigitalInputs.cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(26)(3), 38)
            ' SelectedIndex uses the stored number as a zero-based list position, so a stored 2
            ' picks the third entry.
            DigitalInputs.cbDIAPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(27)(3)
            DigitalInputs.cbDIAAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(28)(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = FileSavingDataSet.Tables(0).Rows(29)(3)
            ' Only the delay in each group of five is divided by the parameter table divisor.
            DigitalInputs.udDIADelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(30)(3) / ParameterArray_GC1211_R6(30, 5))
            DigitalInputs.cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(31)(3), 38)
            DigitalInputs.cbDIBPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(32)(3)
            DigitalInputs.cbDIBAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(33)(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = FileSavingDataSet.Tables(0).Rows(34)(3)
            DigitalInputs.udDIBDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(35)(3) / ParameterArray_GC1211_R6(35, 5))
            DigitalInputs.cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(36)(3), 38)
            DigitalInputs.cbDICPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(37)(3)
            DigitalInputs.cbDICAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(38)(3)
            DigitalInputs.cbDICActiv.SelectedIndex = FileSavingDataSet.Tables(0).Rows(39)(3)
            DigitalInputs.udDICDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(40)(3) / ParameterArray_GC1211_R6(40, 5))

            ' Inputs D and E continue the five-row stride: D uses rows 41 to 45 and E uses rows 46
            ' to 50.
            DigitalInputs.cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(41)(3), 38)
            DigitalInputs.cbDIDPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(42)(3)
            DigitalInputs.cbDIDAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(43)(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = FileSavingDataSet.Tables(0).Rows(44)(3)
            DigitalInputs.udDIDDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(45)(3) / ParameterArray_GC1211_R6(45, 5))
            DigitalInputs.cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(46)(3), 38)
            DigitalInputs.cbDIEPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(47)(3)
            DigitalInputs.cbDIEAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(48)(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = FileSavingDataSet.Tables(0).Rows(49)(3)
            DigitalInputs.udDIEDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(50)(3) / ParameterArray_GC1211_R6(50, 5))

            ' Rows 51 to 68 form three blocks of six: an analog-or-digital source index, followed
            ' by the same five-field input layout used for inputs A to E.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = FileSavingDataSet.Tables(0).Rows(51)(3)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(52)(3), 38)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(53)(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(54)(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = FileSavingDataSet.Tables(0).Rows(55)(3)
            InputSensorCalib.udLOPResistiveDIDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(56)(3) / ParameterArray_GC1211_R6(56, 5))
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = FileSavingDataSet.Tables(0).Rows(57)(3)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(58)(3), 38)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(59)(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(60)(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = FileSavingDataSet.Tables(0).Rows(61)(3)
            InputSensorCalib.udEngineTempDIDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(62)(3) / ParameterArray_GC1211_R6(62, 5))
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = FileSavingDataSet.Tables(0).Rows(63)(3)
            InputSensorCalib.cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(64)(3), 38)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = FileSavingDataSet.Tables(0).Rows(65)(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(66)(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = FileSavingDataSet.Tables(0).Rows(67)(3)
            InputSensorCalib.udDIHDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(68)(3) / ParameterArray_GC1211_R6(68, 5))
            ' This selector looks up its text with constant 80 rather than 38, so it matches
            ' against a different set of strings than the input sources.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(69)(3), 80)
            InputSensorCalib.cbDIOSource.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(70)(3), 38)
            ' Unlike the other inputs, this input's polarity, action and activation are matched by
            ' item text, using constants 166, 157 and 55, not by position.
            InputSensorCalib.cbDIOPolarity.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(71)(3), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(72)(3), 157)
            InputSensorCalib.cbDIOActivation.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(73)(3), 55)
            ' This delay is assigned raw, with no divisor, unlike every other delay in this
            ' method.
            InputSensorCalib.udDIODelay.Value = FileSavingDataSet.Tables(0).Rows(74)(3)

            ' Four ten-point curves are stored as interleaved x,y pairs in consecutive rows: 75 to
            ' 94, 95 to 114, 115 to 134, and 135 to 154. For example, r = 3 reads the first
            ' curve's x from row 81 and y from row 82. The text box arrays must each hold at least
            ' ten entries.
            For r As Integer = 0 To 9
                ' X values of the first three curves pass through Double and are rounded to UInt16
                ' with no divisor. Y values are divided but not rounded.
                InputSensorCalib.tbLOPx(r).Text() = Convert.ToUInt16(Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(75 + 2 * r)(3)))
                InputSensorCalib.tbLOPy(r).Text() = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(76 + 2 * r)(3)) / ParameterArray_GC1211_R6(76 + 2 * r, 5)
                InputSensorCalib.tbETx(r).Text() = Convert.ToUInt16(Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(95 + 2 * r)(3)))
                InputSensorCalib.tbETy(r).Text() = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(96 + 2 * r)(3)) / ParameterArray_GC1211_R6(96 + 2 * r, 5)
                InputSensorCalib.tbFLSx(r).Text() = Convert.ToUInt16(Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(115 + 2 * r)(3)))
                InputSensorCalib.tbFLSy(r).Text() = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(116 + 2 * r)(3)) / ParameterArray_GC1211_R6(116 + 2 * r, 5)
                ' Both coordinates of this fourth curve are divided by their divisors and kept as
                ' Double text, so fractional x values survive here.
                InputSensorCalib.tbLOPCurrx(r).Text() = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(135 + 2 * r)(3) / ParameterArray_GC1211_R6(135 + 2 * r, 5)).ToString
                InputSensorCalib.tbLOPCurry(r).Text() = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(136 + 2 * r)(3) / ParameterArray_GC1211_R6(136 + 2 * r, 5)).ToString
            Next

            ' * * * * DIGITAL OUTPUTS
            frmOutputs.cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(160)(3), 133)
            ' Output sources sit on even rows 160 to 170, and each polarity is on the odd row
            ' right after its source. For example, output C uses row 164 for its source and row
            ' 165 for its polarity.
            frmOutputs.cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(162)(3), 133)
            frmOutputs.cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(164)(3), 133)
            frmOutputs.cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(166)(3), 133)
            frmOutputs.cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(168)(3), 133)
            frmOutputs.cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(170)(3), 133)
            ' Polarities are selected by position, while sources above are selected by the text
            ' from GetStringFromInteger with constant 133.
            frmOutputs.cbDOAPol.SelectedIndex = FileSavingDataSet.Tables(0).Rows(161)(3)
            frmOutputs.cbDOBPol.SelectedIndex = FileSavingDataSet.Tables(0).Rows(163)(3)
            frmOutputs.cbDOCPol.SelectedIndex = FileSavingDataSet.Tables(0).Rows(165)(3)
            frmOutputs.cbDODPol.SelectedIndex = FileSavingDataSet.Tables(0).Rows(167)(3)
            frmOutputs.cbDOEPol.SelectedIndex = FileSavingDataSet.Tables(0).Rows(169)(3)
            frmOutputs.cbDOFPol.SelectedIndex = FileSavingDataSet.Tables(0).Rows(171)(3)

            ' * * * * TIME SETPOINTS
            frmTimers.udCrankTime.Value = CDbl(FileSavingDataSet.Tables(0).Rows(172)(3) / ParameterArray_GC1211_R6(172, 5))
            frmTimers.udCrankRest.Value = CDbl(FileSavingDataSet.Tables(0).Rows(173)(3) / ParameterArray_GC1211_R6(173, 5))
            frmTimers.udMonOn.Value = CDbl(FileSavingDataSet.Tables(0).Rows(174)(3) / ParameterArray_GC1211_R6(174, 5))
            frmTimers.udMainsTrans.Value = CDbl(FileSavingDataSet.Tables(0).Rows(175)(3) / ParameterArray_GC1211_R6(175, 5))
            frmTimers.udGenTrans.Value = CDbl(FileSavingDataSet.Tables(0).Rows(176)(3) / ParameterArray_GC1211_R6(176, 5))
            frmTimers.udWarmUpDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(177)(3) / ParameterArray_GC1211_R6(177, 5))
            frmTimers.udStartDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(178)(3) / ParameterArray_GC1211_R6(178, 5))
            frmTimers.udReturnDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(179)(3) / ParameterArray_GC1211_R6(179, 5))
            frmTimers.udCoolTime.Value = CDbl(FileSavingDataSet.Tables(0).Rows(180)(3) / ParameterArray_GC1211_R6(180, 5))
            frmTimers.udFailStop.Value = CDbl(FileSavingDataSet.Tables(0).Rows(181)(3) / ParameterArray_GC1211_R6(181, 5))
            frmTimers.udStopSol.Value = CDbl(FileSavingDataSet.Tables(0).Rows(182)(3) / ParameterArray_GC1211_R6(182, 5))
            frmTimers.udTransTime.Value = CDbl(FileSavingDataSet.Tables(0).Rows(183)(3) / ParameterArray_GC1211_R6(183, 5))
            ' The last three timers convert with CDec instead of CDbl. The stored value is still
            ' divided first.
            frmTimers.udPowerSave.Value = CDec(FileSavingDataSet.Tables(0).Rows(184)(3) / ParameterArray_GC1211_R6(184, 5))
            frmTimers.udPageDisplay.Value = CDec(FileSavingDataSet.Tables(0).Rows(185)(3) / ParameterArray_GC1211_R6(185, 5))
            frmTimers.udDeepSleep.Value = CDec(FileSavingDataSet.Tables(0).Rows(186)(3) / ParameterArray_GC1211_R6(186, 5))

            ' * * *-- GENERATOR
            If FileSavingDataSet.Tables(0).Rows(187)(3) = 1 Then
                ' Both radio buttons are set explicitly, so the result does not depend on the
                ' group's previous state.
                frmGenerator.rbAltFitYes.Checked = True : frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False : frmGenerator.rbAltFitNo.Checked = True
            End If
            ' Pole count and AC system are list positions copied as is.
            frmGenerator.cbPoles.SelectedIndex = FileSavingDataSet.Tables(0).Rows(188)(3)
            frmGenerator.cbACSys.SelectedIndex = FileSavingDataSet.Tables(0).Rows(189)(3)
            frmGenerator.udLoadVolt.Value = CDbl(FileSavingDataSet.Tables(0).Rows(190)(3) / ParameterArray_GC1211_R6(190, 5))
            frmGenerator.udLoadFreq.Value = CDbl(FileSavingDataSet.Tables(0).Rows(191)(3) / ParameterArray_GC1211_R6(191, 5))
            ' Each protection comes as a checkbox row followed by its threshold row, from 192 to
            ' 209, with shutdown and warning pairs for under and over voltage and under and over
            ' frequency.
            frmGenerator.chAltPhRevDetection.CheckState = FileSavingDataSet.Tables(0).Rows(192)(3)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = FileSavingDataSet.Tables(0).Rows(193)(3)
            frmGenerator.chUVShut.CheckState = FileSavingDataSet.Tables(0).Rows(194)(3)
            frmGenerator.udUVShutTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(195)(3) / ParameterArray_GC1211_R6(195, 5))

            frmGenerator.chUVWar.CheckState = FileSavingDataSet.Tables(0).Rows(196)(3)
            frmGenerator.udUVWarTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(197)(3) / ParameterArray_GC1211_R6(197, 5))

            frmGenerator.chOVShut.CheckState = FileSavingDataSet.Tables(0).Rows(198)(3)
            frmGenerator.udOVShutTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(199)(3) / ParameterArray_GC1211_R6(199, 5))
            frmGenerator.chOVWar.CheckState = FileSavingDataSet.Tables(0).Rows(200)(3)
            frmGenerator.udOVWarTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(201)(3) / ParameterArray_GC1211_R6(201, 5))

            frmGenerator.chUFShut.CheckState = FileSavingDataSet.Tables(0).Rows(202)(3)
            frmGenerator.udUFShutTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(203)(3) / ParameterArray_GC1211_R6(203, 5))
            frmGenerator.chUFWar.CheckState = FileSavingDataSet.Tables(0).Rows(204)(3)
            frmGenerator.udUFWarTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(205)(3) / ParameterArray_GC1211_R6(205, 5))
            frmGenerator.chOFShut.CheckState = FileSavingDataSet.Tables(0).Rows(206)(3)

            frmGenerator.udOFShutTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(207)(3) / ParameterArray_GC1211_R6(207, 5))
            frmGenerator.chOFWar.CheckState = FileSavingDataSet.Tables(0).Rows(208)(3)
            frmGenerator.udOFWarTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(209)(3) / ParameterArray_GC1211_R6(209, 5))
            frmGenerator.udCTPri.Value = CDbl(FileSavingDataSet.Tables(0).Rows(210)(3) / ParameterArray_GC1211_R6(210, 5))
            frmGenerator.udFLRate.Value = CDbl(FileSavingDataSet.Tables(0).Rows(211)(3) / ParameterArray_GC1211_R6(211, 5))

            ' The action is read from row 214, although it is assigned before threshold row 212
            ' and delay row 213. Assignment order here does not follow row order.
            frmGenerator.cbOCAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(214)(3)
            frmGenerator.udOCTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(212)(3) / ParameterArray_GC1211_R6(212, 5))
            frmGenerator.udOCDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(213)(3) / ParameterArray_GC1211_R6(213, 5))

            frmGenerator.cbLoadUnbalAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(215)(3)
            frmGenerator.udLoadUnbalTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(216)(3) / ParameterArray_GC1211_R6(216, 5))
            frmGenerator.udLoadUnbalDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(217)(3) / ParameterArray_GC1211_R6(217, 5))
            frmGenerator.udGenRate.Value = CDbl(FileSavingDataSet.Tables(0).Rows(218)(3) / ParameterArray_GC1211_R6(218, 5))
            ' Again out of row order: overload action is row 221, and its threshold and delay are
            ' rows 219 and 220.
            frmGenerator.cbOLAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(221)(3)
            frmGenerator.udLoadMonTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(219)(3) / ParameterArray_GC1211_R6(219, 5))
            frmGenerator.udOLDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(220)(3) / ParameterArray_GC1211_R6(220, 5))

            ' * * * * MAINS
            frmMains.chMainsMonEn.CheckState = FileSavingDataSet.Tables(0).Rows(223)(3)
            frmMains.cbMainsSys11.SelectedIndex = FileSavingDataSet.Tables(0).Rows(222)(3)

            ' This mains phase-reversal control also takes a CheckState from the stored integer.
            frmMains.cbMainsPhRevDetection.CheckState = FileSavingDataSet.Tables(0).Rows(224)(3)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = FileSavingDataSet.Tables(0).Rows(225)(3)
            frmMains.chUVEnable.CheckState = FileSavingDataSet.Tables(0).Rows(226)(3)
            ' Mains limits come in trip and return pairs, rows 227/228, 230/231, 233/234 and
            ' 236/237, each behind its enable row.
            frmMains.udUVTrip.Value = CDbl(FileSavingDataSet.Tables(0).Rows(227)(3) / ParameterArray_GC1211_R6(227, 5))

            frmMains.udUVReturn.Value = CDbl(FileSavingDataSet.Tables(0).Rows(228)(3) / ParameterArray_GC1211_R6(228, 5))
            frmMains.chOVEnable.CheckState = FileSavingDataSet.Tables(0).Rows(229)(3)
            frmMains.udOVTrip.Value = CDbl(FileSavingDataSet.Tables(0).Rows(230)(3) / ParameterArray_GC1211_R6(230, 5))
            frmMains.udOVReturn.Value = CDbl(FileSavingDataSet.Tables(0).Rows(231)(3) / ParameterArray_GC1211_R6(231, 5))

            frmMains.chUFEnable.CheckState = FileSavingDataSet.Tables(0).Rows(232)(3)
            frmMains.udUFTrip.Value = CDbl(FileSavingDataSet.Tables(0).Rows(233)(3) / ParameterArray_GC1211_R6(233, 5))
            frmMains.udUFReturn.Value = CDbl(FileSavingDataSet.Tables(0).Rows(234)(3) / ParameterArray_GC1211_R6(234, 5))
            frmMains.chOFEnable.CheckState = FileSavingDataSet.Tables(0).Rows(235)(3)

            frmMains.udOFTrip.Value = CDbl(FileSavingDataSet.Tables(0).Rows(236)(3) / ParameterArray_GC1211_R6(236, 5))
            frmMains.udOFReturn.Value = CDbl(FileSavingDataSet.Tables(0).Rows(237)(3) / ParameterArray_GC1211_R6(237, 5))

            ' * * * * CONTROL ENGINE
            frmEngine.udStartAttempts.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(238)(3))
            frmEngine.chDisOil.CheckState = FileSavingDataSet.Tables(0).Rows(239)(3)
            frmEngine.udDisOilTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(240)(3) / ParameterArray_GC1211_R6(240, 5))
            frmEngine.chPresMonStartSwitch.CheckState = FileSavingDataSet.Tables(0).Rows(241)(3)
            frmEngine.chDisOilSwitch.CheckState = FileSavingDataSet.Tables(0).Rows(242)(3)
            frmEngine.udPresTranTime.Value = CDbl(FileSavingDataSet.Tables(0).Rows(243)(3) / ParameterArray_GC1211_R6(243, 5))
            frmEngine.udDisFreq.Value = CDbl(FileSavingDataSet.Tables(0).Rows(244)(3) / ParameterArray_GC1211_R6(244, 5))
            frmEngine.udDisSpeed.Value = CDbl(FileSavingDataSet.Tables(0).Rows(245)(3) / ParameterArray_GC1211_R6(245, 5))
            frmEngine.cbEngineSpeed.SelectedIndex = FileSavingDataSet.Tables(0).Rows(246)(3)

            ' The teeth count is also divided by its row's divisor, like the other engine values.
            frmEngine.udTeeth.Value = CDbl(FileSavingDataSet.Tables(0).Rows(247)(3) / ParameterArray_GC1211_R6(247, 5))
            frmEngine.udWpointFreq.Value = CDbl(FileSavingDataSet.Tables(0).Rows(248)(3) / ParameterArray_GC1211_R6(248, 5))

            frmEngine.chUSShut.CheckState = FileSavingDataSet.Tables(0).Rows(249)(3)
            frmEngine.udUSShutTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(250)(3) / ParameterArray_GC1211_R6(250, 5))

            frmEngine.udUSShutDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(251)(3) / ParameterArray_GC1211_R6(251, 5))
            frmEngine.udOSShutTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(252)(3) / ParameterArray_GC1211_R6(252, 5))
            frmEngine.udOSShutDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(253)(3) / ParameterArray_GC1211_R6(253, 5))

            ' Battery and charge alternator groups each use three rows: action index, divided
            ' threshold, divided delay.
            frmEngine.cbLowBatAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(254)(3)
            frmEngine.udLowBatTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(255)(3) / ParameterArray_GC1211_R6(255, 5))
            frmEngine.udLowBatDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(256)(3) / ParameterArray_GC1211_R6(256, 5))


            frmEngine.cbHighBatAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(257)(3)
            frmEngine.udHighBatTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(258)(3) / ParameterArray_GC1211_R6(258, 5))
            frmEngine.udHighBatDelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(259)(3) / ParameterArray_GC1211_R6(259, 5))

            frmEngine.cbCAAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(260)(3)
            frmEngine.udCAFailTh.Value = CDbl(FileSavingDataSet.Tables(0).Rows(261)(3) / ParameterArray_GC1211_R6(261, 5))
            frmEngine.udCADelay.Value = CDbl(FileSavingDataSet.Tables(0).Rows(262)(3) / ParameterArray_GC1211_R6(262, 5))
            frmEngine.udPHTime.Value = CDbl(FileSavingDataSet.Tables(0).Rows(263)(3) / ParameterArray_GC1211_R6(263, 5))
            frmEngine.chPHTempEn.CheckState = FileSavingDataSet.Tables(0).Rows(264)(3)

            frmEngine.udPHTemp.Value = CDbl(FileSavingDataSet.Tables(0).Rows(265)(3) / ParameterArray_GC1211_R6(265, 5))

            ' Maintenance rows 266 to 271 come in pairs: an action index followed by a divided
            ' interval.
            frmMaintenance.cbOilAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(266)(3)
            frmMaintenance.udOilFilter.Value = CDbl(FileSavingDataSet.Tables(0).Rows(267)(3) / ParameterArray_GC1211_R6(267, 5))
            frmMaintenance.cbAirAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(268)(3)
            frmMaintenance.udAirFilter.Value = CDbl(FileSavingDataSet.Tables(0).Rows(269)(3) / ParameterArray_GC1211_R6(269, 5))
            frmMaintenance.cbFuelAction.SelectedIndex = FileSavingDataSet.Tables(0).Rows(270)(3)
            frmMaintenance.udFuelFilter.Value = CDbl(FileSavingDataSet.Tables(0).Rows(271)(3) / ParameterArray_GC1211_R6(271, 5))

            ' * * * * -- GOVERNOR
            frmGovernor.udActSpeed.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(272)(3))
            frmGovernor.cbActDir.SelectedIndex = FileSavingDataSet.Tables(0).Rows(273)(3)
            frmGovernor.cbGovMode.SelectedIndex = FileSavingDataSet.Tables(0).Rows(274)(3)

            frmGovernor.udParaLow.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(275)(3))
            frmGovernor.udParaHigh.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(276)(3))
            frmGovernor.udCrankBoost.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(277)(3))
            frmGovernor.udDroop.Value = Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(278)(3))
            ' Rows 279 to 286 and 287 to 294 hold two parallel sets of eight governor values, one
            ' for the generator and one for the engine, in the same order.
            frmGovernor.udGenSetSpeed.Value = CDbl(FileSavingDataSet.Tables(0).Rows(279)(3) / ParameterArray_GC1211_R6(279, 5))
            frmGovernor.udGenPIDKp.Value = CDbl(FileSavingDataSet.Tables(0).Rows(280)(3) / ParameterArray_GC1211_R6(280, 5))
            frmGovernor.udGenPIDKi.Value = CDbl(FileSavingDataSet.Tables(0).Rows(281)(3) / ParameterArray_GC1211_R6(281, 5))
            frmGovernor.udGenPIDKd.Value = CDbl(FileSavingDataSet.Tables(0).Rows(282)(3) / ParameterArray_GC1211_R6(282, 5))
            frmGovernor.udGenDither.Value = CDbl(FileSavingDataSet.Tables(0).Rows(283)(3) / ParameterArray_GC1211_R6(283, 5))
            frmGovernor.udGenGSTrigger.Value = CDbl(FileSavingDataSet.Tables(0).Rows(284)(3) / ParameterArray_GC1211_R6(284, 5))
            frmGovernor.udGenLoadFact.Value = CDbl(FileSavingDataSet.Tables(0).Rows(285)(3) / ParameterArray_GC1211_R6(285, 5))
            frmGovernor.udGenUnloadFact.Value = CDbl(FileSavingDataSet.Tables(0).Rows(286)(3) / ParameterArray_GC1211_R6(286, 5))
            frmGovernor.udEngSetSpeed.Value = CDbl(FileSavingDataSet.Tables(0).Rows(287)(3) / ParameterArray_GC1211_R6(287, 5))
            frmGovernor.udEngPIDKp.Value = CDbl(FileSavingDataSet.Tables(0).Rows(288)(3) / ParameterArray_GC1211_R6(288, 5))
            frmGovernor.udEngPIDKi.Value = CDbl(FileSavingDataSet.Tables(0).Rows(289)(3) / ParameterArray_GC1211_R6(289, 5))
            frmGovernor.udEngPIDKd.Value = CDbl(FileSavingDataSet.Tables(0).Rows(290)(3) / ParameterArray_GC1211_R6(290, 5))
            frmGovernor.udEngDither.Value = CDbl(FileSavingDataSet.Tables(0).Rows(291)(3) / ParameterArray_GC1211_R6(291, 5))
            frmGovernor.udEngGSTrigger.Value = CDbl(FileSavingDataSet.Tables(0).Rows(292)(3) / ParameterArray_GC1211_R6(292, 5))
            frmGovernor.udEngLoadFact.Value = CDbl(FileSavingDataSet.Tables(0).Rows(293)(3) / ParameterArray_GC1211_R6(293, 5))
            frmGovernor.udEngUnloadFact.Value = CDbl(FileSavingDataSet.Tables(0).Rows(294)(3) / ParameterArray_GC1211_R6(294, 5))
            ' * * * * GENERATOR SET * * *==-- === * * * *

            ' 1- ENGINE TAB--
            Dim c As Char = Nothing
            Dim c1 As Integer = 0
            ' Overwrites characters 0 to 11 of tempEngineString from rows 301 to 312, with one
            ' character per row. The string must already have at least 12 characters, or Remove
            ' throws.
            While c1 <= 11
                ' Chr treats the stored number as a character code. A code outside Chr's accepted
                ' range throws ArgumentException.
                c = Chr(FileSavingDataSet.Tables(0).Rows(301 + c1)(3))
                ' Remove then Insert at the same index replaces exactly one character and leaves
                ' the length unchanged.
                tempEngineString = tempEngineString.Remove(c1, 1)
                tempEngineString = tempEngineString.Insert(c1, c)
                c1 += 1
            End While

            ' Every '#' becomes a space, so padding is trimmed away. For example, "AB12########"
            ' shows as "AB12". A '#' in the middle of the text also becomes a space.
            If tempEngineString.Contains("#") Then
                frmModule.tbEngineSerNum.Text() = tempEngineString.Replace("#", " ").ToString.TrimEnd
            Else
                frmModule.tbEngineSerNum.Text() = tempEngineString.ToString.TrimEnd
            End If
            ' 2- PHONE NUMBERS -- 
            Dim ph As Integer = 0
            Dim ix As Integer = 0
            ' Fills positions 0 to 9 of three phone strings, from rows 313 to 322, 323 to 332 and
            ' 333 to 342. Each string must hold at least ten characters beforehand.
            While ix <= 9
                ' The integer is inserted as text, so each row is expected to hold one digit. A
                ' stored 12 would insert two characters and shift every later digit one place to
                ' the right.
                ph = FileSavingDataSet.Tables(0).Rows(313 + ix)(3) : tempPhone1String = tempPhone1String.Remove(ix, 1) : tempPhone1String = tempPhone1String.Insert(ix, ph)
                ph = FileSavingDataSet.Tables(0).Rows(323 + ix)(3) : tempPhone2String = tempPhone2String.Remove(ix, 1) : tempPhone2String = tempPhone2String.Insert(ix, ph)
                ph = FileSavingDataSet.Tables(0).Rows(333 + ix)(3) : tempPhone3String = tempPhone3String.Remove(ix, 1) : tempPhone3String = tempPhone3String.Insert(ix, ph)
                ix += 1
            End While
            ' The three strings are shown in full, with no trimming, unlike the engine serial
            ' number.
            frmModule.mtServerPh.Text() = tempPhone1String.ToString
            frmModule.mtDealerPh.Text() = tempPhone2String.ToString
            frmModule.mtOwnerPh.Text() = tempPhone3String.ToString
            '   3- Loading Aux. Strings first part
            For d As Integer = 0 To 9
                ' Every slot is reset to 20 spaces, so text left over from an earlier load cannot
                ' survive into this one.
                Aux_Inputs_Strings(d) = "                    "
            Next
            Dim Auxiliary_Input_Strings As String = String.Empty
            Dim arraystart As Integer = 0
            Dim ai As Integer = 0
            While ai <= 9
                ' Reads rows 344 to 353, one text per slot. Row 343, between the last phone row
                ' and the first text row, is not read.
                Auxiliary_Input_Strings = FileSavingDataSet.Tables(0).Rows(342 + ai + 2)(3).ToString
                ' CInt rounds half to even, so a 5-character text gives 2 and a 7-character text
                ' gives 4.
                arraystart = CInt(Auxiliary_Input_Strings.Length / 2)
                ' The text starts half its length before position NumberOfAuxiliaryStings. For
                ' example, "PUMP" starts two places before that position.
                arraystart = NumberOfAuxiliaryStings - arraystart
                ' Removing as many characters as the text has, then inserting the text, keeps the
                ' slot at 20 characters. The start must be 0 or more and must leave room for the
                ' whole text, or Remove throws and the method returns False.
                Aux_Inputs_Strings(ai) = (Aux_Inputs_Strings(ai).ToString.Remove(arraystart, Auxiliary_Input_Strings.Length))
                Aux_Inputs_Strings(ai) = (Aux_Inputs_Strings(ai).ToString.Insert(arraystart, Auxiliary_Input_Strings))
                ai += 1
            End While
            ' Load membervalued strings
            DigitalInputs.tbDIAName.Text() = Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text() = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text() = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text() = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text() = Aux_Inputs_Strings(4).ToString.TrimEnd
            InputSensorCalib.tbDIFName.Text() = Aux_Inputs_Strings(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text() = Aux_Inputs_Strings(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text() = Aux_Inputs_Strings(7).ToString.TrimEnd
            InputSensorCalib.tbDIOName.Text() = Aux_Inputs_Strings(8).ToString.TrimEnd
            ' The tenth slot fills the profile ID rather than an input name.
            frmModule.tbProfileId.Text() = Aux_Inputs_Strings(9).ToString.TrimEnd
            ' * * * * == === == === * * * * * * == === == === * * * *
            Return (True)
        Catch ex As Exception
            ' Swallows the exception. Callers learn only that loading stopped, not at which step.
            Return (False)
        End Try
    End Function
#End Region

End Module
