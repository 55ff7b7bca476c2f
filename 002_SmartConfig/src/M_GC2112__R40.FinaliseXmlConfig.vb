Imports System.Reflection

Partial Module M_GC2112__R40

#Region "Save_Number_Of_Edit"

#Region "Generator Nominal Settings - tpoint offset = 0"
    ''' <summary>
    ''' Finalise Xml Configuration
    ''' </summary>
    Function FinaliseXmlConfig_GC2112_R40() As Boolean
        ' Returns True only when every assignment below succeeds. Any exception jumps to the Catch
        ' and returns False: an empty combo box, curve text that will not parse, a scaled value
        ' outside the target integer range, a row index beyond the table, or an input name too
        ' long for its slot. Rows written before the failure keep their new values, so a False
        ' result can leave the table partly updated.
        Try
            'hidden register/input
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = 1
            'Protect
            'Module Settings
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.cbPowerOnMode.SelectedIndex)
            ' CheckState is saved as its enum value: 0 for unchecked, 1 for checked, 2 for
            ' indeterminate. A three-state check box can therefore store 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' Contrast is written as a signed value with no scaling factor. Convert.ToInt16 rounds
            ' the spin-box value to the nearest whole number, so 3.5 becomes 4 and 4.5 also
            ' becomes 4, because ties go to the even number.
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)

            ' A CheckState can only convert to 0, 1 or 2, so this row always holds one of those
            ' three values.
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)

            ' Combo selections are saved by their position in the list, so reordering the items
            ' changes the saved value. An empty selection (-1) fails Convert.ToUInt16 and aborts
            ' the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = Convert.ToUInt16(frmModule.cbCommMode.SelectedIndex)
            ' The slave number from udMBSlave is stored without a factor. If the spin box allowed
            ' a negative minimum, a negative entry would make Convert.ToUInt16 throw, and the save
            ' would return False.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToUInt16(frmModule.udMBSlave.Value)
            ' Baud rate and parity are saved as list positions, not as the rates themselves. The
            ' first item in each list saves 0, so any code that turns these rows back into
            ' settings has to use the same item order as the combo boxes.
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = Convert.ToUInt16(frmModule.cbMBBaudrate.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = Convert.ToUInt16(frmModule.cbParityBit.SelectedIndex)

            'BTS
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            ' Spin-box values are multiplied by the per-row factor in column 5 of
            ' ParameterArray_GC2112_R40 to give the whole number that is stored. With a factor of
            ' 10, an entry of 12.5 is saved as 125. Convert.ToInt16 rounds to the nearest integer,
            ' with ties to even, and throws OverflowException outside -32768 to 32767.
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = Convert.ToInt16(frmModule.udBtsTh.Value * ParameterArray_GC2112_R40(10, 5))
            ' This row looks up its factor in ParameterArray_GC2112_R40 at the same index as the
            ' table row it writes. Moving the line to a different row therefore means changing
            ' that index as well.
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = Convert.ToInt16(frmModule.udBtsDelay.Value * ParameterArray_GC2112_R40(11, 5))
            ' The product is rounded and stored signed. With a factor of 60, an entry of 2 is
            ' stored as 120. Any product above 32767 throws OverflowException, so the save stops
            ' at this row.
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = Convert.ToInt16(frmModule.udBtsDGDuratn.Value * ParameterArray_GC2112_R40(12, 5))
            'CDM
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' The cyclic off and on durations go through Convert.ToInt16 like the BTS values. The
            ' largest product they can store is 32767, about half the range of the rows that use
            ' Convert.ToUInt16.
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * ParameterArray_GC2112_R40(14, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * ParameterArray_GC2112_R40(15, 5))
            'Night mode
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(frmModule.chNightModeEnable.CheckState)
            ' ii is used only by the two 18-step loops near the end. There it serves both as the
            ' slot index into Aux_Inputs_Strings and as the offset that picks each name's table
            ' row.
            Dim ii As UShort
            ' The start time is packed as hour * 100 + minute, so 21:45 is stored as 2145. The
            ' largest possible value is 2359, which fits in UInt16. Only the time of day is used;
            ' the date part of the picker is ignored.
            NightModeStartTime = (frmModule.dpNIghtModeStartTime.Value.Hour * 100) + frmModule.dpNIghtModeStartTime.Value.Minute
            ' NightModeStartTime is assigned on the line just above, so this row always reflects
            ' the picker's current time. For 06:05 the value is 6 * 100 + 5 = 605.
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = Convert.ToUInt16(NightModeStartTime)
            ' Both the row and the ParameterArray_GC2112_R40 index come from
            ' NumberOfAuxiliaryStings. Changing that value moves where this duration is written
            ' and which factor scales it.
            frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = Convert.ToInt16(frmModule.udNIghtModeOffDuration.Value * ParameterArray_GC2112_R40(NumberOfAuxiliaryStings, 5))
            'Digital inputs Save
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 31)
            ' The index is stored as a plain Integer without Convert.ToUInt16. An empty selection
            ' is therefore saved here as -1. In the converted rows the same -1 throws
            ' OverflowException instead.
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ' Action and activation follow the same rule as polarity for inputs A to E: the raw
            ' SelectedIndex is stored. A blank action box is therefore saved as -1 instead of
            ' stopping the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Input A's delay factor comes from index 31 of ParameterArray_GC2112_R40, not index
            ' 23. For inputs A to E the factor indices step by five (31, 36, 41, 46, 51), and the
            ' rows they write step by five from 23 to 43.
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArray_GC2112_R40(31, 5))

            ' Input B repeats input A's five-row layout: source, polarity, action, activation,
            ' delay. Input n (A = 0) starts at row 19 + 5n, so input I (n = 8) occupies rows 59 to
            ' 63.
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 31)
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArray_GC2112_R40(36, 5))

            ' Input C occupies rows 29 to 33. Its source text passes the same second argument, 31,
            ' as every other input source in this method.
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 31)
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArray_GC2112_R40(41, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 31)
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArray_GC2112_R40(46, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 31)
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArray_GC2112_R40(51, 5))

            ' From input F on, polarity, action and activation go through Convert.ToUInt16. A
            ' blank selection here throws OverflowException and ends the save, whereas the same
            ' blank on inputs A to E is stored as -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 31)
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FActiv.SelectedIndex)
            ' For inputs F to I, the delay factor index matches the table row (48, 53, 58, 63).
            ' For inputs A to E it does not.
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * ParameterArray_GC2112_R40(48, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 31)
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * ParameterArray_GC2112_R40(53, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 31)
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * ParameterArray_GC2112_R40(58, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 31)
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * ParameterArray_GC2112_R40(63, 5))

            'Lop Save
            frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogLOPResSource.SelectedIndex)
            ' Each sensor block writes its own settings just before its curve rows. LOP uses 64 to
            ' 74, fuel level 95 to 109, engine temperature 130 to 138, S1 159 to 169, S2 190 to
            ' 199, LOP current 220 to 230 and S4 251 to 256. The loop further down fills the curve
            ' rows between these blocks.
            frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 31)
            ' The LOP block contains a full input block at rows 65 to 69, in the same order as the
            ' standalone inputs: source, polarity, action, activation, delay. Code reading it can
            ' use the same five-row offsets.
            frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex)
            ' Here the delay factor index equals the row, 69.
            frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC2112_R40(69, 5))
            ' Shutdown and warning each take an enable row followed by a scaled threshold row.
            ' Shutdown uses rows 70 and 71, and warning uses rows 72 and 73.
            frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * ParameterArray_GC2112_R40(71, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * ParameterArray_GC2112_R40(73, 5))
            ' The circuit-fault setting is saved as a combo position and closes the LOP block at
            ' row 74. Row 75 is the first LOP curve row, which the loop further down fills.
            frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex)
            ' Config Table Start from row 75 to 94
            'S3 Save
            frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogFLSSource.SelectedIndex)
            ' This section's input block is read from the InputSensorCalib form rather than
            ' DigitalInputs, so each embedded block's controls sit with its sensor's other
            ' controls.
            frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 31)
            frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIHPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(98).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIHAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(99).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIHActiv.SelectedIndex)
            ' Rows 96 to 100 hold this block's source, polarity, action, activation and delay, in
            ' the same five-row order as inputs A to I.
            frmMain.FileSavingDataSet.Tables(0).Rows(100).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC2112_R40(100, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(101).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(102).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC2112_R40(102, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(103).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(104).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC2112_R40(104, 5))
            ' Tank size is scaled by the factor at row 105. With a factor of 1, an entry of 200 is
            ' stored as 200. Any product above 65535, or below zero, throws and ends the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(105).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArray_GC2112_R40(105, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(106).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(107).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC2112_R40(107, 5))
            ' The theft threshold and consumption rate at rows 107 and 108 are the last values in
            ' this section taken from controls.
            frmMain.FileSavingDataSet.Tables(0).Rows(108).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelConsumptn.Value * ParameterArray_GC2112_R40(108, 5))
            'Fuels
            frmMain.FileSavingDataSet.Tables(0).Rows(109).Item(3) = 1

            'HWT
            frmMain.FileSavingDataSet.Tables(0).Rows(130).Item(3) = Convert.ToUInt16(InputSensorCalib.cbAnalogHwtSource.SelectedIndex)
            ' This section's input block at rows 131 to 135 uses the same five-row order, read
            ' from the cbEngineTemp controls.
            frmMain.FileSavingDataSet.Tables(0).Rows(131).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 31)
            frmMain.FileSavingDataSet.Tables(0).Rows(132).Item(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(133).Item(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(134).Item(3) = Convert.ToUInt16(InputSensorCalib.cbEngineTempDIActivation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(135).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC2112_R40(135, 5))
            ' The action is a combo position. The threshold at row 137 is only multiplied by its
            ' row's factor; unlike the temperature curve values in the loop, it gets no 273
            ' offset.
            frmMain.FileSavingDataSet.Tables(0).Rows(136).Item(3) = Convert.ToUInt16(InputSensorCalib.cbTempAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(137).Item(3) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArray_GC2112_R40(137, 5))
            ' The circuit-fault check box at row 138 ends this block. Rows 139 to 158 hold its
            ' curve.
            frmMain.FileSavingDataSet.Tables(0).Rows(138).Item(3) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)

            'S1
            frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS1SensorSelection.SelectedIndex)
            ' S1's input block at rows 160 to 164 is read from the DIM controls.
            frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 31)
            frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIMPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIMAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIMActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * ParameterArray_GC2112_R40(164, 5))
            ' The four shelter values at rows 165 to 168 are each scaled by their own row's factor
            ' and get no temperature offset.
            frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * ParameterArray_GC2112_R40(165, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * ParameterArray_GC2112_R40(166, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * ParameterArray_GC2112_R40(167, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * ParameterArray_GC2112_R40(168, 5))
            ' The notification check box closes the S1 block at row 169. The S1 curve follows at
            ' rows 170 to 189.
            frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) = Convert.ToUInt16(InputSensorCalib.chS1ShelterNotification.CheckState)

            'S2
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS2SensorSelection.SelectedIndex)
            ' S2's input block at rows 191 to 195 is read from the DIN controls.
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 31)
            frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDINPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDINAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDINActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * ParameterArray_GC2112_R40(225, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS2Action.SelectedIndex)
            ' The S2 threshold at row 197 is scaled, while the threshold type at row 198 is a
            ' plain combo position.
            frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) = Convert.ToUInt16(InputSensorCalib.udS2Threshold.Value * ParameterArray_GC2112_R40(197, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS2ThresholdType.SelectedIndex)
            ' Row 199 ends the S2 block, and the S2 curve fills rows 200 to 219. The S2 name is
            ' not written here; it goes into text slot 16 further down.
            frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) = Convert.ToUInt16(InputSensorCalib.chS2CktAlarm.CheckState)

            ' This block starts at row 220 and has the same layout as the LOP block: a selection,
            ' an input block, shutdown and warning pairs, then a circuit-fault setting.
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = Convert.ToUInt16(InputSensorCalib.cbLOPCurrSelectn.SelectedIndex)
            ' Its input block at rows 221 to 225 is read from the DIO controls.
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 31)
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIOPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIOAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3) = Convert.ToUInt16(InputSensorCalib.cbDIOActivation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * ParameterArray_GC2112_R40(225, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * ParameterArray_GC2112_R40(227, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * ParameterArray_GC2112_R40(229, 5))
            ' Row 230 is filled from cbS3CircuitFaultAction and closes this block. The block's
            ' curve fills rows 231 to 250.
            frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex)

            'S4 sensor
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS4SensorSelection.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 31)
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex)
            ' Here the delay factor index equals the row, 256.
            frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArray_GC2112_R40(256, 5))

            ' This loop writes the ten calibration points of each sensor curve into the row ranges
            ' skipped above. Each curve is interleaved x, y, x, y. LOP uses rows 75 to 94, fuel
            ' level 110 to 129, engine temperature 139 to 158, S1 170 to 189, S2 200 to 219 and
            ' LOP current 231 to 250. Point i goes to base + 2 * i, so point 9 of the LOP curve
            ' lands in rows 93 and 94. The ranges do not overlap the block rows, so running the
            ' loop after the blocks changes nothing.
            For i As Integer = 0 To 9
                ' Transfer data
                frmMain.FileSavingDataSet.Tables(0).Rows(139 + (2 * i)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ' Temperature-type y values are offset by 273 and stored signed. An entry of -40
                ' is stored as 233, and 100 is stored as 373. Convert.ToInt16 rounds the Double to
                ' the nearest whole number, with ties to even. An entry below -273 or above 32494
                ' overflows and aborts the save.
                frmMain.FileSavingDataSet.Tables(0).Rows(140 + (2 * i)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) + 273)
                ' x values go through Integer.Parse, so the text must be a whole number in the
                ' current culture's format. A blank box or "1.5" throws FormatException, and a
                ' negative x fails the UInt16 conversion. Either way the save returns False.
                frmMain.FileSavingDataSet.Tables(0).Rows(110 + (2 * i)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' All ten y points of a curve are scaled by the factor of that curve's first y
                ' row: 111 here, 76 for LOP, 201 for S2. Double.Parse follows the current culture,
                ' so the decimal separator typed must match it.
                frmMain.FileSavingDataSet.Tables(0).Rows(111 + (2 * i)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * ParameterArray_GC2112_R40(111, 5))
                ' LOP x values go to rows 75, 77, and so on up to 93, and y values to 76, 78, up
                ' to 94. For i = 3 they land in rows 81 and 82.
                frmMain.FileSavingDataSet.Tables(0).Rows(75 + (2 * i)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' All ten y points reuse the factor at index 76. With a factor of 10, a typed 2.5
                ' becomes 25, and a typed 0.25 becomes 2.5, which rounds to 2 because ties go to
                ' the even number.
                frmMain.FileSavingDataSet.Tables(0).Rows(76 + (2 * i)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * ParameterArray_GC2112_R40(76, 5))
                ' S1 x values go to the even rows 170 to 188, and the y values to the odd rows 171
                ' to 189.
                frmMain.FileSavingDataSet.Tables(0).Rows(170 + (2 * i)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(i).Text))
                ' S1 y values get the same +273 offset as the HWT curve and no factor. A typed 25
                ' is stored as 298.
                frmMain.FileSavingDataSet.Tables(0).Rows(171 + (2 * i)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(i).Text) + 273)
                ' S2 x values fill the even rows 200 to 218. Like the other integer x values, each
                ' must parse as a whole number from 0 to 65535.
                frmMain.FileSavingDataSet.Tables(0).Rows(200 + (2 * i)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS2x(i).Text))
                ' The factor at index 201 scales all ten S2 y points. After rounding, each product
                ' must lie between 0 and 65535, or the save stops partway through the loop.
                frmMain.FileSavingDataSet.Tables(0).Rows(201 + (2 * i)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS2y(i).Text) * ParameterArray_GC2112_R40(201, 5))
                ' Unlike the other curves, LOP-current x values are parsed as Double and scaled by
                ' the factor of row 231. They can therefore carry decimals, and they are rounded
                ' only after scaling.
                frmMain.FileSavingDataSet.Tables(0).Rows(231 + (2 * i)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(i).Text) * ParameterArray_GC2112_R40(231, 5))
                ' These y values use the factor at index 232, so both coordinates of this curve
                ' are scaled, each by its own factor.
                frmMain.FileSavingDataSet.Tables(0).Rows(232 + (2 * i)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurry(i).Text) * ParameterArray_GC2112_R40(232, 5))
            Next

            'Outputs Config Table Start from row 257 to 270 Save
            frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 127)
            ' Output sources and polarities are both derived from the item text through
            ' GetIntegerFromString, not from the item's position. Their saved values do not change
            ' if the lists are reordered, as long as the item text stays the same.
            frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ' Output B follows A at rows 259 and 260. Output n (A = 0) has its source at row 257 +
            ' 2n and its polarity at 258 + 2n, so output G ends at row 270.
            frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 127)
            frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            ' Every output source call passes 127 and every polarity call passes 167 as the second
            ' argument to GetIntegerFromString, while all input sources above pass 31.
            frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 127)
            frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 127)
            frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 127)
            frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 127)
            frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 127)
            ' If any output combo box is empty, SelectedItem.ToString throws before its row is
            ' written. The earlier outputs keep their new values, and the timers below keep their
            ' old ones.
            frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)
            'Timers
            frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArray_GC2112_R40(271, 5))
            ' Each timer spin box is scaled by the factor at its own row, from 271 to 288. With a
            ' factor of 1, a rest time of 10 is stored as 10.
            frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArray_GC2112_R40(272, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * ParameterArray_GC2112_R40(273, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * ParameterArray_GC2112_R40(274, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArray_GC2112_R40(275, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArray_GC2112_R40(276, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArray_GC2112_R40(277, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArray_GC2112_R40(278, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArray_GC2112_R40(279, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArray_GC2112_R40(280, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArray_GC2112_R40(281, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArray_GC2112_R40(282, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArray_GC2112_R40(283, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = Convert.ToUInt16(frmTimers.udPowerSave.Value * ParameterArray_GC2112_R40(284, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * ParameterArray_GC2112_R40(285, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * ParameterArray_GC2112_R40(286, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * ParameterArray_GC2112_R40(287, 5))
            ' The test mode timer at row 288 is the last timer. Row 289 below is the first
            ' generator setting.
            frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) = Convert.ToUInt16(frmTimers.udTestMode.Value * ParameterArray_GC2112_R40(288, 5))

            ' Generator values and settings
            If ((frmGenerator.rbAltFitYes.Checked = True) And (frmGenerator.rbAltFitNo.Checked = False)) Then
                ' Row 289 is written only when exactly one of the two buttons is checked. If
                ' neither is checked, the row keeps whatever value the table already held.
                frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = 1
            ElseIf ((frmGenerator.rbAltFitNo.Checked = True) And (frmGenerator.rbAltFitYes.Checked = False)) Then
                frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) = 0
            End If

            ' Poles and AC system are saved as list positions. Changing the item order in cbPoles
            ' or cbACSys changes what is saved for the same choice.
            frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) = Convert.ToUInt16(frmGenerator.cbACSys.SelectedIndex)
            ' Loading voltage and frequency are scaled by the factors at rows 292 and 293
            ' respectively.
            frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * ParameterArray_GC2112_R40(292, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArray_GC2112_R40(293, 5))
            ' Phase rotation detection saves a CheckState at row 294, with its action's list
            ' position at row 295 right after it.
            frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) = Convert.ToUInt16(frmGenerator.cbDGPhaseRotAct.SelectedIndex)
            ' cbLMAutoLoadTfr is read through CheckState, like the ch controls, not through
            ' SelectedIndex. It therefore saves 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) = Convert.ToUInt16(frmGenerator.chAltWaveDetection.CheckState)

            ' Each generator protection group takes an enable row from a check box, then a
            ' threshold row scaled by its own factor, first for shutdown and then for warning. UV
            ' uses rows 298 to 301, OV 302 to 305, UF 306 to 309 and OF 310 to 313.
            frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArray_GC2112_R40(299, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArray_GC2112_R40(301, 5))
            ' gen protection setting 2
            frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArray_GC2112_R40(303, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArray_GC2112_R40(305, 5))
            ' generator protection settings 3
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArray_GC2112_R40(307, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArray_GC2112_R40(309, 5))
            ' generator protection settings 4
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArray_GC2112_R40(311, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArray_GC2112_R40(313, 5))

            ' The CT ratio at row 314 and the OC settings at rows 315 to 318 come from
            ' frmGenerator. The OC action at row 315 and the CT location at row 319 are list
            ' positions; the rest are scaled values.
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * ParameterArray_GC2112_R40(314, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = Convert.ToUInt16(frmGenerator.cbOCAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArray_GC2112_R40(316, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArray_GC2112_R40(317, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * ParameterArray_GC2112_R40(318, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = Convert.ToUInt16(frmGenerator.cbCTLocation.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = Convert.ToUInt16(frmGenerator.chFanCurrMonEnable.CheckState)
            ' Fan current monitoring uses rows 320 to 326 in this order: enable, CT ratio, high
            ' threshold, high action, low threshold, low action, delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = Convert.ToUInt16(frmGenerator.udFanCtRatio.Value * ParameterArray_GC2112_R40(321, 5))
            ' generator protection settings 7 value 322, 323
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = Convert.ToUInt16(frmGenerator.cbFanHighAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = Convert.ToUInt16(frmGenerator.udFanHighThreshold.Value * ParameterArray_GC2112_R40(322, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = Convert.ToUInt16(frmGenerator.cbFanLowAction.SelectedIndex)

            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = Convert.ToUInt16(frmGenerator.udFanLowThreshold.Value * ParameterArray_GC2112_R40(324, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = Convert.ToUInt16(frmGenerator.udFanCurrDelay.Value * ParameterArray_GC2112_R40(326, 5))

            ' The rating and load settings at rows 327 to 330 combine one list position, the
            ' action at row 328, with scaled values.
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArray_GC2112_R40(327, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = Convert.ToUInt16(frmGenerator.cbOLAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * ParameterArray_GC2112_R40(329, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * ParameterArray_GC2112_R40(330, 5))

            ' The unbalance group at rows 331 to 334 puts the action first, then the threshold,
            ' the delay and the activation load threshold, each scaled by its own row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) = Convert.ToUInt16(frmGenerator.cbLoadUnbalAction1.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * ParameterArray_GC2112_R40(332, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * ParameterArray_GC2112_R40(333, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = Convert.ToUInt16(frmGenerator.udUnbalLoadActThresh.Value * ParameterArray_GC2112_R40(334, 5))

            'M
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' The mains system at row 336 is a list position. The enable before it and the phase
            ' reversal check after it save CheckState values.
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = Convert.ToUInt16(frmMains.cbMainsSys11.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhaseRotAct.SelectedIndex)
            ' Row 339 comes from the partial healthy detect check box and saves 0, 1 or 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            ' Each mains limit takes three rows: enable, trip, return. UV uses rows 340 to 342, OV
            ' 343 to 345, UF 346 to 348 and OF 349 to 351.
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * ParameterArray_GC2112_R40(342, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * ParameterArray_GC2112_R40(341, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * ParameterArray_GC2112_R40(345, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * ParameterArray_GC2112_R40(344, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * ParameterArray_GC2112_R40(348, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * ParameterArray_GC2112_R40(347, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * ParameterArray_GC2112_R40(351, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * ParameterArray_GC2112_R40(350, 5))

            'Engine settings
            frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArray_GC2112_R40(352, 5))

            ' The engine start settings span rows 352 to 363. Start attempts at row 352 passes
            ' through its row's factor like any other spin box.
            frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArray_GC2112_R40(354, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            ' Rows 355 to 357 come from three separate check boxes, so each stores its own 0, 1 or
            ' 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArray_GC2112_R40(358, 5))
            ' udDisFreq and udDisSpeed at rows 359 and 360 are scaled independently. With a factor
            ' of 1, a speed entry of 1500 stays 1500.
            frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArray_GC2112_R40(359, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArray_GC2112_R40(360, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * ParameterArray_GC2112_R40(362, 5))
            ' The engine speed selection is saved as its list position at row 363, between the
            ' threshold at row 362 and the teeth count at row 364.
            frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3) = Convert.ToUInt16(frmEngine.cbEngineSpeed.SelectedIndex)

            frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArray_GC2112_R40(364, 5))
            ' In the speed group at rows 365 to 370, only the US shutdown has an enable row (365),
            ' followed by its threshold and delay. The OS threshold and delay at rows 368 and 369,
            ' and udOvrSpdLmit2 at row 370, have no enable row.
            frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArray_GC2112_R40(366, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArray_GC2112_R40(367, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArray_GC2112_R40(368, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArray_GC2112_R40(369, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * ParameterArray_GC2112_R40(370, 5))

            ' The LowBat and HighBat groups each take three rows: an action position, then a
            ' scaled threshold, then a scaled delay. LowBat uses rows 371 to 373 and HighBat rows
            ' 374 to 376.
            frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3) = Convert.ToUInt16(frmEngine.cbLowBatAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArray_GC2112_R40(372, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArray_GC2112_R40(373, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3) = Convert.ToUInt16(frmEngine.cbHighBatAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArray_GC2112_R40(375, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArray_GC2112_R40(376, 5))

            ' The CA group at rows 377 to 379 follows the same order: action, threshold, delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3) = Convert.ToUInt16(frmEngine.cbCAAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArray_GC2112_R40(378, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArray_GC2112_R40(379, 5))

            ' The PH timer, its temperature enable and its temperature value occupy rows 380 to
            ' 382. The ambient check box at row 383 is the last engine row.
            frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArray_GC2112_R40(380, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArray_GC2112_R40(382, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3) = Convert.ToUInt16(frmEngine.chAmbienttemp.CheckState)
            ' Save maintenance settings
            frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3) = Convert.ToUInt16(frmMaintenance.cbMnanceAction.SelectedIndex)
            ' The maintenance hours at row 385 are scaled by their own factor, after the action
            ' position at row 384.
            frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * ParameterArray_GC2112_R40(385, 5))
            ' The due date is split across three rows, one each for day, month and year, each
            ' scaled by its own factor. The year is the full year number, so its factor must keep
            ' the product within 65535. Only the date is used; the time of day is ignored.
            frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * ParameterArray_GC2112_R40(386, 5))
            ' The month is 1 to 12 before scaling, so with a factor of 1 it fits easily, and row
            ' 387 holds the same month the picker shows.
            frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * ParameterArray_GC2112_R40(387, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * ParameterArray_GC2112_R40(388, 5))

            '18 strings here

            For ii = 0 To 17
                ' Each slot is reset to exactly 20 spaces before the names go in. The Remove and
                ' Insert steps below depend on this fixed width. The reset also clears any name
                ' left over from an earlier save.
                Aux_Inputs_Strings(ii) = "                    "
            Next


            ' StartPosition is reused for all 18 slots and recomputed from each slot just before
            ' that slot is edited.
            Dim StartPosition As Integer
            ' Every slot was just reset to 20 spaces, so Length / 2 is 10 and StartPosition = 10 - 10 is
            ' always 0. The name is therefore placed at the first character and padded with
            ' trailing spaces. For example, "FUEL" becomes "FUEL" followed by 16 spaces, and every
            ' slot stays exactly 20 characters long.
            StartPosition = Aux_Inputs_Strings(0).ToString.Length / 2
            StartPosition = 10 - StartPosition
            ' Remove takes out as many spaces as the name has characters, then Insert puts the
            ' name in their place, so the slot length stays 20. A name longer than 20 characters
            ' makes Remove throw ArgumentOutOfRangeException, and the whole save returns False. An
            ' empty name removes and inserts nothing, so the slot stays all spaces.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StartPosition, DigitalInputs.tbDIAName.Text)
            StartPosition = Aux_Inputs_Strings(1).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StartPosition, DigitalInputs.tbDIBName.Text)
            StartPosition = Aux_Inputs_Strings(2).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StartPosition, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StartPosition, DigitalInputs.tbDICName.Text)
            StartPosition = Aux_Inputs_Strings(3).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StartPosition, DigitalInputs.tbDIDName.Text)
            StartPosition = Aux_Inputs_Strings(4).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StartPosition, DigitalInputs.tbDIEName.Text)
            StartPosition = Aux_Inputs_Strings(5).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StartPosition, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StartPosition, DigitalInputs.tbDI2FName.Text)
            StartPosition = Aux_Inputs_Strings(6).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StartPosition, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StartPosition, DigitalInputs.tbDI2GName.Text)
            StartPosition = Aux_Inputs_Strings(7).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StartPosition, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StartPosition, DigitalInputs.tbDI2HName.Text)
            StartPosition = Aux_Inputs_Strings(8).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StartPosition, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StartPosition, DigitalInputs.tbDI2IName.Text)
            StartPosition = Aux_Inputs_Strings(9).ToString.Length / 2
            StartPosition = 10 - StartPosition
            ' From slot 9 on, the names come from controls on InputSensorCalib. Slots 9 to 16 are
            ' filled from that form, starting with tbDIFName here.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StartPosition, InputSensorCalib.tbDIFName.Text)
            StartPosition = Aux_Inputs_Strings(10).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(StartPosition, InputSensorCalib.tbDIHName.Text)
            StartPosition = Aux_Inputs_Strings(11).ToString.Length / 2
            StartPosition = 10 - StartPosition
            ' Slot 11 takes tbEngTempDIName. Because of the 20-space reset, a 20-character name
            ' fills the slot exactly, and a 21-character name makes Remove throw.
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text)
            StartPosition = Aux_Inputs_Strings(12).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(StartPosition, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(StartPosition, InputSensorCalib.tbDIMName.Text)
            StartPosition = Aux_Inputs_Strings(13).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(StartPosition, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(StartPosition, InputSensorCalib.tbDINName.Text)
            StartPosition = Aux_Inputs_Strings(14).ToString.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(StartPosition, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(StartPosition, InputSensorCalib.tbDIOName.Text)
            StartPosition = Aux_Inputs_Strings(15).ToString.Length / 2
            StartPosition = 10 - StartPosition
            ' Slot 15 holds the S4 input name, which lands in row 405 (390 + 15).
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text)
            StartPosition = Aux_Inputs_Strings(16).ToString.Length / 2
            StartPosition = 10 - StartPosition
            ' Slot 16 stores the S2 name from tbS2AuxName, which lands in row 406.
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(StartPosition, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(StartPosition, InputSensorCalib.tbS2AuxName.Text)
            StartPosition = Aux_Inputs_Strings(17).ToString.Length / 2
            StartPosition = 10 - StartPosition
            ' The profile id is the only slot read from frmModule. The same Remove call limits it
            ' to 20 characters.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(StartPosition, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(StartPosition, frmModule.tbProfileId.Text)

            ' ii is a UShort, so the row arithmetic here stays small and positive. The highest row
            ' reached is 407, and the table must have at least 408 rows or Rows throws and the
            ' save returns False.
            For ii = 0 To 17
                ' Slots 0 to 17 go to rows 390 to 407 (388 + 2 + index). The order of the slots
                ' above therefore fixes which row each name lands in. Slot 17 holds the profile id
                ' rather than an input name, so it lands in row 407.
                frmMain.FileSavingDataSet.Tables(0).Rows(388 + (ii + 2)).Item(3) = Aux_Inputs_Strings(ii)
            Next ii


            ' True is reached only after the last name row is written, which means no conversion,
            ' parse, row lookup or string edit failed along the way.
            Return True
        Catch ex As Exception
            ' The exception is discarded without a message, so the caller learns only that the
            ' save failed, not which control or row caused it.
            Return False
        End Try

    End Function
#End Region
#End Region

End Module
