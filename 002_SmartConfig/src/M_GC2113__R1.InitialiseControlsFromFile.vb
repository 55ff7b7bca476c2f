' Copies a parameter set already held in ParameterArray_GC2113_R1 and Aux_Inputs_Strings onto the
' controls of the module, digital input, sensor calibration, output, timer, generator, mains,
' engine and maintenance forms. Each parameter occupies one row of the two-dimensional array.
' Column 0 carries its stored integer, and for scaled quantities column 5 carries the divisor that
' turns it into the displayed figure. Coded choices become display text through
' GetStringFromInteger with a list number, flags become check states, and plain numbers go
' straight into up-down controls. The array and the string list must already be filled before the
' function is called, because nothing here reads a file.
Partial Module M_GC2113__R1
    ''' <summary>
    ''' Runs top to bottom with no early exit, so the Boolean tells the caller whether the whole set
    ''' was applied. On False, controls assigned before the failing line already show the new
    ''' values, while later ones keep whatever they held, so the forms can be left partly updated.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC2113_R1() As Boolean
        ' One handler covers every line. An out-of-range up-down value, an undefined check state,
        ' a zero divisor, a Nothing string or an unparseable date all end in the same Catch, with
        ' no record of which parameter failed.
        Try
            ' GetStringFromInteger receives the stored code and a list number, and the list number
            ' picks which set of display strings the code is looked up in. The returned text must
            ' equal one of the combo's items to be selected; text that matches no item leaves the
            ' combo's previous selection as it was instead of raising an error.
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(1, 0), 193)
            ' The stored integer converts implicitly to CheckState: 0 gives Unchecked, 1 Checked
            ' and 2 Indeterminate. The CheckBox rejects any other value with an exception, which
            ' makes the function return False.
            frmModule.chPowerOnLampTest.CheckState = ParameterArray_GC2113_R1(2, 0)
            frmModule.chDeepSleepEn.CheckState = ParameterArray_GC2113_R1(3, 0)
            ' Unscaled values go straight into NumericUpDown.Value, which throws when the number
            ' lies outside the control's Minimum and Maximum. The control ranges must therefore
            ' cover every value the array can hold.
            frmModule.udContrast.Value = ParameterArray_GC2113_R1(4, 0)
            frmModule.chPowerSaveMode.CheckState = ParameterArray_GC2113_R1(5, 0)
            ' Each kind of coded setting has its own list number, such as 182 for the
            ' communication mode, 184 for the baud rate and 198 for parity, so passing the wrong
            ' number decodes the code against unrelated text.
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(6, 0), 182)
            ' The slave address is written through Text as the stored integer's string form rather
            ' than assigned to Value.
            frmModule.udMBSlave.Text = ParameterArray_GC2113_R1(7, 0).ToString
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(8, 0), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(9, 0), 198)
            frmModule.chCANJ1939.CheckState = ParameterArray_GC2113_R1(10, 0)
            ' List 159 decodes many of the action combos in this function, including amber, red,
            ' malfunction, every digital input and battery. The same stored code therefore shows
            ' the same action text wherever that list is used.
            frmModule.cbAmberAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(11, 0), 159)
            ' Every combo named Activ or Activation in this function decodes through list 55, and
            ' in each block its delay follows in the next row without scaling.
            frmModule.cbAmberActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(12, 0), 55)
            frmModule.udAmberDelay.Value = ParameterArray_GC2113_R1(13, 0)
            frmModule.cbRedAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(14, 0), 159)
            frmModule.cbRedActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(15, 0), 55)
            frmModule.udRedDelay.Value = ParameterArray_GC2113_R1(16, 0)
            frmModule.cbMalfunAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(17, 0), 159)
            frmModule.cbMalfunActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(NumberOfAuxiliaryStings, 0), 55)
            frmModule.udMalfunDelay.Value = ParameterArray_GC2113_R1(19, 0)
            frmModule.cbProAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(20, 0), 159)
            frmModule.cbProActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(21, 0), 55)
            frmModule.udProDelay.Value = ParameterArray_GC2113_R1(22, 0)
            frmModule.chBtsEn.CheckState = ParameterArray_GC2113_R1(23, 0)
            ' Scaled parameters divide column 0 by column 5 of the same row, so a stored 125 with
            ' a divisor of 10 shows as 12.5. A divisor of 0 gives a value the up-down control
            ' cannot hold, so the assignment throws and the function returns False.
            frmModule.udBtsTh.Value = ParameterArray_GC2113_R1(24, 0) / ParameterArray_GC2113_R1(24, 5)
            frmModule.udBtsDelay.Value = ParameterArray_GC2113_R1(25, 0)
            frmModule.udBtsDGDuratn.Value = ParameterArray_GC2113_R1(26, 0)
            frmModule.cbCyclicDGMode.CheckState = ParameterArray_GC2113_R1(27, 0)
            ' The cyclic off and on durations in rows 28 and 29 are taken unscaled.
            frmModule.udCyclicDGModeOff.Value = ParameterArray_GC2113_R1(28, 0)
            frmModule.udCyclicDGModeOn.Value = ParameterArray_GC2113_R1(29, 0)
            frmModule.chNightModeEnable.CheckState = ParameterArray_GC2113_R1(30, 0)
            ' The night-mode start is packed into one integer as hours times 100 plus minutes.
            NightModeStartTime = ParameterArray_GC2113_R1(31, 0)
            ' Integer division and Mod split the packed value: 1830 gives hour 18 and minute 30,
            ' and 45 gives hour 0 and minute 45.
            NightModeStartHour = NightModeStartTime \ 100
            NightModeStartMin = NightModeStartTime Mod 100
            ' The picker needs a full DateTime, so the time is added to today's date and only the
            ' time part carries the parameter. A minute value of 60 or more rolls into the next
            ' hour through AddMinutes instead of failing.
            frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)
            frmModule.udNIghtModeOffDuration.Value = ParameterArray_GC2113_R1(32, 0)
            ' Nine digital inputs follow in five-row blocks of source (list 30), polarity (list
            ' 166), action, activation and an unscaled delay. Input A uses rows 33 to 37, each
            ' later input starts five rows further on, and input 2I ends at row 77.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(33, 0), 30)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(34, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(35, 0), 159)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(36, 0), 55)
            DigitalInputs.udDIADelay.Value = ParameterArray_GC2113_R1(37, 0)
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(38, 0), 30)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(39, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(40, 0), 159)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(41, 0), 55)
            DigitalInputs.udDIBDelay.Value = ParameterArray_GC2113_R1(42, 0)
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(43, 0), 30)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(44, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(45, 0), 159)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(46, 0), 55)
            DigitalInputs.udDICDelay.Value = ParameterArray_GC2113_R1(47, 0)
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(48, 0), 30)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(49, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(50, 0), 159)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(51, 0), 55)
            DigitalInputs.udDIDDelay.Value = ParameterArray_GC2113_R1(52, 0)
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(53, 0), 30)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(54, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(55, 0), 159)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(56, 0), 55)
            DigitalInputs.udDIEDelay.Value = ParameterArray_GC2113_R1(57, 0)
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(58, 0), 30)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(59, 0), 166)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(60, 0), 159)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(61, 0), 55)
            DigitalInputs.udDI2FDelay.Value = ParameterArray_GC2113_R1(62, 0)
            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(63, 0), 30)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(64, 0), 166)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(65, 0), 159)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(66, 0), 55)
            DigitalInputs.udDI2GDelay.Value = ParameterArray_GC2113_R1(67, 0)
            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(68, 0), 30)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(69, 0), 166)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(70, 0), 159)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(71, 0), 55)
            DigitalInputs.udDI2HDelay.Value = ParameterArray_GC2113_R1(72, 0)
            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(73, 0), 30)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(74, 0), 166)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(75, 0), 159)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(76, 0), 55)
            DigitalInputs.udDI2IDelay.Value = ParameterArray_GC2113_R1(77, 0)
            ' The sensor blocks begin here. Each opens with a source selection whose list number
            ' belongs to that sensor (66 here, 67 for fuel level, 69 for temperature), followed by
            ' the same source, polarity, action, activation and delay pattern used for the digital
            ' inputs.
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(78, 0), 66)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(79, 0), 30)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(80, 0), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(81, 0), 159)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(82, 0), 55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = ParameterArray_GC2113_R1(83, 0)
            InputSensorCalib.chLOPShutDownEnable.CheckState = ParameterArray_GC2113_R1(84, 0)
            ' Shutdown and warning settings come as flag and threshold row pairs, 84/85 and 86/87.
            ' Only the threshold row is divided by its column 5.
            InputSensorCalib.udLOPShutDownThreshold.Value = ParameterArray_GC2113_R1(85, 0) / ParameterArray_GC2113_R1(85, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = ParameterArray_GC2113_R1(86, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = ParameterArray_GC2113_R1(87, 0) / ParameterArray_GC2113_R1(87, 5)
            ' Circuit-fault and sensor-action combos such as this one and the temperature action
            ' decode with list 153 rather than the 159 action list.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(88, 0), 153)
            ' The fuel sensor block starts at row 109. Rows 89 to 108, between the pressure and
            ' fuel blocks, hold the ten pressure calibration pairs that the loop further down
            ' reads.
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(109, 0), 67)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(110, 0), 30)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(111, 0), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(112, 0), 159)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(113, 0), 55)
            InputSensorCalib.udDIHDelay.Value = ParameterArray_GC2113_R1(114, 0)
            InputSensorCalib.chFlsShutdownEnable.CheckState = ParameterArray_GC2113_R1(115, 0)
            InputSensorCalib.udFuelShutThresh.Value = ParameterArray_GC2113_R1(116, 0) / ParameterArray_GC2113_R1(116, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = ParameterArray_GC2113_R1(117, 0)
            InputSensorCalib.udFuelNotThresh.Value = ParameterArray_GC2113_R1(118, 0) / ParameterArray_GC2113_R1(118, 5)
            ' Capacity, theft threshold and consumption rate are each scaled by their own row's
            ' divisor, so their decimal places follow the stored divisor rather than the control.
            InputSensorCalib.udFuelCap.Value = ParameterArray_GC2113_R1(119, 0) / ParameterArray_GC2113_R1(119, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = ParameterArray_GC2113_R1(120, 0)
            InputSensorCalib.udFuelTheftTh.Value = ParameterArray_GC2113_R1(121, 0) / ParameterArray_GC2113_R1(121, 5)
            InputSensorCalib.udFuelConsumptn.Value = ParameterArray_GC2113_R1(122, 0) / ParameterArray_GC2113_R1(122, 5)
            ' The temperature block starts at row 144, after the fuel calibration pairs in rows
            ' 124 to 143.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(144, 0), 69)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(145, 0), 30)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(146, 0), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(147, 0), 159)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(148, 0), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = ParameterArray_GC2113_R1(149, 0)
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(150, 0), 153)
            InputSensorCalib.udTempThres.Value = ParameterArray_GC2113_R1(151, 0) / ParameterArray_GC2113_R1(151, 5)
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = ParameterArray_GC2113_R1(152, 0)
            ' The S1 block starts at row 173 with selection list 75. Its shelter thresholds,
            ' monitoring delay and run duration follow, and its calibration pairs sit in rows 184
            ' to 203.
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(173, 0), 75)
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(174, 0), 30)
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(175, 0), 166)
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(176, 0), 159)
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(177, 0), 55)
            InputSensorCalib.udDIMDelay.Value = ParameterArray_GC2113_R1(178, 0)
            ' All four shelter values, the delay and duration included, are divided by their
            ' column 5, unlike the digital-input delays, which are taken raw.
            InputSensorCalib.udS1ShelterHighThreshold.Value = ParameterArray_GC2113_R1(179, 0) / ParameterArray_GC2113_R1(179, 5)
            InputSensorCalib.udS1ShelterLowThreshold.Value = ParameterArray_GC2113_R1(180, 0) / ParameterArray_GC2113_R1(180, 5)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = ParameterArray_GC2113_R1(181, 0) / ParameterArray_GC2113_R1(181, 5)
            InputSensorCalib.udS1ShelterDGRunDuration.Value = ParameterArray_GC2113_R1(182, 0) / ParameterArray_GC2113_R1(182, 5)
            InputSensorCalib.chS1ShelterNotification.CheckState = ParameterArray_GC2113_R1(183, 0)
            ' The S2 block starts at row 204 and its calibration pairs at row 214. Its action
            ' decodes with list 154 and its threshold type with list 203.
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(204, 0), 63)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(205, 0), 30)
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(206, 0), 166)
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(207, 0), 159)
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(208, 0), 55)
            InputSensorCalib.udDINDelay.Value = ParameterArray_GC2113_R1(209, 0)
            InputSensorCalib.cbS2Action.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(210, 0), 154)
            InputSensorCalib.udS2Threshold.Value = ParameterArray_GC2113_R1(211, 0) / ParameterArray_GC2113_R1(211, 5)
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(212, 0), 203)
            InputSensorCalib.chS2CktAlarm.CheckState = ParameterArray_GC2113_R1(213, 0)
            ' The current-sensor selection has to be set before the test below, because that test
            ' reads it back from the combo to choose the list that decodes row 244.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(234, 0), 83)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(235, 0), 30)
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(236, 0), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(237, 0), 159)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(238, 0), 55)
            InputSensorCalib.udDIODelay.Value = ParameterArray_GC2113_R1(239, 0)
            InputSensorCalib.chLOPCurShtEn.CheckState = ParameterArray_GC2113_R1(240, 0)
            InputSensorCalib.udLOPCurShtThresh.Value = ParameterArray_GC2113_R1(241, 0) / ParameterArray_GC2113_R1(241, 5)
            InputSensorCalib.chLOPCurWarnEn.CheckState = ParameterArray_GC2113_R1(242, 0)
            InputSensorCalib.udLOPCurWarnThresh.Value = ParameterArray_GC2113_R1(243, 0) / ParameterArray_GC2113_R1(243, 5)
            ' Both sides are lowered before Equals, so the comparison ignores case. If the combo
            ' has no selection at this point, SelectedItem is Nothing, ToString throws, and the
            ' Catch returns False.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 4-20mA Sensor".ToLower) Then
                ' For the 4-20mA selection the fault action decodes with list 161, and every other
                ' selection uses list 153. The same stored code in row 244 can therefore show
                ' different text depending on row 234.
                InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(244, 0), 161)
            Else
                InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(244, 0), 153)
            End If
            ' The S4 block starts at row 265. Voltage shutdown, notification and warning follow as
            ' flag and threshold pairs in rows 271 to 276, with consumption in row 277.
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(265, 0), 82)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(266, 0), 30)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(267, 0), 166)
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(268, 0), 159)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(269, 0), 55)
            InputSensorCalib.udS4DigitalInputDelay.Value = ParameterArray_GC2113_R1(270, 0)
            InputSensorCalib.chS4FuelVoltShut.CheckState = ParameterArray_GC2113_R1(271, 0)
            InputSensorCalib.udS4FuelVoltShutThre.Value = ParameterArray_GC2113_R1(272, 0) / ParameterArray_GC2113_R1(272, 5)
            InputSensorCalib.chS4FuelVoltNoti.CheckState = ParameterArray_GC2113_R1(273, 0)
            InputSensorCalib.udS4FuelVoltNotiThre.Value = ParameterArray_GC2113_R1(274, 0) / ParameterArray_GC2113_R1(274, 5)
            InputSensorCalib.chS4FuelVoltWar.CheckState = ParameterArray_GC2113_R1(275, 0)
            InputSensorCalib.udS4FuelVoltWarThre.Value = ParameterArray_GC2113_R1(276, 0) / ParameterArray_GC2113_R1(276, 5)
            InputSensorCalib.udS4FuelVoltConsum.Value = ParameterArray_GC2113_R1(277, 0) / ParameterArray_GC2113_R1(277, 5)
            InputSensorCalib.udS4_SenLowVolt.Value = ParameterArray_GC2113_R1(279, 0) / ParameterArray_GC2113_R1(279, 5)
            InputSensorCalib.udS4_SenHighVolt.Value = ParameterArray_GC2113_R1(280, 0) / ParameterArray_GC2113_R1(280, 5)
            InputSensorCalib.chS4_TankTyp.CheckState = ParameterArray_GC2113_R1(281, 0)
            ' The tank dimensions in rows 282 to 286 are each scaled by their own divisor, so two
            ' rows with equal stored values can show different figures.
            InputSensorCalib.udS4_TankWidth.Value = ParameterArray_GC2113_R1(282, 0) / ParameterArray_GC2113_R1(282, 5)
            InputSensorCalib.udS4_TankLen1.Value = ParameterArray_GC2113_R1(283, 0) / ParameterArray_GC2113_R1(283, 5)
            InputSensorCalib.udS4_TankHeight1.Value = ParameterArray_GC2113_R1(284, 0) / ParameterArray_GC2113_R1(284, 5)
            InputSensorCalib.udS4_TankLen2.Value = ParameterArray_GC2113_R1(285, 0) / ParameterArray_GC2113_R1(285, 5)
            InputSensorCalib.udS4_TankHeight2.Value = ParameterArray_GC2113_R1(286, 0) / ParameterArray_GC2113_R1(286, 5)
            ' Each calibration curve has ten points stored as interleaved rows, x at base plus 2i
            ' and y at base plus 2i plus 1. For the pressure curve, i equal to 0 reads rows 89/90
            ' and i equal to 9 reads rows 107/108. A single pass fills six curves, each from its
            ' own base row.
            For i As Integer = 0 To 9
                ' The x values of five curves are shown as raw integers, while the current-sensor
                ' curve divides its x values as well. The tbLOPx and similar control arrays must
                ' hold at least ten entries each.
                InputSensorCalib.tbLOPx(i).Text = ParameterArray_GC2113_R1(89 + 2 * i, 0).ToString
                ' Most y values are divided by their own row's column 5, so every calibration
                ' point can carry a different divisor.
                InputSensorCalib.tbLOPy(i).Text = (ParameterArray_GC2113_R1(90 + 2 * i, 0) / ParameterArray_GC2113_R1(90 + 2 * i, 5)).ToString
                InputSensorCalib.tbETx(i).Text = ParameterArray_GC2113_R1(153 + 2 * i, 0).ToString
                ' Temperature y values subtract a fixed 273 instead of dividing, so a stored 363
                ' appears as 90. The S1 curve below uses the same offset.
                InputSensorCalib.tbETy(i).Text = (ParameterArray_GC2113_R1(154 + 2 * i, 0) - 273).ToString
                InputSensorCalib.tbFLSx(i).Text = ParameterArray_GC2113_R1(124 + 2 * i, 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (ParameterArray_GC2113_R1(125 + 2 * i, 0) / ParameterArray_GC2113_R1(125 + 2 * i, 5)).ToString
                InputSensorCalib.tbS1x(i).Text = ParameterArray_GC2113_R1(184 + 2 * i, 0).ToString
                InputSensorCalib.tbS1y(i).Text = (ParameterArray_GC2113_R1(185 + 2 * i, 0) - 273).ToString
                InputSensorCalib.tbS2x(i).Text = ParameterArray_GC2113_R1(214 + 2 * i, 0).ToString
                InputSensorCalib.tbS2y(i).Text = (ParameterArray_GC2113_R1(215 + 2 * i, 0) / ParameterArray_GC2113_R1(215 + 2 * i, 5)).ToString
                ' The current-sensor curve reads rows 245 to 264 and is the only curve whose x and
                ' y are both scaled.
                InputSensorCalib.tbLOPCurrx(i).Text = (ParameterArray_GC2113_R1(245 + 2 * i, 0) / ParameterArray_GC2113_R1(245 + 2 * i, 5)).ToString
                InputSensorCalib.tbLOPCurry(i).Text = (ParameterArray_GC2113_R1(246 + 2 * i, 0) / ParameterArray_GC2113_R1(246 + 2 * i, 5)).ToString
            Next
            ' The seven outputs A to G store source and polarity in adjacent rows: sources at the
            ' odd rows 287 to 299 and polarities at the even rows 288 to 300. Output A is rows
            ' 287/288 and output G is rows 299/300. Sources decode through list 126.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(287, 0), 126)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(289, 0), 126)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(291, 0), 126)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(293, 0), 126)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(295, 0), 126)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(297, 0), 126)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(299, 0), 126)
            ' Output polarities decode with list 167, which is separate from the input polarity
            ' list 166.
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(288, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(290, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(292, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(294, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(296, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(298, 0), 167)
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(300, 0), 167)
            ' Every timer in rows 301 to 318 is divided by its row's column 5, so a stored 300
            ' with divisor 10 shows as 30.
            frmTimers.udCrankTime.Value = ParameterArray_GC2113_R1(301, 0) / ParameterArray_GC2113_R1(301, 5)
            frmTimers.udCrankRest.Value = ParameterArray_GC2113_R1(302, 0) / ParameterArray_GC2113_R1(302, 5)
            frmTimers.udManStartDelay.Value = ParameterArray_GC2113_R1(303, 0) / ParameterArray_GC2113_R1(303, 5)
            frmTimers.udAutoStartDelay.Value = ParameterArray_GC2113_R1(304, 0) / ParameterArray_GC2113_R1(304, 5)
            frmTimers.udMonOn.Value = ParameterArray_GC2113_R1(305, 0) / ParameterArray_GC2113_R1(305, 5)
            frmTimers.udMainsTrans.Value = ParameterArray_GC2113_R1(306, 0) / ParameterArray_GC2113_R1(306, 5)
            frmTimers.udGenTrans.Value = ParameterArray_GC2113_R1(307, 0) / ParameterArray_GC2113_R1(307, 5)
            frmTimers.udWarmUpDelay.Value = ParameterArray_GC2113_R1(308, 0) / ParameterArray_GC2113_R1(308, 5)
            frmTimers.udReturnDelay.Value = ParameterArray_GC2113_R1(309, 0) / ParameterArray_GC2113_R1(309, 5)
            frmTimers.udCoolTime.Value = ParameterArray_GC2113_R1(310, 0) / ParameterArray_GC2113_R1(310, 5)
            ' The stop-solenoid control reads row 312 and the fail-to-stop control reads row 311,
            ' so the assignment order here does not follow row order. When editing, go by the row
            ' numbers, not by line position.
            frmTimers.udStopSol.Value = ParameterArray_GC2113_R1(312, 0) / ParameterArray_GC2113_R1(312, 5)
            frmTimers.udFailStop.Value = ParameterArray_GC2113_R1(311, 0) / ParameterArray_GC2113_R1(311, 5)
            frmTimers.udTransTime.Value = ParameterArray_GC2113_R1(313, 0) / ParameterArray_GC2113_R1(313, 5)
            frmTimers.udPowerSave.Value = ParameterArray_GC2113_R1(314, 0) / ParameterArray_GC2113_R1(314, 5)
            frmTimers.udPageDisplay.Value = ParameterArray_GC2113_R1(315, 0) / ParameterArray_GC2113_R1(315, 5)
            frmTimers.udDeepSleep.Value = ParameterArray_GC2113_R1(316, 0) / ParameterArray_GC2113_R1(316, 5)
            frmTimers.udAudAlarm.Value = ParameterArray_GC2113_R1(317, 0) / ParameterArray_GC2113_R1(317, 5)
            frmTimers.udTestMode.Value = ParameterArray_GC2113_R1(318, 0) / ParameterArray_GC2113_R1(318, 5)
            ' The alternator-fitted flag drives a pair of radio buttons. Any nonzero value checks
            ' Yes, and Not CBool of the same value sets No, so a stored 0 leaves Yes cleared and
            ' No checked.
            frmGenerator.rbAltFitYes.Checked = ParameterArray_GC2113_R1(319, 0)
            frmGenerator.rbAltFitNo.Checked = Not CBool(ParameterArray_GC2113_R1(319, 0))
            ' Row 320 is used directly as a list position rather than decoded through
            ' GetStringFromInteger. It must lie between 0 and the item count minus one, or
            ' SelectedIndex throws.
            frmGenerator.cbPoles.SelectedIndex = ParameterArray_GC2113_R1(320, 0)
            ' The generator AC system uses list 194, the same list that decodes the mains system
            ' further down.
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(321, 0), 194)
            frmGenerator.udLoadVolt.Value = ParameterArray_GC2113_R1(322, 0) / ParameterArray_GC2113_R1(322, 5)
            frmGenerator.udLoadFreq.Value = ParameterArray_GC2113_R1(323, 0) / ParameterArray_GC2113_R1(323, 5)
            frmGenerator.chAltPhRevDetection.CheckState = ParameterArray_GC2113_R1(324, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(325, 0), 154)
            frmGenerator.cbLMAutoLoadTfr.CheckState = ParameterArray_GC2113_R1(326, 0)
            frmGenerator.chAltWaveDetection.CheckState = ParameterArray_GC2113_R1(327, 0)
            frmGenerator.chUVShut.CheckState = ParameterArray_GC2113_R1(328, 0)
            frmGenerator.udUVShutTh.Value = ParameterArray_GC2113_R1(329, 0) / ParameterArray_GC2113_R1(329, 5)
            ' The generator voltage limits occupy rows 328 to 335 as undervoltage shutdown,
            ' undervoltage warning, overvoltage shutdown and overvoltage warning, each a flag
            ' followed by a scaled threshold. These lines set the shutdowns before the warnings,
            ' so the rows are read out of sequence; the frequency rows 336 to 343 follow the same
            ' layout.
            frmGenerator.chOVShut.CheckState = ParameterArray_GC2113_R1(332, 0)
            frmGenerator.udOVShutTh.Value = ParameterArray_GC2113_R1(333, 0) / ParameterArray_GC2113_R1(333, 5)
            frmGenerator.chUVWar.CheckState = ParameterArray_GC2113_R1(330, 0)
            frmGenerator.udUVWarTh.Value = ParameterArray_GC2113_R1(331, 0) / ParameterArray_GC2113_R1(331, 5)
            frmGenerator.chOVWar.CheckState = ParameterArray_GC2113_R1(334, 0)
            frmGenerator.udOVWarTh.Value = ParameterArray_GC2113_R1(335, 0) / ParameterArray_GC2113_R1(335, 5)
            frmGenerator.chUFShut.CheckState = ParameterArray_GC2113_R1(336, 0)
            frmGenerator.udUFShutTh.Value = ParameterArray_GC2113_R1(337, 0) / ParameterArray_GC2113_R1(337, 5)
            frmGenerator.chOFShut.CheckState = ParameterArray_GC2113_R1(340, 0)
            frmGenerator.udOFShutTh.Value = ParameterArray_GC2113_R1(341, 0) / ParameterArray_GC2113_R1(341, 5)
            frmGenerator.chUFWar.CheckState = ParameterArray_GC2113_R1(338, 0)
            frmGenerator.udUFWarTh.Value = ParameterArray_GC2113_R1(339, 0) / ParameterArray_GC2113_R1(339, 5)
            frmGenerator.chOFWar.CheckState = ParameterArray_GC2113_R1(342, 0)
            frmGenerator.udOFWarTh.Value = ParameterArray_GC2113_R1(343, 0) / ParameterArray_GC2113_R1(343, 5)
            ' Current-transformer settings, overcurrent threshold and delay, calibration factor
            ' and gross overcurrent are all scaled, and the CT location decodes with list 169.
            frmGenerator.udCTPri.Value = ParameterArray_GC2113_R1(344, 0) / ParameterArray_GC2113_R1(344, 5)
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(345, 0), 154)
            frmGenerator.udOCTh.Value = ParameterArray_GC2113_R1(346, 0) / ParameterArray_GC2113_R1(346, 5)
            frmGenerator.udOCDelay.Value = ParameterArray_GC2113_R1(347, 0) / ParameterArray_GC2113_R1(347, 5)
            frmGenerator.udCTCalibFac.Value = ParameterArray_GC2113_R1(348, 0) / ParameterArray_GC2113_R1(348, 5)
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(349, 0), 169)
            frmGenerator.udGrossOverCurrent.Value = ParameterArray_GC2113_R1(350, 0) / ParameterArray_GC2113_R1(350, 5)
            frmGenerator.chFanCurrMonEnable.CheckState = ParameterArray_GC2113_R1(351, 0)
            frmGenerator.udFanCtRatio.Value = ParameterArray_GC2113_R1(352, 0) / ParameterArray_GC2113_R1(352, 5)
            ' Each fan current threshold sits one row before its action: the high threshold is row
            ' 353 with its action in row 354, and the low threshold is row 355 with its action in
            ' row 356.
            frmGenerator.cbFanHighAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(354, 0), 159)
            frmGenerator.udFanHighThreshold.Value = ParameterArray_GC2113_R1(353, 0) / ParameterArray_GC2113_R1(353, 5)
            frmGenerator.cbFanLowAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(356, 0), 159)
            frmGenerator.udFanLowThreshold.Value = ParameterArray_GC2113_R1(355, 0) / ParameterArray_GC2113_R1(355, 5)
            frmGenerator.udFanCurrDelay.Value = ParameterArray_GC2113_R1(357, 0) / ParameterArray_GC2113_R1(357, 5)
            frmGenerator.udGenRate.Value = ParameterArray_GC2113_R1(358, 0) / ParameterArray_GC2113_R1(358, 5)
            frmGenerator.udFullLoadCurr.Value = ParameterArray_GC2113_R1(359, 0) / ParameterArray_GC2113_R1(359, 5)
            ' Overload and load-unbalance actions decode with list 154, the same list as the
            ' generator phase-rotation and overcurrent actions.
            frmGenerator.cbOLAction1.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(360, 0), 154)
            frmGenerator.udLoadMonTh1.Value = ParameterArray_GC2113_R1(361, 0) / ParameterArray_GC2113_R1(361, 5)
            frmGenerator.udOLDelay1.Value = ParameterArray_GC2113_R1(362, 0) / ParameterArray_GC2113_R1(362, 5)
            frmGenerator.cbLoadUnbalAction11.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(363, 0), 154)
            frmGenerator.udLoadUnbalTh11.Value = ParameterArray_GC2113_R1(364, 0) / ParameterArray_GC2113_R1(364, 5)
            frmGenerator.udLoadUnbalDelay11.Value = ParameterArray_GC2113_R1(365, 0) / ParameterArray_GC2113_R1(365, 5)
            frmGenerator.udUnbalLoadActThresh11.Value = ParameterArray_GC2113_R1(366, 0) / ParameterArray_GC2113_R1(366, 5)
            ' The idle-run mode uses list 164, and its action uses list 162.
            frmGenerator.cbDGIdleRun.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(367, 0), 164)
            frmGenerator.udDGIdleRunThresh.Value = ParameterArray_GC2113_R1(368, 0) / ParameterArray_GC2113_R1(368, 5)
            frmGenerator.udDGIdleRunDelay.Value = ParameterArray_GC2113_R1(369, 0) / ParameterArray_GC2113_R1(369, 5)
            frmGenerator.cbDGIdleRunAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(370, 0), 162)
            frmGenerator.udGrossOverLoadUpDn.Value = ParameterArray_GC2113_R1(371, 0) / ParameterArray_GC2113_R1(371, 5)
            ' The mains settings run from row 372 to row 388.
            frmMains.chMainsMonEn.CheckState = ParameterArray_GC2113_R1(372, 0)
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(373, 0), 194)
            frmMains.cbMainsPhRevDetection.CheckState = ParameterArray_GC2113_R1(374, 0)
            ' The mains phase-rotation action decodes with list 156, not the 154 list used for the
            ' generator's phase-rotation action.
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(375, 0), 156)
            frmMains.chMainsPartialHealthyDetect.CheckState = ParameterArray_GC2113_R1(376, 0)
            frmMains.chUVEnable.CheckState = ParameterArray_GC2113_R1(377, 0)
            ' Each mains limit is an enable flag followed by scaled trip and return levels in
            ' consecutive rows: undervoltage in rows 377 to 379, overvoltage in 380 to 382,
            ' underfrequency in 383 to 385 and overfrequency in 386 to 388.
            frmMains.udUVTrip.Value = ParameterArray_GC2113_R1(378, 0) / ParameterArray_GC2113_R1(378, 5)
            frmMains.udUVReturn.Value = ParameterArray_GC2113_R1(379, 0) / ParameterArray_GC2113_R1(379, 5)
            frmMains.chOVEnable.CheckState = ParameterArray_GC2113_R1(380, 0)
            frmMains.udOVTrip.Value = ParameterArray_GC2113_R1(381, 0) / ParameterArray_GC2113_R1(381, 5)
            frmMains.udOVReturn.Value = ParameterArray_GC2113_R1(382, 0) / ParameterArray_GC2113_R1(382, 5)
            frmMains.chUFEnable.CheckState = ParameterArray_GC2113_R1(383, 0)
            frmMains.udUFTrip.Value = ParameterArray_GC2113_R1(384, 0) / ParameterArray_GC2113_R1(384, 5)
            frmMains.udUFReturn.Value = ParameterArray_GC2113_R1(385, 0) / ParameterArray_GC2113_R1(385, 5)
            frmMains.chOFEnable.CheckState = ParameterArray_GC2113_R1(386, 0)
            frmMains.udOFTrip.Value = ParameterArray_GC2113_R1(387, 0) / ParameterArray_GC2113_R1(387, 5)
            frmMains.udOFReturn.Value = ParameterArray_GC2113_R1(388, 0) / ParameterArray_GC2113_R1(388, 5)
            ' Even the start-attempt count is divided by its row's column 5, so any divisor other
            ' than 1 changes the displayed count.
            frmEngine.udStartAttempts.Value = ParameterArray_GC2113_R1(389, 0) / ParameterArray_GC2113_R1(389, 5)
            frmEngine.chDisOil.CheckState = ParameterArray_GC2113_R1(390, 0)
            frmEngine.udDisOilTh.Value = ParameterArray_GC2113_R1(391, 0) / ParameterArray_GC2113_R1(391, 5)
            frmEngine.chPresMonStartSwitch.CheckState = ParameterArray_GC2113_R1(392, 0)
            frmEngine.chPresMonStartSensor.CheckState = ParameterArray_GC2113_R1(393, 0)
            frmEngine.chDisOilSwitch.CheckState = ParameterArray_GC2113_R1(394, 0)
            frmEngine.udPresTranTime.Value = ParameterArray_GC2113_R1(395, 0) / ParameterArray_GC2113_R1(395, 5)
            frmEngine.udDisFreq.Value = ParameterArray_GC2113_R1(396, 0) / ParameterArray_GC2113_R1(396, 5)
            frmEngine.udDisSpeed.Value = ParameterArray_GC2113_R1(397, 0) / ParameterArray_GC2113_R1(397, 5)
            frmEngine.cbChrgAltVolten.CheckState = ParameterArray_GC2113_R1(398, 0)
            frmEngine.udChrgAltVoltThresh.Value = ParameterArray_GC2113_R1(399, 0) / ParameterArray_GC2113_R1(399, 5)
            ' The engine speed source decodes with list 176, and the tooth count in the next row
            ' is scaled like the other engine figures.
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(400, 0), 176)
            frmEngine.udTeeth.Value = ParameterArray_GC2113_R1(401, 0) / ParameterArray_GC2113_R1(401, 5)
            frmEngine.chUSShut.CheckState = ParameterArray_GC2113_R1(402, 0)
            frmEngine.udUSShutTh.Value = ParameterArray_GC2113_R1(403, 0) / ParameterArray_GC2113_R1(403, 5)
            frmEngine.udUSShutDelay.Value = ParameterArray_GC2113_R1(404, 0) / ParameterArray_GC2113_R1(404, 5)
            frmEngine.udOSShutTh.Value = ParameterArray_GC2113_R1(405, 0) / ParameterArray_GC2113_R1(405, 5)
            frmEngine.udOSShutDelay.Value = ParameterArray_GC2113_R1(406, 0) / ParameterArray_GC2113_R1(406, 5)
            frmEngine.udOvrSpdLmit2.Value = ParameterArray_GC2113_R1(407, 0) / ParameterArray_GC2113_R1(407, 5)
            ' The low and high battery actions use list 159, each followed by a scaled threshold
            ' and delay.
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(408, 0), 159)
            frmEngine.udLowBatTh.Value = ParameterArray_GC2113_R1(409, 0) / ParameterArray_GC2113_R1(409, 5)
            frmEngine.udLowBatDelay.Value = ParameterArray_GC2113_R1(410, 0) / ParameterArray_GC2113_R1(410, 5)
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(411, 0), 159)
            frmEngine.udHighBatTh.Value = ParameterArray_GC2113_R1(412, 0) / ParameterArray_GC2113_R1(412, 5)
            frmEngine.udHighBatDelay.Value = ParameterArray_GC2113_R1(413, 0) / ParameterArray_GC2113_R1(413, 5)
            frmEngine.cbBattCharg.CheckState = ParameterArray_GC2113_R1(414, 0)
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(415, 0), 159)
            frmEngine.udCAFailTh.Value = ParameterArray_GC2113_R1(416, 0) / ParameterArray_GC2113_R1(416, 5)
            frmEngine.udCADelay.Value = ParameterArray_GC2113_R1(417, 0) / ParameterArray_GC2113_R1(417, 5)
            frmEngine.chChargAlter.CheckState = ParameterArray_GC2113_R1(418, 0)
            ' The preheat time and temperature in rows 419 and 421 are taken unscaled, unlike the
            ' surrounding engine values.
            frmEngine.udPHTime.Value = ParameterArray_GC2113_R1(419, 0)
            frmEngine.chPHTempEn.CheckState = ParameterArray_GC2113_R1(420, 0)
            frmEngine.udPHTemp.Value = ParameterArray_GC2113_R1(421, 0)
            frmEngine.chAmbienttemp.CheckState = ParameterArray_GC2113_R1(422, 0)
            ' A new DateTimeFormatInfo starts from invariant settings. Setting its short date
            ' pattern to day/month/year makes the parse below read the first field as the day,
            ' whatever the machine's culture.
            Dim format As New System.Globalization.DateTimeFormatInfo()
            format.ShortDatePattern = "dd/MM/yyyy"
            format.DateSeparator = "/"
            ' The service due date is assembled from rows 425, 426 and 427 as day, month and year
            ' joined by slashes. Stored values 5 and 11 therefore become 5/11/ followed by the
            ' year, which the pattern reads as day 5 of month 11.
            Dim Date1 As String = ParameterArray_GC2113_R1(425, 0) & "/" & ParameterArray_GC2113_R1(426, 0) & "/" & ParameterArray_GC2113_R1(427, 0)
            ' The maintenance action decodes with list 155, and the hours value in row 424 is
            ' scaled.
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2113_R1(423, 0), 155)
            frmMaintenance.udMnanceHrsValue.Value = ParameterArray_GC2113_R1(424, 0) / ParameterArray_GC2113_R1(424, 5)
            Dim Date3 As Integer = ParameterArray_GC2113_R1(427, 0)
            ' Convert.ToDateTime parses the assembled string with the custom format. A combination
            ' that is not a real date, such as day 31 in month 4 or month 0, throws and makes the
            ' function return False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(Date1, format)
            ' Names come from Aux_Inputs_Strings by fixed position: 0 to 8 for the nine digital
            ' inputs, 9 to 16 for the names on the sensor calibration form, and 17 for the profile
            ' id. TrimEnd keeps trailing whitespace in a stored name from showing, and a Nothing
            ' entry throws at ToString.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString.TrimEnd
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString.TrimEnd
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString.TrimEnd
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString.TrimEnd
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(16).ToString.TrimEnd
            ' Position 17 goes to the module form rather than an input form, so the list needs at
            ' least eighteen entries for this line to succeed.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(17).ToString.TrimEnd

        Catch ex As Exception
            Return False
        End Try
        ' Reached only when no line above threw, so True means every control received its value.
        Return True
    End Function

End Module
