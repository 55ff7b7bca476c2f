' Loads a saved configuration into the module's editor forms: frmModule, DigitalInputs,
' InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmEngine, frmMaintenance and
' frmGovernor. Each parameter sits at a fixed row of the first table in frmMain.FileSavingDataSet,
' with its value in column 3. Scaled numbers are divided by the factor in column 5 of
' Parameter_array_GC711_R1 at the same row index. Selections and check states go through CInt or
' MyFunctions.GetStringFromInteger. Character-code rows are rebuilt into the engine serial number
' and ten name buffers in myDefinitions.Aux_Inputs_Strings. Everything runs in one Try block, so
' True means every row was read and accepted by its control.
Option Explicit On


Partial Module M_GC711_R1
#Region "Interface Module specific (only from xml file (not from CoDeSys))"
    ''' <summary>
    ''' Returns True only when every assignment below succeeds. The table must reach at least row
    ''' 291, and Parameter_array_GC711_R1 must have column 5 filled for each scaled row. On the
    ''' first exception it returns False. Controls already assigned before the failure keep their
    ''' new values and are not rolled back, so a False result can leave the forms holding a mix of
    ''' old and loaded settings.
    ''' </summary>
    Public Function InitControlsFromXML_GC711_R1() As Boolean
        ' One Try covers the whole transfer, so a bad cell anywhere stops all later rows from
        ' loading.
        Try
            ' Row 0 is a list index. CInt rounds a fractional value to the nearest integer, with
            ' ties going to even. An index outside the combo's item range throws, and the load
            ' ends with False.
            frmModule.cbPowerOnMode.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3))
            ' CheckState takes the stored integer as the enum value: 0 is unchecked, 1 checked and
            ' 2 indeterminate. Any other number is rejected by the setter and ends the load.
            frmModule.chPowerOnLampTest.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3))
            frmModule.chDeepSleepEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3))
            frmModule.chAutoClearWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3))
            ' The contrast value is scaled, then passed through Convert.ToUInt16, which rounds to
            ' the nearest whole number with ties to even. For example, 25 with a factor of 2 gives
            ' 12.5, which becomes 12. A negative or oversized result throws OverflowException.
            frmModule.udContrast.Value = CInt(Convert.ToUInt16((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3))) / Parameter_array_GC711_R1(4, 5)))
            frmModule.chPowerSaveMode.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3))
            ' Source combos are matched by item text, not by position.
            ' MyFunctions.GetStringFromInteger turns the stored number into that text. Every
            ' digital-input source in this function passes 53 as the second argument.
            DigitalInputs.cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)), 53)
            ' Polarity, action and activation are stored as plain list indices, so each combo's
            ' item order must match the numbers written to the file.
            DigitalInputs.cbDIAPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3))
            DigitalInputs.cbDIAAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3))
            DigitalInputs.cbDIAActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3))
            ' This row index, and the factor row it is divided by, come from
            ' NumberOfAuxiliaryStings rather than a literal. Changing that value therefore moves
            ' which row feeds udDIADelay. The neighbouring inputs run from row 6 to 9 and then
            ' continue at 11.
            DigitalInputs.udDIADelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) / Parameter_array_GC711_R1(NumberOfAuxiliaryStings, 5)))
            DigitalInputs.cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)), 53)
            DigitalInputs.cbDIBPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3))
            DigitalInputs.cbDIBAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3))
            DigitalInputs.cbDIBActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3))
            ' Worked scaling: a stored 50 with a column-5 factor of 10 shows as 5 in udDIBDelay. A
            ' result outside the NumericUpDown's Minimum..Maximum throws
            ' ArgumentOutOfRangeException and the function returns False.
            DigitalInputs.udDIBDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) / Parameter_array_GC711_R1(15, 5)))
            DigitalInputs.cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)), 53)
            DigitalInputs.cbDICPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3))
            DigitalInputs.cbDICAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3))
            DigitalInputs.cbDICActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3))
            DigitalInputs.udDICDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) / Parameter_array_GC711_R1(20, 5)))
            DigitalInputs.cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)), 53)
            DigitalInputs.cbDIDPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3))
            DigitalInputs.cbDIDAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3))
            DigitalInputs.cbDIDActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3))
            DigitalInputs.udDIDDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) / Parameter_array_GC711_R1(25, 5)))
            DigitalInputs.cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)), 53)
            DigitalInputs.cbDIEPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3))
            DigitalInputs.cbDIEAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3))
            DigitalInputs.cbDIEActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3))
            DigitalInputs.udDIEDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) / Parameter_array_GC711_R1(30, 5)))

            ' Engine temperature settings use rows 31 to 41. Its ten-point calibration curve uses
            ' rows 42 to 61 and is filled by the loop further down.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3))
            InputSensorCalib.cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3)), 53)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3))
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3))
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3))
            ' Delays and thresholds in this block follow the same rule: the row's value is divided
            ' by the factor stored at that same row index.
            InputSensorCalib.udEngineTempDIDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) / Parameter_array_GC711_R1(36, 5)))
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3))
            InputSensorCalib.udEngineTempShutdownThreshold.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) / Parameter_array_GC711_R1(38, 5)))
            InputSensorCalib.chEngineTempWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3))
            InputSensorCalib.udEngineTempWarningThreshold.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) / Parameter_array_GC711_R1(40, 5)))
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3))

            ' Fuel level settings resume at row 62 and run to 76. Its curve fills rows 77 to 96
            ' between this block and the next.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3))
            InputSensorCalib.cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3)), 53)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3))
            InputSensorCalib.cbDIHAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3))
            InputSensorCalib.cbDIHActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3))
            InputSensorCalib.udDIHDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) / Parameter_array_GC711_R1(67, 5)))
            InputSensorCalib.chFlsShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3))
            InputSensorCalib.udFuelShutThresh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) / Parameter_array_GC711_R1(69, 5)))
            InputSensorCalib.chFlsWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3))
            InputSensorCalib.udFuelNotThresh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) / Parameter_array_GC711_R1(71, 5)))
            InputSensorCalib.udFuelCap.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) / Parameter_array_GC711_R1(72, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3))
            InputSensorCalib.udFuelTheftTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) / Parameter_array_GC711_R1(74, 5)))
            InputSensorCalib.cbFuelAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3))
            InputSensorCalib.cbFlsReference.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3))

            ' Resistive oil-pressure settings use rows 97 to 107. Its curve occupies rows 108 to
            ' 127.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3))
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(98).Item(3)), 53)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(99).Item(3))
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(100).Item(3))
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(101).Item(3))
            InputSensorCalib.udLOPResistiveDIDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(102).Item(3) / Parameter_array_GC711_R1(102, 5)))
            InputSensorCalib.chLOPShutDownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(103).Item(3))
            InputSensorCalib.udLOPShutDownThreshold.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(104).Item(3) / Parameter_array_GC711_R1(104, 5)))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(105).Item(3))
            InputSensorCalib.udLOPWarningThreshold.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(106).Item(3) / Parameter_array_GC711_R1(106, 5)))
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(107).Item(3))
            ' This selection must be set before the If further down, which reads it back to decide
            ' whether the current-sensor curve is loaded from the file or filled with defaults.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = MyFunctions.GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3)), 77)
            ' The oil-pressure current input uses rows 128 to 138, and its curve rows 139 to 158.
            InputSensorCalib.cbDIOSource.SelectedItem = MyFunctions.GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(129).Item(3)), 53)
            ' Unlike inputs A to E, this input's polarity, action and activation are matched by
            ' text. GetStringFromInteger is called with 166, 158 and 55, so the stored numbers are
            ' not used as list positions.
            InputSensorCalib.cbDIOPolarity.SelectedItem = MyFunctions.GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(130).Item(3)), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = MyFunctions.GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(131).Item(3)), 158)
            InputSensorCalib.cbDIOActivation.SelectedItem = MyFunctions.GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(132).Item(3)), 55)
            ' This delay is taken as stored, with no column-5 factor applied.
            InputSensorCalib.udDIODelay.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(133).Item(3))
            InputSensorCalib.chLOPCurShtEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(134).Item(3))
            ' The current-sensor thresholds at rows 135 and 137 are scaled like the others. Row
            ' 136 between them is a check state.
            InputSensorCalib.udLOPCurShtThresh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(135).Item(3) / Parameter_array_GC711_R1(135, 5))
            InputSensorCalib.chLOPCurWarnEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(136).Item(3))
            InputSensorCalib.udLOPCurWarnThresh.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3) / Parameter_array_GC711_R1(137, 5))
            InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = MyFunctions.GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3)), 158)

            ' Loads three ten-point curves stored as interleaved x,y row pairs. For ch = 3, the
            ' oil-pressure point reads rows 114/115, the engine-temperature point rows 48/49, and
            ' the fuel-level point rows 83/84. The tbLOPx, tbETx and tbFLSx arrays must each hold
            ' at least ten text boxes.
            For ch As Integer = 0 To 9
                ' X values are not scaled. Convert.ToUInt16 rounds them to a whole number, so 12.5
                ' is shown as "12"; a negative value throws.
                InputSensorCalib.tbLOPx(ch).Text = CStr(Convert.ToUInt16((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(108 + (2 * ch)).Item(3)))))
                ' Y values are divided by their own row's factor and written as Double text in the
                ' current culture. For example, 275 with a factor of 10 is shown as 27.5.
                InputSensorCalib.tbLOPy(ch).Text = CStr((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(109 + (2 * ch)).Item(3))) / Parameter_array_GC711_R1(109 + (2 * ch), 5))
                ' Engine temperature x rows start at 42, so point 9 reads row 60 for x and row 61
                ' for y.
                InputSensorCalib.tbETx(ch).Text = CStr(Convert.ToUInt16((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(42 + (2 * ch)).Item(3)))))
                InputSensorCalib.tbETy(ch).Text = CStr((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(43 + (2 * ch)).Item(3))) / Parameter_array_GC711_R1(43 + (2 * ch), 5))
                InputSensorCalib.tbFLSx(ch).Text = CStr(Convert.ToUInt16((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(77 + (2 * ch)).Item(3)))))
                InputSensorCalib.tbFLSy(ch).Text = CStr((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(78 + (2 * ch)).Item(3))) / Parameter_array_GC711_R1(78 + (2 * ch), 5))
            Next

            ' The stored current-sensor curve is loaded only for these two selections. For any
            ' other item, or for no selection at all, every point is set to default values
            ' instead. The comparison is a late-bound string compare on SelectedItem.
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor") Or (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
                For ch As Integer = 0 To 9
                    ' X here is divided by NumberOfAuxiliaryStings rather than by a column-5
                    ' factor, so changing that value also rescales these points. ch = 0 reads rows
                    ' 139/140 and ch = 9 reads rows 157/158.
                    InputSensorCalib.tbLOPCurrx(ch).Text = CStr(frmMain.FileSavingDataSet.Tables(0).Rows(139 + (2 * ch)).Item(3) / NumberOfAuxiliaryStings)
                    ' Y uses the per-row factor and the default ToString formatting, which matches
                    ' CStr for a Double.
                    InputSensorCalib.tbLOPCurry(ch).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(140 + (2 * ch)).Item(3) / Parameter_array_GC711_R1(140 + (2 * ch), 5)).ToString
                Next
            Else
                ' In the default branch all ten points get the same pair, "4" and "40", and rows
                ' 139 to 158 are ignored.
                For ch As Integer = 0 To 9
                    InputSensorCalib.tbLOPCurrx(ch).Text = "4"
                    InputSensorCalib.tbLOPCurry(ch).Text = "40"
                Next
            End If


            ' Output sources sit on the odd rows from 159 to 169, and each polarity on the next
            ' even row. Output A uses 159/160 and output F uses 169/170. Sources are matched by
            ' text, with 115 as the argument.
            frmOutputs.cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3), 115)
            frmOutputs.cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3), 115)
            frmOutputs.cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3), 115)
            frmOutputs.cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3), 115)
            frmOutputs.cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3), 115)
            frmOutputs.cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3), 115)

            ' Output polarities are list indices, read from the even rows paired with the sources
            ' above.
            frmOutputs.cbDOAPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3))
            frmOutputs.cbDOBPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3))
            frmOutputs.cbDOCPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3))
            frmOutputs.cbDODPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3))
            frmOutputs.cbDOEPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3))
            frmOutputs.cbDOFPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3))

            ' Timer values use rows 171 to 184, each divided by its own row's factor.
            frmTimers.udCrankTime.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) / Parameter_array_GC711_R1(171, 5)))
            frmTimers.udCrankRest.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3) / Parameter_array_GC711_R1(172, 5)))
            frmTimers.udManStartDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) / Parameter_array_GC711_R1(173, 5)))
            frmTimers.udAutoStartDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) / Parameter_array_GC711_R1(174, 5)))
            frmTimers.udMonOn.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) / Parameter_array_GC711_R1(175, 5)))
            frmTimers.udGenTrans.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) / Parameter_array_GC711_R1(176, 5)))
            frmTimers.udCoolTime.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) / Parameter_array_GC711_R1(177, 5)))
            ' udStopSol reads row 179 and udFailStop reads row 178, so this pair is assigned
            ' against row order. Each still divides by the factor of the row it reads.
            frmTimers.udStopSol.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) / Parameter_array_GC711_R1(179, 5)))
            frmTimers.udFailStop.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) / Parameter_array_GC711_R1(178, 5)))
            frmTimers.udPowerSave.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) / Parameter_array_GC711_R1(180, 5)))
            frmTimers.udPageDisplay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / Parameter_array_GC711_R1(181, 5)))
            frmTimers.udDeepSleep.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) / Parameter_array_GC711_R1(182, 5)))
            frmTimers.udAudAlarm.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) / Parameter_array_GC711_R1(183, 5)))
            frmTimers.udTestMode.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) / Parameter_array_GC711_R1(184, 5)))

            ' Row 185 is compared with 1 through late binding, so only a value equal to 1 selects
            ' Yes. Both radio buttons are set explicitly, so the pair never stays in a state left
            ' over from an earlier load.
            If frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = 1 Then
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If

            ' Generator settings continue from row 186 to 207. Shutdown and warning pairs
            ' alternate between a check-state row and a scaled threshold row.
            frmGenerator.cbPoles.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3))
            frmGenerator.cbACSys.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3))
            frmGenerator.udLoadVolt.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) / Parameter_array_GC711_R1(188, 5)))
            frmGenerator.udLoadFreq.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) / Parameter_array_GC711_R1(189, 5)))
            ' From here on, enable check states sit on the even rows and their thresholds on the
            ' odd rows that follow, for example 192/193 and 206/207.
            frmGenerator.chAltPhRevDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3))
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3))
            frmGenerator.chUVShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3))
            frmGenerator.udUVShutTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_array_GC711_R1(193, 5)))
            frmGenerator.chUVWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3))
            frmGenerator.udUVWarTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_array_GC711_R1(195, 5)))
            frmGenerator.chOVShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3))
            frmGenerator.udOVShutTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_array_GC711_R1(197, 5)))
            frmGenerator.chOVWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3))
            frmGenerator.udOVWarTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / Parameter_array_GC711_R1(199, 5)))
            frmGenerator.chUFShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3))
            frmGenerator.udUFShutTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_array_GC711_R1(201, 5)))
            frmGenerator.chUFWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3))
            frmGenerator.udUFWarTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) / Parameter_array_GC711_R1(203, 5)))
            frmGenerator.chOFShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3))
            frmGenerator.udOFShutTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) / Parameter_array_GC711_R1(205, 5)))
            frmGenerator.chOFWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3))
            frmGenerator.udOFWarTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / Parameter_array_GC711_R1(207, 5)))

            ' Start attempts are read unscaled. The value only goes through Double into Decimal.
            frmEngine.udStartAttempts.Value = CDec((Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3))))
            frmEngine.chDisOil.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3))
            frmEngine.udDisOilTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) / Parameter_array_GC711_R1(210, 5)))
            frmEngine.chPresMonStartSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3))
            frmEngine.chPresMonStartSensor.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3))
            frmEngine.chDisOilSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3))
            frmEngine.udPresTranTime.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / Parameter_array_GC711_R1(214, 5)))
            frmEngine.udDisFreq.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) / Parameter_array_GC711_R1(215, 5)))
            frmEngine.udDisSpeed.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) / Parameter_array_GC711_R1(216, 5)))
            ' This control has a combo-style name but receives a CheckState, so it must be a check
            ' box for this assignment to compile.
            frmEngine.cbChrgAltVolten.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3))
            frmEngine.udChrgAltVoltThresh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) / Parameter_array_GC711_R1(218, 5)))
            frmEngine.cbEngineSpeed.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3))
            frmEngine.udTeeth.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) / Parameter_array_GC711_R1(220, 5)))
            frmEngine.udWpointFreq.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) / Parameter_array_GC711_R1(221, 5)))
            frmEngine.chUSShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3))
            frmEngine.udUSShutTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) / Parameter_array_GC711_R1(223, 5)))
            frmEngine.udUSShutDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) / Parameter_array_GC711_R1(224, 5)))
            frmEngine.udOSShutTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) / Parameter_array_GC711_R1(225, 5)))
            frmEngine.udOSShutDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) / Parameter_array_GC711_R1(226, 5)))
            frmEngine.udOvrSpdLmit2.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) / Parameter_array_GC711_R1(227, 5)))
            frmEngine.cbLowBatAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3))
            frmEngine.udLowBatTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) / Parameter_array_GC711_R1(229, 5)))
            frmEngine.udLowBatDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) / Parameter_array_GC711_R1(230, 5)))
            frmEngine.cbHighBatAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3))
            frmEngine.udHighBatTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) / Parameter_array_GC711_R1(232, 5)))
            frmEngine.udHighBatDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / Parameter_array_GC711_R1(233, 5)))
            frmEngine.cbCAAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3))
            frmEngine.udCAFailTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) / Parameter_array_GC711_R1(235, 5)))
            frmEngine.udCADelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) / Parameter_array_GC711_R1(236, 5)))
            frmEngine.udPHTime.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / Parameter_array_GC711_R1(237, 5)))
            frmEngine.chPHTempEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3))
            frmEngine.udPHTemp.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) / Parameter_array_GC711_R1(239, 5)))

            ' Maintenance uses rows 240 and 241: an action index and a scaled hours value.
            frmMaintenance.cbMnanceAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3))
            frmMaintenance.udMnanceHrsValue.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) / Parameter_array_GC711_R1(241, 5)))

            ' Governor settings use rows 242 to 268.
            frmGovernor.cbGovActApp.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3))
            frmGovernor.udActSpeed1.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / Parameter_array_GC711_R1(243, 5)))
            frmGovernor.cbActDir1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3))
            ' Row 251 is read out of sequence for this combo. Rows 245 to 250 follow below, and
            ' the sequence resumes at 252.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3))
            ' Crank boost is taken unscaled, with no column-5 division.
            frmGovernor.udCrankBoost1.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3)))
            frmGovernor.udInitLowSpdDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) / Parameter_array_GC711_R1(246, 5)))
            frmGovernor.udInitLowSpd.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) / Parameter_array_GC711_R1(247, 5)))
            frmGovernor.udPidTrigSpd.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / Parameter_array_GC711_R1(248, 5)))
            frmGovernor.udRampUpTime.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) / Parameter_array_GC711_R1(249, 5)))
            frmGovernor.udPIDOnTime.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) / Parameter_array_GC711_R1(250, 5)))
            frmGovernor.udGenSetSpeed.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) / Parameter_array_GC711_R1(252, 5)))
            frmGovernor.udGenPIDKp.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) / Parameter_array_GC711_R1(253, 5)))
            frmGovernor.udGenPIDKi.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / Parameter_array_GC711_R1(254, 5)))
            frmGovernor.udGenPIDKd.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / Parameter_array_GC711_R1(255, 5)))
            frmGovernor.udGenDither.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / Parameter_array_GC711_R1(256, 5)))
            frmGovernor.udGenGSTrigger.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) / Parameter_array_GC711_R1(257, 5)))
            frmGovernor.udGenLoadFact.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / Parameter_array_GC711_R1(258, 5)))
            frmGovernor.udGenUnloadFact.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / Parameter_array_GC711_R1(259, 5)))
            frmGovernor.udEngSetSpeed.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) / Parameter_array_GC711_R1(260, 5)))
            frmGovernor.udEngPIDKp.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / Parameter_array_GC711_R1(261, 5)))
            frmGovernor.udEngPIDKi.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / Parameter_array_GC711_R1(262, 5)))
            frmGovernor.udEngPIDKd.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) / Parameter_array_GC711_R1(263, 5)))
            frmGovernor.udEngDither.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) / Parameter_array_GC711_R1(264, 5)))
            frmGovernor.udEngGSTrigger.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / Parameter_array_GC711_R1(265, 5)))
            frmGovernor.udEngLoadFact.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) / Parameter_array_GC711_R1(266, 5)))
            frmGovernor.udEngUnloadFact.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) / Parameter_array_GC711_R1(267, 5)))
            ' Row 268 is the last scaled parameter. The rows after it carry character codes rather
            ' than numbers for controls.
            frmGovernor.udRunSteps.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / Parameter_array_GC711_R1(268, 5)))

            ' The starting value of temp_char is overwritten on the first loop pass.
            Dim temp_char As Char = Chr(0)
            ' Rows 269 to 280 each hold one character code of the engine serial number. Position
            ' charIndex of the shared temp_string_engine is replaced by Remove followed by Insert.
            ' That string must already be at least 12 characters long, or Remove throws. Any
            ' characters past index 11 stay as they were.
            For charIndex As Integer = 0 To 11
                Dim test = frmMain.FileSavingDataSet.Tables(0).Rows(269 + charIndex).Item(3)
                ' Chr accepts codes from -32768 to 65535; anything outside throws
                ' ArgumentException and the load returns False.
                temp_char = Chr(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(269 + charIndex).Item(3)))
                ' Removing one character and inserting one keeps the string's length unchanged, so
                ' each index still lines up on the next pass.
                temp_string_engine = temp_string_engine.Remove(charIndex, 1)
                temp_string_engine = temp_string_engine.Insert(charIndex, CStr(temp_char))
            Next

            ' '#' padding becomes spaces, and trailing spaces are trimmed. For example,
            ' "AB12########" is shown as "AB12". The Contains test only decides whether Replace
            ' runs, because both branches trim.
            If temp_string_engine.Contains("#") Then
                frmModule.tbEngineSerNum.Text = (temp_string_engine.Replace("#", " ")).ToString.TrimEnd()
            Else
                frmModule.tbEngineSerNum.Text = (temp_string_engine.ToString).TrimEnd()
            End If

            Dim strTmp As String
            Dim iAddTmp As Integer
            Dim i As Integer
            ' Each of the ten name buffers is reset to the same blank string before a name is
            ' written in. This stops text from an earlier load surviving outside the new name, and
            ' the buffer's length limits how long a name can be.
            For i = 0 To 9
                myDefinitions.Aux_Inputs_Strings(i) = "                    "
            Next
            'neueBeschriftung

            strTmp = frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3).ToString
            ' Centres the name around position NumberOfAuxiliaryStings. CInt rounds half to even,
            ' so a 5-character name gives 2 and a 7-character name gives 4. The name then starts
            ' that many positions before the centre.
            iAddTmp = CInt(strTmp.Length / 2) : iAddTmp = NumberOfAuxiliaryStings - iAddTmp
            ' Remove followed by Insert of the same length overwrites blanks, so the buffer keeps
            ' its length. If the start is negative or the name runs past the buffer's end, Remove
            ' throws and the load returns False.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Remove(iAddTmp, strTmp.Length)
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Insert(iAddTmp, strTmp)

            ' Rows 283 to 291 repeat the same centring for buffers 1 to 9, one row per buffer in
            ' order.
            strTmp = frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3).ToString
            iAddTmp = CInt(strTmp.Length / 2) : iAddTmp = NumberOfAuxiliaryStings - iAddTmp
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Remove(iAddTmp, strTmp.Length)
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Insert(iAddTmp, strTmp)

            strTmp = frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3).ToString
            iAddTmp = CInt(strTmp.Length / 2) : iAddTmp = NumberOfAuxiliaryStings - iAddTmp
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Remove(iAddTmp, strTmp.Length)
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Insert(iAddTmp, strTmp)

            strTmp = frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3).ToString
            iAddTmp = CInt(strTmp.Length / 2) : iAddTmp = NumberOfAuxiliaryStings - iAddTmp
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Remove(iAddTmp, strTmp.Length)
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Insert(iAddTmp, strTmp)

            strTmp = frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3).ToString
            iAddTmp = CInt(strTmp.Length / 2) : iAddTmp = NumberOfAuxiliaryStings - iAddTmp
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Remove(iAddTmp, strTmp.Length)
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Insert(iAddTmp, strTmp)

            strTmp = frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3).ToString
            iAddTmp = CInt(strTmp.Length / 2) : iAddTmp = NumberOfAuxiliaryStings - iAddTmp
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Remove(iAddTmp, strTmp.Length)
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Insert(iAddTmp, strTmp)

            strTmp = frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3).ToString
            iAddTmp = CInt(strTmp.Length / 2) : iAddTmp = NumberOfAuxiliaryStings - iAddTmp
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Remove(iAddTmp, strTmp.Length)
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Insert(iAddTmp, strTmp)

            strTmp = frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3).ToString
            iAddTmp = CInt(strTmp.Length / 2) : iAddTmp = NumberOfAuxiliaryStings - iAddTmp
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Remove(iAddTmp, strTmp.Length)
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Insert(iAddTmp, strTmp)

            strTmp = frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3).ToString
            iAddTmp = CInt(strTmp.Length / 2) : iAddTmp = NumberOfAuxiliaryStings - iAddTmp
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Remove(iAddTmp, strTmp.Length)
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Insert(iAddTmp, strTmp)

            strTmp = frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3).ToString
            iAddTmp = CInt(strTmp.Length / 2) : iAddTmp = NumberOfAuxiliaryStings - iAddTmp
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Remove(iAddTmp, strTmp.Length)
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Insert(iAddTmp, strTmp)

            ' TrimEnd strips only the trailing padding. The leading spaces added by centring stay
            ' in the text box, so a name placed at position 8 is shown after eight spaces.
            DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings(4).ToString.TrimEnd()
            ' Buffers 5 to 8 go to the InputSensorCalib input names. Buffer 6 feeds the
            ' engine-temperature input and buffer 8 feeds the oil-pressure current input.
            InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings(7).ToString.TrimEnd()
            InputSensorCalib.tbDIOName.Text = myDefinitions.Aux_Inputs_Strings(8).ToString.TrimEnd()
            ' Buffer 9, from row 291, is shown as the profile ID on frmModule rather than as an
            ' input name.
            frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings(9).ToString.TrimEnd()

            ' Reached only after every row above converted and was accepted by its control.
            Return True
        Catch ex As Exception
            ' The exception is swallowed without a message. Callers see only False, and the forms
            ' may be partly updated.
            Return False
        End Try
    End Function

#End Region

End Module
