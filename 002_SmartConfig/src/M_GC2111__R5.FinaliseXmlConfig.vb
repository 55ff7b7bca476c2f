Partial Module M_GC2111__R5

    ''' <summary>
    ''' Copies every value entered on the configuration screens into column 3 of table 0 of
    ''' FileSavingDataSet. The row index is the parameter slot, and the same index selects the scale
    ''' factor in column 5 of ParameterArray_GC2111_R5. Returns True only if every write succeeds.
    ''' Any exception returns False, and rows written before the failure keep their new values
    ''' because nothing is rolled back.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC2111_R5() As Boolean
        ' All writes share one Try block, so the first conversion or lookup that throws skips
        ' every later row, including the name rows at the end. Rows are written strictly top to
        ' bottom. Moving a conversion that can fail earlier or later therefore changes how much of
        ' the table already holds new values when the function returns False.
        Try
            ' Row 0 is always written as 1, whatever is on the screens.
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = 1
            ' SelectedIndex is -1 when nothing is selected. Convert.ToUInt16(-1) throws
            ' OverflowException, so an empty combo box here makes the whole function return False.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.cbPowerOnMode.SelectedIndex)
            ' CheckState is stored as its enum number: Unchecked is 0, Checked is 1, Indeterminate
            ' is 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' Rows 2, 3, 5 and 10 all pass CheckState through Convert.ToUInt16, which cannot
            ' overflow because the three states are 0 to 2. A three-state check box left
            ' Indeterminate stores 2, so code that reads these rows must not assume only 0 and 1.
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            ' Convert.ToInt16 rounds to the nearest whole number, and exact halves go to the even
            ' neighbour. Values outside -32768..32767 throw and make the function return False.
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
            ' The row index must stay equal to the parameter slot in every assignment. Inserting a
            ' new row here would shift every later slot away from the factor that
            ' ParameterArray_GC2111_R5 holds for it.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ' The communication mode is stored as the position of the chosen item, not its text.
            ' Reordering the combo's items changes the stored code for the same visible choice.
            ' With no selection, -1 reaches Convert.ToUInt16 and the save fails.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToUInt16(frmModule.cbCommMode.SelectedIndex)
            ' The slave value is stored unscaled. The same rounding as row 4 applies, so 2.5 gives
            ' 2 and 3.5 gives 4. Anything below 0 or above 65535 throws and the function returns
            ' False.
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = Convert.ToUInt16(frmModule.udMBSlave.Value)
            ' Baud rate is saved as the list position of the selected item, not the rate itself.
            ' The item order in cbMBBaudrate therefore decides which number lands in the file.
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = Convert.ToUInt16(frmModule.cbMBBaudrate.SelectedIndex)
            ' Parity is also a list position. Rows 6 to 9 all go through UInt16, unlike the action
            ' and activation rows from 11 to 22 further down.
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Convert.ToUInt16(frmModule.cbParityBit.SelectedIndex)
            ' Rows 0 to 10 come only from the module screen or are fixed, and this flag is the
            ' last of them.
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = Convert.ToUInt16(frmModule.chCANJ1939.CheckState)

            ' These SelectedIndex values are stored as Integer without Convert.ToUInt16. An
            ' unselected combo writes -1 here instead of failing the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbAmberAction.SelectedIndex
            ' Each of these groups uses three rows in the order action, activation, delay: 11 to
            ' 13, 14 to 16, 17 to 19 and 20 to 22. The delay is always the third row of the group
            ' and reads the factor stored for that same row.
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = frmModule.cbAmberActiv.SelectedIndex
            ' A scaled value is the entered value times the factor in column 5 of the same
            ' parameter row. For example, 2.5 with a factor of 10 is stored as 25. The result must
            ' fit UInt16 (0..65535), or the conversion throws and the function returns False.
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = Convert.ToUInt16(frmModule.udAmberDelay.Value * ParameterArray_GC2111_R5(13, 5))
            ' The second group starts at 14, so its delay at row 16 reads
            ' ParameterArray_GC2111_R5(16, 5).
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = frmModule.cbRedAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = frmModule.cbRedActiv.SelectedIndex
            ' The product is rounded when converted, so a delay of 0.4 with a factor of 1 is
            ' stored as 0. A negative product throws, just like one above 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(frmModule.udRedDelay.Value * ParameterArray_GC2111_R5(16, 5))
            ' The third group repeats the layout at rows 17 to 19, and its delay at 19 reads the
            ' factor of row 19.
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = frmModule.cbMalfunAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = frmModule.cbMalfunActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = Convert.ToUInt16(frmModule.udMalfunDelay.Value * ParameterArray_GC2111_R5(19, 5))
            ' The fourth group, rows 20 to 22, is the last one whose action and activation indexes
            ' are stored without conversion in this part of the table.
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = frmModule.cbProAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = frmModule.cbProActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = Convert.ToUInt16(frmModule.udProDelay.Value * ParameterArray_GC2111_R5(22, 5))
            ' Rows 23 to 26 form one group: a CheckState flag followed by three signed scaled
            ' values. Because of the Int16 conversion, a negative result can be saved in rows 24
            ' to 26, whereas it would throw in an unsigned row.
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            ' Rows 24 to 26 and 28, 29 and 32 are signed Int16. A scaled result above 32767
            ' throws, even though it would fit in the unsigned rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = Convert.ToInt16(frmModule.udBtsTh.Value * ParameterArray_GC2111_R5(24, 5))
            ' For example, with a factor of 10 an entered 3276.8 gives 32768 and throws, while
            ' 3276.7 gives 32767 and is stored.
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = Convert.ToInt16(frmModule.udBtsDelay.Value * ParameterArray_GC2111_R5(25, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = Convert.ToInt16(frmModule.udBtsDGDuratn.Value * ParameterArray_GC2111_R5(26, 5))
            ' cbCyclicDGMode is read through CheckState, so it stores 0, 1 or 2 like the check
            ' boxes. Rows 27 to 29 are this flag followed by the two signed scaled values at 28
            ' and 29.
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * ParameterArray_GC2111_R5(28, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * ParameterArray_GC2111_R5(29, 5))
            ' Rows 30 to 32 are a CheckState flag, the encoded start time, and a signed scaled
            ' value.
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = Convert.ToUInt16(frmModule.chNightModeEnable.CheckState)
            ' Encodes the start time as HHMM in one number. For example, 06:45 gives 6 * 100 + 45
            ' = 645, and 23:59 gives 2359, so the result always fits UInt16.
            NightModeStartTime = (frmModule.dpNIghtModeStartTime.Value.Hour * 100) + frmModule.dpNIghtModeStartTime.Value.Minute
            ' Leading zeros are not kept: 00:05 is stored as 5. A reader must recover the hour
            ' with integer division by 100 and the minute with the remainder. Seconds in the
            ' picker value are dropped.
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = Convert.ToUInt16(NightModeStartTime)
            ' This value uses its own row's factor and the signed range, so a scaled result of
            ' 32768 or more fails the save even though row 31 above is unsigned.
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = Convert.ToInt16(frmModule.udNIghtModeOffDuration.Value * ParameterArray_GC2111_R5(32, 5))

            'DI A
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 28)
            ' Each digital input takes five consecutive rows: source, polarity, action,
            ' activation, then the scaled delay. Input A uses rows 33 to 37, and the blocks
            ' continue in steps of 5 up to row 77.
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ' For inputs A to E, the polarity, action and activation rows take SelectedIndex with
            ' no conversion. Those three rows of an input can hold -1, while the source row above
            ' it still needs a selected item or the save fails.
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is the last row of each five-row input block, and its factor is looked up
            ' by the same row index. Counting input A as 0, input k starts at row 33 + 5 * k.
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArray_GC2111_R5(37, 5))
            'DI B
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 28)
            ' Input B starts at 33 + 5 = 38, so its delay sits at 42. Every block keeps the order
            ' source, polarity, action, activation, delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArray_GC2111_R5(42, 5))
            'DI C
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 28)
            ' Input C, with k = 2, starts at 43 and ends with its delay at 47.
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArray_GC2111_R5(47, 5))
            'DI D
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 28)
            ' Input D, with k = 3, fills rows 48 to 52.
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArray_GC2111_R5(52, 5))
            'DI E
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 28)
            ' Input E, with k = 4, fills rows 53 to 57. It is the last block whose three combo
            ' rows are stored without conversion.
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArray_GC2111_R5(57, 5))

            ' SelectedItem is Nothing when the combo has no selection, so .ToString throws. That
            ' makes the save fail instead of writing a default source.
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 28)
            ' From this input onward the combo indexes go through Convert.ToUInt16, so an
            ' unselected combo fails the save instead of writing -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FActiv.SelectedIndex)
            ' Input F, the sixth block with k = 5, starts at 33 + 25 = 58 and ends with its delay
            ' at row 62, scaled by the factor of row 62.
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * ParameterArray_GC2111_R5(62, 5))

            ' Input G, with k = 6, fills rows 63 to 67 in the same order. Every input source list
            ' passes the same second argument, 28, to GetIntegerFromString.
            frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 28)
            frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * ParameterArray_GC2111_R5(67, 5))

            ' Input H, with k = 7, fills rows 68 to 72.
            frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 28)
            frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * ParameterArray_GC2111_R5(72, 5))

            ' Input I, with k = 8, fills rows 73 to 77 and is the last of the nine five-row
            ' blocks. The first sensor block begins at 33 + 5 * 9 = 78.
            frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 28)
            frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * ParameterArray_GC2111_R5(77, 5))


            ' Rows 78 to 88 hold the settings for this sensor. Rows 89 to 108 stay empty here and
            ' are filled by the curve loop below.
            frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogLOPResSource.SelectedIndex)


            ' Rows 79 to 83 repeat the five-row input layout for this sensor: a source through
            ' GetIntegerFromString with 28, then polarity, action, activation and a scaled delay.
            ' Unlike inputs A to E, all three combo rows here are converted to UInt16.
            frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 28)
            frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex)
            ' The delay at row 83 reads the factor of row 83, like the input delays above.
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC2111_R5(83, 5))

            ' An enable flag from CheckState is followed by its scaled threshold. The pattern is
            ' the same for each shutdown, warning and notification pair below.
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' Threshold rows such as 85 and 87 each keep their own factor row. The product is
            ' formed before conversion, so the factor decides whether the entered value fits 0 to
            ' 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * ParameterArray_GC2111_R5(85, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * ParameterArray_GC2111_R5(87, 5))
            ' Row 88 closes this block. That leaves exactly the 20 rows 89 to 108 free for the
            ' curve before the next block at 109.
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex)

            ' Rows 109 to 123 are the next sensor block. Its curve points go in rows 124 to 143
            ' from the loop below.
            frmMain.FileSavingDataSet.Tables(0).Rows(109).Item(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogFLSSource.SelectedIndex)
            ' Rows 110 to 114 are this sensor's five-row digital input block, read from the sensor
            ' calibration screen in the same order as the inputs above.
            frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 28)
            frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIHPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIHAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIHActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC2111_R5(114, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ' Rows 115 to 118 are two enable and threshold pairs, each CheckState flag followed by
            ' its scaled value.
            frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC2111_R5(116, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC2111_R5(118, 5))
            ' Rows 119, 121 and 122 are scaled values with their own factors, and row 120 between
            ' them is a CheckState flag.
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArray_GC2111_R5(119, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC2111_R5(121, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelConsumptn.Value * ParameterArray_GC2111_R5(122, 5))
            ' Row 123 is always written as 1, independent of the screens.
            frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) = 1

            ' Rows 144 to 152 are the next sensor block. Its curve points go in rows 153 to 172.
            frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogHwtSource.SelectedIndex)
            ' Rows 145 to 149 are this block's digital input, laid out as for the earlier sensors.
            frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 28)
            frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIActivation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC2111_R5(149, 5))
            ' The action index at 150 and the scaled value at 151 form one pair. Row 152 is a flag
            ' and the last row of the block, so the curve can start at 153.
            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = Convert.ToUInt16(InputSensorCalib.cbTempAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArray_GC2111_R5(151, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)

            ' Rows 173 to 183 are the next sensor block. Its curve points go in rows 184 to 203.
            frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS1SensorSelection.SelectedIndex)
            ' Rows 174 to 178 are this block's digital input. Rows 179 to 182 are four scaled
            ' values, each with its own factor, and row 183 is a flag.
            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 28)
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIMPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIMAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIMActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * ParameterArray_GC2111_R5(178, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * ParameterArray_GC2111_R5(179, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * ParameterArray_GC2111_R5(180, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * ParameterArray_GC2111_R5(181, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * ParameterArray_GC2111_R5(182, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = Convert.ToUInt16(InputSensorCalib.chS1ShelterNotification.CheckState)

            ' Rows 204 to 213 are the next sensor block. Its curve points go in rows 214 to 233.
            frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS2SensorSelection.SelectedIndex)
            ' Rows 205 to 209 are this block's digital input in the usual order.
            frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 28)
            frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDINPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDINAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDINActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * ParameterArray_GC2111_R5(239, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS2Action.SelectedIndex)
            ' Row 211 is the only scaled value after the digital input in this block. It sits
            ' between the action index at 210 and the list position at 212.
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = Convert.ToUInt16(InputSensorCalib.udS2Threshold.Value * ParameterArray_GC2111_R5(211, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS2ThresholdType.SelectedIndex)
            ' Row 213, a CheckState flag, is the last of this block's ten rows starting at 204.
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = Convert.ToUInt16(InputSensorCalib.chS2CktAlarm.CheckState)

            ' Rows 234 to 244 are the next sensor block. Its curve points go in rows 245 to 264.
            frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPCurrSelectn.SelectedIndex)
            ' Rows 235 to 239 are this block's digital input.
            frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 28)
            frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIOPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIOAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIOActivation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * ParameterArray_GC2111_R5(239, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            ' Two enable and threshold pairs fill rows 240 to 243. Row 244 ends the block, leaving
            ' rows 245 to 264 for the curve.
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * ParameterArray_GC2111_R5(241, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * ParameterArray_GC2111_R5(243, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex)

            ' Rows 265 to 286 are the last sensor block. It has no curve loop. Rows 279 to 286
            ' hold the sensor voltage range and the tank shape and size values.
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS4SensorSelection.SelectedIndex)
            ' Rows 266 to 270 are this block's digital input.
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 28)
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArray_GC2111_R5(270, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4FuelVoltShut.CheckState)
            ' Rows 271 to 276 are three flag and threshold pairs, each threshold scaled by its own
            ' row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4FuelVoltShutThre.Value * ParameterArray_GC2111_R5(272, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4FuelVoltNoti.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4FuelVoltNotiThre.Value * ParameterArray_GC2111_R5(274, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4FuelVoltWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4FuelVoltWarThre.Value * ParameterArray_GC2111_R5(276, 5))
            ' Row 277 is a scaled value with no flag before it, and the fixed row 278 follows it.
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4FuelVoltConsum.Value * ParameterArray_GC2111_R5(277, 5))
            ' Row 278 is always written as 1, independent of the screens.
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = 1

            ' Rows 279 and 280 are scaled values, row 281 is a flag, and rows 282 to 286 are five
            ' more scaled values, each with its own factor. Row 286 is the last sensor row before
            ' the outputs at 287.
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4_SenLowVolt.Value * ParameterArray_GC2111_R5(279, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4_SenHighVolt.Value * ParameterArray_GC2111_R5(280, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4_TankTyp.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4_TankWidth.Value * ParameterArray_GC2111_R5(282, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4_TankLen1.Value * ParameterArray_GC2111_R5(283, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4_TankHeight1.Value * ParameterArray_GC2111_R5(284, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4_TankLen2.Value * ParameterArray_GC2111_R5(285, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4_TankHeight2.Value * ParameterArray_GC2111_R5(286, 5))

            ' Fills the ten-point curves left empty above. Point cnt goes to base + 2 * cnt for x
            ' and to the next row for y, so cnt 9 of the curve at 153 writes rows 171 and 172.
            ' Each curve's 20 rows exactly fill the gap after its sensor block, so changing the
            ' point count would overwrite the next block.
            For cnt = 0 To 9
                ' Integer.Parse and Double.Parse use the current culture. Empty or non-numeric
                ' text throws FormatException, and the function returns False with the earlier
                ' rows already written.
                frmMain.FileSavingDataSet.Tables(0).Rows(153 + (cnt * 2)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(cnt).Text))
                ' The y value is offset by 273 before storing as Int16. For example, an entry of
                ' 95 is stored as 368 and -20 is stored as 253. A fractional entry is rounded
                ' after the offset.
                frmMain.FileSavingDataSet.Tables(0).Rows(154 + (cnt * 2)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(cnt).Text) + 273)
                ' Curve x values must be whole numbers. Text such as 1.5 fails Integer.Parse, and
                ' a negative number parses but then fails Convert.ToUInt16. Within one pass the
                ' curves are written in the order 153, 124, 89, 184, 214, 245, so a failure
                ' partway through a pass leaves the later curves unwritten for that point. Each
                ' text box collection is read at positions 0 to 9.
                frmMain.FileSavingDataSet.Tables(0).Rows(124 + (cnt * 2)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(cnt).Text))
                ' Every y point of a curve uses the scale factor of the curve's first y row (125
                ' here), not the factor of its own row. All ten points of one curve therefore
                ' share one scale.
                frmMain.FileSavingDataSet.Tables(0).Rows(125 + (cnt * 2)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(cnt).Text) * ParameterArray_GC2111_R5(125, 5))
                ' This curve fills rows 89 to 108: cnt 0 writes 89 and 90, and cnt 9 writes 107
                ' and 108, which ends just before row 109.
                frmMain.FileSavingDataSet.Tables(0).Rows(89 + (cnt * 2)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(cnt).Text))
                ' Like row 125, every y point of this curve uses the factor of row 90. For
                ' example, with a factor of 10 an entry of 2.35 becomes 23.5, which rounds to the
                ' even neighbour 24 when converted to UInt16.
                frmMain.FileSavingDataSet.Tables(0).Rows(90 + (cnt * 2)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(cnt).Text) * ParameterArray_GC2111_R5(90, 5))
                ' This curve fills rows 184 to 203 and stops one row short of the block at 204.
                frmMain.FileSavingDataSet.Tables(0).Rows(184 + (cnt * 2)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(cnt).Text))
                ' Same 273 offset as the curve at row 153, so an entry of 30 is stored as 303.
                frmMain.FileSavingDataSet.Tables(0).Rows(185 + (cnt * 2)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(cnt).Text) + 273)
                ' This curve runs to row 233, directly before the block at 234.
                frmMain.FileSavingDataSet.Tables(0).Rows(214 + (cnt * 2)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS2x(cnt).Text))
                frmMain.FileSavingDataSet.Tables(0).Rows(215 + (cnt * 2)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS2y(cnt).Text) * ParameterArray_GC2111_R5(215, 5))
                ' This curve is the only one whose x values are scaled. They use the factor of row
                ' 245, while the other curves store x as a whole number straight from the text.
                frmMain.FileSavingDataSet.Tables(0).Rows(245 + (cnt * 2)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(cnt).Text) * ParameterArray_GC2111_R5(245, 5))
                ' For cnt 9 this curve writes x to 245 + 18 = 263 and y to 264, just before the
                ' last sensor block at 265. Both x and y here accept fractional text, because both
                ' go through Double.Parse.
                frmMain.FileSavingDataSet.Tables(0).Rows(246 + (cnt * 2)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurry(cnt).Text) * ParameterArray_GC2111_R5(246, 5))
            Next

            ' Each digital output takes two rows: source then polarity. Output A uses rows 287 and
            ' 288, through output G at rows 299 and 300. The second argument to
            ' GetIntegerFromString differs between the source list and the polarity list and must
            ' stay paired with the right combo.
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 124)
            ' As with the inputs, an unselected combo gives a Nothing SelectedItem, and the save
            ' fails.
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ' Counting output A as 0, output k has its source at 287 + 2 * k and its polarity at
            ' 288 + 2 * k. Every source row passes 124 and every polarity row passes 167 to
            ' GetIntegerFromString.
            frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 124)
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 124)
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 124)
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 124)
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 124)
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 124)
            ' Row 300 is the last output row, and the timer rows start right after it at 301.
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)
            ' Timer values use rows 301 to 318. Each is scaled by its own row's factor and must
            ' fit UInt16 after scaling.
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArray_GC2111_R5(301, 5))
            ' Each timer has its own factor, so two timers given the same entered value can store
            ' different numbers if their factors differ.
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArray_GC2111_R5(302, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * ParameterArray_GC2111_R5(303, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * ParameterArray_GC2111_R5(304, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArray_GC2111_R5(305, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArray_GC2111_R5(306, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArray_GC2111_R5(307, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArray_GC2111_R5(308, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArray_GC2111_R5(309, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArray_GC2111_R5(310, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArray_GC2111_R5(311, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArray_GC2111_R5(312, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArray_GC2111_R5(313, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * ParameterArray_GC2111_R5(314, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * ParameterArray_GC2111_R5(315, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * ParameterArray_GC2111_R5(316, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * ParameterArray_GC2111_R5(317, 5))
            ' Row 318 is the last timer, and row 319 after it is the only row written
            ' conditionally.
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * ParameterArray_GC2111_R5(318, 5))

            ' Row 319 is written only when exactly one of the two radio buttons is checked. If
            ' neither is checked, the row keeps whatever value it already held in the data set.
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' If both buttons report Checked, neither condition holds and the row is left
                ' unchanged, just as when neither is checked.
                frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ' A No answer stores 0. This is the only place in the function where a row may be
                ' left unwritten depending on the screen state.
                frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = 0
            End If

            ' Generator settings use rows 320 to 365.
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            ' Rows 320 and 321 are list positions converted to UInt16. They come before the two
            ' scaled values at 322 and 323, so an empty combo here stops the save before any
            ' scaled generator value is written.
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = Convert.ToUInt16(frmGenerator.cbACSys.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * ParameterArray_GC2111_R5(322, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArray_GC2111_R5(323, 5))
            ' Rows 324 to 327 mix flags and one action index in the order flag, action, flag,
            ' flag.
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = Convert.ToUInt16(frmGenerator.cbDGPhaseRotAct.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = Convert.ToUInt16(frmGenerator.chAltWaveDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' Rows 328 to 343 are eight flag and threshold pairs. Each even row is a CheckState
            ' flag, and the odd row after it is a threshold scaled by that odd row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArray_GC2111_R5(329, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArray_GC2111_R5(331, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArray_GC2111_R5(333, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArray_GC2111_R5(335, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArray_GC2111_R5(337, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArray_GC2111_R5(339, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArray_GC2111_R5(341, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArray_GC2111_R5(343, 5))
            ' Row 344 is a scaled value with no flag before it. Rows 345 to 347 are an action
            ' index followed by two scaled values.
            frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * ParameterArray_GC2111_R5(344, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) = Convert.ToUInt16(frmGenerator.cbOCAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArray_GC2111_R5(346, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArray_GC2111_R5(347, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * ParameterArray_GC2111_R5(348, 5))
            ' Rows 348 and 349 are a scaled value and a list position. The fan settings then run
            ' from 350 to 356: one flag, four scaled values and two action indexes.
            frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) = Convert.ToUInt16(frmGenerator.cbCTLocation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3) = Convert.ToUInt16(frmGenerator.chFanCurrMonEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) = Convert.ToUInt16(frmGenerator.udFanCtRatio.Value * ParameterArray_GC2111_R5(351, 5))
            ' These rows are written out of order, which is harmless because each assignment is
            ' independent. The mapping is: high threshold 352, high action 353, low threshold 354,
            ' low action 355.
            frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) = Convert.ToUInt16(frmGenerator.cbFanHighAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3) = Convert.ToUInt16(frmGenerator.udFanHighThreshold.Value * ParameterArray_GC2111_R5(352, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) = Convert.ToUInt16(frmGenerator.cbFanLowAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3) = Convert.ToUInt16(frmGenerator.udFanLowThreshold.Value * ParameterArray_GC2111_R5(354, 5))
            ' Row 356 is a scaled value that closes the fan settings.
            frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3) = Convert.ToUInt16(frmGenerator.udFanCurrDelay.Value * ParameterArray_GC2111_R5(356, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArray_GC2111_R5(357, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3) = Convert.ToUInt16(frmGenerator.udFullLoadCurr.Value * ParameterArray_GC2111_R5(358, 5))
            ' Rows 357 and 358 are scaled values. Rows 359 to 361 are then an action index
            ' followed by two scaled values.
            frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) = Convert.ToUInt16(frmGenerator.cbOLAction1.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh1.Value * ParameterArray_GC2111_R5(360, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay1.Value * ParameterArray_GC2111_R5(361, 5))
            ' Rows 362 to 365 are an action index followed by three scaled values.
            frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3) = Convert.ToUInt16(frmGenerator.cbLoadUnbalAction11.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh11.Value * ParameterArray_GC2111_R5(363, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay11.Value * ParameterArray_GC2111_R5(364, 5))
            ' Row 365 is the last generator row, and the mains rows begin at 366.
            frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) = Convert.ToUInt16(frmGenerator.udUnbalLoadActThresh11.Value * ParameterArray_GC2111_R5(365, 5))
            ' Mains settings use rows 366 to 382.
            frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' Rows 366 to 370 come from the mains screen in the order flag, list position, flag,
            ' list position, flag.
            frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3) = Convert.ToUInt16(frmMains.cbMainsSys11.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhaseRotAct.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            ' From row 371 the mains limits come in four three-row groups, each an enable flag
            ' followed by two scaled values: 371 to 373, 374 to 376, 377 to 379 and 380 to 382.
            frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * ParameterArray_GC2111_R5(373, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * ParameterArray_GC2111_R5(372, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * ParameterArray_GC2111_R5(376, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * ParameterArray_GC2111_R5(375, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * ParameterArray_GC2111_R5(379, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * ParameterArray_GC2111_R5(378, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * ParameterArray_GC2111_R5(382, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * ParameterArray_GC2111_R5(381, 5))
            ' Engine settings use rows 383 to 416.
            frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArray_GC2111_R5(383, 5))
            ' Row 383 is a scaled value. Rows 384 to 388 are all flags except the scaled value at
            ' 385.
            frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArray_GC2111_R5(385, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArray_GC2111_R5(389, 5))
            ' Rows 389 to 391 are scaled values, and the flag at 392 with the threshold at 393
            ' forms one pair.
            frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArray_GC2111_R5(390, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(391).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArray_GC2111_R5(391, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(392).Item(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(393).Item(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * ParameterArray_GC2111_R5(393, 5))
            ' A list position at 394 and a scaled value at 395 come next. Row 396 is a flag,
            ' followed by five scaled values up to row 401.
            frmMain.FileSavingDataSet.Tables(0).Rows(394).Item(3) = Convert.ToUInt16(frmEngine.cbEngineSpeed.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(395).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArray_GC2111_R5(395, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(396).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(397).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArray_GC2111_R5(397, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(398).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArray_GC2111_R5(398, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(399).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArray_GC2111_R5(399, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(400).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArray_GC2111_R5(400, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(401).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * ParameterArray_GC2111_R5(401, 5))
            ' Rows 402 to 404 and 405 to 407 each hold an action index, a threshold and a delay,
            ' the last two scaled by their own rows' factors.
            frmMain.FileSavingDataSet.Tables(0).Rows(402).Item(3) = Convert.ToUInt16(frmEngine.cbLowBatAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(403).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArray_GC2111_R5(403, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(404).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArray_GC2111_R5(404, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(405).Item(3) = Convert.ToUInt16(frmEngine.cbHighBatAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(406).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArray_GC2111_R5(406, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(407).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArray_GC2111_R5(407, 5))
            ' Row 408 is a flag, and rows 409 to 411 repeat the action, threshold and delay
            ' layout.
            frmMain.FileSavingDataSet.Tables(0).Rows(408).Item(3) = Convert.ToUInt16(frmEngine.cbBattCharg.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(409).Item(3) = Convert.ToUInt16(frmEngine.cbCAAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(410).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArray_GC2111_R5(410, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(411).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArray_GC2111_R5(411, 5))
            ' Rows 412 to 416 alternate flag and scaled value, ending with a flag at 416.
            frmMain.FileSavingDataSet.Tables(0).Rows(412).Item(3) = Convert.ToUInt16(frmEngine.chChargAlter.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(413).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArray_GC2111_R5(413, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(414).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(415).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArray_GC2111_R5(415, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(416).Item(3) = Convert.ToUInt16(frmEngine.chAmbienttemp.CheckState)
            ' Maintenance settings use rows 417 to 421.
            frmMain.FileSavingDataSet.Tables(0).Rows(417).Item(3) = Convert.ToUInt16(frmMaintenance.cbMnanceAction.SelectedIndex)
            ' The action at 417 is a list position, and the value at 418 is scaled by its own
            ' factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(418).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * ParameterArray_GC2111_R5(418, 5))
            ' The due date is split into day, month and year rows, each scaled by its own factor.
            ' A four-digit year with a factor of 1 fits UInt16.
            frmMain.FileSavingDataSet.Tables(0).Rows(419).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * ParameterArray_GC2111_R5(419, 5))
            ' Day is 1 to 31 and month 1 to 12 before scaling, so with a factor of 1 a day of 31
            ' and a month of 12 are stored as 31 and 12.
            frmMain.FileSavingDataSet.Tables(0).Rows(420).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * ParameterArray_GC2111_R5(420, 5))
            ' The year is multiplied like the other fields, so it fits only while year times
            ' factor stays at or below 65535. A factor of 1 always fits, since DateTime years end
            ' at 9999.
            frmMain.FileSavingDataSet.Tables(0).Rows(421).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * ParameterArray_GC2111_R5(421, 5))

            ' Eighteen name slots are rebuilt on each save. Slot order, not the screen, decides
            ' which row each name lands in.
            Dim modCnt As UInt16
            ' modCnt is UInt16, and 0 to 17 stays well within its range. The same counter is
            ' reused by the write loop at the end.
            For modCnt = 0 To 17
                ' Each slot starts as exactly 20 spaces. The offset and Remove/Insert steps below
                ' depend on that length.
                Aux_Inputs_Strings(modCnt) = "                    "
            Next

            ' StartPosition is only the insert position for each name.
            Dim StartPosition As Integer
            'profile strings
            StartPosition = (Aux_Inputs_Strings(0).ToString.Length / 2)
            ' The slot was just set to 20 spaces, so Length / 2 is 10 and StartPosition becomes 10
            ' - 10 = 0. Every name therefore starts at the first character and is padded on the
            ' right, not centred.
            StartPosition = 10 - StartPosition
            ' Removes as many spaces as the name has characters, then inserts the name, so the
            ' total stays 20. For example, "FUEL" becomes "FUEL" followed by 16 spaces. A name
            ' longer than 20 characters makes Remove throw, and the save returns False. An empty
            ' name leaves 20 spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length)
            ' A name of exactly 20 characters makes Remove(0, 20) leave an empty string, and
            ' Insert then returns the name alone, so the slot is still 20 long. Spaces typed
            ' around a name count toward its length and are kept.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StartPosition, DigitalInputs.tbDIAName.Text)

            ' The same two-step computation runs before each slot. It always yields 0 here,
            ' because each slot still holds the 20 spaces set by the loop above when its position
            ' is computed.
            StartPosition = (Aux_Inputs_Strings(1).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            ' Slots 0 to 8 take the names of inputs A to E and then F to I, in the same order as
            ' the input blocks in rows 33 to 77.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StartPosition, DigitalInputs.tbDIBName.Text)

            StartPosition = (Aux_Inputs_Strings(2).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StartPosition, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StartPosition, DigitalInputs.tbDICName.Text)

            StartPosition = (Aux_Inputs_Strings(3).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StartPosition, DigitalInputs.tbDIDName.Text)

            StartPosition = (Aux_Inputs_Strings(4).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StartPosition, DigitalInputs.tbDIEName.Text)

            StartPosition = (Aux_Inputs_Strings(5).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StartPosition, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StartPosition, DigitalInputs.tbDI2FName.Text)

            StartPosition = (Aux_Inputs_Strings(6).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StartPosition, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StartPosition, DigitalInputs.tbDI2GName.Text)

            StartPosition = (Aux_Inputs_Strings(7).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StartPosition, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StartPosition, DigitalInputs.tbDI2HName.Text)

            StartPosition = (Aux_Inputs_Strings(8).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StartPosition, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StartPosition, DigitalInputs.tbDI2IName.Text)

            StartPosition = (Aux_Inputs_Strings(9).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            ' Slots 9 to 16 take their names from the sensor calibration screen rather than the
            ' digital inputs screen.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StartPosition, InputSensorCalib.tbDIFName.Text)

            StartPosition = (Aux_Inputs_Strings(10).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(StartPosition, InputSensorCalib.tbDIHName.Text)

            StartPosition = (Aux_Inputs_Strings(11).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text)

            StartPosition = (Aux_Inputs_Strings(12).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(StartPosition, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(StartPosition, InputSensorCalib.tbDIMName.Text)

            StartPosition = (Aux_Inputs_Strings(13).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(StartPosition, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(StartPosition, InputSensorCalib.tbDINName.Text)

            StartPosition = (Aux_Inputs_Strings(14).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(StartPosition, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(StartPosition, InputSensorCalib.tbDIOName.Text)

            StartPosition = (Aux_Inputs_Strings(15).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text)

            StartPosition = (Aux_Inputs_Strings(16).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(StartPosition, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(StartPosition, InputSensorCalib.tbS2AuxName.Text)

            StartPosition = (Aux_Inputs_Strings(17).ToString.Length / 2)
            StartPosition = 10 - StartPosition
            ' Slot 17 holds the profile id from the module screen, padded to 20 the same way as
            ' the input names.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(StartPosition, frmModule.tbProfileId.Text.Length)
            ' A profile id longer than 20 characters throws in Remove and fails the whole save,
            ' even though every data row above has already been written.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(StartPosition, frmModule.tbProfileId.Text)

            ' Writes the 18 padded names to rows 423 to 440 (slot 0 to 421 + 2 = 423, slot 17 to
            ' 440). Row 422 is not written by this function.
            For modCnt = 0 To 17
                ' Aux_Inputs_Strings must have at least 18 elements, since both loops index 0 to
                ' 17. Column 3 of these rows receives the padded strings.
                frmMain.FileSavingDataSet.Tables(0).Rows(421 + (modCnt + 2)).Item(3) = Aux_Inputs_Strings(modCnt)
            Next

            ' Reached only when every row above was written without an exception.
            Return True
        Catch ex As Exception
            ' Every failure is turned into False with no detail. The exception, such as an
            ' overflow, a parse error or an unselected combo, is discarded.
            Return False
        End Try
    End Function

End Module
