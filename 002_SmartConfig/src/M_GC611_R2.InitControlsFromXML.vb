' Loads a saved configuration into the configuration forms. The configuration is held as rows of
' the first table in frmMain.FileSavingDataSet, with each stored value in column 3. Each control
' is tied to one fixed row number, and most numeric values are divided by that row's scale factor,
' kept at column 5 of Parameter_array_GC611_R2, before they are shown. Combo boxes take either the
' raw value as an index or a display string from GetStringFromInteger. Text fields are rebuilt in
' module-level buffers (temp_string_engine and Aux_Inputs_Strings) before they reach their text
' boxes. Any exception stops the load and returns False.
Imports System.Management

Partial Module M_GC611_R2

#Region "Init Form From LDX"


    ''' <summary>
    ''' Returns True only when every row from 0 to 269 that it reads has been applied. The table
    ''' must therefore hold at least 270 rows. Each stored value must also convert to the type its
    ''' control expects and fall inside that control's allowed range.
    ''' </summary>
    Function InitControlsFromXML_GC611_R2() As Boolean
        ' Controls are filled one after another, so a failure partway through leaves the controls
        ' assigned before it already changed. The catch at the end only reports False; it does not
        ' restore anything.
        Try

            ' The raw stored number is used directly as the list position. A value outside the
            ' list's range throws, which ends the whole load with False.
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)
            ' The number converts implicitly to the CheckState enum: 0 is Unchecked, 1 is Checked
            ' and 2 is Indeterminate.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            ' Stored value divided by the row's scale factor, then rounded to a whole number by
            ' Convert.ToUInt16. For example, a stored 50 with a factor of 10 gives 5. A negative
            ' result throws an OverflowException.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)) / Parameter_array_GC611_R2(4, 5))
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)


            ' Digital inputs A to E each take five consecutive rows: source, polarity, action,
            ' activation and delay. A uses rows 6 to 10, B uses 11 to 15, and so on up to E at 26
            ' to 30. The source is chosen by the display string from GetStringFromInteger with
            ' list 54, not by its position.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3), 54)
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)
            ' The row and scale-factor index for this delay come from NumberOfAuxiliaryStings
            ' rather than a literal. Changing that value therefore changes which row feeds input
            ' A's delay.
            DigitalInputs.udDIADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) / Parameter_array_GC611_R2(NumberOfAuxiliaryStings, 5))
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3), 54)
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)
            ' The scaled delays divide the Object from the row by the factor first, then convert
            ' the quotient to Double. A value outside the NumericUpDown's Minimum or Maximum
            ' throws on assignment.
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) / Parameter_array_GC611_R2(15, 5))
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3), 54)
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)
            DigitalInputs.udDICDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) / Parameter_array_GC611_R2(20, 5))
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3), 54)
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) / Parameter_array_GC611_R2(25, 5))
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3), 54)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) / Parameter_array_GC611_R2(30, 5))


            ' Engine temperature settings use rows 31 to 41. Its 10-point calibration table, rows
            ' 42 to 61, is filled in the loop further down.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3), 54)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) / Parameter_array_GC611_R2(36, 5))
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3)
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) / Parameter_array_GC611_R2(38, 5))
            InputSensorCalib.chEngineTempWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) / Parameter_array_GC611_R2(40, 5))
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3)



            ' Fuel level settings use rows 62 to 76. Its calibration table, rows 77 to 96, is also
            ' filled in the loop below.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3), 54)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3)
            InputSensorCalib.udDIHDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) / Parameter_array_GC611_R2(67, 5))
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3)
            InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) / Parameter_array_GC611_R2(69, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) / Parameter_array_GC611_R2(71, 5))
            ' Assigned from the late-bound quotient without an explicit Convert, unlike its
            ' neighbours. It goes through the same range check on the control.
            InputSensorCalib.udFuelCap.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) / Parameter_array_GC611_R2(72, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) / Parameter_array_GC611_R2(74, 5))
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3)
            InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3)

            ' Lube oil pressure (resistive) settings use rows 97 to 107. Its calibration table is
            ' rows 108 to 127.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(98).Item(3), 54)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(99).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(100).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(101).Item(3)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(102).Item(3) / Parameter_array_GC611_R2(102, 5))
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(103).Item(3)
            InputSensorCalib.udLOPShutDownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(104).Item(3) / Parameter_array_GC611_R2(104, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(105).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(106).Item(3) / Parameter_array_GC611_R2(106, 5))
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(107).Item(3)

            ' Uses list 80 rather than 54. The resulting display text decides which branch fills
            ' the current-sensor table below.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3), 80)


            ' Unlike inputs A to E, input O sets polarity, action and activation by display string
            ' from lists 166, 157 and 55, not by index.
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(129).Item(3), 54)
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(130).Item(3), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(131).Item(3), 157)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(132).Item(3), 55)
            ' This delay is assigned as stored, with no scale factor applied.
            InputSensorCalib.udDIODelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(133).Item(3)
            InputSensorCalib.chLOPCurShtEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(134).Item(3)
            InputSensorCalib.udLOPCurShtThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(135).Item(3) / Parameter_array_GC611_R2(135, 5))
            InputSensorCalib.chLOPCurWarnEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(136).Item(3)
            InputSensorCalib.udLOPCurWarnThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3) / Parameter_array_GC611_R2(137, 5))
            InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3), 157)
            ' Fills three 10-point calibration tables from interleaved x/y rows. LOP starts at row
            ' 108, engine temperature at row 42 and fuel level at row 77. Point i reads x from
            ' base + 2i and y from base + 2i + 1. For example, i = 3 reads engine temperature rows
            ' 48 and 49.
            For i = 0 To 9
                ' The x value is converted to Double, then to UInt16 (rounded, and throws if
                ' negative or above 65535), then shown as text. Its scale factor is never applied.
                InputSensorCalib.tbLOPx(i).Text = CUInt(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(108 + 2 * i).Item(3))))
                ' The y value is divided by the scale factor of its own row, so each point can
                ' carry a different factor.
                InputSensorCalib.tbLOPy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(109 + 2 * i).Item(3)) / Parameter_array_GC611_R2(109 + 2 * i, 5)
                InputSensorCalib.tbETx(i).Text = CUInt(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(42 + 2 * i).Item(3))))
                InputSensorCalib.tbETy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(43 + 2 * i).Item(3)) / Parameter_array_GC611_R2(43 + 2 * i, 5)
                InputSensorCalib.tbFLSx(i).Text = CUInt(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(77 + 2 * i).Item(3))))
                InputSensorCalib.tbFLSy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(78 + 2 * i).Item(3)) / Parameter_array_GC611_R2(78 + 2 * i, 5)
            Next
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
                For i = 0 To 9
                    ' Rows 139 to 158 hold 10 x/y pairs. The x values are divided by
                    ' NumberOfAuxiliaryStings; the y values are divided by their row's scale
                    ' factor.
                    InputSensorCalib.tbLOPCurrx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(139 + 2 * i).Item(3) / NumberOfAuxiliaryStings
                    InputSensorCalib.tbLOPCurry(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(140 + 2 * i).Item(3) / Parameter_array_GC611_R2(140 + 2 * i, 5)).ToString()
                Next
            Else
                ' When the selection is not lube oil pressure, rows 139 to 158 are ignored and
                ' every point is set to the fixed pair 4 and 40.
                For i = 0 To 9
                    InputSensorCalib.tbLOPCurrx(i).Text = 4
                    InputSensorCalib.tbLOPCurry(i).Text = 40
                Next
            End If
            ' The six outputs store source and polarity in interleaved rows: source at 159, 161
            ' through 169 and polarity at 160, 162 through 170. Sources use display strings from
            ' list 117.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3), 117)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3), 117)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3), 117)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3), 117)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3), 117)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3), 117)
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3)
            ' Timer values use rows 171 to 186, each divided by its own row's scale factor.
            frmTimers.udCrankTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) / Parameter_array_GC611_R2(171, 5))
            frmTimers.udCrankRest.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3) / Parameter_array_GC611_R2(172, 5))
            frmTimers.udManStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) / Parameter_array_GC611_R2(173, 5))
            frmTimers.udAutoStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) / Parameter_array_GC611_R2(174, 5))
            frmTimers.udMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) / Parameter_array_GC611_R2(175, 5))
            frmTimers.udGenTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) / Parameter_array_GC611_R2(176, 5))
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) / Parameter_array_GC611_R2(177, 5))
            frmTimers.udCoolTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) / Parameter_array_GC611_R2(178, 5))
            ' Row 180 feeds udStopSol and row 179 feeds udFailStop. Their row order is the reverse
            ' of the order the controls are listed in.
            frmTimers.udStopSol.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) / Parameter_array_GC611_R2(180, 5))
            frmTimers.udFailStop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) / Parameter_array_GC611_R2(179, 5))
            frmTimers.udTransTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / Parameter_array_GC611_R2(181, 5))
            frmTimers.udPowerSave.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) / Parameter_array_GC611_R2(182, 5))
            frmTimers.udPageDisplay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) / Parameter_array_GC611_R2(183, 5))
            frmTimers.udDeepSleep.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) / Parameter_array_GC611_R2(184, 5))
            frmTimers.udAudAlarm.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) / Parameter_array_GC611_R2(185, 5))
            frmTimers.udTestMode.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / Parameter_array_GC611_R2(186, 5))
            ' Only a stored 1 selects Yes; every other value selects No. Both radio buttons are
            ' set explicitly so the pair always ends with exactly one checked.
            If frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = 1 Then
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            ' Generator settings use rows 188 to 216.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3)
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3)
            frmGenerator.udLoadVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) / Parameter_array_GC611_R2(190, 5))
            frmGenerator.udLoadFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / Parameter_array_GC611_R2(191, 5))
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3)
            frmGenerator.udUVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_array_GC611_R2(193, 5))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3)
            frmGenerator.udUVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_array_GC611_R2(195, 5))
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3)
            frmGenerator.udOVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_array_GC611_R2(197, 5))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3)
            frmGenerator.udOVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / Parameter_array_GC611_R2(199, 5))
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3)
            frmGenerator.udUFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_array_GC611_R2(201, 5))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3)
            frmGenerator.udUFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) / Parameter_array_GC611_R2(203, 5))
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3)
            frmGenerator.udOFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) / Parameter_array_GC611_R2(205, 5))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3)
            frmGenerator.udOFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / Parameter_array_GC611_R2(207, 5))
            frmGenerator.udCTPri.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / Parameter_array_GC611_R2(208, 5))
            frmGenerator.udFLRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / Parameter_array_GC611_R2(209, 5))
            ' Within each protection group the action is stored after its threshold and delay.
            ' Overcurrent uses rows 210 to 212; overload uses rows 214 to 216.
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3)
            frmGenerator.udOCTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) / Parameter_array_GC611_R2(210, 5))
            frmGenerator.udOCDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) / Parameter_array_GC611_R2(211, 5))
            frmGenerator.udGenRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) / Parameter_array_GC611_R2(213, 5))
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3)
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / Parameter_array_GC611_R2(214, 5))
            frmGenerator.udOLDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) / Parameter_array_GC611_R2(215, 5))
            ' The start attempt count is shown as stored, with no scale factor.
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3))
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)
            frmEngine.udDisOilTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / Parameter_array_GC611_R2(219, 5))
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3)
            frmEngine.udPresTranTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) / Parameter_array_GC611_R2(223, 5))
            frmEngine.udDisFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) / Parameter_array_GC611_R2(224, 5))
            frmEngine.udDisSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) / Parameter_array_GC611_R2(225, 5))
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3)
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3)
            frmEngine.udUSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) / Parameter_array_GC611_R2(228, 5))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) / Parameter_array_GC611_R2(229, 5))
            frmEngine.udOSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) / Parameter_array_GC611_R2(230, 5))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / Parameter_array_GC611_R2(231, 5))
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3)
            frmEngine.udLowBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / Parameter_array_GC611_R2(233, 5))
            frmEngine.udLowBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) / Parameter_array_GC611_R2(234, 5))
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3)
            frmEngine.udHighBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) / Parameter_array_GC611_R2(236, 5))
            frmEngine.udHighBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / Parameter_array_GC611_R2(237, 5))
            frmEngine.udPHTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) / Parameter_array_GC611_R2(238, 5))
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3)
            frmEngine.udPHTemp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) / Parameter_array_GC611_R2(240, 5))
            ' Maintenance uses rows 241 to 246, with an action and an interval for each of the
            ' three filters.
            frmMaintenance.cbOilAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3)
            frmMaintenance.udOilFilter.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) / Parameter_array_GC611_R2(242, 5))
            frmMaintenance.cbAirAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3)
            frmMaintenance.udAirFilter.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) / Parameter_array_GC611_R2(244, 5))
            frmMaintenance.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3)


            frmMaintenance.udFuelFilter.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) / Parameter_array_GC611_R2(246, 5))
            ' The engine serial number is stored one character code per row, in rows 247 to 258.
            Dim tmp_char As Char = Nothing
            Dim charIndex As Integer
            For charIndex = 0 To 11
                ' Chr turns each stored code into its character. A code outside Chr's accepted
                ' range throws and ends the load.
                tmp_char = Chr(frmMain.FileSavingDataSet.Tables(0).Rows(247 + charIndex).Item(3))
                ' Overwrites the character at charIndex in the module-level buffer. The buffer
                ' must already be at least 12 characters long, or Remove throws.
                temp_string_engine = temp_string_engine.Remove(charIndex, 1)
                temp_string_engine = temp_string_engine.Insert(charIndex, tmp_char)
            Next
            ' Every '#' in the buffer is shown as a space, and trailing spaces, including those
            ' from a trailing '#', are trimmed away.
            If temp_string_engine.Contains("#") Then
                frmModule.tbEngineSerNum.Text = temp_string_engine.Replace("#", " ").TrimEnd
            Else
                frmModule.tbEngineSerNum.Text = temp_string_engine.ToString.TrimEnd
            End If


            ' Each of the 10 shared name buffers is reset to a 20-space field. Without this, text
            ' left from an earlier load would remain around a shorter new name.
            For i = 0 To 9
                Aux_Inputs_Strings(i) = "                    "

            Next

            ' Names for inputs and the profile come as whole strings from rows 260 to 269, one row
            ' per buffer.
            Dim temp_string As String = frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3).ToString()
            ' Assigning the Double quotient to an Integer rounds half to even. A length of 5 gives
            ' 2.5, which becomes 2; a length of 7 gives 3.5, which becomes 4.
            Dim PosTemp As Integer = temp_string.Length / 2
            ' Places the name's midpoint at position NumberOfAuxiliaryStings of the 20-character
            ' field, so the name starts that many characters minus half its length in.
            PosTemp = (NumberOfAuxiliaryStings - PosTemp)
            ' Removing as many spaces as the name has characters, then inserting the name, keeps
            ' the field 20 characters long. If the name would run past the end or start before
            ' position 0, Remove throws. An empty name removes and inserts nothing.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(PosTemp, temp_string.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(PosTemp, temp_string)

            ' Rows 261 to 269 repeat the same centring into buffers 1 to 9.
            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3).ToString()
            PosTemp = temp_string.Length / 2
            PosTemp = (NumberOfAuxiliaryStings - PosTemp)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(PosTemp, temp_string.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(PosTemp, temp_string)
            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3).ToString()
            PosTemp = temp_string.Length / 2
            PosTemp = (NumberOfAuxiliaryStings - PosTemp)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(PosTemp, temp_string.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(PosTemp, temp_string)

            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3).ToString()
            PosTemp = temp_string.Length / 2
            PosTemp = (NumberOfAuxiliaryStings - PosTemp)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(PosTemp, temp_string.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(PosTemp, temp_string)

            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3).ToString()
            PosTemp = temp_string.Length / 2
            PosTemp = (NumberOfAuxiliaryStings - PosTemp)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(PosTemp, temp_string.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(PosTemp, temp_string)

            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3).ToString()
            PosTemp = temp_string.Length / 2
            PosTemp = (NumberOfAuxiliaryStings - PosTemp)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(PosTemp, temp_string.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(PosTemp, temp_string)

            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3).ToString()
            PosTemp = temp_string.Length / 2
            PosTemp = (NumberOfAuxiliaryStings - PosTemp)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(PosTemp, temp_string.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(PosTemp, temp_string)

            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3).ToString()
            PosTemp = temp_string.Length / 2
            PosTemp = (NumberOfAuxiliaryStings - PosTemp)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(PosTemp, temp_string.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(PosTemp, temp_string)

            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3).ToString()
            PosTemp = temp_string.Length / 2
            PosTemp = (NumberOfAuxiliaryStings - PosTemp)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(PosTemp, temp_string.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(PosTemp, temp_string)

            temp_string = frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3).ToString()
            PosTemp = temp_string.Length / 2
            PosTemp = (NumberOfAuxiliaryStings - PosTemp)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(PosTemp, temp_string.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(PosTemp, temp_string)

            ' TrimEnd drops only the trailing padding. Leading spaces from the centring stay in
            ' the displayed names.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            ' Buffers 5 to 8 go to the input-sensor form's names for inputs F, engine temperature,
            ' H and O. Buffer 9 becomes the profile id.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd
            Return True
        Catch ex As Exception
            ' Any failure, whether a bad conversion, an out-of-range value, a missing row or a
            ' string operation past the end, is reported only as False. The exception details are
            ' not kept.
            Return False
        End Try
    End Function
#End Region

End Module
