' Copies the current state of the configuration forms into the value column (index 3) of the first
' table in frmMain.FileSavingDataSet, one row per parameter, so the dataset can then be written
' out as the XML configuration. Combo boxes give their SelectedIndex or a value from
' GetIntegerFromString, check boxes give their CheckState as a number, and up-down controls give
' their value times that row's factor from column 5 of ParameterArrayGC1213_R1. Text fields are
' padded and either spread one character per row or placed into fixed-width name strings. The
' table must already hold rows up to index 325. Any exception ends the run with False.
Partial Module M_GC1213_R1

    ''' <summary>
    ''' Returns True only when every assignment below has run. A failure at any step is caught
    ''' further down, so the caller sees False and gets no exception.
    ''' </summary>
    Function FinaliseXmlConfig_GC1231_R1() As Boolean
        ' Rows written before a failing statement keep their new values, because nothing here
        ' restores them. A False result can therefore leave the table partly updated.
        Try

            ' The table name becomes the element name when a DataSet is serialised with WriteXml,
            ' so the saved file's row elements follow the product file name rather than a fixed
            ' tag.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = 1 'This value will always be 1, to add from smart connect V.2.


            'Adds to the Data.XML file the page 1
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = frmModule.cbPowerOnMode.SelectedIndex 'M1	0838 Power on mode
            ' CheckState converts to its enum number: Unchecked gives 0, Checked gives 1 and
            ' Indeterminate gives 2. Every check-box row in this method can therefore hold 0, 1 or
            ' 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = CType(frmModule.chPowerOnLampTest.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = 0 'Kept on setup file equal to 0.
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = CType(frmModule.chDeepSleepEn.CheckState, UInt16)
            ' Contrast uses the signed Convert.ToInt16 and no scale factor. A decimal value is
            ' rounded to the nearest whole number, and anything outside -32768..32767 throws and
            ' makes the method return False.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = CType(frmModule.chPowerSaveMode.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = frmModule.cbCommMode.SelectedIndex 'M1 0848
            ' Val reads the leading numeric part of the text and returns a Double. Text such as
            ' "12abc" gives 12, and text with no leading digits gives 0 rather than an error.
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = Val(frmModule.udMBSlave.Text)   'M1
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = frmModule.cbMBBaudrate.SelectedIndex   'M1

            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = InputSensorCalib.cbLowAction.SelectedIndex 'M2 0861
            ' Scaled rows multiply the up-down value by the factor stored for the same row index
            ' in column 5 of ParameterArrayGC1213_R1, then Convert.ToUInt16 rounds the product.
            ' For example, a factor of 10 turns 2.5 into 25. A negative product or one above 65535
            ' throws OverflowException, which ends the save with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = Convert.ToUInt16(InputSensorCalib.udLowThres.Value * ParameterArrayGC1213_R1(11, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = CType(InputSensorCalib.chOilAlarm.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = InputSensorCalib.cbTempAction.SelectedIndex 'M2 0865
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArrayGC1213_R1(14, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = CType(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState, UInt16)  'M2
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = CType(InputSensorCalib.chFlsShutdownEnable.CheckState, UInt16) 'M2
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArrayGC1213_R1(17, 5)) 'M2
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = CType(InputSensorCalib.chFlsWarningEnable.CheckState, UInt16) 'M2
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * ParameterArrayGC1213_R1(19, 5)) 'M2
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArrayGC1213_R1(20, 5)) 'M2
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = CType(InputSensorCalib.chFuelTheftAlarm.CheckState, UInt16)   'M2
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * ParameterArrayGC1213_R1(22, 5)) 'M2
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = InputSensorCalib.cbRadAction.SelectedIndex 'M2
            ' SelectedItem.ToString throws when the combo box has no selection, so every
            ' GetIntegerFromString row requires a selected item. SelectedIndex rows, by contrast,
            ' silently store -1 in that case.
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 35) 'M3
            ' SelectedIndex is zero-based and depends on the order of the combo box's item list.
            ' Reordering the items in the form changes the stored numbers.
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay uses the factor for row 28 only. Each scaled row looks up its own row
            ' number in ParameterArrayGC1213_R1, so moving a setting to another row also changes
            ' which factor applies.
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArrayGC1213_R1(28, 5))
            ' Each digital input A to E takes five consecutive rows in the same order: source,
            ' polarity, action, activation and delay. Input B therefore starts at 29 (24 + 5), and
            ' input E ends at 48.
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 35) 'M3
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArrayGC1213_R1(33, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 35) 'M3
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArrayGC1213_R1(38, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 35) 'M3
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArrayGC1213_R1(43, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 35) 'M3
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArrayGC1213_R1(48, 5))
            ' Row 49 holds the analog source selection for this sensor. Rows 50 to 54 then repeat
            ' the five-row digital-input layout for the same sensor's digital use.
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex ' 0931
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 35) 'M3
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArrayGC1213_R1(54, 5))
            ' Row 55 holds this sensor's analog source selection, and rows 56 to 60 repeat the
            ' five-row digital-input layout.
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex ' 0951
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 35) 'M3
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArrayGC1213_R1(60, 5))
            ' Row 61 holds the FLS analog source selection, and rows 62 to 66 hold the DIH source,
            ' polarity, action, activation and delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex ' 0971
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 35) 'M3
            frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArrayGC1213_R1(66, 5))

            ' The loop fills three ten-point curves as interleaved x and y pairs. LOP uses rows 67
            ' to 86, ET uses 87 to 106 and FLS uses 107 to 126. When X is 9, for example, the LOP
            ' x goes to row 85 and its y to row 86.
            For X = 0 To 9
                ' Int32.Parse throws on empty or non-numeric text, and Convert.ToUInt16 throws on
                ' negative x values. Any of these ends the save with False.
                frmMain.FileSavingDataSet.Tables(0).Rows(67 + 2 * X).Item(3) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(X).Text)) ' M2m, each element will show a corresponding row
                ' Every LOP y point is scaled by the factor of row 68, the first y row, rather
                ' than by its own row's factor. Double.Parse reads the text using the current
                ' culture's decimal separator.
                frmMain.FileSavingDataSet.Tables(0).Rows(68 + 2 * X).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(X).Text) * ParameterArrayGC1213_R1(68, 5)) '//M2m 
                frmMain.FileSavingDataSet.Tables(0).Rows(87 + 2 * X).Item(3) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbETx(X).Text)) 'M2m, each element will show a corresponding row
                ' ET y values use the signed Convert.ToInt16, so negative curve points are kept.
                ' LOP and FLS y values use UInt16 and reject negatives. All ET y points use the
                ' row 88 factor.
                frmMain.FileSavingDataSet.Tables(0).Rows(88 + 2 * X).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(X).Text) * ParameterArrayGC1213_R1(88, 5)) 'M2m 
                frmMain.FileSavingDataSet.Tables(0).Rows(107 + 2 * X).Item(3) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(X).Text)) 'M2m, each element will show a corresponding row
                ' All FLS y points are scaled with the factor of row 108.
                frmMain.FileSavingDataSet.Tables(0).Rows(108 + 2 * X).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(X).Text) * ParameterArrayGC1213_R1(108, 5)) '//M2m 
            Next

            ' The S4 digital input occupies rows 127 to 131: source, polarity, action and two
            ' delay rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 35) 'M3
            frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(129).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(130).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArrayGC1213_R1(130, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(131).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArrayGC1213_R1(131, 5))

            '#### Digital Outputs ####

            frmMain.FileSavingDataSet.Tables(0).Rows(132).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 129) 'Each element will show a corresponding row
            ' The outputs are stored in pairs, with the source in the even row and the polarity in
            ' the odd row, from 132 to 143. Sources pass 129 to GetIntegerFromString and
            ' polarities pass 167.
            frmMain.FileSavingDataSet.Tables(0).Rows(133).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(134).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 129)
            frmMain.FileSavingDataSet.Tables(0).Rows(135).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(136).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 129)
            frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 129)
            frmMain.FileSavingDataSet.Tables(0).Rows(139).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(140).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 129)
            frmMain.FileSavingDataSet.Tables(0).Rows(141).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 129)
            frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            '###### Updating CTRL settings ######
            '########## TIMERS #############
            frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArrayGC1213_R1(144, 5)) '0000
            ' Rows 144 to 158 each hold one timer value, multiplied by the factor of its own row
            ' in ParameterArrayGC1213_R1 and rounded to UInt16.
            frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArrayGC1213_R1(145, 5)) '0010
            frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArrayGC1213_R1(146, 5)) '0020
            frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArrayGC1213_R1(147, 5)) '0030
            frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArrayGC1213_R1(148, 5)) '0040
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArrayGC1213_R1(149, 5)) '0050
            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = Convert.ToUInt16(frmTimers.udStartDelay.Value * ParameterArrayGC1213_R1(150, 5))  '0060
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArrayGC1213_R1(151, 5))  '0070
            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArrayGC1213_R1(152, 5))  '0080
            frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArrayGC1213_R1(153, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArrayGC1213_R1(154, 5))  '00A0
            frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArrayGC1213_R1(155, 5))  '00B0
            frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * ParameterArrayGC1213_R1(156, 5))  '00C0
            frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * ParameterArrayGC1213_R1(157, 5))  '00D0
            frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * ParameterArrayGC1213_R1(158, 5))  '00E0

            '########## GENERATOR #############
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then '00F0
                ' Row 159 becomes 1 only when Yes is checked and No is not.
                frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then '00F0
                ' Row 159 becomes 0 only in the mirror case. If both buttons, or neither, are
                ' checked, neither branch runs and the row keeps whatever it held before this
                ' call.
                frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) = 0
            End If

            ' Pole count and AC system are stored as combo indexes, so the value is the item's
            ' position in the list, not a number parsed from its text.
            frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3) = frmGenerator.cbPoles.SelectedIndex '0100
            frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3) = frmGenerator.cbACSys.SelectedIndex  '0110
            frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * ParameterArrayGC1213_R1(162, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArrayGC1213_R1(163, 5)) '0130
            ' From row 166 to 181, each protection uses two rows: the check state of its enable
            ' box, then its scaled threshold. For example, the under-voltage shutdown uses rows
            ' 166 and 167.
            frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3) = CType(frmGenerator.chAltPhRevDetection.CheckState, UInt16) '0140
            frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex '0150
            frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3) = CType(frmGenerator.chUVShut.CheckState, UInt16) '0160
            frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArrayGC1213_R1(167, 5)) '0170
            frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3) = CType(frmGenerator.chUVWar.CheckState, UInt16) '0180
            frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArrayGC1213_R1(169, 5)) '0190
            frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3) = CType(frmGenerator.chOVShut.CheckState, UInt16) '01A0
            frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArrayGC1213_R1(171, 5)) '01B0
            frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3) = CType(frmGenerator.chOVWar.CheckState, UInt16) '01C0
            frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArrayGC1213_R1(173, 5)) '01D0
            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = CType(frmGenerator.chUFShut.CheckState, UInt16) '01E0
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArrayGC1213_R1(175, 5)) '01F0
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = CType(frmGenerator.chUFWar.CheckState, UInt16) '0200
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArrayGC1213_R1(177, 5)) '0210
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = CType(frmGenerator.chOFShut.CheckState, UInt16) '0220
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArrayGC1213_R1(179, 5)) '0230
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = CType(frmGenerator.chOFWar.CheckState, UInt16) '0240
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArrayGC1213_R1(181, 5)) '0250
            ' The CT primary value is scaled with the row 182 factor like any other up-down value.
            ' A rounded product above 65535 throws and fails the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * ParameterArrayGC1213_R1(182, 5)) '0260

            'Changed from Vers. 2.0.0
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = frmGenerator.cbOCAction.SelectedIndex '0270
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArrayGC1213_R1(184, 5)) '0280
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArrayGC1213_R1(185, 5)) '0290

            ' In the same way, the rating goes to row 190, the action index to row 193, and the
            ' threshold and delay to rows 191 and 192.
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArrayGC1213_R1(190, 5)) '02A0
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = frmGenerator.cbOLAction.SelectedIndex '02B0
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * ParameterArrayGC1213_R1(191, 5)) '02C0
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * ParameterArrayGC1213_R1(192, 5)) '02C0

            ' Load-unbalance settings fill rows 187 to 189 as action index, scaled threshold and
            ' scaled delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * ParameterArrayGC1213_R1(188, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * ParameterArrayGC1213_R1(189, 5))

            '########## MAINS #############
            'Changed from Vers. 2.0.0
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = CType(frmMains.chMainsMonEn.CheckState, UInt16)
            ' The system index goes to row 194 after the monitoring enable has already been
            ' written to row 195. Each row is addressed by index, so the order of these statements
            ' has no effect on the result.
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = frmMains.cbMainsSys11.SelectedIndex '0300
            ' This control is a combo box, but its CheckState is read. The value stored is
            ' whatever that property returns, converted to UInt16.
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = CType(frmMains.cbMainsPhRevDetection.CheckState, UInt16) '0310
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex '0320
            ' Rows 198 to 209 form four groups of three: an enable check state, then the scaled
            ' values of the Trip and Return up-downs for under-voltage, over-voltage,
            ' under-frequency and over-frequency.
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = CType(frmMains.chUVEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * ParameterArrayGC1213_R1(200, 5)) '0330
            frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * ParameterArrayGC1213_R1(199, 5)) '0340
            frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) = CType(frmMains.chOVEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * ParameterArrayGC1213_R1(203, 5)) '0350
            frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * ParameterArrayGC1213_R1(202, 5)) '0360
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = CType(frmMains.chUFEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * ParameterArrayGC1213_R1(206, 5)) '0370
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * ParameterArrayGC1213_R1(205, 5)) '0380
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = CType(frmMains.chOFEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * ParameterArrayGC1213_R1(209, 5)) '0390
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * ParameterArrayGC1213_R1(208, 5)) '03A0

            '########## ENGINE ##############
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArrayGC1213_R1(210, 5))
            ' The engine section runs from row 210 to row 237. It mixes check states, combo
            ' indexes and scaled up-down values, each in its own row.
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = CType(frmEngine.chDisOil.CheckState, UInt16) '03B0
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArrayGC1213_R1(212, 5)) '03C0
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = CType(frmEngine.chPresMonStartSwitch.CheckState, UInt16) '03D0
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = CType(frmEngine.chDisOilSwitch.CheckState, UInt16) '03E0
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArrayGC1213_R1(215, 5)) '03F0
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArrayGC1213_R1(216, 5)) '0400
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArrayGC1213_R1(217, 5)) '0410

            ' Only the engine speed selection is stored as an index. The tooth count and the other
            ' numeric settings in the following rows are scaled values.
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex '0420
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArrayGC1213_R1(219, 5)) '0430
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = Convert.ToUInt16(frmEngine.udWpointFreq.Value * ParameterArrayGC1213_R1(220, 5)) '0440
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = CType(frmEngine.chUSShut.CheckState, UInt16) '0450
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArrayGC1213_R1(222, 5)) '0460
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArrayGC1213_R1(223, 5)) '0470
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArrayGC1213_R1(224, 5)) '0480
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArrayGC1213_R1(225, 5)) '0490
            ' The low-battery, high-battery and CA settings each take three rows: action index,
            ' scaled threshold and scaled delay. They start at rows 226, 229 and 232.
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = frmEngine.cbLowBatAction.SelectedIndex '04A0
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArrayGC1213_R1(227, 5)) '04B0
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArrayGC1213_R1(228, 5)) '04C0
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = frmEngine.cbHighBatAction.SelectedIndex '04D0
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArrayGC1213_R1(230, 5)) '04E0
            frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArrayGC1213_R1(231, 5)) '04F0
            frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArrayGC1213_R1(233, 5)) '0510
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArrayGC1213_R1(234, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArrayGC1213_R1(235, 5)) '0530
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = CType(frmEngine.chPHTempEn.CheckState, UInt16) '0540
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArrayGC1213_R1(237, 5)) '0550

            '##################### MAINTENANCE ##################
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = frmMaintenance.cbOilAction.SelectedIndex '0560
            ' The maintenance rows 238 to 243 alternate between an action index and the scaled
            ' filter value it applies to, for the oil, air and fuel filters.
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = Convert.ToUInt16(frmMaintenance.udOilFilter.Value * ParameterArrayGC1213_R1(239, 5)) '0570
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = frmMaintenance.cbAirAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = Convert.ToUInt16(frmMaintenance.udAirFilter.Value * ParameterArrayGC1213_R1(241, 5)) '0590
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = frmMaintenance.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = Convert.ToUInt16(frmMaintenance.udFuelFilter.Value * ParameterArrayGC1213_R1(243, 5)) '05B0

            '############## GOVERNOR ########################
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed.Value * ParameterArrayGC1213_R1(244, 5)) '05C0
            ' Rows 244 and 245 take the scaled actuator speed and the direction index.
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = frmGovernor.cbActDir.SelectedIndex '05D0
            ' The governor mode is taken from the selected item's text through
            ' GetIntegerFromString with 185, not from SelectedIndex. It therefore needs an item to
            ' be selected.
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString, 185)

            ' Rows 247 and 248 hold the low and high parameters, each scaled by its own row's
            ' factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = Convert.ToUInt16(frmGovernor.udParaLow.Value * ParameterArrayGC1213_R1(247, 5)) '05E0
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = Convert.ToUInt16(frmGovernor.udParaHigh.Value * ParameterArrayGC1213_R1(248, 5)) ' 05F0

            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost.Value * ParameterArrayGC1213_R1(249, 5)) '0600
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = Convert.ToUInt16(frmGovernor.udDroop.Value * ParameterArrayGC1213_R1(250, 5)) '0610
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * ParameterArrayGC1213_R1(251, 5)) '0620
            ' PID gains are stored as UInt16 after scaling. A gain whose scaled value is negative
            ' or above 65535 stops the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * ParameterArrayGC1213_R1(252, 5)) '0630
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * ParameterArrayGC1213_R1(253, 5)) '0640
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * ParameterArrayGC1213_R1(254, 5)) '0650
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * ParameterArrayGC1213_R1(255, 5)) '0660

            ' The generator trigger and the load and unload factors fill rows 256 to 258,
            ' following the generator set speed, PID terms and dither in rows 251 to 255.
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * ParameterArrayGC1213_R1(256, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * ParameterArrayGC1213_R1(257, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * ParameterArrayGC1213_R1(258, 5))

            ' Rows 259 to 266 repeat the generator layout of rows 251 to 258 for the engine: set
            ' speed, Kp, Ki, Kd, dither, trigger, load factor and unload factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * ParameterArrayGC1213_R1(259, 5)) '0670
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * ParameterArrayGC1213_R1(260, 5)) '0680
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * ParameterArrayGC1213_R1(261, 5)) '0690
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * ParameterArrayGC1213_R1(262, 5)) '06A0
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value * ParameterArrayGC1213_R1(263, 5)) '06B0

            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * ParameterArrayGC1213_R1(264, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * ParameterArrayGC1213_R1(265, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * ParameterArrayGC1213_R1(266, 5))

            '############################# MODULE ###############################

            Dim engineSerialNumber As String '0000
            ' StringPadding is asked for 12 characters. The loop below reads indexes 0 to 11, so
            ' the returned string must have at least 12 characters or ElementAt throws.
            engineSerialNumber = StringPadding(frmModule.tbEngineSerNum.Text, 12)
            For i = 0 To 11
                ' Asc stores each character's numeric code, not the character. The serial number
                ' therefore occupies rows 273 to 284 as twelve integers.
                frmMain.FileSavingDataSet.Tables(0).Rows(273 + i).Item(3) = Asc(engineSerialNumber.ElementAt(i))
            Next i

            Dim serverPhone As String '0010
            ' The phone text is padded to NumberOfAuxiliaryStings characters, but only the first
            ' ten are written. The padded length must be at least 10.
            serverPhone = StringPadding(frmModule.mtServerPh.Text, NumberOfAuxiliaryStings)
            For i = 0 To 9
                ' ElementAt stores the Char itself in the row, unlike the serial-number loop,
                ' which stores Asc codes. The server phone fills rows 285 to 294.
                frmMain.FileSavingDataSet.Tables(0).Rows(285 + i).Item(3) = serverPhone.ElementAt(i)
            Next

            Dim dealerPhone As String '0020
            ' The dealer phone uses the same padding and ten-character copy, filling rows 295 to
            ' 304.
            dealerPhone = StringPadding(frmModule.mtDealerPh.Text, NumberOfAuxiliaryStings)
            For i = 0 To 9
                frmMain.FileSavingDataSet.Tables(0).Rows(295 + i).Item(3) = dealerPhone.ElementAt(i)
            Next

            Dim ownerPhone As String '0030
            ' The owner phone fills rows 305 to 314, ending one row before the first name row.
            ownerPhone = StringPadding(frmModule.mtOwnerPh.Text, NumberOfAuxiliaryStings)
            For i = 0 To 9
                frmMain.FileSavingDataSet.Tables(0).Rows(305 + i).Item(3) = ownerPhone.ElementAt(i)
            Next

            '###################### Digital Inputs ############
            Dim StartPosition As Int32
            For X As UInt16 = 0 To 9
                ' Every slot is reset to twenty spaces on each call. Without this, text from a
                ' longer name saved earlier would remain next to a shorter new name.
                Aux_Inputs_Strings(X) = "                    "
            Next

            ' The length of the twenty-space slot halved gives 10. The same value is computed for
            ' every slot, because each was just reset to the same width.
            StartPosition = Aux_Inputs_Strings(0).ToString.Length / 2 'Name for Digital Inputs Array
            ' StartPosition is NumberOfAuxiliaryStings minus 10. If NumberOfAuxiliaryStings is 20,
            ' for example, names start at index 10 of the twenty-character slot.
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            ' Exactly as many spaces are removed as the name has characters, so the following
            ' Insert restores the slot to twenty characters. Remove throws if StartPosition plus
            ' the name length exceeds 20, so names longer than the space after StartPosition end
            ' the save with False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length)
            ' For example, with StartPosition 10 and the name "OIL", characters 10 to 12 were
            ' removed. Inserting "OIL" there gives ten spaces, "OIL" and seven spaces, which is
            ' still twenty characters.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StartPosition, DigitalInputs.tbDIAName.Text)

            StartPosition = Aux_Inputs_Strings(1).ToString.Length / 2 'Name for Digital Inputs Array
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            ' Slots 1 to 4 repeat the same remove-then-insert step for the names of inputs B to E.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StartPosition, DigitalInputs.tbDIBName.Text)

            StartPosition = Aux_Inputs_Strings(2).ToString.Length / 2 'Name for Digital Inputs Array
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StartPosition, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StartPosition, DigitalInputs.tbDICName.Text)

            StartPosition = Aux_Inputs_Strings(3).ToString.Length / 2 'Name for Digital Inputs Array
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StartPosition, DigitalInputs.tbDIDName.Text)

            StartPosition = Aux_Inputs_Strings(4).ToString.Length / 2 'Name for Digital Inputs Array
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StartPosition, DigitalInputs.tbDIEName.Text)

            StartPosition = Aux_Inputs_Strings(5).ToString.Length / 2 'Name for Digital Inputs Array
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            ' Slots 5 to 7 take their names from InputSensorCalib, for the sensor inputs, rather
            ' than from DigitalInputs.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StartPosition, InputSensorCalib.tbDIFName.Text)

            StartPosition = Aux_Inputs_Strings(6).ToString.Length / 2 'Name for Digital Inputs Array
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text)

            StartPosition = Aux_Inputs_Strings(7).ToString.Length / 2 'Name for Digital Inputs Array
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StartPosition, InputSensorCalib.tbDIHName.Text)

            StartPosition = Aux_Inputs_Strings(8).ToString.Length / 2 'Name for Digital Inputs Array
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            ' Slot 8 carries the profile id text from frmModule instead of an input name. It is
            ' stored among the names, at row 324.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StartPosition, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StartPosition, frmModule.tbProfileId.Text)

            StartPosition = Aux_Inputs_Strings(9).ToString.Length / 2 'Name for Digital Inputs Array
            StartPosition = NumberOfAuxiliaryStings - StartPosition
            ' Slot 9 holds the S4 digital input name.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text)


            'Writes the names

            For X As UInt16 = 0 To 9
                ' Row 314 + (X + 2) places the ten slots in rows 316 to 325, so row 325 is the
                ' highest index this method touches.
                frmMain.FileSavingDataSet.Tables(0).Rows(314 + (X + 2)).Item(3) = Aux_Inputs_Strings(X)
            Next X


            ' True is reached only after every row above was written without an exception.
            Return True
        Catch ex As Exception
            ' Any failure, such as a missing row, an empty selection, unparsable text, a
            ' conversion overflow or an out-of-range Remove, ends here. The exception itself is
            ' discarded.
            Return False
        End Try

    End Function


End Module
