Imports System.Data.OleDb
Imports System.Data
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class GC1213R1
    ''' <summary>
    ''' Function that extracts all parameter values from dataset into the program controls.
    ''' </summary>
    ''' <returns>Returns true if executed successfully.</returns>
    ''' <remarks></remarks>
    Public Function InitControlsFromXML_GC1231_R1() As Boolean
        ' These scratch variables exist only for this call. The serial, phone and name strings
        ' they help build are not declared here, so those strings keep their contents between
        ' calls.
        Dim i As Integer
        Dim j As Integer
        Dim tempchar As Char
        Dim tempint As Integer
        Dim tempstring As String
        Dim tempstringsize As Integer
        ' Every read uses table 0 of frmMain.FileSavingDataSet. Failures are reported only through
        ' the False return, never raised, so callers must check the result.
        Try
            ' Checking Checkboxes

            frmModule.cbPowerOnMode.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3))
            ' The stored integer is used directly as the CheckState: 0 unchecked, 1 checked, 2
            ' indeterminate. Any other value throws InvalidEnumArgumentException.
            frmModule.chPowerOnLampTest.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3))
            ' Each statement pairs one fixed row of table 0 with one control. The row numbers are
            ' the only link between a saved value and its control, so inserting or moving a row in
            ' the saved layout shifts every later assignment.
            frmModule.chDeepSleepEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3))
            ' Convert.ToUInt16 rounds to the nearest integer with ties to even, so a stored 125
            ' with a factor of 10 shows 12. A negative result or one above 65535 throws.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)) / ParameterArrayGC1213_R1(5, 5))
            frmModule.chPowerSaveMode.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3))
            ' Setting SelectedIndex to -1 clears the selection. A value below -1, or at or beyond
            ' the item count, throws ArgumentOutOfRangeException and the load returns False. The
            ' combo box must therefore already hold its items before this function runs.
            frmModule.cbCommMode.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3))
            ' The slave address is written as the text of the rounded UInt16, so a scaled value
            ' outside 0 to 65535 throws.
            frmModule.udMBSlave.Text = CStr(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)) / ParameterArrayGC1213_R1(8, 5)))
            ' The stored number is used as a list position. The item order in this combo box must
            ' match the numbering used when the value was saved, because reordering the list
            ' changes the meaning of every stored baud rate.
            frmModule.cbMBBaudrate.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3))
            ' The row index here is NumberOfAuxiliaryStings. The same value is used further down
            ' as the centre column for the auxiliary names, so changing it changes both which row
            ' feeds cbLowAction and where the names are placed.
            InputSensorCalib.cbLowAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3))
            ' Column 3 holds the stored value. Dividing it by column 5 of ParameterArrayGC1213_R1
            ' at the same row index gives the displayed unit, so a stored 235 with a factor of 10
            ' shows 23.5. The row index and the factor index must always change together. A zero
            ' factor makes this line throw.
            InputSensorCalib.udLowThres.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) / ParameterArrayGC1213_R1(11, 5)))
            InputSensorCalib.chOilAlarm.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3))
            InputSensorCalib.cbTempAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3))
            ' A NumericUpDown throws ArgumentOutOfRangeException when Value is set outside its
            ' Minimum to Maximum. The control's range must cover every scaled value a saved file
            ' can hold, or the whole load returns False at this line.
            InputSensorCalib.udTempThres.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) / ParameterArrayGC1213_R1(14, 5)))
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3))
            InputSensorCalib.chFlsShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3))
            InputSensorCalib.udFuelShutThresh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) / ParameterArrayGC1213_R1(17, 5)))
            InputSensorCalib.chFlsWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3))
            InputSensorCalib.udFuelNotThresh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) / ParameterArrayGC1213_R1(19, 5)))
            ' There is no CDec here. The Double quotient is converted to Decimal implicitly on
            ' assignment, and the control still rejects a value outside its range.
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) / ParameterArrayGC1213_R1(20, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3))
            InputSensorCalib.udFuelTheftTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) / ParameterArrayGC1213_R1(22, 5)))
            InputSensorCalib.cbRadAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3))

            ' The source is selected by item, the string MyFunctions.GetStringFromInteger returns
            ' for the stored number, not by index. The list order therefore need not follow the
            ' stored numbers.
            DigitalInputs.cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)), 35)
            ' Polarity, action and activation are selected by position, unlike the source on the
            ' line above. Their list orders are therefore tied to the stored numbers, while the
            ' source list order is not.
            DigitalInputs.cbDIAPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3))
            DigitalInputs.cbDIAAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3))
            DigitalInputs.cbDIAActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3))
            DigitalInputs.udDIADelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) / ParameterArrayGC1213_R1(28, 5)))
            ' Each digital input uses five consecutive rows in the order source, polarity, action,
            ' activation, delay. Input A takes rows 24 to 28, input B rows 29 to 33, and input E
            ' rows 44 to 48.
            DigitalInputs.cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)), 35)
            DigitalInputs.cbDIBPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3))
            DigitalInputs.cbDIBAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3))
            DigitalInputs.cbDIBActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3))
            DigitalInputs.udDIBDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) / ParameterArrayGC1213_R1(33, 5)))
            DigitalInputs.cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)), 35)
            DigitalInputs.cbDICPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3))
            DigitalInputs.cbDICAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3))
            DigitalInputs.cbDICActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3))
            DigitalInputs.udDICDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) / ParameterArrayGC1213_R1(38, 5)))
            DigitalInputs.cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3)), 35)
            DigitalInputs.cbDIDPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3))
            DigitalInputs.cbDIDAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3))
            DigitalInputs.cbDIDActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3))
            DigitalInputs.udDIDDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) / ParameterArrayGC1213_R1(43, 5)))
            DigitalInputs.cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)), 35)
            DigitalInputs.cbDIEPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3))
            DigitalInputs.cbDIEAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3))
            DigitalInputs.cbDIEActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3))
            DigitalInputs.udDIEDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) / ParameterArrayGC1213_R1(48, 5)))
            ' The resistive LOP group takes six rows. Row 49 is an analog source chosen by index.
            ' Rows 50 to 54 follow the same source, polarity, action, activation and delay order
            ' as the digital inputs.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3))
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)), 35)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3))
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3))
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3))
            InputSensorCalib.udLOPResistiveDIDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) / ParameterArrayGC1213_R1(54, 5)))
            ' The engine temperature group repeats the six-row pattern in rows 55 to 60. Row 55 is
            ' the analog source and rows 56 to 60 are the digital-input fields.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3))
            InputSensorCalib.cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)), 35)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3))
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3))
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3))
            InputSensorCalib.udEngineTempDIDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) / ParameterArrayGC1213_R1(60, 5)))
            ' The FLS group fills rows 61 to 66 with the same six-row pattern, and its
            ' digital-input fields go to the DIH controls.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3))
            InputSensorCalib.cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3)), 35)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3))
            InputSensorCalib.cbDIHAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3))
            InputSensorCalib.cbDIHActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3))
            InputSensorCalib.udDIHDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) / ParameterArrayGC1213_R1(66, 5)))

            ' Each curve has ten points stored as interleaved x and y rows: LOP in rows 67 to 86,
            ' ET in 87 to 106, FLS in 107 to 126. For i = 3 the LOP x is row 73 and its y is row
            ' 74. Only y is scaled; x is rounded to a whole number and throws if negative.
            For i = 0 To 9
                ' tbLOPx and the five other curve collections are indexed with i from 0 to 9, so
                ' each must accept at least ten indices. A smaller one throws on the first index
                ' it lacks.
                InputSensorCalib.tbLOPx(i).Text = CStr(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(67 + 2 * i).Item(3))))
                ' CStr formats the Double with the current culture, so the decimal separator shown
                ' follows the machine's regional settings.
                InputSensorCalib.tbLOPy(i).Text = CStr(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(68 + 2 * i).Item(3)) / ParameterArrayGC1213_R1(68 + 2 * i, 5))
                ' The ET and FLS curves use the same pairing at offsets 87 and 107. For i = 9 the
                ' ET x is row 105 and its y row 106, and the FLS pair is rows 125 and 126.
                InputSensorCalib.tbETx(i).Text = CStr(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(87 + 2 * i).Item(3))))
                InputSensorCalib.tbETy(i).Text = CStr(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(88 + 2 * i).Item(3)) / ParameterArrayGC1213_R1(88 + 2 * i, 5))
                InputSensorCalib.tbFLSx(i).Text = CStr(Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(107 + 2 * i).Item(3))))
                InputSensorCalib.tbFLSy(i).Text = CStr(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(108 + 2 * i).Item(3)) / ParameterArrayGC1213_R1(108 + 2 * i, 5))
            Next i

            ' Output rows alternate source and polarity: the source is at 132 + 2k and the
            ' polarity at 133 + 2k for outputs A to F.
            frmOutputs.cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(132).Item(3)), 129)
            frmOutputs.cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(134).Item(3)), 129)
            frmOutputs.cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(136).Item(3)), 129)
            frmOutputs.cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3)), 129)
            frmOutputs.cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(140).Item(3)), 129)
            frmOutputs.cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3)), 129)
            ' For output D, k = 3, so its source is row 138 and its polarity row 139. The
            ' polarities are set only after all six sources.
            frmOutputs.cbDOAPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(133).Item(3))
            frmOutputs.cbDOBPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(135).Item(3))
            frmOutputs.cbDOCPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3))
            frmOutputs.cbDODPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(139).Item(3))
            frmOutputs.cbDOEPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(141).Item(3))
            frmOutputs.cbDOFPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3))
            ' Timer values are scaled per row like the thresholds, with rows 144 to 158 feeding
            ' the timer fields in order.
            frmTimers.udCrankTime.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) / ParameterArrayGC1213_R1(144, 5)))
            frmTimers.udCrankRest.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) / ParameterArrayGC1213_R1(145, 5)))
            frmTimers.udMonOn.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) / ParameterArrayGC1213_R1(146, 5)))
            frmTimers.udMainsTrans.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) / ParameterArrayGC1213_R1(147, 5)))
            frmTimers.udGenTrans.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3) / ParameterArrayGC1213_R1(148, 5)))
            frmTimers.udWarmUpDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) / ParameterArrayGC1213_R1(149, 5)))
            frmTimers.udStartDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) / ParameterArrayGC1213_R1(150, 5)))
            frmTimers.udReturnDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) / ParameterArrayGC1213_R1(151, 5)))
            frmTimers.udCoolTime.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) / ParameterArrayGC1213_R1(152, 5)))
            frmTimers.udFailStop.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) / ParameterArrayGC1213_R1(153, 5)))
            frmTimers.udStopSol.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) / ParameterArrayGC1213_R1(154, 5)))
            frmTimers.udTransTime.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3) / ParameterArrayGC1213_R1(155, 5)))
            ' Like udFuelCap, these three timers take the quotient without CDec. It is converted
            ' to Decimal on assignment and is still subject to each control's range.
            frmTimers.udPowerSave.Value = frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) / ParameterArrayGC1213_R1(156, 5)
            frmTimers.udPageDisplay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3) / ParameterArrayGC1213_R1(157, 5)
            frmTimers.udDeepSleep.Value = frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) / ParameterArrayGC1213_R1(158, 5)

            ' Only a stored 1 selects Yes; 0 and every other value select No.
            If frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) = 1 Then
                ' Each branch sets both buttons explicitly. The pair therefore ends in one
                ' definite state whether or not the buttons share a container that would clear one
                ' automatically.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If

            ' Pole count and AC system are list positions, so their item orders must match the
            ' saved numbering in the same way as the other index-based combo boxes.
            frmGenerator.cbPoles.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3))
            frmGenerator.cbACSys.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3))
            frmGenerator.udLoadVolt.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3) / ParameterArrayGC1213_R1(162, 5)))
            frmGenerator.udLoadFreq.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) / ParameterArrayGC1213_R1(163, 5)))
            ' This line casts the cell value straight to CheckState instead of going through CInt.
            ' A stored 0, 1 or 2 gives the same result as the CInt lines around it.
            frmGenerator.chAltPhRevDetection.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3), CheckState)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3))
            ' Rows 166 to 181 alternate between an enable box and its threshold. The pairs run UV
            ' shutdown, UV warning, OV shutdown, OV warning, then the same four for frequency, so
            ' the UF warning threshold is row 177.
            frmGenerator.chUVShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3))
            frmGenerator.udUVShutTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3) / ParameterArrayGC1213_R1(167, 5)))
            frmGenerator.chUVWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3))
            frmGenerator.udUVWarTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) / ParameterArrayGC1213_R1(169, 5)))
            frmGenerator.chOVShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3))
            frmGenerator.udOVShutTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) / ParameterArrayGC1213_R1(171, 5)))
            frmGenerator.chOVWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3))
            frmGenerator.udOVWarTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) / ParameterArrayGC1213_R1(173, 5)))
            frmGenerator.chUFShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3))
            frmGenerator.udUFShutTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) / ParameterArrayGC1213_R1(175, 5)))
            frmGenerator.chUFWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3))
            frmGenerator.udUFWarTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) / ParameterArrayGC1213_R1(177, 5)))
            frmGenerator.chOFShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3))
            frmGenerator.udOFShutTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) / ParameterArrayGC1213_R1(179, 5)))
            frmGenerator.chOFWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3))
            frmGenerator.udOFWarTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / ParameterArrayGC1213_R1(181, 5)))
            ' The CT primary is read from row 182 and scaled by the factor at (182, 5).
            frmGenerator.udCTPri.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) / ParameterArrayGC1213_R1(182, 5)))
            ' The assignment order here does not follow row order. The over-current threshold is
            ' row 184 and its delay row 185, both read after the action from row 186.
            frmGenerator.cbOCAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3))
            frmGenerator.udOCTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) / ParameterArrayGC1213_R1(184, 5)))
            frmGenerator.udOCDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) / ParameterArrayGC1213_R1(185, 5)))
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3))
            frmGenerator.udLoadUnbalTh1.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) / ParameterArrayGC1213_R1(188, 5)))
            frmGenerator.udLoadUnbalDelay1.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) / ParameterArrayGC1213_R1(189, 5)))
            frmGenerator.udGenRate.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) / ParameterArrayGC1213_R1(190, 5)))
            ' The overload group is read out of row order as well: action from row 193, threshold
            ' from row 191, delay from row 192.
            frmGenerator.cbOLAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3))
            frmGenerator.udLoadMonTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / ParameterArrayGC1213_R1(191, 5)))
            frmGenerator.udOLDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / ParameterArrayGC1213_R1(192, 5)))
            ' The mains enable state comes from row 195 and is set before the mains system
            ' selection, which reads row 194.
            frmMains.chMainsMonEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3))
            frmMains.cbMainsSys11.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3))
            ' Here the cell is first converted with CInt and then cast to CheckState. A stored
            ' value outside 0 to 2 is rejected by the control.
            frmMains.cbMainsPhRevDetection.CheckState = CType(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3)), CheckState)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3))
            ' Each mains limit has three consecutive rows: an enable box, a trip value and a
            ' return value. For example, undervoltage uses rows 198, 199 and 200, and
            ' overfrequency uses rows 207, 208 and 209.
            frmMains.chUVEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3))
            frmMains.udUVTrip.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / ParameterArrayGC1213_R1(199, 5)))
            frmMains.udUVReturn.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / ParameterArrayGC1213_R1(200, 5)))
            frmMains.chOVEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3))
            frmMains.udOVTrip.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / ParameterArrayGC1213_R1(202, 5)))
            frmMains.udOVReturn.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) / ParameterArrayGC1213_R1(203, 5)))
            frmMains.chUFEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3))
            frmMains.udUFTrip.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) / ParameterArrayGC1213_R1(205, 5)))
            frmMains.udUFReturn.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / ParameterArrayGC1213_R1(206, 5)))
            frmMains.chOFEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3))
            frmMains.udOFTrip.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / ParameterArrayGC1213_R1(208, 5)))
            frmMains.udOFReturn.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / ParameterArrayGC1213_R1(209, 5)))
            ' The start attempts value is taken unscaled, as are the governor values in rows 244
            ' and 247 to 250.
            frmEngine.udStartAttempts.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3)))
            frmEngine.chDisOil.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3))
            frmEngine.udDisOilTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) / ParameterArrayGC1213_R1(212, 5)))
            ' The two check boxes in rows 213 and 214 sit between the oil threshold and the
            ' pressure transition time.
            frmEngine.chPresMonStartSensor.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3))
            frmEngine.chDisOilSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3))
            frmEngine.udPresTranTime.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) / ParameterArrayGC1213_R1(215, 5)))
            frmEngine.udDisFreq.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) / ParameterArrayGC1213_R1(216, 5)))
            frmEngine.udDisSpeed.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) / ParameterArrayGC1213_R1(217, 5)))
            frmEngine.cbEngineSpeed.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3))
            ' The extra parentheses in Item((3)) do not change the index. This line still reads
            ' column 3 like every other.
            frmEngine.udTeeth.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(219).Item((3)) / ParameterArrayGC1213_R1(219, 5)))
            frmEngine.udWpointFreq.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) / ParameterArrayGC1213_R1(220, 5)))
            ' Underspeed uses an enable box, threshold and delay in rows 221 to 223. Overspeed has
            ' only a threshold and delay, in rows 224 and 225.
            frmEngine.chUSShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3))
            frmEngine.udUSShutTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) / ParameterArrayGC1213_R1(222, 5)))
            frmEngine.udUSShutDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) / ParameterArrayGC1213_R1(223, 5)))
            frmEngine.udOSShutTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) / ParameterArrayGC1213_R1(224, 5)))
            frmEngine.udOSShutDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) / ParameterArrayGC1213_R1(225, 5)))
            ' Low battery, high battery and the CA group each take three rows in the order action,
            ' threshold, delay: rows 226 to 228, 229 to 231 and 232 to 234.
            frmEngine.cbLowBatAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3))
            frmEngine.udLowBatTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) / ParameterArrayGC1213_R1(227, 5)))
            frmEngine.udLowBatDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) / ParameterArrayGC1213_R1(228, 5)))
            frmEngine.cbHighBatAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3))
            frmEngine.udHighBatTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) / ParameterArrayGC1213_R1(230, 5)))
            frmEngine.udHighBatDelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / ParameterArrayGC1213_R1(231, 5)))
            frmEngine.cbCAAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3))
            frmEngine.udCAFailTh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / ParameterArrayGC1213_R1(233, 5)))
            frmEngine.udCADelay.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) / ParameterArrayGC1213_R1(234, 5)))
            frmEngine.udPHTime.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) / ParameterArrayGC1213_R1(235, 5)))
            frmEngine.chPHTempEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3))
            frmEngine.udPHTemp.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / ParameterArrayGC1213_R1(237, 5)))
            ' The maintenance rows come in pairs of an action index and a scaled value: oil in
            ' rows 238 and 239, air in 240 and 241, fuel in 242 and 243.
            frmMaintenance.cbOilAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3))
            frmMaintenance.udOilFilter.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) / ParameterArrayGC1213_R1(239, 5)))
            frmMaintenance.cbAirAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3))
            frmMaintenance.udAirFilter.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) / ParameterArrayGC1213_R1(241, 5)))
            frmMaintenance.cbFuelAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3))
            frmMaintenance.udFuelFilter.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / ParameterArrayGC1213_R1(243, 5)))
            frmGovernor.udActSpeed.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)))
            frmGovernor.cbActDir.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3))
            frmGovernor.cbGovMode.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3))
            frmGovernor.udParaLow.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3)))
            frmGovernor.udParaHigh.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3)))
            frmGovernor.udCrankBoost.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3)))
            frmGovernor.udDroop.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3)))
            ' The generator and engine governor groups hold the same eight fields in the same
            ' order, so each engine row is the matching generator row plus 8. For example,
            ' udGenPIDKi reads row 253 and udEngPIDKi reads row 261.
            frmGovernor.udGenSetSpeed.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) / ParameterArrayGC1213_R1(251, 5)))
            frmGovernor.udGenPIDKp.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) / ParameterArrayGC1213_R1(252, 5)))
            frmGovernor.udGenPIDKi.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) / ParameterArrayGC1213_R1(253, 5)))
            frmGovernor.udGenPIDKd.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / ParameterArrayGC1213_R1(254, 5)))
            frmGovernor.udGenDither.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / ParameterArrayGC1213_R1(255, 5)))
            frmGovernor.udGenGSTrigger.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / ParameterArrayGC1213_R1(256, 5)))
            frmGovernor.udGenLoadFact.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) / ParameterArrayGC1213_R1(257, 5)))
            frmGovernor.udGenUnloadFact.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / ParameterArrayGC1213_R1(258, 5)))
            frmGovernor.udEngSetSpeed.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / ParameterArrayGC1213_R1(259, 5)))
            frmGovernor.udEngPIDKp.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) / ParameterArrayGC1213_R1(260, 5)))
            frmGovernor.udEngPIDKi.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / ParameterArrayGC1213_R1(261, 5)))
            frmGovernor.udEngPIDKd.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / ParameterArrayGC1213_R1(262, 5)))
            frmGovernor.udEngDither.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) / ParameterArrayGC1213_R1(263, 5)))
            frmGovernor.udEngGSTrigger.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) / ParameterArrayGC1213_R1(264, 5)))
            frmGovernor.udEngLoadFact.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / ParameterArrayGC1213_R1(265, 5)))
            frmGovernor.udEngUnloadFact.Value = CDec(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) / ParameterArrayGC1213_R1(266, 5)))
            tempchar = ""
            ' The engine serial number is twelve character codes in rows 273 to 284. Remove
            ' followed by Insert of a single character overwrites position j without changing the
            ' length, so tempEngineString must already hold at least twelve characters.
            For j = 0 To 12 - 1

                ' Chr maps codes 128 to 255 through the current ANSI code page and throws for
                ' values outside -32768 to 65535, which ends the load with False.
                tempchar = Chr(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(273 + j).Item(3)))
                ' Only positions 0 to 11 are overwritten. Because tempEngineString keeps its
                ' earlier contents, any characters past position 11 survive into the displayed
                ' serial before trimming.
                tempEngineString = tempEngineString.Remove(j, 1)
                tempEngineString = tempEngineString.Insert(j, CStr(tempchar))
            Next
            ' Every '#' becomes a space, not only trailing ones, and TrimEnd then drops the
            ' trailing run. '#' padding at the end disappears, while a '#' inside the number shows
            ' as a space.
            If tempEngineString.Contains("#") = True Then
                ' A stored ABC123## becomes ABC123 after Replace and TrimEnd, while AB#C12 becomes
                ' AB C12.
                frmModule.tbEngineSerNum.Text = (tempEngineString.Replace("#", " ").ToString).TrimEnd
            Else
                ' TrimEnd with no arguments removes every trailing white-space character, not only
                ' spaces. A trailing tab or line break produced by Chr from a stored code is
                ' dropped too.
                frmModule.tbEngineSerNum.Text = tempEngineString.ToString.TrimEnd()
            End If
            tempint = 0
            ' Each of the three phone numbers is ten rows of one digit each: rows 285 to 294, 295
            ' to 304 and 305 to 314. Every position is replaced in place, so each target string
            ' must already hold at least ten characters or Remove throws.
            For j = 0 To 10 - 1
                ' The three phone numbers are read in the same pass, so for j = 4 the digits come
                ' from rows 289, 299 and 309.
                tempint = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(285 + j).Item(3))
                tempPhone1String = tempPhone1String.Remove(j, 1)
                ' CStr of a stored value above 9 or below 0 inserts more than one character where
                ' only one was removed. The string then grows and every later digit shifts right:
                ' a stored 12 puts "12" at position j.
                tempPhone1String = tempPhone1String.Insert(j, CStr(tempint))
                ' The second and third numbers follow the same remove-then-insert step at the same
                ' position, so the growth described above applies to each string independently.
                tempint = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(295 + j).Item(3))
                tempPhone2String = tempPhone2String.Remove(j, 1)
                tempPhone2String = tempPhone2String.Insert(j, CStr(tempint))
                tempint = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(305 + j).Item(3))
                tempPhone3String = tempPhone3String.Remove(j, 1)
                tempPhone3String = tempPhone3String.Insert(j, CStr(tempint))
            Next
            ' Each phone string is shown exactly as built, including any characters past position
            ' 9 that were already in it before the load.
            frmModule.mtServerPh.Text = tempPhone1String.ToString
            frmModule.mtDealerPh.Text = tempPhone2String.ToString
            frmModule.mtOwnerPh.Text = tempPhone3String.ToString

            ' Every auxiliary name slot is reset to 20 spaces, so names placed below overwrite
            ' padding rather than text left from an earlier load.
            For j = 0 To 10 - 1
                ' The reset runs in its own loop before any name is read. If a later slot fails,
                ' the slots after it stay at 20 spaces rather than holding text from an earlier
                ' load.
                myDefinitions.Aux_Inputs_Strings(j) = "                    "
            Next
            ' These starting values are overwritten on the first pass of the loop below.
            tempstring = String.Empty
            tempstringsize = 0
            ' The names come from rows 316 to 325, one per slot.
            For j = 0 To 10 - 1
                ' ToString turns whatever the cell holds into text, so a numeric cell is placed as
                ' its digits. The length used for centring is the length of that text.
                tempstring = frmMain.FileSavingDataSet.Tables(0).Rows(314 + j + 2).Item(3).ToString
                ' Half the name length is rounded by CInt with ties to even, so a 5-character name
                ' gives 2 and a 7-character name gives 4. Subtracting it from
                ' NumberOfAuxiliaryStings centres the name on that position. With N for that
                ' value, a 6-character name starts at N - 3 and ends at N + 2.
                tempstringsize = CInt(tempstring.Length / 2)
                ' This start position uses the same NumberOfAuxiliaryStings that selected the row
                ' for cbLowAction near the top, so the value serves both as a row index and as
                ' this centre column.
                tempstringsize = NumberOfAuxiliaryStings - tempstringsize
                ' Removing as many spaces as the name has characters, then inserting the name,
                ' keeps each slot at 20 characters. The start must not be negative, and the start
                ' plus the name length must not exceed 20, or Remove throws and the whole load
                ' returns False. An empty name removes and inserts nothing, so the slot stays at
                ' 20 spaces.
                myDefinitions.Aux_Inputs_Strings(j) = myDefinitions.Aux_Inputs_Strings(j).ToString.Remove(tempstringsize, tempstring.Length)
                ' Insert places the name at the same start where the spaces were removed, so the
                ' characters on both sides of it stay aligned with the 20-character slot.
                myDefinitions.Aux_Inputs_Strings(j) = myDefinitions.Aux_Inputs_Strings(j).ToString.Insert(tempstringsize, tempstring)
            Next j
            ' TrimEnd strips only trailing spaces, so the leading padding from the centring stays
            ' in the displayed name.
            DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings(4).ToString.TrimEnd()
            ' Slots 5 to 7 go to InputSensorCalib, not DigitalInputs. In order they fill the DIF
            ' name, the engine temperature input name and the DIH name.
            InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings(7).ToString.TrimEnd()
            ' Slot 8 holds the profile id, which is shown on the module screen rather than with
            ' the input names.
            frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings(8).ToString.TrimEnd()

            ' True is reached only after every assignment above has run without an exception.
            Return True
        Catch ex As Exception
            ' The exception is discarded without a message. Controls set before the failing row
            ' keep their new values, while later ones keep what they showed before, so a False
            ' result can leave the screens holding a mix of old and new settings.
            Return False
        End Try
    End Function

End Class
