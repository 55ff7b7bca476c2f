' Copies a saved configuration into the controls of the module, sensor, input, output, timer,
' generator, mains, engine, maintenance and governor forms. The configuration is held as rows of
' the first table of frmMain.FileSavingDataSet, with the value in column 3, and each row index is
' fixed to one control. Numeric values are divided by column 5 of the same row in
' ParameterArray_GC1204_R1. Selections, check states and curve x points are used as stored. The
' engine serial number and three phone numbers are rebuilt, character by character, into the
' shared strings tempEngineString and tempPhone1String to tempPhone3String, which must already be
' long enough. The method returns True when every assignment succeeds and False at the first
' exception, and any controls already set keep their new values.
Partial Module M_GC1204__R1

    ''' <summary>
    ''' The method checks neither the row count nor the cell types before starting. A short table or
    ''' a cell that cannot be converted raises an exception, which the Catch turns into False.
    ''' Assignments happen one after another, so after a False some controls show loaded values and
    ''' the rest show what they held before.
    ''' </summary>
    Public Function InitControlsFromXML_GC1204_R1() As Boolean
        Try
            ' Rows 0 to 8 hold the module settings. A selection uses the stored number directly as
            ' an index, so a stored 2 picks the third list entry.
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)
            ' The stored integer converts to the CheckState enumeration: 0 is Unchecked, 1 is
            ' Checked and 2 is Indeterminate.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)

            ' The stored value is divided by the row's divisor, so a stored 80 with divisor 2
            ' gives 40. Convert.ToUInt16 then rounds to the nearest whole number, with halves
            ' going to the even neighbour: 12.5 becomes 12 and 13.5 becomes 14. A negative
            ' quotient, a quotient above 65535, or the infinite result of a zero divisor throws,
            ' and the method then returns False.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)) / ParameterArray_GC1204_R1(4, 5))
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)
            ' Row 2 is read after rows 3 to 5. The row number, not the line order, ties a value to
            ' its control, so reordering lines changes only which controls are already set when a
            ' failure stops the load.
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            ' The scaling and rounding match udContrast, but the rounded number is written to Text
            ' rather than Value.
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)) / ParameterArray_GC1204_R1(6, 5))
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)

            ' Rows 9 to 18 hold three sensor groups on InputSensorCalib, each made of an action
            ' index, a scaled threshold and check boxes. The fuel group also has a scaled
            ' capacity.
            InputSensorCalib.cbLowAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)
            InputSensorCalib.udLowThres.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) / ParameterArray_GC1204_R1(NumberOfAuxiliaryStings, 5))
            InputSensorCalib.chOilAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)
            InputSensorCalib.cbTempAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)
            InputSensorCalib.udTempThres.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) / ParameterArray_GC1204_R1(13, 5))
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)
            InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) / ParameterArray_GC1204_R1(16, 5))
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) / ParameterArray_GC1204_R1(17, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)

            ' Rows 19 to 43 hold five digital inputs, A to E, in blocks of five rows: source,
            ' polarity, action, activation and delay. Input C therefore starts at row 19 + 2 * 5 =
            ' 29. The source is chosen by item text: GetStringFromInteger turns the stored number
            ' into a string, with 37 as its second argument for every input source. The selection
            ' depends on the list holding an item equal to that string.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3), 37)
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)
            ' The delay is the only scaled field in each input block. The other four rows are used
            ' exactly as stored.
            DigitalInputs.udDIADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) / ParameterArray_GC1204_R1(23, 5))
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3), 37)
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3)
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) / ParameterArray_GC1204_R1(28, 5))
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3), 37)
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3)
            DigitalInputs.udDICDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) / ParameterArray_GC1204_R1(33, 5))
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3), 37)
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3)
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) / ParameterArray_GC1204_R1(38, 5))
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3), 37)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3)
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) / ParameterArray_GC1204_R1(43, 5))

            ' Rows 44 to 61 hold three further channels in blocks of six, starting at rows 44, 50
            ' and 56. Each block has an analog source index followed by the same five fields as
            ' the input blocks above, with the source chosen by text and only the delay scaled.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3), 37)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) / ParameterArray_GC1204_R1(49, 5))
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3), 37)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) / ParameterArray_GC1204_R1(55, 5))

            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3), 37)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3)
            InputSensorCalib.udDIHDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) / ParameterArray_GC1204_R1(61, 5))

            ' Rows 62 to 121 hold three ten-point curves, each stored as alternating x and y rows:
            ' LOP in rows 62 to 81, ET in rows 82 to 101 and FLS in rows 102 to 121. For i = 3 the
            ' loop reads LOP from rows 68 and 69, ET from rows 88 and 89, and FLS from rows 108
            ' and 109.
            For i = 0 To 9
                ' The x values are rounded to UInt16 with no divisor, so a stored 120.6 shows as
                ' 121 and a negative value throws. The y values on the following lines are divided
                ' by their row's divisor and keep their fraction.
                InputSensorCalib.tbLOPx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(62 + 2 * i).Item(3)))
                InputSensorCalib.tbLOPy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(63 + 2 * i).Item(3)) / ParameterArray_GC1204_R1(63 + 2 * i, 5)

                InputSensorCalib.tbETx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(82 + 2 * i).Item(3)))
                InputSensorCalib.tbETy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(83 + 2 * i).Item(3)) / ParameterArray_GC1204_R1(83 + 2 * i, 5)

                InputSensorCalib.tbFLSx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(102 + 2 * i).Item(3)))
                InputSensorCalib.tbFLSy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(103 + 2 * i).Item(3)) / ParameterArray_GC1204_R1(103 + 2 * i, 5)
            Next i

            ' Rows 122 to 133 hold six outputs, A to F, as pairs of rows. Each even row is a
            ' source, chosen by text through GetStringFromInteger with 131 as the second argument.
            ' The odd row after it is the polarity, used as an index. Output D, for example, uses
            ' rows 128 and 129.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3), 131)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3), 131)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3), 131)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3), 131)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(130).Item(3), 131)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(132).Item(3), 131)

            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(129).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(131).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(133).Item(3)

            ' Rows 134 to 152 are timer values, and each one is divided by its own row's divisor.
            frmTimers.udCrankTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(134).Item(3) / ParameterArray_GC1204_R1(134, 5))
            frmTimers.udCrankRest.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(135).Item(3) / ParameterArray_GC1204_R1(135, 5))
            frmTimers.udMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(136).Item(3) / ParameterArray_GC1204_R1(136, 5))
            frmTimers.udMainsTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3) / ParameterArray_GC1204_R1(137, 5))
            frmTimers.udGenTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3) / ParameterArray_GC1204_R1(138, 5))
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(139).Item(3) / ParameterArray_GC1204_R1(139, 5))
            frmTimers.udAudAlarm.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(140).Item(3) / ParameterArray_GC1204_R1(140, 5))
            frmTimers.udReturnDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(141).Item(3) / ParameterArray_GC1204_R1(141, 5))
            frmTimers.udCoolTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3) / ParameterArray_GC1204_R1(142, 5))
            frmTimers.udFailStop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3) / ParameterArray_GC1204_R1(143, 5))
            frmTimers.udStopSol.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) / ParameterArray_GC1204_R1(144, 5))
            frmTimers.udTransTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) / ParameterArray_GC1204_R1(145, 5))
            frmTimers.udPowerSave.Value = frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) / ParameterArray_GC1204_R1(146, 5)
            frmTimers.udPageDisplay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) / ParameterArray_GC1204_R1(147, 5)
            frmTimers.udDeepSleep.Value = frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3) / ParameterArray_GC1204_R1(148, 5)

            frmTimers.ud1ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) / ParameterArray_GC1204_R1(149, 5)
            frmTimers.ud2ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) / ParameterArray_GC1204_R1(150, 5)
            frmTimers.ud3ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) / ParameterArray_GC1204_R1(151, 5)
            frmTimers.ud4ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) / ParameterArray_GC1204_R1(152, 5)

            ' Row 153 is the only value that drives a pair of radio buttons. Exactly 1 selects
            ' Yes, and any other number, including 0 or 2, selects No. Both buttons are set
            ' explicitly, so the result does not depend on which one was checked before.
            If frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) = 1 Then
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If

            ' Rows 154 to 186 hold the generator settings. The voltage and frequency limits in
            ' rows 158 to 173 come as shutdown and warning pairs, each made of a check state and a
            ' scaled threshold.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3)
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3)
            frmGenerator.udLoadVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) / ParameterArray_GC1204_R1(156, 5))
            frmGenerator.udLoadFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3) / ParameterArray_GC1204_R1(157, 5))
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3)
            frmGenerator.udUVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) / ParameterArray_GC1204_R1(159, 5))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3)
            frmGenerator.udUVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3) / ParameterArray_GC1204_R1(161, 5))
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3)
            frmGenerator.udOVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) / ParameterArray_GC1204_R1(163, 5))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3)
            frmGenerator.udOVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3) / ParameterArray_GC1204_R1(165, 5))
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3)
            frmGenerator.udUFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3) / ParameterArray_GC1204_R1(167, 5))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3)
            frmGenerator.udUFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) / ParameterArray_GC1204_R1(169, 5))
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3)
            frmGenerator.udOFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) / ParameterArray_GC1204_R1(171, 5))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3)
            frmGenerator.udOFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) / ParameterArray_GC1204_R1(173, 5))
            frmGenerator.udCTPri.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) / ParameterArray_GC1204_R1(174, 5))
            frmGenerator.udFLRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) / ParameterArray_GC1204_R1(175, 5))
            ' From here the rows are read out of order: 178 before 176 and 177, and 184 to 186
            ' before 180 to 183. The order only matters for which controls are already set when an
            ' exception ends the load.
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3)
            frmGenerator.udOCTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) / ParameterArray_GC1204_R1(176, 5))
            frmGenerator.udOCDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) / ParameterArray_GC1204_R1(177, 5))
            ' This value is chosen by text through GetStringFromInteger, like the source lists,
            ' but with 169 as the second argument.
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3), 169)
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3)
            frmGenerator.udLoadUnbalTh1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) / ParameterArray_GC1204_R1(185, 5))
            frmGenerator.udLoadUnbalDelay1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / ParameterArray_GC1204_R1(186, 5))
            frmGenerator.udGenRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) / ParameterArray_GC1204_R1(180, 5))
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3)
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / ParameterArray_GC1204_R1(181, 5))
            frmGenerator.udOLDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) / ParameterArray_GC1204_R1(182, 5))

            ' Rows 187 to 192 hold the mains settings: two check states, two indexes and two
            ' scaled limits.
            frmMains.chMainsEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3)
            frmMains.cbMainsSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3)
            frmMains.chbPhaseRevDetect.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3)
            frmMains.cbPhaseRevAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3)
            frmMains.udMainsLow.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / ParameterArray_GC1204_R1(191, 5))
            frmMains.udMainsHigh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / ParameterArray_GC1204_R1(192, 5))

            ' The start-attempt count is taken as stored, with no divisor.
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3))
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3)
            frmEngine.udDisOilTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / ParameterArray_GC1204_R1(195, 5))
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3)
            frmEngine.udPresTranTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) / ParameterArray_GC1204_R1(198, 5))
            frmEngine.udDisFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / ParameterArray_GC1204_R1(199, 5))
            frmEngine.udDisSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / ParameterArray_GC1204_R1(200, 5))


            ' The remaining engine values keep the same index, check-state and scaled forms. After
            ' row 218 the next row read is 229, so rows 219 to 228 feed no control in this method.
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3)
            frmEngine.udTeeth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / ParameterArray_GC1204_R1(202, 5))
            frmEngine.udWpointFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) / ParameterArray_GC1204_R1(203, 5))
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3)
            frmEngine.udUSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) / ParameterArray_GC1204_R1(205, 5))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / ParameterArray_GC1204_R1(206, 5))
            frmEngine.udOSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / ParameterArray_GC1204_R1(207, 5))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / ParameterArray_GC1204_R1(208, 5))
            frmEngine.udHealthySpdThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / ParameterArray_GC1204_R1(209, 5))
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3)
            frmEngine.udLowBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) / ParameterArray_GC1204_R1(211, 5))
            frmEngine.udLowBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) / ParameterArray_GC1204_R1(212, 5))
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3)
            frmEngine.udHighBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / ParameterArray_GC1204_R1(214, 5))
            frmEngine.udHighBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) / ParameterArray_GC1204_R1(215, 5))
            frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3)
            frmEngine.udCAFailTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) / ParameterArray_GC1204_R1(217, 5))
            frmEngine.udCADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) / ParameterArray_GC1204_R1(218, 5))
            frmEngine.udPHTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) / ParameterArray_GC1204_R1(229, 5))
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3)
            frmEngine.udPHTemp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / ParameterArray_GC1204_R1(231, 5))

            ' Rows 232 to 237 form three maintenance pairs, each an action index followed by a
            ' scaled filter value.
            frmMaintenance.cbOilAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3)
            frmMaintenance.udOilFilter.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / ParameterArray_GC1204_R1(233, 5))
            frmMaintenance.cbAirAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3)
            frmMaintenance.udAirFilter.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) / ParameterArray_GC1204_R1(235, 5))
            frmMaintenance.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3)
            frmMaintenance.udFuelFilter.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / ParameterArray_GC1204_R1(237, 5))

            ' Rows 238 to 258 hold the governor settings, and rows 238, 241 and 242 are taken
            ' unscaled. Rows 243 to 250 and 251 to 258 are parallel sets of eight scaled values in
            ' the same field order, so row 251 + k pairs with row 243 + k.
            frmGovernor.udActSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3))
            frmGovernor.cbActDir.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3)
            frmGovernor.cbGovMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3)
            frmGovernor.udCrankBoost.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3))
            frmGovernor.udDroop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3))
            frmGovernor.udGenSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / ParameterArray_GC1204_R1(243, 5))
            frmGovernor.udGenPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) / ParameterArray_GC1204_R1(244, 5))
            frmGovernor.udGenPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) / ParameterArray_GC1204_R1(245, 5))
            frmGovernor.udGenPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) / ParameterArray_GC1204_R1(246, 5))
            frmGovernor.udGenDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) / ParameterArray_GC1204_R1(247, 5))
            frmGovernor.udGenGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / ParameterArray_GC1204_R1(248, 5))
            frmGovernor.udGenLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) / ParameterArray_GC1204_R1(249, 5))
            frmGovernor.udGenUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) / ParameterArray_GC1204_R1(250, 5))

            frmGovernor.udEngSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) / ParameterArray_GC1204_R1(251, 5))
            frmGovernor.udEngPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) / ParameterArray_GC1204_R1(252, 5))
            frmGovernor.udEngPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) / ParameterArray_GC1204_R1(253, 5))
            frmGovernor.udEngPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / ParameterArray_GC1204_R1(254, 5))
            frmGovernor.udEngDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / ParameterArray_GC1204_R1(255, 5))
            frmGovernor.udEngGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / ParameterArray_GC1204_R1(256, 5))
            frmGovernor.udEngLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) / ParameterArray_GC1204_R1(257, 5))
            frmGovernor.udEngUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / ParameterArray_GC1204_R1(258, 5))

            ' The engine serial number is stored as one character code per row, starting at row
            ' 259. Chr maps each code to a character, and codes above 127 are mapped through the
            ' system ANSI code page. The loop removes one character at position j and inserts the
            ' new one there, so the string keeps its length.
            Dim MyChar As Char = ""
            ' The loop runs from 0 through NumberOfAuxiliaryStings inclusive, so it reads
            ' NumberOfAuxiliaryStings + 1 rows. tempEngineString must already hold at least that
            ' many characters, or Remove throws. Characters past the last position written keep
            ' their earlier content.
            For j = 0 To NumberOfAuxiliaryStings
                MyChar = Chr(frmMain.FileSavingDataSet.Tables(0).Rows(259 + j).Item(3))
                tempEngineString = tempEngineString.Remove(j, 1)
                tempEngineString = tempEngineString.Insert(j, MyChar)
            Next

            ' Each '#' becomes a space and trailing spaces are then trimmed, so a stored "AB12##"
            ' shows as "AB12". A '#' inside the text becomes a space that stays. Without any '#',
            ' Replace returns the same text, so both branches give the same result.
            If tempEngineString.Contains("#") Then
                frmModule.tbEngineSerNum.Text = tempEngineString.Replace("#", " ").ToString.TrimEnd()
            Else
                frmModule.tbEngineSerNum.Text = tempEngineString.ToString.TrimEnd()
            End If

            ' Three ten-digit phone numbers follow, one digit per row, in rows 270 to 279, 280 to
            ' 289 and 290 to 299. Each digit replaces a character in its temp string using the
            ' same remove-then-insert step as the serial number, so each temp string needs at
            ' least ten characters.
            Dim val As Integer = 0
            For i = 0 To 9
                val = frmMain.FileSavingDataSet.Tables(0).Rows(270 + i).Item(3)
                tempPhone1String = tempPhone1String.Remove(i, 1)
                ' Insert receives val as its decimal text, so a stored 7 places "7". A stored
                ' value of 10 or more inserts several characters, pushing later digits right and
                ' lengthening the string.
                tempPhone1String = tempPhone1String.Insert(i, val)

                val = frmMain.FileSavingDataSet.Tables(0).Rows(280 + i).Item(3)
                tempPhone2String = tempPhone2String.Remove(i, 1)
                tempPhone2String = tempPhone2String.Insert(i, val)

                val = frmMain.FileSavingDataSet.Tables(0).Rows(290 + i).Item(3)
                tempPhone3String = tempPhone3String.Remove(i, 1)
                tempPhone3String = tempPhone3String.Insert(i, val)
            Next

            ' The form fields are written only after the loop has placed all thirty digits. A
            ' failure inside the loop therefore leaves these fields unchanged, although the temp
            ' strings may already be partly rewritten.
            frmModule.mtServerPh.Text = tempPhone1String.ToString()
            frmModule.mtDealerPh.Text = tempPhone2String.ToString()
            frmModule.mtOwnerPh.Text = tempPhone3String.ToString()

            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

End Module
