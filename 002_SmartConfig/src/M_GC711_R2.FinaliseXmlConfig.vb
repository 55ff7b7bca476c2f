' Copies every setting shown on the configuration forms into column 3 of the first table of
' frmMain.FileSavingDataSet, one parameter per row, so that the table can then be saved. The
' sources are frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers, frmGenerator,
' frmEngine, frmMaintenance and frmGovernor. Each row index is a fixed position in the parameter
' layout, and the same index selects the multiplier in column 5 of Parameter_array_GC711_R2 for
' scaled spin-box values. Check boxes become numbers, lists store their index or a number from
' GetIntegerFromString, curves fill pairs of rows, and the serial number and input names go last,
' built through the shared Aux_Inputs_Strings array. The rows up to index 295 must already exist
' before the call, and any exception stops the copy part way with a False result.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Partial Module M_GC711_R2

    ''' <summary>
    ''' Returns True only after every row below has been written. Returns False as soon as any step
    ''' throws, for example on an empty list selection, text that does not parse, or a scaled value
    ''' outside the target integer range. Rows written before the failure keep their new values,
    ''' because nothing is rolled back.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC711_R2() As Boolean

        ' A single Try wraps the whole copy, so one bad control ends the run with False instead of
        ' raising an exception to the caller, which must check the result before saving.
        Try
            ' The table is renamed before any value is written, so the new name stays even when a
            ' later step fails.
            frmMain.FileSavingDataSet.Tables(0).TableName = "Parameter_set_GC711_R2"
            ' Column 3 receives the value for every row this function touches. SelectedIndex is
            ' stored as it stands, so a list with nothing selected writes -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' Casting CheckState to Integer gives 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate, and Convert.ToUInt16 keeps that number unchanged.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(CInt(frmModule.chPowerOnLampTest.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(CInt(frmModule.chDeepSleepEn.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToUInt16(CInt(frmModule.chAutoClearWarningEnable.CheckState))
            ' Contrast goes through Convert.ToInt16, which rounds to the nearest whole number with
            ' ties to even and accepts negative values, unlike the unsigned rows around it.
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = Convert.ToUInt16(CInt(frmModule.chPowerSaveMode.CheckState))

            ' SelectedItem.ToString throws when nothing is selected, which ends the run with
            ' False. Every input source list passes 53 to GetIntegerFromString, while the output
            ' lists further down pass 116 for sources and 167 for polarities.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 53)
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The spin-box value is multiplied by column 5 of the same-numbered entry of
            ' Parameter_array_GC711_R2 (here 10), then rounded to the nearest whole number with
            ' ties to even. For example, 2.5 times a multiplier of 10 stores 25. A product below 0
            ' or above 65535 makes Convert.ToUInt16 throw OverflowException, and the function
            ' returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC711_R2(10, 5))

            ' Inputs B to E repeat input A's five-row pattern of source, polarity, action,
            ' activation and delay at rows 11-15, 16-20, 21-25 and 26-30.
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 53)
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC711_R2(15, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 53)
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC711_R2(20, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 53)
            ' Shutdown and warning settings alternate between an enable flag row and a threshold
            ' row, and each threshold is scaled by its own row's multiplier.
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            ' Rows 42-61 are skipped here because the ten-point engine temperature curve fills
            ' them in the loop further down.
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC711_R2(25, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 53)
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC711_R2(30, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 53)
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC711_R2(36, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = Convert.ToUInt16(CInt(InputSensorCalib.chEngineTempShutdownEnable.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC711_R2(38, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = Convert.ToUInt16(CInt(InputSensorCalib.chEngineTempWarningEnable.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC711_R2(40, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            ' The fuel level block at rows 62-76 follows the engine temperature layout and adds
            ' capacity, theft alarm, action and reference rows. Its curve occupies rows 77-96.
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 53)
            frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC711_R2(67, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) = Convert.ToUInt16(CInt(InputSensorCalib.chFlsShutdownEnable.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC711_R2(69, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) = Convert.ToUInt16(CInt(InputSensorCalib.chFlsWarningEnable.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC711_R2(71, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC711_R2(72, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3) = Convert.ToUInt16(CInt(InputSensorCalib.chFuelTheftAlarm.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC711_R2(74, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex

            ' The resistive oil pressure block takes rows 97-107, and its curve takes rows
            ' 108-127.
            frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(98).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 53)
            frmMain.FileSavingDataSet.Tables(0).Rows(99).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(100).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(101).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(102).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC711_R2(102, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(103).Item(3) = Convert.ToUInt16(CInt(InputSensorCalib.chLOPShutDownEnable.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(104).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC711_R2(104, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(105).Item(3) = Convert.ToUInt16(CInt(InputSensorCalib.chLOPLevelWarningEnable.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(106).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC711_R2(106, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(107).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            ' The selection stored in row 128 also decides, just below, what goes into the curve
            ' rows 139-158.
            frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(129).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 53)
            frmMain.FileSavingDataSet.Tables(0).Rows(130).Item(3) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(131).Item(3) = InputSensorCalib.cbDIOAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(132).Item(3) = InputSensorCalib.cbDIOActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(133).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * Parameter_array_GC711_R2(133, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(134).Item(3) = Convert.ToUInt16(CInt(InputSensorCalib.chLOPCurShtEn.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(135).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_GC711_R2(135, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(136).Item(3) = Convert.ToUInt16(CInt(InputSensorCalib.chLOPCurWarnEn.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_GC711_R2(137, 5))
            ' The circuit fault action at row 138 ends this block. The next 20 rows belong to the
            ' curve that follows.
            frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex

            ' The curve is taken from the text boxes only when the selected item's text equals one
            ' of the two listed strings; any other item writes fixed points instead. With Option
            ' Strict Off the Object-to-String comparison is late bound, and Or evaluates both
            ' sides.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                For p_int16 As Integer = 0 To 9
                    ' Each point uses two adjacent rows, x at 139 + 2p and y at 140 + 2p, so p = 0
                    ' writes rows 139 and 140 and p = 9 writes rows 157 and 158. The x text is
                    ' parsed as Double and multiplied by a fixed 10 rather than a
                    ' Parameter_array_GC711_R2 entry, so "2.5" stores 25. Double.Parse follows the
                    ' current culture and throws on empty text.
                    frmMain.FileSavingDataSet.Tables(0).Rows(139 + 2 * p_int16).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(p_int16).Text) * 10)
                    ' Every y point in this curve uses row 140's multiplier, not the multiplier of
                    ' its own row. Convert.ToInt16 lets negative y values through.
                    frmMain.FileSavingDataSet.Tables(0).Rows(140 + 2 * p_int16).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(p_int16).Text) * Parameter_array_GC711_R2(140, 5))
                Next p_int16
            Else
                For p_int16 As Integer = 0 To 9
                    ' The same fixed pair is written to all ten points, so rows 139-158 never keep
                    ' values left over from an earlier selection.
                    frmMain.FileSavingDataSet.Tables(0).Rows(139 + 2 * p_int16).Item(3) = 4
                    frmMain.FileSavingDataSet.Tables(0).Rows(140 + 2 * p_int16).Item(3) = 40
                Next p_int16
            End If


            ' One pass fills the three other curves, two rows per point: resistive oil pressure in
            ' rows 108-127, engine temperature in rows 42-61 and fuel level in rows 77-96. Their x
            ' text is parsed with Integer.Parse, so a decimal entry such as "12.5" throws and the
            ' function returns False.
            For p_int16 As Integer = 0 To 9
                frmMain.FileSavingDataSet.Tables(0).Rows(108 + 2 * p_int16).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(p_int16).Text))
                ' Each curve's y values are scaled by the multiplier of that curve's first y row
                ' (109, 43 or 78), and that one multiplier applies to all ten points.
                frmMain.FileSavingDataSet.Tables(0).Rows(109 + 2 * p_int16).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(p_int16).Text) * Parameter_array_GC711_R2(109, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(42 + 2 * p_int16).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(p_int16).Text))
                ' Engine temperature y values go through Convert.ToInt16, so they may be negative.
                ' The oil pressure and fuel y values use Convert.ToUInt16 and throw on a negative
                ' product.
                frmMain.FileSavingDataSet.Tables(0).Rows(43 + 2 * p_int16).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(p_int16).Text) * Parameter_array_GC711_R2(43, 5))
                frmMain.FileSavingDataSet.Tables(0).Rows(77 + 2 * p_int16).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(p_int16).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows(78 + 2 * p_int16).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(p_int16).Text) * Parameter_array_GC711_R2(78, 5))
            Next p_int16

            ' Outputs A to F take two rows each, from 159 to 170: first the source, then the
            ' polarity. Both are numbers from GetIntegerFromString and both need a selected item.
            frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 116)
            frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)

            frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 116)
            frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)

            frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 116)
            frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)

            frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 116)
            frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)

            frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 116)
            frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)

            frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 116)
            frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' Timer rows 171-184 are all spin boxes, and each is scaled by the multiplier of its
            ' own row.
            frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC711_R2(171, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC711_R2(172, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC711_R2(173, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC711_R2(174, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC711_R2(175, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC711_R2(176, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC711_R2(177, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC711_R2(178, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC711_R2(179, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_GC711_R2(180, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_GC711_R2(181, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_GC711_R2(182, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_GC711_R2(183, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * Parameter_array_GC711_R2(184, 5))

            ' Both radio buttons are tested, so row 185 gets 1 or 0 only when exactly one of them
            ' is checked. If neither is checked, or both are, row 185 keeps whatever value the
            ' table already held.
            If (frmGenerator.rbAltFitYes.Checked And Not frmGenerator.rbAltFitNo.Checked) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked And Not frmGenerator.rbAltFitYes.Checked) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = 0
            End If

            ' Generator settings occupy rows 186-207. Pole count and AC system are stored as list
            ' indexes.
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = frmGenerator.cbPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = frmGenerator.cbACSys.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC711_R2(188, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC711_R2(189, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = Convert.ToUInt16(CInt(frmGenerator.chAltPhRevDetection.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = Convert.ToUInt16(CInt(frmGenerator.chUVShut.CheckState))
            ' The under- and over-voltage and under- and over-frequency limits follow in rows
            ' 192-207, each as an enable flag row followed by a scaled threshold row.
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC711_R2(193, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = Convert.ToUInt16(CInt(frmGenerator.chUVWar.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC711_R2(195, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = Convert.ToUInt16(CInt(frmGenerator.chOVShut.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC711_R2(197, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = Convert.ToUInt16(CInt(frmGenerator.chOVWar.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC711_R2(199, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = Convert.ToUInt16(CInt(frmGenerator.chUFShut.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC711_R2(201, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = Convert.ToUInt16(CInt(frmGenerator.chUFWar.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC711_R2(203, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = Convert.ToUInt16(CInt(frmGenerator.chOFShut.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC711_R2(205, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = Convert.ToUInt16(CInt(frmGenerator.chOFWar.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC711_R2(207, 5))

            ' Engine settings occupy rows 208-239. Even the start attempt count is multiplied by
            ' its row's multiplier before being stored.
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC711_R2(208, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = Convert.ToUInt16(CInt(frmEngine.chDisOil.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC711_R2(210, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = Convert.ToUInt16(CInt(frmEngine.chPresMonStartSwitch.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = Convert.ToUInt16(CInt(frmEngine.chPresMonStartSensor.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = Convert.ToUInt16(CInt(frmEngine.chDisOilSwitch.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC711_R2(214, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC711_R2(215, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC711_R2(216, 5))
            ' cbChrgAltVolten is read through its CheckState like the check boxes, so it stores 0,
            ' 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = Convert.ToUInt16(CInt(frmEngine.cbChrgAltVolten.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC711_R2(218, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC711_R2(220, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * Parameter_array_GC711_R2(221, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = Convert.ToUInt16(CInt(frmEngine.chUSShut.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC711_R2(223, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC711_R2(224, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC711_R2(225, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC711_R2(226, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC711_R2(227, 5))
            ' The low battery, high battery and charging alternator settings each store an action
            ' index followed by scaled threshold and delay rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC711_R2(229, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC711_R2(230, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC711_R2(232, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC711_R2(233, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC711_R2(235, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC711_R2(236, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC711_R2(237, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = Convert.ToUInt16(CInt(frmEngine.chPHTempEn.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC711_R2(239, 5))
            ' Maintenance rows 240-245 store an action index and a scaled interval for each of the
            ' three filters.
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = frmMaintenance.cbOilAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = Convert.ToUInt16(frmMaintenance.udOilFilter.Value * Parameter_array_GC711_R2(241, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = frmMaintenance.cbAirAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = Convert.ToUInt16(frmMaintenance.udAirFilter.Value * Parameter_array_GC711_R2(243, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = frmMaintenance.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * Parameter_array_GC711_R2(245, 5))
            ' Governor rows 246-272 all come from frmGovernor. Fractional gains rely on the
            ' multiplier: a Kp of 0.25 times 100 stores 25, while a multiplier of 1 would round it
            ' to 0.
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = frmGovernor.cbGovActApp.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC711_R2(247, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = frmGovernor.cbActDir1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC711_R2(249, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC711_R2(250, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC711_R2(251, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC711_R2(252, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC711_R2(253, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC711_R2(254, 5))
            ' The set speed selection at row 255 is the only list in the governor block after the
            ' actuator direction at row 248. Rows 256-272 are scaled spin boxes.
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = frmGovernor.cbSetSpeedSel1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC711_R2(256, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC711_R2(257, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC711_R2(258, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC711_R2(259, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC711_R2(260, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC711_R2(261, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC711_R2(262, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC711_R2(263, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC711_R2(264, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC711_R2(265, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC711_R2(266, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC711_R2(267, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC711_R2(268, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC711_R2(269, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC711_R2(270, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC711_R2(271, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC711_R2(272, 5))

            ' The padded serial number is read as exactly 12 characters, one per row from 273 to
            ' 284. A result shorter than 12 makes ElementAt throw, which ends the run with False.
            Dim t_EngineSerNum As String = StringPadding(frmModule.tbEngineSerNum.Text, 12)
            For t_int16 As Integer = 0 To 11
                ' Asc stores each character's numeric code, so the row holds a number rather than
                ' the character.
                frmMain.FileSavingDataSet.Tables(0).Rows(273 + t_int16).Item(3) = Asc(t_EngineSerNum.ElementAt(t_int16))
            Next t_int16

            ' All ten entries of the shared Aux_Inputs_Strings are reset to the same blank string.
            ' This keeps names from an earlier call from carrying over, and it gives every entry
            ' the same length for the column calculation below.
            For p_int16 As UInt16 = 0 To 9
                Aux_Inputs_Strings(p_int16) = "                    "
            Next p_int16

            Dim StringLeftPadding As Integer
            ' The start column is NumberOfAuxiliaryStings minus half the blank length. CInt rounds
            ' a .5 result to the nearest even number. Because every entry starts from the same
            ' blank string, each pair of lines like this yields the same column.
            StringLeftPadding = CInt(Aux_Inputs_Strings(0).ToString.Length / 2)
            StringLeftPadding = NumberOfAuxiliaryStings - StringLeftPadding

            ' Removing as many characters as the name has and then inserting the name at the same
            ' column overwrites blanks with the name and keeps the total length unchanged. For
            ' example, the 4-character name "Fuel" at column s replaces blanks s to s+3. If s plus
            ' the name length exceeds the blank length, Remove throws and the function returns
            ' False, which limits how long a name can be.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StringLeftPadding, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StringLeftPadding, DigitalInputs.tbDIAName.Text)

            StringLeftPadding = CInt(Aux_Inputs_Strings(1).ToString.Length / 2)
            StringLeftPadding = NumberOfAuxiliaryStings - StringLeftPadding

            ' Input B's name goes through the same overwrite at the same column. Entries 2 to 4
            ' follow with inputs C to E from DigitalInputs.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StringLeftPadding, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StringLeftPadding, DigitalInputs.tbDIBName.Text)

            StringLeftPadding = CInt(Aux_Inputs_Strings(2).ToString.Length / 2)
            StringLeftPadding = NumberOfAuxiliaryStings - StringLeftPadding

            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StringLeftPadding, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StringLeftPadding, DigitalInputs.tbDICName.Text)

            StringLeftPadding = CInt(Aux_Inputs_Strings(3).ToString.Length / 2)
            StringLeftPadding = NumberOfAuxiliaryStings - StringLeftPadding

            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StringLeftPadding, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StringLeftPadding, DigitalInputs.tbDIDName.Text)

            StringLeftPadding = CInt(Aux_Inputs_Strings(4).ToString.Length / 2)
            StringLeftPadding = NumberOfAuxiliaryStings - StringLeftPadding

            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StringLeftPadding, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StringLeftPadding, DigitalInputs.tbDIEName.Text)

            StringLeftPadding = CInt(Aux_Inputs_Strings(5).ToString.Length / 2)
            StringLeftPadding = NumberOfAuxiliaryStings - StringLeftPadding

            ' Entries 5 to 8 take their names from InputSensorCalib text boxes instead of
            ' DigitalInputs, in the order tbDIFName, tbEngTempDIName, tbDIHName, tbDIOName.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StringLeftPadding, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StringLeftPadding, InputSensorCalib.tbDIFName.Text)

            StringLeftPadding = CInt(Aux_Inputs_Strings(6).ToString.Length / 2)
            StringLeftPadding = NumberOfAuxiliaryStings - StringLeftPadding

            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StringLeftPadding, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StringLeftPadding, InputSensorCalib.tbEngTempDIName.Text)

            StringLeftPadding = CInt(Aux_Inputs_Strings(7).ToString.Length / 2)
            StringLeftPadding = NumberOfAuxiliaryStings - StringLeftPadding

            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StringLeftPadding, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StringLeftPadding, InputSensorCalib.tbDIHName.Text)

            StringLeftPadding = CInt(Aux_Inputs_Strings(8).ToString.Length / 2)
            StringLeftPadding = NumberOfAuxiliaryStings - StringLeftPadding

            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StringLeftPadding, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StringLeftPadding, InputSensorCalib.tbDIOName.Text)

            'Profile ID
            StringLeftPadding = CInt(Aux_Inputs_Strings(9).ToString.Length / 2)
            ' Entry 9 holds the profile ID from frmModule, placed at the same column and limited
            ' in length in the same way as the input names.
            StringLeftPadding = NumberOfAuxiliaryStings - StringLeftPadding

            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StringLeftPadding, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StringLeftPadding, frmModule.tbProfileId.Text)

            For p_int16 As UInt16 = 0 To 9
                ' The index 284 + (p + 2) puts entries 0 to 9 into rows 286 to 295, and this
                ' function writes nothing to row 285. These rows store whole strings rather than
                ' numbers. Aux_Inputs_Strings is module-level, so it still holds the padded names
                ' after the function returns.
                frmMain.FileSavingDataSet.Tables(0).Rows(284 + (p_int16 + 2)).Item(3) = Aux_Inputs_Strings(p_int16)

            Next p_int16

        Catch ex As Exception

            ' The exception is discarded, so the caller learns only that the copy failed, not
            ' which control caused it.
            Return False

        End Try

        ' Reached only when every assignment above completed without throwing.
        Return True

    End Function

End Module
