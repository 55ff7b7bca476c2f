' Copies the settings a user has entered on the configuration forms into column 0 of the shared
' Parameter_array_GC1031_R6 table, one row per setting, so that the rest of the program can work
' from that table. Most numeric rows are scaled first by the factor already stored in column 5 of
' a row, usually the same row, and then converted to a 16-bit value. Check boxes become their
' CheckState number, and combo boxes become either their index or a value read from their text by
' GetIntegerFromString. Ten fixed-width label strings for the auxiliary inputs and the profile are
' also rebuilt in Aux_Inputs_Strings32. The column 5 factors have to be in place before the call,
' because every scaled row depends on them.
Partial Module M_GC1031__R6

  ''' <summary>
  ''' Returns True once every row and label has been written. Returns False as soon as any step
  ''' throws, and all rows written before that step keep their new values, so the table can be left
  ''' partly updated.
  ''' </summary>
  Function FinaliseConfiguration_GC1031_R6() As Boolean
    Try
      ' t1 is used three times in turn: for the first event's start time, as the loop counter for
      ' the calibration curves, and as the insertion offset for the labels. The value written to
      ' row 16 is saved before the loops change t1, so the reuse is harmless.
      Dim i As UInt16 : Dim t1 As Integer = 0 : Dim t2 = 0 : Dim t3 = 0

      ' Combo-box rows hold the zero-based SelectedIndex, so the order of the items in each list
      ' decides the stored code. WinForms reports -1 when nothing is selected.
      Parameter_array_GC1031_R6(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
      ' CUInt of a CheckState stores 0 for Unchecked, 1 for Checked and 2 for Indeterminate.
      Parameter_array_GC1031_R6(1, 0) = CUInt(frmModule.chPowerOnLampTest.CheckState)  ' Power On Lamp Test
      Parameter_array_GC1031_R6(2, 0) = CUInt(frmModule.chDeepSleepEn.CheckState)   'deep sleep enable
      Parameter_array_GC1031_R6(3, 0) = CUInt(frmModule.chHistogramEn.CheckState)
      Parameter_array_GC1031_R6(4, 0) = CUInt(frmModule.chAutoClearWarningEnable.CheckState)
      Parameter_array_GC1031_R6(5, 0) = frmModule.cbLanguage.SelectedIndex
      ' This value is converted with CShort, so it is stored as signed, unlike the CUShort
      ' conversions used for most scaled rows.
      Parameter_array_GC1031_R6(6, 0) = CShort(frmModule.udContrast.Value)
      Parameter_array_GC1031_R6(7, 0) = CUInt(frmModule.chPowerSaveMode.CheckState)
      Parameter_array_GC1031_R6(8, 0) = frmModule.cbCommMode.SelectedIndex
      ' Val reads only the leading number in the text, so "12abc" gives 12 and empty text gives 0.
      ' CInt then rounds any fraction.
      Parameter_array_GC1031_R6(9, 0) = CInt(Val(frmModule.udMBSlave.Text))
      ' The row index here comes from the constant NumberOfAuxiliaryStings1X, not from a literal,
      ' so this setting's row follows that constant.
      Parameter_array_GC1031_R6(NumberOfAuxiliaryStings1X, 0) = frmModule.cbMBBaudrate.SelectedIndex
      Parameter_array_GC1031_R6(11, 0) = frmModule.cbParityBit.SelectedIndex
      Parameter_array_GC1031_R6(12, 0) = frmModule.cbexOption.SelectedIndex


      'events
      Parameter_array_GC1031_R6(13, 0) = frmModule.cbCycl.SelectedIndex
      ' The selected item's text is converted by GetIntegerFromString, and the second argument
      ' depends on the group: &HC8 here, &H18 for digital input sources, &H6C and &HA7 for output
      ' source and polarity. If nothing is selected, SelectedItem is Nothing and ToString throws,
      ' so the method returns False.
      Parameter_array_GC1031_R6(14, 0) = GetIntegerFromString(frmModule.cbEvOcc.SelectedItem.ToString, &HC8)
      ' What row 15 means depends on the occurrence choice. With occurrence index 0 it holds the
      ' day combo's index. Otherwise it holds the numeric day from ndEvDay.
      If frmModule.cbEvOcc.SelectedIndex = 0 Then
        Parameter_array_GC1031_R6(15, 0) = frmModule.cbEvDay.SelectedIndex
      Else
        Parameter_array_GC1031_R6(15, 0) = CUShort(frmModule.ndEvDay.Value)
      End If


      ' The start time is packed as hours × 100 + minutes, so 14:30 becomes 1430. Valid values run
      ' from 0 to 2359, and seconds are dropped.
      t1 = frmModule.dpStart.Value.Hour * 100
      t1 += frmModule.dpStart.Value.Minute
      Parameter_array_GC1031_R6(16, 0) = t1


      Parameter_array_GC1031_R6(17, 0) = CUInt(frmModule.chbECOcise.CheckState)
      Parameter_array_GC1031_R6(18, 0) = frmModule.cb45minBO.SelectedIndex

      ' second event
      Parameter_array_GC1031_R6(19, 0) = frmModule.cbEvMon1.SelectedIndex
      Parameter_array_GC1031_R6(20, 0) = CUShort(frmModule.ndEvDay1.Value)
      ' The second event uses the same HHMM packing: 07:05 gives 7 × 100 + 5 = 705.
      t2 = frmModule.dpEvStart1.Value.Hour * 100
      t2 += frmModule.dpEvStart1.Value.Minute
      Parameter_array_GC1031_R6(21, 0) = CInt(t2)

      ' third event 
      Parameter_array_GC1031_R6(22, 0) = frmModule.cbEvMon2.SelectedIndex
      Parameter_array_GC1031_R6(23, 0) = CUShort(frmModule.ndEvDay2.Value)
      ' The third event's start time is packed in the same way and stored in row 24.
      t3 = frmModule.dpEvStart2.Value.Hour * 100
      t3 += frmModule.dpEvStart2.Value.Minute
      Parameter_array_GC1031_R6(24, 0) = CInt(t3)

      'Digital inputs
      Parameter_array_GC1031_R6(25, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, &H18)
      Parameter_array_GC1031_R6(26, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
      Parameter_array_GC1031_R6(27, 0) = DigitalInputs.cbDIAAction.SelectedIndex
      Parameter_array_GC1031_R6(28, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
      ' The delay is scaled by the factor in row 29, column 5. With a factor of 10, a 2.5 delay is
      ' stored as 25. CUShort rounds to the nearest even number at .5 and throws outside 0 to
      ' 65535, which makes the method return False.
      Parameter_array_GC1031_R6(29, 0) = CUShort(DigitalInputs.udDIADelay.Value * Parameter_array_GC1031_R6(29, 5))


      Parameter_array_GC1031_R6(30, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, &H18)
      Parameter_array_GC1031_R6(31, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
      Parameter_array_GC1031_R6(32, 0) = DigitalInputs.cbDIBAction.SelectedIndex
      Parameter_array_GC1031_R6(33, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
      Parameter_array_GC1031_R6(34, 0) = CUShort(DigitalInputs.udDIBDelay.Value * Parameter_array_GC1031_R6(34, 5))


      Parameter_array_GC1031_R6(35, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, &H18)
      Parameter_array_GC1031_R6(36, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
      Parameter_array_GC1031_R6(37, 0) = DigitalInputs.cbDICAction.SelectedIndex
      Parameter_array_GC1031_R6(38, 0) = DigitalInputs.cbDICActiv.SelectedIndex
      Parameter_array_GC1031_R6(39, 0) = CUShort(DigitalInputs.udDICDelay.Value * Parameter_array_GC1031_R6(39, 5))

      Parameter_array_GC1031_R6(40, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, &H18)
      Parameter_array_GC1031_R6(41, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
      Parameter_array_GC1031_R6(42, 0) = DigitalInputs.cbDIDAction.SelectedIndex
      Parameter_array_GC1031_R6(43, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
      Parameter_array_GC1031_R6(44, 0) = CUShort(DigitalInputs.udDIDDelay.Value * Parameter_array_GC1031_R6(44, 5))

      Parameter_array_GC1031_R6(45, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, &H18)
      Parameter_array_GC1031_R6(46, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
      Parameter_array_GC1031_R6(47, 0) = DigitalInputs.cbDIEAction.SelectedIndex
      Parameter_array_GC1031_R6(48, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
      Parameter_array_GC1031_R6(49, 0) = CUShort(DigitalInputs.udDIEDelay.Value * Parameter_array_GC1031_R6(49, 5))

      'HWT Digital Input
      Parameter_array_GC1031_R6(51, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, &H18)
      Parameter_array_GC1031_R6(52, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
      Parameter_array_GC1031_R6(53, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
      Parameter_array_GC1031_R6(54, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
      Parameter_array_GC1031_R6(55, 0) = CUShort(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC1031_R6(55, 5))

      'DIH
      Parameter_array_GC1031_R6(78, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, &H18)
      Parameter_array_GC1031_R6(79, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
      Parameter_array_GC1031_R6(80, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
      Parameter_array_GC1031_R6(81, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
      Parameter_array_GC1031_R6(82, 0) = CUShort(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC1031_R6(82, 5))

      'LOP Resistive Digital Input
      Parameter_array_GC1031_R6(113, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, &H18)
      Parameter_array_GC1031_R6(114, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
      Parameter_array_GC1031_R6(115, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
      Parameter_array_GC1031_R6(116, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
      Parameter_array_GC1031_R6(117, 0) = CUShort(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC1031_R6(117, 5))

      'Analog inputs
      Parameter_array_GC1031_R6(50, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
      Parameter_array_GC1031_R6(77, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
      Parameter_array_GC1031_R6(112, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex

      Parameter_array_GC1031_R6(56, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

      Parameter_array_GC1031_R6(83, 0) = CUInt(InputSensorCalib.chFlsShutdownEnable.CheckState)
      ' The fuel rows in this group are scaled by their own row's column 5 factor, as in the delay
      ' example.
      Parameter_array_GC1031_R6(84, 0) = CUShort(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC1031_R6(84, 5))


      Parameter_array_GC1031_R6(85, 0) = CUInt(InputSensorCalib.chFlsWarningEnable.CheckState)
      Parameter_array_GC1031_R6(86, 0) = CUShort(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC1031_R6(86, 5))

      Parameter_array_GC1031_R6(87, 0) = CUShort(InputSensorCalib.udFuelCap.Value * Parameter_array_GC1031_R6(87, 5))
      Parameter_array_GC1031_R6(88, 0) = CUInt(InputSensorCalib.chFuelTheftAlarm.CheckState)
      Parameter_array_GC1031_R6(89, 0) = CUShort(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC1031_R6(89, 5))
      Parameter_array_GC1031_R6(90, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
      Parameter_array_GC1031_R6(91, 0) = InputSensorCalib.cbFlsReference.SelectedIndex


      Parameter_array_GC1031_R6(118, 0) = CUInt(InputSensorCalib.chLOPShutDownEnable.CheckState)
      Parameter_array_GC1031_R6(119, 0) = CUShort(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC1031_R6(119, 5))


      Parameter_array_GC1031_R6(120, 0) = CUInt(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
      Parameter_array_GC1031_R6(121, 0) = CUShort(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC1031_R6(121, 5))
      Parameter_array_GC1031_R6(122, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

      For t1 = 0 To 9
        ' Each pass writes one (x, y) point into three 20-row curve tables at once: LOP in rows
        ' 123 to 142, engine temperature in rows 57 to 76, and fuel level in rows 92 to 111. The x
        ' value of point k goes to base + 2k and the y value to base + 2k + 1. The x text must be
        ' a whole number, because Int32.Parse rejects "1.5", and any rejected text ends the method
        ' with False.
        Parameter_array_GC1031_R6(123 + (2 * t1), 0) = CUShort(Int32.Parse(InputSensorCalib.tbLOPx(t1).Text))
        ' Every LOP y point is scaled by the factor stored for row 124, the first y row, and not
        ' by its own row's factor.
        Parameter_array_GC1031_R6(124 + (2 * t1), 0) = CUShort(Double.Parse(InputSensorCalib.tbLOPy(t1).Text) * Parameter_array_GC1031_R6(124, 5))

        Parameter_array_GC1031_R6(57 + (2 * t1), 0) = CUShort(Int32.Parse(InputSensorCalib.tbETx(t1).Text))
        ' The temperature y points are not scaled. Instead 273 is added and the result is kept as
        ' a signed value, so a typed 25 is stored as 298 and -40 as 233.
        Parameter_array_GC1031_R6(58 + (2 * t1), 0) = CShort(Double.Parse(InputSensorCalib.tbETy(t1).Text) + 273)

        Parameter_array_GC1031_R6(92 + (2 * t1), 0) = CUShort(Int32.Parse(InputSensorCalib.tbFLSx(t1).Text))
        ' Every fuel level y point uses the factor from row 93, the first y row of that table.
        Parameter_array_GC1031_R6(93 + (2 * t1), 0) = CUShort(Double.Parse(InputSensorCalib.tbFLSy(t1).Text) * Parameter_array_GC1031_R6(93, 5))
      Next

      'S4 sensor digital input
      Parameter_array_GC1031_R6(143, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
      Parameter_array_GC1031_R6(144, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, &H18)
      Parameter_array_GC1031_R6(145, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex()
      Parameter_array_GC1031_R6(146, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex()
      Parameter_array_GC1031_R6(147, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex()
      Parameter_array_GC1031_R6(148, 0) = CUShort(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC1031_R6(148, 5))

      'S4 shutdown 
      Parameter_array_GC1031_R6(149, 0) = CUInt(InputSensorCalib.chS4ShutdownEnable.CheckState)
      ' The S4 shutdown threshold is scaled by the factor stored for row 119, the LOP shutdown
      ' threshold. Changing that factor therefore changes both rows.
      Parameter_array_GC1031_R6(150, 0) = CUShort(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC1031_R6(119, 5))


      Parameter_array_GC1031_R6(151, 0) = CUInt(InputSensorCalib.chS4WarningEnable.CheckState)
      ' The S4 warning threshold likewise uses row 121's factor, which it shares with the LOP
      ' warning threshold.
      Parameter_array_GC1031_R6(152, 0) = CUShort(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC1031_R6(121, 5))
      Parameter_array_GC1031_R6(153, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

      ' The curve format is chosen by matching the selected item's exact text. Renaming either
      ' list entry sends the choice to the default branch.
      If InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP 4-20mA Sensor" Then
        For t1 = 0 To 9
          ' For the 4-20mA choice, both x and y are scaled by the factors of rows 154 and 155 and
          ' stored signed.
          Parameter_array_GC1031_R6(154 + (2 * t1), 0) = CShort(Double.Parse(InputSensorCalib.tbS4x(t1).Text) * Parameter_array_GC1031_R6(154, 5))
          Parameter_array_GC1031_R6(155 + (2 * t1), 0) = CShort(Double.Parse(InputSensorCalib.tbS4y(t1).Text) * Parameter_array_GC1031_R6(155, 5))
        Next 't1
      ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
        For t1 = 0 To 9
          ' For the 0-5V choice, x is multiplied by a fixed 10 and not by a factor, so 2.5 V is
          ' stored as 25. The y values still use row 155's factor.
          Parameter_array_GC1031_R6(154 + (2 * t1), 0) = CUShort(Double.Parse(InputSensorCalib.tbS4x(t1).Text) * 10)
          Parameter_array_GC1031_R6(155 + (2 * t1), 0) = CShort(Double.Parse(InputSensorCalib.tbS4y(t1).Text) * Parameter_array_GC1031_R6(155, 5))
        Next 't1
      Else
        For t1 = 0 To 9
          ' Any other sensor choice fills all ten points with the pair 40 and 100, and ignores
          ' whatever is in the text boxes.
          Parameter_array_GC1031_R6(154 + (2 * t1), 0) = 40      'default
          Parameter_array_GC1031_R6(155 + (2 * t1), 0) = 100      'default
        Next 't1
      End If

      'Digital Outputs
      Parameter_array_GC1031_R6(174, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, &H6C)
      Parameter_array_GC1031_R6(175, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, &HA7)
      Parameter_array_GC1031_R6(176, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, &H6C)
      Parameter_array_GC1031_R6(177, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, &HA7)
      Parameter_array_GC1031_R6(178, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, &H6C)
      Parameter_array_GC1031_R6(179, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, &HA7)
      Parameter_array_GC1031_R6(180, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, &H6C)
      Parameter_array_GC1031_R6(181, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, &HA7)
      Parameter_array_GC1031_R6(182, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, &H6C)
      Parameter_array_GC1031_R6(183, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, &HA7)
      Parameter_array_GC1031_R6(184, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, &H6C)
      Parameter_array_GC1031_R6(185, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, &HA7)

      'frmTimers
      Parameter_array_GC1031_R6(186, 0) = CUShort(frmTimers.udCrankTime.Value * Parameter_array_GC1031_R6(186, 5))
      Parameter_array_GC1031_R6(187, 0) = CUShort(frmTimers.udCrankRest.Value * Parameter_array_GC1031_R6(187, 5))
      Parameter_array_GC1031_R6(188, 0) = CUShort(frmTimers.udManStartDelay.Value * Parameter_array_GC1031_R6(188, 5))
      Parameter_array_GC1031_R6(189, 0) = CUShort(frmTimers.udAutoStartDelay.Value * Parameter_array_GC1031_R6(189, 5))
      Parameter_array_GC1031_R6(190, 0) = CUShort(frmTimers.udMonOn.Value * Parameter_array_GC1031_R6(190, 5))
      Parameter_array_GC1031_R6(191, 0) = CUShort(frmTimers.udMainsTrans.Value * Parameter_array_GC1031_R6(191, 5))
      Parameter_array_GC1031_R6(192, 0) = CUShort(frmTimers.udGenTrans.Value * Parameter_array_GC1031_R6(192, 5))
      Parameter_array_GC1031_R6(193, 0) = CUShort(frmTimers.udWarmUpDelay.Value * Parameter_array_GC1031_R6(193, 5))
      Parameter_array_GC1031_R6(194, 0) = CUShort(frmTimers.udReturnDelay.Value * Parameter_array_GC1031_R6(194, 5))
      Parameter_array_GC1031_R6(195, 0) = CUShort(frmTimers.udCoolTime.Value * Parameter_array_GC1031_R6(195, 5))
      Parameter_array_GC1031_R6(196, 0) = CUShort(frmTimers.udFailStop.Value * Parameter_array_GC1031_R6(196, 5))
      Parameter_array_GC1031_R6(197, 0) = CUShort(frmTimers.udStopSol.Value * Parameter_array_GC1031_R6(197, 5))
      Parameter_array_GC1031_R6(198, 0) = CUShort(frmTimers.udTransTime.Value * Parameter_array_GC1031_R6(198, 5))
      Parameter_array_GC1031_R6(199, 0) = CUShort(frmTimers.udPowerSave.Value * Parameter_array_GC1031_R6(199, 5))
      Parameter_array_GC1031_R6(200, 0) = CUShort(frmTimers.udPageDisplay.Value * Parameter_array_GC1031_R6(200, 5))
      Parameter_array_GC1031_R6(201, 0) = CUShort(frmTimers.udDeepSleep.Value * Parameter_array_GC1031_R6(201, 5))
      Parameter_array_GC1031_R6(202, 0) = CUShort(frmTimers.udAudAlarm.Value * Parameter_array_GC1031_R6(202, 5))
      Parameter_array_GC1031_R6(203, 0) = CUShort(frmTimers.udTestMode.Value * Parameter_array_GC1031_R6(203, 5))


      'Genset
      If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
        Parameter_array_GC1031_R6(204, 0) = 1
      ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
        Parameter_array_GC1031_R6(204, 0) = 0
      End If


      Parameter_array_GC1031_R6(205, 0) = frmGenerator.cbPoles.SelectedIndex
      Parameter_array_GC1031_R6(206, 0) = frmGenerator.cbACSys.SelectedIndex
      Parameter_array_GC1031_R6(207, 0) = CUShort(frmGenerator.udLoadVolt.Value * Parameter_array_GC1031_R6(207, 5))
      Parameter_array_GC1031_R6(208, 0) = CUShort(frmGenerator.udLoadFreq.Value * Parameter_array_GC1031_R6(208, 5))
      Parameter_array_GC1031_R6(209, 0) = CUInt(frmGenerator.chAltPhRevDetection.CheckState)
      Parameter_array_GC1031_R6(210, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex


      Parameter_array_GC1031_R6(211, 0) = CUInt(frmGenerator.cbLMAutoLoadTfr.CheckState)

      Parameter_array_GC1031_R6(212, 0) = CUShort(frmGenerator.udNominalVoltage.Value * Parameter_array_GC1031_R6(212, 5))
      Parameter_array_GC1031_R6(213, 0) = CUShort(frmGenerator.udNominalFreq.Value * Parameter_array_GC1031_R6(213, 5))
      Parameter_array_GC1031_R6(214, 0) = CUInt(frmGenerator.chUVShut.CheckState)
      Parameter_array_GC1031_R6(215, 0) = CUShort(frmGenerator.udUVShutTh.Value * Parameter_array_GC1031_R6(215, 5))
      Parameter_array_GC1031_R6(216, 0) = CUInt(frmGenerator.chUVWar.CheckState)
      ' Each warning threshold here is scaled by the factor of the matching shutdown row: row 217
      ' uses 215, row 221 uses 219, row 225 uses 223 and row 229 uses 227.
      Parameter_array_GC1031_R6(217, 0) = CUShort(frmGenerator.udUVWarTh.Value * Parameter_array_GC1031_R6(215, 5))
      Parameter_array_GC1031_R6(218, 0) = CUInt(frmGenerator.chOVShut.CheckState)
      Parameter_array_GC1031_R6(219, 0) = CUShort(frmGenerator.udOVShutTh.Value * Parameter_array_GC1031_R6(219, 5))
      Parameter_array_GC1031_R6(220, 0) = CUInt(frmGenerator.chOVWar.CheckState)
      Parameter_array_GC1031_R6(221, 0) = CUShort(frmGenerator.udOVWarTh.Value * Parameter_array_GC1031_R6(219, 5))
      Parameter_array_GC1031_R6(222, 0) = CUInt(frmGenerator.chUFShut.CheckState)
      Parameter_array_GC1031_R6(223, 0) = CUShort(frmGenerator.udUFShutTh.Value * Parameter_array_GC1031_R6(223, 5))
      Parameter_array_GC1031_R6(224, 0) = CUInt(frmGenerator.chUFWar.CheckState)
      Parameter_array_GC1031_R6(225, 0) = CUShort(frmGenerator.udUFWarTh.Value * Parameter_array_GC1031_R6(223, 5))
      Parameter_array_GC1031_R6(226, 0) = CUInt(frmGenerator.chOFShut.CheckState)
      Parameter_array_GC1031_R6(227, 0) = CUShort(frmGenerator.udOFShutTh.Value * Parameter_array_GC1031_R6(227, 5))
      Parameter_array_GC1031_R6(228, 0) = CUInt(frmGenerator.chOFWar.CheckState)
      Parameter_array_GC1031_R6(229, 0) = CUShort(frmGenerator.udOFWarTh.Value * Parameter_array_GC1031_R6(227, 5))
      Parameter_array_GC1031_R6(230, 0) = CUShort(frmGenerator.udCTPri.Value * Parameter_array_GC1031_R6(230, 5))
      Parameter_array_GC1031_R6(231, 0) = frmGenerator.cbOCAction.SelectedIndex
      Parameter_array_GC1031_R6(232, 0) = CUShort(frmGenerator.udOCTh.Value * Parameter_array_GC1031_R6(232, 5))
      Parameter_array_GC1031_R6(233, 0) = CUShort(frmGenerator.udOCDelay.Value * Parameter_array_GC1031_R6(233, 5))
      Parameter_array_GC1031_R6(234, 0) = frmGenerator.cbCTLocation.SelectedIndex
      Parameter_array_GC1031_R6(235, 0) = CUShort(frmGenerator.udGenRate.Value * Parameter_array_GC1031_R6(235, 5))
      Parameter_array_GC1031_R6(236, 0) = frmGenerator.cbOLAction.SelectedIndex
      Parameter_array_GC1031_R6(237, 0) = CUShort(frmGenerator.udLoadMonTh.Value * Parameter_array_GC1031_R6(237, 5))
      Parameter_array_GC1031_R6(238, 0) = CUShort(frmGenerator.udOLDelay.Value * Parameter_array_GC1031_R6(238, 5))
      Parameter_array_GC1031_R6(239, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
      Parameter_array_GC1031_R6(240, 0) = CUShort(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC1031_R6(240, 5))
      Parameter_array_GC1031_R6(241, 0) = CUShort(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC1031_R6(241, 5))
      Parameter_array_GC1031_R6(242, 0) = CUInt(frmGenerator.chExtOLTripEn.CheckState)
      Parameter_array_GC1031_R6(243, 0) = CUShort(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC1031_R6(243, 5))


      'mains
      Parameter_array_GC1031_R6(244, 0) = CUInt(frmMains.chMainsMonEn.CheckState)
      Parameter_array_GC1031_R6(245, 0) = frmMains.cbMainsSys11.SelectedIndex
      Parameter_array_GC1031_R6(246, 0) = CUInt(frmMains.cbMainsPhRevDetection.CheckState)
      Parameter_array_GC1031_R6(247, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex

      Parameter_array_GC1031_R6(248, 0) = CUInt(frmMains.chUVEnable.CheckState)
      ' Within each mains trip/return pair, each row is scaled by the other row's factor: row 249
      ' uses 250's and row 250 uses 249's, and the same holds for rows 252/253, 255/256 and
      ' 258/259.
      Parameter_array_GC1031_R6(249, 0) = CUShort(frmMains.udUVTrip.Value * Parameter_array_GC1031_R6(250, 5))
      Parameter_array_GC1031_R6(250, 0) = CUShort(frmMains.udUVReturn.Value * Parameter_array_GC1031_R6(249, 5))
      Parameter_array_GC1031_R6(251, 0) = CUInt(frmMains.chOVEnable.CheckState)
      Parameter_array_GC1031_R6(252, 0) = CUShort(frmMains.udOVTrip.Value * Parameter_array_GC1031_R6(253, 5))
      Parameter_array_GC1031_R6(253, 0) = CUShort(frmMains.udOVReturn.Value * Parameter_array_GC1031_R6(252, 5))
      Parameter_array_GC1031_R6(254, 0) = CUInt(frmMains.chUFEnable.CheckState)
      Parameter_array_GC1031_R6(255, 0) = CUShort(frmMains.udUFTrip.Value * Parameter_array_GC1031_R6(256, 5))
      Parameter_array_GC1031_R6(256, 0) = CUShort(frmMains.udUFReturn.Value * Parameter_array_GC1031_R6(255, 5))
      Parameter_array_GC1031_R6(257, 0) = CUInt(frmMains.chOFEnable.CheckState)
      Parameter_array_GC1031_R6(258, 0) = CUShort(frmMains.udOFTrip.Value * Parameter_array_GC1031_R6(259, 5))
      Parameter_array_GC1031_R6(259, 0) = CUShort(frmMains.udOFReturn.Value * Parameter_array_GC1031_R6(258, 5))

      ' The engine rows from 260 to 282 follow the same pattern. Check boxes are stored as their
      ' CheckState number, combos as their index, and numbers as value × own factor converted with
      ' CUShort.
      Parameter_array_GC1031_R6(260, 0) = CUShort(frmEngine.udStartAttempts.Value * Parameter_array_GC1031_R6(260, 5))
      Parameter_array_GC1031_R6(261, 0) = CUInt(frmEngine.chDisOil.CheckState)
      Parameter_array_GC1031_R6(262, 0) = CUShort(frmEngine.udDisOilTh.Value * Parameter_array_GC1031_R6(262, 5))

      Parameter_array_GC1031_R6(263, 0) = CUInt(frmEngine.chPresMonStartSwitch.CheckState)
      Parameter_array_GC1031_R6(264, 0) = CUInt(frmEngine.chPresMonStartSensor.CheckState)
      Parameter_array_GC1031_R6(265, 0) = CUInt(frmEngine.chDisOilSwitch.CheckState)
      Parameter_array_GC1031_R6(266, 0) = CUShort(frmEngine.udPresTranTime.Value * Parameter_array_GC1031_R6(266, 5))
      Parameter_array_GC1031_R6(267, 0) = CUShort(frmEngine.udDisFreq.Value * Parameter_array_GC1031_R6(267, 5))
      Parameter_array_GC1031_R6(268, 0) = CUShort(frmEngine.udDisSpeed.Value * Parameter_array_GC1031_R6(268, 5))
      Parameter_array_GC1031_R6(269, 0) = frmEngine.cbEngineSpeed.SelectedIndex
      Parameter_array_GC1031_R6(270, 0) = CUShort(frmEngine.udTeeth.Value * Parameter_array_GC1031_R6(270, 5))
      Parameter_array_GC1031_R6(271, 0) = CUInt(frmEngine.chUSShut.CheckState)
      Parameter_array_GC1031_R6(272, 0) = CUShort(frmEngine.udUSShutTh.Value * Parameter_array_GC1031_R6(272, 5))
      Parameter_array_GC1031_R6(273, 0) = CUShort(frmEngine.udUSShutDelay.Value * Parameter_array_GC1031_R6(273, 5))
      Parameter_array_GC1031_R6(274, 0) = CUShort(frmEngine.udOSShutTh.Value * Parameter_array_GC1031_R6(274, 5))
      Parameter_array_GC1031_R6(275, 0) = CUShort(frmEngine.udOSShutDelay.Value * Parameter_array_GC1031_R6(275, 5))
      Parameter_array_GC1031_R6(276, 0) = CUShort(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC1031_R6(276, 5))
      Parameter_array_GC1031_R6(277, 0) = frmEngine.cbLowBatAction.SelectedIndex
      Parameter_array_GC1031_R6(278, 0) = CUShort(frmEngine.udLowBatTh.Value * Parameter_array_GC1031_R6(278, 5))
      Parameter_array_GC1031_R6(279, 0) = CUShort(frmEngine.udLowBatDelay.Value * Parameter_array_GC1031_R6(279, 5))
      Parameter_array_GC1031_R6(280, 0) = frmEngine.cbHighBatAction.SelectedIndex
      Parameter_array_GC1031_R6(281, 0) = CUShort(frmEngine.udHighBatTh.Value * Parameter_array_GC1031_R6(281, 5))
      Parameter_array_GC1031_R6(282, 0) = CUShort(frmEngine.udHighBatDelay.Value * Parameter_array_GC1031_R6(282, 5))

      Parameter_array_GC1031_R6(283, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
      Parameter_array_GC1031_R6(284, 0) = CUShort(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC1031_R6(284, 5))
      ' The due date is split into day, month and year rows, 285 to 287, and each part is
      ' multiplied by its own row's factor.
      Parameter_array_GC1031_R6(285, 0) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC1031_R6(285, 5))
      Parameter_array_GC1031_R6(286, 0) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC1031_R6(286, 5))
      ' The year fits only while year × factor stays within 65535. A larger product throws and the
      ' method returns False.
      Parameter_array_GC1031_R6(287, 0) = CUShort(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC1031_R6(287, 5))

      ' The governor rows from 288 to 312 each use their own row's factor. Fractional gains such
      ' as kp, ki and kd keep their decimals only in proportion to that factor, because CUShort
      ' rounds the product.
      Parameter_array_GC1031_R6(288, 0) = frmGovernor.cbGovActApp.SelectedIndex
      Parameter_array_GC1031_R6(289, 0) = CUShort(frmGovernor.udActSpeed1.Value * Parameter_array_GC1031_R6(289, 5))
      Parameter_array_GC1031_R6(290, 0) = frmGovernor.cbActDir1.SelectedIndex
      Parameter_array_GC1031_R6(291, 0) = CUShort(frmGovernor.udCrankBoost1.Value * Parameter_array_GC1031_R6(291, 5))
      Parameter_array_GC1031_R6(292, 0) = CUShort(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC1031_R6(292, 5))
      Parameter_array_GC1031_R6(293, 0) = CUShort(frmGovernor.udInitLowSpd.Value * Parameter_array_GC1031_R6(293, 5))


      Parameter_array_GC1031_R6(294, 0) = CUShort(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC1031_R6(294, 5))
      Parameter_array_GC1031_R6(295, 0) = CUShort(frmGovernor.udRampUpTime.Value * Parameter_array_GC1031_R6(295, 5))
      Parameter_array_GC1031_R6(296, 0) = CUShort(frmGovernor.udPIDOnTime.Value * Parameter_array_GC1031_R6(296, 5))
      Parameter_array_GC1031_R6(297, 0) = CUShort(frmGovernor.udkp.Value * Parameter_array_GC1031_R6(297, 5))
      Parameter_array_GC1031_R6(298, 0) = CUShort(frmGovernor.udki.Value * Parameter_array_GC1031_R6(298, 5))
      Parameter_array_GC1031_R6(299, 0) = CUShort(frmGovernor.udkd.Value * Parameter_array_GC1031_R6(299, 5))
      Parameter_array_GC1031_R6(300, 0) = CUInt(frmGovernor.chColdSwEn.CheckState)
      Parameter_array_GC1031_R6(301, 0) = CUShort(frmGovernor.udColdSwAngle.Value * Parameter_array_GC1031_R6(301, 5))
      Parameter_array_GC1031_R6(302, 0) = frmGovernor.cbSetSpeedSel1.SelectedIndex
      Parameter_array_GC1031_R6(303, 0) = CUShort(frmGovernor.udDroop1.Value * Parameter_array_GC1031_R6(303, 5))
      Parameter_array_GC1031_R6(304, 0) = CUShort(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC1031_R6(304, 5))
      Parameter_array_GC1031_R6(305, 0) = CUShort(frmGovernor.udGenPIDKp.Value * Parameter_array_GC1031_R6(305, 5))
      Parameter_array_GC1031_R6(306, 0) = CUShort(frmGovernor.udGenPIDKi.Value * Parameter_array_GC1031_R6(306, 5))


      Parameter_array_GC1031_R6(307, 0) = CUShort(frmGovernor.udGenPIDKd.Value * Parameter_array_GC1031_R6(307, 5))
      Parameter_array_GC1031_R6(308, 0) = CUShort(frmGovernor.udGenDither.Value * Parameter_array_GC1031_R6(308, 5))
      Parameter_array_GC1031_R6(309, 0) = CUShort(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC1031_R6(309, 5))
      Parameter_array_GC1031_R6(310, 0) = CUShort(frmGovernor.udGenLoadFact.Value * Parameter_array_GC1031_R6(310, 5))
      Parameter_array_GC1031_R6(311, 0) = CUShort(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC1031_R6(311, 5))

      Parameter_array_GC1031_R6(312, 0) = CUShort(frmGovernor.udRunSteps.Value * Parameter_array_GC1031_R6(312, 5))



      ' All ten labels are first reset to the same blank literal, so a shorter new name cannot
      ' leave characters from an earlier one behind.
      For i = 0 To 9
        Aux_Inputs_Strings32(i) = "                                "
      Next i
      ' Half the blank's length is taken from 16 to get the insertion column, and the / operator
      ' produces a Double that CInt rounds. For a 32-character blank this gives 16 − 16 = 0, so
      ' the name starts at column 0.
      t1 = CInt((Aux_Inputs_Strings32(0).ToString.Length) / 2)
      t1 = 16 - t1
      ' Removing as many blanks as the name has characters and then inserting the name keeps the
      ' label's length unchanged. For example, "FUEL" followed by 28 blanks is still 32
      ' characters. A name longer than the blanks left after the offset makes Remove throw, and
      ' the method returns False.
      Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(t1, DigitalInputs.tbDIAName.Text.Length)
      Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(t1, DigitalInputs.tbDIAName.Text)
      t1 = CInt((Aux_Inputs_Strings32(1).ToString.Length) / 2)
      t1 = 16 - t1
      Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(t1, DigitalInputs.tbDIBName.Text.Length)
      Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(t1, DigitalInputs.tbDIBName.Text)
      t1 = CInt((Aux_Inputs_Strings32(2).ToString.Length) / 2)
      t1 = 16 - t1
      Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(t1, DigitalInputs.tbDICName.Text.Length)
      Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(t1, DigitalInputs.tbDICName.Text)
      t1 = CInt((Aux_Inputs_Strings32(3).ToString.Length) / 2)
      t1 = 16 - t1
      Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(t1, DigitalInputs.tbDIDName.Text.Length)
      Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(t1, DigitalInputs.tbDIDName.Text)
      t1 = CInt((Aux_Inputs_Strings32(4).ToString.Length) / 2)
      t1 = 16 - t1
      Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(t1, DigitalInputs.tbDIEName.Text.Length)
      Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(t1, DigitalInputs.tbDIEName.Text)
      t1 = CInt((Aux_Inputs_Strings32(5).ToString.Length) / 2)
      t1 = 16 - t1
      ' Labels 5 to 8 take their names from the sensor calibration form, not from the digital
      ' inputs form.
      Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(t1, InputSensorCalib.tbDIFName.Text.Length)
      Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(t1, InputSensorCalib.tbDIFName.Text)
      t1 = CInt((Aux_Inputs_Strings32(6).ToString.Length) / 2)
      t1 = 16 - t1
      Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(t1, InputSensorCalib.tbEngTempDIName.Text.Length)
      Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(t1, InputSensorCalib.tbEngTempDIName.Text)
      t1 = CInt((Aux_Inputs_Strings32(7).ToString.Length) / 2)
      t1 = 16 - t1
      Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(t1, InputSensorCalib.tbDIHName.Text.Length)
      Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(t1, InputSensorCalib.tbDIHName.Text)
      t1 = CInt((Aux_Inputs_Strings32(8).ToString.Length) / 2)
      t1 = 16 - t1
      Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(t1, InputSensorCalib.tbS4DigitalInputName.Text.Length)
      Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(t1, InputSensorCalib.tbS4DigitalInputName.Text)
      t1 = CInt((Aux_Inputs_Strings32(9).ToString.Length) / 2)
      t1 = 16 - t1
      ' The last slot holds the profile ID text, built with the same remove-and-insert padding as
      ' the input names.
      Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(t1, frmModule.tbProfileId.Text.Length)
      Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(t1, frmModule.tbProfileId.Text)

    Catch ex As Exception
      ' Any exception, whether from parsing, a conversion overflow, an empty selection or an
      ' over-long name, ends up here. No error details are passed back; the caller gets only
      ' False.
      Return False
    End Try
    ' This point is reached only when every assignment above has succeeded.
    Return True
  End Function
End Module
