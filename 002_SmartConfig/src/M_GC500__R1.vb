' Gathers the settings from the controls of the configuration forms (module, digital inputs,
' sensor calibration, outputs, timers, generator, engine, maintenance) into column 1 of
' Parameter_array_0_5, with one row per parameter. It then copies rows 0 to 209 into column 0 and
' builds nine fixed-width name texts in Aux_Inputs_Strings. Option lists go through
' GetIntegerFromString, check boxes store their CheckState number, and numeric fields are
' multiplied by the factor in column 5 of a row before being stored as 16-bit integers. Column 5
' must therefore be filled before FinaliseConfiguration_0_5 runs. Any exception stops the work at
' that point and makes the function return False.
Partial Module M_GC500__R1
    ' Source and event texts of this model: the sources hold none, so each list carries only the
    ' entries the code names (first entry, "User Configured", the 1X entries named by index).
    Friend Event_descrition_0_5() As String = {"No Alarm"}

    ''' <summary>
    ''' Returns True only when every value and name was read and stored. On False, the rows of
    ''' column 1 and the Aux_Inputs_Strings entries written before the failure keep their new
    ''' values, while column 0 keeps its previous ones because the copy into it runs near the end.
    ''' </summary>
    Function FinaliseConfiguration_0_5() As Boolean

        ' One Try covers the whole body, so the first control that cannot be read ends the run,
        ' and every later row is left as it was. This happens when no item is selected, when text
        ' does not parse, or when a value is outside the target range.
        Try

            ' General Configuration

            Parameter_array_0_5(0, 1) = 1 'Application version
            ' The selected item's text is turned into the stored integer by GetIntegerFromString.
            ' The second argument is shared by lists of the same kind (49 for every input source
            ' list, 166 for every input polarity list, 55 for every activation list), so a new
            ' field of an existing kind reuses that argument. With no item selected, SelectedItem
            ' is Nothing and ToString throws.
            Parameter_array_0_5(1, 1) = GetIntegerFromString(frmModule.cbPowerOnMode.SelectedItem.ToString, 193)
            ' Convert.ToUInt16 of a CheckState gives 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate, so check box rows hold one of these three numbers.
            Parameter_array_0_5(2, 1) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_0_5(3, 1) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_0_5(4, 1) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            ' Contrast is converted to a signed 16-bit value, unlike most numeric fields, and it
            ' is not multiplied by a column 5 factor.
            Parameter_array_0_5(5, 1) = Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_0_5(6, 1) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)

            ' digital inputs A
            Parameter_array_0_5(7, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 49)
            Parameter_array_0_5(8, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 166)
            ' Action lists use 157 as the second argument here and also for the phase rotation,
            ' low battery and high battery actions further down.
            Parameter_array_0_5(9, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 157)
            Parameter_array_0_5(10, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 55)
            ' Delays are stored as the entered value times the row's own column 5 factor, rounded
            ' by Convert.ToUInt16 to the nearest integer with halves going to even. For example, a
            ' factor of 10 and an entry of 2.5 give 25. A product below 0 or above 65535 raises
            ' OverflowException, and the function returns False.
            Parameter_array_0_5(11, 1) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * CDec(Parameter_array_0_5(11, 5)))
            ' digital inputs B
            Parameter_array_0_5(12, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 49)
            ' Inputs B to E repeat the five-row layout of input A: source, polarity, action,
            ' activation and delay. Each block starts five rows after the one before (A at 7, B at
            ' 12, C at 17, D at 22, E at 27).
            Parameter_array_0_5(13, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 166)
            Parameter_array_0_5(14, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 157)
            Parameter_array_0_5(15, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 55)
            Parameter_array_0_5(16, 1) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * CDec(Parameter_array_0_5(16, 5)))
            ' digital inputs C
            Parameter_array_0_5(17, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 49)
            Parameter_array_0_5(18, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 166)
            Parameter_array_0_5(19, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 157)
            Parameter_array_0_5(20, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 55)
            Parameter_array_0_5(21, 1) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * CDec(Parameter_array_0_5(21, 5)))
            ' digital inputs D
            Parameter_array_0_5(22, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 49)
            Parameter_array_0_5(23, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 166)
            Parameter_array_0_5(24, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 157)
            Parameter_array_0_5(25, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 55)
            Parameter_array_0_5(26, 1) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * CDec(Parameter_array_0_5(26, 5)))
            ' digital inputs E
            Parameter_array_0_5(27, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 49)
            Parameter_array_0_5(28, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 166)
            Parameter_array_0_5(29, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 157)
            Parameter_array_0_5(30, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 55)
            Parameter_array_0_5(31, 1) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * CDec(Parameter_array_0_5(31, 5)))

            ' input sensor calibration
            ' Engine temperature setting
            Parameter_array_0_5(32, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogHwtSource.SelectedItem.ToString, 70)
            ' The analog source choices for the fuel and lube-pressure sensors go to rows 63 and
            ' 97, away from row 32. The order of writes does not matter, because rows are copied
            ' to column 0 only after all of them are set.
            Parameter_array_0_5(63, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogFLSSource.SelectedItem.ToString, 71)
            Parameter_array_0_5(97, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString, 72)
            ' The engine temperature, hot water and resistive lube-pressure blocks follow the same
            ' five-row pattern and list arguments as inputs A to E. They occupy rows 33 to 37, 64
            ' to 68 and 98 to 102.
            Parameter_array_0_5(33, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 49)
            Parameter_array_0_5(34, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIPolarity.SelectedItem.ToString, 166)
            Parameter_array_0_5(35, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIAction.SelectedItem.ToString, 157)
            Parameter_array_0_5(36, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIActivation.SelectedItem.ToString, 55)
            Parameter_array_0_5(37, 1) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * CDec(Parameter_array_0_5(37, 5)))
            ' Hot Water temperature setting
            Parameter_array_0_5(64, 1) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 49)
            Parameter_array_0_5(65, 1) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, 166)
            Parameter_array_0_5(66, 1) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, 157)
            Parameter_array_0_5(67, 1) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, 55)
            Parameter_array_0_5(68, 1) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * CDec(Parameter_array_0_5(68, 5)))
            Parameter_array_0_5(98, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 49)
            Parameter_array_0_5(99, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem.ToString, 166)
            Parameter_array_0_5(100, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIAction.SelectedItem.ToString, 157)
            Parameter_array_0_5(101, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem.ToString, 55)
            Parameter_array_0_5(102, 1) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * CDec(Parameter_array_0_5(102, 5)))
            ' alarm setting
            Parameter_array_0_5(38, 1) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            ' Thresholds are scaled like delays, so the value the device receives is the entry
            ' times that row's column 5 factor, rounded to a whole number.
            Parameter_array_0_5(39, 1) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * CDec(Parameter_array_0_5(39, 5)))
            Parameter_array_0_5(40, 1) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            Parameter_array_0_5(41, 1) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * CDec(Parameter_array_0_5(41, 5)))
            ' The circuit fault setting is a check box, so row 42 holds a CheckState number rather
            ' than a scaled value.
            Parameter_array_0_5(42, 1) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)
            ' fuel 
            Parameter_array_0_5(69, 1) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            Parameter_array_0_5(70, 1) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * CDec(Parameter_array_0_5(70, 5)))
            Parameter_array_0_5(71, 1) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_0_5(72, 1) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * CDec(Parameter_array_0_5(72, 5)))
            Parameter_array_0_5(73, 1) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ' The fuel theft threshold at row 74 uses its own factor. Its enable flag at row 73 is
            ' stored separately and is not consulted here.
            Parameter_array_0_5(74, 1) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * CDec(Parameter_array_0_5(74, 5)))
            Parameter_array_0_5(75, 1) = Convert.ToUInt16(InputSensorCalib.chFuelCktOpenAlarm.CheckState)
            ' The fuel sensor reference list uses 204 as its argument, an argument that no other
            ' list here uses.
            Parameter_array_0_5(76, 1) = GetIntegerFromString(InputSensorCalib.cbFlsReference.SelectedItem.ToString, 204)
            ' lube pressure
            Parameter_array_0_5(103, 1) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_0_5(104, 1) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * CDec(Parameter_array_0_5(104, 5)))
            Parameter_array_0_5(105, 1) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_0_5(106, 1) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * CDec(Parameter_array_0_5(106, 5)))
            Parameter_array_0_5(107, 1) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)
            Dim uiLOP_i As Integer
            ' Each pass fills one point of three ten-point curves whose x and y values interleave:
            ' lube pressure in rows 108 to 127, engine temperature in rows 43 to 62, and fuel
            ' level in rows 77 to 96. For point 3, for example, the lube-pressure x goes to row
            ' 114 and its y to row 115.
            For uiLOP_i = 0 To 9
                ' x values must be whole numbers. Integer.Parse throws FormatException on text
                ' such as "12.5" or a blank box, which makes the function return False.
                Parameter_array_0_5(108 + (2 * uiLOP_i), 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(uiLOP_i).Text))
                ' Every y point of a curve is multiplied by the factor of that curve's first y row
                ' (109 here, 44 and 78 below), not by the factor of its own row.
                Parameter_array_0_5(109 + (2 * uiLOP_i), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(uiLOP_i).Text) * Parameter_array_0_5(109, 5))
                Parameter_array_0_5(43 + (2 * uiLOP_i), 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(uiLOP_i).Text))
                ' Engine temperature y points use a signed conversion, so they may be negative
                ' within -32768 to 32767, while the other curve points must fall within 0 to
                ' 65535.
                Parameter_array_0_5(44 + (2 * uiLOP_i), 1) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(uiLOP_i).Text) * Parameter_array_0_5(44, 5))
                Parameter_array_0_5(77 + (2 * uiLOP_i), 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(uiLOP_i).Text))
                Parameter_array_0_5(78 + (2 * uiLOP_i), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(uiLOP_i).Text) * Parameter_array_0_5(78, 5))
            Next
            ' relay / digital output setting
            Parameter_array_0_5(128, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 110)
            Parameter_array_0_5(129, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_0_5(130, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 110)
            Parameter_array_0_5(131, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_0_5(132, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 110)
            Parameter_array_0_5(133, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_0_5(134, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 110)
            Parameter_array_0_5(135, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_0_5(136, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 110)
            Parameter_array_0_5(137, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_0_5(138, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 110)
            Parameter_array_0_5(139, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            ' timers
            Parameter_array_0_5(140, 1) = Convert.ToUInt16(frmTimers.udCrankTime.Value * CDec(Parameter_array_0_5(140, 5)))
            Parameter_array_0_5(141, 1) = Convert.ToUInt16(frmTimers.udCrankRest.Value * CDec(Parameter_array_0_5(141, 5)))
            Parameter_array_0_5(142, 1) = Convert.ToUInt16(frmTimers.udStartDelay.Value * CDec(Parameter_array_0_5(142, 5)))
            Parameter_array_0_5(143, 1) = Convert.ToUInt16(frmTimers.udMonOn.Value * CDec(Parameter_array_0_5(143, 5)))
            Parameter_array_0_5(144, 1) = Convert.ToUInt16(frmTimers.udGenTrans.Value * CDec(Parameter_array_0_5(144, 5)))
            Parameter_array_0_5(145, 1) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * CDec(Parameter_array_0_5(145, 5)))
            Parameter_array_0_5(146, 1) = Convert.ToUInt16(frmTimers.udCoolTime.Value * CDec(Parameter_array_0_5(146, 5)))
            Parameter_array_0_5(147, 1) = Convert.ToUInt16(frmTimers.udFailStop.Value * CDec(Parameter_array_0_5(147, 5)))
            Parameter_array_0_5(148, 1) = Convert.ToUInt16(frmTimers.udStopSol.Value * CDec(Parameter_array_0_5(148, 5)))
            Parameter_array_0_5(149, 1) = Convert.ToUInt16(frmTimers.udTransTime.Value * CDec(Parameter_array_0_5(149, 5)))
            Parameter_array_0_5(150, 1) = Convert.ToUInt16(frmTimers.udPowerSave.Value * CDec(Parameter_array_0_5(150, 5)))
            Parameter_array_0_5(151, 1) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * CDec(Parameter_array_0_5(151, 5)))
            Parameter_array_0_5(152, 1) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * CDec(Parameter_array_0_5(152, 5)))
            Parameter_array_0_5(153, 1) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * CDec(Parameter_array_0_5(153, 5)))
            ' generator
            ' Alternator fitted
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                Parameter_array_0_5(154, 1) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                Parameter_array_0_5(154, 1) = 0
            End If
            ' Stores the pole count as pole pairs minus one: 2 poles give 0, 4 give 1 and 6 give
            ' 2. The "/" gives a Double and CInt rounds halves to even, so a count of 3 gives
            ' CInt(0.5) = 0. The item text must parse as a UInt16.
            Parameter_array_0_5(155, 1) = CInt((Convert.ToUInt16(frmGenerator.cbPoles.SelectedItem.ToString) / 2) - 1)
            ' The AC system list uses 194 as its argument, and the power-on mode list at row 1
            ' uses 193.
            Parameter_array_0_5(156, 1) = GetIntegerFromString(frmGenerator.cbACSys.SelectedItem.ToString, 194)
            Parameter_array_0_5(157, 1) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * CDec(Parameter_array_0_5(157, 5)))
            Parameter_array_0_5(158, 1) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * CDec(Parameter_array_0_5(158, 5)))
            ' Phase reversal detection is a check box flag. The action taken on reversal comes
            ' from the next list, which shares argument 157 with the other action lists.
            Parameter_array_0_5(159, 1) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_0_5(160, 1) = GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, 157)
            Parameter_array_0_5(161, 1) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            Parameter_array_0_5(162, 1) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' Each voltage and frequency limit is a pair of rows: an enable check box and a scaled
            ' threshold, for shutdown and then warning, in rows 162 to 177.
            Parameter_array_0_5(163, 1) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * CDec(Parameter_array_0_5(163, 5)))
            Parameter_array_0_5(164, 1) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            Parameter_array_0_5(165, 1) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * CDec(Parameter_array_0_5(163, 5)))
            Parameter_array_0_5(166, 1) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_0_5(167, 1) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * CDec(Parameter_array_0_5(167, 5)))
            Parameter_array_0_5(168, 1) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_0_5(169, 1) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * CDec(Parameter_array_0_5(169, 5)))
            Parameter_array_0_5(170, 1) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_0_5(171, 1) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * CDec(Parameter_array_0_5(171, 5)))
            Parameter_array_0_5(172, 1) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_0_5(173, 1) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * CDec(Parameter_array_0_5(171, 5)))
            Parameter_array_0_5(174, 1) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_0_5(175, 1) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * CDec(Parameter_array_0_5(175, 5)))
            Parameter_array_0_5(176, 1) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_0_5(177, 1) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * CDec(Parameter_array_0_5(175, 5)))
            ' engine
            Parameter_array_0_5(178, 1) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * CDec(Parameter_array_0_5(178, 5)))
            Parameter_array_0_5(179, 1) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_0_5(180, 1) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * CDec(Parameter_array_0_5(180, 5)))
            Parameter_array_0_5(181, 1) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_0_5(182, 1) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_0_5(183, 1) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_0_5(184, 1) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * CDec(Parameter_array_0_5(184, 5)))
            Parameter_array_0_5(185, 1) = Convert.ToUInt16(frmEngine.udDisFreq.Value * CDec(Parameter_array_0_5(185, 5)))
            Parameter_array_0_5(186, 1) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * CDec(Parameter_array_0_5(186, 5)))
            Parameter_array_0_5(187, 1) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_0_5(188, 1) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * CDec(Parameter_array_0_5(188, 5)))
            ' The engine speed list uses 175 as its argument.
            Parameter_array_0_5(189, 1) = GetIntegerFromString(frmEngine.cbEngineSpeed.SelectedItem.ToString, 175)
            Parameter_array_0_5(190, 1) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_0_5(191, 1) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * CDec(Parameter_array_0_5(191, 5)))
            Parameter_array_0_5(192, 1) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * CDec(Parameter_array_0_5(192, 5)))
            Parameter_array_0_5(193, 1) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * CDec(Parameter_array_0_5(193, 5)))
            Parameter_array_0_5(194, 1) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * CDec(Parameter_array_0_5(194, 5)))
            Parameter_array_0_5(195, 1) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * CDec(Parameter_array_0_5(195, 5)))
            Parameter_array_0_5(196, 1) = GetIntegerFromString(frmEngine.cbLowBatAction.SelectedItem.ToString, 157)
            Parameter_array_0_5(197, 1) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * CDec(Parameter_array_0_5(197, 5)))
            Parameter_array_0_5(198, 1) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * CDec(Parameter_array_0_5(198, 5)))
            Parameter_array_0_5(199, 1) = GetIntegerFromString(frmEngine.cbHighBatAction.SelectedItem.ToString, 157)
            Parameter_array_0_5(200, 1) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * CDec(Parameter_array_0_5(200, 5)))
            Parameter_array_0_5(201, 1) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * CDec(Parameter_array_0_5(201, 5)))
            ' The charge alternator action list uses 153 instead of the 157 shared by the battery
            ' action lists just above.
            Parameter_array_0_5(202, 1) = GetIntegerFromString(frmEngine.cbCAAction.SelectedItem.ToString, 153)
            Parameter_array_0_5(203, 1) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * CDec(Parameter_array_0_5(203, 5)))
            Parameter_array_0_5(204, 1) = Convert.ToUInt16(frmEngine.udCADelay.Value * CDec(Parameter_array_0_5(204, 5)))
            Parameter_array_0_5(205, 1) = Convert.ToUInt16(frmEngine.udPHTime.Value * CDec(Parameter_array_0_5(205, 5)))
            Parameter_array_0_5(206, 1) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_0_5(207, 1) = Convert.ToUInt16(frmEngine.udPHTemp.Value * CDec(Parameter_array_0_5(207, 5)))
            ' maintenance
            Parameter_array_0_5(208, 1) = GetIntegerFromString(frmMaintenance.cbMnanceAction.SelectedItem.ToString, 155)
            Parameter_array_0_5(209, 1) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * CDec(Parameter_array_0_5(209, 5)))

            ' save in Parameter_array_0_5(x,0)
            Dim u As UShort
            ' The UShort counter covers rows 0 to 209 inclusive. A parameter added past row 209
            ' would only reach column 0 if this upper bound is raised.
            For u = 0 To 209
                Parameter_array_0_5(u, 0) = Parameter_array_0_5(u, 1)
            Next

            ' Text Strings
            ' initialize Auxiliary Input fields
            For u = 0 To 8
                ' Each of the nine entries starts as 20 spaces, so every finished name text is
                ' exactly 20 characters long.
                Aux_Inputs_Strings(u) = "                    "
            Next
            ' remove DG A
            Dim c_start As Integer
            ' The entry was just set to 20 spaces, so Length / 2 is 10 and c_start becomes 10 - 10
            ' = 0. Each name is therefore placed at the start of its field.
            c_start = Aux_Inputs_Strings(0).ToString.Length / 2
            c_start = 10 - c_start
            ' Removing as many spaces as the name has characters, then inserting the name at the
            ' same position, keeps the length at 20: a name "FUEL" gives "FUEL" followed by 16
            ' spaces. A name longer than 20 characters makes Remove throw
            ' ArgumentOutOfRangeException, and the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(c_start, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(c_start, DigitalInputs.tbDIAName.Text)
            ' remove DG B
            c_start = Aux_Inputs_Strings(1).ToString.Length / 2
            c_start = 10 - c_start
            ' Entries 1 to 4 repeat the same padding for the names of inputs B to E.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(c_start, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(c_start, DigitalInputs.tbDIBName.Text)
            ' remove DG C
            c_start = Aux_Inputs_Strings(2).ToString.Length / 2
            c_start = 10 - c_start
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(c_start, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(c_start, DigitalInputs.tbDICName.Text)
            ' remove DG D
            c_start = Aux_Inputs_Strings(3).ToString.Length / 2
            c_start = 10 - c_start
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(c_start, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(c_start, DigitalInputs.tbDIDName.Text)
            ' remove DG E
            c_start = Aux_Inputs_Strings(4).ToString.Length / 2
            c_start = 10 - c_start
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(c_start, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(c_start, DigitalInputs.tbDIEName.Text)
            ' remove DG F 
            c_start = Aux_Inputs_Strings(5).ToString.Length / 2
            c_start = 10 - c_start
            ' Entry 5 takes its name from the sensor calibration form rather than the digital
            ' inputs form, and so do entries 6 and 7.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(c_start, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(c_start, InputSensorCalib.tbDIFName.Text)
            ' remove Engine Temp Name
            c_start = Aux_Inputs_Strings(6).ToString.Length / 2
            c_start = 10 - c_start
            ' Entry 6 holds the engine temperature input's name, padded to 20 characters like the
            ' others.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(c_start, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(c_start, InputSensorCalib.tbEngTempDIName.Text)
            ' remove DG H 
            c_start = Aux_Inputs_Strings(7).ToString.Length / 2
            c_start = 10 - c_start
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(c_start, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(c_start, InputSensorCalib.tbDIHName.Text)

            ' remove Profile id
            c_start = Aux_Inputs_Strings(8).ToString.Length / 2
            c_start = 10 - c_start
            ' Entry 8 holds the profile id from the module form, padded to 20 characters the same
            ' way. An id over 20 characters fails like an overlong name.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(c_start, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(c_start, frmModule.tbProfileId.Text)

        Catch ex As Exception
            ' Every exception type ends here without being logged or rethrown. The caller only
            ' sees False, while column 1 and Aux_Inputs_Strings may be partly updated.
            Return False
        End Try

        ' Reached only when every step in the Try has finished, including the copy into column 0
        ' and all nine name texts.
        Return True
    End Function


End Module
