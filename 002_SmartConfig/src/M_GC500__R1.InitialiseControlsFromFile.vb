' Copies a loaded configuration from shared module state into the controls of several editor forms
' (frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmEngine and
' frmMaintenance). Each setting is read from a row of Parameter_array_0_5. Column 0 holds the
' stored value and column 5 the divisor used to scale it for display. Check boxes take the raw
' value as a CheckState, combo boxes take the string GetStringFromInteger returns, and name text
' boxes take text from frmMain.DataSet_string and then from Aux_Inputs_Strings. All three sources
' must be filled before the call, and the forms must be reachable.
Partial Module M_GC500__R1
    ''' <summary>
    ''' Returns True when every assignment succeeds. On the first exception it returns False at
    ''' once, and controls assigned before that point keep their new values, so a failed load can
    ''' leave the forms partly updated.
    ''' </summary>
    Public Function InitialiseControlsFromFile_0_5() As Boolean
        Try
            frmModule.tbProfileId.Text = frmMain.DataSet_string.Tables(0).Rows(1).Item(3)
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(Parameter_array_0_5(1, 0), 193)
            ' CheckState takes the integer directly: 0 is Unchecked, 1 Checked and 2
            ' Indeterminate. Any other value raises an invalid-enum exception and ends the load
            ' with False.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_0_5(2, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_0_5(3, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_0_5(4, 0)
            ' Unlike most up-down values below, contrast is taken unscaled from column 0. A value
            ' outside the control's Minimum to Maximum range throws, and the method returns False.
            frmModule.udContrast.Value = Parameter_array_0_5(5, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_0_5(6, 0)
            ' Each digital input uses five consecutive parameter rows in the order source,
            ' polarity, action, activation and delay. Input A uses rows 7 to 11, B uses 12 to 16,
            ' and so on up to E at 27 to 31. Each kind of field always passes the same second
            ' argument to GetStringFromInteger, for example 49 for every source.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(7, 0), 49)
            DigitalInputs.tbDIAName.Text = frmMain.DataSet_string.Tables(0).Rows(9).Item(3)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_0_5(8, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_0_5(9, 0), 157)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_0_5(10, 0), 55)
            ' The delay is copied raw, with no column-5 divisor.
            DigitalInputs.udDIADelay.Value = Parameter_array_0_5(11, 0)
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(12, 0), 49)
            DigitalInputs.tbDIBName.Text = frmMain.DataSet_string.Tables(0).Rows(15).Item(3)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_0_5(13, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_0_5(14, 0), 157)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_0_5(15, 0), 55)
            DigitalInputs.udDIBDelay.Value = Parameter_array_0_5(16, 0)
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(17, 0), 49)
            DigitalInputs.tbDICName.Text = frmMain.DataSet_string.Tables(0).Rows(21).Item(3)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_0_5(18, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_0_5(19, 0), 157)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_0_5(20, 0), 55)
            DigitalInputs.udDICDelay.Value = Parameter_array_0_5(21, 0)
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(22, 0), 49)
            DigitalInputs.tbDIDName.Text = frmMain.DataSet_string.Tables(0).Rows(27).Item(3)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_0_5(23, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_0_5(24, 0), 157)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_0_5(25, 0), 55)
            DigitalInputs.udDIDDelay.Value = Parameter_array_0_5(26, 0)
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(27, 0), 49)
            DigitalInputs.tbDIEName.Text = frmMain.DataSet_string.Tables(0).Rows(33).Item(3)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_0_5(28, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_0_5(29, 0), 157)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_0_5(30, 0), 55)
            DigitalInputs.udDIEDelay.Value = Parameter_array_0_5(31, 0)
            ' Parameter indices here do not follow screen order: 97, 32 and 63 sit side by side.
            ' The index passed, not the line position, decides which stored value a control shows.
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(97,0),72)
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(32, 0), 70)
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(63, 0), 71)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(33, 0), 49)
            InputSensorCalib.tbEngTempDIName.Text = frmMain.DataSet_string.Tables(0).Rows(40).Item(3)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_0_5(34, 0), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(Parameter_array_0_5(35, 0), 157)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_0_5(36, 0), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_0_5(37, 0)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(64, 0), 49)
            InputSensorCalib.tbDIHName.Text = frmMain.DataSet_string.Tables(0).Rows(72).Item(3)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(Parameter_array_0_5(65, 0), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(Parameter_array_0_5(66, 0), 157)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(Parameter_array_0_5(67, 0), 55)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_0_5(68, 0)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(98,0),49)
            InputSensorCalib.tbDIFName.Text = frmMain.DataSet_string.Tables(0).Rows(107).Item(3)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_0_5(99,0),166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(Parameter_array_0_5(100,0),157)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_0_5(101,0),55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_0_5(102,0)
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_0_5(38, 0)
            ' Scaled values divide column 0 by column 5 of the same row. For example, 1050 over 10
            ' shows 105. A zero divisor or an out-of-range result fails the Decimal Value
            ' assignment, and the load ends with False.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = (Parameter_array_0_5(39, 0) / Parameter_array_0_5(39, 5))
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_0_5(40, 0)
            InputSensorCalib.udEngineTempWarningThreshold.Value = (Parameter_array_0_5(41, 0) / Parameter_array_0_5(41, 5))
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = Parameter_array_0_5(42, 0)
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_0_5(69, 0)
            InputSensorCalib.udFuelShutThresh.Value = (Parameter_array_0_5(70, 0) / Parameter_array_0_5(70, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_0_5(71, 0)
            InputSensorCalib.udFuelNotThresh.Value = (Parameter_array_0_5(72, 0) / Parameter_array_0_5(72, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_0_5(73, 0)
            InputSensorCalib.udFuelTheftTh.Value = (Parameter_array_0_5(74, 0) / Parameter_array_0_5(74, 5))
            InputSensorCalib.chFuelCktOpenAlarm.CheckState = Parameter_array_0_5(75, 0)
            ' The fuel level reference uses its own argument, 204, rather than one shared with
            ' another field.
            InputSensorCalib.cbFlsReference.SelectedItem = GetStringFromInteger(Parameter_array_0_5(76, 0), 204)
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_0_5(103,0)
            InputSensorCalib.udLOPShutDownThreshold.Value = (Parameter_array_0_5(104,0)/Parameter_array_0_5(104,5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_0_5(105,0)
            InputSensorCalib.udLOPWarningThreshold.Value = (Parameter_array_0_5(106,0)/Parameter_array_0_5(106,5))
            InputSensorCalib.chOilAlarm.CheckState = Parameter_array_0_5(107, 0)
            ' Each of the three calibration curves has ten points stored as interleaved pairs. The
            ' x value sits at an even offset and is shown raw, and the y value sits at the next
            ' row and is scaled. LOP uses rows 108 to 127, engine temperature rows 43 to 62 and
            ' fuel level rows 77 to 96. For example, when i is 9, LOP reads x from row 126 and y
            ' from row 127.
            For i As Integer = 0 To 9 Step +1
                InputSensorCalib.tbLOPx(i).Text = Parameter_array_0_5(108 + (2 * i), 0).ToString()
                ' The y points are written as text through ToString, so a zero divisor produces a
                ' non-numeric string here instead of an exception.
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array_0_5(109 + (2 * i), 0) / Parameter_array_0_5(109 + (2 * i), 5)).ToString()
                InputSensorCalib.tbETx(i).Text = Parameter_array_0_5(43 + (2 * i), 0).ToString()
                InputSensorCalib.tbETy(i).Text = (Parameter_array_0_5(44 + (2 * i), 0) / Parameter_array_0_5(44 + (2 * i), 5)).ToString()
                InputSensorCalib.tbFLSx(i).Text = Parameter_array_0_5(77 + (2 * i), 0).ToString()
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array_0_5(78 + (2 * i), 0) / Parameter_array_0_5(78 + (2 * i), 5)).ToString()
            Next i 'SensorTunning
            ' Outputs A to F use rows 128 to 139 in pairs. The source is at the even row and the
            ' polarity at the odd row after it, so output C reads 132 and 133.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(128, 0), 110)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(130, 0), 110)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(132, 0), 110)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(134, 0), 110)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(136, 0), 110)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_0_5(138, 0), 110)
            ' Output polarity passes 167, while input polarity passes 166, so the two do not share
            ' an argument.
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(Parameter_array_0_5(129, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(Parameter_array_0_5(131, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(Parameter_array_0_5(133, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(Parameter_array_0_5(135, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(Parameter_array_0_5(137, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(Parameter_array_0_5(139, 0), 167)
            ' Timer rows 140 to 153 are all scaled by their own column-5 divisor before reaching
            ' the up-down controls.
            frmTimers.udCrankTime.Value = Parameter_array_0_5(140, 0) / Parameter_array_0_5(140, 5)
            frmTimers.udCrankRest.Value = Parameter_array_0_5(141, 0) / Parameter_array_0_5(141, 5)
            frmTimers.udStartDelay.Value = Parameter_array_0_5(142, 0) / Parameter_array_0_5(142, 5)
            frmTimers.udMonOn.Value = Parameter_array_0_5(143, 0) / Parameter_array_0_5(143, 5)
            frmTimers.udGenTrans.Value = Parameter_array_0_5(144, 0) / Parameter_array_0_5(144, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_0_5(145, 0) / Parameter_array_0_5(145, 5)
            frmTimers.udCoolTime.Value = Parameter_array_0_5(146, 0) / Parameter_array_0_5(146, 5)
            ' Stop solenoid reads row 148 and fail-to-stop reads 147. The swapped order is
            ' deliberate to the index mapping, so moving these lines changes nothing but
            ' reordering the indices would.
            frmTimers.udStopSol.Value = Parameter_array_0_5(148, 0) / Parameter_array_0_5(148, 5)
            frmTimers.udFailStop.Value = Parameter_array_0_5(147, 0) / Parameter_array_0_5(147, 5)
            frmTimers.udTransTime.Value = Parameter_array_0_5(149, 0) / Parameter_array_0_5(149, 5)
            frmTimers.udPowerSave.Value = Parameter_array_0_5(150, 0) / Parameter_array_0_5(150, 5)
            frmTimers.udPageDisplay.Value = Parameter_array_0_5(151, 0) / Parameter_array_0_5(151, 5)
            frmTimers.udDeepSleep.Value = Parameter_array_0_5(152, 0) / Parameter_array_0_5(152, 5)
            frmTimers.udAudAlarm.Value = Parameter_array_0_5(153, 0) / Parameter_array_0_5(153, 5)
            ' Convert.ToBoolean treats any nonzero number as True. The pair of lines checks
            ' exactly one of the two radio buttons.
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_0_5(154, 0))
            frmGenerator.rbAltFitNo.Checked = Not (Convert.ToBoolean(Parameter_array_0_5(154, 0)))

            ' The combo item text is derived from the stored code as (code + 1) * 2, so 0 selects
            ' "2", 1 selects "4" and 3 selects "8". The string must match an item in cbPoles
            ' exactly.
            frmGenerator.cbPoles.SelectedItem = Convert.ToString((Parameter_array_0_5(155, 0) + 1) * 2)
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(Parameter_array_0_5(156, 0), 194)
            frmGenerator.udLoadVolt.Value = Parameter_array_0_5(157, 0) / Parameter_array_0_5(157, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_0_5(158, 0) / Parameter_array_0_5(158, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_0_5(159, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_0_5(160, 0), 157)
            ' Despite its prefix, cbLMAutoLoadTfr is assigned a CheckState like the check boxes,
            ' so it must be a control that exposes CheckState.
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_0_5(161, 0)

            ' The generator protections map enable and threshold in pairs. The undervoltage pairs
            ' are 162/163 and 164/165, overvoltage 166/167 and 168/169, underfrequency 170/171 and
            ' 172/173, and overfrequency 174/175 and 176/177. Lines are grouped by shutdown and
            ' warning rather than by index.
            frmGenerator.chUVShut.CheckState = Parameter_array_0_5(162, 0)
            frmGenerator.udUVShutTh.Value = Parameter_array_0_5(163, 0) / Parameter_array_0_5(163, 5)
            frmGenerator.chOVShut.CheckState = Parameter_array_0_5(166, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_0_5(167, 0) / Parameter_array_0_5(167, 5)
            frmGenerator.chUVWar.CheckState = Parameter_array_0_5(164, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_0_5(165, 0) / Parameter_array_0_5(165, 5)
            frmGenerator.chOVWar.CheckState = Parameter_array_0_5(168, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_0_5(169, 0) / Parameter_array_0_5(169, 5)
            frmGenerator.chUFShut.CheckState = Parameter_array_0_5(170, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_0_5(171, 0) / Parameter_array_0_5(171, 5)
            frmGenerator.chOFShut.CheckState = Parameter_array_0_5(174, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_0_5(175, 0) / Parameter_array_0_5(175, 5)
            frmGenerator.chUFWar.CheckState = Parameter_array_0_5(172, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_0_5(173, 0) / Parameter_array_0_5(173, 5)
            frmGenerator.chOFWar.CheckState = Parameter_array_0_5(176, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_0_5(177, 0) / Parameter_array_0_5(177, 5)
            ' The start attempt count is scaled by its divisor too, so a divisor of 1 keeps it
            ' whole.
            frmEngine.udStartAttempts.Value = Parameter_array_0_5(178, 0) / Parameter_array_0_5(178, 5)
            frmEngine.chDisOil.CheckState = Parameter_array_0_5(179, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_0_5(180, 0) / Parameter_array_0_5(180, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_0_5(181, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_0_5(182, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_0_5(183, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_0_5(184, 0) / Parameter_array_0_5(184, 5)
            frmEngine.udDisFreq.Value = Parameter_array_0_5(185, 0) / Parameter_array_0_5(185, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_0_5(186, 0) / Parameter_array_0_5(186, 5)
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_0_5(187, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_0_5(188, 0) / Parameter_array_0_5(188, 5)
            ' Engine speed selection passes 175, a value no other field in this method uses.
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(Parameter_array_0_5(189, 0), 175)
            frmEngine.chUSShut.CheckState = Parameter_array_0_5(190, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_0_5(191, 0) / Parameter_array_0_5(191, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_0_5(192, 0) / Parameter_array_0_5(192, 5)
            frmEngine.udOSShutTh.Value = Parameter_array_0_5(193, 0) / Parameter_array_0_5(193, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_0_5(194, 0) / Parameter_array_0_5(194, 5)
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_0_5(195, 0) / Parameter_array_0_5(195, 5)
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(Parameter_array_0_5(196, 0), 157)
            frmEngine.udLowBatTh.Value = Parameter_array_0_5(197, 0) / Parameter_array_0_5(197, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_0_5(198, 0) / Parameter_array_0_5(198, 5)
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(Parameter_array_0_5(199, 0), 157)
            frmEngine.udHighBatTh.Value = Parameter_array_0_5(200, 0) / Parameter_array_0_5(200, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_0_5(201, 0) / Parameter_array_0_5(201, 5)
            ' The charge-alternator action passes 153, unlike the battery actions above, which
            ' pass 157.
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(Parameter_array_0_5(202, 0), 153)
            frmEngine.udCAFailTh.Value = Parameter_array_0_5(203, 0) / Parameter_array_0_5(203, 5)
            frmEngine.udCADelay.Value = Parameter_array_0_5(204, 0) / Parameter_array_0_5(204, 5)
            frmEngine.udPHTime.Value = Parameter_array_0_5(205, 0)
            frmEngine.chPHTempEn.CheckState = Parameter_array_0_5(206, 0)
            frmEngine.udPHTemp.Value = Parameter_array_0_5(207, 0)
            ' Maintenance action passes 155, and the hours value on the next line is scaled like
            ' the timers.
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(Parameter_array_0_5(208, 0), 155)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_0_5(209, 0) / Parameter_array_0_5(209, 5)
            ' These lines run last, so the nine texts in Aux_Inputs_Strings replace the names set
            ' earlier from DataSet rows. TrimEnd strips trailing padding from each stored string.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString().TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString().TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString().TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString().TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString().TrimEnd()
            ' Index 5 goes to the LOP resistive input name and index 6 to the engine temperature
            ' name. The Aux_Inputs_Strings order therefore differs from the order the DataSet rows
            ' were read above.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString().TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString().TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString().TrimEnd()
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(8).ToString().TrimEnd()
        Catch ex As Exception
            Return False
        End Try
        ' Reached only when every assignment above completed without an exception.
        Return True
    End Function
End Module
