' Loads a saved configuration from the first table of frmMain.FileSavingDataSet into the controls
' of frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains,
' frmEngine and frmMaintenance. Each setting is read from column 3 of a fixed row, and the row
' number is the link to ParameterArray_GC1111_R2: column 5 of the same row gives the divisor that
' turns the stored integer into the value shown. Choice settings become a SelectedIndex, a
' CheckState, or a list item matched by the text from MyFunctions.GetStringFromInteger. The engine
' serial number and the auxiliary names are rebuilt in the module-level buffers tempEngineString
' and Aux_Inputs_Strings before they are copied into text boxes. The table must already be filled,
' and tempEngineString already sized, before this is called.
Imports System.Reflection

Partial Module M_GC1111_R2

    ''' <summary>
    ''' Returns True only when every row was read and every control accepted its value. Any
    ''' exception ends the load at that point and returns False. Controls assigned before the
    ''' failure keep their new values, so the forms can be left partly updated.
    ''' </summary>
    Public Function InitControlsFromXML_GC1111R2() As Boolean
        ' Possible failures include a missing row, a null cell, a zero divisor, a SelectedIndex
        ' outside a list's range, a value a control rejects, and the string errors further down.
        ' All of them are caught by the single handler at the end.
        Try
            'mode selection
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            ' Check boxes are given the raw cell value as a CheckState enum through implicit
            ' conversion, so 0 gives Unchecked, 1 gives Checked and 2 gives Indeterminate.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            ' The cell is converted to Double first, then divided by its row's scale, and
            ' Convert.ToUInt16 rounds the result to the nearest integer with halves going to even.
            ' For example, 25 stored with a divisor of 10 gives 2.5, which becomes 2. A negative
            ' result, or one above 65535, overflows and goes to the Catch.
            frmModule.udContrast.Value = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)) / ParameterArray_GC1111_R2(5, 5))
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)

            'comm interfaces
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            ' The slave address is scaled and rounded as on the contrast line, and the resulting
            ' UInt16 is then turned into text through implicit conversion.
            frmModule.udMBSlave.Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)) / ParameterArray_GC1111_R2(8, 5))
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)


            'Digital input
            DigitalInputs.cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3), 42)
            ' Inputs A to E each use five consecutive rows: source, polarity, action, activation
            ' and delay. Input A uses rows 34 to 38, B uses 39 to 43, and so on up to E at 54 to
            ' 58. The source is matched by item text, while the next three rows are used as plain
            ' list positions.
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3)
            DigitalInputs.udDIADelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) / ParameterArray_GC1111_R2(38, 5))

            DigitalInputs.cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3), 42)
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3)
            DigitalInputs.udDIBDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) / ParameterArray_GC1111_R2(43, 5))

            DigitalInputs.cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3), 42)
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3)
            DigitalInputs.udDICDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) / ParameterArray_GC1111_R2(48, 5))

            DigitalInputs.cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3), 42)
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)
            DigitalInputs.udDIDDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) / ParameterArray_GC1111_R2(53, 5))

            DigitalInputs.cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3), 42)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3)
            DigitalInputs.udDIEDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) / ParameterArray_GC1111_R2(58, 5))

            '-------------------------------------
            'Digital input 6
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3)

            ' This input's settings come from rows 59 to 64. Row 59 sets the analogue source list,
            ' and rows 60 to 64 follow the same source, polarity, action, activation and delay
            ' pattern as inputs A to E.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3), 42)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3)
            InputSensorCalib.udLOPResistiveDIDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) / ParameterArray_GC1111_R2(64, 5))
            '-------------------------------------

            'Digital input 7
            InputSensorCalib.cbLowAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3)
            ' The threshold and alarm settings here come from the low rows 11 and 12, not from the
            ' digital-input block. The threshold is scaled by row 11's divisor.
            InputSensorCalib.udLowThres.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) / ParameterArray_GC1111_R2(11, 5))
            InputSensorCalib.chOilAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)

            '-------------------------------------
            'Digital input 8
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3)

            ' This input uses rows 65 to 70. Row 65 sets the analogue source, and rows 66 to 70
            ' follow the five-row digital pattern.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3), 42)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) / ParameterArray_GC1111_R2(70, 5))
            '-------------------------------------

            'Digital input 9
            InputSensorCalib.cbTempAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)
            ' Rows 13 to 15 hold the action, the scaled threshold and the circuit-fault check box
            ' that go with the input above.
            InputSensorCalib.udTempThres.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) / ParameterArray_GC1111_R2(14, 5))
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)

            '-------------------------------------
            'Digital input 10
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3)
            ' Row 71 sets the analogue source, and rows 72 to 76 follow the five-row digital
            ' pattern. The delay on row 76 is scaled by that row's divisor.
            InputSensorCalib.cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3), 42)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3)
            InputSensorCalib.udDIHDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) / ParameterArray_GC1111_R2(76, 5))
            '-------------------------------------

            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)
            ' The fuel settings run from row 16 to row 22. Each threshold is divided by its own
            ' row's scale, and the check boxes take their raw values.
            InputSensorCalib.udFuelShutThresh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) / ParameterArray_GC1111_R2(17, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) / ParameterArray_GC1111_R2(19, 5))
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) / ParameterArray_GC1111_R2(20, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) / ParameterArray_GC1111_R2(22, 5))

            ' The sensor voltage range and the tank shape and size use rows 23 to 30. Row 25 is a
            ' check box and the other rows are scaled numbers.
            InputSensorCalib.udSenLowVolt.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) / ParameterArray_GC1111_R2(23, 5))
            InputSensorCalib.udSenHighVolt.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) / ParameterArray_GC1111_R2(24, 5))
            InputSensorCalib.chTankTyp.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)
            InputSensorCalib.udTankWidth.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) / ParameterArray_GC1111_R2(26, 5))
            InputSensorCalib.udTankLen1.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) / ParameterArray_GC1111_R2(27, 5))
            InputSensorCalib.udTankHeight1.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) / ParameterArray_GC1111_R2(28, 5))
            InputSensorCalib.udTankLen2.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) / ParameterArray_GC1111_R2(29, 5))
            InputSensorCalib.udTankHeight2.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) / ParameterArray_GC1111_R2(30, 5))

            ' The current-sensor selection on row 77 is matched by text, using its own second
            ' argument to GetStringFromInteger.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3), 81)

            '-------------------------------------
            'Digital input 11
            InputSensorCalib.cbDIOSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3), 42)
            ' For the input on rows 78 to 82, polarity, action and activation are also matched by
            ' text, each with its own second argument. On the other inputs these three are set by
            ' position.
            InputSensorCalib.cbDIOPolarity.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3), 157)
            InputSensorCalib.cbDIOActivation.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3), 55)
            ' The delay on row 82 goes into the control unscaled, unlike the other input delays.
            InputSensorCalib.udDIODelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3)
            '-------------------------------------
            InputSensorCalib.cbS3LOPAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3)
            ' Rows 31 to 33 hold the action, the threshold and the circuit alarm for the
            ' current-based sensor.
            InputSensorCalib.udS3LOPThreshold.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) / ParameterArray_GC1111_R2(32, 5))
            InputSensorCalib.chLOPCurCktAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)

            ' Each pass fills point i of four 10-point curves, which sit in interleaved x,y row
            ' pairs. The first curve uses rows 83 to 102, the second 103 to 122, the third 123 to
            ' 142 and the fourth 143 to 162. For i = 3, for example, the first curve reads x from
            ' row 89 and y from row 90.
            For i = 0 To 9 Step 1
                ' The x values are not scaled, and they are rounded to UInt16 with halves going to
                ' even. A negative value, or one above 65535, overflows and goes to the Catch.
                InputSensorCalib.tbLOPx(i).Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(83 + (2 * i)).Item(3)))
                ' The y values are divided by the scale on their own row and shown with the
                ' default Double-to-text conversion.
                InputSensorCalib.tbLOPy(i).Text = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(84 + (2 * i)).Item(3)) / ParameterArray_GC1111_R2(84 + (2 * i), 5)
                InputSensorCalib.tbETx(i).Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(103 + (2 * i)).Item(3)))
                InputSensorCalib.tbETy(i).Text = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(104 + (2 * i)).Item(3)) / ParameterArray_GC1111_R2(104 + (2 * i), 5)
                InputSensorCalib.tbFLSx(i).Text = System.Convert.ToUInt16(System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(123 + (2 * i)).Item(3)))
                InputSensorCalib.tbFLSy(i).Text = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(124 + (2 * i)).Item(3)) / ParameterArray_GC1111_R2(124 + (2 * i), 5)

                InputSensorCalib.tbLOPCurrx(i).Text = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(143 + (2 * i)).Item(3) / ParameterArray_GC1111_R2(143 + (2 * i), 5)).ToString
                InputSensorCalib.tbLOPCurry(i).Text = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(144 + (2 * i)).Item(3) / ParameterArray_GC1111_R2(144 + (2 * i), 5)).ToString
            Next

            ' Outputs A to F use row pairs from 163 to 174. The odd row holds the source, matched
            ' by item text, and the even row after it holds the polarity. For example, output C
            ' takes its source from row 167 and its polarity from row 168.
            frmOutputs.cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3), 137)
            frmOutputs.cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3), 137)
            frmOutputs.cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3), 137)
            frmOutputs.cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3), 137)
            frmOutputs.cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3), 137)
            frmOutputs.cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3), 137)

            ' The polarities come from the even rows of the same pairs and are used as list
            ' positions.
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3)

            ' The timers read rows 175 to 186 in order, and each value is divided by its row's
            ' scale.
            frmTimers.udCrankTime.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) / ParameterArray_GC1111_R2(175, 5))
            frmTimers.udCrankRest.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) / ParameterArray_GC1111_R2(176, 5))
            frmTimers.udMonOn.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) / ParameterArray_GC1111_R2(177, 5))
            frmTimers.udMainsTrans.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) / ParameterArray_GC1111_R2(178, 5))
            frmTimers.udGenTrans.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) / ParameterArray_GC1111_R2(179, 5))
            frmTimers.udWarmUpDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) / ParameterArray_GC1111_R2(180, 5))
            frmTimers.udStartDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / ParameterArray_GC1111_R2(181, 5))
            frmTimers.udReturnDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) / ParameterArray_GC1111_R2(182, 5))
            frmTimers.udCoolTime.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) / ParameterArray_GC1111_R2(183, 5))
            frmTimers.udFailStop.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) / ParameterArray_GC1111_R2(184, 5))
            frmTimers.udStopSol.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) / ParameterArray_GC1111_R2(185, 5))
            frmTimers.udTransTime.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / ParameterArray_GC1111_R2(186, 5))

            frmTimers.udPowerSave.Value = frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) / ParameterArray_GC1111_R2(187, 5)
            frmTimers.udPageDisplay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) / ParameterArray_GC1111_R2(188, 5)
            frmTimers.udDeepSleep.Value = frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) / ParameterArray_GC1111_R2(189, 5)

            ' Only a stored 1 selects Yes, and every other value selects No. Both radio buttons
            ' are set explicitly so the pair always ends with exactly one checked.
            If frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = 1 Then
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If

            ' The generator settings use rows 191 to 224. Row 191 selects the pole count and row
            ' 192 the AC system, both by position. The thresholds that follow come from single
            ' rows, each paired with an enable check box on the row before it.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3)
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3)
            frmGenerator.udLoadVolt.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / ParameterArray_GC1111_R2(193, 5))
            frmGenerator.udLoadFreq.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) / ParameterArray_GC1111_R2(194, 5))
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3)
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3)
            frmGenerator.udUVShutTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) / ParameterArray_GC1111_R2(198, 5))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3)
            frmGenerator.udUVWarTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / ParameterArray_GC1111_R2(200, 5))
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3)
            frmGenerator.udOVShutTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / ParameterArray_GC1111_R2(202, 5))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3)
            frmGenerator.udOVWarTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) / ParameterArray_GC1111_R2(204, 5))
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3)
            frmGenerator.udUFShutTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / ParameterArray_GC1111_R2(206, 5))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3)
            frmGenerator.udUFWarTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / ParameterArray_GC1111_R2(208, 5))
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3)
            frmGenerator.udOFShutTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) / ParameterArray_GC1111_R2(210, 5))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3)
            frmGenerator.udOFWarTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) / ParameterArray_GC1111_R2(212, 5))
            frmGenerator.udCTPri.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) / ParameterArray_GC1111_R2(213, 5))
            frmGenerator.udFLRate.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / ParameterArray_GC1111_R2(214, 5))
            ' The action comes from row 217, which is read ahead of its threshold and delay on
            ' rows 215 and 216. The same happens with the overload group below, where row 224 is
            ' read before rows 222 and 223.
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3)
            frmGenerator.udOCTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) / ParameterArray_GC1111_R2(215, 5))
            frmGenerator.udOCDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) / ParameterArray_GC1111_R2(216, 5))
            frmGenerator.cbLoadUnbalAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)
            frmGenerator.udLoadUnbalTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / ParameterArray_GC1111_R2(219, 5))
            frmGenerator.udLoadUnbalDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) / ParameterArray_GC1111_R2(220, 5))
            frmGenerator.udGenRate.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) / ParameterArray_GC1111_R2(221, 5))
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3)
            frmGenerator.udLoadMonTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) / ParameterArray_GC1111_R2(222, 5))
            frmGenerator.udOLDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) / ParameterArray_GC1111_R2(223, 5))

            ' The mains settings cover rows 225 to 240. Row 226, the enable box, is read before
            ' row 225, the system list.
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3)
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3)
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3)
            ' Each voltage and frequency limit has a trip row followed by a return row, and both
            ' are scaled by their own row's divisor.
            frmMains.udUVTrip.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) / ParameterArray_GC1111_R2(230, 5))
            frmMains.udUVReturn.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / ParameterArray_GC1111_R2(231, 5))
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3)
            frmMains.udOVTrip.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / ParameterArray_GC1111_R2(233, 5))
            frmMains.udOVReturn.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) / ParameterArray_GC1111_R2(234, 5))
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3)
            frmMains.udUFTrip.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) / ParameterArray_GC1111_R2(236, 5))
            frmMains.udUFReturn.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / ParameterArray_GC1111_R2(237, 5))
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3)
            frmMains.udOFTrip.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) / ParameterArray_GC1111_R2(239, 5))
            frmMains.udOFReturn.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) / ParameterArray_GC1111_R2(240, 5))

            ' The start-attempt count on row 241 is not scaled.
            frmEngine.udStartAttempts.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3))
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3)
            frmEngine.udDisOilTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / ParameterArray_GC1111_R2(243, 5))
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3)
            frmEngine.udPresTranTime.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) / ParameterArray_GC1111_R2(246, 5))
            frmEngine.udDisFreq.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) / ParameterArray_GC1111_R2(247, 5))
            frmEngine.udDisSpeed.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / ParameterArray_GC1111_R2(248, 5))
            ' The engine-speed source on row 249 is a list position. The teeth count and frequency
            ' on rows 250 and 251 are scaled numbers.
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3)
            frmEngine.udTeeth.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) / ParameterArray_GC1111_R2(250, 5))
            frmEngine.udWpointFreq.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) / ParameterArray_GC1111_R2(251, 5))
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3)
            frmEngine.udUSShutTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) / ParameterArray_GC1111_R2(253, 5))
            frmEngine.udUSShutDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / ParameterArray_GC1111_R2(254, 5))
            frmEngine.udOSShutTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / ParameterArray_GC1111_R2(255, 5))
            frmEngine.udOSShutDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / ParameterArray_GC1111_R2(256, 5))
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3)
            frmEngine.udLowBatTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / ParameterArray_GC1111_R2(258, 5))
            frmEngine.udLowBatDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / ParameterArray_GC1111_R2(259, 5))
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3)
            frmEngine.udHighBatTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / ParameterArray_GC1111_R2(261, 5))
            frmEngine.udHighBatDelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / ParameterArray_GC1111_R2(262, 5))
            frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3)
            frmEngine.udCAFailTh.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) / ParameterArray_GC1111_R2(264, 5))
            frmEngine.udCADelay.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / ParameterArray_GC1111_R2(265, 5))

            ' Rows 266 to 268 hold a scaled time, an enable box and a scaled temperature.
            frmEngine.udPHTime.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) / ParameterArray_GC1111_R2(266, 5))
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3)
            frmEngine.udPHTemp.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / ParameterArray_GC1111_R2(268, 5))

            ' The three maintenance items each use an action row followed by a scaled interval
            ' row, running from row 269 to row 274.
            frmMaintenance.cbOilAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3)
            frmMaintenance.udOilFilter.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) / ParameterArray_GC1111_R2(270, 5))

            frmMaintenance.cbAirAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3)
            frmMaintenance.udAirFilter.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) / ParameterArray_GC1111_R2(272, 5))

            frmMaintenance.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3)
            frmMaintenance.udFuelFilter.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / ParameterArray_GC1111_R2(274, 5))

            ' The 12 serial-number characters are stored one per row as character codes in rows
            ' 275 to 286. Each code is turned into a Char by Chr and written over position i of
            ' tempEngineString. That buffer must already be at least 12 characters long, or the
            ' Remove call throws.
            For i = 0 To 11 Step 1
                Dim serialChar As Char
                serialChar = Chr(frmMain.FileSavingDataSet.Tables(0).Rows(275 + i).Item(3))
                ' Removing one character and inserting one keeps the buffer the same length, so
                ' each later position stays where it is.
                tempEngineString = tempEngineString.Remove(i, 1)
                tempEngineString = tempEngineString.Insert(i, serialChar)
            Next

            ' Each '#' becomes a space and trailing spaces are trimmed. So a buffer of "AB12"
            ' followed by eight '#' shows as "AB12", and a '#' in the middle is left as an inner
            ' space.
            If tempEngineString.Contains("#") Then
                frmModule.tbEngineSerNum.Text = tempEngineString.Replace("#", " ").ToString.TrimEnd
            Else
                frmModule.tbEngineSerNum.Text = tempEngineString.ToString.TrimEnd
            End If


            'reset auxiliary strings
            For i = 0 To 9 Step 1
                ' Each of the 10 name buffers is reset to 20 spaces, so a name shorter than the
                ' one loaded before it does not leave old characters behind.
                Aux_Inputs_Strings(i) = "                    "
            Next

            Dim tempAuxiliaryStrings As String = String.Empty
            Dim StartPosition As Integer = 0

            For i = 0 To 9 Step 1

                ' The names come from rows 288 to 297.
                tempAuxiliaryStrings = frmMain.FileSavingDataSet.Tables(0).Rows(286 + i + 2).Item(3).ToString

                ' Length / 2 produces a Double, which is assigned to an Integer with halves
                ' rounding to even. A length of 5 gives 2, and a length of 7 gives 4.
                StartPosition = tempAuxiliaryStrings.Length / 2
                ' The name is centred on the column NumberOfAuxiliaryStings. A 6-character name,
                ' for example, starts 3 columns before it. A start below 0, or a name running past
                ' the 20th character, makes Remove throw.
                StartPosition = NumberOfAuxiliaryStings - StartPosition

                ' Exactly as many spaces are removed as characters are inserted next, so each
                ' buffer stays 20 characters long.
                Aux_Inputs_Strings(i) = Aux_Inputs_Strings(i).ToString.Remove(StartPosition, tempAuxiliaryStrings.Length)

                Aux_Inputs_Strings(i) = Aux_Inputs_Strings(i).ToString.Insert(StartPosition, tempAuxiliaryStrings)

            Next

            ' TrimEnd removes only the trailing padding. The leading spaces from centring stay in
            ' the text box.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd

            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd
            ' The tenth buffer, built from row 297, fills the profile id rather than an input
            ' name.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd

            ' Reached only when every assignment above has succeeded.
            Return True

        Catch ex As Exception
            ' The exception is discarded. The caller learns only that the load stopped somewhere,
            ' not where.
            Return False
        End Try

    End Function

End Module
