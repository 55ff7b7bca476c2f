' Copies the parameter values held in Parameter_array_2_3 and the name strings held in
' Aux_Inputs_Strings onto the controls of the module, input, sensor, output, timer, generator,
' mains, engine and maintenance forms. Each parameter sits in its own row of Parameter_array_2_3:
' column 0 holds the stored integer and column 5 a divisor that turns it into the value shown.
' List-type settings pass through GetStringFromInteger before being selected in a combo box. Both
' arrays, and the data set read for the profile id, must already be filled before this runs,
' because the function only reads them. Nothing is written back.
Partial Module M_GC2112__R1

    ''' <summary>
    ''' Works through the forms in a fixed order inside one Try block. The first assignment that
    ''' throws ends the run and returns False. Controls set before the failure keep their new
    ''' values, and every control after it keeps whatever it showed before. True means every line
    ''' below ran. The caller must check the result, since a False return can leave the forms mixing
    ''' old and new values.
    ''' </summary>
    Public Function InitialiseControlsFromFile_2_3() As Boolean
        Try
            '*******************************************************************************************************
            ' set controls in forms
            '*******************************************************************************************************
            frmModule.tbProfileId.Text = frmMain.DataSet_string.Tables(0).Rows(1).Item(3)

            ' GetStringFromInteger takes the stored integer and a second number, and that number
            ' varies by field. Fields of the same kind share it throughout the file: every
            ' digital-input source uses 10, polarity 166, action 159 and activation 55. A new
            ' combo box of an existing kind should reuse that kind's number.
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(Parameter_array_2_3(1, 0), 193)
            ' A number is assigned straight to CheckState, which relies on implicit conversion to
            ' the enum: 0 is Unchecked, 1 is Checked and 2 is Indeterminate. Any other stored
            ' value makes the assignment throw, and the function returns False.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_2_3(2, 0)

            ' No column-5 divisor is applied here, so the stored integer is used as is. It must
            ' fall within the control's Minimum and Maximum, because the NumericUpDown Value
            ' setter throws when it does not.
            frmModule.udContrast.Value = Parameter_array_2_3(3, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_2_3(4, 0)
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(Parameter_array_2_3(5, 0), 182)
            ' This value is written through Text as a string, not through Value. That means this
            ' line does not go through the Value setter's range check the way the neighbouring
            ' up-down controls do.
            frmModule.udMBSlave.Text = Parameter_array_2_3(6, 0).ToString
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(Parameter_array_2_3(7, 0), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(Parameter_array_2_3(8, 0), 198)

            frmModule.chBtsEn.CheckState = Parameter_array_2_3(9, 0)
            ' This is the first scaled field: the raw value in column 0 is divided by the divisor
            ' in column 5. For example, a stored 125 with a divisor of 10 shows 12.5. A divisor of
            ' 0 gives an infinite or undefined quotient that cannot become the control's Decimal
            ' Value, so it throws and the function returns False. The same pattern holds for every
            ' "/ Parameter_array_2_3(n, 5)" below.
            frmModule.udBtsTh.Value = Parameter_array_2_3(10, 0) / Parameter_array_2_3(10, 5)
            frmModule.udBtsDelay.Value = Parameter_array_2_3(11, 0)
            frmModule.udBtsDGDuratn.Value = Parameter_array_2_3(12, 0)
            frmModule.cbCyclicDGMode.CheckState = Parameter_array_2_3(13, 0)
            frmModule.udCyclicDGModeOff.Value = Parameter_array_2_3(14, 0)
            frmModule.udCyclicDGModeOn.Value = Parameter_array_2_3(15, 0)

            ' Each digital input takes five consecutive rows in the order source, polarity,
            ' action, activation and delay. Input A uses rows 16 to 20, B uses 21 to 25, and so on
            ' in steps of five up to the ninth input at rows 56 to 60. Adding or moving an input
            ' means keeping that stride.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(16, 0), 10)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_3(17, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(18, 0), 159)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_3(19, 0), 55)
            ' Delays for the digital inputs are copied unscaled, with no column-5 divisor, unlike
            ' the scaled thresholds further down.
            DigitalInputs.udDIADelay.Value = Parameter_array_2_3(20, 0)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(21, 0), 10)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_3(22, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(23, 0), 159)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_3(24, 0), 55)
            DigitalInputs.udDIBDelay.Value = Parameter_array_2_3(25, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(26, 0), 10)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_3(27, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(28, 0), 159)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_3(29, 0), 55)
            DigitalInputs.udDICDelay.Value = Parameter_array_2_3(30, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(31, 0), 10)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_3(32, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(33, 0), 159)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_3(34, 0), 55)
            DigitalInputs.udDIDDelay.Value = Parameter_array_2_3(35, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(36, 0), 10)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_3(37, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(38, 0), 159)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_3(39, 0), 55)
            DigitalInputs.udDIEDelay.Value = Parameter_array_2_3(40, 0)

            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(41, 0), 10)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_3(42, 0), 166)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(43, 0), 159)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_3(44, 0), 55)
            DigitalInputs.udDI2FDelay.Value = Parameter_array_2_3(45, 0)

            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(46, 0), 10)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_3(47, 0), 166)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(48, 0), 159)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_3(49, 0), 55)
            DigitalInputs.udDI2GDelay.Value = Parameter_array_2_3(50, 0)

            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(51, 0), 10)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_3(52, 0), 166)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(53, 0), 159)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_3(54, 0), 55)
            DigitalInputs.udDI2HDelay.Value = Parameter_array_2_3(55, 0)

            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(56, 0), 10)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_3(57, 0), 166)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(58, 0), 159)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_3(59, 0), 55)
            DigitalInputs.udDI2IDelay.Value = Parameter_array_2_3(60, 0)

            ' This group covers rows 61 to 71. Its ten curve points take rows 72 to 91 and are
            ' filled by the loop near the end of this section, not here.
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(61, 0), 65)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(62, 0), 10)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_3(63, 0), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(64, 0), 159)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_2_3(65, 0), 55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_2_3(66, 0)
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_2_3(67, 0)
            ' Both thresholds in this group are scaled by their own row's column-5 divisor, so two
            ' rows can use different divisors.
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_2_3(68, 0) / Parameter_array_2_3(68, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_2_3(69, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_2_3(70, 0) / Parameter_array_2_3(70, 5)
            InputSensorCalib.chOilAlarm.CheckState = Parameter_array_2_3(71, 0)

            ' The next sensor group starts at row 92, right after the 20 curve rows 72 to 91 of
            ' the previous group. It follows the same five-row digital-input layout at rows 93 to
            ' 97, then its thresholds at rows 98 to 105. Its curve points at rows 107 to 126 are
            ' filled in the loop below.
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(92, 0), 67)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(93, 0), 10)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_3(94, 0), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(95, 0), 159)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_3(96, 0), 55)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_2_3(97, 0)
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_2_3(98, 0)
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_2_3(99, 0) / Parameter_array_2_3(99, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_2_3(100, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_2_3(101, 0) / Parameter_array_2_3(101, 5)
            InputSensorCalib.udFuelCap.Value = Parameter_array_2_3(102, 0) / Parameter_array_2_3(102, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_2_3(103, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_2_3(104, 0) / Parameter_array_2_3(104, 5)
            InputSensorCalib.udFuelConsumptn.Value = Parameter_array_2_3(105, 0) / Parameter_array_2_3(105, 5)

            ' This group covers rows 127 to 135. Its curve, at rows 136 to 155, is shown with an
            ' offset of 273 subtracted rather than a divisor, as done in the loop below.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(127, 0), 68)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(128, 0), 10)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_3(129, 0), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(130, 0), 159)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_2_3(131, 0), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_2_3(132, 0)
            ' The action list here uses 153, while the digital-input action combos use 159. The
            ' two kinds of action fields are therefore looked up with different second arguments
            ' to GetStringFromInteger.
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(133, 0), 153)
            InputSensorCalib.udTempThres.Value = Parameter_array_2_3(134, 0) / Parameter_array_2_3(134, 5)
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = Parameter_array_2_3(135, 0)

            ' This group covers rows 156 to 166. Its four timing and threshold values at rows 162
            ' to 165 are each divided by their own divisor, and its curve at rows 167 to 186 is
            ' also offset by 273 in the loop.
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(Parameter_array_2_3(156, 0), 75)
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(157, 0), 10)
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_3(158, 0), 166)
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(159, 0), 159)
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_3(160, 0), 55)
            InputSensorCalib.udDIMDelay.Value = Parameter_array_2_3(161, 0)
            InputSensorCalib.udS1ShelterHighThreshold.Value = Parameter_array_2_3(162, 0) / Parameter_array_2_3(162, 5)
            InputSensorCalib.udS1ShelterLowThreshold.Value = Parameter_array_2_3(163, 0) / Parameter_array_2_3(163, 5)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = Parameter_array_2_3(164, 0) / Parameter_array_2_3(164, 5)
            InputSensorCalib.udS1ShelterDGRunDuration.Value = Parameter_array_2_3(165, 0) / Parameter_array_2_3(165, 5)
            InputSensorCalib.chS1ShelterNotification.CheckState = Parameter_array_2_3(166, 0)

            ' This group covers rows 187 to 196. Its curve at rows 197 to 216 is scaled by the
            ' column-5 divisor, like the first group's curve.
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(Parameter_array_2_3(187, 0), 63)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(188, 0), 10)
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_3(189, 0), 166)
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(190, 0), 159)
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(Parameter_array_2_3(191, 0), 55)
            InputSensorCalib.udDINDelay.Value = Parameter_array_2_3(192, 0)
            InputSensorCalib.cbS2Action.SelectedItem = GetStringFromInteger(Parameter_array_2_3(193, 0), 154)
            InputSensorCalib.udS2Threshold.Value = Parameter_array_2_3(194, 0) / Parameter_array_2_3(194, 5)
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(Parameter_array_2_3(195, 0), 203)
            InputSensorCalib.chS2CktAlarm.CheckState = Parameter_array_2_3(196, 0)

            ' These two groups at rows 217 to 222 and 223 to 228 have no curve points and no
            ' thresholds. Each is just a list selection followed by the usual five digital-input
            ' rows.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(Parameter_array_2_3(217, 0), 73)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(218, 0), 10)
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_3(219, 0), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(220, 0), 159)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(Parameter_array_2_3(221, 0), 55)
            InputSensorCalib.udDIODelay.Value = Parameter_array_2_3(222, 0)

            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(Parameter_array_2_3(223, 0), 74)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(224, 0), 10)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(Parameter_array_2_3(225, 0), 166)
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(226, 0), 159)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(Parameter_array_2_3(227, 0), 55)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_2_3(228, 0)

            ' Fills five ten-point curves at once. For point k, the x value is at row base+2k and
            ' the y value at row base+2k+1, with bases 72, 107, 136, 167 and 197. For k = 3, the
            ' first curve reads x from row 78 and y from row 79, with y divided by row 79's
            ' column-5 divisor. Each textbox array, tbLOPx and the others, must hold at least ten
            ' elements, because index 9 is written.
            For counter As Integer = 0 To 9
                ' The x values are copied as raw text with no scaling, even where the matching y
                ' value is scaled.
                InputSensorCalib.tbLOPx(counter).Text = Parameter_array_2_3(72 + counter * 2, 0).ToString
                InputSensorCalib.tbLOPy(counter).Text = (Parameter_array_2_3(73 + counter * 2, 0) / Parameter_array_2_3(73 + counter * 2, 5)).ToString
                InputSensorCalib.tbETx(counter).Text = Parameter_array_2_3(136 + counter * 2, 0).ToString
                ' This curve's y values subtract 273 instead of dividing. A stored 373 is shown as
                ' 100, and a stored 0 as -273. The same holds for the S1 curve two lines below.
                InputSensorCalib.tbETy(counter).Text = (Parameter_array_2_3(137 + counter * 2, 0) - 273).ToString
                InputSensorCalib.tbFLSx(counter).Text = Parameter_array_2_3(107 + counter * 2, 0).ToString
                InputSensorCalib.tbFLSy(counter).Text = (Parameter_array_2_3(108 + counter * 2, 0) / Parameter_array_2_3(108 + counter * 2, 5)).ToString
                InputSensorCalib.tbS1x(counter).Text = Parameter_array_2_3(167 + counter * 2, 0).ToString
                InputSensorCalib.tbS1y(counter).Text = (Parameter_array_2_3(168 + counter * 2, 0) - 273).ToString
                InputSensorCalib.tbS2x(counter).Text = Parameter_array_2_3(197 + counter * 2, 0).ToString
                InputSensorCalib.tbS2y(counter).Text = (Parameter_array_2_3(198 + counter * 2, 0) / Parameter_array_2_3(198 + counter * 2, 5)).ToString
            Next

            ' Each output takes two adjacent rows, source then polarity, starting at 229. Output A
            ' uses rows 229 and 230, and the ninth output uses 245 and 246. All the source combos
            ' are filled first and all the polarity combos second, but the row pairing stays
            ' source at an odd row and polarity at the even row after it.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(229, 0), 99)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(231, 0), 99)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(233, 0), 99)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(235, 0), 99)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(237, 0), 99)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(239, 0), 99)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(241, 0), 99)
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(243, 0), 99)
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(Parameter_array_2_3(245, 0), 99)
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(Parameter_array_2_3(230, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(Parameter_array_2_3(232, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(Parameter_array_2_3(234, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(Parameter_array_2_3(236, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(Parameter_array_2_3(238, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(Parameter_array_2_3(240, 0), 167)
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(Parameter_array_2_3(242, 0), 167)
            frmOutputs.cbDOPfcAPol.SelectedItem = GetStringFromInteger(Parameter_array_2_3(244, 0), 167)
            frmOutputs.cbDOPfcBPol.SelectedItem = GetStringFromInteger(Parameter_array_2_3(246, 0), 167)

            ' The timers run over rows 247 to 264, and each one is scaled by its own column-5
            ' divisor.
            frmTimers.udCrankTime.Value = Parameter_array_2_3(247, 0) / Parameter_array_2_3(247, 5)
            frmTimers.udCrankRest.Value = Parameter_array_2_3(248, 0) / Parameter_array_2_3(248, 5)
            frmTimers.udManStartDelay.Value = Parameter_array_2_3(249, 0) / Parameter_array_2_3(249, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_2_3(250, 0) / Parameter_array_2_3(250, 5)
            frmTimers.udMonOn.Value = Parameter_array_2_3(251, 0) / Parameter_array_2_3(251, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_2_3(252, 0) / Parameter_array_2_3(252, 5)
            frmTimers.udGenTrans.Value = Parameter_array_2_3(253, 0) / Parameter_array_2_3(253, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_2_3(254, 0) / Parameter_array_2_3(254, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_2_3(255, 0) / Parameter_array_2_3(255, 5)
            frmTimers.udCoolTime.Value = Parameter_array_2_3(256, 0) / Parameter_array_2_3(256, 5)
            ' The two timers here read their rows out of line order: udStopSol reads row 258 and
            ' udFailStop reads row 257. Anyone reordering these lines must keep each control tied
            ' to its row, not to its line position.
            frmTimers.udStopSol.Value = Parameter_array_2_3(258, 0) / Parameter_array_2_3(258, 5)
            frmTimers.udFailStop.Value = Parameter_array_2_3(257, 0) / Parameter_array_2_3(257, 5)
            frmTimers.udTransTime.Value = Parameter_array_2_3(259, 0) / Parameter_array_2_3(259, 5)
            frmTimers.udPowerSave.Value = Parameter_array_2_3(260, 0) / Parameter_array_2_3(260, 5)
            frmTimers.udPageDisplay.Value = Parameter_array_2_3(261, 0) / Parameter_array_2_3(261, 5)
            frmTimers.udDeepSleep.Value = Parameter_array_2_3(262, 0) / Parameter_array_2_3(262, 5)
            frmTimers.udAudAlarm.Value = Parameter_array_2_3(263, 0) / Parameter_array_2_3(263, 5)
            frmTimers.udTestMode.Value = Parameter_array_2_3(264, 0) / Parameter_array_2_3(264, 5)

            ' Both radio buttons are set from the same row so that the pair always disagrees.
            ' Convert.ToBoolean makes any non-zero value True, so a stored 0 checks rbAltFitNo and
            ' a stored 1 or 2 checks rbAltFitYes.
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_2_3(265, 0))
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_2_3(265, 0))
            ' The stored value is used directly as a list position, not passed through
            ' GetStringFromInteger. A stored 2 selects the third item. A value at or beyond the
            ' item count, or below -1, throws, and the function returns False.
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_2_3(266, 0)
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(Parameter_array_2_3(267, 0), 194)
            frmGenerator.udLoadVolt.Value = Parameter_array_2_3(268, 0) / Parameter_array_2_3(268, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_2_3(269, 0) / Parameter_array_2_3(269, 5)

            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_2_3(270, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_2_3(271, 0), 154)
            ' This reads row 273 after 271, and row 272 is not read anywhere in this function.
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_2_3(273, 0)

            ' The voltage rows are interleaved as under-shutdown (274 and 275), under-warning (276
            ' and 277), over-shutdown (278 and 279) and over-warning (280 and 281). The lines here
            ' group shutdowns first and warnings second, so the row numbers jump back and forth.
            frmGenerator.chUVShut.CheckState = Parameter_array_2_3(274, 0)
            frmGenerator.udUVShutTh.Value = Parameter_array_2_3(275, 0) / Parameter_array_2_3(275, 5)
            frmGenerator.chOVShut.CheckState = Parameter_array_2_3(278, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_2_3(279, 0) / Parameter_array_2_3(279, 5)

            frmGenerator.chUVWar.CheckState = Parameter_array_2_3(276, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_2_3(277, 0) / Parameter_array_2_3(277, 5)
            frmGenerator.chOVWar.CheckState = Parameter_array_2_3(280, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_2_3(281, 0) / Parameter_array_2_3(281, 5)

            ' The frequency rows 282 to 289 use the same interleaved layout as the voltage rows:
            ' under-shutdown, under-warning, over-shutdown, then over-warning.
            frmGenerator.chUFShut.CheckState = Parameter_array_2_3(282, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_2_3(283, 0) / Parameter_array_2_3(283, 5)
            frmGenerator.chOFShut.CheckState = Parameter_array_2_3(286, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_2_3(287, 0) / Parameter_array_2_3(287, 5)

            frmGenerator.chUFWar.CheckState = Parameter_array_2_3(284, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_2_3(285, 0) / Parameter_array_2_3(285, 5)
            frmGenerator.chOFWar.CheckState = Parameter_array_2_3(288, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_2_3(289, 0) / Parameter_array_2_3(289, 5)
            frmGenerator.udCTPri.Value = Parameter_array_2_3(290, 0) / Parameter_array_2_3(290, 5)
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(291, 0), 154)
            frmGenerator.udOCTh.Value = Parameter_array_2_3(292, 0) / Parameter_array_2_3(292, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_2_3(293, 0) / Parameter_array_2_3(293, 5)
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(Parameter_array_2_3(294, 0), 169)
            frmGenerator.udEarthRatio.Value = Parameter_array_2_3(295, 0) / Parameter_array_2_3(295, 5)
            frmGenerator.cbECMCurrActn.SelectedItem = GetStringFromInteger(Parameter_array_2_3(296, 0), 153)
            frmGenerator.udECMCurrThresh.Value = Parameter_array_2_3(297, 0) / Parameter_array_2_3(297, 5)
            frmGenerator.udECMCurrDelay.Value = Parameter_array_2_3(298, 0) / Parameter_array_2_3(298, 5)

            ' The rating, overload and unbalance settings run over rows 299 to 305. Each action
            ' row is followed by its threshold row and then its delay row.
            frmGenerator.udGenRate.Value = Parameter_array_2_3(299, 0) / Parameter_array_2_3(299, 5)
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(300, 0), 154)
            frmGenerator.udLoadMonTh.Value = Parameter_array_2_3(301, 0) / Parameter_array_2_3(301, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_2_3(302, 0) / Parameter_array_2_3(302, 5)

            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(Parameter_array_2_3(303, 0), 154)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_2_3(304, 0) / Parameter_array_2_3(304, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_2_3(305, 0) / Parameter_array_2_3(305, 5)

            ' The mains settings take rows 306 to 321. Each under or over check is stored as
            ' enable, trip and then return in three consecutive rows.
            frmMains.chMainsMonEn.CheckState = Parameter_array_2_3(306, 0)
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(Parameter_array_2_3(307, 0), 194)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_2_3(308, 0)
            ' The mains phase-rotation action uses 156, while the generator's phase-rotation
            ' action at row 271 uses 154. The two are looked up with different second arguments.
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_2_3(309, 0), 156)

            frmMains.chUVEnable.CheckState = Parameter_array_2_3(310, 0)
            frmMains.udUVTrip.Value = Parameter_array_2_3(311, 0) / Parameter_array_2_3(311, 5)
            frmMains.udUVReturn.Value = Parameter_array_2_3(312, 0) / Parameter_array_2_3(312, 5)
            frmMains.chOVEnable.CheckState = Parameter_array_2_3(313, 0)
            frmMains.udOVTrip.Value = Parameter_array_2_3(314, 0) / Parameter_array_2_3(314, 5)
            frmMains.udOVReturn.Value = Parameter_array_2_3(315, 0) / Parameter_array_2_3(315, 5)

            frmMains.chUFEnable.CheckState = Parameter_array_2_3(316, 0)
            frmMains.udUFTrip.Value = Parameter_array_2_3(317, 0) / Parameter_array_2_3(317, 5)
            frmMains.udUFReturn.Value = Parameter_array_2_3(318, 0) / Parameter_array_2_3(318, 5)
            frmMains.chOFEnable.CheckState = Parameter_array_2_3(319, 0)
            frmMains.udOFTrip.Value = Parameter_array_2_3(320, 0) / Parameter_array_2_3(320, 5)
            frmMains.udOFReturn.Value = Parameter_array_2_3(321, 0) / Parameter_array_2_3(321, 5)

            ' The count of start attempts is scaled by its own divisor like the other numeric
            ' engine settings. A divisor of 1 would show the stored count unchanged.
            frmEngine.udStartAttempts.Value = Parameter_array_2_3(322, 0) / Parameter_array_2_3(322, 5)
            frmEngine.chDisOil.CheckState = Parameter_array_2_3(323, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_2_3(324, 0) / Parameter_array_2_3(324, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_2_3(325, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_2_3(326, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_2_3(327, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_2_3(328, 0) / Parameter_array_2_3(328, 5)
            frmEngine.udDisFreq.Value = Parameter_array_2_3(329, 0) / Parameter_array_2_3(329, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_2_3(330, 0) / Parameter_array_2_3(330, 5)

            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_2_3(331, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_2_3(332, 0) / Parameter_array_2_3(332, 5)

            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(Parameter_array_2_3(333, 0), 175)

            frmEngine.udTeeth.Value = Parameter_array_2_3(334, 0) / Parameter_array_2_3(334, 5)

            frmEngine.chUSShut.CheckState = Parameter_array_2_3(335, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_2_3(336, 0) / Parameter_array_2_3(336, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_2_3(337, 0) / Parameter_array_2_3(337, 5)

            frmEngine.udOSShutTh.Value = Parameter_array_2_3(338, 0) / Parameter_array_2_3(338, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_2_3(339, 0) / Parameter_array_2_3(339, 5)
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_2_3(340, 0) / Parameter_array_2_3(340, 5)

            ' The battery and charge-alternator groups each take three rows in the order action,
            ' threshold and delay: 341 to 343, 344 to 346, and 347 to 349. Their actions use 159,
            ' the same second argument as the digital-input actions.
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(341, 0), 159)
            frmEngine.udLowBatTh.Value = Parameter_array_2_3(342, 0) / Parameter_array_2_3(342, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_2_3(343, 0) / Parameter_array_2_3(343, 5)

            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(344, 0), 159)
            frmEngine.udHighBatTh.Value = Parameter_array_2_3(345, 0) / Parameter_array_2_3(345, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_2_3(346, 0) / Parameter_array_2_3(346, 5)

            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(347, 0), 159)
            frmEngine.udCAFailTh.Value = Parameter_array_2_3(348, 0) / Parameter_array_2_3(348, 5)
            frmEngine.udCADelay.Value = Parameter_array_2_3(349, 0) / Parameter_array_2_3(349, 5)

            ' Rows 350 and 352 are copied unscaled, with no column-5 divisor, unlike most engine
            ' values.
            frmEngine.udPHTime.Value = Parameter_array_2_3(350, 0)
            frmEngine.chPHTempEn.CheckState = Parameter_array_2_3(351, 0)
            frmEngine.udPHTemp.Value = Parameter_array_2_3(352, 0)

            ' The new DateTimeFormatInfo has a day-first short date pattern. This makes the joined
            ' string below parse with row 355 as the day, 356 as the month and 357 as the year,
            ' whatever the machine's regional settings are.
            Dim DateFormatCulture As New System.Globalization.DateTimeFormatInfo

            DateFormatCulture.ShortDatePattern = "dd/MM/yyyy"
            DateFormatCulture.DateSeparator = "/"

            ' The three rows are joined with "/" without padding, so single-digit day and month
            ' values produce strings such as "5/3/…". The parse accepts this form.
            Dim parts As String = CStr(Parameter_array_2_3(355, 0)) & "/" & CStr(Parameter_array_2_3(356, 0)) & "/" & CStr(Parameter_array_2_3(357, 0))

            ' The maintenance action and hours are set before the date is parsed. If the date does
            ' not parse, or falls outside the picker's MinDate and MaxDate, these two have already
            ' changed when the function returns False.
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(Parameter_array_2_3(353, 0), 155)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_2_3(354, 0) / Parameter_array_2_3(354, 5)
            ' Convert.ToDateTime throws a FormatException when the three rows do not form a real
            ' date, such as month 13 or day 0. A zero in every row also fails this way.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(parts, DateFormatCulture)

            'initialize name of digital inputs
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            ' Each name is trimmed at the end only, which removes trailing padding but keeps any
            ' leading spaces. Indexes 0 to 8 follow the same input order as the parameter blocks
            ' above, A through I.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()

            ' Indexes 9 to 16 name the sensor-group digital inputs on InputSensorCalib. The
            ' tbS2AuxName entry is read last, at index 16, even though its group comes before the
            ' DIO and S4 groups on the form.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString.TrimEnd()

            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString.TrimEnd()
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString.TrimEnd()
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString.TrimEnd()
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(16).ToString.TrimEnd()

            ' This line runs last, so its value replaces the profile id written from the data set
            ' at the top of the function. Aux_Inputs_Strings must therefore hold at least 18
            ' entries, or this line throws after every other control has already been filled.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(17).ToString.TrimEnd()
        Catch
            ' The bare Catch handles any exception type the same way. The exception itself is
            ' discarded, so the caller learns only that some assignment failed, not which control
            ' or row caused it.
            Return False
        End Try
        ' This is reached only when every assignment in the Try block completed.
        Return True
    End Function

End Module
