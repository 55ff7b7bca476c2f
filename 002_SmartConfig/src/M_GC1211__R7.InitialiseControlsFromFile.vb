' Loads a parameter set into the configuration forms. Each control on the module, input, sensor,
' output, timer, generator, mains, engine, maintenance and governor forms is set from one row of
' ParameterArray_GC1211_R7. Column 0 of that row holds the raw value, and for scaled settings
' column 5 holds the divisor that turns it into the shown unit. List settings mostly go through
' GetStringFromInteger and select a combo item by its text, and two sensor sections branch on the
' text already chosen in cbAnalogLOPResSource, so that combo must be set first. The engine serial
' number is rebuilt from character codes in tempEngineString, and the names and profile ID come
' from Aux_Inputs_Strings.
Option Explicit On
Imports System.Text

Imports System.Windows.Forms.ComboBox


Partial Module M_GC1211__R7

    ''' <summary>
    ''' Returns True only when every assignment succeeds and False as soon as one throws. Nothing is
    ''' rolled back, so after False the controls before the failing row hold new values and the
    ''' later ones keep what they showed before.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC1211R7() As Boolean
        Try
            'frmModule
            frmModule.cbPowerOnMode.SelectedIndex = ParameterArray_GC1211_R7(1, 0)
            ' Assigning the raw number to CheckState relies on implicit conversion to the enum,
            ' where 0 is Unchecked, 1 is Checked and 2 is Indeterminate.
            frmModule.chPowerOnLampTest.CheckState = ParameterArray_GC1211_R7(2, 0)
            frmModule.chDeepSleepEn.CheckState = ParameterArray_GC1211_R7(4, 0)
            ' NumericUpDown.Value throws when the number falls outside the control's Minimum and
            ' Maximum, so any out-of-range row makes the whole method return False.
            frmModule.udContrast.Value = ParameterArray_GC1211_R7(5, 0)
            frmModule.chPowerSaveMode.CheckState = ParameterArray_GC1211_R7(6, 0)
            ' The mask and prompt are set before Text so that the incoming string is laid into
            ' twelve alphanumeric positions. '#' is also the filler that the serial number code
            ' below turns into spaces.
            frmModule.mtEngNo.Mask = "AAAAAAAAAAAA"
            frmModule.mtEngNo.PromptChar = "#"
            ' This value comes from frmMain's string DataSet (table 0, row 6, column 3), not from
            ' the parameter array.
            frmModule.mtEngNo.Text = frmMain.DataSet_string.Tables(0).Rows(6)(3)
            ' GetStringFromInteger gets the raw value and a fixed second argument, and the string
            ' it returns is matched against the combo's items. If no item equals that string, the
            ' selection does not move to it, so the list texts must match the returned strings
            ' exactly.
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(7, 0), 182)
            ' The slave address goes in through Text rather than Value, so the up-down control
            ' parses the string itself.
            frmModule.udMBSlave.Text = ParameterArray_GC1211_R7(8, 0).ToString
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(9, 0), 184)

            'frmDI
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(34, 0), 39)
            ' Each field kind passes the same second argument for every input: 39 for sources, 166
            ' for polarity, 157 for action and 55 for activation. A new input has to reuse these
            ' numbers.
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(35, 0), 166) ' InputPolarity 
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(36, 0), 157) ' InputAction 
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(37, 0), 55) ' InputActivation 
            ' Delays are stored unscaled, so the raw value is used as it is.
            DigitalInputs.udDIADelay.Value = ParameterArray_GC1211_R7(38, 0)
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(39, 0), 39)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(40, 0), 166) ' InputPolarity 
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(41, 0), 157) ' InputAction 
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(42, 0), 55) ' InputActivation 
            DigitalInputs.udDIBDelay.Value = ParameterArray_GC1211_R7(43, 0)
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(44, 0), 39)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(45, 0), 166) ' InputPolarity 
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(46, 0), 157) ' InputAction
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(47, 0), 55) ' InputActivation 
            DigitalInputs.udDICDelay.Value = ParameterArray_GC1211_R7(48, 0)
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(49, 0), 39)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(50, 0), 166) ' InputPolarity 
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(51, 0), 157) ' InputAction 
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(52, 0), 55) ' InputActivation 
            DigitalInputs.udDIDDelay.Value = ParameterArray_GC1211_R7(53, 0)
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(54, 0), 39)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(55, 0), 166) ' InputPolarity 
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(56, 0), 157) ' InputAction 
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(57, 0), 55) ' InputActivation 
            DigitalInputs.udDIEDelay.Value = ParameterArray_GC1211_R7(58, 0)

            'frmSensor1
            'LubeOilLevelPress
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = ParameterArray_GC1211_R7(59, 0)
            ' The analog sources and the current selection sit six rows apart (59, 65, 71 and 77).
            ' The five rows after each one hold that channel's digital input settings, which are
            ' set after the loop.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = ParameterArray_GC1211_R7(65, 0)
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = ParameterArray_GC1211_R7(71, 0)
            InputSensorCalib.cbLOPCurrSelectn.SelectedIndex = ParameterArray_GC1211_R7(77, 0)
            ' Fills ten points per curve, each an x row followed by its y row, so point i sits at
            ' base + 2i and base + 2i + 1. For the engine temperature curve, i = 3 gives rows 109
            ' and 110. Only the y values, and both values of the current curve, are divided by
            ' their column 5.
            For i = 0 To 9
                ' Both sides are lowered, so "Fuel Level" matches in any capitalisation. In that
                ' case the LOP boxes show the fuel level table from rows 123 to 142 instead of the
                ' LOP table from rows 83 to 102.
                If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                    InputSensorCalib.tbLOPx(i).Text = ParameterArray_GC1211_R7(123 + 2 * i, 0).ToString
                    ' For example, a raw y of 250 with 10 in column 5 shows as 25 in the box.
                    InputSensorCalib.tbLOPy(i).Text = (ParameterArray_GC1211_R7(124 + 2 * i, 0) / ParameterArray_GC1211_R7(124 + 2 * i, 5)).ToString
                Else
                    InputSensorCalib.tbLOPx(i).Text = ParameterArray_GC1211_R7(83 + 2 * i, 0).ToString
                    InputSensorCalib.tbLOPy(i).Text = (ParameterArray_GC1211_R7(84 + 2 * i, 0) / ParameterArray_GC1211_R7(84 + 2 * i, 5)).ToString
                End If
                InputSensorCalib.tbETx(i).Text = ParameterArray_GC1211_R7(103 + 2 * i, 0).ToString
                InputSensorCalib.tbETy(i).Text = (ParameterArray_GC1211_R7(104 + 2 * i, 0) / ParameterArray_GC1211_R7(104 + 2 * i, 5)).ToString
                ' The FLS boxes always read rows 123 to 142, which are the same rows the LOP boxes
                ' use in fuel level mode.
                InputSensorCalib.tbFLSx(i).Text = ParameterArray_GC1211_R7(123 + 2 * i, 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (ParameterArray_GC1211_R7(124 + 2 * i, 0) / ParameterArray_GC1211_R7(124 + 2 * i, 5)).ToString
                ' The current curve uses rows 143 to 162, and unlike the other curves its x values
                ' are scaled too.
                InputSensorCalib.tbLOPCurrx(i).Text = (ParameterArray_GC1211_R7(143 + 2 * i, 0) / ParameterArray_GC1211_R7(143 + 2 * i, 5)).ToString
                InputSensorCalib.tbLOPCurry(i).Text = (ParameterArray_GC1211_R7(144 + 2 * i, 0) / ParameterArray_GC1211_R7(144 + 2 * i, 5)).ToString
            Next

            ' Rows 60 to 64 hold the LOP channel's input settings, with the same five-row layout
            ' and second arguments as inputs A to E.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(60, 0), 39)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(61, 0), 166) ' InputPolarity 
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(62, 0), 157) ' InputAction 
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(63, 0), 55) ' InputActivation 
            InputSensorCalib.udLOPResistiveDIDelay.Value = ParameterArray_GC1211_R7(64, 0)

            'EngineTemp
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(66, 0), 39)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(67, 0), 166) ' InputPolarity 
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(68, 0), 157) ' InputAction 
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(69, 0), 55) ' InputActivation 
            InputSensorCalib.udEngineTempDIDelay.Value = ParameterArray_GC1211_R7(70, 0)

            'H
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(72, 0), 39)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(73, 0), 166) ' InputPolarity 
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(74, 0), 157) ' InputAction 
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(75, 0), 55) ' InputActivation 
            InputSensorCalib.udDIHDelay.Value = ParameterArray_GC1211_R7(76, 0)

            'O
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(78, 0), 39)
            InputSensorCalib.cbDIOPolarity.SelectedIndex = ParameterArray_GC1211_R7(79, 0) ' InputPolarity 
            InputSensorCalib.cbDIOAction.SelectedIndex = ParameterArray_GC1211_R7(80, 0) ' InputAction 
            InputSensorCalib.cbDIOActivation.SelectedIndex = ParameterArray_GC1211_R7(81, 0) ' InputActivation 
            InputSensorCalib.udDIODelay.Value = ParameterArray_GC1211_R7(82, 0)

            'frmSensor2
            InputSensorCalib.cbLowAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(10, 0), 153)
            InputSensorCalib.udLowThres.Value = ParameterArray_GC1211_R7(11, 0) / ParameterArray_GC1211_R7(11, 5)
            InputSensorCalib.chOilAlarm.CheckState = ParameterArray_GC1211_R7(12, 0)
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(13, 0), 153)
            InputSensorCalib.udTempThres.Value = ParameterArray_GC1211_R7(14, 0) / ParameterArray_GC1211_R7(14, 5)
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = ParameterArray_GC1211_R7(15, 0)
            ' Rows 16 to 22 feed one of two control sets, chosen by the same fuel level test as
            ' the loop. The An3 controls are used when the LOP source reads "Fuel Level", and the
            ' fuel sensor controls otherwise. The set that is not chosen keeps its previous
            ' values.
            If InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                InputSensorCalib.chLFLAn3ShDn.CheckState = ParameterArray_GC1211_R7(16, 0)
                InputSensorCalib.udLFLAn3ShThresh.Value = ParameterArray_GC1211_R7(17, 0) / ParameterArray_GC1211_R7(17, 5)
                InputSensorCalib.ChAn3LoFlLvlNotEn.CheckState = ParameterArray_GC1211_R7(18, 0)
                InputSensorCalib.UdAn3NotiThresh.Value = ParameterArray_GC1211_R7(19, 0) / ParameterArray_GC1211_R7(19, 5)
                InputSensorCalib.UdAn3FlTankCap.Value = ParameterArray_GC1211_R7(20, 0) / ParameterArray_GC1211_R7(20, 5)
                InputSensorCalib.ChAn3FlTheftWarnEn.CheckState = ParameterArray_GC1211_R7(21, 0)
                InputSensorCalib.UdAn3FlThrftThresh.Value = ParameterArray_GC1211_R7(22, 0) / ParameterArray_GC1211_R7(22, 5)
            Else
                InputSensorCalib.chFlsShutdownEnable.CheckState = ParameterArray_GC1211_R7(16, 0)
                InputSensorCalib.udFuelShutThresh.Value = ParameterArray_GC1211_R7(17, 0) / ParameterArray_GC1211_R7(17, 5)
                InputSensorCalib.chFlsWarningEnable.CheckState = ParameterArray_GC1211_R7(18, 0)
                InputSensorCalib.udFuelNotThresh.Value = ParameterArray_GC1211_R7(19, 0) / ParameterArray_GC1211_R7(19, 5)
                InputSensorCalib.udFuelCap.Value = ParameterArray_GC1211_R7(20, 0) / ParameterArray_GC1211_R7(20, 5)
                InputSensorCalib.chFuelTheftAlarm.CheckState = ParameterArray_GC1211_R7(21, 0)
                InputSensorCalib.udFuelTheftTh.Value = ParameterArray_GC1211_R7(22, 0) / ParameterArray_GC1211_R7(22, 5)
            End If
            ' Rows 23 to 30 hold the sensor voltage range and the tank shape. All of them are
            ' scaled except the tank type check box.
            InputSensorCalib.udSenLowVolt.Value = ParameterArray_GC1211_R7(23, 0) / ParameterArray_GC1211_R7(23, 5)
            InputSensorCalib.udSenHighVolt.Value = ParameterArray_GC1211_R7(24, 0) / ParameterArray_GC1211_R7(24, 5)
            InputSensorCalib.chTankTyp.CheckState = ParameterArray_GC1211_R7(25, 0)
            InputSensorCalib.udTankWidth.Value = ParameterArray_GC1211_R7(26, 0) / ParameterArray_GC1211_R7(26, 5)
            InputSensorCalib.udTankLen1.Value = ParameterArray_GC1211_R7(27, 0) / ParameterArray_GC1211_R7(27, 5)
            InputSensorCalib.udTankHeight1.Value = ParameterArray_GC1211_R7(28, 0) / ParameterArray_GC1211_R7(28, 5)
            InputSensorCalib.udTankLen2.Value = ParameterArray_GC1211_R7(29, 0) / ParameterArray_GC1211_R7(29, 5)
            InputSensorCalib.udTankHeight2.Value = ParameterArray_GC1211_R7(30, 0) / ParameterArray_GC1211_R7(30, 5)
            InputSensorCalib.cbS3LOPAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(31, 0), 153)
            InputSensorCalib.udS3LOPThreshold.Value = ParameterArray_GC1211_R7(32, 0) / ParameterArray_GC1211_R7(32, 5)
            InputSensorCalib.chLOPCurCktAlarm.CheckState = ParameterArray_GC1211_R7(33, 0)

            'frmDO
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(163, 0), 134)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(165, 0), 134)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(167, 0), 134)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(169, 0), 134)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(171, 0), 134)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(173, 0), 134)

            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(164, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(166, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(168, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(170, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(172, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(174, 0), 167)

            'frmTimers
            frmTimers.udCrankTime.Value = ParameterArray_GC1211_R7(175, 0) / ParameterArray_GC1211_R7(175, 5)
            frmTimers.udCrankRest.Value = ParameterArray_GC1211_R7(176, 0) / ParameterArray_GC1211_R7(176, 5)
            frmTimers.udStartDelay.Value = ParameterArray_GC1211_R7(177, 0) / ParameterArray_GC1211_R7(177, 5)
            frmTimers.udMonOn.Value = ParameterArray_GC1211_R7(178, 0) / ParameterArray_GC1211_R7(178, 5)
            frmTimers.udMainsTrans.Value = ParameterArray_GC1211_R7(179, 0) / ParameterArray_GC1211_R7(179, 5)
            frmTimers.udGenTrans.Value = ParameterArray_GC1211_R7(180, 0) / ParameterArray_GC1211_R7(180, 5)
            frmTimers.udWarmUpDelay.Value = ParameterArray_GC1211_R7(181, 0) / ParameterArray_GC1211_R7(181, 5)
            frmTimers.udReturnDelay.Value = ParameterArray_GC1211_R7(182, 0) / ParameterArray_GC1211_R7(182, 5)
            frmTimers.udCoolTime.Value = ParameterArray_GC1211_R7(183, 0) / ParameterArray_GC1211_R7(183, 5)
            frmTimers.udFailStop.Value = ParameterArray_GC1211_R7(184, 0) / ParameterArray_GC1211_R7(184, 5)
            frmTimers.udStopSol.Value = ParameterArray_GC1211_R7(185, 0) / ParameterArray_GC1211_R7(185, 5)
            frmTimers.udTransTime.Value = ParameterArray_GC1211_R7(186, 0) / ParameterArray_GC1211_R7(186, 5)
            frmTimers.udPowerSave.Value = ParameterArray_GC1211_R7(187, 0) / ParameterArray_GC1211_R7(187, 5)
            frmTimers.udPageDisplay.Value = ParameterArray_GC1211_R7(188, 0) / ParameterArray_GC1211_R7(188, 5)
            frmTimers.udDeepSleep.Value = ParameterArray_GC1211_R7(189, 0) / ParameterArray_GC1211_R7(189, 5)

            'frmGenerator
            'AlternatorFitted
            frmGenerator.rbAltFitYes.Checked = System.Convert.ToBoolean(ParameterArray_GC1211_R7(190, 0))
            frmGenerator.rbAltFitNo.Checked = Not System.Convert.ToBoolean(ParameterArray_GC1211_R7(190, 0))
            ' The pole count is stored as an index, and (raw + 1) * 2 turns it into text: 0 gives
            ' "2", 1 gives "4" and 2 gives "6". That text must match an entry in cbPoles.
            frmGenerator.cbPoles.SelectedItem = System.Convert.ToString((ParameterArray_GC1211_R7(191, 0) + 1) * 2)
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(192, 0), 146) ' AC System
            ' Rows are not read in control order on this form. Row 194 is read before row 193, and
            ' rows 213 to 224 come before the limits in rows 197 to 212, so go by row numbers, not
            ' by position in this list.
            frmGenerator.udLoadFreq.Value = ParameterArray_GC1211_R7(194, 0) / ParameterArray_GC1211_R7(194, 5)
            frmGenerator.udLoadVolt.Value = ParameterArray_GC1211_R7(193, 0) / ParameterArray_GC1211_R7(193, 5)
            frmGenerator.chAltPhRevDetection.CheckState = ParameterArray_GC1211_R7(195, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(196, 0), 153)
            frmGenerator.udCTPri.Value = ParameterArray_GC1211_R7(213, 0) / ParameterArray_GC1211_R7(213, 5)
            frmGenerator.udFLRate.Value = ParameterArray_GC1211_R7(214, 0) / ParameterArray_GC1211_R7(214, 5)
            frmGenerator.udOCTh.Value = ParameterArray_GC1211_R7(215, 0) / ParameterArray_GC1211_R7(215, 5)
            frmGenerator.udOCDelay.Value = ParameterArray_GC1211_R7(216, 0) / ParameterArray_GC1211_R7(216, 5)
            ' The over-current and unbalance actions pass 154, while the other actions on this
            ' form pass 153, so these two lists are looked up separately.
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(217, 0), 154)
            frmGenerator.udGenRate.Value = ParameterArray_GC1211_R7(221, 0) / ParameterArray_GC1211_R7(221, 5)
            frmGenerator.udLoadMonTh.Value = ParameterArray_GC1211_R7(222, 0) / ParameterArray_GC1211_R7(222, 5)
            frmGenerator.udOLDelay.Value = ParameterArray_GC1211_R7(223, 0) / ParameterArray_GC1211_R7(223, 5)
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(224, 0), 153)
            ' Each limit is an enable row followed by its threshold row. Under-voltage shutdown
            ' uses 197 and 198, the under-voltage warning uses 199 and 200, over-voltage uses 201
            ' to 204, and frequency follows the same pattern from 205 to 212.
            frmGenerator.chUVShut.CheckState = ParameterArray_GC1211_R7(197, 0)
            frmGenerator.udUVShutTh.Value = ParameterArray_GC1211_R7(198, 0) / ParameterArray_GC1211_R7(198, 5)
            frmGenerator.chOVShut.CheckState = ParameterArray_GC1211_R7(201, 0)
            frmGenerator.udOVShutTh.Value = ParameterArray_GC1211_R7(202, 0) / ParameterArray_GC1211_R7(202, 5)
            frmGenerator.chUVWar.CheckState = ParameterArray_GC1211_R7(199, 0)
            frmGenerator.udUVWarTh.Value = ParameterArray_GC1211_R7(200, 0) / ParameterArray_GC1211_R7(200, 5)
            frmGenerator.chOVWar.CheckState = ParameterArray_GC1211_R7(203, 0)
            frmGenerator.udOVWarTh.Value = ParameterArray_GC1211_R7(204, 0) / ParameterArray_GC1211_R7(204, 5)
            frmGenerator.chUFShut.CheckState = ParameterArray_GC1211_R7(205, 0)
            frmGenerator.udUFShutTh.Value = ParameterArray_GC1211_R7(206, 0) / ParameterArray_GC1211_R7(206, 5)
            frmGenerator.chOFShut.CheckState = ParameterArray_GC1211_R7(209, 0)
            frmGenerator.udOFShutTh.Value = ParameterArray_GC1211_R7(210, 0) / ParameterArray_GC1211_R7(210, 5)
            frmGenerator.chUFWar.CheckState = ParameterArray_GC1211_R7(207, 0)
            frmGenerator.udUFWarTh.Value = ParameterArray_GC1211_R7(208, 0) / ParameterArray_GC1211_R7(208, 5)
            frmGenerator.chOFWar.CheckState = ParameterArray_GC1211_R7(211, 0)
            frmGenerator.udOFWarTh.Value = ParameterArray_GC1211_R7(212, 0) / ParameterArray_GC1211_R7(212, 5)
            frmGenerator.cbLoadUnbalAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(218, 0), 154)
            frmGenerator.udLoadUnbalTh.Value = ParameterArray_GC1211_R7(219, 0) / ParameterArray_GC1211_R7(219, 5)
            frmGenerator.udLoadUnbalDelay.Value = ParameterArray_GC1211_R7(220, 0) / ParameterArray_GC1211_R7(220, 5)

            'frmMains
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(225, 0), 146) ' AC System
            frmMains.chMainsMonEn.CheckState = ParameterArray_GC1211_R7(226, 0)
            frmMains.cbMainsPhRevDetection.CheckState = ParameterArray_GC1211_R7(227, 0)
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(228, 0), 156)
            frmMains.chUVEnable.CheckState = ParameterArray_GC1211_R7(229, 0)
            frmMains.udUVTrip.Value = ParameterArray_GC1211_R7(230, 0) / ParameterArray_GC1211_R7(230, 5)
            frmMains.udUVReturn.Value = ParameterArray_GC1211_R7(231, 0) / ParameterArray_GC1211_R7(231, 5)
            frmMains.chOVEnable.CheckState = ParameterArray_GC1211_R7(232, 0)
            frmMains.udOVTrip.Value = ParameterArray_GC1211_R7(233, 0) / ParameterArray_GC1211_R7(233, 5)
            frmMains.udOVReturn.Value = ParameterArray_GC1211_R7(234, 0) / ParameterArray_GC1211_R7(234, 5)
            frmMains.chUFEnable.CheckState = ParameterArray_GC1211_R7(235, 0)
            frmMains.udUFTrip.Value = ParameterArray_GC1211_R7(236, 0) / ParameterArray_GC1211_R7(236, 5)
            frmMains.udUFReturn.Value = ParameterArray_GC1211_R7(237, 0) / ParameterArray_GC1211_R7(237, 5)
            frmMains.chOFEnable.CheckState = ParameterArray_GC1211_R7(238, 0)
            frmMains.udOFTrip.Value = ParameterArray_GC1211_R7(239, 0) / ParameterArray_GC1211_R7(239, 5)
            frmMains.udOFReturn.Value = ParameterArray_GC1211_R7(240, 0) / ParameterArray_GC1211_R7(240, 5)

            'frmEngine
            frmEngine.udStartAttempts.Value = ParameterArray_GC1211_R7(241, 0) / ParameterArray_GC1211_R7(241, 5)
            frmEngine.chDisOil.CheckState = ParameterArray_GC1211_R7(242, 0)
            frmEngine.udDisOilTh.Value = ParameterArray_GC1211_R7(243, 0) / ParameterArray_GC1211_R7(243, 5)
            frmEngine.chPresMonStartSwitch.CheckState = ParameterArray_GC1211_R7(244, 0)
            frmEngine.chDisOilSwitch.CheckState = ParameterArray_GC1211_R7(245, 0)
            frmEngine.udPresTranTime.Value = ParameterArray_GC1211_R7(246, 0) / ParameterArray_GC1211_R7(246, 5)
            frmEngine.udDisFreq.Value = ParameterArray_GC1211_R7(247, 0) / ParameterArray_GC1211_R7(247, 5)
            frmEngine.udDisSpeed.Value = ParameterArray_GC1211_R7(248, 0) / ParameterArray_GC1211_R7(248, 5)
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(249, 0), 174) ' Selection
            frmEngine.udTeeth.Value = ParameterArray_GC1211_R7(250, 0) / ParameterArray_GC1211_R7(250, 5)
            frmEngine.udWpointFreq.Value = ParameterArray_GC1211_R7(251, 0) / ParameterArray_GC1211_R7(251, 5)
            frmEngine.chUSShut.CheckState = ParameterArray_GC1211_R7(252, 0)
            frmEngine.udUSShutTh.Value = ParameterArray_GC1211_R7(253, 0) / ParameterArray_GC1211_R7(253, 5)
            frmEngine.udUSShutDelay.Value = ParameterArray_GC1211_R7(254, 0) / ParameterArray_GC1211_R7(254, 5)
            frmEngine.udOSShutTh.Value = ParameterArray_GC1211_R7(255, 0) / ParameterArray_GC1211_R7(255, 5)
            frmEngine.udOSShutDelay.Value = ParameterArray_GC1211_R7(256, 0) / ParameterArray_GC1211_R7(256, 5)
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(257, 0), 153) ' Selection
            frmEngine.udLowBatTh.Value = ParameterArray_GC1211_R7(258, 0) / ParameterArray_GC1211_R7(258, 5)
            frmEngine.udLowBatDelay.Value = ParameterArray_GC1211_R7(259, 0) / ParameterArray_GC1211_R7(259, 5)
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(260, 0), 153) ' Selection
            frmEngine.udHighBatTh.Value = ParameterArray_GC1211_R7(261, 0) / ParameterArray_GC1211_R7(261, 5)
            frmEngine.udHighBatDelay.Value = ParameterArray_GC1211_R7(262, 0) / ParameterArray_GC1211_R7(262, 5)
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(263, 0), 153) ' Selection
            frmEngine.udCAFailTh.Value = ParameterArray_GC1211_R7(264, 0) / ParameterArray_GC1211_R7(264, 5)
            frmEngine.udCADelay.Value = ParameterArray_GC1211_R7(265, 0) / ParameterArray_GC1211_R7(265, 5)
            frmEngine.udPHTime.Value = ParameterArray_GC1211_R7(266, 0)
            frmEngine.chPHTempEn.CheckState = ParameterArray_GC1211_R7(267, 0)
            frmEngine.udPHTemp.Value = ParameterArray_GC1211_R7(268, 0)

            'frmMaintenance

            frmMaintenance.trAirFilter.Value = (ParameterArray_GC1211_R7(272, 0) / ParameterArray_GC1211_R7(272, 5))
            frmMaintenance.trFuelFilter.Value = (ParameterArray_GC1211_R7(274, 0) / ParameterArray_GC1211_R7(274, 5))
            frmMaintenance.trOilFilter.Value = (ParameterArray_GC1211_R7(270, 0) / ParameterArray_GC1211_R7(270, 5))

            frmMaintenance.udAirFilter.Value = (ParameterArray_GC1211_R7(272, 0) / ParameterArray_GC1211_R7(272, 5))
            frmMaintenance.udFuelFilter.Value = (ParameterArray_GC1211_R7(274, 0) / ParameterArray_GC1211_R7(274, 5))
            frmMaintenance.udOilFilter.Value = (ParameterArray_GC1211_R7(270, 0) / ParameterArray_GC1211_R7(270, 5))

            ' Each filter's action row sits just before its interval row: oil uses 269 and 270,
            ' air 271 and 272, and fuel 273 and 274.
            frmMaintenance.cbAirAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(271, 0), 155) ' Selection
            frmMaintenance.cbFuelAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(273, 0), 155) ' Selection
            frmMaintenance.cbOilAction.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(269, 0), 155) ' Selection

            'frmGovernor

            frmGovernor.udActSpeed.Value = (ParameterArray_GC1211_R7(275, 0) / ParameterArray_GC1211_R7(275, 5))
            frmGovernor.cbActDir.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(276, 0), 171)
            frmGovernor.cbGovMode.SelectedItem = GetStringFromInteger(ParameterArray_GC1211_R7(277, 0), 185)
            frmGovernor.udParaLow.Value = ParameterArray_GC1211_R7(278, 0)
            frmGovernor.udParaHigh.Value = ParameterArray_GC1211_R7(279, 0)
            frmGovernor.udCrankBoost.Value = ParameterArray_GC1211_R7(280, 0)
            frmGovernor.udDroop.Value = ParameterArray_GC1211_R7(281, 0)

            frmGovernor.udGenSetSpeed.Value = (ParameterArray_GC1211_R7(282, 0) / ParameterArray_GC1211_R7(282, 5))
            frmGovernor.udGenPIDKp.Value = (ParameterArray_GC1211_R7(283, 0) / ParameterArray_GC1211_R7(283, 5))
            frmGovernor.udGenPIDKi.Value = (ParameterArray_GC1211_R7(284, 0) / ParameterArray_GC1211_R7(284, 5))
            frmGovernor.udGenPIDKd.Value = (ParameterArray_GC1211_R7(285, 0) / ParameterArray_GC1211_R7(285, 5))
            frmGovernor.udGenDither.Value = (ParameterArray_GC1211_R7(286, 0) / ParameterArray_GC1211_R7(286, 5))
            frmGovernor.udGenGSTrigger.Value = (ParameterArray_GC1211_R7(287, 0) / ParameterArray_GC1211_R7(287, 5))
            frmGovernor.udGenLoadFact.Value = (ParameterArray_GC1211_R7(288, 0) / ParameterArray_GC1211_R7(288, 5))
            frmGovernor.udGenUnloadFact.Value = (ParameterArray_GC1211_R7(289, 0) / ParameterArray_GC1211_R7(289, 5))

            ' The engine block mirrors the generator block eight rows later, so Ki sits at row 284
            ' for the generator and at row 292 for the engine.
            frmGovernor.udEngSetSpeed.Value = (ParameterArray_GC1211_R7(290, 0) / ParameterArray_GC1211_R7(290, 5))
            frmGovernor.udEngPIDKp.Value = (ParameterArray_GC1211_R7(291, 0) / ParameterArray_GC1211_R7(291, 5))
            frmGovernor.udEngPIDKi.Value = (ParameterArray_GC1211_R7(292, 0) / ParameterArray_GC1211_R7(292, 5))
            frmGovernor.udEngPIDKd.Value = (ParameterArray_GC1211_R7(293, 0) / ParameterArray_GC1211_R7(293, 5))
            frmGovernor.udEngDither.Value = (ParameterArray_GC1211_R7(294, 0) / ParameterArray_GC1211_R7(294, 5))
            frmGovernor.udEngGSTrigger.Value = (ParameterArray_GC1211_R7(295, 0) / ParameterArray_GC1211_R7(295, 5))
            frmGovernor.udEngLoadFact.Value = (ParameterArray_GC1211_R7(296, 0) / ParameterArray_GC1211_R7(296, 5))
            frmGovernor.udEngUnloadFact.Value = (ParameterArray_GC1211_R7(297, 0) / ParameterArray_GC1211_R7(297, 5))

            'frmModule
            Dim EngineChar As Char = Nothing
            Dim index As Integer = 0
            ' Rows 304 to 315 hold one character code each, and the loop overwrites positions 0 to
            ' 11 of tempEngineString in place. That string must already be at least twelve
            ' characters long, or Remove throws. Because it is not declared here, the new
            ' characters stay in it after the method returns.
            Do
                ' Convert.ToChar turns the numeric code into its character and throws for a value
                ' outside the Char range.
                EngineChar = System.Convert.ToChar(ParameterArray_GC1211_R7(304 + index, 0))
                tempEngineString = tempEngineString.Remove(index, 1)
                tempEngineString = tempEngineString.Insert(index, EngineChar)
                index += 1
            Loop Until (index = 12)
            ' '#' fillers become spaces and trailing spaces are trimmed, so codes spelling
            ' "AB12########" give "AB12". Any characters beyond the first twelve also stay in the
            ' text.
            If tempEngineString.Contains("#") Then
                frmModule.tbEngineSerNum.Text = tempEngineString.Replace("#", " ").ToString.TrimEnd()
            Else
                frmModule.tbEngineSerNum.Text = tempEngineString.ToString.TrimEnd()
            End If


            'AuxInNames

            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0)
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1)
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2)
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3)
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4)

            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5)
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6)
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7)
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(8)

            'ProfileId
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9)
        Catch ex As Exception
            ' Every exception from the body lands here, and it is neither logged nor rethrown. The
            ' caller learns only that loading stopped partway.
            Return False
        End Try
        ' This line is reached only when every assignment above succeeded.
        Return True
    End Function
End Module
