' Copies every setting shown on the configuration forms into column 0 of the shared table
' ParameterArrayGC1213_R1, then rebuilds the label lines in Aux_Inputs_Strings from the input-name
' text boxes. Check boxes are stored as their CheckState number, combo boxes as their
' SelectedIndex or as a number derived from the selected text by GetIntegerFromString, and numeric
' fields are multiplied by the factor in column 5 of a row before being rounded to UInt16. Column
' 5 must therefore be filled before this runs, and the forms must already hold valid selections.
' Any conversion or parse error stops the copy at that point and the function reports False.
Partial Module M_GC1213_R1
    ''' <summary>
    ''' Reads controls on frmModule, InputSensorCalib, DigitalInputs, frmOutputs, frmTimers,
    ''' frmGenerator, frmMains, frmEngine, frmMaintenance and frmGovernor, and writes only to
    ''' ParameterArrayGC1213_R1 column 0 and Aux_Inputs_Strings. Writes happen one row at a time in
    ''' source order, so an exception leaves earlier rows updated and later rows untouched; a False
    ''' result means the table holds a mix of new and previous values.
    ''' </summary>
    Public Function FinaliseConfiguration_GC1213R1() As Boolean
        Dim Index As Integer
        Dim engineSerialNumber As String
        Dim TempString As String
        ' Integer, so assigning the Double produced by "/" below rounds to the nearest whole
        ' number.
        Dim StartPosition As Integer

        Try

            ' Rows 0 and 3 receive fixed values rather than anything read from a form.
            ParameterArrayGC1213_R1(0, 0) = 1
            ' A SelectedIndex value is the item's position in the list, so the list order on the
            ' form must match the numbering this row expects; an empty selection gives -1.
            ParameterArrayGC1213_R1(1, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' Convert.ToUInt16 on a CheckState gives 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate.
            ParameterArrayGC1213_R1(2, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ParameterArrayGC1213_R1(3, 0) = 0
            ParameterArrayGC1213_R1(4, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            ' Contrast is stored without a column 5 factor; Convert.ToInt16 rounds the Decimal to
            ' the nearest whole number, halves going to the even neighbour.
            ParameterArrayGC1213_R1(5, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            ParameterArrayGC1213_R1(6, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ParameterArrayGC1213_R1(7, 0) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading number in the text and yields 0 when the text does not start
            ' with one, so a blank field stores 0 instead of raising an error.
            ParameterArrayGC1213_R1(8, 0) = Val(frmModule.udMBSlave.Text)
            ParameterArrayGC1213_R1(9, 0) = frmModule.cbMBBaudrate.SelectedIndex
            ' The row index here comes from NumberOfAuxiliaryStings rather than a literal; the
            ' same value also sets the label start position further down, so changing it affects
            ' both places.
            ParameterArrayGC1213_R1(NumberOfAuxiliaryStings, 0) = GetIntegerFromString(InputSensorCalib.cbLowAction.SelectedItem.ToString, 153)
            ' Scaled numeric fields follow this pattern: the control value times the row's column
            ' 5 factor, rounded to UInt16. For example, 2.45 with a factor of 10 gives 24.5, which
            ' rounds to 24 because halves go to the even number. A negative product or one over
            ' 65535 raises OverflowException and the function returns False.
            ParameterArrayGC1213_R1(11, 0) = Convert.ToUInt16(InputSensorCalib.udLowThres.Value * ParameterArrayGC1213_R1(11, 5))
            ParameterArrayGC1213_R1(12, 0) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)
            ' If no item is selected, SelectedItem is Nothing, so ToString throws and the function
            ' returns False. The second argument to GetIntegerFromString is shared across lists of
            ' the same kind: 153 for most fault-action lists, and 35 for digital input sources.
            ParameterArrayGC1213_R1(13, 0) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 153)
            ParameterArrayGC1213_R1(14, 0) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArrayGC1213_R1(14, 5))
            ParameterArrayGC1213_R1(15, 0) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)
            ParameterArrayGC1213_R1(16, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ParameterArrayGC1213_R1(17, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArrayGC1213_R1(17, 5))
            ParameterArrayGC1213_R1(18, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            ' This threshold is scaled with row 17's factor, the one used for the fuel shutdown
            ' threshold, so a change to row 17's factor shifts both stored values.
            ParameterArrayGC1213_R1(19, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * ParameterArrayGC1213_R1(17, 5))
            ParameterArrayGC1213_R1(20, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArrayGC1213_R1(20, 5))
            ParameterArrayGC1213_R1(21, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ParameterArrayGC1213_R1(22, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * ParameterArrayGC1213_R1(22, 5))

            ParameterArrayGC1213_R1(23, 0) = GetIntegerFromString(InputSensorCalib.cbRadAction.SelectedItem.ToString, 153) 'Rad fault

            ' Digital inputs A to E each take five consecutive rows in the order source, polarity,
            ' action, activation and delay: A uses rows 24 to 28, B uses 29 to 33, and so on up to
            ' E at 44 to 48. Only the delay row is scaled.
            ParameterArrayGC1213_R1(24, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 35)
            ParameterArrayGC1213_R1(25, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ParameterArrayGC1213_R1(26, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            ParameterArrayGC1213_R1(27, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ParameterArrayGC1213_R1(28, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArrayGC1213_R1(28, 5))
            ParameterArrayGC1213_R1(29, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 35)
            ParameterArrayGC1213_R1(30, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            ParameterArrayGC1213_R1(31, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            ParameterArrayGC1213_R1(32, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            ParameterArrayGC1213_R1(33, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArrayGC1213_R1(33, 5))
            ParameterArrayGC1213_R1(34, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 35)
            ParameterArrayGC1213_R1(35, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            ParameterArrayGC1213_R1(36, 0) = DigitalInputs.cbDICAction.SelectedIndex
            ParameterArrayGC1213_R1(37, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            ParameterArrayGC1213_R1(38, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArrayGC1213_R1(38, 5))
            ParameterArrayGC1213_R1(39, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 35)
            ParameterArrayGC1213_R1(40, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            ParameterArrayGC1213_R1(41, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            ParameterArrayGC1213_R1(42, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            ParameterArrayGC1213_R1(43, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArrayGC1213_R1(43, 5))
            ParameterArrayGC1213_R1(44, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 35)
            ParameterArrayGC1213_R1(45, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            ParameterArrayGC1213_R1(46, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            ParameterArrayGC1213_R1(47, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            ParameterArrayGC1213_R1(48, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArrayGC1213_R1(48, 5))
            ' Three sensors follow, each taking six rows: an analog source selector, then the same
            ' five-row digital pattern used for inputs A to E. Oil pressure uses 49 to 54, engine
            ' temperature 55 to 60, and fuel level 61 to 66.
            ParameterArrayGC1213_R1(49, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ParameterArrayGC1213_R1(50, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 35)
            ParameterArrayGC1213_R1(51, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            ParameterArrayGC1213_R1(52, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            ParameterArrayGC1213_R1(53, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ParameterArrayGC1213_R1(54, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArrayGC1213_R1(54, 5))
            ParameterArrayGC1213_R1(55, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ParameterArrayGC1213_R1(56, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 35)
            ParameterArrayGC1213_R1(57, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            ParameterArrayGC1213_R1(58, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            ParameterArrayGC1213_R1(59, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ParameterArrayGC1213_R1(60, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArrayGC1213_R1(60, 5))
            ParameterArrayGC1213_R1(61, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ParameterArrayGC1213_R1(62, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 35)
            ParameterArrayGC1213_R1(63, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            ParameterArrayGC1213_R1(64, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            ParameterArrayGC1213_R1(65, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ParameterArrayGC1213_R1(66, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArrayGC1213_R1(66, 5))

            ' Each curve has ten points, stored as interleaved x and y rows: oil pressure at 67 to
            ' 86, engine temperature at 87 to 106, fuel level at 107 to 126. For example, Index 3
            ' writes the oil pressure x to row 73 and its y to row 74.
            For Index = 0 To 9
                ' X values are parsed as whole numbers and stored unscaled. Text such as "1.5", or
                ' a blank box, makes Integer.Parse throw, which ends the copy with False.
                ParameterArrayGC1213_R1(67 + 2 * Index, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(Index).Text))
                ' Every y point of a curve uses the factor from that curve's first y row (68, 88
                ' or 108), not the factor of its own row.
                ParameterArrayGC1213_R1(68 + 2 * Index, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(Index).Text) * ParameterArrayGC1213_R1(68, 5))
                ParameterArrayGC1213_R1(87 + 2 * Index, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(Index).Text))
                ParameterArrayGC1213_R1(88 + 2 * Index, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbETy(Index).Text) * ParameterArrayGC1213_R1(88, 5))
                ParameterArrayGC1213_R1(107 + 2 * Index, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(Index).Text))
                ParameterArrayGC1213_R1(108 + 2 * Index, 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(Index).Text) * ParameterArrayGC1213_R1(108, 5))
            Next

            ' Outputs A to F each take two rows, source then polarity, at 132 to 143. Both values
            ' come from the selected text, using 129 as the second argument for sources and 167
            ' for polarities.
            ParameterArrayGC1213_R1(132, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 129)
            ParameterArrayGC1213_R1(133, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ParameterArrayGC1213_R1(134, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 129)
            ParameterArrayGC1213_R1(135, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            ParameterArrayGC1213_R1(136, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 129)
            ParameterArrayGC1213_R1(137, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            ParameterArrayGC1213_R1(138, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 129)
            ParameterArrayGC1213_R1(139, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            ParameterArrayGC1213_R1(140, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 129)
            ParameterArrayGC1213_R1(141, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            ParameterArrayGC1213_R1(142, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 129)
            ParameterArrayGC1213_R1(143, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' Timer rows 144 to 158 each take one scaled value, and each row's value uses that
            ' row's own factor.
            ParameterArrayGC1213_R1(144, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArrayGC1213_R1(144, 5))
            ParameterArrayGC1213_R1(145, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArrayGC1213_R1(145, 5))
            ParameterArrayGC1213_R1(146, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArrayGC1213_R1(146, 5))
            ParameterArrayGC1213_R1(147, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArrayGC1213_R1(147, 5))
            ParameterArrayGC1213_R1(148, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArrayGC1213_R1(148, 5))
            ParameterArrayGC1213_R1(149, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArrayGC1213_R1(149, 5))
            ParameterArrayGC1213_R1(150, 0) = Convert.ToUInt16(frmTimers.udStartDelay.Value * ParameterArrayGC1213_R1(150, 5))
            ParameterArrayGC1213_R1(151, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArrayGC1213_R1(151, 5))
            ParameterArrayGC1213_R1(152, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArrayGC1213_R1(152, 5))
            ParameterArrayGC1213_R1(153, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArrayGC1213_R1(153, 5))
            ParameterArrayGC1213_R1(154, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArrayGC1213_R1(154, 5))
            ParameterArrayGC1213_R1(155, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArrayGC1213_R1(155, 5))
            ParameterArrayGC1213_R1(156, 0) = Convert.ToUInt16(frmTimers.udPowerSave.Value * ParameterArrayGC1213_R1(156, 5))
            ParameterArrayGC1213_R1(157, 0) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * ParameterArrayGC1213_R1(157, 5))
            ParameterArrayGC1213_R1(158, 0) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * ParameterArrayGC1213_R1(158, 5))

            ' Row 159 is set only when exactly one of the two radio buttons is checked. If both or
            ' neither are checked, the row keeps whatever it held before.
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ParameterArrayGC1213_R1(159, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ParameterArrayGC1213_R1(159, 0) = 0
            End If

            ParameterArrayGC1213_R1(160, 0) = frmGenerator.cbPoles.SelectedIndex
            ParameterArrayGC1213_R1(161, 0) = frmGenerator.cbACSys.SelectedIndex
            ParameterArrayGC1213_R1(162, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * ParameterArrayGC1213_R1(162, 5))
            ParameterArrayGC1213_R1(163, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArrayGC1213_R1(163, 5))
            ParameterArrayGC1213_R1(164, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            ParameterArrayGC1213_R1(165, 0) = GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, 153) 'Phase rot fault
            ParameterArrayGC1213_R1(166, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' Each warning threshold is scaled with its shutdown threshold's factor: 169 uses row
            ' 167's, 173 uses 171's, 177 uses 175's and 181 uses 179's.
            ParameterArrayGC1213_R1(167, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArrayGC1213_R1(167, 5))
            ParameterArrayGC1213_R1(168, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ParameterArrayGC1213_R1(169, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArrayGC1213_R1(167, 5))
            ParameterArrayGC1213_R1(170, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            ParameterArrayGC1213_R1(171, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArrayGC1213_R1(171, 5))
            ParameterArrayGC1213_R1(172, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            ParameterArrayGC1213_R1(173, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArrayGC1213_R1(171, 5))
            ParameterArrayGC1213_R1(174, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            ParameterArrayGC1213_R1(175, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArrayGC1213_R1(175, 5))
            ParameterArrayGC1213_R1(176, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            ParameterArrayGC1213_R1(177, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArrayGC1213_R1(175, 5))
            ParameterArrayGC1213_R1(178, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            ParameterArrayGC1213_R1(179, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArrayGC1213_R1(179, 5))
            ParameterArrayGC1213_R1(180, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            ParameterArrayGC1213_R1(181, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArrayGC1213_R1(179, 5))
            ParameterArrayGC1213_R1(182, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * ParameterArrayGC1213_R1(182, 5))
            ParameterArrayGC1213_R1(183, 0) = Convert.ToUInt16(frmGenerator.udFLRate.Value * ParameterArrayGC1213_R1(183, 5))
            ParameterArrayGC1213_R1(184, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArrayGC1213_R1(184, 5))
            ParameterArrayGC1213_R1(185, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArrayGC1213_R1(185, 5))
            ' Overcurrent and load-unbalance actions use 154 as the second argument, while the
            ' overload action below uses 153, so these lists are converted differently even though
            ' they sit together.
            ParameterArrayGC1213_R1(186, 0) = GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, 154)
            ParameterArrayGC1213_R1(187, 0) = GetIntegerFromString(frmGenerator.cbLoadUnbalAction.SelectedItem.ToString, 154)
            ParameterArrayGC1213_R1(188, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh.Value * ParameterArrayGC1213_R1(188, 5))
            ParameterArrayGC1213_R1(189, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay.Value * ParameterArrayGC1213_R1(189, 5))
            ParameterArrayGC1213_R1(190, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArrayGC1213_R1(190, 5))
            ParameterArrayGC1213_R1(191, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * ParameterArrayGC1213_R1(191, 5))
            ParameterArrayGC1213_R1(192, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * ParameterArrayGC1213_R1(192, 5))
            ParameterArrayGC1213_R1(193, 0) = GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, 153) 'OverLoad Fault
            ' Mains settings fill rows 194 to 209, where 194 and 197 come from the selected text
            ' using their own arguments, 146 and 156.
            ParameterArrayGC1213_R1(194, 0) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 146)
            ParameterArrayGC1213_R1(195, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' This reads CheckState from a control named with the combo box prefix, so the control
            ' must actually expose CheckState for this line to compile.
            ParameterArrayGC1213_R1(196, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            ParameterArrayGC1213_R1(197, 0) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 156) 'Mains Phase rot det Fault
            ParameterArrayGC1213_R1(198, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            ' Trip and return rows take their factors crosswise: row 199 uses row 200's factor and
            ' row 200 uses row 199's. The over-voltage, under-frequency and over-frequency pairs
            ' that follow do the same.
            ParameterArrayGC1213_R1(199, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * ParameterArrayGC1213_R1(200, 5))
            ParameterArrayGC1213_R1(200, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * ParameterArrayGC1213_R1(199, 5))
            ParameterArrayGC1213_R1(201, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            ParameterArrayGC1213_R1(202, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * ParameterArrayGC1213_R1(203, 5))
            ParameterArrayGC1213_R1(203, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * ParameterArrayGC1213_R1(202, 5))
            ParameterArrayGC1213_R1(204, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            ParameterArrayGC1213_R1(205, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * ParameterArrayGC1213_R1(206, 5))
            ParameterArrayGC1213_R1(206, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * ParameterArrayGC1213_R1(205, 5))
            ParameterArrayGC1213_R1(207, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            ParameterArrayGC1213_R1(208, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * ParameterArrayGC1213_R1(209, 5))
            ParameterArrayGC1213_R1(209, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * ParameterArrayGC1213_R1(208, 5))
            ' Engine settings fill rows 210 to 237. Even the start-attempt count goes through its
            ' column 5 factor, so a factor of 1 keeps the number as typed.
            ParameterArrayGC1213_R1(210, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArrayGC1213_R1(210, 5))
            ParameterArrayGC1213_R1(211, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            ParameterArrayGC1213_R1(212, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArrayGC1213_R1(212, 5))
            ParameterArrayGC1213_R1(213, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            ParameterArrayGC1213_R1(214, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            ParameterArrayGC1213_R1(215, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArrayGC1213_R1(215, 5))
            ParameterArrayGC1213_R1(216, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArrayGC1213_R1(216, 5))
            ParameterArrayGC1213_R1(217, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArrayGC1213_R1(217, 5))
            ParameterArrayGC1213_R1(218, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            ParameterArrayGC1213_R1(219, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArrayGC1213_R1(219, 5))
            ParameterArrayGC1213_R1(220, 0) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * ParameterArrayGC1213_R1(220, 5))
            ParameterArrayGC1213_R1(221, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            ParameterArrayGC1213_R1(222, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArrayGC1213_R1(222, 5))
            ParameterArrayGC1213_R1(223, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArrayGC1213_R1(223, 5))
            ParameterArrayGC1213_R1(224, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArrayGC1213_R1(224, 5))
            ParameterArrayGC1213_R1(225, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArrayGC1213_R1(225, 5))
            ' The three battery and alternator action rows store SelectedIndex directly, unlike
            ' the generator fault actions, which go through GetIntegerFromString.
            ParameterArrayGC1213_R1(226, 0) = frmEngine.cbLowBatAction.SelectedIndex
            ParameterArrayGC1213_R1(227, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArrayGC1213_R1(227, 5))
            ParameterArrayGC1213_R1(228, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArrayGC1213_R1(228, 5))
            ParameterArrayGC1213_R1(229, 0) = frmEngine.cbHighBatAction.SelectedIndex
            ParameterArrayGC1213_R1(230, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArrayGC1213_R1(230, 5))
            ParameterArrayGC1213_R1(231, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArrayGC1213_R1(231, 5))
            ParameterArrayGC1213_R1(232, 0) = frmEngine.cbCAAction.SelectedIndex
            ParameterArrayGC1213_R1(233, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArrayGC1213_R1(233, 5))
            ParameterArrayGC1213_R1(234, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArrayGC1213_R1(234, 5))
            ParameterArrayGC1213_R1(235, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArrayGC1213_R1(235, 5))
            ParameterArrayGC1213_R1(236, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            ParameterArrayGC1213_R1(237, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArrayGC1213_R1(237, 5))
            ' Maintenance rows are written interval first, then action (239 then 238, and so on).
            ' Each row is independent, so the write order has no effect on the result.
            ParameterArrayGC1213_R1(239, 0) = Convert.ToUInt16(frmMaintenance.udOilFilter.Value * ParameterArrayGC1213_R1(239, 5))
            ParameterArrayGC1213_R1(238, 0) = GetIntegerFromString(frmMaintenance.cbOilAction.SelectedItem.ToString, 155)
            ParameterArrayGC1213_R1(241, 0) = Convert.ToUInt16(frmMaintenance.udAirFilter.Value * ParameterArrayGC1213_R1(241, 5))
            ParameterArrayGC1213_R1(240, 0) = GetIntegerFromString(frmMaintenance.cbAirAction.SelectedItem.ToString, 155)
            ParameterArrayGC1213_R1(243, 0) = Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * ParameterArrayGC1213_R1(243, 5))
            ParameterArrayGC1213_R1(242, 0) = GetIntegerFromString(frmMaintenance.cbFuelAction.SelectedItem.ToString, 155)
            ' Governor settings fill rows 244 to 266. Rows 245 and 246 come from the selected
            ' text, while every other row is a scaled numeric value.
            ParameterArrayGC1213_R1(244, 0) = Convert.ToUInt16(frmGovernor.udActSpeed.Value * ParameterArrayGC1213_R1(244, 5))
            ParameterArrayGC1213_R1(245, 0) = GetIntegerFromString(frmGovernor.cbActDir.SelectedItem.ToString, 171)
            ParameterArrayGC1213_R1(246, 0) = GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString, 185)
            ' Row 248 is written before row 247. As with the maintenance rows, the order is
            ' harmless because neither value reads the other.
            ParameterArrayGC1213_R1(248, 0) = Convert.ToUInt16(frmGovernor.udParaHigh.Value * ParameterArrayGC1213_R1(248, 5))
            ParameterArrayGC1213_R1(247, 0) = Convert.ToUInt16(frmGovernor.udParaLow.Value * ParameterArrayGC1213_R1(247, 5))
            ParameterArrayGC1213_R1(249, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost.Value * ParameterArrayGC1213_R1(249, 5))
            ParameterArrayGC1213_R1(250, 0) = Convert.ToUInt16(frmGovernor.udDroop.Value * ParameterArrayGC1213_R1(250, 5))
            ParameterArrayGC1213_R1(251, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * ParameterArrayGC1213_R1(251, 5))
            ' Decimal gains are turned into integers only through their factor. For example, a Kp
            ' of 0.35 with a factor of 100 stores 35, but the same Kp with a factor of 1 rounds to
            ' 0.
            ParameterArrayGC1213_R1(252, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * ParameterArrayGC1213_R1(252, 5))
            ParameterArrayGC1213_R1(253, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * ParameterArrayGC1213_R1(253, 5))
            ParameterArrayGC1213_R1(254, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * ParameterArrayGC1213_R1(254, 5))
            ParameterArrayGC1213_R1(255, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * ParameterArrayGC1213_R1(255, 5))
            ParameterArrayGC1213_R1(256, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * ParameterArrayGC1213_R1(256, 5))
            ParameterArrayGC1213_R1(257, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * ParameterArrayGC1213_R1(257, 5))
            ParameterArrayGC1213_R1(258, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * ParameterArrayGC1213_R1(258, 5))
            ParameterArrayGC1213_R1(259, 0) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * ParameterArrayGC1213_R1(259, 5))
            ParameterArrayGC1213_R1(260, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * ParameterArrayGC1213_R1(260, 5))
            ParameterArrayGC1213_R1(261, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * ParameterArrayGC1213_R1(261, 5))
            ParameterArrayGC1213_R1(262, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * ParameterArrayGC1213_R1(262, 5))
            ParameterArrayGC1213_R1(263, 0) = Convert.ToUInt16(frmGovernor.udEngDither.Value * ParameterArrayGC1213_R1(263, 5))
            ParameterArrayGC1213_R1(264, 0) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * ParameterArrayGC1213_R1(264, 5))
            ParameterArrayGC1213_R1(265, 0) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * ParameterArrayGC1213_R1(265, 5))
            ParameterArrayGC1213_R1(266, 0) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * ParameterArrayGC1213_R1(266, 5))

            'Engine Serial Number
            engineSerialNumber = StringPadding(frmModule.tbEngineSerNum.Text, 12)
            For Index = 0 To 11
                ' Twelve characters go to rows 273 to 284, each stored as its UTF-16 code by
                ' Convert.ToInt16(Char). This relies on StringPadding returning at least twelve
                ' characters; a shorter string makes ElementAt throw.
                ParameterArrayGC1213_R1(273 + Index, 0) = Convert.ToInt16(engineSerialNumber.ElementAt(Index))
            Next
            ' Server Phone Number TEXTBOXES CHARACTERS
            For Index = 0 To 9
                ' Val on a single Char gives that digit's value, or 0 for a non-digit such as a
                ' blank, so "9876543210" fills rows 285 to 294 with 9, 8, 7 and so on. Text
                ' shorter than ten characters makes ElementAt throw.
                ParameterArrayGC1213_R1(285 + Index, 0) = Val(frmModule.mtServerPh.Text.ElementAt(Index))
            Next
            'Dealer Phone Number
            For Index = 0 To 9
                ' The dealer number uses the same per-digit layout as the server number, in rows
                ' 295 to 304.
                ParameterArrayGC1213_R1(295 + Index, 0) = Val(frmModule.mtDealerPh.Text.ElementAt(Index))
            Next
            'Owner Phone Number
            For Index = 0 To 9
                ' The owner number uses the same layout again, in rows 305 to 314.
                ParameterArrayGC1213_R1(305 + Index, 0) = Val(frmModule.mtOwnerPh.Text.ElementAt(Index))
            Next
            ' Set String Lines to blank
            For Index = 0 To 9
                ' Each label line is reset to the same fixed run of blanks, so every line starts
                ' at the same length and the position arithmetic below gives one start position
                ' for all ten.
                Aux_Inputs_Strings(Index) = "                    "
            Next

            'DIA Name
            TempString = (Aux_Inputs_Strings(0)).ToString
            ' Half the blank line's length is subtracted from NumberOfAuxiliaryStings to get the
            ' column where the name starts. Because every line has the same length, each of the
            ' ten blocks below computes the same StartPosition.
            StartPosition = TempString.Length / 2
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            ' Removing exactly as many blanks as the name has characters, then inserting the name
            ' at the same spot, overwrites blanks in place and keeps the line at its original
            ' length. If the name runs past the end of the line, Remove throws
            ' ArgumentOutOfRangeException and the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StartPosition, DigitalInputs.tbDIAName.Text)
            'DIB Name
            TempString = (Aux_Inputs_Strings(1)).ToString
            StartPosition = TempString.Length / 2
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StartPosition, DigitalInputs.tbDIBName.Text)
            'DIC Name
            TempString = (Aux_Inputs_Strings(2)).ToString
            StartPosition = TempString.Length / 2
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StartPosition, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StartPosition, DigitalInputs.tbDICName.Text)
            'DID Name
            TempString = (Aux_Inputs_Strings(3)).ToString
            StartPosition = TempString.Length / 2
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StartPosition, DigitalInputs.tbDIDName.Text)
            'DIE Name
            TempString = (Aux_Inputs_Strings(4)).ToString
            StartPosition = TempString.Length / 2
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StartPosition, DigitalInputs.tbDIEName.Text)
            'DIF Name
            TempString = (Aux_Inputs_Strings(5)).ToString
            StartPosition = TempString.Length / 2
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StartPosition, InputSensorCalib.tbDIFName.Text)
            'Engine Temp Name
            TempString = (Aux_Inputs_Strings(6)).ToString
            StartPosition = TempString.Length / 2
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text)
            'DIH Name
            TempString = (Aux_Inputs_Strings(7)).ToString
            StartPosition = TempString.Length / 2
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StartPosition, InputSensorCalib.tbDIHName.Text)
            'PROFILE

            TempString = (Aux_Inputs_Strings(8)).ToString
            StartPosition = TempString.Length / 2
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StartPosition, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StartPosition, frmModule.tbProfileId.Text)
            'AID NAME

            TempString = (Aux_Inputs_Strings(9)).ToString
            StartPosition = TempString.Length / 2
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StartPosition, InputSensorCalib.tbAIDName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StartPosition, InputSensorCalib.tbAIDName.Text)


        Catch ex As Exception

            ' Every failure is reported the same way, whether it is a missing selection,
            ' unparsable text, an out-of-range UInt16 or a name too long for its line. The
            ' exception itself is discarded, and nothing already written is rolled back.
            Return False
        End Try


        ' Reached only when every row and all ten label lines were written without an exception.
        Return True

    End Function

End Module
