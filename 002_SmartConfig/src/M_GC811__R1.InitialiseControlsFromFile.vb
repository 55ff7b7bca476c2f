' Copies a loaded configuration from the two-dimensional ParameterArrayGC811_R1 and the string
' table Aux_Inputs_Strings onto the controls of frmModule, DigitalInputs, InputSensorCalib,
' frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance and frmGovernor. Column
' 0 of each row holds the stored integer value. Where a spin button shows a scaled quantity,
' column 5 of the same row holds the divisor that converts it to display units. The array, the
' string table and the module-level temp_string_engine must be filled before the call. Only
' temp_string_engine is written, and it is overwritten in place. Success or failure comes back as
' a Boolean rather than an exception.
Partial Module M_GC811__R1
    ''' <summary>
    ''' Returns True only if every assignment succeeds. Any exception lands in the Catch and returns
    ''' False: a combo index past the item count, a spin value outside Minimum..Maximum, an
    ''' undefined CheckState number or a zero divisor in column 5. Controls assigned before the
    ''' failing line keep their new values, and later ones keep what they showed before, so a False
    ''' result can leave the forms partly updated.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC811_R1() As Boolean
        Try

            ' ### MODULE ###
            frmModule.cbPowerOnMode.SelectedIndex = ParameterArrayGC811_R1(0, 0)
            ' CheckState takes the stored number as the enum value: 0 is Unchecked, 1 Checked and
            ' 2 Indeterminate. Any other number throws and ends the load with False.
            frmModule.chPowerOnLampTest.CheckState = ParameterArrayGC811_R1(1, 0)
            frmModule.chDeepSleepEn.CheckState = ParameterArrayGC811_R1(2, 0)
            frmModule.chAutoClearWarningEnable.CheckState = ParameterArrayGC811_R1(3, 0)
            ' Contrast gets the raw column-0 value with no column-5 division, so the spin button's
            ' range must match the stored units directly.
            frmModule.udContrast.Value = ParameterArrayGC811_R1(4, 0) ' spin button
            frmModule.chPowerSaveMode.CheckState = ParameterArrayGC811_R1(5, 0)
            ' Modbus setting
            frmModule.cbCommMode.SelectedIndex = ParameterArrayGC811_R1(6, 0)
            ' The slave address is written through Text, as the decimal string of the stored
            ' value, rather than through Value.
            frmModule.udMBSlave.Text = ParameterArrayGC811_R1(7, 0).ToString
            frmModule.cbMBBaudrate.SelectedIndex = ParameterArrayGC811_R1(8, 0)
            frmModule.cbParityBit.SelectedIndex = ParameterArrayGC811_R1(9, 0)

            ' ### AUX_DI ###
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(ParameterArrayGC811_R1(NumberOfAuxiliaryStings, 0), 32)
            DigitalInputs.cbDIAPolarity.SelectedIndex = ParameterArrayGC811_R1(11, 0)
            DigitalInputs.cbDIAAction.SelectedIndex = ParameterArrayGC811_R1(12, 0)
            DigitalInputs.cbDIAActiv.SelectedIndex = ParameterArrayGC811_R1(13, 0)
            ' Delays go to the spin buttons unscaled, with no column-5 division.
            DigitalInputs.udDIADelay.Value = ParameterArrayGC811_R1(14, 0)
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(ParameterArrayGC811_R1(15, 0), 32)
            DigitalInputs.cbDIBPolarity.SelectedIndex = ParameterArrayGC811_R1(16, 0)
            DigitalInputs.cbDIBAction.SelectedIndex = ParameterArrayGC811_R1(17, 0)
            DigitalInputs.cbDIBActiv.SelectedIndex = ParameterArrayGC811_R1(18, 0)
            DigitalInputs.udDIBDelay.Value = ParameterArrayGC811_R1(19, 0)
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(ParameterArrayGC811_R1(20, 0), 32)
            DigitalInputs.cbDICPolarity.SelectedIndex = ParameterArrayGC811_R1(21, 0)
            DigitalInputs.cbDICAction.SelectedIndex = ParameterArrayGC811_R1(22, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = ParameterArrayGC811_R1(23, 0)
            DigitalInputs.udDICDelay.Value = ParameterArrayGC811_R1(24, 0)
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(ParameterArrayGC811_R1(25, 0), 32)
            DigitalInputs.cbDIDPolarity.SelectedIndex = ParameterArrayGC811_R1(26, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = ParameterArrayGC811_R1(27, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = ParameterArrayGC811_R1(28, 0)
            DigitalInputs.udDIDDelay.Value = ParameterArrayGC811_R1(29, 0)
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(ParameterArrayGC811_R1(30, 0), 32)
            DigitalInputs.cbDIEPolarity.SelectedIndex = ParameterArrayGC811_R1(31, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = ParameterArrayGC811_R1(32, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = ParameterArrayGC811_R1(33, 0)
            DigitalInputs.udDIEDelay.Value = ParameterArrayGC811_R1(34, 0)
            ' ### INPUT_AN2W ###
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = ParameterArrayGC811_R1(35, 0)
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = ParameterArrayGC811_R1(66, 0)
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = ParameterArrayGC811_R1(97, 0)
            ' EngineTemp
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(ParameterArrayGC811_R1(67, 0), 32)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = ParameterArrayGC811_R1(68, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = ParameterArrayGC811_R1(69, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = ParameterArrayGC811_R1(70, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = ParameterArrayGC811_R1(71, 0)

            ' Rows 98 to 102 are the digital-input set of the fuel level block, shown on the DIH
            ' controls.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(ParameterArrayGC811_R1(98, 0), 32)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = ParameterArrayGC811_R1(99, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = ParameterArrayGC811_R1(100, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = ParameterArrayGC811_R1(101, 0)
            InputSensorCalib.udDIHDelay.Value = ParameterArrayGC811_R1(102, 0)
            ' Sensor4
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = ParameterArrayGC811_R1(132, 0)
            ' Sensor 4's digital-input set uses rows 133 to 137, right after its selection row
            ' 132.
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(ParameterArrayGC811_R1(133, 0), 32)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = ParameterArrayGC811_R1(134, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = ParameterArrayGC811_R1(135, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = ParameterArrayGC811_R1(136, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = ParameterArrayGC811_R1(137, 0)

            ' The LOP digital-input set sits in rows 36 to 40, directly after the LOP source row
            ' 35.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(ParameterArrayGC811_R1(36, 0), 32)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = ParameterArrayGC811_R1(37, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = ParameterArrayGC811_R1(38, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = ParameterArrayGC811_R1(39, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = ParameterArrayGC811_R1(40, 0)

            ' Sensors
            ' EngineTemp
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = ParameterArrayGC811_R1(72, 0)
            ' Scaled spin buttons divide the stored integer by column 5 of the same row, so a
            ' stored 950 with divisor 10 shows 95. The quotient must fall inside the control's
            ' range. A zero divisor throws, either in the division or when the result is converted
            ' to the control's Decimal Value.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = CDbl(ParameterArrayGC811_R1(73, 0) / ParameterArrayGC811_R1(73, 5))
            InputSensorCalib.chEngineTempWarningEnable.CheckState = ParameterArrayGC811_R1(74, 0)
            InputSensorCalib.udEngineTempWarningThreshold.Value = CDbl(ParameterArrayGC811_R1(75, 0) / ParameterArrayGC811_R1(75, 5))
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = ParameterArrayGC811_R1(76, 0)
            ' Fuel Level Sensor
            InputSensorCalib.chFlsShutdownEnable.CheckState = ParameterArrayGC811_R1(103, 0)
            ' Fuel level settings run from 103 to 111 without gaps. The two thresholds, capacity
            ' and theft threshold are scaled, while the enables, action and reference rows are
            ' used directly.
            InputSensorCalib.udFuelShutThresh.Value = CDbl(ParameterArrayGC811_R1(104, 0) / ParameterArrayGC811_R1(104, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = ParameterArrayGC811_R1(105, 0)
            InputSensorCalib.udFuelNotThresh.Value = CDbl(ParameterArrayGC811_R1(106, 0) / ParameterArrayGC811_R1(106, 5))
            InputSensorCalib.udFuelCap.Value = CDbl(ParameterArrayGC811_R1(107, 0) / ParameterArrayGC811_R1(107, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = ParameterArrayGC811_R1(108, 0)
            InputSensorCalib.udFuelTheftTh.Value = CDbl(ParameterArrayGC811_R1(109, 0) / ParameterArrayGC811_R1(109, 5))
            InputSensorCalib.cbFuelAction.SelectedIndex = ParameterArrayGC811_R1(110, 0)
            InputSensorCalib.cbFlsReference.SelectedIndex = ParameterArrayGC811_R1(111, 0)
            ' LOP
            InputSensorCalib.chLOPShutDownEnable.CheckState = ParameterArrayGC811_R1(41, 0)
            InputSensorCalib.udLOPShutDownThreshold.Value = CDbl(ParameterArrayGC811_R1(42, 0) / ParameterArrayGC811_R1(42, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = ParameterArrayGC811_R1(43, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = CDbl(ParameterArrayGC811_R1(44, 0) / ParameterArrayGC811_R1(44, 5))
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = ParameterArrayGC811_R1(45, 0)
            ' 4
            InputSensorCalib.chS4ShutdownEnable.CheckState = ParameterArrayGC811_R1(138, 0)
            InputSensorCalib.udS4ShutdownThreshold.Value = CDbl(ParameterArrayGC811_R1(139, 0) / ParameterArrayGC811_R1(42, 5))
            InputSensorCalib.chS4WarningEnable.CheckState = ParameterArrayGC811_R1(140, 0)
            InputSensorCalib.udS4WarningThreshold.Value = CDbl(ParameterArrayGC811_R1(141, 0) / ParameterArrayGC811_R1(44, 5))
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = ParameterArrayGC811_R1(142, 0)

            ' character and i are shared by the calibration loop and by the engine serial number
            ' loop further down.
            Dim character As Char
            Dim i As Integer
            ' Each curve has ten points stored as interleaved x,y row pairs, so point i sits at
            ' base + 2*i and base + 2*i + 1; LOP point 3, for example, reads rows 52 and 53. The
            ' LOP, engine temperature and fuel level curves show x unscaled and divide y by its
            ' column-5 divisor.
            For i = 0 To 9
                InputSensorCalib.tbLOPx(i).Text = ParameterArrayGC811_R1(46 + 2 * i, 0).ToString
                ' Curve cells are text boxes, so the quotient is only formatted with ToString
                ' under the current culture, which gives a decimal comma on some systems. No
                ' spin-button range check applies here.
                InputSensorCalib.tbLOPy(i).Text = (ParameterArrayGC811_R1(47 + 2 * i, 0) / ParameterArrayGC811_R1(47 + 2 * i, 5)).ToString

                InputSensorCalib.tbETx(i).Text = ParameterArrayGC811_R1(77 + 2 * i, 0).ToString
                InputSensorCalib.tbETy(i).Text = (ParameterArrayGC811_R1(78 + 2 * i, 0) / ParameterArrayGC811_R1(78 + 2 * i, 5)).ToString

                InputSensorCalib.tbFLSx(i).Text = ParameterArrayGC811_R1(112 + 2 * i, 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (ParameterArrayGC811_R1(113 + 2 * i, 0) / ParameterArrayGC811_R1(113 + 2 * i, 5)).ToString
                ' 4
                InputSensorCalib.tbS4x(i).Text = (ParameterArrayGC811_R1(143 + 2 * i, 0) / ParameterArrayGC811_R1(143 + 2 * i, 5)).ToString
                InputSensorCalib.tbS4y(i).Text = (ParameterArrayGC811_R1(144 + 2 * i, 0) - 273).ToString

            Next

            ' Outputs
            ' ### PROP_DO ###
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(ParameterArrayGC811_R1(163, 0), 128)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(ParameterArrayGC811_R1(165, 0), 128)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(ParameterArrayGC811_R1(167, 0), 128)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(ParameterArrayGC811_R1(169, 0), 128)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(ParameterArrayGC811_R1(171, 0), 128)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(ParameterArrayGC811_R1(173, 0), 128)
            frmOutputs.cbDOAPol.SelectedIndex = ParameterArrayGC811_R1(164, 0)
            frmOutputs.cbDOBPol.SelectedIndex = ParameterArrayGC811_R1(166, 0)
            frmOutputs.cbDOCPol.SelectedIndex = ParameterArrayGC811_R1(168, 0)
            frmOutputs.cbDODPol.SelectedIndex = ParameterArrayGC811_R1(170, 0)
            frmOutputs.cbDOEPol.SelectedIndex = ParameterArrayGC811_R1(172, 0)
            frmOutputs.cbDOFPol.SelectedIndex = ParameterArrayGC811_R1(174, 0)
            ' ### GEN_TIMER ###
            frmTimers.udCrankTime.Value = CDbl(ParameterArrayGC811_R1(175, 0) / ParameterArrayGC811_R1(175, 5))
            frmTimers.udCrankRest.Value = CDbl(ParameterArrayGC811_R1(176, 0) / ParameterArrayGC811_R1(176, 5))
            frmTimers.udManStartDelay.Value = CDbl(ParameterArrayGC811_R1(177, 0) / ParameterArrayGC811_R1(177, 5))
            frmTimers.udAutoStartDelay.Value = CDbl(ParameterArrayGC811_R1(178, 0) / ParameterArrayGC811_R1(178, 5))
            frmTimers.udMonOn.Value = CDbl(ParameterArrayGC811_R1(179, 0) / ParameterArrayGC811_R1(179, 5))
            frmTimers.udMainsTrans.Value = CDbl(ParameterArrayGC811_R1(180, 0) / ParameterArrayGC811_R1(180, 5))
            frmTimers.udGenTrans.Value = CDbl(ParameterArrayGC811_R1(181, 0) / ParameterArrayGC811_R1(181, 5))
            frmTimers.udWarmUpDelay.Value = CDbl(ParameterArrayGC811_R1(182, 0) / ParameterArrayGC811_R1(182, 5))
            frmTimers.udReturnDelay.Value = CDbl(ParameterArrayGC811_R1(183, 0) / ParameterArrayGC811_R1(183, 5))
            frmTimers.udCoolTime.Value = CDbl(ParameterArrayGC811_R1(184, 0) / ParameterArrayGC811_R1(184, 5))
            ' The stop solenoid and fail-to-stop spin buttons read rows 186 and 185, not in row
            ' order, so keep these pairings when reordering timer lines.
            frmTimers.udStopSol.Value = CDbl(ParameterArrayGC811_R1(186, 0) / ParameterArrayGC811_R1(186, 5))
            frmTimers.udFailStop.Value = CDbl(ParameterArrayGC811_R1(185, 0) / ParameterArrayGC811_R1(185, 5))
            frmTimers.udTransTime.Value = CDbl(ParameterArrayGC811_R1(187, 0) / ParameterArrayGC811_R1(187, 5))
            ' 
            frmTimers.ud1ModuleTimers.Value = CDbl(ParameterArrayGC811_R1(188, 0) / ParameterArrayGC811_R1(188, 5))
            frmTimers.ud2ModuleTimers.Value = CDbl(ParameterArrayGC811_R1(189, 0) / ParameterArrayGC811_R1(189, 5))
            frmTimers.ud3ModuleTimers.Value = CDbl(ParameterArrayGC811_R1(190, 0) / ParameterArrayGC811_R1(190, 5))
            frmTimers.ud4ModuleTimers.Value = CDbl(ParameterArrayGC811_R1(191, 0) / ParameterArrayGC811_R1(191, 5))
            frmTimers.ud5ModuleTimers.Value = CDbl(ParameterArrayGC811_R1(192, 0) / ParameterArrayGC811_R1(192, 5))
            frmTimers.ud6ModuleTimers.Value = CDbl(ParameterArrayGC811_R1(193, 0) / ParameterArrayGC811_R1(193, 5))

            '###GENERATOR###

            frmGenerator.rbAltFitYes.Checked = CBool(ParameterArrayGC811_R1(194, 0))

            ' Both radio buttons are driven from row 194. Any nonzero value checks Yes and clears
            ' No, and zero does the opposite, so exactly one of the pair ends up checked.
            frmGenerator.rbAltFitNo.Checked = Not CBool(ParameterArrayGC811_R1(194, 0))
            frmGenerator.cbPoles.SelectedIndex = ParameterArrayGC811_R1(195, 0)
            frmGenerator.cbACSys.SelectedIndex = ParameterArrayGC811_R1(196, 0)
            frmGenerator.udLoadVolt.Value = CDbl(ParameterArrayGC811_R1(197, 0) / ParameterArrayGC811_R1(197, 5))
            frmGenerator.udLoadFreq.Value = CDbl(ParameterArrayGC811_R1(198, 0) / ParameterArrayGC811_R1(198, 5))

            frmGenerator.chAltPhRevDetection.CheckState = ParameterArrayGC811_R1(199, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = ParameterArrayGC811_R1(200, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = ParameterArrayGC811_R1(201, 0)
            frmGenerator.chUVShut.CheckState = ParameterArrayGC811_R1(202, 0)
            frmGenerator.udUVShutTh.Value = CDbl(ParameterArrayGC811_R1(203, 0) / ParameterArrayGC811_R1(203, 5))
            ' Generator protection rows run under-shutdown, under-warning, over-shutdown,
            ' over-warning, each as an enable row plus a scaled threshold row. Voltage uses
            ' 202–209 and frequency 210–217, while the lines here assign them in a different
            ' order.
            frmGenerator.chOVShut.CheckState = ParameterArrayGC811_R1(206, 0)
            frmGenerator.udOVShutTh.Value = CDbl(ParameterArrayGC811_R1(207, 0) / ParameterArrayGC811_R1(207, 5))
            frmGenerator.chUVWar.CheckState = ParameterArrayGC811_R1(204, 0)
            frmGenerator.udUVWarTh.Value = CDbl(ParameterArrayGC811_R1(205, 0) / ParameterArrayGC811_R1(205, 5))
            frmGenerator.chOVWar.CheckState = ParameterArrayGC811_R1(208, 0)
            frmGenerator.udOVWarTh.Value = CDbl(ParameterArrayGC811_R1(209, 0) / ParameterArrayGC811_R1(209, 5))
            frmGenerator.chUFShut.CheckState = ParameterArrayGC811_R1(210, 0)
            frmGenerator.udUFShutTh.Value = CDbl(ParameterArrayGC811_R1(211, 0) / ParameterArrayGC811_R1(211, 5))
            frmGenerator.chOFShut.CheckState = ParameterArrayGC811_R1(214, 0)
            frmGenerator.udOFShutTh.Value = CDbl(ParameterArrayGC811_R1(215, 0) / ParameterArrayGC811_R1(215, 5))
            frmGenerator.chUFWar.CheckState = ParameterArrayGC811_R1(212, 0)
            frmGenerator.udUFWarTh.Value = CDbl(ParameterArrayGC811_R1(213, 0) / ParameterArrayGC811_R1(213, 5))
            frmGenerator.chOFWar.CheckState = ParameterArrayGC811_R1(216, 0)
            frmGenerator.udOFWarTh.Value = CDbl(ParameterArrayGC811_R1(217, 0) / ParameterArrayGC811_R1(217, 5))
            frmGenerator.udCTPri.Value = CDbl(ParameterArrayGC811_R1(218, 0) / ParameterArrayGC811_R1(218, 5))
            frmGenerator.cbOCAction.SelectedIndex = ParameterArrayGC811_R1(219, 0)
            frmGenerator.udOCTh.Value = CDbl(ParameterArrayGC811_R1(220, 0) / ParameterArrayGC811_R1(220, 5))
            frmGenerator.udOCDelay.Value = CDbl(ParameterArrayGC811_R1(221, 0) / ParameterArrayGC811_R1(221, 5))
            frmGenerator.cbCTLocation.SelectedIndex = ParameterArrayGC811_R1(222, 0)
            frmGenerator.udGenRate.Value = CDbl(ParameterArrayGC811_R1(223, 0) / ParameterArrayGC811_R1(223, 5))
            ' OverLoad

            frmGenerator.cbOLAction.SelectedIndex = ParameterArrayGC811_R1(224, 0)
            frmGenerator.udLoadMonTh.Value = CDbl(ParameterArrayGC811_R1(225, 0) / ParameterArrayGC811_R1(225, 5))
            frmGenerator.udOLDelay.Value = CDbl(ParameterArrayGC811_R1(226, 0) / ParameterArrayGC811_R1(226, 5))
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = ParameterArrayGC811_R1(227, 0)
            frmGenerator.udLoadUnbalTh1.Value = CDbl(ParameterArrayGC811_R1(228, 0) / ParameterArrayGC811_R1(228, 5))
            frmGenerator.udLoadUnbalDelay1.Value = CDbl(ParameterArrayGC811_R1(229, 0) / ParameterArrayGC811_R1(229, 5))
            frmGenerator.chExtOLTripEn.CheckState = ParameterArrayGC811_R1(230, 0)
            frmGenerator.udExtOLTripThresh.Value = CDbl(ParameterArrayGC811_R1(231, 0) / ParameterArrayGC811_R1(231, 5))
            ''###MAINS###
            frmMains.chMainsMonEn.CheckState = ParameterArrayGC811_R1(232, 0)
            frmMains.cbMainsSys11.SelectedIndex = ParameterArrayGC811_R1(233, 0)
            frmMains.cbMainsPhRevDetection.CheckState = ParameterArrayGC811_R1(234, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = ParameterArrayGC811_R1(235, 0)
            frmMains.chUVEnable.CheckState = ParameterArrayGC811_R1(236, 0)
            frmMains.udUVTrip.Value = CDbl(ParameterArrayGC811_R1(237, 0) / ParameterArrayGC811_R1(237, 5))
            frmMains.udUVReturn.Value = CDbl(ParameterArrayGC811_R1(238, 0) / ParameterArrayGC811_R1(238, 5))
            frmMains.chOVEnable.CheckState = ParameterArrayGC811_R1(239, 0)
            frmMains.udOVTrip.Value = CDbl(ParameterArrayGC811_R1(240, 0) / ParameterArrayGC811_R1(240, 5))
            frmMains.udOVReturn.Value = CDbl(ParameterArrayGC811_R1(241, 0) / ParameterArrayGC811_R1(241, 5))
            frmMains.chUFEnable.CheckState = ParameterArrayGC811_R1(242, 0)
            frmMains.udUFTrip.Value = CDbl(ParameterArrayGC811_R1(243, 0) / ParameterArrayGC811_R1(243, 5))
            frmMains.udUFReturn.Value = CDbl(ParameterArrayGC811_R1(244, 0) / ParameterArrayGC811_R1(244, 5))
            frmMains.chOFEnable.CheckState = ParameterArrayGC811_R1(245, 0)
            frmMains.udOFTrip.Value = CDbl(ParameterArrayGC811_R1(246, 0) / ParameterArrayGC811_R1(246, 5))
            frmMains.udOFReturn.Value = CDbl(ParameterArrayGC811_R1(247, 0) / ParameterArrayGC811_R1(247, 5))
            ''###ENGINE###
            frmEngine.udStartAttempts.Value = CDbl(ParameterArrayGC811_R1(248, 0) / ParameterArrayGC811_R1(248, 5))

            frmEngine.chDisOil.CheckState = ParameterArrayGC811_R1(249, 0)
            frmEngine.udDisOilTh.Value = CDbl(ParameterArrayGC811_R1(250, 0) / ParameterArrayGC811_R1(250, 5))

            frmEngine.chPresMonStartSwitch.CheckState = ParameterArrayGC811_R1(251, 0)
            frmEngine.chPresMonStartSensor.CheckState = ParameterArrayGC811_R1(252, 0)

            frmEngine.chDisOilSwitch.CheckState = ParameterArrayGC811_R1(253, 0)

            frmEngine.udPresTranTime.Value = CDbl(ParameterArrayGC811_R1(254, 0) / ParameterArrayGC811_R1(254, 5))
            frmEngine.udDisFreq.Value = CDbl(ParameterArrayGC811_R1(255, 0) / ParameterArrayGC811_R1(255, 5))
            frmEngine.udDisSpeed.Value = CDbl(ParameterArrayGC811_R1(256, 0) / ParameterArrayGC811_R1(256, 5))
            frmEngine.cbChrgAltVolten.CheckState = ParameterArrayGC811_R1(257, 0)
            frmEngine.udChrgAltVoltThresh.Value = CDbl(ParameterArrayGC811_R1(258, 0) / ParameterArrayGC811_R1(258, 5))
            ' MPU
            frmEngine.cbEngineSpeed.SelectedIndex = ParameterArrayGC811_R1(259, 0)
            frmEngine.udTeeth.Value = CDbl(ParameterArrayGC811_R1(260, 0) / ParameterArrayGC811_R1(260, 5))
            frmEngine.udWpointFreq.Value = CDbl(ParameterArrayGC811_R1(261, 0) / ParameterArrayGC811_R1(261, 5))
            frmEngine.chUSShut.CheckState = ParameterArrayGC811_R1(262, 0)
            frmEngine.udUSShutTh.Value = CDbl(ParameterArrayGC811_R1(263, 0) / ParameterArrayGC811_R1(263, 5))
            frmEngine.udUSShutDelay.Value = CDbl(ParameterArrayGC811_R1(264, 0) / ParameterArrayGC811_R1(264, 5))
            frmEngine.udOSShutTh.Value = CDbl(ParameterArrayGC811_R1(265, 0) / ParameterArrayGC811_R1(265, 5))
            frmEngine.udOSShutDelay.Value = CDbl(ParameterArrayGC811_R1(266, 0) / ParameterArrayGC811_R1(266, 5))

            frmEngine.udOvrSpdLmit2.Value = CDbl(ParameterArrayGC811_R1(267, 0) / ParameterArrayGC811_R1(267, 5))

            ' Battery alarms use rows 268 to 273, each as an action index, a scaled threshold and
            ' a scaled delay.
            frmEngine.cbLowBatAction.SelectedIndex = ParameterArrayGC811_R1(268, 0)
            frmEngine.udLowBatTh.Value = CDbl(ParameterArrayGC811_R1(269, 0) / ParameterArrayGC811_R1(269, 5))
            frmEngine.udLowBatDelay.Value = CDbl(ParameterArrayGC811_R1(270, 0) / ParameterArrayGC811_R1(270, 5))
            frmEngine.cbHighBatAction.SelectedIndex = ParameterArrayGC811_R1(271, 0)
            frmEngine.udHighBatTh.Value = CDbl(ParameterArrayGC811_R1(272, 0) / ParameterArrayGC811_R1(272, 5))
            frmEngine.udHighBatDelay.Value = CDbl(ParameterArrayGC811_R1(273, 0) / ParameterArrayGC811_R1(273, 5))

            ' FailClose
            frmEngine.cbCAAction.SelectedIndex = ParameterArrayGC811_R1(274, 0)
            frmEngine.udCAFailTh.Value = CDbl(ParameterArrayGC811_R1(275, 0) / ParameterArrayGC811_R1(275, 5))
            frmEngine.udCADelay.Value = CDbl(ParameterArrayGC811_R1(276, 0) / ParameterArrayGC811_R1(276, 5))

            ' Preheat time and temperature, rows 277 and 279, go to their spin buttons unscaled,
            ' unlike the scaled rows around them.
            frmEngine.udPHTime.Value = ParameterArrayGC811_R1(277, 0)
            frmEngine.chPHTempEn.CheckState = ParameterArrayGC811_R1(278, 0)
            frmEngine.udPHTemp.Value = ParameterArrayGC811_R1(279, 0)

            ' ### MAINTENANCE ###
            frmMaintenance.cbOilAction.SelectedIndex = ParameterArrayGC811_R1(280, 0)
            frmMaintenance.udOilFilter.Value = CDbl(ParameterArrayGC811_R1(281, 0) / ParameterArrayGC811_R1(281, 5))
            frmMaintenance.cbAirAction.SelectedIndex = ParameterArrayGC811_R1(282, 0)
            frmMaintenance.udAirFilter.Value = CDbl(ParameterArrayGC811_R1(283, 0) / ParameterArrayGC811_R1(283, 5))
            frmMaintenance.cbFuelAction.SelectedIndex = ParameterArrayGC811_R1(284, 0)
            frmMaintenance.udFuelFilter.Value = CDbl(ParameterArrayGC811_R1(285, 0) / ParameterArrayGC811_R1(285, 5))

            ' ###GOV###
            frmGovernor.cbGovActApp.SelectedIndex = ParameterArrayGC811_R1(286, 0)

            ' Spin Buttons
            frmGovernor.udActSpeed1.Value = CDbl(ParameterArrayGC811_R1(287, 0) / ParameterArrayGC811_R1(287, 5))
            frmGovernor.cbActDir1.SelectedIndex = ParameterArrayGC811_R1(288, 0)

            ' Startup
            frmGovernor.cbSetSpeedSel1.SelectedIndex = ParameterArrayGC811_R1(295, 0)
            frmGovernor.udCrankBoost1.Value = ParameterArrayGC811_R1(289, 0)

            ' Startup rows 290 to 294 are each scaled by their own divisor.
            frmGovernor.udInitLowSpdDelay.Value = CDbl(ParameterArrayGC811_R1(290, 0) / ParameterArrayGC811_R1(290, 5))
            frmGovernor.udInitLowSpd.Value = CDbl(ParameterArrayGC811_R1(291, 0) / ParameterArrayGC811_R1(291, 5))
            frmGovernor.udPidTrigSpd.Value = CDbl(ParameterArrayGC811_R1(292, 0) / ParameterArrayGC811_R1(292, 5))
            frmGovernor.udRampUpTime.Value = CDbl(ParameterArrayGC811_R1(293, 0) / ParameterArrayGC811_R1(293, 5))

            frmGovernor.udPIDOnTime.Value = CDbl(ParameterArrayGC811_R1(294, 0) / ParameterArrayGC811_R1(294, 5))

            ' powermin
            frmGovernor.udGenSetSpeed.Value = CDbl(ParameterArrayGC811_R1(297, 0) / ParameterArrayGC811_R1(297, 5))
            frmGovernor.udDroop1.Value = ParameterArrayGC811_R1(296, 0)
            frmGovernor.udGenPIDKp.Value = CDbl(ParameterArrayGC811_R1(298, 0) / ParameterArrayGC811_R1(298, 5))
            frmGovernor.udGenPIDKi.Value = CDbl(ParameterArrayGC811_R1(299, 0) / ParameterArrayGC811_R1(299, 5))
            frmGovernor.udGenPIDKd.Value = CDbl(ParameterArrayGC811_R1(300, 0) / ParameterArrayGC811_R1(300, 5))
            frmGovernor.udGenDither.Value = CDbl(ParameterArrayGC811_R1(301, 0) / ParameterArrayGC811_R1(301, 5))

            frmGovernor.udGenGSTrigger.Value = CDbl(ParameterArrayGC811_R1(302, 0) / ParameterArrayGC811_R1(302, 5))
            frmGovernor.udGenLoadFact.Value = CDbl(ParameterArrayGC811_R1(303, 0) / ParameterArrayGC811_R1(303, 5))
            frmGovernor.udGenUnloadFact.Value = CDbl(ParameterArrayGC811_R1(304, 0) / ParameterArrayGC811_R1(304, 5))

            ' powermax
            frmGovernor.udEngSetSpeed.Value = CDbl(ParameterArrayGC811_R1(305, 0) / ParameterArrayGC811_R1(305, 5))
            frmGovernor.udEngPIDKp.Value = CDbl(ParameterArrayGC811_R1(306, 0) / ParameterArrayGC811_R1(306, 5))
            frmGovernor.udEngPIDKi.Value = CDbl(ParameterArrayGC811_R1(307, 0) / ParameterArrayGC811_R1(307, 5))
            frmGovernor.udEngPIDKd.Value = CDbl(ParameterArrayGC811_R1(308, 0) / ParameterArrayGC811_R1(308, 5))
            frmGovernor.udEngDither.Value = CDbl(ParameterArrayGC811_R1(309, 0) / ParameterArrayGC811_R1(309, 5))
            frmGovernor.udEngGSTrigger.Value = CDbl(ParameterArrayGC811_R1(310, 0) / ParameterArrayGC811_R1(310, 5))
            frmGovernor.udEngLoadFact.Value = CDbl(ParameterArrayGC811_R1(311, 0) / ParameterArrayGC811_R1(311, 5))
            frmGovernor.udEngUnloadFact.Value = CDbl(ParameterArrayGC811_R1(312, 0) / ParameterArrayGC811_R1(312, 5))
            frmGovernor.udRunSteps.Value = CDbl(ParameterArrayGC811_R1(313, 0) / ParameterArrayGC811_R1(313, 5))

            character = Nothing
            ' The engine serial number is twelve character codes in rows 314 to 325. Each code
            ' replaces the character at the same position of temp_string_engine by Remove then
            ' Insert. The string must already be at least twelve characters long, or Remove throws
            ' and the result is False. Characters past position 11 are left as they were.
            ' Convert.ToChar throws for codes outside 0 to 65535.
            For i = 0 To 11
                character = Convert.ToChar(ParameterArrayGC811_R1(314 + i, 0))
                temp_string_engine = temp_string_engine.Remove(i, 1)
                temp_string_engine = temp_string_engine.Insert(i, character)
            Next

            ' Each '#' becomes a space and trailing spaces are trimmed, so codes spelling AB12
            ' followed by eight '#' show as AB12, while an inner '#' stays as a space. Without
            ' '#', the Else branch trims the same way.
            If temp_string_engine.Contains("#") Then
                frmModule.tbEngineSerNum.Text = temp_string_engine.Replace("#", " ").TrimEnd
            Else
                frmModule.tbEngineSerNum.Text = temp_string_engine.ToString.TrimEnd
            End If

            ' Aux_Inputs_Strings supplies ten names in fixed order: 0 to 4 for inputs A to E, 5 to
            ' 8 for the sensor digital-input names, and 9 for the profile id. TrimEnd strips
            ' trailing padding. A Nothing entry throws on ToString and makes the result False.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd
            ' Mnemonic
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd

        Catch ex As Exception
            Return False
        End Try
        ' Reached only when no assignment threw.
        Return True

    End Function

End Module
