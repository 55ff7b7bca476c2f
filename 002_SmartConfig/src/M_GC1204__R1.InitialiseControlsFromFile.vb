' Copies a loaded GC1204 parameter set from ParameterArray_GC1204_R1 into the controls of the
' module, digital input, sensor calibration, output, timer, generator, mains, engine, maintenance
' and governor forms. It also fills three phone numbers from frmMain.DataSet_string and an engine
' serial text built one character at a time. Each row of the array is one parameter: column 0
' holds its stored value and, for scaled values, column 5 holds the divisor that turns it into the
' shown value. List-type parameters pass through GetStringFromInteger with a list number, and the
' returned text selects the matching combo-box item. The array and tempEngineString must be filled
' before the call; the Boolean result says whether every assignment got through.
Imports System.Xml

Imports SmartConfig.MyFunctions
Imports System.Data.OleDb


Partial Module M_GC1204__R1
    ''' <summary>
    ''' Returns True only when every assignment below completes. The first exception stops the copy
    ''' and returns False, so controls set before the failing line keep their new values and the
    ''' rest keep what they showed before. Typical causes are a NumericUpDown, TrackBar or
    ''' SelectedIndex value outside the control's range, a CheckState number outside 0 to 2, or a
    ''' zero divisor in a value passed through CDec.
    ''' </summary>
    Function InitialiseControlsFromFile_GC1204_R1() As Boolean
        Try
            ' SelectedIndex takes the stored value directly as a list position, so the combo's
            ' item order must match the stored numbering. A value of -1 clears the selection, and
            ' anything at or beyond Items.Count throws.
            frmModule.cbPowerOnMode.SelectedIndex = ParameterArray_GC1204_R1(0, 0)
            ' CheckState takes the stored number as the enum value: 0 unchecked, 1 checked, 2
            ' indeterminate. Any other number throws and aborts the load. Entry 2 is skipped here
            ' and read for the comm mode further down.
            frmModule.chPowerOnLampTest.CheckState = ParameterArray_GC1204_R1(1, 0)
            frmModule.chDeepSleepEn.CheckState = ParameterArray_GC1204_R1(3, 0)
            frmModule.udContrast.Value = ParameterArray_GC1204_R1(4, 0)
            frmModule.chPowerSaveMode.CheckState = ParameterArray_GC1204_R1(5, 0)

            ' The three phone numbers come from column 3 of rows 7 to 9 of the first table in
            ' frmMain.DataSet_string, not from the parameter array. A table with fewer than ten
            ' rows throws here.
            frmModule.mtServerPh.Text = frmMain.DataSet_string.Tables(0).Rows(7)(3)
            frmModule.mtDealerPh.Text = frmMain.DataSet_string.Tables(0).Rows(8)(3)
            frmModule.mtOwnerPh.Text = frmMain.DataSet_string.Tables(0).Rows(9)(3)

            ' GetStringFromInteger gets the stored value and a list number (182 here), and its
            ' returned text must equal an existing item for SelectedItem to pick it. The same list
            ' numbers recur below, such as 166 for input polarity, 154 for input action and 153
            ' for alarm actions.
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(2, 0), 182)
            ' The slave address is written as text rather than through Value.
            frmModule.udMBSlave.Text = ParameterArray_GC1204_R1(6, 0).ToString
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(7, 0), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(8, 0), 198)

            ' Holds one serial-number character at a time in the loop at the end of the function.
            Dim tempChar As Char

            'GC1204_D1
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(19, 0), 37)               ' 37 - TextListDeactivated

            ' Each digital input A to E uses five consecutive entries starting at 19 + 5k for
            ' input k: source, polarity, action, activation and delay. For input C (k = 2) these
            ' are entries 29 to 33.
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(20, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(21, 0), 154)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(22, 0), 55)
            ' The delay goes straight into Value without a divisor, so the stored number must
            ' already lie within the control's Minimum and Maximum.
            DigitalInputs.udDIADelay.Value = ParameterArray_GC1204_R1(23, 0)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(24, 0), 37)               ' 37 - TextListDeactivated

            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(25, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(26, 0), 154)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(27, 0), 55)
            DigitalInputs.udDIBDelay.Value = ParameterArray_GC1204_R1(28, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(29, 0), 37)               ' 37 - TextListDeactivated

            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(30, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(31, 0), 154)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(32, 0), 55)
            DigitalInputs.udDICDelay.Value = ParameterArray_GC1204_R1(33, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(34, 0), 37)               ' 37 - TextListDeactivated

            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(35, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(36, 0), 154)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(37, 0), 55)
            DigitalInputs.udDIDDelay.Value = ParameterArray_GC1204_R1(38, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(39, 0), 37)               ' 37 - TextListDeactivated

            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(40, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(41, 0), 154)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(42, 0), 55)
            DigitalInputs.udDIEDelay.Value = ParameterArray_GC1204_R1(43, 0)

            'GC1204_X1
            'Inputs and Sensor Calibration
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = ParameterArray_GC1204_R1(44, 0)        ' Analog Res A1
            ' The analog sources sit six entries apart (44, 50, 56), and are chosen by list
            ' position. The five entries after each source (45–49, 51–55, 57–61) set up the
            ' digital-input use of that same terminal and are read after the curve loop.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = ParameterArray_GC1204_R1(50, 0)           ' Analog Res A2
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = ParameterArray_GC1204_R1(56, 0)           ' Analog Res A3

            ' Each of the three curves has ten points stored as interleaved x,y pairs: LOP at
            ' 62–81, ET at 82–101 and FLS at 102–121. For count = 3, the LOP point is x at 68 and
            ' y at 69. Only y is divided by its column-5 divisor; x is shown as stored. Each
            ' textbox array must hold at least ten boxes.
            For count = 0 To 9

                InputSensorCalib.tbLOPx(count).Text = ParameterArray_GC1204_R1(62 + 2 * count, 0).ToString
                ' For example, a stored y of 250 with a divisor of 10 shows "25". The quotient is
                ' not passed through CDec, so its text uses the default numeric ToString format of
                ' the current culture.
                InputSensorCalib.tbLOPy(count).Text = (ParameterArray_GC1204_R1(63 + 2 * count, 0) / ParameterArray_GC1204_R1(63 + 2 * count, 5)).ToString

                InputSensorCalib.tbETx(count).Text = ParameterArray_GC1204_R1(82 + 2 * count, 0).ToString
                InputSensorCalib.tbETy(count).Text = (ParameterArray_GC1204_R1(83 + 2 * count, 0) / ParameterArray_GC1204_R1(83 + 2 * count, 5)).ToString

                InputSensorCalib.tbFLSx(count).Text = ParameterArray_GC1204_R1(102 + 2 * count, 0).ToString
                InputSensorCalib.tbFLSy(count).Text = (ParameterArray_GC1204_R1(103 + 2 * count, 0) / ParameterArray_GC1204_R1(103 + 2 * count, 5)).ToString
            Next

            ' This group and the two below reuse the digital-input list numbers (37, 166, 154,
            ' 55), so these terminals offer the same choices as inputs A to E.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(45, 0), 37)             ' 45 - 37  TextListDeactivated
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(46, 0), 166)        ' 46 - Polaity TextListPolarity       List GC1204_DigitalInputs.xml
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(47, 0), 154)         ' 47 - DIAction TextListDIAction      List GC1204_DigitalInputs.xml
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(48, 0), 55)        ' 48 - DIActiveList   TextListActiveList      List GC1204_DigitalInputs.xml
            InputSensorCalib.udLOPResistiveDIDelay.Value = ParameterArray_GC1204_R1(49, 0)

            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(51, 0), 37)               ' 37 - TextListDeactivated

            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(52, 0), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(53, 0), 154)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(54, 0), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = ParameterArray_GC1204_R1(55, 0)

            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(57, 0), 37)               ' 37 - TextListDeactivated

            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(58, 0), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(59, 0), 154)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(60, 0), 55)
            InputSensorCalib.udDIHDelay.Value = ParameterArray_GC1204_R1(61, 0)
            '-------------------

            InputSensorCalib.cbLowAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(9, 0), 153)
            ' A scaled value is the stored number divided by its column-5 divisor; for example, 35
            ' / 10 gives 3.5. CDec makes the result a Decimal for NumericUpDown.Value, which
            ' throws if the result lies outside the control's range or the divisor is zero.
            InputSensorCalib.udLowThres.Value = CDec(ParameterArray_GC1204_R1(10, 0) / ParameterArray_GC1204_R1(10, 5))
            InputSensorCalib.chOilAlarm.CheckState = ParameterArray_GC1204_R1(11, 0)
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(12, 0), 153)
            InputSensorCalib.udTempThres.Value = CDec(ParameterArray_GC1204_R1(13, 0) / ParameterArray_GC1204_R1(13, 5))
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = ParameterArray_GC1204_R1(14, 0)
            InputSensorCalib.cbFuelAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(15, 0), 153)
            InputSensorCalib.udFuelShutThresh.Value = CDec(ParameterArray_GC1204_R1(16, 0) / ParameterArray_GC1204_R1(16, 5))
            InputSensorCalib.udFuelCap.Value = CDec(ParameterArray_GC1204_R1(17, 0) / ParameterArray_GC1204_R1(17, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = ParameterArray_GC1204_R1(18, 0)

            'GC1204_DOutp1
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(122, 0), 131)   ' 131 - TextListDOSource
            ' Digital outputs A to F keep source and polarity as pairs, with the source at 122 +
            ' 2k and the polarity at 123 + 2k. Output D (k = 3) therefore uses entries 128 and
            ' 129.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(124, 0), 131)   ' 131 - TextListDOSource
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(126, 0), 131)   ' 131 - TextListDOSource
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(128, 0), 131)   ' 131 - TextListDOSource
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(130, 0), 131)   ' 131 - TextListDOSource
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(132, 0), 131)   ' 131 - TextListDOSource

            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(123, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(125, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(127, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(129, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(131, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(133, 0), 167)

            'GC1204_X5
            frmTimers.udCrankTime.Value = CDec(ParameterArray_GC1204_R1(134, 0) / ParameterArray_GC1204_R1(134, 5))
            ' Timers 134 to 152 are all scaled the same way, and each row carries its own divisor,
            ' so the divisors need not be equal.
            frmTimers.udCrankRest.Value = CDec(ParameterArray_GC1204_R1(135, 0) / ParameterArray_GC1204_R1(135, 5))
            frmTimers.udMonOn.Value = CDec(ParameterArray_GC1204_R1(136, 0) / ParameterArray_GC1204_R1(136, 5))
            frmTimers.udMainsTrans.Value = CDec(ParameterArray_GC1204_R1(137, 0) / ParameterArray_GC1204_R1(137, 5))
            frmTimers.udGenTrans.Value = CDec(ParameterArray_GC1204_R1(138, 0) / ParameterArray_GC1204_R1(138, 5))
            frmTimers.udWarmUpDelay.Value = CDec(ParameterArray_GC1204_R1(139, 0) / ParameterArray_GC1204_R1(139, 5))
            frmTimers.udAudAlarm.Value = CDec(ParameterArray_GC1204_R1(140, 0) / ParameterArray_GC1204_R1(140, 5))
            frmTimers.udReturnDelay.Value = CDec(ParameterArray_GC1204_R1(141, 0) / ParameterArray_GC1204_R1(141, 5))
            frmTimers.udCoolTime.Value = CDec(ParameterArray_GC1204_R1(142, 0) / ParameterArray_GC1204_R1(142, 5))
            frmTimers.udFailStop.Value = CDec(ParameterArray_GC1204_R1(143, 0) / ParameterArray_GC1204_R1(143, 5))
            frmTimers.udStopSol.Value = CDec(ParameterArray_GC1204_R1(144, 0) / ParameterArray_GC1204_R1(144, 5))
            frmTimers.udTransTime.Value = CDec(ParameterArray_GC1204_R1(145, 0) / ParameterArray_GC1204_R1(145, 5))
            frmTimers.udPowerSave.Value = CDec(ParameterArray_GC1204_R1(146, 0) / ParameterArray_GC1204_R1(146, 5))
            frmTimers.udPageDisplay.Value = CDec(ParameterArray_GC1204_R1(147, 0) / ParameterArray_GC1204_R1(147, 5))
            frmTimers.udDeepSleep.Value = CDec(ParameterArray_GC1204_R1(148, 0) / ParameterArray_GC1204_R1(148, 5))
            frmTimers.ud1ModuleTimers.Value = CDec(ParameterArray_GC1204_R1(149, 0) / ParameterArray_GC1204_R1(149, 5))
            frmTimers.ud2ModuleTimers.Value = CDec(ParameterArray_GC1204_R1(150, 0) / ParameterArray_GC1204_R1(150, 5))
            frmTimers.ud3ModuleTimers.Value = CDec(ParameterArray_GC1204_R1(151, 0) / ParameterArray_GC1204_R1(151, 5))
            frmTimers.ud4ModuleTimers.Value = CDec(ParameterArray_GC1204_R1(152, 0) / ParameterArray_GC1204_R1(152, 5))

            ' Both radio buttons are set from the same entry, so exactly one ends up checked: any
            ' nonzero value selects Yes and zero selects No.
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(ParameterArray_GC1204_R1(153, 0))
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(ParameterArray_GC1204_R1(153, 0))
            ' The stored pole code becomes a pole count: (0 + 1) × 2 gives "2", 1 gives "4" and 2
            ' gives "6". The string must match an item in cbPoles.
            frmGenerator.cbPoles.SelectedItem = Convert.ToString((ParameterArray_GC1204_R1(154, 0) + 1) * 2)
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(155, 0), 146)        '146 - AC System   TextListACSystem    List GC1204_Generator.xml
            ' Frequency reads entry 157 before voltage reads 156, and further down the threshold
            ' pairs jump (170/171 come before 168/169). Entry numbers do not follow line order, so
            ' find a parameter by its number, not its position.
            frmGenerator.udLoadFreq.Value = CDec(ParameterArray_GC1204_R1(157, 0) / ParameterArray_GC1204_R1(157, 5))
            frmGenerator.udLoadVolt.Value = CDec(ParameterArray_GC1204_R1(156, 0) / ParameterArray_GC1204_R1(156, 5))
            frmGenerator.udCTPri.Value = CDec(ParameterArray_GC1204_R1(174, 0) / ParameterArray_GC1204_R1(174, 5))
            frmGenerator.udFLRate.Value = CDec(ParameterArray_GC1204_R1(175, 0) / ParameterArray_GC1204_R1(175, 5))
            frmGenerator.udOCTh.Value = CDec(ParameterArray_GC1204_R1(176, 0) / ParameterArray_GC1204_R1(176, 5))
            frmGenerator.udOCDelay.Value = CDec(ParameterArray_GC1204_R1(177, 0) / ParameterArray_GC1204_R1(177, 5))
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(178, 0), 154)        '154 - DI Action   TextListDIAction    List GC1204_DigitalInputs.xml
            ' This is a list position again, so the combo's item order must follow the stored
            ' numbering.
            frmGenerator.cbCTLocation.SelectedIndex = ParameterArray_GC1204_R1(179, 0)                              ' TextListCTPosition    List GC1204_Generator.xml
            frmGenerator.udGenRate.Value = CDec(ParameterArray_GC1204_R1(180, 0) / ParameterArray_GC1204_R1(180, 5))
            frmGenerator.udLoadMonTh.Value = CDec(ParameterArray_GC1204_R1(181, 0) / ParameterArray_GC1204_R1(181, 5))      ' DOut1PercentageNumeric    List GC1204_Generator.xml
            frmGenerator.udOLDelay.Value = CDec(ParameterArray_GC1204_R1(182, 0) / ParameterArray_GC1204_R1(182, 5))
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(183, 0), 153)       '153 - Shutdown/Warning/Troubleshoot   TextListWarningShutdownFaultDeac    List GC1204_Generator.xml

            ' Each protection pair has an enable at an even entry from 158 to 172 and its scaled
            ' threshold at the next odd entry.
            frmGenerator.chUVShut.CheckState = ParameterArray_GC1204_R1(158, 0)
            frmGenerator.udUVShutTh.Value = CDec(ParameterArray_GC1204_R1(159, 0) / ParameterArray_GC1204_R1(159, 5))
            frmGenerator.chUVWar.CheckState = ParameterArray_GC1204_R1(160, 0)
            frmGenerator.udUVWarTh.Value = CDec(ParameterArray_GC1204_R1(161, 0) / ParameterArray_GC1204_R1(161, 5))
            frmGenerator.chOVShut.CheckState = ParameterArray_GC1204_R1(162, 0)
            frmGenerator.udOVShutTh.Value = CDec(ParameterArray_GC1204_R1(163, 0) / ParameterArray_GC1204_R1(163, 5))
            frmGenerator.chOVWar.CheckState = ParameterArray_GC1204_R1(164, 0)
            frmGenerator.udOVWarTh.Value = CDec(ParameterArray_GC1204_R1(165, 0) / ParameterArray_GC1204_R1(165, 5))
            frmGenerator.chUFShut.CheckState = ParameterArray_GC1204_R1(166, 0)
            frmGenerator.udUFShutTh.Value = CDec(ParameterArray_GC1204_R1(167, 0) / ParameterArray_GC1204_R1(167, 5))
            frmGenerator.chOFShut.CheckState = ParameterArray_GC1204_R1(170, 0)
            frmGenerator.udOFShutTh.Value = CDec(ParameterArray_GC1204_R1(171, 0) / ParameterArray_GC1204_R1(171, 5))
            frmGenerator.chUFWar.CheckState = ParameterArray_GC1204_R1(168, 0)
            frmGenerator.udUFWarTh.Value = CDec(ParameterArray_GC1204_R1(169, 0) / ParameterArray_GC1204_R1(169, 5))
            frmGenerator.chOFWar.CheckState = ParameterArray_GC1204_R1(172, 0)
            frmGenerator.udOFWarTh.Value = CDec(ParameterArray_GC1204_R1(173, 0) / ParameterArray_GC1204_R1(173, 5))
            ' Load unbalance uses entries 184 to 186 as action, threshold and delay.
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(184, 0), 153)
            frmGenerator.udLoadUnbalTh1.Value = CDec(ParameterArray_GC1204_R1(185, 0) / ParameterArray_GC1204_R1(185, 5))
            frmGenerator.udLoadUnbalDelay1.Value = CDec(ParameterArray_GC1204_R1(186, 0) / ParameterArray_GC1204_R1(186, 5))

            ' The mains system uses list 146, the same list as the generator AC system, and reads
            ' entry 188 before the enable at 187.
            frmMains.cbMainsSys.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(188, 0), 146)        '146 - AC System   TextListACSystem    List GC1204_Generator.xml
            frmMains.chMainsEnable.CheckState = ParameterArray_GC1204_R1(187, 0)

            frmMains.chbPhaseRevDetect.CheckState = ParameterArray_GC1204_R1(189, 0)
            frmMains.cbPhaseRevAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(190, 0), 156)

            ' The mains low and high thresholds (191, 192) are scaled like the other thresholds.
            frmMains.udMainsLow.Value = CDec(ParameterArray_GC1204_R1(191, 0) / ParameterArray_GC1204_R1(191, 5))
            frmMains.udMainsHigh.Value = CDec(ParameterArray_GC1204_R1(192, 0) / ParameterArray_GC1204_R1(192, 5))
            ' Engine entries 193 to 218 follow. Even the start attempt count is divided by its
            ' divisor.
            frmEngine.udStartAttempts.Value = CDec(ParameterArray_GC1204_R1(193, 0) / ParameterArray_GC1204_R1(193, 5))
            frmEngine.chDisOil.CheckState = ParameterArray_GC1204_R1(194, 0)
            frmEngine.udDisOilTh.Value = CDec(ParameterArray_GC1204_R1(195, 0) / ParameterArray_GC1204_R1(195, 5))
            frmEngine.chPresMonStartSensor.CheckState = ParameterArray_GC1204_R1(196, 0)                       ' Pressure DI Sensor
            frmEngine.chDisOilSwitch.CheckState = ParameterArray_GC1204_R1(197, 0)
            frmEngine.udPresTranTime.Value = CDec(ParameterArray_GC1204_R1(198, 0) / ParameterArray_GC1204_R1(198, 5))
            frmEngine.udDisFreq.Value = CDec(ParameterArray_GC1204_R1(199, 0) / ParameterArray_GC1204_R1(199, 5))
            frmEngine.udDisSpeed.Value = CDec(ParameterArray_GC1204_R1(200, 0) / ParameterArray_GC1204_R1(200, 5))
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(201, 0), 174)
            frmEngine.udTeeth.Value = CDec(ParameterArray_GC1204_R1(202, 0) / ParameterArray_GC1204_R1(202, 5))
            frmEngine.udWpointFreq.Value = CDec(ParameterArray_GC1204_R1(203, 0) / ParameterArray_GC1204_R1(203, 5))
            frmEngine.chUSShut.CheckState = ParameterArray_GC1204_R1(204, 0)
            frmEngine.udUSShutTh.Value = CDec(ParameterArray_GC1204_R1(205, 0) / ParameterArray_GC1204_R1(205, 5))
            frmEngine.udUSShutDelay.Value = CDec(ParameterArray_GC1204_R1(206, 0) / ParameterArray_GC1204_R1(206, 5))
            frmEngine.udOSShutTh.Value = CDec(ParameterArray_GC1204_R1(207, 0) / ParameterArray_GC1204_R1(207, 5))
            frmEngine.udOSShutDelay.Value = CDec(ParameterArray_GC1204_R1(208, 0) / ParameterArray_GC1204_R1(208, 5))
            frmEngine.udHealthySpdThresh.Value = CDec(ParameterArray_GC1204_R1(209, 0) / ParameterArray_GC1204_R1(209, 5))
            ' Low battery, high battery and the CA settings each take three entries (action,
            ' threshold, delay) starting at 210, 213 and 216.
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(210, 0), 153)
            frmEngine.udLowBatTh.Value = CDec(ParameterArray_GC1204_R1(211, 0) / ParameterArray_GC1204_R1(211, 5))
            frmEngine.udLowBatDelay.Value = CDec(ParameterArray_GC1204_R1(212, 0) / ParameterArray_GC1204_R1(212, 5))
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(213, 0), 153)
            frmEngine.udHighBatTh.Value = CDec(ParameterArray_GC1204_R1(214, 0) / ParameterArray_GC1204_R1(214, 5))
            frmEngine.udHighBatDelay.Value = CDec(ParameterArray_GC1204_R1(215, 0) / ParameterArray_GC1204_R1(215, 5))
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(216, 0), 153)
            frmEngine.udCAFailTh.Value = CDec(ParameterArray_GC1204_R1(217, 0) / ParameterArray_GC1204_R1(217, 5))
            frmEngine.udCADelay.Value = CDec(ParameterArray_GC1204_R1(218, 0) / ParameterArray_GC1204_R1(218, 5))

            ' Entries 219 to 228 are not read by this function. Entries 229 and 231 go to Value
            ' without a divisor, so they must already be in the shown units.
            frmEngine.udPHTime.Value = CDec(ParameterArray_GC1204_R1(229, 0))
            frmEngine.chPHTempEn.CheckState = ParameterArray_GC1204_R1(230, 0)
            frmEngine.udPHTemp.Value = CDec(ParameterArray_GC1204_R1(231, 0))

            ' Oil, air and fuel each store an action then an interval (232/233, 234/235, 236/237).
            ' TrackBar.Value is an Integer, so the quotient is rounded on assignment using VB's
            ' half-to-even rule (2.5 becomes 2). The result must lie within the track bar's
            ' Minimum and Maximum, or the load stops.
            frmMaintenance.trAirFilter.Value = ((ParameterArray_GC1204_R1(235, 0)) / (ParameterArray_GC1204_R1(235, 5)))
            frmMaintenance.trFuelFilter.Value = ((ParameterArray_GC1204_R1(237, 0)) / (ParameterArray_GC1204_R1(237, 5)))
            frmMaintenance.trOilFilter.Value = ((ParameterArray_GC1204_R1(233, 0)) / (ParameterArray_GC1204_R1(233, 5)))

            ' The same quotients go to the NumericUpDowns without rounding.
            frmMaintenance.udAirFilter.Value = CDec(ParameterArray_GC1204_R1(235, 0) / ParameterArray_GC1204_R1(235, 5))
            frmMaintenance.udFuelFilter.Value = CDec(ParameterArray_GC1204_R1(237, 0) / ParameterArray_GC1204_R1(237, 5))
            frmMaintenance.udOilFilter.Value = CDec(ParameterArray_GC1204_R1(233, 0) / ParameterArray_GC1204_R1(233, 5))

            ' All three maintenance actions use list 165.
            frmMaintenance.cbAirAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(234, 0), 165)
            frmMaintenance.cbFuelAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(236, 0), 165)
            frmMaintenance.cbOilAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(232, 0), 165)

            ' Governor
            frmGovernor.udActSpeed.Value = CDec(ParameterArray_GC1204_R1(238, 0) / ParameterArray_GC1204_R1(238, 5))
            ' Governor entries run from 238 to 258. The generator set (243–250) and engine set
            ' (251–258) store the same eight values in the same order.
            frmGovernor.cbActDir.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(239, 0), 171)
            frmGovernor.cbGovMode.SelectedItem = GetStringFromInteger(ParameterArray_GC1204_R1(240, 0), 185)
            ' Crank boost and droop (241, 242) are used unscaled, like the other direct Value
            ' assignments.
            frmGovernor.udCrankBoost.Value = ParameterArray_GC1204_R1(241, 0)
            frmGovernor.udDroop.Value = ParameterArray_GC1204_R1(242, 0)
            frmGovernor.udGenSetSpeed.Value = CDec(ParameterArray_GC1204_R1(243, 0) / ParameterArray_GC1204_R1(243, 5))
            frmGovernor.udGenPIDKp.Value = CDec(ParameterArray_GC1204_R1(244, 0) / ParameterArray_GC1204_R1(244, 5))
            frmGovernor.udGenPIDKi.Value = CDec(ParameterArray_GC1204_R1(245, 0) / ParameterArray_GC1204_R1(245, 5))
            frmGovernor.udGenPIDKd.Value = CDec(ParameterArray_GC1204_R1(246, 0) / ParameterArray_GC1204_R1(246, 5))
            frmGovernor.udGenDither.Value = CDec(ParameterArray_GC1204_R1(247, 0) / ParameterArray_GC1204_R1(247, 5))
            frmGovernor.udGenGSTrigger.Value = CDec(ParameterArray_GC1204_R1(248, 0) / ParameterArray_GC1204_R1(248, 5))
            frmGovernor.udGenLoadFact.Value = CDec(ParameterArray_GC1204_R1(249, 0) / ParameterArray_GC1204_R1(249, 5))
            frmGovernor.udGenUnloadFact.Value = CDec(ParameterArray_GC1204_R1(250, 0) / ParameterArray_GC1204_R1(250, 5))

            frmGovernor.udEngSetSpeed.Value = CDec(ParameterArray_GC1204_R1(251, 0) / ParameterArray_GC1204_R1(251, 5))
            frmGovernor.udEngPIDKp.Value = CDec(ParameterArray_GC1204_R1(252, 0) / ParameterArray_GC1204_R1(252, 5))
            frmGovernor.udEngPIDKi.Value = CDec(ParameterArray_GC1204_R1(253, 0) / ParameterArray_GC1204_R1(253, 5))
            frmGovernor.udEngPIDKd.Value = CDec(ParameterArray_GC1204_R1(254, 0) / ParameterArray_GC1204_R1(254, 5))
            frmGovernor.udEngDither.Value = CDec(ParameterArray_GC1204_R1(255, 0) / ParameterArray_GC1204_R1(255, 5))
            frmGovernor.udEngGSTrigger.Value = CDec(ParameterArray_GC1204_R1(256, 0) / ParameterArray_GC1204_R1(256, 5))
            frmGovernor.udEngLoadFact.Value = CDec(ParameterArray_GC1204_R1(257, 0) / ParameterArray_GC1204_R1(257, 5))
            frmGovernor.udEngUnloadFact.Value = CDec(ParameterArray_GC1204_R1(258, 0) / ParameterArray_GC1204_R1(258, 5))

            ' Nothing for a Char is the zero character, and the loop overwrites it before any use.
            tempChar = Nothing

            ' The loop runs NumberOfAuxiliaryStings + 1 times, because To is inclusive, and takes
            ' entries 259 onward. Each entry becomes a Char through Convert.ToChar, and a value it
            ' cannot convert throws and ends the load.
            For i = 0 To NumberOfAuxiliaryStings
                tempChar = Convert.ToChar(ParameterArray_GC1204_R1(259 + i, 0))
                ' Position i is overwritten in place by Remove then Insert, so tempEngineString
                ' keeps its length. It must already be longer than NumberOfAuxiliaryStings, or
                ' Remove throws. The string is kept outside this function, so each call edits the
                ' same value.
                tempEngineString = tempEngineString.Remove(i, 1)
                tempEngineString = tempEngineString.Insert(i, tempChar)
            Next

            ' Every '#' becomes a space before the trailing whitespace is trimmed. For example,
            ' "AB12##" becomes "AB12  " and then "AB12". A '#' inside the text becomes an inner
            ' space that stays. Both branches trim the end.
            If tempEngineString.Contains("#") Then
                frmModule.tbEngineSerNum.Text = tempEngineString.Replace("#", " ").ToString.TrimEnd()
            Else
                frmModule.tbEngineSerNum.Text = tempEngineString.ToString.TrimEnd()
            End If

        Catch e As Exception
            ' The exception is discarded, so the caller only receives False and cannot tell which
            ' control failed.
            Return False
        End Try

        ' Reached only when every assignment above succeeded.
        Return True
    End Function

End Module
