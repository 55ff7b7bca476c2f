' Copies a saved configuration from the first table of frmMain.FileSavingDataSet into the controls
' of the module, input, output, timer, generator, mains, engine, maintenance and governor forms,
' then rebuilds the engine serial number and ten input names from character and text rows. Each
' setting is read from column 3 of a fixed row index, and most numeric values are divided by
' column 5 of ParameterArrayGC811_R1 at that same index to turn stored integers back into display
' units. The row indexes therefore form a fixed layout that the dataset must follow. The function
' returns True once every control is set and False on the first exception, leaving controls set
' before the failure already updated.
Partial Module M_GC811__R1

    ''' <summary>
    ''' Apart from its loops, the only branches on the data are the alternator radio pair and the
    ''' '#' check, so a row that is missing, holds DBNull or is out of a control's range stops the
    ''' load at that point; callers see only the Boolean result.
    ''' </summary>
    Public Function InitControlsFromXML_GC811_R1() As Boolean
        ' Every control write below can throw: a SelectedIndex outside the item list, a CheckState
        ' outside 0 to 2, a NumericUpDown.Value outside Minimum..Maximum, CInt on DBNull, and
        ' Rows(i) past the table end all raise exceptions that land in the Catch.
        Try
            ' set controls to values from Modules node from FileSavingDataSet
            ' 2 Module Tab
            frmModule.cbPowerOnMode.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3))
            ' Check boxes take the stored integer as a CheckState, where 0 is unchecked, 1 checked
            ' and 2 indeterminate; row 0 above is a list position instead, so a stored 0 selects
            ' the first power-on mode.
            frmModule.chPowerOnLampTest.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3))
            frmModule.chDeepSleepEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3))
            frmModule.chAutoClearWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3))
            ' Contrast is scaled, then rounded by Convert.ToUInt16, which rounds to the nearest
            ' integer with halves going to even: stored 75 with a factor of 10 gives 7.5 and
            ' becomes 8, while 65 gives 6.5 and becomes 6. A negative quotient raises
            ' OverflowException.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)) / ParameterArrayGC811_R1(4, 5))
            frmModule.chPowerSaveMode.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3))
            '2.
            frmModule.cbCommMode.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3))
            ' The slave address goes in through Text rather than Value, after the same
            ' scale-and-round step, so the box receives the digits of the rounded quotient as a
            ' string.
            frmModule.udMBSlave.Text = CStr(Convert.ToUInt16((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)) / ParameterArrayGC811_R1(7, 5))))
            frmModule.cbMBBaudrate.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3))
            frmModule.cbParityBit.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3))
            '2. Digital Inputs Tab
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3)), &H20)
            ' Polarity, action and activation rows are list positions, so each stored value must
            ' stay below its combo's item count.
            DigitalInputs.cbDIAPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3))
            DigitalInputs.cbDIAAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3))
            DigitalInputs.cbDIAActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3))
            ' The row value is divided by the scale while still an Object, through late-bound
            ' division, and only then converted to Double; stored 25 with factor 10 sets the delay
            ' to 2.5. A factor of 0 cannot produce a valid Value and ends the load.
            DigitalInputs.udDIADelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)) / ParameterArrayGC811_R1(14, 5))

            ' DI-B to DI-E repeat the DI-A pattern in blocks of five rows, source, polarity,
            ' action, activation and delay, at rows 15-19, 20-24, 25-29 and 30-34.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)), &H20)
            DigitalInputs.cbDIBPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3))
            DigitalInputs.cbDIBAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3))
            DigitalInputs.cbDIBActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3))
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)) / ParameterArrayGC811_R1(19, 5))

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)), &H20)
            DigitalInputs.cbDICPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3))
            DigitalInputs.cbDICAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3))
            DigitalInputs.cbDICActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3))
            DigitalInputs.udDICDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)) / ParameterArrayGC811_R1(24, 5))

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)), &H20)
            DigitalInputs.cbDIDPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3))
            DigitalInputs.cbDIDAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3))
            DigitalInputs.cbDIDActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3))
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)) / ParameterArrayGC811_R1(29, 5))

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)), &H20)
            DigitalInputs.cbDIEPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3))
            DigitalInputs.cbDIEAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3))
            DigitalInputs.cbDIEActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3))
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)) / ParameterArrayGC811_R1(34, 5))


            '2. AnalogSensor inputs Tab
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3))
            ' Each analog channel has a source selector followed by a five-row digital-input block
            ' in the same order as the DI blocks; this channel uses rows 35 to 40.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3)), &H20)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3))
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3))
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3))
            InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)) / ParameterArrayGC811_R1(40, 5))
            '2.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3))
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3)), &H20)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3))
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3))
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3))
            InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3)) / ParameterArrayGC811_R1(71, 5))
            '2.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3))
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(98).Item(3)), &H20)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(99).Item(3))
            InputSensorCalib.cbDIHAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(100).Item(3))
            InputSensorCalib.cbDIHActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(101).Item(3))
            InputSensorCalib.udDIHDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(102).Item(3)) / ParameterArrayGC811_R1(102, 5))

            ' Channel S4 uses rows 132 to 142 for selection, DI block and limits, and rows 143 to
            ' 162 for its ten-point curve.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(132).Item(3))
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(133).Item(3)), &H20)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(134).Item(3))
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(135).Item(3))
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(136).Item(3))
            ' Unlike the other input delays, this one goes through CDec with no division by
            ' ParameterArrayGC811_R1, so the stored number lands in the control unchanged.
            InputSensorCalib.udS4DigitalInputDelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3))
            '2.
            InputSensorCalib.chS4ShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3))
            ' The S4 thresholds are scaled by the factors at rows 42 and 44, the LOP threshold
            ' rows, not by rows 139 and 141, so changing those LOP scale entries also changes how
            ' these two values load.
            InputSensorCalib.udS4ShutdownThreshold.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(139).Item(3) / ParameterArrayGC811_R1(42, 5))
            InputSensorCalib.chS4WarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(140).Item(3))
            InputSensorCalib.udS4WarningThreshold.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(141).Item(3) / ParameterArrayGC811_R1(44, 5))
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3))
            '2. 
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3))
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3)) / ParameterArrayGC811_R1(73, 5))
            InputSensorCalib.chEngineTempWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3))
            InputSensorCalib.udEngineTempWarningThreshold.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3)) / ParameterArrayGC811_R1(75, 5))
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3))
            '2.
            InputSensorCalib.chFlsShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(103).Item(3))
            InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(104).Item(3)) / ParameterArrayGC811_R1(104, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(105).Item(3))
            InputSensorCalib.udFuelNotThresh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(106).Item(3)) / ParameterArrayGC811_R1(106, 5))
            InputSensorCalib.udFuelCap.Value = CDec((frmMain.FileSavingDataSet.Tables(0).Rows(107).Item(3)) / ParameterArrayGC811_R1(107, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(108).Item(3))
            InputSensorCalib.udFuelTheftTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(109).Item(3)) / ParameterArrayGC811_R1(109, 5))
            InputSensorCalib.cbFuelAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3))
            InputSensorCalib.cbFlsReference.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3))
            '2.
            InputSensorCalib.chLOPShutDownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3))
            InputSensorCalib.udLOPShutDownThreshold.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3)) / ParameterArrayGC811_R1(42, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3))
            InputSensorCalib.udLOPWarningThreshold.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)) / ParameterArrayGC811_R1(44, 5))
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3))
            ' s walks the ten calibration points of all four curves at once; each curve stores
            ' point s as an x row followed by a y row, so point s sits at base + 2*s and base +
            ' 2*s + 1.
            Dim s As Integer
            For s = 0 To 9 Step 1
                ' X values are read unscaled and rounded to UInt16 before becoming text: point 3
                ' of the LOP curve comes from row 46 + 6 = 52, and a stored 1250.6 would show as
                ' "1251". Values below 0 or above 65535 raise OverflowException.
                InputSensorCalib.tbLOPx(s).Text = Convert.ToUInt16(Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(46 + 2 * s).Item(3))))
                ' Y values are divided by the factor at their own row and keep their fractional
                ' part; the Double becomes text implicitly in the current culture's format, so
                ' stored 35 with factor 10 shows "3.5", or "3,5" under a comma-decimal culture.
                InputSensorCalib.tbLOPy(s).Text = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(47 + 2 * s).Item(3))) / ParameterArrayGC811_R1(47 + 2 * s, 5)
                ' The engine temperature curve runs from row 77 (x0) to row 96 (y9), paired the
                ' same way as the LOP curve.
                InputSensorCalib.tbETx(s).Text = Convert.ToUInt16(Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(77 + 2 * s).Item(3))))
                InputSensorCalib.tbETy(s).Text = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(78 + 2 * s).Item(3))) / ParameterArrayGC811_R1(78 + 2 * s, 5)
                ' The fuel curve runs from row 112 (x0) to row 131 (y9).
                InputSensorCalib.tbFLSx(s).Text = Convert.ToUInt16(Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(112 + 2 * s).Item(3))))
                InputSensorCalib.tbFLSy(s).Text = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(113 + 2 * s).Item(3))) / ParameterArrayGC811_R1(113 + 2 * s, 5)
                ' S4 x values are not rounded: the Object is divided late-bound by its own row's
                ' factor and the quotient's ToString gives the text.
                InputSensorCalib.tbS4x(s).Text = ((frmMain.FileSavingDataSet.Tables(0).Rows(143 + 2 * s).Item(3)) / ParameterArrayGC811_R1(143 + 2 * s, 5)).ToString
                ' S4 y values are offset rather than scaled: 273 is subtracted from the stored
                ' number, so stored 298 displays "25" and stored 200 displays "-73".
                InputSensorCalib.tbS4y(s).Text = ((frmMain.FileSavingDataSet.Tables(0).Rows(144 + 2 * s).Item(3)) - 273).ToString

            Next s
            ' 3. Outputs Tab
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3)), 128) 'DO-A
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3)), 128) ' DO-B
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3)), 128) 'DO-C
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3)), 128)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3)), 128) 'DO-E 
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3)), 128) 'DO-F
            ' Polarity rows are list positions in each output's combo, read in the same A to F
            ' order as the sources.
            frmOutputs.cbDOAPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3))
            frmOutputs.cbDOBPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3))
            frmOutputs.cbDOCPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3))
            frmOutputs.cbDODPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3))
            frmOutputs.cbDOEPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3))
            frmOutputs.cbDOFPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3))

            '4. Timers Tab 
            frmTimers.udCrankTime.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3)) / ParameterArrayGC811_R1(175, 5))
            frmTimers.udCrankRest.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3)) / ParameterArrayGC811_R1(176, 5))
            frmTimers.udManStartDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3)) / ParameterArrayGC811_R1(177, 5))
            frmTimers.udAutoStartDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3)) / ParameterArrayGC811_R1(178, 5))
            frmTimers.udMonOn.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3)) / ParameterArrayGC811_R1(179, 5))
            frmTimers.udMainsTrans.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3)) / ParameterArrayGC811_R1(180, 5))
            frmTimers.udGenTrans.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3)) / ParameterArrayGC811_R1(181, 5))
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3)) / ParameterArrayGC811_R1(182, 5))

            frmTimers.udReturnDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3)) / ParameterArrayGC811_R1(183, 5))
            frmTimers.udCoolTime.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3)) / ParameterArrayGC811_R1(184, 5))
            ' Rows 185 and 186 are read in swapped order relative to their neighbours: udStopSol
            ' takes row 186 and udFailStop takes row 185.
            frmTimers.udStopSol.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3)) / ParameterArrayGC811_R1(186, 5))
            frmTimers.udFailStop.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3)) / ParameterArrayGC811_R1(185, 5))

            frmTimers.udTransTime.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3)) / ParameterArrayGC811_R1(187, 5))
            frmTimers.ud1ModuleTimers.Value = CDec((frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3)) / ParameterArrayGC811_R1(188, 5))
            frmTimers.ud2ModuleTimers.Value = CDec((frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3)) / ParameterArrayGC811_R1(189, 5))
            frmTimers.ud3ModuleTimers.Value = CDec((frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3)) / ParameterArrayGC811_R1(190, 5))
            frmTimers.ud4ModuleTimers.Value = CDec((frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3)) / ParameterArrayGC811_R1(191, 5))
            frmTimers.ud5ModuleTimers.Value = CDec((frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3)) / ParameterArrayGC811_R1(192, 5))
            frmTimers.ud6ModuleTimers.Value = CDec((frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3)) / ParameterArrayGC811_R1(193, 5))
            ' 5 Generators & Machinery Protection TAB
            ' 5
            'Generators Configuration
            If frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = 1 Then
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            ' Poles and AC system are list positions at rows 195 and 196; load voltage and
            ' frequency follow as scaled values at rows 197 and 198.
            frmGenerator.cbPoles.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3))
            frmGenerator.cbACSys.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3))
            frmGenerator.udLoadVolt.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3)) / ParameterArrayGC811_R1(197, 5))
            frmGenerator.udLoadFreq.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3)) / ParameterArrayGC811_R1(198, 5))
            frmGenerator.chAltPhRevDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3))
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3))
            ' Although its name starts with cb, this control is written through CheckState, so row
            ' 201 must hold 0, 1 or 2.
            frmGenerator.cbLMAutoLoadTfr.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3))
            ' Voltage Protection
            frmGenerator.chUVShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3))
            frmGenerator.udUVShutTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3)) / ParameterArrayGC811_R1(203, 5))
            ' The generator voltage rows: 203 UV shutdown threshold, 204 UV warning enable,
            ' 205 UV warning threshold, 206 OV shutdown enable, 207 OV shutdown
            ' threshold, then 208 and 209 for the OV warning.
            frmGenerator.chUVWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3))
            frmGenerator.udUVWarTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3)) / ParameterArrayGC811_R1(205, 5))

            frmGenerator.chOVShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3))
            frmGenerator.udOVShutTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3)) / ParameterArrayGC811_R1(207, 5))
            frmGenerator.chOVWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3))
            frmGenerator.udOVWarTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3)) / ParameterArrayGC811_R1(209, 5))


            ' Frequency limits follow the same pairs: under-frequency shutdown 210/211 and warning
            ' 212/213, over-frequency shutdown 214/215 and warning 216/217.
            frmGenerator.chUFShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3))
            frmGenerator.udUFShutTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3)) / ParameterArrayGC811_R1(211, 5))
            frmGenerator.chUFWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3))
            frmGenerator.udUFWarTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3)) / ParameterArrayGC811_R1(213, 5))
            frmGenerator.chOFShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3))
            frmGenerator.udOFShutTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3)) / ParameterArrayGC811_R1(215, 5))
            frmGenerator.chOFWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3))
            frmGenerator.udOFWarTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3)) / ParameterArrayGC811_R1(217, 5))
            'OC Protection
            frmGenerator.udCTPri.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)) / ParameterArrayGC811_R1(218, 5))
            frmGenerator.cbOCAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3))
            frmGenerator.udOCTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3)) / ParameterArrayGC811_R1(220, 5))
            frmGenerator.udOCDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3)) / ParameterArrayGC811_R1(221, 5))
            frmGenerator.cbCTLocation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3))

            ' Rating, overload and the first unbalance settings are rows 223 to 229, and the
            ' external overload trip enable and threshold are rows 230 and 231.
            frmGenerator.udGenRate.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3)) / ParameterArrayGC811_R1(223, 5))
            frmGenerator.cbOLAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3))
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3)) / ParameterArrayGC811_R1(225, 5))
            frmGenerator.udOLDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3)) / ParameterArrayGC811_R1(226, 5))
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3))
            frmGenerator.udLoadUnbalTh1.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3)) / ParameterArrayGC811_R1(228, 5))
            frmGenerator.udLoadUnbalDelay1.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3)) / ParameterArrayGC811_R1(229, 5))
            frmGenerator.chExtOLTripEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3))
            frmGenerator.udExtOLTripThresh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3)) / ParameterArrayGC811_R1(231, 5))
            ' 5 Mains Protection Tab
            frmMains.chMainsMonEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3))
            frmMains.cbMainsSys11.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3))
            frmMains.cbMainsPhRevDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3))
            frmMains.cbMainsPhaseRotAct.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3))
            '      Voltage
            frmMains.chUVEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3))
            ' Each mains limit has a trip and a return value on consecutive rows, both divided by
            ' their own factors; undervoltage uses rows 237 and 238.
            frmMains.udUVTrip.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3)) / ParameterArrayGC811_R1(237, 5))
            frmMains.udUVReturn.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3)) / ParameterArrayGC811_R1(238, 5))
            frmMains.chOVEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3))
            frmMains.udOVTrip.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3)) / ParameterArrayGC811_R1(240, 5))
            frmMains.udOVReturn.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3)) / ParameterArrayGC811_R1(241, 5))
            '     Frequency
            frmMains.chUFEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3))
            frmMains.udUFTrip.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3)) / ParameterArrayGC811_R1(243, 5))
            frmMains.udUFReturn.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)) / ParameterArrayGC811_R1(244, 5))
            frmMains.chOFEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3))
            frmMains.udOFTrip.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3)) / ParameterArrayGC811_R1(246, 5))
            frmMains.udOFReturn.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3)) / ParameterArrayGC811_R1(247, 5))

            ' 5 Engine Controls TAB
            '      Start/Stop Settings
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3))
            frmEngine.chDisOil.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3))
            frmEngine.udDisOilTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3)) / ParameterArrayGC811_R1(250, 5))
            ' Rows 249 to 256 mix check boxes (249, 251, 252, 253) with scaled values (250, 254,
            ' 255, 256), so a check box row holding a number above 2 fails the CheckState
            ' assignment.
            frmEngine.chPresMonStartSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3))
            frmEngine.chPresMonStartSensor.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3))
            frmEngine.chDisOilSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3))
            frmEngine.udPresTranTime.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3)) / ParameterArrayGC811_R1(254, 5))
            frmEngine.udDisFreq.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3)) / ParameterArrayGC811_R1(255, 5))
            frmEngine.udDisSpeed.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3)) / ParameterArrayGC811_R1(256, 5))
            '      Start/Stop Settings
            frmEngine.cbChrgAltVolten.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3))
            frmEngine.udChrgAltVoltThresh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3)) / ParameterArrayGC811_R1(258, 5))
            frmEngine.cbEngineSpeed.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3))
            frmEngine.udTeeth.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3)) / ParameterArrayGC811_R1(260, 5))
            frmEngine.udWpointFreq.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3)) / ParameterArrayGC811_R1(261, 5))

            ' Underspeed uses three rows (enable, threshold and delay at 262 to 264), while
            ' overspeed at rows 265 and 266 has no enable row and is followed by a second
            ' overspeed limit at row 267.
            frmEngine.chUSShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3))
            frmEngine.udUSShutTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3)) / ParameterArrayGC811_R1(263, 5))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3)) / ParameterArrayGC811_R1(264, 5))

            frmEngine.udOSShutTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3)) / ParameterArrayGC811_R1(265, 5))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3)) / ParameterArrayGC811_R1(266, 5))

            frmEngine.udOvrSpdLmit2.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3)) / ParameterArrayGC811_R1(267, 5))

            ' Battery and charge alternator blocks each store action, threshold and delay in that
            ' order: low battery 268-270, high battery 271-273, charge alternator 274-276.
            frmEngine.cbLowBatAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3))
            frmEngine.udLowBatTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3)) / ParameterArrayGC811_R1(269, 5))
            frmEngine.udLowBatDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3)) / ParameterArrayGC811_R1(270, 5))
            frmEngine.cbHighBatAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3))
            frmEngine.udHighBatTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3)) / ParameterArrayGC811_R1(272, 5))
            frmEngine.udHighBatDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3)) / ParameterArrayGC811_R1(273, 5))

            frmEngine.cbCAAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3))
            frmEngine.udCAFailTh.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3)) / ParameterArrayGC811_R1(275, 5))
            frmEngine.udCADelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3)) / ParameterArrayGC811_R1(276, 5))

            ' Rows 277 to 279 hold a time, an enable and a temperature, ending the engine section.
            frmEngine.udPHTime.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3)) / ParameterArrayGC811_R1(277, 5))
            frmEngine.chPHTempEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3))
            frmEngine.udPHTemp.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3)) / ParameterArrayGC811_R1(279, 5))

            ' 5 Maintenance Tab
            frmMaintenance.cbOilAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3))
            frmMaintenance.udOilFilter.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3)) / ParameterArrayGC811_R1(281, 5))
            frmMaintenance.cbAirAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3))
            frmMaintenance.udAirFilter.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3)) / ParameterArrayGC811_R1(283, 5))
            frmMaintenance.cbFuelAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3))
            frmMaintenance.udFuelFilter.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3)) / ParameterArrayGC811_R1(285, 5))

            ' 5 Governor Tab
            frmGovernor.cbGovActApp.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3))
            frmGovernor.udActSpeed1.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3)) / ParameterArrayGC811_R1(287, 5))
            frmGovernor.cbActDir1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3))
            frmGovernor.cbSetSpeedSel1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3))
            frmGovernor.udCrankBoost1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3))
            frmGovernor.udInitLowSpdDelay.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3)) / ParameterArrayGC811_R1(290, 5))
            frmGovernor.udInitLowSpd.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3)) / ParameterArrayGC811_R1(291, 5))
            frmGovernor.udPidTrigSpd.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3)) / ParameterArrayGC811_R1(292, 5))
            frmGovernor.udRampUpTime.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3)) / ParameterArrayGC811_R1(293, 5))
            frmGovernor.udPIDOnTime.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3)) / ParameterArrayGC811_R1(294, 5))
            ' Rows 296 to 304 feed droop and the Gen-prefixed speed, PID, dither, trigger and
            ' load/unload controls; rows 305 to 312 feed the matching Eng-prefixed set, each
            ' scaled by its own row.
            frmGovernor.udDroop1.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3)) / ParameterArrayGC811_R1(296, 5))
            frmGovernor.udGenSetSpeed.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3)) / ParameterArrayGC811_R1(297, 5))

            frmGovernor.udGenPIDKp.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3)) / ParameterArrayGC811_R1(298, 5))
            frmGovernor.udGenPIDKi.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3)) / ParameterArrayGC811_R1(299, 5))
            frmGovernor.udGenPIDKd.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3)) / ParameterArrayGC811_R1(300, 5))
            frmGovernor.udGenDither.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3)) / ParameterArrayGC811_R1(301, 5))
            frmGovernor.udGenGSTrigger.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3)) / ParameterArrayGC811_R1(302, 5))
            frmGovernor.udGenLoadFact.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3)) / ParameterArrayGC811_R1(303, 5))
            frmGovernor.udGenUnloadFact.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3)) / ParameterArrayGC811_R1(304, 5))
            frmGovernor.udEngSetSpeed.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3)) / ParameterArrayGC811_R1(305, 5))
            frmGovernor.udEngPIDKp.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3)) / ParameterArrayGC811_R1(306, 5))
            frmGovernor.udEngPIDKi.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3)) / ParameterArrayGC811_R1(307, 5))
            frmGovernor.udEngPIDKd.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3)) / ParameterArrayGC811_R1(308, 5))
            frmGovernor.udEngDither.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3)) / ParameterArrayGC811_R1(309, 5))
            frmGovernor.udEngGSTrigger.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3)) / ParameterArrayGC811_R1(310, 5))
            frmGovernor.udEngLoadFact.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3)) / ParameterArrayGC811_R1(311, 5))
            frmGovernor.udEngUnloadFact.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3)) / ParameterArrayGC811_R1(312, 5))
            ' Row 313 is the last numeric setting; the serial number characters start at row 314.
            frmGovernor.udRunSteps.Value = Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3)) / ParameterArrayGC811_R1(313, 5))

            '31.       End item Serial Number 314 az 325
            ' 314 - 314+11
            Dim s3 As Integer
            ' Holds the character built from each serial row before it is written into
            ' temp_string_engine.
            Dim temp_substiruted_string_engine As Char = Chr(0)
            ' Rebuilds the first twelve characters of temp_string_engine from rows 314 to 325, one
            ' character code per row; characters after position 11 keep whatever the string held
            ' before, so it must already be at least twelve characters long or Remove throws.
            For s3 = 0 To 11 Step 1
                ' Chr turns the stored code into a character, so stored 65 gives "A"; a code
                ' outside the range Chr accepts raises an exception and ends the load.
                temp_substiruted_string_engine = Chr((frmMain.FileSavingDataSet.Tables(0).Rows(314 + s3).Item(3)))
                ' Remove followed by Insert at the same index replaces exactly one character, so
                ' the string length does not change across the loop.
                temp_string_engine = temp_string_engine.Remove(s3, 1)
                temp_string_engine = temp_string_engine.Insert(s3, temp_substiruted_string_engine)
            Next s3
            'End items menu controls
            If temp_string_engine.Contains("#") Then
                frmModule.tbEngineSerNum.Text = temp_string_engine.Replace("#", " ").TrimEnd()
            Else
                ' Without any '#', only trailing spaces are trimmed; ToString returns the same
                ' string.
                frmModule.tbEngineSerNum.Text = temp_string_engine.ToString.TrimEnd()
            End If


            ' read aux strings from FileSavingDataSet
            Dim y As Integer
            ' All ten name slots are reset to the blank template first, because the centring below
            ' overwrites only the span the new text covers; without the reset, characters from an
            ' earlier load would survive on either side of a shorter name.
            For y = 0 To 9 Step 1
                Aux_Inputs_Strings(y) = "                    " ' to initialize them to zero before reading from config file
            Next y

            Dim textStringIn As String
            Dim textStringkInsert As Integer
            ' Each name is centred in its slot: the start index is NumberOfAuxiliaryStings minus
            ' half the text length. The "/" gives a Double that is rounded when stored in the
            ' Integer, with halves going to even, so a 5-character name subtracts 2 and a
            ' 7-character name subtracts 4.
            textStringIn = (frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3).ToString)
            textStringkInsert = textStringIn.Length
            textStringkInsert = textStringkInsert / 2
            textStringkInsert = NumberOfAuxiliaryStings - textStringkInsert
            ' Remove cuts as many blanks as the name is long, starting at the computed index, and
            ' Insert puts the name there, keeping the slot length fixed. A name that would run
            ' past the end of the template, or a start index below zero, makes Remove throw and
            ' the load returns False.
            Aux_Inputs_Strings(0) = (Aux_Inputs_Strings(0).ToString).Remove((textStringkInsert), textStringIn.Length)
            Aux_Inputs_Strings(0) = (Aux_Inputs_Strings(0).ToString).Insert((textStringkInsert), textStringIn)

            ' Rows 328 to 336 fill slots 1 to 9 with the same centring steps; only the row and
            ' slot index change.
            textStringIn = (frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3).ToString)
            textStringkInsert = textStringIn.Length
            textStringkInsert = textStringkInsert / 2
            textStringkInsert = NumberOfAuxiliaryStings - textStringkInsert
            Aux_Inputs_Strings(1) = (Aux_Inputs_Strings(1).ToString).Remove((textStringkInsert), textStringIn.Length)
            Aux_Inputs_Strings(1) = (Aux_Inputs_Strings(1).ToString).Insert((textStringkInsert), textStringIn)

            textStringIn = (frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3).ToString)
            textStringkInsert = textStringIn.Length
            textStringkInsert = textStringkInsert / 2
            textStringkInsert = NumberOfAuxiliaryStings - textStringkInsert
            Aux_Inputs_Strings(2) = (Aux_Inputs_Strings(2).ToString).Remove((textStringkInsert), textStringIn.Length)
            Aux_Inputs_Strings(2) = (Aux_Inputs_Strings(2).ToString).Insert((textStringkInsert), textStringIn)

            textStringIn = (frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3).ToString)
            textStringkInsert = textStringIn.Length
            textStringkInsert = textStringkInsert / 2
            textStringkInsert = NumberOfAuxiliaryStings - textStringkInsert
            Aux_Inputs_Strings(3) = (Aux_Inputs_Strings(3).ToString).Remove((textStringkInsert), textStringIn.Length)
            Aux_Inputs_Strings(3) = (Aux_Inputs_Strings(3).ToString).Insert((textStringkInsert), textStringIn)

            textStringIn = (frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3).ToString)
            textStringkInsert = textStringIn.Length
            textStringkInsert = textStringkInsert / 2
            textStringkInsert = NumberOfAuxiliaryStings - textStringkInsert
            Aux_Inputs_Strings(4) = (Aux_Inputs_Strings(4).ToString).Remove((textStringkInsert), textStringIn.Length)
            Aux_Inputs_Strings(4) = (Aux_Inputs_Strings(4).ToString).Insert((textStringkInsert), textStringIn)

            textStringIn = (frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3).ToString)
            textStringkInsert = textStringIn.Length
            textStringkInsert = textStringkInsert / 2
            textStringkInsert = NumberOfAuxiliaryStings - textStringkInsert
            Aux_Inputs_Strings(5) = (Aux_Inputs_Strings(5).ToString).Remove((textStringkInsert), textStringIn.Length)
            Aux_Inputs_Strings(5) = (Aux_Inputs_Strings(5).ToString).Insert((textStringkInsert), textStringIn)

            textStringIn = (frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3).ToString)
            textStringkInsert = textStringIn.Length
            textStringkInsert = textStringkInsert / 2
            textStringkInsert = NumberOfAuxiliaryStings - textStringkInsert
            Aux_Inputs_Strings(6) = (Aux_Inputs_Strings(6).ToString).Remove((textStringkInsert), textStringIn.Length)
            Aux_Inputs_Strings(6) = (Aux_Inputs_Strings(6).ToString).Insert((textStringkInsert), textStringIn)

            textStringIn = (frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3).ToString)
            textStringkInsert = textStringIn.Length
            textStringkInsert = textStringkInsert / 2
            textStringkInsert = NumberOfAuxiliaryStings - textStringkInsert
            Aux_Inputs_Strings(7) = (Aux_Inputs_Strings(7).ToString).Remove((textStringkInsert), textStringIn.Length)
            Aux_Inputs_Strings(7) = (Aux_Inputs_Strings(7).ToString).Insert((textStringkInsert), textStringIn)

            textStringIn = (frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3).ToString)
            textStringkInsert = textStringIn.Length
            textStringkInsert = textStringkInsert / 2
            textStringkInsert = NumberOfAuxiliaryStings - textStringkInsert
            Aux_Inputs_Strings(8) = (Aux_Inputs_Strings(8).ToString).Remove((textStringkInsert), textStringIn.Length)
            Aux_Inputs_Strings(8) = (Aux_Inputs_Strings(8).ToString).Insert((textStringkInsert), textStringIn)

            ' Slot 9, from row 336, is not shown as an input name; it ends up in the profile
            ' identifier box on frmModule.
            textStringIn = (frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3).ToString)
            textStringkInsert = textStringIn.Length
            textStringkInsert = textStringkInsert / 2
            textStringkInsert = NumberOfAuxiliaryStings - textStringkInsert
            Aux_Inputs_Strings(9) = (Aux_Inputs_Strings(9).ToString).Remove((textStringkInsert), textStringIn.Length)
            Aux_Inputs_Strings(9) = (Aux_Inputs_Strings(9).ToString).Insert((textStringkInsert), textStringIn)

            ' TrimEnd removes only trailing blanks, so the leading spaces added by the centring
            ' stay in each text box: a 6-character name starting at index NumberOfAuxiliaryStings
            ' - 3 keeps that many leading spaces.
            DigitalInputs.tbDIAName.Text = (Aux_Inputs_Strings(0)).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = (Aux_Inputs_Strings(1)).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = (Aux_Inputs_Strings(2)).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = (Aux_Inputs_Strings(3)).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = (Aux_Inputs_Strings(4)).ToString.TrimEnd()
            ' Slots 5 to 8 go to the name boxes on InputSensorCalib rather than DigitalInputs.
            InputSensorCalib.tbDIFName.Text = (Aux_Inputs_Strings(5)).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = (Aux_Inputs_Strings(6)).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = (Aux_Inputs_Strings(7)).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = (Aux_Inputs_Strings(8)).ToString.TrimEnd()
            frmModule.tbProfileId.Text = (Aux_Inputs_Strings(9)).ToString.TrimEnd()

            ' True is reached only after every control above has been set.
            Return True
        Catch ex As Exception
            ' The exception is discarded; controls set before the failure keep their new values,
            ' so a False result can leave the forms partly loaded from the dataset.
            Return False
        End Try
    End Function

End Module
