' Copies a parameter set that is already held in the two-dimensional ParameterArray_GC2111_R5 and
' in Aux_Inputs_Strings onto the controls of the configuration forms: frmModule, DigitalInputs,
' InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine and frmMaintenance.
' Each parameter has its own row. Column 0 holds the stored integer, and wherever a control shows
' a scaled number, column 5 holds the divisor. Enumerated values pass through GetStringFromInteger
' with a second argument that controls of the same kind share, and the text it returns becomes the
' combo box's SelectedItem. The assignments run in order from top to bottom, so a failure partway
' through leaves the earlier controls updated and the later ones unchanged.
Partial Module M_GC2111__R5

#Region "Initialise Controls From File"

    ''' <summary>
    ''' Returns True when every assignment completes and False as soon as any one of them throws.
    ''' The array and the aux strings must be filled before this is called, because it only reads
    ''' them. Nothing is validated in advance: an out-of-range value is caught through the exception
    ''' the control itself raises.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC2111_R5() As Boolean
        ' One Try covers the whole body, so the first failing row stops all the rows after it. A
        ' maintainer who adds a parameter should keep its line in the right form section, so that
        ' a partial load still fills the controls in a predictable order.
        Try
            ' Combo boxes are set by item text, not by index, so the string from
            ' GetStringFromInteger must match an entry in the list exactly. In WinForms, a text
            ' that is not in the list leaves SelectedItem as Nothing instead of throwing.
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(1, 0), 193)
            ' CheckState is assigned the raw integer: 0 gives Unchecked, 1 gives Checked and 2
            ' gives Indeterminate. Any other value raises InvalidEnumArgumentException, which the
            ' Catch turns into a False return.
            frmModule.chPowerOnLampTest.CheckState = ParameterArray_GC2111_R5(2, 0)
            frmModule.chDeepSleepEn.CheckState = ParameterArray_GC2111_R5(3, 0)
            ' Rows with no column-5 divisor are shown as their stored integer. NumericUpDown.Value
            ' throws ArgumentOutOfRangeException if the number falls outside the control's
            ' Minimum..Maximum, which also ends the load.
            frmModule.udContrast.Value = ParameterArray_GC2111_R5(4, 0)
            frmModule.chPowerSaveMode.CheckState = ParameterArray_GC2111_R5(5, 0)
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(6, 0), 182)
            ' The slave address goes in through Text instead of Value, so the control parses the
            ' string itself and no range exception is raised here.
            frmModule.udMBSlave.Text = ParameterArray_GC2111_R5(7, 0).ToString
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(8, 0), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(9, 0), 198)
            frmModule.chCANJ1939.CheckState = ParameterArray_GC2111_R5(10, 0)
            ' Rows 11 to 22 are four alarm groups of three consecutive slots each: action,
            ' activation and delay. The groups start at 11, 14, 17 and 20.
            frmModule.cbAmberAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(11, 0), 159)
            frmModule.cbAmberActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(12, 0), 55)
            frmModule.udAmberDelay.Value = ParameterArray_GC2111_R5(13, 0)
            frmModule.cbRedAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(14, 0), 159)
            frmModule.cbRedActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(15, 0), 55)
            frmModule.udRedDelay.Value = ParameterArray_GC2111_R5(16, 0)
            frmModule.cbMalfunAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(17, 0), 159)
            frmModule.cbMalfunActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(NumberOfAuxiliaryStings, 0), 55)
            frmModule.udMalfunDelay.Value = ParameterArray_GC2111_R5(19, 0)
            frmModule.cbProAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(20, 0), 159)
            frmModule.cbProActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(21, 0), 55)
            frmModule.udProDelay.Value = ParameterArray_GC2111_R5(22, 0)
            frmModule.chBtsEn.CheckState = ParameterArray_GC2111_R5(23, 0)
            ' Scaled rows divide the stored value by the row's own divisor. For example, if (24,0)
            ' is 125 and (24,5) is 10, udBtsTh shows 12.5. The divisor is read afresh for each
            ' row, so rows can use different resolutions.
            frmModule.udBtsTh.Value = ParameterArray_GC2111_R5(24, 0) / ParameterArray_GC2111_R5(24, 5)
            frmModule.udBtsDelay.Value = ParameterArray_GC2111_R5(25, 0)
            frmModule.udBtsDGDuratn.Value = ParameterArray_GC2111_R5(26, 0)

            frmModule.cbCyclicDGMode.CheckState = ParameterArray_GC2111_R5(27, 0)
            frmModule.udCyclicDGModeOff.Value = ParameterArray_GC2111_R5(28, 0)
            frmModule.udCyclicDGModeOn.Value = ParameterArray_GC2111_R5(29, 0)
            frmModule.chNightModeEnable.CheckState = ParameterArray_GC2111_R5(30, 0)
            ' The start time is written to the module-level NightModeStartTime, NightModeStartHour
            ' and NightModeStartMin, so other code can read these after the load.
            NightModeStartTime = ParameterArray_GC2111_R5(31, 0)
            ' The time is packed as hours times 100 plus minutes. Integer division gives the hour
            ' and Mod 100 gives the minute, so 1730 splits into 17 and 30.
            NightModeStartHour = (NightModeStartTime) \ 100
            NightModeStartMin = (NightModeStartTime) Mod 100
            ' Adding the hour and the minute to today's midnight turns the packed value into a
            ' DateTime for the picker. For example, 1730 becomes today at 17:30. A value such as
            ' 2430 would roll over into the next day instead of failing.
            frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)
            frmModule.udNIghtModeOffDuration.Value = ParameterArray_GC2111_R5(32, 0)
            ' Nine digital inputs, A to E and then 2F to 2I, each take five consecutive slots:
            ' source, polarity, action, activation and delay. Input k (counting from 0) starts at
            ' row 33 + 5k, so input 2I reads rows 73 to 77.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(33, 0), 28)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(34, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(35, 0), 159)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(36, 0), 55)
            DigitalInputs.udDIADelay.Value = ParameterArray_GC2111_R5(37, 0)
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(38, 0), 28)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(39, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(40, 0), 159)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(41, 0), 55)
            DigitalInputs.udDIBDelay.Value = ParameterArray_GC2111_R5(42, 0)
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(43, 0), 28)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(44, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(45, 0), 159)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(46, 0), 55)
            DigitalInputs.udDICDelay.Value = ParameterArray_GC2111_R5(47, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(48, 0), 28)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(49, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(50, 0), 159)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(51, 0), 55)
            DigitalInputs.udDIDDelay.Value = ParameterArray_GC2111_R5(52, 0)
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(53, 0), 28)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(54, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(55, 0), 159)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(56, 0), 55)
            DigitalInputs.udDIEDelay.Value = ParameterArray_GC2111_R5(57, 0)
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(58, 0), 28)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(59, 0), 166)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(60, 0), 159)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(61, 0), 55)
            DigitalInputs.udDI2FDelay.Value = ParameterArray_GC2111_R5(62, 0)
            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(63, 0), 28)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(64, 0), 166)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(65, 0), 159)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(66, 0), 55)
            DigitalInputs.udDI2GDelay.Value = ParameterArray_GC2111_R5(67, 0)
            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(68, 0), 28)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(69, 0), 166)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(70, 0), 159)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(71, 0), 55)
            DigitalInputs.udDI2HDelay.Value = ParameterArray_GC2111_R5(72, 0)
            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(73, 0), 28)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(74, 0), 166)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(75, 0), 159)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(76, 0), 55)
            DigitalInputs.udDI2IDelay.Value = ParameterArray_GC2111_R5(77, 0)

            ' The sensor blocks on InputSensorCalib are laid out one after another. The resistive
            ' LOP block uses rows 78 to 88, fuel level 109 to 122, engine temperature 144 to 152,
            ' S1 173 to 183, S2 204 to 213, LOP current 234 to 244 and S4 265 to 286. Their
            ' calibration tables fill the gaps between these blocks and are loaded later, in the
            ' loop.
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(78, 0), 66)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(79, 0), 28)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(80, 0), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(81, 0), 159)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(82, 0), 55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = ParameterArray_GC2111_R5(83, 0)
            InputSensorCalib.chLOPShutDownEnable.CheckState = ParameterArray_GC2111_R5(84, 0)
            InputSensorCalib.udLOPShutDownThreshold.Value = ParameterArray_GC2111_R5(85, 0) / ParameterArray_GC2111_R5(85, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = ParameterArray_GC2111_R5(86, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = ParameterArray_GC2111_R5(87, 0) / ParameterArray_GC2111_R5(87, 5)
            ' The circuit-fault action lists use second arguments that differ from those of the
            ' plain digital-input action combos (153 here against 159). Copying a line from
            ' another block therefore needs the argument checked as well as the row.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(88, 0), 153)
            ' Each sensor block embeds its own digital-input slots: source, polarity, action,
            ' activation and delay. They follow the same five-slot order as the inputs on the
            ' DigitalInputs form, so the same second arguments (28, 166, 159, 55) apply.
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(109, 0), 67)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(110, 0), 28)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(111, 0), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(112, 0), 159)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(113, 0), 55)
            InputSensorCalib.udDIHDelay.Value = ParameterArray_GC2111_R5(114, 0)
            InputSensorCalib.chFlsShutdownEnable.CheckState = ParameterArray_GC2111_R5(115, 0)
            InputSensorCalib.udFuelShutThresh.Value = ParameterArray_GC2111_R5(116, 0) / ParameterArray_GC2111_R5(116, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = ParameterArray_GC2111_R5(117, 0)
            InputSensorCalib.udFuelNotThresh.Value = ParameterArray_GC2111_R5(118, 0) / ParameterArray_GC2111_R5(118, 5)
            InputSensorCalib.udFuelCap.Value = ParameterArray_GC2111_R5(119, 0) / ParameterArray_GC2111_R5(119, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = ParameterArray_GC2111_R5(120, 0)
            InputSensorCalib.udFuelTheftTh.Value = ParameterArray_GC2111_R5(121, 0) / ParameterArray_GC2111_R5(121, 5)
            InputSensorCalib.udFuelConsumptn.Value = ParameterArray_GC2111_R5(122, 0) / ParameterArray_GC2111_R5(122, 5)
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(144, 0), 69)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(145, 0), 28)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(146, 0), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(147, 0), 159)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(148, 0), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = ParameterArray_GC2111_R5(149, 0)
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(150, 0), 153)
            InputSensorCalib.udTempThres.Value = ParameterArray_GC2111_R5(151, 0) / ParameterArray_GC2111_R5(151, 5)
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = ParameterArray_GC2111_R5(152, 0)
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(173, 0), 75)
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(174, 0), 28)
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(175, 0), 166)
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(176, 0), 159)
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(177, 0), 55)
            InputSensorCalib.udDIMDelay.Value = ParameterArray_GC2111_R5(178, 0)
            InputSensorCalib.udS1ShelterHighThreshold.Value = ParameterArray_GC2111_R5(179, 0) / ParameterArray_GC2111_R5(179, 5)
            InputSensorCalib.udS1ShelterLowThreshold.Value = ParameterArray_GC2111_R5(180, 0) / ParameterArray_GC2111_R5(180, 5)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = ParameterArray_GC2111_R5(181, 0) / ParameterArray_GC2111_R5(181, 5)
            InputSensorCalib.udS1ShelterDGRunDuration.Value = ParameterArray_GC2111_R5(182, 0) / ParameterArray_GC2111_R5(182, 5)
            InputSensorCalib.chS1ShelterNotification.CheckState = ParameterArray_GC2111_R5(183, 0)
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(204, 0), 63)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(205, 0), 28)
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(206, 0), 166)
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(207, 0), 159)
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(208, 0), 55)
            InputSensorCalib.udDINDelay.Value = ParameterArray_GC2111_R5(209, 0)
            InputSensorCalib.cbS2Action.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(210, 0), 154)
            InputSensorCalib.udS2Threshold.Value = ParameterArray_GC2111_R5(211, 0) / ParameterArray_GC2111_R5(211, 5)
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(212, 0), 203)
            InputSensorCalib.chS2CktAlarm.CheckState = ParameterArray_GC2111_R5(213, 0)
            ' This selection must be set before the If below, which reads it back to decide how
            ' row 244 is shown.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(234, 0), 83)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(235, 0), 28)
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(236, 0), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(237, 0), 159)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(238, 0), 55)
            InputSensorCalib.udDIODelay.Value = ParameterArray_GC2111_R5(239, 0)
            InputSensorCalib.chLOPCurShtEn.CheckState = ParameterArray_GC2111_R5(240, 0)
            InputSensorCalib.udLOPCurShtThresh.Value = ParameterArray_GC2111_R5(241, 0) / ParameterArray_GC2111_R5(241, 5)
            InputSensorCalib.chLOPCurWarnEn.CheckState = ParameterArray_GC2111_R5(242, 0)
            InputSensorCalib.udLOPCurWarnThresh.Value = ParameterArray_GC2111_R5(243, 0) / ParameterArray_GC2111_R5(243, 5)
            ' The comparison is case-insensitive because both sides are lowered. If row 234 gave
            ' text that is not in the list, SelectedItem is Nothing and .ToString throws, so the
            ' load ends with False.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 4-20mA Sensor".ToLower) Then
                ' When the 4-20mA sensor is selected, row 244 is looked up with argument 161, and
                ' otherwise with 153. The same stored integer can therefore show a different text
                ' depending on the sensor chosen.
                InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(244, 0), 161)
            Else
                InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(244, 0), 153)
            End If

            ' S4
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(265, 0), 82)
            ' The S4 block uses rows 265 to 286. Its first slots follow the digital-input pattern,
            ' followed by the fuel voltage thresholds and the tank dimensions, and every
            ' non-checkbox value is scaled by its own column-5 divisor.
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(266, 0), 28)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(267, 0), 166)
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(268, 0), 159)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(269, 0), 55)
            InputSensorCalib.udS4DigitalInputDelay.Value = ParameterArray_GC2111_R5(270, 0)
            InputSensorCalib.chS4FuelVoltShut.CheckState = ParameterArray_GC2111_R5(271, 0)
            InputSensorCalib.udS4FuelVoltShutThre.Value = ParameterArray_GC2111_R5(272, 0) / ParameterArray_GC2111_R5(272, 5)
            InputSensorCalib.chS4FuelVoltNoti.CheckState = ParameterArray_GC2111_R5(273, 0)
            InputSensorCalib.udS4FuelVoltNotiThre.Value = ParameterArray_GC2111_R5(274, 0) / ParameterArray_GC2111_R5(274, 5)
            InputSensorCalib.chS4FuelVoltWar.CheckState = ParameterArray_GC2111_R5(275, 0)
            InputSensorCalib.udS4FuelVoltWarThre.Value = ParameterArray_GC2111_R5(276, 0) / ParameterArray_GC2111_R5(276, 5)
            InputSensorCalib.udS4FuelVoltConsum.Value = ParameterArray_GC2111_R5(277, 0) / ParameterArray_GC2111_R5(277, 5)
            InputSensorCalib.udS4_SenLowVolt.Value = ParameterArray_GC2111_R5(279, 0) / ParameterArray_GC2111_R5(279, 5)
            InputSensorCalib.udS4_SenHighVolt.Value = ParameterArray_GC2111_R5(280, 0) / ParameterArray_GC2111_R5(280, 5)
            InputSensorCalib.chS4_TankTyp.CheckState = ParameterArray_GC2111_R5(281, 0)
            InputSensorCalib.udS4_TankWidth.Value = ParameterArray_GC2111_R5(282, 0) / ParameterArray_GC2111_R5(282, 5)
            InputSensorCalib.udS4_TankLen1.Value = ParameterArray_GC2111_R5(283, 0) / ParameterArray_GC2111_R5(283, 5)
            InputSensorCalib.udS4_TankHeight1.Value = ParameterArray_GC2111_R5(284, 0) / ParameterArray_GC2111_R5(284, 5)
            InputSensorCalib.udS4_TankLen2.Value = ParameterArray_GC2111_R5(285, 0) / ParameterArray_GC2111_R5(285, 5)
            InputSensorCalib.udS4_TankHeight2.Value = ParameterArray_GC2111_R5(286, 0) / ParameterArray_GC2111_R5(286, 5)


            For I = 0 To 9
                ' The text boxes are filled through Text and ToString, so no range checks apply.
                ' The x values of the LOP, FLS, ET, S1 and S2 tables are shown unscaled, while
                ' both axes of the LOP current table are divided by their divisors.
                InputSensorCalib.tbLOPx(I).Text = ParameterArray_GC2111_R5(89 + (2 * I), 0).ToString
                InputSensorCalib.tbLOPy(I).Text = (ParameterArray_GC2111_R5(90 + (2 * I), 0) / ParameterArray_GC2111_R5(90 + (2 * I), 5)).ToString
                InputSensorCalib.tbETx(I).Text = (ParameterArray_GC2111_R5(153 + (2 * I), 0)).ToString
                ' The ET and S1 y values are shown as the stored number minus 273 instead of being
                ' divided. A stored 373 displays as 100, and a stored 0 displays as -273.
                InputSensorCalib.tbETy(I).Text = (ParameterArray_GC2111_R5(154 + (2 * I), 0) - 273).ToString
                InputSensorCalib.tbFLSx(I).Text = ParameterArray_GC2111_R5(124 + (2 * I), 0).ToString
                InputSensorCalib.tbFLSy(I).Text = (ParameterArray_GC2111_R5(125 + (2 * I), 0) / ParameterArray_GC2111_R5(125 + (2 * I), 5)).ToString
                InputSensorCalib.tbS1x(I).Text = (ParameterArray_GC2111_R5(184 + (2 * I), 0)).ToString
                InputSensorCalib.tbS1y(I).Text = (ParameterArray_GC2111_R5(185 + (2 * I), 0) - 273).ToString
                InputSensorCalib.tbS2x(I).Text = ParameterArray_GC2111_R5(214 + (2 * I), 0).ToString
                InputSensorCalib.tbS2y(I).Text = (ParameterArray_GC2111_R5(215 + (2 * I), 0) / ParameterArray_GC2111_R5(215 + (2 * I), 5)).ToString
                InputSensorCalib.tbLOPCurrx(I).Text = (ParameterArray_GC2111_R5(245 + (2 * I), 0) / ParameterArray_GC2111_R5(245 + (2 * I), 5)).ToString
                InputSensorCalib.tbLOPCurry(I).Text = (ParameterArray_GC2111_R5(246 + (2 * I), 0) / ParameterArray_GC2111_R5(246 + (2 * I), 5)).ToString
            Next
            ' Seven digital outputs, A to G, each use a pair of rows: source at the odd row and
            ' polarity at the even row after it. Output n (counting from 0) reads rows 287 + 2n
            ' and 288 + 2n, and the pairs end at 299 and 300.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(287, 0), 124)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(289, 0), 124)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(291, 0), 124)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(293, 0), 124)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(295, 0), 124)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(297, 0), 124)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(299, 0), 124)

            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(288, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(290, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(292, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(294, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(296, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(298, 0), 167)
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(300, 0), 167)

            ' Every timer value is scaled by its own divisor. Control order and row order differ
            ' here: udStopSol reads row 312 and udFailStop reads row 311. Each control's slot is
            ' fixed by its index, not by where its line sits.
            frmTimers.udCrankTime.Value = ParameterArray_GC2111_R5(301, 0) / ParameterArray_GC2111_R5(301, 5)
            frmTimers.udCrankRest.Value = ParameterArray_GC2111_R5(302, 0) / ParameterArray_GC2111_R5(302, 5)
            frmTimers.udManStartDelay.Value = ParameterArray_GC2111_R5(303, 0) / ParameterArray_GC2111_R5(303, 5)
            frmTimers.udAutoStartDelay.Value = ParameterArray_GC2111_R5(304, 0) / ParameterArray_GC2111_R5(304, 5)
            frmTimers.udMonOn.Value = ParameterArray_GC2111_R5(305, 0) / ParameterArray_GC2111_R5(305, 5)
            frmTimers.udMainsTrans.Value = ParameterArray_GC2111_R5(306, 0) / ParameterArray_GC2111_R5(306, 5)
            frmTimers.udGenTrans.Value = ParameterArray_GC2111_R5(307, 0) / ParameterArray_GC2111_R5(307, 5)
            frmTimers.udWarmUpDelay.Value = ParameterArray_GC2111_R5(308, 0) / ParameterArray_GC2111_R5(308, 5)
            frmTimers.udReturnDelay.Value = ParameterArray_GC2111_R5(309, 0) / ParameterArray_GC2111_R5(309, 5)
            frmTimers.udCoolTime.Value = ParameterArray_GC2111_R5(310, 0) / ParameterArray_GC2111_R5(310, 5)
            frmTimers.udStopSol.Value = ParameterArray_GC2111_R5(312, 0) / ParameterArray_GC2111_R5(312, 5)
            frmTimers.udFailStop.Value = ParameterArray_GC2111_R5(311, 0) / ParameterArray_GC2111_R5(311, 5)
            frmTimers.udTransTime.Value = ParameterArray_GC2111_R5(313, 0) / ParameterArray_GC2111_R5(313, 5)
            frmTimers.udPowerSave.Value = ParameterArray_GC2111_R5(314, 0) / ParameterArray_GC2111_R5(314, 5)
            frmTimers.udPageDisplay.Value = ParameterArray_GC2111_R5(315, 0) / ParameterArray_GC2111_R5(315, 5)
            frmTimers.udDeepSleep.Value = ParameterArray_GC2111_R5(316, 0) / ParameterArray_GC2111_R5(316, 5)
            frmTimers.udAudAlarm.Value = ParameterArray_GC2111_R5(317, 0) / ParameterArray_GC2111_R5(317, 5)
            frmTimers.udTestMode.Value = ParameterArray_GC2111_R5(318, 0) / ParameterArray_GC2111_R5(318, 5)

            ' The radio pair is driven from the same row: any nonzero value checks Yes, and CBool
            ' of that value, negated, sets No. Zero checks No only.
            frmGenerator.rbAltFitYes.Checked = ParameterArray_GC2111_R5(319, 0)
            frmGenerator.rbAltFitNo.Checked = Not CBool(ParameterArray_GC2111_R5(319, 0))
            ' Unlike the other lists, the pole count is stored as a position in the list and set
            ' through SelectedIndex. A value past the last item throws
            ' ArgumentOutOfRangeException, so the function returns False.
            frmGenerator.cbPoles.SelectedIndex = ParameterArray_GC2111_R5(320, 0)
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(321, 0), 194)
            frmGenerator.udLoadVolt.Value = ParameterArray_GC2111_R5(322, 0) / ParameterArray_GC2111_R5(322, 5)
            frmGenerator.udLoadFreq.Value = ParameterArray_GC2111_R5(323, 0) / ParameterArray_GC2111_R5(323, 5)
            frmGenerator.chAltPhRevDetection.CheckState = ParameterArray_GC2111_R5(324, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(325, 0), 154)
            frmGenerator.cbLMAutoLoadTfr.CheckState = ParameterArray_GC2111_R5(326, 0)
            frmGenerator.chAltWaveDetection.CheckState = ParameterArray_GC2111_R5(327, 0)
            ' Voltage and frequency limits are stored as enable/threshold pairs in the order
            ' under-shutdown, under-warning, over-shutdown, over-warning: rows 328 to 335 for
            ' voltage and 336 to 343 for frequency. The lines here are grouped shutdown first, so
            ' the row numbers jump.
            frmGenerator.chUVShut.CheckState = ParameterArray_GC2111_R5(328, 0)
            frmGenerator.udUVShutTh.Value = ParameterArray_GC2111_R5(329, 0) / ParameterArray_GC2111_R5(329, 5)
            frmGenerator.chOVShut.CheckState = ParameterArray_GC2111_R5(332, 0)
            frmGenerator.udOVShutTh.Value = ParameterArray_GC2111_R5(333, 0) / ParameterArray_GC2111_R5(333, 5)
            frmGenerator.chUVWar.CheckState = ParameterArray_GC2111_R5(330, 0)
            frmGenerator.udUVWarTh.Value = ParameterArray_GC2111_R5(331, 0) / ParameterArray_GC2111_R5(331, 5)
            frmGenerator.chOVWar.CheckState = ParameterArray_GC2111_R5(334, 0)
            frmGenerator.udOVWarTh.Value = ParameterArray_GC2111_R5(335, 0) / ParameterArray_GC2111_R5(335, 5)
            frmGenerator.chUFShut.CheckState = ParameterArray_GC2111_R5(336, 0)
            frmGenerator.udUFShutTh.Value = ParameterArray_GC2111_R5(337, 0) / ParameterArray_GC2111_R5(337, 5)
            frmGenerator.chOFShut.CheckState = ParameterArray_GC2111_R5(340, 0)
            frmGenerator.udOFShutTh.Value = ParameterArray_GC2111_R5(341, 0) / ParameterArray_GC2111_R5(341, 5)
            frmGenerator.chUFWar.CheckState = ParameterArray_GC2111_R5(338, 0)
            frmGenerator.udUFWarTh.Value = ParameterArray_GC2111_R5(339, 0) / ParameterArray_GC2111_R5(339, 5)
            frmGenerator.chOFWar.CheckState = ParameterArray_GC2111_R5(342, 0)
            frmGenerator.udOFWarTh.Value = ParameterArray_GC2111_R5(343, 0) / ParameterArray_GC2111_R5(343, 5)
            frmGenerator.udCTPri.Value = ParameterArray_GC2111_R5(344, 0) / ParameterArray_GC2111_R5(344, 5)
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(345, 0), 154)
            frmGenerator.udOCTh.Value = ParameterArray_GC2111_R5(346, 0) / ParameterArray_GC2111_R5(346, 5)
            frmGenerator.udOCDelay.Value = ParameterArray_GC2111_R5(347, 0) / ParameterArray_GC2111_R5(347, 5)
            frmGenerator.udCTCalibFac.Value = ParameterArray_GC2111_R5(348, 0) / ParameterArray_GC2111_R5(348, 5)

            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(349, 0), 169)
            frmGenerator.chFanCurrMonEnable.CheckState = ParameterArray_GC2111_R5(350, 0)
            frmGenerator.udFanCtRatio.Value = ParameterArray_GC2111_R5(351, 0) / ParameterArray_GC2111_R5(351, 5)
            ' In each fan current pair the threshold comes before its action in storage (352
            ' before 353, and 354 before 355), even though the action is set first here.
            frmGenerator.cbFanHighAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(353, 0), 159)
            frmGenerator.udFanHighThreshold.Value = ParameterArray_GC2111_R5(352, 0) / ParameterArray_GC2111_R5(352, 5)
            frmGenerator.cbFanLowAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(355, 0), 159)
            frmGenerator.udFanLowThreshold.Value = ParameterArray_GC2111_R5(354, 0) / ParameterArray_GC2111_R5(354, 5)
            frmGenerator.udFanCurrDelay.Value = ParameterArray_GC2111_R5(356, 0) / ParameterArray_GC2111_R5(356, 5)
            frmGenerator.udGenRate.Value = ParameterArray_GC2111_R5(357, 0) / ParameterArray_GC2111_R5(357, 5)
            frmGenerator.udFullLoadCurr.Value = ParameterArray_GC2111_R5(358, 0) / ParameterArray_GC2111_R5(358, 5)
            frmGenerator.cbOLAction1.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(359, 0), 154)
            frmGenerator.udLoadMonTh1.Value = ParameterArray_GC2111_R5(360, 0) / ParameterArray_GC2111_R5(360, 5)
            frmGenerator.udOLDelay1.Value = ParameterArray_GC2111_R5(361, 0) / ParameterArray_GC2111_R5(361, 5)
            frmGenerator.cbLoadUnbalAction11.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(362, 0), 154)
            frmGenerator.udLoadUnbalTh11.Value = ParameterArray_GC2111_R5(363, 0) / ParameterArray_GC2111_R5(363, 5)
            frmGenerator.udLoadUnbalDelay11.Value = ParameterArray_GC2111_R5(364, 0) / ParameterArray_GC2111_R5(364, 5)
            frmGenerator.udUnbalLoadActThresh11.Value = ParameterArray_GC2111_R5(365, 0) / ParameterArray_GC2111_R5(365, 5)
            ' The mains trip and return values come in triples of enable, trip and return, running
            ' from row 371 to 382, with each threshold divided by its own divisor.
            frmMains.chMainsMonEn.CheckState = ParameterArray_GC2111_R5(366, 0)
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(367, 0), 194)
            frmMains.cbMainsPhRevDetection.CheckState = ParameterArray_GC2111_R5(368, 0)
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(369, 0), 156)
            frmMains.chMainsPartialHealthyDetect.CheckState = ParameterArray_GC2111_R5(370, 0)
            frmMains.chUVEnable.CheckState = ParameterArray_GC2111_R5(371, 0)
            frmMains.udUVTrip.Value = ParameterArray_GC2111_R5(372, 0) / ParameterArray_GC2111_R5(372, 5)
            frmMains.udUVReturn.Value = ParameterArray_GC2111_R5(373, 0) / ParameterArray_GC2111_R5(373, 5)
            frmMains.chOVEnable.CheckState = ParameterArray_GC2111_R5(374, 0)
            frmMains.udOVTrip.Value = ParameterArray_GC2111_R5(375, 0) / ParameterArray_GC2111_R5(375, 5)
            frmMains.udOVReturn.Value = ParameterArray_GC2111_R5(376, 0) / ParameterArray_GC2111_R5(376, 5)
            frmMains.chUFEnable.CheckState = ParameterArray_GC2111_R5(377, 0)
            frmMains.udUFTrip.Value = ParameterArray_GC2111_R5(378, 0) / ParameterArray_GC2111_R5(378, 5)
            frmMains.udUFReturn.Value = ParameterArray_GC2111_R5(379, 0) / ParameterArray_GC2111_R5(379, 5)
            frmMains.chOFEnable.CheckState = ParameterArray_GC2111_R5(380, 0)
            frmMains.udOFTrip.Value = ParameterArray_GC2111_R5(381, 0) / ParameterArray_GC2111_R5(381, 5)
            frmMains.udOFReturn.Value = ParameterArray_GC2111_R5(382, 0) / ParameterArray_GC2111_R5(382, 5)
            ' The engine block uses rows 383 to 416. The pre-heat time and temperature at rows 413
            ' and 415 are assigned unscaled, while the other numeric engine settings are divided
            ' by column 5.
            frmEngine.udStartAttempts.Value = ParameterArray_GC2111_R5(383, 0) / ParameterArray_GC2111_R5(383, 5)
            frmEngine.chDisOil.CheckState = ParameterArray_GC2111_R5(384, 0)
            frmEngine.udDisOilTh.Value = ParameterArray_GC2111_R5(385, 0) / ParameterArray_GC2111_R5(385, 5)
            frmEngine.chPresMonStartSwitch.CheckState = ParameterArray_GC2111_R5(386, 0)
            frmEngine.chPresMonStartSensor.CheckState = ParameterArray_GC2111_R5(387, 0)
            frmEngine.chDisOilSwitch.CheckState = ParameterArray_GC2111_R5(388, 0)
            frmEngine.udPresTranTime.Value = ParameterArray_GC2111_R5(389, 0) / ParameterArray_GC2111_R5(389, 5)
            frmEngine.udDisFreq.Value = ParameterArray_GC2111_R5(390, 0) / ParameterArray_GC2111_R5(390, 5)
            frmEngine.udDisSpeed.Value = ParameterArray_GC2111_R5(391, 0) / ParameterArray_GC2111_R5(391, 5)
            frmEngine.cbChrgAltVolten.CheckState = ParameterArray_GC2111_R5(392, 0)
            frmEngine.udChrgAltVoltThresh.Value = ParameterArray_GC2111_R5(393, 0) / ParameterArray_GC2111_R5(393, 5)
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(394, 0), 176)
            frmEngine.udTeeth.Value = ParameterArray_GC2111_R5(395, 0) / ParameterArray_GC2111_R5(395, 5)
            frmEngine.chUSShut.CheckState = ParameterArray_GC2111_R5(396, 0)
            frmEngine.udUSShutTh.Value = ParameterArray_GC2111_R5(397, 0) / ParameterArray_GC2111_R5(397, 5)
            frmEngine.udUSShutDelay.Value = ParameterArray_GC2111_R5(398, 0) / ParameterArray_GC2111_R5(398, 5)
            frmEngine.udOSShutTh.Value = ParameterArray_GC2111_R5(399, 0) / ParameterArray_GC2111_R5(399, 5)
            frmEngine.udOSShutDelay.Value = ParameterArray_GC2111_R5(400, 0) / ParameterArray_GC2111_R5(400, 5)
            frmEngine.udOvrSpdLmit2.Value = ParameterArray_GC2111_R5(401, 0) / ParameterArray_GC2111_R5(401, 5)
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(402, 0), 159)
            frmEngine.udLowBatTh.Value = ParameterArray_GC2111_R5(403, 0) / ParameterArray_GC2111_R5(403, 5)
            frmEngine.udLowBatDelay.Value = ParameterArray_GC2111_R5(404, 0) / ParameterArray_GC2111_R5(404, 5)
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(405, 0), 159)
            frmEngine.udHighBatTh.Value = ParameterArray_GC2111_R5(406, 0) / ParameterArray_GC2111_R5(406, 5)
            frmEngine.udHighBatDelay.Value = ParameterArray_GC2111_R5(407, 0) / ParameterArray_GC2111_R5(407, 5)
            frmEngine.cbBattCharg.CheckState = ParameterArray_GC2111_R5(408, 0)
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(409, 0), 159)
            frmEngine.udCAFailTh.Value = ParameterArray_GC2111_R5(410, 0) / ParameterArray_GC2111_R5(410, 5)
            frmEngine.udCADelay.Value = ParameterArray_GC2111_R5(411, 0) / ParameterArray_GC2111_R5(411, 5)
            frmEngine.chChargAlter.CheckState = ParameterArray_GC2111_R5(412, 0)
            frmEngine.udPHTime.Value = ParameterArray_GC2111_R5(413, 0)
            frmEngine.chPHTempEn.CheckState = ParameterArray_GC2111_R5(414, 0)
            frmEngine.udPHTemp.Value = ParameterArray_GC2111_R5(415, 0)
            frmEngine.chAmbienttemp.CheckState = ParameterArray_GC2111_R5(416, 0)

            ' The service due date is stored as three separate rows. Parsing it with a fixed
            ' day/month/year pattern keeps the result independent of the machine's regional date
            ' settings.
            Dim format = New Globalization.DateTimeFormatInfo()
            format.ShortDatePattern = "dd/MM/yyyy"
            format.DateSeparator = "/"

            ' The string is built as day/month/year from rows 419, 420 and 421 to match the
            ' pattern above. For example, a day of 5 and a month of 3 become "5/3/" followed by
            ' the year. An impossible combination such as month 13 makes Convert.ToDateTime throw,
            ' so the function returns False.
            Dim str As String = ParameterArray_GC2111_R5(419, 0) & "/" & ParameterArray_GC2111_R5(420, 0) & "/" & ParameterArray_GC2111_R5(421, 0)

            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(ParameterArray_GC2111_R5(417, 0), 155)
            frmMaintenance.udMnanceHrsValue.Value = ParameterArray_GC2111_R5(418, 0) / ParameterArray_GC2111_R5(418, 5)
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(str, format)
            ' Input names come from Aux_Inputs_Strings in a fixed order: 0 to 8 for the
            ' DigitalInputs form, 9 to 16 for the sensor-block inputs and 17 for the profile id.
            ' TrimEnd(Nothing) strips trailing white-space characters only, so leading spaces are
            ' kept.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd(Nothing)
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd(Nothing)
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd(Nothing)
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd(Nothing)
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd(Nothing)
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd(Nothing)
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd(Nothing)
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd(Nothing)
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd(Nothing)
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd(Nothing)
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString.TrimEnd(Nothing)
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString.TrimEnd(Nothing)
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString.TrimEnd(Nothing)
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString.TrimEnd(Nothing)
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString.TrimEnd(Nothing)
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString.TrimEnd(Nothing)
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(16).ToString.TrimEnd(Nothing)
            ' Entry 17 fills the profile id, not an input name, so Aux_Inputs_Strings must hold at
            ' least 18 entries. Fewer entries throw and the function returns False after every
            ' other control has already been set.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(17).ToString.TrimEnd(Nothing)

        Catch ex As Exception
            ' The integer 0 widens to False for the Boolean result. The exception itself is
            ' dropped, so callers learn only that the load failed, not which row caused it.
            Return (0)
        End Try
        ' Reached only when every assignment above succeeded. The integer 1 converts to True.
        Return (1)
    End Function

#End Region

End Module
