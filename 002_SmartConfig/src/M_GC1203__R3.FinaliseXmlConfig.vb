Partial Module M_GC1203__R3
    ''' <summary>
    ''' Copies every editor control into column 3 of the first table of FileSavingDataSet, each
    ''' setting at a fixed row index. Returns True only when every read and conversion succeeds; any
    ''' exception returns False instead.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC1203_R3() As Boolean
        ' Every write sits in one Try, so the first exception anywhere skips all later rows and
        ' lands in the Catch. The call assumes Tables(0) already exists with at least 300 rows
        ' (index 299 is the last phone digit) and four columns, and that ParameterArray_GC1203_R3
        ' holds a column 5 entry for each scale row used. A missing row or entry throws and yields
        ' False.
        Try
            ' The table name is taken from the product's file name on every call.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName
            ' SelectedIndex is -1 when nothing is selected. That -1 is stored as it is and does
            ' not fail the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(0)(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState maps Unchecked to 0, Checked to 1 and Indeterminate to 2, so a
            ' three-state box can store 2 in a flag row.
            frmMain.FileSavingDataSet.Tables(0).Rows(1)(3) = Convert.ToUInt16(CInt(frmModule.chPowerOnLampTest.CheckState))
            ' Row 3 is written before row 2, which is filled further down from cbCommMode. Each
            ' row is independent, so the write order only decides which rows already hold new
            ' values if a later step throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(3)(3) = Convert.ToUInt16(CInt(frmModule.chDeepSleepEn.CheckState))
            ' Contrast uses a signed 16-bit conversion, unlike the unsigned flags around it. A
            ' result outside -32768 to 32767 throws, and the save returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(4)(3) = Convert.ToInt16(frmModule.udContrast.Value)
            ' This uses the same flag encoding as the rows above. The CheckState integer goes
            ' through CInt and ToUInt16, giving 0, 1 or 2, and none of these can overflow.
            frmMain.FileSavingDataSet.Tables(0).Rows(5)(3) = Convert.ToUInt16(CInt(frmModule.chPowerSaveMode.CheckState))
            ' Row 2 stores the zero-based list position of the communication mode. Reordering the
            ' items in cbCommMode changes the stored number for the same visible choice.
            frmMain.FileSavingDataSet.Tables(0).Rows(2)(3) = frmModule.cbCommMode.SelectedIndex
            ' Val never throws on text. It reads leading digits and gives 0 when there are none,
            ' so a blank slave address is stored as the Double 0 rather than failing the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(6)(3) = Val(frmModule.udMBSlave.Text)
            ' Baud rate and parity are stored as list positions, not as the rates or parity
            ' settings shown. The item order in these combo boxes is therefore part of the stored
            ' format.
            frmMain.FileSavingDataSet.Tables(0).Rows(7)(3) = frmModule.cbMBBaudrate.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(8)(3) = frmModule.cbParityBit.SelectedIndex
            'Page5 - Input/Sensor Config 
            '----------------------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(9)(3) = InputSensorCalib.cbLowAction.SelectedIndex
            ' The row and its scale factor are both indexed by NumberOfAuxiliaryStings, so
            ' changing that value moves this setting. The stored value is the control value times
            ' the factor in column 5 of the same row, e.g. 3.5 x 10 = 35. Convert.ToUInt16 rounds
            ' to nearest with ties to even (2.5 becomes 2). It throws for results below 0 or above
            ' 65535, which makes the whole save return False.
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings)(3) = Convert.ToUInt16((InputSensorCalib.udLowThres.Value) * CDec(ParameterArray_GC1203_R3(NumberOfAuxiliaryStings, 5)))
            ' Flag rows keep the 0/1/2 encoding. Like the other ToUInt16 calls on a CheckState,
            ' this one cannot throw.
            frmMain.FileSavingDataSet.Tables(0).Rows(11)(3) = Convert.ToUInt16(CInt(InputSensorCalib.chOilAlarm.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(12)(3) = InputSensorCalib.cbTempAction.SelectedIndex
            ' The temperature threshold uses the factor from its own row 13, so 95.5 with factor
            ' 10 stores 955. CDec throws if the array entry cannot be turned into a Decimal, which
            ' also ends the save with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = Convert.ToUInt16((InputSensorCalib.udTempThres.Value) * CDec(ParameterArray_GC1203_R3(13, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(14)(3) = Convert.ToUInt16(CInt(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(15)(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' The fuel shutdown threshold follows the same multiply-then-convert rule, using the
            ' factor of row 16.
            frmMain.FileSavingDataSet.Tables(0).Rows(16)(3) = Convert.ToUInt16((InputSensorCalib.udFuelShutThresh.Value) * CDec(ParameterArray_GC1203_R3(16, 5)))
            ' Capacity overflows when its factor is large. For example, 700 with factor 100 gives
            ' 70000, which is above 65535, so ToUInt16 throws and no later row is written.
            frmMain.FileSavingDataSet.Tables(0).Rows(17)(3) = Convert.ToUInt16((InputSensorCalib.udFuelCap.Value) * CDec(ParameterArray_GC1203_R3(17, 5)))
            ' This is the last row of the sensor page block. The digital input block that follows
            ' starts at row 19.
            frmMain.FileSavingDataSet.Tables(0).Rows(18)(3) = Convert.ToUInt16(CInt(InputSensorCalib.chFuelTheftAlarm.CheckState))
            'Page5 - Input/Sensor Config 
            '----------------------------------------------
            'Page6 - Digital Config 
            '-----------------
            frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 36)
            ' Each digital input A to E takes five consecutive rows: source, polarity, action,
            ' activation and delay. Input A uses rows 19-23, B 24-28, C 29-33, D 34-38 and E
            ' 39-43, so the row for input k (A = 0) and field f is 19 + 5k + f.
            frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(21)(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is the control value times the factor of the same row, so 2.5 with factor
            ' 10 stores 25.
            frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) = Convert.ToUInt16((DigitalInputs.udDIADelay.Value) * CDec(ParameterArray_GC1203_R3(23, 5)))
            ' Source rows pass SelectedItem.ToString with 36 to MyFunctions.GetIntegerFromString
            ' and store what it returns, not the list position. With no item selected,
            ' SelectedItem is Nothing, so ToString throws and the save returns False. Rows read
            ' from SelectedIndex instead store -1 in that case.
            frmMain.FileSavingDataSet.Tables(0).Rows(24)(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 36)
            frmMain.FileSavingDataSet.Tables(0).Rows(25)(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) = DigitalInputs.cbDIBAction.SelectedIndex
            ' Polarity, action and activation for each input all store list positions, so the item
            ' order in those combo boxes fixes the stored numbers.
            frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(28)(3) = Convert.ToUInt16((DigitalInputs.udDIBDelay.Value) * CDec(ParameterArray_GC1203_R3(28, 5)))
            ' Input C repeats the five-row pattern starting at row 29.
            frmMain.FileSavingDataSet.Tables(0).Rows(29)(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 36)
            frmMain.FileSavingDataSet.Tables(0).Rows(30)(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(31)(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(32)(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(33)(3) = Convert.ToUInt16((DigitalInputs.udDICDelay.Value) * CDec(ParameterArray_GC1203_R3(33, 5)))
            ' Input D repeats the pattern starting at row 34.
            frmMain.FileSavingDataSet.Tables(0).Rows(34)(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 36)
            frmMain.FileSavingDataSet.Tables(0).Rows(35)(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36)(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(37)(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(38)(3) = Convert.ToUInt16((DigitalInputs.udDIDDelay.Value) * CDec(ParameterArray_GC1203_R3(38, 5)))
            ' Input E starts at row 39. Its delay in row 43 is the last digital input row.
            frmMain.FileSavingDataSet.Tables(0).Rows(39)(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 36)
            frmMain.FileSavingDataSet.Tables(0).Rows(40)(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41)(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(42)(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(43)(3) = Convert.ToUInt16((DigitalInputs.udDIEDelay.Value) * CDec(ParameterArray_GC1203_R3(43, 5)))
            'Page6 - Digital Config 
            '-----------------
            'Page7 - LOP,HWT,FLS
            '---------------
            frmMain.FileSavingDataSet.Tables(0).Rows(44)(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ' The resistive oil pressure input repeats the digital input layout with one extra row
            ' in front. Row 44 is the source list position, and rows 45-49 hold the text-derived
            ' source, polarity, action, activation and scaled delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(45)(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 36)
            frmMain.FileSavingDataSet.Tables(0).Rows(46)(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(47)(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(48)(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(49)(3) = Convert.ToUInt16((InputSensorCalib.udLOPResistiveDIDelay.Value) * CDec(ParameterArray_GC1203_R3(49, 5)))
            ' Engine temperature uses the same six-row layout at rows 50-55.
            frmMain.FileSavingDataSet.Tables(0).Rows(50)(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(51)(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 36)
            frmMain.FileSavingDataSet.Tables(0).Rows(52)(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(53)(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(54)(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(55)(3) = Convert.ToUInt16((InputSensorCalib.udEngineTempDIDelay.Value) * CDec(ParameterArray_GC1203_R3(55, 5)))
            ' Fuel level uses the same six-row layout at rows 56-61, ending just before the
            ' calibration curves that start at row 62.
            frmMain.FileSavingDataSet.Tables(0).Rows(56)(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(57)(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 36)
            frmMain.FileSavingDataSet.Tables(0).Rows(58)(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(59)(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(60)(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ' The fuel level input delay in row 61 is scaled by its own row factor, like the other
            ' input delays.
            frmMain.FileSavingDataSet.Tables(0).Rows(61)(3) = Convert.ToUInt16((InputSensorCalib.udDIHDelay.Value) * CDec(ParameterArray_GC1203_R3(61, 5)))
            ' Each curve has ten calibration points stored as x,y pairs in consecutive rows. Oil
            ' pressure uses rows 62-81, engine temperature 82-101 and fuel level 102-121; for i =
            ' 3 the oil pressure pair lands in rows 68 and 69. Every point of a curve uses the
            ' scale factor of that curve's first y row (63, 83 or 103).
            For i = 0 To 9
                ' Int32.Parse throws on empty or non-numeric text, and Convert.ToUInt16 throws on
                ' negatives. Either one ends the save with False.
                frmMain.FileSavingDataSet.Tables(0).Rows(62 + 2 * i)(3) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' This product is computed as a Double rather than a Decimal. ToUInt16 rounds to
                ' nearest, so 0.29 x 100, which comes out as 28.999999999999996, still stores 29.
                ' Double.Parse follows the current culture's decimal separator.
                frmMain.FileSavingDataSet.Tables(0).Rows(63 + 2 * i)(3) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbLOPy(i).Text)) * ParameterArray_GC1203_R3(63, 5))
                ' Temperature x values follow the same parse rule as oil pressure: integers only.
                ' Text such as "12.5" makes Int32.Parse throw.
                frmMain.FileSavingDataSet.Tables(0).Rows(82 + 2 * i)(3) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbETx(i).Text))
                ' Temperature y values use a signed conversion so points below zero can be stored.
                ' The other curves reject negative values.
                frmMain.FileSavingDataSet.Tables(0).Rows(83 + 2 * i)(3) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbETy(i).Text)) * ParameterArray_GC1203_R3(83, 5))
                '-----------------------------------------------------------------
                frmMain.FileSavingDataSet.Tables(0).Rows(102 + 2 * i)(3) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' Fuel level y uses the row 103 factor for all ten points. For example, text "50"
                ' with factor 10 stores 500 in row 103 + 2i.
                frmMain.FileSavingDataSet.Tables(0).Rows(103 + 2 * i)(3) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbFLSy(i).Text)) * ParameterArray_GC1203_R3(103, 5))
            Next i
            'Page7 - LOP,HWT,FLS
            '---------------
            'Page8 - Digital Outputs
            '---------------------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(122)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 130)
            ' Each output A to F takes a pair of rows: source at 122 + 2k and polarity at 123 +
            ' 2k, so output F ends at row 133. Sources pass 130 and polarities pass 167 to
            ' GetIntegerFromString. Neither reads SelectedIndex, so an empty selection throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(123)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(124)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 130)
            frmMain.FileSavingDataSet.Tables(0).Rows(125)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(126)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 130)
            frmMain.FileSavingDataSet.Tables(0).Rows(127)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(128)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 130)
            frmMain.FileSavingDataSet.Tables(0).Rows(129)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(130)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 130)
            frmMain.FileSavingDataSet.Tables(0).Rows(131)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(132)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 130)
            frmMain.FileSavingDataSet.Tables(0).Rows(133)(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            'Page8 - Digital Outputs
            '---------------------------------
            'Page9 - Timers
            '--------------
            frmMain.FileSavingDataSet.Tables(0).Rows(134)(3) = Convert.ToUInt16((frmTimers.udCrankTime.Value) * CDec(ParameterArray_GC1203_R3(134, 5)))
            ' Timer rows 134-152 follow one rule: the control value times the factor in column 5
            ' of the same row, converted with ToUInt16. For example, 5 with factor 1 stores 5.
            frmMain.FileSavingDataSet.Tables(0).Rows(135)(3) = Convert.ToUInt16((frmTimers.udCrankRest.Value) * CDec(ParameterArray_GC1203_R3(135, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(136)(3) = Convert.ToUInt16((frmTimers.udMonOn.Value) * CDec(ParameterArray_GC1203_R3(136, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(137)(3) = Convert.ToUInt16((frmTimers.udMainsTrans.Value) * CDec(ParameterArray_GC1203_R3(137, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(138)(3) = Convert.ToUInt16((frmTimers.udGenTrans.Value) * CDec(ParameterArray_GC1203_R3(138, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(139)(3) = Convert.ToUInt16((frmTimers.udWarmUpDelay.Value) * CDec(ParameterArray_GC1203_R3(139, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(140)(3) = Convert.ToUInt16((frmTimers.udAudAlarm.Value) * CDec(ParameterArray_GC1203_R3(140, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(141)(3) = Convert.ToUInt16((frmTimers.udReturnDelay.Value) * CDec(ParameterArray_GC1203_R3(141, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(142)(3) = Convert.ToUInt16((frmTimers.udCoolTime.Value) * CDec(ParameterArray_GC1203_R3(142, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(143)(3) = Convert.ToUInt16((frmTimers.udFailStop.Value) * CDec(ParameterArray_GC1203_R3(143, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(144)(3) = Convert.ToUInt16((frmTimers.udStopSol.Value) * CDec(ParameterArray_GC1203_R3(144, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(145)(3) = Convert.ToUInt16((frmTimers.udTransTime.Value) * CDec(ParameterArray_GC1203_R3(145, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(146)(3) = Convert.ToUInt16((frmTimers.udPowerSave.Value) * CDec(ParameterArray_GC1203_R3(146, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(147)(3) = Convert.ToUInt16((frmTimers.udPageDisplay.Value) * CDec(ParameterArray_GC1203_R3(147, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(148)(3) = Convert.ToUInt16((frmTimers.udDeepSleep.Value) * CDec(ParameterArray_GC1203_R3(148, 5)))
            ' Module timers 1 to 4 fill rows 149-152, the last timer rows before the generator
            ' page.
            frmMain.FileSavingDataSet.Tables(0).Rows(149)(3) = Convert.ToUInt16((frmTimers.ud1ModuleTimers.Value) * CDec(ParameterArray_GC1203_R3(149, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(150)(3) = Convert.ToUInt16((frmTimers.ud2ModuleTimers.Value) * CDec(ParameterArray_GC1203_R3(150, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(151)(3) = Convert.ToUInt16((frmTimers.ud3ModuleTimers.Value) * CDec(ParameterArray_GC1203_R3(151, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(152)(3) = Convert.ToUInt16((frmTimers.ud4ModuleTimers.Value) * CDec(ParameterArray_GC1203_R3(152, 5)))
            'Page9 - Timers
            '--------------
            'Page10 - Generator
            '-----------------
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 153 is written only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, neither branch runs and the row keeps whatever it
                ' held before this call.
                frmMain.FileSavingDataSet.Tables(0).Rows(153)(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                frmMain.FileSavingDataSet.Tables(0).Rows(153)(3) = 0
            End If
            ' Poles and AC system are stored as list positions, so -1 is stored when no item is
            ' selected.
            frmMain.FileSavingDataSet.Tables(0).Rows(154)(3) = frmGenerator.cbPoles.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(155)(3) = frmGenerator.cbACSys.SelectedIndex
            ' Load voltage and frequency are scaled by their own row factors. For example, 230
            ' with factor 1 stores 230, but the same value with factor 1000 gives 230000 and
            ' throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(156)(3) = Convert.ToUInt16((frmGenerator.udLoadVolt.Value) * CDec(ParameterArray_GC1203_R3(156, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(157)(3) = Convert.ToUInt16((frmGenerator.udLoadFreq.Value) * CDec(ParameterArray_GC1203_R3(157, 5)))
            ' Rows 158-173 alternate an enable flag with its threshold. They cover under voltage
            ' shutdown and warning, then over voltage shutdown and warning, then the same four for
            ' frequency. Flags sit on even rows, and each threshold is on the odd row after its
            ' flag.
            frmMain.FileSavingDataSet.Tables(0).Rows(158)(3) = Convert.ToUInt16(CInt(frmGenerator.chUVShut.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(159)(3) = Convert.ToUInt16((frmGenerator.udUVShutTh.Value) * CDec(ParameterArray_GC1203_R3(159, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(160)(3) = Convert.ToUInt16(CInt(frmGenerator.chUVWar.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(161)(3) = Convert.ToUInt16((frmGenerator.udUVWarTh.Value) * CDec(ParameterArray_GC1203_R3(161, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(162)(3) = Convert.ToUInt16(CInt(frmGenerator.chOVShut.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(163)(3) = Convert.ToUInt16((frmGenerator.udOVShutTh.Value) * CDec(ParameterArray_GC1203_R3(163, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(164)(3) = Convert.ToUInt16(CInt(frmGenerator.chOVWar.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(165)(3) = Convert.ToUInt16((frmGenerator.udOVWarTh.Value) * CDec(ParameterArray_GC1203_R3(165, 5)))
            ' The frequency protections start at row 166 and keep the same flag-then-threshold
            ' alternation.
            frmMain.FileSavingDataSet.Tables(0).Rows(166)(3) = Convert.ToUInt16(CInt(frmGenerator.chUFShut.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(167)(3) = Convert.ToUInt16((frmGenerator.udUFShutTh.Value) * CDec(ParameterArray_GC1203_R3(167, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(168)(3) = Convert.ToUInt16(CInt(frmGenerator.chUFWar.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(169)(3) = Convert.ToUInt16((frmGenerator.udUFWarTh.Value) * CDec(ParameterArray_GC1203_R3(169, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(170)(3) = Convert.ToUInt16(CInt(frmGenerator.chOFShut.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(171)(3) = Convert.ToUInt16((frmGenerator.udOFShutTh.Value) * CDec(ParameterArray_GC1203_R3(171, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(172)(3) = Convert.ToUInt16(CInt(frmGenerator.chOFWar.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(173)(3) = Convert.ToUInt16((frmGenerator.udOFWarTh.Value) * CDec(ParameterArray_GC1203_R3(173, 5)))
            ' CT primary (row 174) and full load rate (row 175) are plain scaled values with no
            ' flag.
            frmMain.FileSavingDataSet.Tables(0).Rows(174)(3) = Convert.ToUInt16((frmGenerator.udCTPri.Value) * CDec(ParameterArray_GC1203_R3(174, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(175)(3) = Convert.ToUInt16((frmGenerator.udFLRate.Value) * CDec(ParameterArray_GC1203_R3(175, 5)))
            'Over Current pairs
            '------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(178)(3) = frmGenerator.cbOCAction.SelectedIndex
            ' The over current action goes to row 178 before its threshold (176) and delay (177)
            ' are written. The row index, not the write order, places each value.
            frmMain.FileSavingDataSet.Tables(0).Rows(176)(3) = Convert.ToUInt16((frmGenerator.udOCTh.Value) * CDec(ParameterArray_GC1203_R3(176, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(177)(3) = Convert.ToUInt16((frmGenerator.udOCDelay.Value) * CDec(ParameterArray_GC1203_R3(177, 5)))
            ' CT location in row 179 is stored as a list position.
            frmMain.FileSavingDataSet.Tables(0).Rows(179)(3) = frmGenerator.cbCTLocation.SelectedIndex
            ' The generator rating in row 180 ends the over current group.
            frmMain.FileSavingDataSet.Tables(0).Rows(180)(3) = Convert.ToUInt16((frmGenerator.udGenRate.Value) * CDec(ParameterArray_GC1203_R3(180, 5)))
            'Output Load timers
            '------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(183)(3) = frmGenerator.cbOLAction.SelectedIndex
            ' The output load group uses threshold row 181 and delay row 182. Its action, row 183,
            ' was already written above.
            frmMain.FileSavingDataSet.Tables(0).Rows(181)(3) = Convert.ToUInt16((frmGenerator.udLoadMonTh.Value) * CDec(ParameterArray_GC1203_R3(181, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(182)(3) = Convert.ToUInt16((frmGenerator.udOLDelay.Value) * CDec(ParameterArray_GC1203_R3(182, 5)))
            'Load Unbalance
            '--------------
            frmMain.FileSavingDataSet.Tables(0).Rows(184)(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            ' Load unbalance uses rows 184-186 in order: action, threshold, delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(185)(3) = Convert.ToUInt16((frmGenerator.udLoadUnbalTh1.Value) * CDec(ParameterArray_GC1203_R3(185, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(186)(3) = Convert.ToUInt16((frmGenerator.udLoadUnbalDelay1.Value) * CDec(ParameterArray_GC1203_R3(186, 5)))
            'Page10 - Generator
            '-----------------
            'Page11 - Mains
            '--------------
            frmMain.FileSavingDataSet.Tables(0).Rows(187)(3) = Convert.ToUInt16(CInt(frmMains.chMainsEnable.CheckState))
            ' The mains page fills rows 187-192 in this order: enable flag, system list position,
            ' phase reversal flag, phase reversal action, then low and high thresholds.
            frmMain.FileSavingDataSet.Tables(0).Rows(188)(3) = frmMains.cbMainsSys.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(189)(3) = Convert.ToUInt16(CInt(frmMains.chbPhaseRevDetect.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(190)(3) = frmMains.cbPhaseRevAction.SelectedIndex
            ' Low and high mains thresholds are scaled separately, and nothing here checks that
            ' low is below high.
            frmMain.FileSavingDataSet.Tables(0).Rows(191)(3) = Convert.ToUInt16((frmMains.udMainsLow.Value) * CDec(ParameterArray_GC1203_R3(191, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(192)(3) = Convert.ToUInt16((frmMains.udMainsHigh.Value) * CDec(ParameterArray_GC1203_R3(192, 5)))
            'Page11 - Mains
            '--------------
            'Page12 - Engine
            '---------------
            frmMain.FileSavingDataSet.Tables(0).Rows(193)(3) = Convert.ToUInt16((frmEngine.udStartAttempts.Value) * CDec(ParameterArray_GC1203_R3(193, 5)))
            ' Engine settings fill rows 193-209. Start attempts are multiplied by a factor like
            ' every other numeric control, so a count of 3 with factor 1 stores 3.
            frmMain.FileSavingDataSet.Tables(0).Rows(194)(3) = Convert.ToUInt16(CInt(frmEngine.chDisOil.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(195)(3) = Convert.ToUInt16((frmEngine.udDisOilTh.Value) * CDec(ParameterArray_GC1203_R3(195, 5)))
            ' Rows 196 and 197 are two consecutive flags with no threshold between them.
            frmMain.FileSavingDataSet.Tables(0).Rows(196)(3) = Convert.ToUInt16(CInt(frmEngine.chPresMonStartSensor.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(197)(3) = Convert.ToUInt16(CInt(frmEngine.chDisOilSwitch.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(198)(3) = Convert.ToUInt16((frmEngine.udPresTranTime.Value) * CDec(ParameterArray_GC1203_R3(198, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(199)(3) = Convert.ToUInt16((frmEngine.udDisFreq.Value) * CDec(ParameterArray_GC1203_R3(199, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(200)(3) = Convert.ToUInt16((frmEngine.udDisSpeed.Value) * CDec(ParameterArray_GC1203_R3(200, 5)))
            ' The engine speed selection is a list position, unlike the scaled numbers around it.
            frmMain.FileSavingDataSet.Tables(0).Rows(201)(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(202)(3) = Convert.ToUInt16((frmEngine.udTeeth.Value) * CDec(ParameterArray_GC1203_R3(202, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(203)(3) = Convert.ToUInt16((frmEngine.udWpointFreq.Value) * CDec(ParameterArray_GC1203_R3(203, 5)))
            ' Under speed uses flag 204, threshold 205 and delay 206. Over speed has no flag here
            ' and uses rows 207 and 208.
            frmMain.FileSavingDataSet.Tables(0).Rows(204)(3) = Convert.ToUInt16(CInt(frmEngine.chUSShut.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(205)(3) = Convert.ToUInt16((frmEngine.udUSShutTh.Value) * CDec(ParameterArray_GC1203_R3(205, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(206)(3) = Convert.ToUInt16((frmEngine.udUSShutDelay.Value) * CDec(ParameterArray_GC1203_R3(206, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(207)(3) = Convert.ToUInt16((frmEngine.udOSShutTh.Value) * CDec(ParameterArray_GC1203_R3(207, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(208)(3) = Convert.ToUInt16((frmEngine.udOSShutDelay.Value) * CDec(ParameterArray_GC1203_R3(208, 5)))
            ' The healthy speed threshold in row 209 is the last engine row.
            frmMain.FileSavingDataSet.Tables(0).Rows(209)(3) = Convert.ToUInt16((frmEngine.udHealthySpdThresh.Value) * CDec(ParameterArray_GC1203_R3(209, 5)))
            'Page12 - Engine
            '---------------
            'Page13 - Low/High BAT
            '---------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(210)(3) = frmEngine.cbLowBatAction.SelectedIndex
            ' Rows 210-218 come in action, threshold and delay triples: low battery 210-212, high
            ' battery 213-215 and the cbCAAction group 216-218. Rows 219-228 are not written by
            ' this method.
            frmMain.FileSavingDataSet.Tables(0).Rows(211)(3) = Convert.ToUInt16((frmEngine.udLowBatTh.Value) * CDec(ParameterArray_GC1203_R3(211, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(212)(3) = Convert.ToUInt16((frmEngine.udLowBatDelay.Value) * CDec(ParameterArray_GC1203_R3(212, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(213)(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(214)(3) = Convert.ToUInt16((frmEngine.udHighBatTh.Value) * CDec(ParameterArray_GC1203_R3(214, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(215)(3) = Convert.ToUInt16((frmEngine.udHighBatDelay.Value) * CDec(ParameterArray_GC1203_R3(215, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(216)(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(217)(3) = Convert.ToUInt16((frmEngine.udCAFailTh.Value) * CDec(ParameterArray_GC1203_R3(217, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(218)(3) = Convert.ToUInt16((frmEngine.udCADelay.Value) * CDec(ParameterArray_GC1203_R3(218, 5)))
            'Page13 - Low/High BAT
            '---------------------
            'Page14 - Pre-Heat
            '------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(229)(3) = Convert.ToUInt16((frmEngine.udPHTime.Value) * CDec(ParameterArray_GC1203_R3(229, 5)))
            ' Pre-heat fills rows 229-231: time, temperature enable flag, then temperature.
            frmMain.FileSavingDataSet.Tables(0).Rows(230)(3) = Convert.ToUInt16(CInt(frmEngine.chPHTempEn.CheckState))
            frmMain.FileSavingDataSet.Tables(0).Rows(231)(3) = Convert.ToUInt16((frmEngine.udPHTemp.Value) * CDec(ParameterArray_GC1203_R3(231, 5)))
            'Page14 - Pre-Heat
            '------------------
            'Page15 - Maintenance
            '--------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(232)(3) = frmMaintenance.cbOilAction.SelectedIndex
            ' Maintenance rows 232-237 pair an action list position with its scaled filter value,
            ' for oil, air and fuel in that order.
            frmMain.FileSavingDataSet.Tables(0).Rows(233)(3) = Convert.ToUInt16((frmMaintenance.udOilFilter.Value) * CDec(ParameterArray_GC1203_R3(233, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(234)(3) = frmMaintenance.cbAirAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(235)(3) = Convert.ToUInt16((frmMaintenance.udAirFilter.Value) * CDec(ParameterArray_GC1203_R3(235, 5)))
            frmMain.FileSavingDataSet.Tables(0).Rows(236)(3) = frmMaintenance.cbFuelAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(237)(3) = Convert.ToUInt16((frmMaintenance.udFuelFilter.Value) * CDec(ParameterArray_GC1203_R3(237, 5)))
            'Page15 - Maintenance
            '--------------------
            'Page16 - Governor
            '-----------------
            frmMain.FileSavingDataSet.Tables(0).Rows(238)(3) = Convert.ToUInt16((frmGovernor.udActSpeed.Value) * CDec(ParameterArray_GC1203_R3(238, 5)))
            ' Actuator direction in row 239 is a list position. The governor mode in row 240
            ' instead passes its text with 185 to GetIntegerFromString.
            frmMain.FileSavingDataSet.Tables(0).Rows(239)(3) = frmGovernor.cbActDir.SelectedIndex
            'Governor Mode General Properties
            frmMain.FileSavingDataSet.Tables(0).Rows(240)(3) = MyFunctions.GetIntegerFromString(frmGovernor.cbGovMode.SelectedItem.ToString, 185)
            ' Governor gains and factors are scaled by their own column 5 factor. Fractional
            ' entries such as 0.25 x 100 = 25 only survive when the factor makes them whole;
            ' otherwise they are rounded.
            frmMain.FileSavingDataSet.Tables(0).Rows(241)(3) = Convert.ToUInt16(((frmGovernor.udCrankBoost.Value) * CDec(ParameterArray_GC1203_R3(241, 5))))
            ' Droop is scaled like crank boost, so 4 with factor 100 stores 400.
            frmMain.FileSavingDataSet.Tables(0).Rows(242)(3) = Convert.ToUInt16(((frmGovernor.udDroop.Value) * CDec(ParameterArray_GC1203_R3(242, 5))))
            'Generator Mode A Properties
            frmMain.FileSavingDataSet.Tables(0).Rows(243)(3) = Convert.ToUInt16(((frmGovernor.udGenSetSpeed.Value) * CDec(ParameterArray_GC1203_R3(243, 5))))
            ' Mode A fills rows 243-250 and mode B fills rows 251-258 in the same field order.
            ' Each mode B row is therefore its mode A counterpart plus 8.
            frmMain.FileSavingDataSet.Tables(0).Rows(244)(3) = Convert.ToUInt16(((frmGovernor.udGenPIDKp.Value) * CDec(ParameterArray_GC1203_R3(244, 5))))
            ' For the integral gain, 0.05 with factor 1000 stores 50. With factor 10 the product
            ' is 0.5, which rounds to 0 under ties-to-even.
            frmMain.FileSavingDataSet.Tables(0).Rows(245)(3) = Convert.ToUInt16(((frmGovernor.udGenPIDKi.Value) * CDec(ParameterArray_GC1203_R3(245, 5))))
            frmMain.FileSavingDataSet.Tables(0).Rows(246)(3) = Convert.ToUInt16(((frmGovernor.udGenPIDKd.Value) * CDec(ParameterArray_GC1203_R3(246, 5))))
            frmMain.FileSavingDataSet.Tables(0).Rows(247)(3) = Convert.ToUInt16(((frmGovernor.udGenDither.Value) * CDec(ParameterArray_GC1203_R3(247, 5))))
            frmMain.FileSavingDataSet.Tables(0).Rows(248)(3) = Convert.ToUInt16(((frmGovernor.udGenGSTrigger.Value) * CDec(ParameterArray_GC1203_R3(248, 5))))
            frmMain.FileSavingDataSet.Tables(0).Rows(249)(3) = Convert.ToUInt16(((frmGovernor.udGenLoadFact.Value) * CDec(ParameterArray_GC1203_R3(249, 5))))
            frmMain.FileSavingDataSet.Tables(0).Rows(250)(3) = Convert.ToUInt16(((frmGovernor.udGenUnloadFact.Value) * CDec(ParameterArray_GC1203_R3(250, 5))))
            'Generator Mode B Properties
            frmMain.FileSavingDataSet.Tables(0).Rows(251)(3) = Convert.ToUInt16(((frmGovernor.udEngSetSpeed.Value) * CDec(ParameterArray_GC1203_R3(251, 5))))
            ' The mode B set speed is the counterpart of row 243.
            frmMain.FileSavingDataSet.Tables(0).Rows(252)(3) = Convert.ToUInt16(((frmGovernor.udEngPIDKp.Value) * CDec(ParameterArray_GC1203_R3(252, 5))))
            frmMain.FileSavingDataSet.Tables(0).Rows(253)(3) = Convert.ToUInt16(((frmGovernor.udEngPIDKi.Value) * CDec(ParameterArray_GC1203_R3(253, 5))))
            frmMain.FileSavingDataSet.Tables(0).Rows(254)(3) = Convert.ToUInt16(((frmGovernor.udEngPIDKd.Value) * CDec(ParameterArray_GC1203_R3(254, 5))))
            frmMain.FileSavingDataSet.Tables(0).Rows(255)(3) = Convert.ToUInt16(((frmGovernor.udEngDither.Value) * CDec(ParameterArray_GC1203_R3(255, 5))))
            frmMain.FileSavingDataSet.Tables(0).Rows(256)(3) = Convert.ToUInt16(((frmGovernor.udEngGSTrigger.Value) * CDec(ParameterArray_GC1203_R3(256, 5))))
            frmMain.FileSavingDataSet.Tables(0).Rows(257)(3) = Convert.ToUInt16(((frmGovernor.udEngLoadFact.Value) * CDec(ParameterArray_GC1203_R3(257, 5))))
            ' Row 258 is the last governor row, and the communication rows start right after it at
            ' 259.
            frmMain.FileSavingDataSet.Tables(0).Rows(258)(3) = Convert.ToUInt16(((frmGovernor.udEngUnloadFact.Value) * CDec(ParameterArray_GC1203_R3(258, 5))))
            'Page16 - Governor
            '-----------------
            'Page17 - Communication
            '----------------------

            Dim strTemp As String
            ' The serial number is padded to 12 characters. Row 259+i stores the character code
            ' from Asc, not the character itself. ElementAt throws if the padded text is shorter
            ' than the loop needs, which fails the save.
            strTemp = MyFunctions.StringPadding(frmModule.tbEngineSerNum.Text, 12)
            ' The loop covers rows 259 through 259 + NumberOfAuxiliaryStings, so that bound fixes
            ' both how many serial characters are stored and which rows change. Any row from 270
            ' on that it reaches is written again by the server phone loop below.
            For i = 0 To NumberOfAuxiliaryStings
                ' Asc returns the numeric code of the character, so "A" stores 65. For characters
                ' outside ASCII, the code follows the current code page.
                frmMain.FileSavingDataSet.Tables(0).Rows(259 + i)(3) = Asc(strTemp.ElementAt(i))
            Next i
            ' Each phone number is padded to NumberOfAuxiliaryStings characters, not to 12 as the
            ' serial is, but the loop always reads positions 0-9. ElementAt(i) throws when the
            ' padded text has fewer than i + 1 characters.
            Dim strTemp1 As String
            ' Phone numbers store the Char itself rather than its code. Each number takes ten rows
            ' (270-279, 280-289 and 290-299), and only the first ten characters of the padded text
            ' are kept.
            strTemp1 = MyFunctions.StringPadding(frmModule.mtServerPh.Text, NumberOfAuxiliaryStings)
            For i = 0 To 9
                ' This stores the Char itself, so the cell holds '5' rather than the 53 the serial
                ' rows would hold for the same character.
                frmMain.FileSavingDataSet.Tables(0).Rows(270 + i)(3) = strTemp1.ElementAt(i)
            Next i

            Dim strTemp2 As String
            ' The dealer number uses the same padding and ten-row slice, in rows 280-289.
            strTemp2 = MyFunctions.StringPadding(frmModule.mtDealerPh.Text, NumberOfAuxiliaryStings)
            For i = 0 To 9
                frmMain.FileSavingDataSet.Tables(0).Rows(280 + i)(3) = strTemp2.ElementAt(i)
            Next i

            Dim strTemp3 As String
            ' The owner number fills rows 290-299. Row 299 is the highest fixed index this method
            ' writes.
            strTemp3 = MyFunctions.StringPadding(frmModule.mtOwnerPh.Text, NumberOfAuxiliaryStings)
            For i = 0 To 9
                frmMain.FileSavingDataSet.Tables(0).Rows(290 + i)(3) = strTemp3.ElementAt(i)
            Next i
            'Page17 - Communication
            '----------------------
        Catch ex As Exception
            ' Nothing is rolled back. Rows written before the failure keep their new values while
            ' later rows keep their old ones, so after False the table can hold a mix of both.
            Return False
        End Try
        ' This line is reached only when every assignment in the Try has run without an exception.
        Return True
    End Function

End Module
