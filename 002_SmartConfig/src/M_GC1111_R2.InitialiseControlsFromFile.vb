' Copies a loaded GC1111 R2 parameter set into the configuration screens. Most settings come from
' column 0 of a row in ParameterArray_GC1111_R2, and scaled quantities are divided by the factor
' in column 5 of the same row. The results go into numeric boxes, trackbars, check boxes and combo
' boxes on frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers, frmGenerator,
' frmMains, frmEngine and frmMaintenance. Most enumerated settings are turned into display text by
' GetStringFromInteger with a Condition category, so the combo is selected by its text. Names come
' from Aux_Inputs_Strings, and the engine serial number is rebuilt character by character in the
' shared tempEngineString. Success is reported as True and any exception as False.
Partial Module M_GC1111_R2
    ''' <summary>
    ''' Returns a Boolean instead of raising errors. There is no rollback, so a False result can
    ''' leave the screens holding a mix of new and earlier values.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC1111R2() As Boolean
        ' One handler covers every assignment. The first failure skips all later lines: controls
        ' set before it keep their new values and controls after it keep whatever they showed
        ' before.
        Try

            'General Page - Module Info + Power Saving menu + LCD/Key menu
            'Module Info
            frmModule.cbPowerOnMode.SelectedIndex = ParameterArray_GC1111_R2(1, 0)
            ' An integer assigned to CheckState means 0 unchecked, 1 checked and 2 indeterminate.
            ' Any other value throws, and the load ends with False.
            frmModule.chPowerOnLampTest.CheckState = ParameterArray_GC1111_R2(2, 0)
            'Power Saving menu 
            frmModule.chDeepSleepEn.CheckState = ParameterArray_GC1111_R2(4, 0)
            'LCD/Key menu
            frmModule.udContrast.Value = ParameterArray_GC1111_R2(5, 0)
            frmModule.chPowerSaveMode.CheckState = ParameterArray_GC1111_R2(6, 0)
            ' The mask is set before Text so the incoming string is fitted to twelve alphanumeric
            ' positions. The '#' prompt fills unused positions, and that same character is later
            ' stripped from the serial number.
            frmModule.mtEngNo.Mask = "AAAAAAAAAAAA"
            frmModule.mtEngNo.PromptChar = "#"c
            ' Comes from the main form's string DataSet (table 0, row 6, column 3) rather than
            ' from the parameter array.
            frmModule.mtEngNo.Text = frmMain.DataSet_string.Tables(0).Rows(6).Item(3)
            ' The stored integer and a Condition category are handed to GetStringFromInteger, and
            ' the returned string selects the matching combo item by text.
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(7, 0), Condition.frmCommMode)
            ' The slave address is written to Text as a string instead of being assigned to Value.
            frmModule.udMBSlave.Text = ParameterArray_GC1111_R2(8, 0).ToString
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(9, 0), Condition.frmMBBaudrate)

            'Digital Inputs
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(34, 0), Condition.frmDIOFSource)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(35, 0), Condition.frmDIOFPol)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(36, 0), Condition.frmDIOCE)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(37, 0), Condition.frmDIOIdle)
            ' Delays are used raw, with no column-5 scaling.
            DigitalInputs.udDIADelay.Value = ParameterArray_GC1111_R2(38, 0)
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(39, 0), Condition.frmDIOFSource)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(40, 0), Condition.frmDIOFPol)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(41, 0), Condition.frmDIOCE)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(42, 0), Condition.frmDIOIdle)
            DigitalInputs.udDIBDelay.Value = ParameterArray_GC1111_R2(43, 0)
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(44, 0), Condition.frmDIOFSource)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(45, 0), Condition.frmDIOFPol)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(46, 0), Condition.frmDIOCE)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(47, 0), Condition.frmDIOIdle)
            DigitalInputs.udDICDelay.Value = ParameterArray_GC1111_R2(48, 0)
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(49, 0), Condition.frmDIOFSource)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(50, 0), Condition.frmDIOFPol)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(51, 0), Condition.frmDIOCE)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(52, 0), Condition.frmDIOIdle)
            DigitalInputs.udDIDDelay.Value = ParameterArray_GC1111_R2(53, 0)
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(54, 0), Condition.frmDIOFSource)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(55, 0), Condition.frmDIOFPol)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(56, 0), Condition.frmDIOCE)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(57, 0), Condition.frmDIOIdle)
            DigitalInputs.udDIEDelay.Value = ParameterArray_GC1111_R2(58, 0)
            'LOP sensor settings
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = ParameterArray_GC1111_R2(60 - 1, 0)
            'Hwt Sensor Settings
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = ParameterArray_GC1111_R2(66 - 1, 0)
            'FLS Sensor Settings
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = ParameterArray_GC1111_R2(72 - 1, 0)

            ' Selected by position, so the stored integer must equal the item's index in the combo
            ' list. An index beyond the list throws.
            InputSensorCalib.cbLOPCurrSelectn.SelectedIndex = ParameterArray_GC1111_R2(78 - 1, 0)
            'LOP Current Settings
            For i = 0 To 9
                ' Resistive x values are shown raw while their y values are divided by the row's
                ' factor. The LOP current curve below scales both x and y.
                InputSensorCalib.tbLOPx(i).Text = ParameterArray_GC1111_R2(84 - 1 + 2 * i, 0).ToString
                ' For example, a raw value of 350 with a factor of 100 gives 3.5. ToString uses
                ' the current culture, so the decimal separator shown follows the user's locale.
                InputSensorCalib.tbLOPy(i).Text = (ParameterArray_GC1111_R2(85 - 1 + 2 * i, 0) / ParameterArray_GC1111_R2(85 - 1 + 2 * i, 5)).ToString
                InputSensorCalib.tbETx(i).Text = ParameterArray_GC1111_R2(104 - 1 + 2 * i, 0).ToString
                InputSensorCalib.tbETy(i).Text = (ParameterArray_GC1111_R2(105 - 1 + 2 * i, 0) / ParameterArray_GC1111_R2(105 - 1 + 2 * i, 5)).ToString
                InputSensorCalib.tbFLSx(i).Text = ParameterArray_GC1111_R2(124 - 1 + 2 * i, 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (ParameterArray_GC1111_R2(125 - 1 + 2 * i, 0) / ParameterArray_GC1111_R2(125 - 1 + 2 * i, 5)).ToString
                InputSensorCalib.tbLOPCurrx(i).Text = (ParameterArray_GC1111_R2(144 - 1 + 2 * i, 0) / ParameterArray_GC1111_R2(144 - 1 + 2 * i, 5)).ToString
                InputSensorCalib.tbLOPCurry(i).Text = (ParameterArray_GC1111_R2(145 - 1 + 2 * i, 0) / ParameterArray_GC1111_R2(145 - 1 + 2 * i, 5)).ToString
            Next
            'LOP Resistive Digital Input Settings
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(61 - 1, 0), Condition.frmDIOFSource)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(62 - 1, 0), Condition.frmDIOFPol)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(63 - 1, 0), Condition.frmDIOCE)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(64 - 1, 0), Condition.frmDIOIdle)
            InputSensorCalib.udLOPResistiveDIDelay.Value = ParameterArray_GC1111_R2(65 - 1, 0)

            'Engine Temperature Digital Input Settings
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(67 - 1, 0), Condition.frmDIOFSource)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(68 - 1, 0), Condition.frmDIOFPol)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(69 - 1, 0), Condition.frmDIOCE)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(70 - 1, 0), Condition.frmDIOIdle)
            InputSensorCalib.udEngineTempDIDelay.Value = ParameterArray_GC1111_R2(71 - 1, 0)
            'Digital Input H Settings
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(73 - 1, 0), Condition.frmDIOFSource)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(74 - 1, 0), Condition.frmDIOFPol)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(75 - 1, 0), Condition.frmDIOCE)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(76 - 1, 0), Condition.frmDIOIdle)
            InputSensorCalib.udDIHDelay.Value = ParameterArray_GC1111_R2(77 - 1, 0)

            'Digital Input O Settings
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(79 - 1, 0), Condition.frmDIOFSource)
            ' Unlike the other inputs, the O input's polarity, action and activation are selected
            ' by index rather than by text, so these three combos depend on the order of their
            ' items.
            InputSensorCalib.cbDIOPolarity.SelectedIndex = ParameterArray_GC1111_R2(80 - 1, 0)
            InputSensorCalib.cbDIOAction.SelectedIndex = ParameterArray_GC1111_R2(81 - 1, 0)
            InputSensorCalib.cbDIOActivation.SelectedIndex = ParameterArray_GC1111_R2(82 - 1, 0)
            InputSensorCalib.udDIODelay.Value = ParameterArray_GC1111_R2(83 - 1, 0)

            'Others
            InputSensorCalib.cbLowAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(NumberOfAuxiliaryStings, 0), Condition.frmDOAction)
            ' A scaled value is column 0 divided by column 5, so a raw 15 with a factor of 10
            ' shows 1.5. The quotient is assigned to a Decimal Value, and anything outside the
            ' control's range throws.
            InputSensorCalib.udLowThres.Value = ParameterArray_GC1111_R2(12 - 1, 0) / ParameterArray_GC1111_R2(12 - 1, 5)
            InputSensorCalib.chOilAlarm.CheckState = ParameterArray_GC1111_R2(13 - 1, 0)
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(14 - 1, 0), Condition.frmDOAction)
            InputSensorCalib.udTempThres.Value = ParameterArray_GC1111_R2(15 - 1, 0) / ParameterArray_GC1111_R2(15 - 1, 5)
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = ParameterArray_GC1111_R2(16 - 1, 0)
            InputSensorCalib.chFlsShutdownEnable.CheckState = ParameterArray_GC1111_R2(17 - 1, 0)
            InputSensorCalib.udFuelShutThresh.Value = ParameterArray_GC1111_R2(18 - 1, 0) / ParameterArray_GC1111_R2(18 - 1, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = ParameterArray_GC1111_R2(19 - 1, 0)
            InputSensorCalib.udFuelNotThresh.Value = ParameterArray_GC1111_R2(20 - 1, 0) / ParameterArray_GC1111_R2(20 - 1, 5)
            InputSensorCalib.udFuelCap.Value = ParameterArray_GC1111_R2(21 - 1, 0) / ParameterArray_GC1111_R2(21 - 1, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = ParameterArray_GC1111_R2(22 - 1, 0)
            InputSensorCalib.udFuelTheftTh.Value = ParameterArray_GC1111_R2(23 - 1, 0) / ParameterArray_GC1111_R2(23 - 1, 5)
            InputSensorCalib.udSenLowVolt.Value = ParameterArray_GC1111_R2(24 - 1, 0) / ParameterArray_GC1111_R2(24 - 1, 5)
            InputSensorCalib.udSenHighVolt.Value = ParameterArray_GC1111_R2(25 - 1, 0) / ParameterArray_GC1111_R2(25 - 1, 5)
            ' Read as a check state, so the tank type is one of two choices stored as 0 or 1.
            InputSensorCalib.chTankTyp.CheckState = ParameterArray_GC1111_R2(26 - 1, 0)
            InputSensorCalib.udTankWidth.Value = ParameterArray_GC1111_R2(27 - 1, 0) / ParameterArray_GC1111_R2(27 - 1, 5)
            InputSensorCalib.udTankLen1.Value = ParameterArray_GC1111_R2(28 - 1, 0) / ParameterArray_GC1111_R2(28 - 1, 5)
            InputSensorCalib.udTankHeight1.Value = ParameterArray_GC1111_R2(29 - 1, 0) / ParameterArray_GC1111_R2(29 - 1, 5)
            InputSensorCalib.udTankLen2.Value = ParameterArray_GC1111_R2(30 - 1, 0) / ParameterArray_GC1111_R2(30 - 1, 5)
            InputSensorCalib.udTankHeight2.Value = ParameterArray_GC1111_R2(31 - 1, 0) / ParameterArray_GC1111_R2(31 - 1, 5)

            ' The S3 LOP action, threshold and circuit alarm use rows 31..33. Row 33 is the last
            ' row before the digital-input block that starts at 34.
            InputSensorCalib.cbS3LOPAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(32 - 1, 0), Condition.frmDOAction)
            InputSensorCalib.udS3LOPThreshold.Value = ParameterArray_GC1111_R2(33 - 1, 0) / ParameterArray_GC1111_R2(33 - 1, 5)
            InputSensorCalib.chLOPCurCktAlarm.CheckState = ParameterArray_GC1111_R2(34 - 1, 0)

            'Digital Output tab
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(163, 0), Condition.frmDOSource)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(165, 0), Condition.frmDOSource)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(167, 0), Condition.frmDOSource)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(169, 0), Condition.frmDOSource)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(171, 0), Condition.frmDOSource)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(173, 0), Condition.frmDOSource)
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(164, 0), Condition.frmDOPol)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(166, 0), Condition.frmDOPol)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(168, 0), Condition.frmDOPol)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(170, 0), Condition.frmDOPol)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(172, 0), Condition.frmDOPol)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(174, 0), Condition.frmDOPol)

            'Timers
            frmTimers.udCrankTime.Value = ParameterArray_GC1111_R2(175, 0) / ParameterArray_GC1111_R2(175, 5)
            frmTimers.udCrankRest.Value = ParameterArray_GC1111_R2(176, 0) / ParameterArray_GC1111_R2(176, 5)
            frmTimers.udMonOn.Value = ParameterArray_GC1111_R2(177, 0) / ParameterArray_GC1111_R2(177, 5)
            frmTimers.udMainsTrans.Value = ParameterArray_GC1111_R2(178, 0) / ParameterArray_GC1111_R2(178, 5)
            frmTimers.udGenTrans.Value = ParameterArray_GC1111_R2(179, 0) / ParameterArray_GC1111_R2(179, 5)
            frmTimers.udWarmUpDelay.Value = ParameterArray_GC1111_R2(180, 0) / ParameterArray_GC1111_R2(180, 5)
            frmTimers.udStartDelay.Value = ParameterArray_GC1111_R2(181, 0) / ParameterArray_GC1111_R2(181, 5)
            frmTimers.udReturnDelay.Value = ParameterArray_GC1111_R2(182, 0) / ParameterArray_GC1111_R2(182, 5)
            frmTimers.udCoolTime.Value = ParameterArray_GC1111_R2(183, 0) / ParameterArray_GC1111_R2(183, 5)
            frmTimers.udFailStop.Value = ParameterArray_GC1111_R2(184, 0) / ParameterArray_GC1111_R2(184, 5)
            frmTimers.udStopSol.Value = ParameterArray_GC1111_R2(185, 0) / ParameterArray_GC1111_R2(185, 5)
            frmTimers.udTransTime.Value = ParameterArray_GC1111_R2(186, 0) / ParameterArray_GC1111_R2(186, 5)
            frmTimers.udPowerSave.Value = ParameterArray_GC1111_R2(187, 0) / ParameterArray_GC1111_R2(187, 5)
            frmTimers.udPageDisplay.Value = ParameterArray_GC1111_R2(188, 0) / ParameterArray_GC1111_R2(188, 5)
            frmTimers.udDeepSleep.Value = ParameterArray_GC1111_R2(189, 0) / ParameterArray_GC1111_R2(189, 5)

            'Generator Details
            frmGenerator.rbAltFitYes.Checked = System.Convert.ToBoolean(ParameterArray_GC1111_R2(190, 0))
            frmGenerator.rbAltFitNo.Checked = Not System.Convert.ToBoolean(ParameterArray_GC1111_R2(190, 0))
            ' The stored value is turned into a pole count and matched as text: 0 selects "2", 1
            ' selects "4", and 2 selects "6".
            frmGenerator.cbPoles.SelectedItem = Convert.ToString((ParameterArray_GC1111_R2(191, 0) + 1) * 2)
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(192, 0), Condition.frmACSys)
            ' Frequency is read from row 194 and voltage from row 193. The two assignments are
            ' independent, so their order does not matter.
            frmGenerator.udLoadFreq.Value = ParameterArray_GC1111_R2(194, 0) / ParameterArray_GC1111_R2(194, 5)
            frmGenerator.udLoadVolt.Value = ParameterArray_GC1111_R2(193, 0) / ParameterArray_GC1111_R2(193, 5)
            frmGenerator.chAltPhRevDetection.CheckState = ParameterArray_GC1111_R2(195, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(196, 0), Condition.frmDOAction)
            ' CT primary and full-load rating use rows 213 and 214. Over-current uses 215..217,
            ' load unbalance uses 218..220 (set further down), and rating, load monitor and
            ' overload use 221..224.
            frmGenerator.udCTPri.Value = ParameterArray_GC1111_R2(213, 0) / ParameterArray_GC1111_R2(213, 5)
            frmGenerator.udFLRate.Value = ParameterArray_GC1111_R2(214, 0) / ParameterArray_GC1111_R2(214, 5)
            'GEN over Current settings
            frmGenerator.udOCTh.Value = ParameterArray_GC1111_R2(215, 0) / ParameterArray_GC1111_R2(215, 5)
            frmGenerator.udOCDelay.Value = ParameterArray_GC1111_R2(216, 0) / ParameterArray_GC1111_R2(216, 5)
            ' Over-current and load-unbalance actions use the frmGenDOAction category, while the
            ' overload action at 224 uses frmDOAction. The same integer can therefore map to
            ' different text.
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(217, 0), Condition.frmGenDOAction)
            frmGenerator.udGenRate.Value = ParameterArray_GC1111_R2(221, 0) / ParameterArray_GC1111_R2(221, 5)
            frmGenerator.udLoadMonTh.Value = ParameterArray_GC1111_R2(222, 0) / ParameterArray_GC1111_R2(222, 5)
            frmGenerator.udOLDelay.Value = ParameterArray_GC1111_R2(223, 0) / ParameterArray_GC1111_R2(223, 5)
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(224, 0), Condition.frmDOAction)

            'GEN UV_OV Settings
            frmGenerator.chUVShut.CheckState = ParameterArray_GC1111_R2(197, 0)
            frmGenerator.udUVShutTh.Value = ParameterArray_GC1111_R2(198, 0) / ParameterArray_GC1111_R2(198, 5)
            frmGenerator.chOVShut.CheckState = ParameterArray_GC1111_R2(201, 0)
            frmGenerator.udOVShutTh.Value = ParameterArray_GC1111_R2(202, 0) / ParameterArray_GC1111_R2(202, 5)

            frmGenerator.chUVWar.CheckState = ParameterArray_GC1111_R2(199, 0)
            frmGenerator.udUVWarTh.Value = ParameterArray_GC1111_R2(200, 0) / ParameterArray_GC1111_R2(200, 5)
            frmGenerator.chOVWar.CheckState = ParameterArray_GC1111_R2(203, 0)
            frmGenerator.udOVWarTh.Value = ParameterArray_GC1111_R2(204, 0) / ParameterArray_GC1111_R2(204, 5)
            'GEN UF_OF Settings
            frmGenerator.chUFShut.CheckState = ParameterArray_GC1111_R2(205, 0)
            frmGenerator.udUFShutTh.Value = ParameterArray_GC1111_R2(206, 0) / ParameterArray_GC1111_R2(206, 5)
            frmGenerator.chOFShut.CheckState = ParameterArray_GC1111_R2(209, 0)
            frmGenerator.udOFShutTh.Value = ParameterArray_GC1111_R2(210, 0) / ParameterArray_GC1111_R2(210, 5)
            frmGenerator.chUFWar.CheckState = ParameterArray_GC1111_R2(207, 0)
            frmGenerator.udUFWarTh.Value = ParameterArray_GC1111_R2(208, 0) / ParameterArray_GC1111_R2(208, 5)
            frmGenerator.chOFWar.CheckState = ParameterArray_GC1111_R2(211, 0)
            frmGenerator.udOFWarTh.Value = ParameterArray_GC1111_R2(212, 0) / ParameterArray_GC1111_R2(212, 5)
            frmGenerator.cbLoadUnbalAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(218, 0), Condition.frmGenDOAction)
            frmGenerator.udLoadUnbalTh.Value = ParameterArray_GC1111_R2(219, 0) / ParameterArray_GC1111_R2(219, 5)
            frmGenerator.udLoadUnbalDelay.Value = ParameterArray_GC1111_R2(220, 0) / ParameterArray_GC1111_R2(220, 5)
            'Mains Details
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(225, 0), Condition.frmACSys)
            frmMains.chMainsMonEn.CheckState = ParameterArray_GC1111_R2(226, 0)
            frmMains.cbMainsPhRevDetection.CheckState = ParameterArray_GC1111_R2(227, 0)
            ' Mains phase-rotation action uses its own frmMOAction category rather than the
            ' generator's frmDOAction.
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(228, 0), Condition.frmMOAction)
            frmMains.chUVEnable.CheckState = ParameterArray_GC1111_R2(229, 0)
            frmMains.udUVTrip.Value = ParameterArray_GC1111_R2(230, 0) / ParameterArray_GC1111_R2(230, 5)
            frmMains.udUVReturn.Value = ParameterArray_GC1111_R2(231, 0) / ParameterArray_GC1111_R2(231, 5)
            frmMains.chOVEnable.CheckState = ParameterArray_GC1111_R2(232, 0)
            frmMains.udOVTrip.Value = ParameterArray_GC1111_R2(233, 0) / ParameterArray_GC1111_R2(233, 5)
            frmMains.udOVReturn.Value = ParameterArray_GC1111_R2(234, 0) / ParameterArray_GC1111_R2(234, 5)
            frmMains.chUFEnable.CheckState = ParameterArray_GC1111_R2(235, 0)
            frmMains.udUFTrip.Value = ParameterArray_GC1111_R2(236, 0) / ParameterArray_GC1111_R2(236, 5)
            frmMains.udUFReturn.Value = ParameterArray_GC1111_R2(237, 0) / ParameterArray_GC1111_R2(237, 5)
            frmMains.chOFEnable.CheckState = ParameterArray_GC1111_R2(238, 0)
            frmMains.udOFTrip.Value = ParameterArray_GC1111_R2(239, 0) / ParameterArray_GC1111_R2(239, 5)
            frmMains.udOFReturn.Value = ParameterArray_GC1111_R2(240, 0) / ParameterArray_GC1111_R2(240, 5)

            'Engine Details
            frmEngine.udStartAttempts.Value = ParameterArray_GC1111_R2(241, 0) / ParameterArray_GC1111_R2(241, 5)
            'Binnout oil switch
            frmEngine.chDisOil.CheckState = ParameterArray_GC1111_R2(242, 0)
            frmEngine.udDisOilTh.Value = ParameterArray_GC1111_R2(243, 0) / ParameterArray_GC1111_R2(243, 5)
            frmEngine.chPresMonStartSwitch.CheckState = ParameterArray_GC1111_R2(244, 0)
            frmEngine.chDisOilSwitch.CheckState = ParameterArray_GC1111_R2(245, 0)
            frmEngine.udPresTranTime.Value = ParameterArray_GC1111_R2(246, 0) / ParameterArray_GC1111_R2(246, 5)
            frmEngine.udDisFreq.Value = ParameterArray_GC1111_R2(247, 0) / ParameterArray_GC1111_R2(247, 5)
            frmEngine.udDisSpeed.Value = ParameterArray_GC1111_R2(248, 0) / ParameterArray_GC1111_R2(248, 5)
            ' Engine speed uses the frmEngineSpeed lookup. The tooth count and frequency-related
            ' values that follow are scaled numbers in rows 250..251.
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(249, 0), Condition.frmEngineSpeed)
            frmEngine.udTeeth.Value = ParameterArray_GC1111_R2(250, 0) / ParameterArray_GC1111_R2(250, 5)
            frmEngine.udWpointFreq.Value = ParameterArray_GC1111_R2(251, 0) / ParameterArray_GC1111_R2(251, 5)
            frmEngine.chUSShut.CheckState = ParameterArray_GC1111_R2(252, 0)
            frmEngine.udUSShutTh.Value = ParameterArray_GC1111_R2(253, 0) / ParameterArray_GC1111_R2(253, 5)
            frmEngine.udUSShutDelay.Value = ParameterArray_GC1111_R2(254, 0) / ParameterArray_GC1111_R2(254, 5)
            frmEngine.udOSShutTh.Value = ParameterArray_GC1111_R2(255, 0) / ParameterArray_GC1111_R2(255, 5)
            frmEngine.udOSShutDelay.Value = ParameterArray_GC1111_R2(256, 0) / ParameterArray_GC1111_R2(256, 5)
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(257, 0), Condition.frmDOAction)
            frmEngine.udLowBatTh.Value = ParameterArray_GC1111_R2(258, 0) / ParameterArray_GC1111_R2(258, 5)
            frmEngine.udLowBatDelay.Value = ParameterArray_GC1111_R2(259, 0) / ParameterArray_GC1111_R2(259, 5)
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(260, 0), Condition.frmDOAction)
            frmEngine.udHighBatTh.Value = ParameterArray_GC1111_R2(261, 0) / ParameterArray_GC1111_R2(261, 5)
            frmEngine.udHighBatDelay.Value = ParameterArray_GC1111_R2(262, 0) / ParameterArray_GC1111_R2(262, 5)
            'Charging Fail
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(263, 0), Condition.frmDOAction)
            frmEngine.udCAFailTh.Value = ParameterArray_GC1111_R2(264, 0) / ParameterArray_GC1111_R2(264, 5)
            frmEngine.udCADelay.Value = ParameterArray_GC1111_R2(265, 0) / ParameterArray_GC1111_R2(265, 5)
            'PH settings
            frmEngine.udPHTime.Value = ParameterArray_GC1111_R2(266, 0)
            frmEngine.chPHTempEn.CheckState = ParameterArray_GC1111_R2(267, 0)
            frmEngine.udPHTemp.Value = ParameterArray_GC1111_R2(268, 0)
            'Maintenance tab, put in the G1/G2/G3 events
            frmMaintenance.trAirFilter.Value = ParameterArray_GC1111_R2(272, 0) / ParameterArray_GC1111_R2(272, 5)
            frmMaintenance.trFuelFilter.Value = ParameterArray_GC1111_R2(274, 0) / ParameterArray_GC1111_R2(274, 5)
            frmMaintenance.trOilFilter.Value = ParameterArray_GC1111_R2(270, 0) / ParameterArray_GC1111_R2(270, 5)

            'Maintenance tab, put in the G1/G2/G3 events
            frmMaintenance.udAirFilter.Value = ParameterArray_GC1111_R2(272, 0) / ParameterArray_GC1111_R2(272, 5)
            frmMaintenance.udFuelFilter.Value = ParameterArray_GC1111_R2(274, 0) / ParameterArray_GC1111_R2(274, 5)
            frmMaintenance.udOilFilter.Value = ParameterArray_GC1111_R2(270, 0) / ParameterArray_GC1111_R2(270, 5)

            'Maintenance tab, put in the action combined box
            frmMaintenance.cbAirAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(271, 0), Condition.frmEventAction)
            frmMaintenance.cbFuelAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(273, 0), Condition.frmEventAction)
            frmMaintenance.cbOilAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1111_R2(269, 0), Condition.frmEventAction)

            Dim tempchar As Char
            ' Twelve rows, 275..286, each hold one character code of the engine serial number.
            For i = 0 To (12 - 1) 'Engine Serial Number Details
                ' Convert.ToChar treats the stored number as a character code. A value outside the
                ' Char range throws and the load returns False.
                tempchar = Convert.ToChar(ParameterArray_GC1111_R2(275 + i, 0))
                ' tempEngineString is shared at module level and is not reset here, so it must
                ' already hold at least twelve characters or Remove throws. Remove followed by
                ' Insert replaces exactly one character at position i, so the length stays the
                ' same and any characters past index 11 survive.
                tempEngineString = tempEngineString.Remove(i, 1)
                tempEngineString = tempEngineString.Insert(i, tempchar)
            Next

            ' The '#' prompt character marks unfilled positions. For example, "AB12########"
            ' becomes "AB12" plus eight spaces, and TrimEnd reduces that to "AB12". An interior
            ' '#' becomes a space that is kept.
            If (tempEngineString.Contains("#")) Then
                frmModule.tbEngineSerNum.Text = tempEngineString.Replace("#", " ").ToString.TrimEnd()
            Else
                frmModule.tbEngineSerNum.Text = tempEngineString.ToString.TrimEnd()

            End If

            'Populate the digital input names with values saved in the file
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0)
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1)
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2)
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3)
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4)

            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5)

            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6)

            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7)

            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(8)

            'Profile ID for GC1111 R2 - to be displayed in the module tab
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9)

            ' Reached only when every assignment above completed without an exception.
            Return True
        Catch ex As Exception
            ' The exception is discarded. Callers only learn that loading stopped somewhere, with
            ' the controls partly updated.
            Return False
        End Try

    End Function
End Module
