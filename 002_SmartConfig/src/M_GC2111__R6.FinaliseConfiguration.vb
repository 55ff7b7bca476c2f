Partial Module M_GC2111__R6

    ''' <summary>
    ''' Copies every setup-screen setting into column 0 of ParameterArray_GC2111_R6 and builds the
    ''' 18 name strings in Aux_Inputs_Strings. It returns True only if every step completes. Any
    ''' exception (an empty selection, text that is not a number, a value out of range, a name over
    ''' 20 characters) ends the run and returns False.
    ''' </summary>
    Public Function FinaliseConfiguration_GC2111_R6() As Boolean
        ' pointIndex is a Short used only by the curve loop below. Its values 0 to 9 give row
        ' offsets 0 to 18, so the highest row the loop writes is 246 + 18 = 264.
        Dim pointIndex As Short
        ' One Try wraps all of the work, so the first failing row stops everything after it. For
        ' example, an empty selection at row 1 leaves the constant rows 123 and 278 and all 18
        ' name slots unwritten.
        Try
            ' Rows 0, 123 and 278 are written as the constant 1 and have no control on any screen,
            ' so no user setting can change them.
            ParameterArray_GC2111_R6(0, 0) = 1

            ' For controls read through SelectedIndex, the position in the list is the stored
            ' value, so reordering or inserting list items changes what is written. With nothing
            ' selected the index is -1, and CType(-1, UInt16) throws OverflowException, so the
            ' method returns False.
            ParameterArray_GC2111_R6(1, 0) = CType(frmModule.cbPowerOnMode.SelectedIndex, UInt16)
            ' CheckState converts to 0 when unchecked, 1 when checked and 2 when indeterminate. A
            ' three-state checkbox can therefore write 2.
            ParameterArray_GC2111_R6(2, 0) = CType(frmModule.chPowerOnLampTest.CheckState, UInt16)
            ' Checkbox rows store CheckState as it is, with no factor, so column 5 of these rows
            ' is never read here. An unchecked box writes 0 and a checked one writes 1.
            ParameterArray_GC2111_R6(3, 0) = CType(frmModule.chDeepSleepEn.CheckState, UInt16)
            ' This row, row 7 and rows 28, 29 and 32 convert to Short rather than UInt16. Their
            ' range is -32768 to 32767 instead of 0 to 65535.
            ParameterArray_GC2111_R6(4, 0) = CType(frmModule.udContrast.Value, Short)
            ' This is the same direct CheckState store as rows 2 and 3, so this row can hold 0, 1
            ' or 2 and nothing larger.
            ParameterArray_GC2111_R6(5, 0) = CType(frmModule.chPowerSaveMode.CheckState, UInt16)
            ' The communication mode is the list position. The first item writes 0, the second 1,
            ' and so on, whatever text the items show.
            ParameterArray_GC2111_R6(6, 0) = CType(frmModule.cbCommMode.SelectedIndex, UInt16)
            ' udMBSlave is converted straight to Short with no column 5 factor. Ties round to the
            ' even number, so 2.5 stores 2 and 3.5 stores 4.
            ParameterArray_GC2111_R6(7, 0) = CType(frmModule.udMBSlave.Value, Short)
            ' The baud rate row holds the position of the chosen entry, not the rate itself, so
            ' picking the third entry stores 2.
            ParameterArray_GC2111_R6(8, 0) = CType(frmModule.cbMBBaudrate.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(9, 0) = CType(frmModule.cbParityBit.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(10, 0) = CType(frmModule.chCANJ1939.CheckState, UInt16)
            ' Rows 11 to 22 form four groups of three: an action index, an activation index and a
            ' scaled delay. The delays sit at rows 13, 16, 19 and 22, and each uses the factor in
            ' its own row.
            ParameterArray_GC2111_R6(11, 0) = CType(frmModule.cbAmberAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(12, 0) = CType(frmModule.cbAmberActiv.SelectedIndex, UInt16)
            ' Scaled rows multiply the control's Decimal value by the factor held in column 5 of
            ' the same row before converting. For example, 2.5 with a factor of 10 stores 25. The
            ' conversion rounds to the nearest whole number, and a result below 0 or above 65535
            ' throws, so the method returns False.
            ParameterArray_GC2111_R6(13, 0) = CType(frmModule.udAmberDelay.Value * ParameterArray_GC2111_R6(13, 5), UInt16)
            ParameterArray_GC2111_R6(14, 0) = CType(frmModule.cbRedAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(15, 0) = CType(frmModule.cbRedActiv.SelectedIndex, UInt16)
            ' As with row 13, a delay of 0.5 with a factor of 10 stores 5. A factor of 0 in column
            ' 5 would store 0 whatever the control shows.
            ParameterArray_GC2111_R6(16, 0) = CType(frmModule.udRedDelay.Value * ParameterArray_GC2111_R6(16, 5), UInt16)
            ParameterArray_GC2111_R6(17, 0) = CType(frmModule.cbMalfunAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(18, 0) = CType(frmModule.cbMalfunActiv.SelectedIndex, UInt16)
            ' Ties round to the even number, so with a factor of 1 a delay of 2.5 stores 2 and 3.5
            ' stores 4.
            ParameterArray_GC2111_R6(19, 0) = CType(frmModule.udMalfunDelay.Value * ParameterArray_GC2111_R6(19, 5), UInt16)
            ParameterArray_GC2111_R6(20, 0) = CType(frmModule.cbProAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(21, 0) = CType(frmModule.cbProActiv.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(22, 0) = CType(frmModule.udProDelay.Value * ParameterArray_GC2111_R6(22, 5), UInt16)
            ' Rows 23 to 26 form one group: this enable flag, then a threshold, a delay and a
            ' duration, each multiplied by the factor in its own row.
            ParameterArray_GC2111_R6(23, 0) = CType(frmModule.chBtsEn.CheckState, UInt16)
            ' With a factor of 10, a threshold of 48.2 stores 482. With a factor of 100 it would
            ' store 4820.
            ParameterArray_GC2111_R6(24, 0) = CType(frmModule.udBtsTh.Value * ParameterArray_GC2111_R6(24, 5), UInt16)
            ParameterArray_GC2111_R6(25, 0) = CType(frmModule.udBtsDelay.Value * ParameterArray_GC2111_R6(25, 5), UInt16)
            ParameterArray_GC2111_R6(26, 0) = CType(frmModule.udBtsDGDuratn.Value * ParameterArray_GC2111_R6(26, 5), UInt16)
            ' This row is read through CheckState, so it stores 0, 1 or 2 rather than a list
            ' position, even though its prefix matches the list controls.
            ParameterArray_GC2111_R6(27, 0) = CType(frmModule.cbCyclicDGMode.CheckState, UInt16)
            ' Converting to Short means a scaled result above 32767 throws here, even though the
            ' same number would fit in a UInt16 row.
            ParameterArray_GC2111_R6(28, 0) = CType(frmModule.udCyclicDGModeOff.Value * ParameterArray_GC2111_R6(28, 5), Short)
            ' This row is also converted to Short, so a negative scaled result such as -3 is kept
            ' here, where a UInt16 row would throw.
            ParameterArray_GC2111_R6(29, 0) = CType(frmModule.udCyclicDGModeOn.Value * ParameterArray_GC2111_R6(29, 5), Short)

            ' The start time is packed as hours times 100 plus minutes, so 22:30 becomes 2230.
            ' Only the hour and minute of the picker are kept.
            NightModeStartTime = frmModule.dpNIghtModeStartTime.Value.Hour * 100 + frmModule.dpNIghtModeStartTime.Value.Minute
            ParameterArray_GC2111_R6(30, 0) = CType(frmModule.chNightModeEnable.CheckState, UInt16)
            ' NightModeStartTime is at most 23 × 100 + 59 = 2359, so this conversion cannot
            ' overflow. The variable is set just above and keeps that value even if a later row
            ' throws.
            ParameterArray_GC2111_R6(31, 0) = CType(NightModeStartTime, UInt16)
            ' Row 32 follows the Short path of rows 28 and 29, so its scaled duration must land
            ' between -32768 and 32767.
            ParameterArray_GC2111_R6(32, 0) = CType(frmModule.udNIghtModeOffDuration.Value * ParameterArray_GC2111_R6(32, 5), Short)


            ' Input source rows are taken from the selected item's text through
            ' GetIntegerFromString, not from its index, so the list order does not change the
            ' stored value. If nothing is selected, SelectedItem is Nothing and the ToString call
            ' throws.
            ParameterArray_GC2111_R6(33, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 29)
            ' Each digital input occupies five consecutive rows: source, polarity, action,
            ' activation and scaled delay. This block uses rows 33 to 37, and the next input
            ' starts at row 38.
            ParameterArray_GC2111_R6(34, 0) = CType(DigitalInputs.cbDIAPolarity.SelectedIndex, UInt16)
            ' Polarity, action and activation are list positions. Reordering the items in one
            ' input's list therefore changes only the numbers stored for that input.
            ParameterArray_GC2111_R6(35, 0) = CType(DigitalInputs.cbDIAAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(36, 0) = CType(DigitalInputs.cbDIAActiv.SelectedIndex, UInt16)
            ' The delay of input A is scaled by row 37's factor. For example, 1.5 with a factor of
            ' 10 stores 15.
            ParameterArray_GC2111_R6(37, 0) = CType(DigitalInputs.udDIADelay.Value * ParameterArray_GC2111_R6(37, 5), UInt16)

            ' Input B starts five rows after input A (38 = 33 + 5). The nine DigitalInputs blocks
            ' start at 33, 38, 43, … 73, so input I's delay at row 77 is the last row of the run.
            ParameterArray_GC2111_R6(38, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 29)
            ParameterArray_GC2111_R6(39, 0) = CType(DigitalInputs.cbDIBPolarity.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(40, 0) = CType(DigitalInputs.cbDIBAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(41, 0) = CType(DigitalInputs.cbDIBActiv.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(42, 0) = CType(DigitalInputs.udDIBDelay.Value * ParameterArray_GC2111_R6(42, 5), UInt16)

            ParameterArray_GC2111_R6(43, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 29)
            ParameterArray_GC2111_R6(44, 0) = CType(DigitalInputs.cbDICPolarity.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(45, 0) = CType(DigitalInputs.cbDICAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(46, 0) = CType(DigitalInputs.cbDICActiv.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(47, 0) = CType(DigitalInputs.udDICDelay.Value * ParameterArray_GC2111_R6(47, 5), UInt16)

            ParameterArray_GC2111_R6(48, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 29)
            ParameterArray_GC2111_R6(49, 0) = CType(DigitalInputs.cbDIDPolarity.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(50, 0) = CType(DigitalInputs.cbDIDAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(51, 0) = CType(DigitalInputs.cbDIDActiv.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(52, 0) = CType(DigitalInputs.udDIDDelay.Value * ParameterArray_GC2111_R6(52, 5), UInt16)

            ' Input E is the fifth block, covering rows 53 to 57, and its controls are the last
            ' ones here without a 2 in their names.
            ParameterArray_GC2111_R6(53, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 29)
            ParameterArray_GC2111_R6(54, 0) = CType(DigitalInputs.cbDIEPolarity.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(55, 0) = CType(DigitalInputs.cbDIEAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(56, 0) = CType(DigitalInputs.cbDIEActiv.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(57, 0) = CType(DigitalInputs.udDIEDelay.Value * ParameterArray_GC2111_R6(57, 5), UInt16)

            ' From input F onward the control names carry a 2 (cbDI2F…), but the row step stays 5,
            ' so this block covers rows 58 to 62.
            ParameterArray_GC2111_R6(58, 0) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 29)
            ParameterArray_GC2111_R6(59, 0) = CType(DigitalInputs.cbDI2FPolarity.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(60, 0) = CType(DigitalInputs.cbDI2FAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(61, 0) = CType(DigitalInputs.cbDI2FActiv.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(62, 0) = CType(DigitalInputs.udDI2FDelay.Value * ParameterArray_GC2111_R6(62, 5), UInt16)

            ParameterArray_GC2111_R6(63, 0) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 29)
            ParameterArray_GC2111_R6(64, 0) = CType(DigitalInputs.cbDI2GPolarity.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(65, 0) = CType(DigitalInputs.cbDI2GAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(66, 0) = CType(DigitalInputs.cbDI2GActiv.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(67, 0) = CType(DigitalInputs.udDI2GDelay.Value * ParameterArray_GC2111_R6(67, 5), UInt16)

            ParameterArray_GC2111_R6(68, 0) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 29)
            ParameterArray_GC2111_R6(69, 0) = CType(DigitalInputs.cbDI2HPolarity.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(70, 0) = CType(DigitalInputs.cbDI2HAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(71, 0) = CType(DigitalInputs.cbDI2HActiv.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(72, 0) = CType(DigitalInputs.udDI2HDelay.Value * ParameterArray_GC2111_R6(72, 5), UInt16)

            ParameterArray_GC2111_R6(73, 0) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 29)
            ParameterArray_GC2111_R6(74, 0) = CType(DigitalInputs.cbDI2IPolarity.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(75, 0) = CType(DigitalInputs.cbDI2IAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(76, 0) = CType(DigitalInputs.cbDI2IActiv.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(77, 0) = CType(DigitalInputs.udDI2IDelay.Value * ParameterArray_GC2111_R6(77, 5), UInt16)

            ' The sensor-tab digital inputs use the same five-row pattern, but their blocks sit
            ' inside the sensor ranges: 79–83, 110–114, 145–149, 174–178, 205–209, 235–239 and
            ' 266–270. The sensor rows around them are written further down.
            ParameterArray_GC2111_R6(79, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 29)
            ParameterArray_GC2111_R6(80, 0) = CType(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(81, 0) = CType(InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(82, 0) = CType(InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex, UInt16)
            ' Row 83 closes this block. Row 84, the next row of the same sensor group, holds a
            ' shutdown enable flag written further down.
            ParameterArray_GC2111_R6(83, 0) = CType(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC2111_R6(83, 5), UInt16)


            ' This block, rows 110 to 114, sits one row after the source index at 109 and just
            ' before the checkbox at 115.
            ParameterArray_GC2111_R6(110, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 29)
            ParameterArray_GC2111_R6(111, 0) = CType(InputSensorCalib.cbDIHPolarity.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(112, 0) = CType(InputSensorCalib.cbDIHAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(113, 0) = CType(InputSensorCalib.cbDIHActiv.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(114, 0) = CType(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC2111_R6(114, 5), UInt16)

            ' Rows 145 to 149 lie between the source row 144 and the action row 150, both written
            ' further down.
            ParameterArray_GC2111_R6(145, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 29)
            ParameterArray_GC2111_R6(146, 0) = CType(InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(147, 0) = CType(InputSensorCalib.cbEngineTempDIAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(148, 0) = CType(InputSensorCalib.cbEngineTempDIActivation.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(149, 0) = CType(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC2111_R6(149, 5), UInt16)

            ' Rows 174 to 178 follow the selection row 173 and come before the thresholds that
            ' start at 179.
            ParameterArray_GC2111_R6(174, 0) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 29)
            ParameterArray_GC2111_R6(175, 0) = CType(InputSensorCalib.cbDIMPolarity.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(176, 0) = CType(InputSensorCalib.cbDIMAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(177, 0) = CType(InputSensorCalib.cbDIMActiv.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(178, 0) = CType(InputSensorCalib.udDIMDelay.Value * ParameterArray_GC2111_R6(178, 5), UInt16)

            ' Rows 205 to 209 sit between the selection row 204 and the action row 210.
            ParameterArray_GC2111_R6(205, 0) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 29)
            ParameterArray_GC2111_R6(206, 0) = CType(InputSensorCalib.cbDINPolarity.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(207, 0) = CType(InputSensorCalib.cbDINAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(208, 0) = CType(InputSensorCalib.cbDINActiv.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(209, 0) = CType(InputSensorCalib.udDINDelay.Value * ParameterArray_GC2111_R6(209, 5), UInt16)

            ' Rows 235 to 239 sit between the selection row 234 and the enable flag at 240.
            ParameterArray_GC2111_R6(235, 0) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 29)
            ParameterArray_GC2111_R6(236, 0) = CType(InputSensorCalib.cbDIOPolarity.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(237, 0) = CType(InputSensorCalib.cbDIOAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(238, 0) = CType(InputSensorCalib.cbDIOActivation.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(239, 0) = CType(InputSensorCalib.udDIODelay.Value * ParameterArray_GC2111_R6(239, 5), UInt16)

            ' Rows 266 to 270 follow the selection row 265. This last sensor group has no curve,
            ' so its settings run on to row 286.
            ParameterArray_GC2111_R6(266, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 29)
            ParameterArray_GC2111_R6(267, 0) = CType(InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(268, 0) = CType(InputSensorCalib.cbS4DigitalInputAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(269, 0) = CType(InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(270, 0) = CType(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArray_GC2111_R6(270, 5), UInt16)

            ' Each write goes to its own row, so the order of these writes does not matter. Row 78
            ' can be written after rows 79 to 83 without effect.
            ParameterArray_GC2111_R6(78, 0) = CType(InputSensorCalib.cbAnalogLOPResSource.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(84, 0) = CType(InputSensorCalib.chLOPShutDownEnable.CheckState, UInt16)
            ' A threshold of 1.5 with a factor of 10 stores 15. The warning threshold at row 87
            ' follows the same rule with its own factor.
            ParameterArray_GC2111_R6(85, 0) = CType(InputSensorCalib.udLOPShutDownThreshold.Value * ParameterArray_GC2111_R6(85, 5), UInt16)
            ParameterArray_GC2111_R6(86, 0) = CType(InputSensorCalib.chLOPLevelWarningEnable.CheckState, UInt16)
            ParameterArray_GC2111_R6(87, 0) = CType(InputSensorCalib.udLOPWarningThreshold.Value * ParameterArray_GC2111_R6(87, 5), UInt16)
            ' Row 88 is the last setting of the LOP resistive group, and its curve starts at row
            ' 89.
            ParameterArray_GC2111_R6(88, 0) = CType(InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex, UInt16)
            ' Row 109 opens the next group. Its settings run from 115 to 122, then comes the
            ' constant row 123, then the curve at 124 to 143.
            ParameterArray_GC2111_R6(109, 0) = CType(InputSensorCalib.cbAnalogFLSSource.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(115, 0) = CType(InputSensorCalib.chFlsShutdownEnable.CheckState, UInt16)
            ParameterArray_GC2111_R6(116, 0) = CType(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC2111_R6(116, 5), UInt16)
            ParameterArray_GC2111_R6(117, 0) = CType(InputSensorCalib.chFlsWarningEnable.CheckState, UInt16)
            ParameterArray_GC2111_R6(118, 0) = CType(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC2111_R6(118, 5), UInt16)
            ' With a factor of 100, a capacity of 500 gives 50000, which fits. A capacity of 700
            ' would give 70000 and throw.
            ParameterArray_GC2111_R6(119, 0) = CType(InputSensorCalib.udFuelCap.Value * ParameterArray_GC2111_R6(119, 5), UInt16)
            ParameterArray_GC2111_R6(120, 0) = CType(InputSensorCalib.chFuelTheftAlarm.CheckState, UInt16)
            ParameterArray_GC2111_R6(121, 0) = CType(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC2111_R6(121, 5), UInt16)
            ParameterArray_GC2111_R6(122, 0) = CType(InputSensorCalib.udFuelConsumptn.Value * ParameterArray_GC2111_R6(122, 5), UInt16)
            ' This is one of the rows fixed at 1, alongside rows 0 and 278.
            ParameterArray_GC2111_R6(123, 0) = 1
            ' Row 144 opens a group whose settings are only rows 150 to 152, so its curve begins
            ' at row 153.
            ParameterArray_GC2111_R6(144, 0) = CType(InputSensorCalib.cbAnalogHwtSource.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(150, 0) = CType(InputSensorCalib.cbTempAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(151, 0) = CType(InputSensorCalib.udTempThres.Value * ParameterArray_GC2111_R6(151, 5), UInt16)
            ParameterArray_GC2111_R6(152, 0) = CType(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState, UInt16)

            ' Row 173 is a list position. Rows 179 to 183 hold four scaled values and one
            ' checkbox.
            ParameterArray_GC2111_R6(173, 0) = CType(InputSensorCalib.cbS1SensorSelection.SelectedIndex, UInt16)
            ' The high and low thresholds are separate rows, written independently and each scaled
            ' with its own row's factor.
            ParameterArray_GC2111_R6(179, 0) = CType(InputSensorCalib.udS1ShelterHighThreshold.Value * ParameterArray_GC2111_R6(179, 5), UInt16)
            ParameterArray_GC2111_R6(180, 0) = CType(InputSensorCalib.udS1ShelterLowThreshold.Value * ParameterArray_GC2111_R6(180, 5), UInt16)
            ParameterArray_GC2111_R6(181, 0) = CType(InputSensorCalib.udS1ShelterMonitoringDelay.Value * ParameterArray_GC2111_R6(181, 5), UInt16)
            ParameterArray_GC2111_R6(182, 0) = CType(InputSensorCalib.udS1ShelterDGRunDuration.Value * ParameterArray_GC2111_R6(182, 5), UInt16)
            ' Row 183 is the last S1 setting, and the S1 curve fills rows 184 to 203.
            ParameterArray_GC2111_R6(183, 0) = CType(InputSensorCalib.chS1ShelterNotification.CheckState, UInt16)


            ' Row 204 opens the S2 group. Its settings are rows 210 to 213 and its curve is rows
            ' 214 to 233.
            ParameterArray_GC2111_R6(204, 0) = CType(InputSensorCalib.cbS2SensorSelection.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(210, 0) = CType(InputSensorCalib.cbS2Action.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(211, 0) = CType(InputSensorCalib.udS2Threshold.Value * ParameterArray_GC2111_R6(211, 5), UInt16)
            ' The threshold type at row 212 is a list position, kept apart from the scaled
            ' threshold at row 211.
            ParameterArray_GC2111_R6(212, 0) = CType(InputSensorCalib.cbS2ThresholdType.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(213, 0) = CType(InputSensorCalib.chS2CktAlarm.CheckState, UInt16)

            ' Row 234 opens the group whose curve, at rows 245 to 264, is the only one with scaled
            ' x values.
            ParameterArray_GC2111_R6(234, 0) = CType(InputSensorCalib.cbLOPCurrSelectn.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(240, 0) = CType(InputSensorCalib.chLOPCurShtEn.CheckState, UInt16)
            ParameterArray_GC2111_R6(241, 0) = CType(InputSensorCalib.udLOPCurShtThresh.Value * ParameterArray_GC2111_R6(241, 5), UInt16)
            ParameterArray_GC2111_R6(242, 0) = CType(InputSensorCalib.chLOPCurWarnEn.CheckState, UInt16)
            ParameterArray_GC2111_R6(243, 0) = CType(InputSensorCalib.udLOPCurWarnThresh.Value * ParameterArray_GC2111_R6(243, 5), UInt16)
            ' Row 244 is the last setting before that curve.
            ParameterArray_GC2111_R6(244, 0) = CType(InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex, UInt16)

            ' Row 265 opens the last sensor group, which runs to row 286 and has no curve.
            ParameterArray_GC2111_R6(265, 0) = CType(InputSensorCalib.cbS4SensorSelection.SelectedIndex, UInt16)
            ' Rows 271 to 276 are three pairs, each an enable checkbox followed by a scaled
            ' voltage threshold.
            ParameterArray_GC2111_R6(271, 0) = CType(InputSensorCalib.chS4FuelVoltShut.CheckState, UInt16)
            ParameterArray_GC2111_R6(272, 0) = CType(InputSensorCalib.udS4FuelVoltShutThre.Value * ParameterArray_GC2111_R6(272, 5), UInt16)
            ParameterArray_GC2111_R6(273, 0) = CType(InputSensorCalib.chS4FuelVoltNoti.CheckState, UInt16)
            ParameterArray_GC2111_R6(274, 0) = CType(InputSensorCalib.udS4FuelVoltNotiThre.Value * ParameterArray_GC2111_R6(274, 5), UInt16)
            ParameterArray_GC2111_R6(275, 0) = CType(InputSensorCalib.chS4FuelVoltWar.CheckState, UInt16)
            ParameterArray_GC2111_R6(276, 0) = CType(InputSensorCalib.udS4FuelVoltWarThre.Value * ParameterArray_GC2111_R6(276, 5), UInt16)
            ParameterArray_GC2111_R6(277, 0) = CType(InputSensorCalib.udS4FuelVoltConsum.Value * ParameterArray_GC2111_R6(277, 5), UInt16)
            ParameterArray_GC2111_R6(278, 0) = 1
            ' The low and high sensor voltages at rows 279 and 280 are each scaled by their own
            ' row's factor.
            ParameterArray_GC2111_R6(279, 0) = CType(InputSensorCalib.udS4_SenLowVolt.Value * ParameterArray_GC2111_R6(279, 5), UInt16)
            ParameterArray_GC2111_R6(280, 0) = CType(InputSensorCalib.udS4_SenHighVolt.Value * ParameterArray_GC2111_R6(280, 5), UInt16)
            ' The tank type is a checkbox, so it stores 0, 1 or 2. The five dimensions in rows 282
            ' to 286 are scaled numbers.
            ParameterArray_GC2111_R6(281, 0) = CType(InputSensorCalib.chS4_TankTyp.CheckState, UInt16)
            ParameterArray_GC2111_R6(282, 0) = CType(InputSensorCalib.udS4_TankWidth.Value * ParameterArray_GC2111_R6(282, 5), UInt16)
            ParameterArray_GC2111_R6(283, 0) = CType(InputSensorCalib.udS4_TankLen1.Value * ParameterArray_GC2111_R6(283, 5), UInt16)
            ParameterArray_GC2111_R6(284, 0) = CType(InputSensorCalib.udS4_TankHeight1.Value * ParameterArray_GC2111_R6(284, 5), UInt16)
            ParameterArray_GC2111_R6(285, 0) = CType(InputSensorCalib.udS4_TankLen2.Value * ParameterArray_GC2111_R6(285, 5), UInt16)
            ' Row 286 is the last sensor row, and the output rows start at 287.
            ParameterArray_GC2111_R6(286, 0) = CType(InputSensorCalib.udS4_TankHeight2.Value * ParameterArray_GC2111_R6(286, 5), UInt16)

            ' Each sensor curve has 10 points stored as interleaved x,y pairs. For example, the
            ' LOP curve uses x at rows 89, 91, … 107 and y at rows 90, 92, … 108. The six curves
            ' fill rows 89–108, 124–143, 153–172, 184–203, 214–233 and 245–264, so changing the
            ' loop bound would overwrite the rows that follow each range.
            For pointIndex = 0 To 9
                ' The x values are parsed with Integer.Parse and stored unscaled. Empty or
                ' non-numeric text throws FormatException, and the method returns False.
                ParameterArray_GC2111_R6(89 + (2 * pointIndex), 0) = CType(Integer.Parse(InputSensorCalib.tbLOPx(pointIndex).Text), UInt16)
                ' All 10 y points of a curve use the scale factor from the first y row (row 90
                ' here; rows 125, 215, 245 and 246 for the others), not a factor from their own
                ' rows. Double.Parse reads the text using the current culture's decimal separator.
                ParameterArray_GC2111_R6(90 + (2 * pointIndex), 0) = CType(Double.Parse(InputSensorCalib.tbLOPy(pointIndex).Text) * ParameterArray_GC2111_R6(90, 5), UInt16)
                ' The FLS x values fill rows 124, 126, … 142, and their y values fill rows 125,
                ' 127, … 143.
                ParameterArray_GC2111_R6(124 + (2 * pointIndex), 0) = CType(Integer.Parse(InputSensorCalib.tbFLSx(pointIndex).Text), UInt16)
                ' For example, y text of "50" with a row 125 factor of 10 stores 500.
                ParameterArray_GC2111_R6(125 + (2 * pointIndex), 0) = CType(Double.Parse(InputSensorCalib.tbFLSy(pointIndex).Text) * ParameterArray_GC2111_R6(125, 5), UInt16)
                ' The ET x values fill rows 153, 155, … 171.
                ParameterArray_GC2111_R6(153 + (2 * pointIndex), 0) = CType(Integer.Parse(InputSensorCalib.tbETx(pointIndex).Text), UInt16)
                ' The temperature-style curves add 273 instead of multiplying by a factor, so -40
                ' is stored as 233. The result goes into a Short, so values up to 32494 before the
                ' offset still fit.
                ParameterArray_GC2111_R6(154 + (2 * pointIndex), 0) = CType(Double.Parse(InputSensorCalib.tbETy(pointIndex).Text) + 273, Short)
                ' The S1 curve fills rows 184 to 203, and its x values are parsed the same way as
                ' the LOP curve's.
                ParameterArray_GC2111_R6(184 + (2 * pointIndex), 0) = CType(Integer.Parse(InputSensorCalib.tbS1x(pointIndex).Text), UInt16)
                ' A y of 25.5 becomes 298.5. The Short conversion rounds ties to the even number,
                ' so 298 is stored.
                ParameterArray_GC2111_R6(185 + (2 * pointIndex), 0) = CType(Double.Parse(InputSensorCalib.tbS1y(pointIndex).Text) + 273, Short)
                ' The S2 curve fills rows 214 to 233.
                ParameterArray_GC2111_R6(214 + (2 * pointIndex), 0) = CType(Integer.Parse(InputSensorCalib.tbS2x(pointIndex).Text), UInt16)
                ' The S2 y values are scaled by row 215's factor but stored through Short.
                ' Negative scaled values therefore fit, while results above 32767 throw.
                ParameterArray_GC2111_R6(215 + (2 * pointIndex), 0) = CType(Double.Parse(InputSensorCalib.tbS2y(pointIndex).Text) * ParameterArray_GC2111_R6(215, 5), Short)
                ' Unlike the other curves, the x values of this curve are parsed as Double and
                ' scaled with row 245's factor.
                ParameterArray_GC2111_R6(245 + (2 * pointIndex), 0) = CType(Double.Parse(InputSensorCalib.tbLOPCurrx(pointIndex).Text) * ParameterArray_GC2111_R6(245, 5), UInt16)
                ' The LOP current y values use row 246's factor and a Short conversion, like the
                ' S2 curve.
                ParameterArray_GC2111_R6(246 + (2 * pointIndex), 0) = CType(Double.Parse(InputSensorCalib.tbLOPCurry(pointIndex).Text) * ParameterArray_GC2111_R6(246, 5), Short)

            Next pointIndex

            ' Outputs use rows 287 to 300 as source and polarity pairs, one pair per output A to
            ' G. Both values come from item text through GetIntegerFromString, so a missing
            ' selection throws.
            ParameterArray_GC2111_R6(287, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 125)
            ' The second argument is 167 for every polarity row and 125 for every source row,
            ' while every input source above passes 29.
            ParameterArray_GC2111_R6(288, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ' Each output takes two rows: source at 287 + 2k and polarity at 288 + 2k, for output
            ' k from 0 (A) to 6 (G). Output B therefore uses rows 289 and 290, and output G uses
            ' rows 299 and 300.
            ParameterArray_GC2111_R6(289, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 125)
            ParameterArray_GC2111_R6(290, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            ParameterArray_GC2111_R6(291, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 125)
            ParameterArray_GC2111_R6(292, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            ParameterArray_GC2111_R6(293, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 125)
            ParameterArray_GC2111_R6(294, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            ParameterArray_GC2111_R6(295, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 125)
            ParameterArray_GC2111_R6(296, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            ParameterArray_GC2111_R6(297, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 125)
            ParameterArray_GC2111_R6(298, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            ParameterArray_GC2111_R6(299, 0) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 125)
            ' Row 300 is the last output row, and the timers start at row 301.
            ParameterArray_GC2111_R6(300, 0) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)

            ' Each timer row is the control value times that row's factor in column 5, converted
            ' with the same rounding and 0–65535 limit as the other scaled rows.
            ParameterArray_GC2111_R6(301, 0) = CType(frmTimers.udCrankTime.Value * ParameterArray_GC2111_R6(301, 5), UInt16)
            ' For example, a crank rest of 5 with a factor of 10 stores 50.
            ParameterArray_GC2111_R6(302, 0) = CType(frmTimers.udCrankRest.Value * ParameterArray_GC2111_R6(302, 5), UInt16)
            ParameterArray_GC2111_R6(303, 0) = CType(frmTimers.udManStartDelay.Value * ParameterArray_GC2111_R6(303, 5), UInt16)
            ParameterArray_GC2111_R6(304, 0) = CType(frmTimers.udAutoStartDelay.Value * ParameterArray_GC2111_R6(304, 5), UInt16)
            ParameterArray_GC2111_R6(305, 0) = CType(frmTimers.udMonOn.Value * ParameterArray_GC2111_R6(305, 5), UInt16)
            ParameterArray_GC2111_R6(306, 0) = CType(frmTimers.udMainsTrans.Value * ParameterArray_GC2111_R6(306, 5), UInt16)
            ParameterArray_GC2111_R6(307, 0) = CType(frmTimers.udGenTrans.Value * ParameterArray_GC2111_R6(307, 5), UInt16)
            ParameterArray_GC2111_R6(308, 0) = CType(frmTimers.udWarmUpDelay.Value * ParameterArray_GC2111_R6(308, 5), UInt16)
            ParameterArray_GC2111_R6(309, 0) = CType(frmTimers.udReturnDelay.Value * ParameterArray_GC2111_R6(309, 5), UInt16)
            ParameterArray_GC2111_R6(310, 0) = CType(frmTimers.udCoolTime.Value * ParameterArray_GC2111_R6(310, 5), UInt16)
            ParameterArray_GC2111_R6(311, 0) = CType(frmTimers.udFailStop.Value * ParameterArray_GC2111_R6(311, 5), UInt16)
            ParameterArray_GC2111_R6(312, 0) = CType(frmTimers.udStopSol.Value * ParameterArray_GC2111_R6(312, 5), UInt16)
            ParameterArray_GC2111_R6(313, 0) = CType(frmTimers.udTransTime.Value * ParameterArray_GC2111_R6(313, 5), UInt16)
            ParameterArray_GC2111_R6(314, 0) = CType(frmTimers.udPowerSave.Value * ParameterArray_GC2111_R6(314, 5), UInt16)
            ParameterArray_GC2111_R6(315, 0) = CType(frmTimers.udPageDisplay.Value * ParameterArray_GC2111_R6(315, 5), UInt16)
            ParameterArray_GC2111_R6(316, 0) = CType(frmTimers.udDeepSleep.Value * ParameterArray_GC2111_R6(316, 5), UInt16)
            ParameterArray_GC2111_R6(317, 0) = CType(frmTimers.udAudAlarm.Value * ParameterArray_GC2111_R6(317, 5), UInt16)
            ' Row 318 is the last timer row, and the generator rows start at 319.
            ParameterArray_GC2111_R6(318, 0) = CType(frmTimers.udTestMode.Value * ParameterArray_GC2111_R6(318, 5), UInt16)

            ' Row 319 is written only when exactly one of the two radio buttons is checked. If
            ' both or neither are checked, the row keeps whatever value it held before this call.
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                ' Yes checked with No unchecked stores 1.
                ParameterArray_GC2111_R6(319, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ' No checked with Yes unchecked stores 0.
                ParameterArray_GC2111_R6(319, 0) = 0
            End If
            ' The pole count row stores the list position, not the number shown in the entry.
            ParameterArray_GC2111_R6(320, 0) = CType(frmGenerator.cbPoles.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(321, 0) = CType(frmGenerator.cbACSys.SelectedIndex, UInt16)
            ' A load voltage of 230 with a factor of 10 stores 2300.
            ParameterArray_GC2111_R6(322, 0) = CType(frmGenerator.udLoadVolt.Value * ParameterArray_GC2111_R6(322, 5), UInt16)
            ParameterArray_GC2111_R6(323, 0) = CType(frmGenerator.udLoadFreq.Value * ParameterArray_GC2111_R6(323, 5), UInt16)
            ParameterArray_GC2111_R6(324, 0) = CType(frmGenerator.chAltPhRevDetection.CheckState, UInt16)
            ParameterArray_GC2111_R6(325, 0) = CType(frmGenerator.cbDGPhaseRotAct.SelectedIndex, UInt16)
            ' This row is read through CheckState despite its prefix, so it stores 0, 1 or 2.
            ParameterArray_GC2111_R6(326, 0) = CType(frmGenerator.cbLMAutoLoadTfr.CheckState, UInt16)
            ParameterArray_GC2111_R6(327, 0) = CType(frmGenerator.chAltWaveDetection.CheckState, UInt16)
            ' Rows 328 to 343 repeat a checkbox followed by its scaled threshold eight times, and
            ' each threshold uses the factor in its own row.
            ParameterArray_GC2111_R6(328, 0) = CType(frmGenerator.chUVShut.CheckState, UInt16)
            ParameterArray_GC2111_R6(329, 0) = CType(frmGenerator.udUVShutTh.Value * ParameterArray_GC2111_R6(329, 5), UInt16)
            ParameterArray_GC2111_R6(330, 0) = CType(frmGenerator.chUVWar.CheckState, UInt16)
            ParameterArray_GC2111_R6(331, 0) = CType(frmGenerator.udUVWarTh.Value * ParameterArray_GC2111_R6(331, 5), UInt16)
            ParameterArray_GC2111_R6(332, 0) = CType(frmGenerator.chOVShut.CheckState, UInt16)
            ParameterArray_GC2111_R6(333, 0) = CType(frmGenerator.udOVShutTh.Value * ParameterArray_GC2111_R6(333, 5), UInt16)
            ParameterArray_GC2111_R6(334, 0) = CType(frmGenerator.chOVWar.CheckState, UInt16)
            ParameterArray_GC2111_R6(335, 0) = CType(frmGenerator.udOVWarTh.Value * ParameterArray_GC2111_R6(335, 5), UInt16)
            ParameterArray_GC2111_R6(336, 0) = CType(frmGenerator.chUFShut.CheckState, UInt16)
            ParameterArray_GC2111_R6(337, 0) = CType(frmGenerator.udUFShutTh.Value * ParameterArray_GC2111_R6(337, 5), UInt16)
            ParameterArray_GC2111_R6(338, 0) = CType(frmGenerator.chUFWar.CheckState, UInt16)
            ParameterArray_GC2111_R6(339, 0) = CType(frmGenerator.udUFWarTh.Value * ParameterArray_GC2111_R6(339, 5), UInt16)
            ParameterArray_GC2111_R6(340, 0) = CType(frmGenerator.chOFShut.CheckState, UInt16)
            ParameterArray_GC2111_R6(341, 0) = CType(frmGenerator.udOFShutTh.Value * ParameterArray_GC2111_R6(341, 5), UInt16)
            ParameterArray_GC2111_R6(342, 0) = CType(frmGenerator.chOFWar.CheckState, UInt16)
            ParameterArray_GC2111_R6(343, 0) = CType(frmGenerator.udOFWarTh.Value * ParameterArray_GC2111_R6(343, 5), UInt16)
            ' The CT primary is scaled with row 344's factor, so 500 with a factor of 1 stores
            ' 500.
            ParameterArray_GC2111_R6(344, 0) = CType(frmGenerator.udCTPri.Value * ParameterArray_GC2111_R6(344, 5), UInt16)
            ParameterArray_GC2111_R6(345, 0) = CType(frmGenerator.cbOCAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(346, 0) = CType(frmGenerator.udOCTh.Value * ParameterArray_GC2111_R6(346, 5), UInt16)
            ParameterArray_GC2111_R6(347, 0) = CType(frmGenerator.udOCDelay.Value * ParameterArray_GC2111_R6(347, 5), UInt16)
            ' Row 348 uses its own factor, so a calibration factor of 1.05 with a factor of 100
            ' stores 105.
            ParameterArray_GC2111_R6(348, 0) = CType(frmGenerator.udCTCalibFac.Value * ParameterArray_GC2111_R6(348, 5), UInt16)
            ParameterArray_GC2111_R6(349, 0) = CType(frmGenerator.cbCTLocation.SelectedIndex, UInt16)
            ' Rows 350 to 356 come from the fan controls: an enable flag at 350, a ratio at 351,
            ' threshold and action pairs at 352–353 and 354–355, and a delay at 356.
            ParameterArray_GC2111_R6(350, 0) = CType(frmGenerator.chFanCurrMonEnable.CheckState, UInt16)
            ParameterArray_GC2111_R6(351, 0) = CType(frmGenerator.udFanCtRatio.Value * ParameterArray_GC2111_R6(351, 5), UInt16)
            ' Row 353 is written before row 352, and row 355 before row 354. Each pair writes
            ' distinct rows, so this order has no effect.
            ParameterArray_GC2111_R6(353, 0) = CType(frmGenerator.cbFanHighAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(352, 0) = CType(frmGenerator.udFanHighThreshold.Value * ParameterArray_GC2111_R6(352, 5), UInt16)
            ParameterArray_GC2111_R6(355, 0) = CType(frmGenerator.cbFanLowAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(354, 0) = CType(frmGenerator.udFanLowThreshold.Value * ParameterArray_GC2111_R6(354, 5), UInt16)
            ParameterArray_GC2111_R6(356, 0) = CType(frmGenerator.udFanCurrDelay.Value * ParameterArray_GC2111_R6(356, 5), UInt16)
            ParameterArray_GC2111_R6(357, 0) = CType(frmGenerator.udGenRate.Value * ParameterArray_GC2111_R6(357, 5), UInt16)
            ' For example, a full load current of 100.5 with a factor of 10 stores 1005 at row
            ' 358.
            ParameterArray_GC2111_R6(358, 0) = CType(frmGenerator.udFullLoadCurr.Value * ParameterArray_GC2111_R6(358, 5), UInt16)
            ' Rows 359 to 361 are an action index, a threshold and a delay. Rows 362 to 365 have
            ' the same shape with one extra threshold at 365.
            ParameterArray_GC2111_R6(359, 0) = CType(frmGenerator.cbOLAction1.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(360, 0) = CType(frmGenerator.udLoadMonTh1.Value * ParameterArray_GC2111_R6(360, 5), UInt16)
            ParameterArray_GC2111_R6(361, 0) = CType(frmGenerator.udOLDelay1.Value * ParameterArray_GC2111_R6(361, 5), UInt16)
            ParameterArray_GC2111_R6(362, 0) = CType(frmGenerator.cbLoadUnbalAction11.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(363, 0) = CType(frmGenerator.udLoadUnbalTh11.Value * ParameterArray_GC2111_R6(363, 5), UInt16)
            ParameterArray_GC2111_R6(364, 0) = CType(frmGenerator.udLoadUnbalDelay11.Value * ParameterArray_GC2111_R6(364, 5), UInt16)
            ParameterArray_GC2111_R6(365, 0) = CType(frmGenerator.udUnbalLoadActThresh11.Value * ParameterArray_GC2111_R6(365, 5), UInt16)
            ' Rows 366 to 382 come from frmMains, and the first five of them are flags and list
            ' positions.
            ParameterArray_GC2111_R6(366, 0) = CType(frmMains.chMainsMonEn.CheckState, UInt16)
            ParameterArray_GC2111_R6(367, 0) = CType(frmMains.cbMainsSys11.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(368, 0) = CType(frmMains.cbMainsPhRevDetection.CheckState, UInt16)
            ParameterArray_GC2111_R6(369, 0) = CType(frmMains.cbMainsPhaseRotAct.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(370, 0) = CType(frmMains.chMainsPartialHealthyDetect.CheckState, UInt16)
            ParameterArray_GC2111_R6(371, 0) = CType(frmMains.chUVEnable.CheckState, UInt16)
            ParameterArray_GC2111_R6(372, 0) = CType(frmMains.udUVTrip.Value * ParameterArray_GC2111_R6(373, 5), UInt16)
            ParameterArray_GC2111_R6(373, 0) = CType(frmMains.udUVReturn.Value * ParameterArray_GC2111_R6(372, 5), UInt16)
            ParameterArray_GC2111_R6(374, 0) = CType(frmMains.chOVEnable.CheckState, UInt16)
            ParameterArray_GC2111_R6(375, 0) = CType(frmMains.udOVTrip.Value * ParameterArray_GC2111_R6(376, 5), UInt16)
            ParameterArray_GC2111_R6(376, 0) = CType(frmMains.udOVReturn.Value * ParameterArray_GC2111_R6(375, 5), UInt16)
            ParameterArray_GC2111_R6(377, 0) = CType(frmMains.chUFEnable.CheckState, UInt16)
            ParameterArray_GC2111_R6(378, 0) = CType(frmMains.udUFTrip.Value * ParameterArray_GC2111_R6(379, 5), UInt16)
            ParameterArray_GC2111_R6(379, 0) = CType(frmMains.udUFReturn.Value * ParameterArray_GC2111_R6(378, 5), UInt16)
            ParameterArray_GC2111_R6(380, 0) = CType(frmMains.chOFEnable.CheckState, UInt16)
            ParameterArray_GC2111_R6(381, 0) = CType(frmMains.udOFTrip.Value * ParameterArray_GC2111_R6(382, 5), UInt16)
            ParameterArray_GC2111_R6(382, 0) = CType(frmMains.udOFReturn.Value * ParameterArray_GC2111_R6(381, 5), UInt16)
            ' The engine rows run from 383 to 416. The start attempts count is scaled by row 383's
            ' factor, so with a factor of 1 a value of 3 stores 3.
            ParameterArray_GC2111_R6(383, 0) = CType(frmEngine.udStartAttempts.Value * ParameterArray_GC2111_R6(383, 5), UInt16)

            ParameterArray_GC2111_R6(384, 0) = CType(frmEngine.chDisOil.CheckState, UInt16)
            ParameterArray_GC2111_R6(385, 0) = CType(frmEngine.udDisOilTh.Value * ParameterArray_GC2111_R6(385, 5), UInt16)
            ParameterArray_GC2111_R6(386, 0) = CType(frmEngine.chPresMonStartSwitch.CheckState, UInt16)
            ParameterArray_GC2111_R6(387, 0) = CType(frmEngine.chPresMonStartSensor.CheckState, UInt16)
            ParameterArray_GC2111_R6(388, 0) = CType(frmEngine.chDisOilSwitch.CheckState, UInt16)
            ParameterArray_GC2111_R6(389, 0) = CType(frmEngine.udPresTranTime.Value * ParameterArray_GC2111_R6(389, 5), UInt16)
            ParameterArray_GC2111_R6(390, 0) = CType(frmEngine.udDisFreq.Value * ParameterArray_GC2111_R6(390, 5), UInt16)
            ParameterArray_GC2111_R6(391, 0) = CType(frmEngine.udDisSpeed.Value * ParameterArray_GC2111_R6(391, 5), UInt16)
            ParameterArray_GC2111_R6(392, 0) = CType(frmEngine.cbChrgAltVolten.CheckState, UInt16)
            ParameterArray_GC2111_R6(393, 0) = CType(frmEngine.udChrgAltVoltThresh.Value * ParameterArray_GC2111_R6(393, 5), UInt16)
            ' The engine speed source is a list position, and row 395 holds the teeth count scaled
            ' by its own factor.
            ParameterArray_GC2111_R6(394, 0) = CType(frmEngine.cbEngineSpeed.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(395, 0) = CType(frmEngine.udTeeth.Value * ParameterArray_GC2111_R6(395, 5), UInt16)
            ' Rows 396 to 401 hold an under-speed flag with its threshold and delay, then an
            ' over-speed threshold, a delay and a second limit, all scaled by their own factors.
            ParameterArray_GC2111_R6(396, 0) = CType(frmEngine.chUSShut.CheckState, UInt16)
            ParameterArray_GC2111_R6(397, 0) = CType(frmEngine.udUSShutTh.Value * ParameterArray_GC2111_R6(397, 5), UInt16)
            ParameterArray_GC2111_R6(398, 0) = CType(frmEngine.udUSShutDelay.Value * ParameterArray_GC2111_R6(398, 5), UInt16)
            ParameterArray_GC2111_R6(399, 0) = CType(frmEngine.udOSShutTh.Value * ParameterArray_GC2111_R6(399, 5), UInt16)
            ParameterArray_GC2111_R6(400, 0) = CType(frmEngine.udOSShutDelay.Value * ParameterArray_GC2111_R6(400, 5), UInt16)
            ParameterArray_GC2111_R6(401, 0) = CType(frmEngine.udOvrSpdLmit2.Value * ParameterArray_GC2111_R6(401, 5), UInt16)
            ' Rows 402 to 407 are two groups, each made of an action index, a threshold and a
            ' delay.
            ParameterArray_GC2111_R6(402, 0) = CType(frmEngine.cbLowBatAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(403, 0) = CType(frmEngine.udLowBatTh.Value * ParameterArray_GC2111_R6(403, 5), UInt16)
            ParameterArray_GC2111_R6(404, 0) = CType(frmEngine.udLowBatDelay.Value * ParameterArray_GC2111_R6(404, 5), UInt16)
            ParameterArray_GC2111_R6(405, 0) = CType(frmEngine.cbHighBatAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(406, 0) = CType(frmEngine.udHighBatTh.Value * ParameterArray_GC2111_R6(406, 5), UInt16)
            ParameterArray_GC2111_R6(407, 0) = CType(frmEngine.udHighBatDelay.Value * ParameterArray_GC2111_R6(407, 5), UInt16)
            ParameterArray_GC2111_R6(408, 0) = CType(frmEngine.cbBattCharg.CheckState, UInt16)
            ' Rows 409 to 411 repeat the same action, threshold and delay shape.
            ParameterArray_GC2111_R6(409, 0) = CType(frmEngine.cbCAAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(410, 0) = CType(frmEngine.udCAFailTh.Value * ParameterArray_GC2111_R6(410, 5), UInt16)
            ParameterArray_GC2111_R6(411, 0) = CType(frmEngine.udCADelay.Value * ParameterArray_GC2111_R6(411, 5), UInt16)
            ParameterArray_GC2111_R6(412, 0) = CType(frmEngine.chChargAlter.CheckState, UInt16)
            ParameterArray_GC2111_R6(413, 0) = CType(frmEngine.udPHTime.Value * ParameterArray_GC2111_R6(413, 5), UInt16)
            ParameterArray_GC2111_R6(414, 0) = CType(frmEngine.chPHTempEn.CheckState, UInt16)
            ParameterArray_GC2111_R6(415, 0) = CType(frmEngine.udPHTemp.Value * ParameterArray_GC2111_R6(415, 5), UInt16)
            ParameterArray_GC2111_R6(416, 0) = CType(frmEngine.chAmbienttemp.CheckState, UInt16)
            ' Rows 417 and 418 come from frmMaintenance: an action index and a scaled hours value.
            ParameterArray_GC2111_R6(417, 0) = CType(frmMaintenance.cbMnanceAction.SelectedIndex, UInt16)
            ParameterArray_GC2111_R6(418, 0) = CType(frmMaintenance.udMnanceHrsValue.Value * ParameterArray_GC2111_R6(418, 5), UInt16)

            ' The service due date is split into three rows: day, month and year. Each part is
            ' multiplied by its own row's factor.
            ParameterArray_GC2111_R6(419, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Day * ParameterArray_GC2111_R6(419, 5), UInt16)

            ' A month of 12 with a factor of 1 stores 12.
            ParameterArray_GC2111_R6(420, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Month * ParameterArray_GC2111_R6(420, 5), UInt16)

            ' The year has four digits, so any factor that pushes it past 65535 makes the
            ' conversion throw, and the method returns False.
            ParameterArray_GC2111_R6(421, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Year * ParameterArray_GC2111_R6(421, 5), UInt16)


            ' Every slot is reset to 20 spaces before any name is written. The Remove and Insert
            ' steps below rely on each slot being exactly 20 characters long.
            ' NumberOfAuxiliaryStings must be at least 18 because slots 0 to 17 are used, and a
            ' count of 0 would make CByte(-1) throw.
            For stringsCounter As UInt16 = 0 To CByte(NumberOfAuxiliaryStings - 1)                                    'Character Limit for Aux Inputs i.e. 20
                ' Assigning a new literal on each call discards names from any earlier call. A
                ' shorter name now therefore never leaves characters of a longer old one behind.
                Aux_Inputs_Strings(stringsCounter) = "                    "                                           ' Character limit of Aux Inputs is 20
            Next

            ' Setting Digital Input name on the basis of Character limit.
            Dim StartPosition As Integer

            ' The slot was just reset to 20 characters, so Math.Round(20 / 2) is 10 and StartPosition
            ' becomes 10 - 10 = 0. The name is therefore placed at the first character, and the
            ' remaining characters of the 20 stay as spaces.
            StartPosition = Math.Round(((Aux_Inputs_Strings(0)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            ' Removing as many spaces as the name has characters, then inserting the name, keeps
            ' the slot at 20 characters. An empty name leaves 20 spaces. A name longer than 20
            ' makes Remove throw ArgumentOutOfRangeException, and the method returns False.
            Aux_Inputs_Strings(0) = (Aux_Inputs_Strings(0)).ToString.Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length)
            ' With StartPosition at 0, a name of "PUMP" gives "PUMP" followed by 16 spaces.
            Aux_Inputs_Strings(0) = (Aux_Inputs_Strings(0)).ToString.Insert(StartPosition, DigitalInputs.tbDIAName.Text)

            ' Slot 1 was reset to 20 spaces like slot 0, so StartPosition comes out as 0 again.
            StartPosition = Math.Round(((Aux_Inputs_Strings(1)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            ' A name of exactly 20 characters removes all 20 spaces and fills the slot. A name of
            ' 21 characters makes Remove throw.
            Aux_Inputs_Strings(1) = (Aux_Inputs_Strings(1)).ToString.Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = (Aux_Inputs_Strings(1)).ToString.Insert(StartPosition, DigitalInputs.tbDIBName.Text)

            StartPosition = Math.Round(((Aux_Inputs_Strings(2)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            ' Slots 2 to 8 take the names of inputs C to 2I, in the same order as the input row
            ' blocks from 43 to 77.
            Aux_Inputs_Strings(2) = (Aux_Inputs_Strings(2)).ToString.Remove(StartPosition, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = (Aux_Inputs_Strings(2)).ToString.Insert(StartPosition, DigitalInputs.tbDICName.Text)

            StartPosition = Math.Round(((Aux_Inputs_Strings(3)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(3) = (Aux_Inputs_Strings(3)).ToString.Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = (Aux_Inputs_Strings(3)).ToString.Insert(StartPosition, DigitalInputs.tbDIDName.Text)

            StartPosition = Math.Round(((Aux_Inputs_Strings(4)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(4) = (Aux_Inputs_Strings(4)).ToString.Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = (Aux_Inputs_Strings(4)).ToString.Insert(StartPosition, DigitalInputs.tbDIEName.Text)

            StartPosition = Math.Round(((Aux_Inputs_Strings(5)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            ' Slot 5 holds the 2F name, matching the input block at rows 58 to 62.
            Aux_Inputs_Strings(5) = (Aux_Inputs_Strings(5)).ToString.Remove(StartPosition, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = (Aux_Inputs_Strings(5)).ToString.Insert(StartPosition, DigitalInputs.tbDI2FName.Text)

            StartPosition = Math.Round(((Aux_Inputs_Strings(6)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(6) = (Aux_Inputs_Strings(6)).ToString.Remove(StartPosition, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = (Aux_Inputs_Strings(6)).ToString.Insert(StartPosition, DigitalInputs.tbDI2GName.Text)

            StartPosition = Math.Round(((Aux_Inputs_Strings(7)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(7) = (Aux_Inputs_Strings(7)).ToString.Remove(StartPosition, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = (Aux_Inputs_Strings(7)).ToString.Insert(StartPosition, DigitalInputs.tbDI2HName.Text)

            StartPosition = Math.Round(((Aux_Inputs_Strings(8)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            ' Slot 8 holds the last of the DigitalInputs names.
            Aux_Inputs_Strings(8) = (Aux_Inputs_Strings(8)).ToString.Remove(StartPosition, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = (Aux_Inputs_Strings(8)).ToString.Insert(StartPosition, DigitalInputs.tbDI2IName.Text)

            ' Setting Analogue inputs name on the basis of Character limit.
            StartPosition = Math.Round(((Aux_Inputs_Strings(9)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            ' Slots 9 to 16 hold the sensor-tab names, built the same way as the digital input
            ' names in slots 0 to 8, with the same 20-character limit.
            Aux_Inputs_Strings(9) = (Aux_Inputs_Strings(9)).ToString.Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = (Aux_Inputs_Strings(9)).ToString.Insert(StartPosition, InputSensorCalib.tbDIFName.Text)

            StartPosition = Math.Round(((Aux_Inputs_Strings(10)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            ' Slot 10 takes tbDIHName, whose input rows are 110 to 114.
            Aux_Inputs_Strings(10) = (Aux_Inputs_Strings(10)).ToString.Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = (Aux_Inputs_Strings(10)).ToString.Insert(StartPosition, InputSensorCalib.tbDIHName.Text)

            StartPosition = Math.Round(((Aux_Inputs_Strings(11)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            ' Slot 11 takes tbEngTempDIName, whose input rows are 145 to 149.
            Aux_Inputs_Strings(11) = (Aux_Inputs_Strings(11)).ToString.Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = (Aux_Inputs_Strings(11)).ToString.Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text)

            StartPosition = Math.Round(((Aux_Inputs_Strings(12)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            ' Slot 12 takes tbDIMName, whose input rows are 174 to 178.
            Aux_Inputs_Strings(12) = (Aux_Inputs_Strings(12)).ToString.Remove(StartPosition, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = (Aux_Inputs_Strings(12)).ToString.Insert(StartPosition, InputSensorCalib.tbDIMName.Text)

            StartPosition = Math.Round(((Aux_Inputs_Strings(13)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            ' Slot 13 takes tbDINName, whose input rows are 205 to 209.
            Aux_Inputs_Strings(13) = (Aux_Inputs_Strings(13)).ToString.Remove(StartPosition, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = (Aux_Inputs_Strings(13)).ToString.Insert(StartPosition, InputSensorCalib.tbDINName.Text)

            StartPosition = Math.Round(((Aux_Inputs_Strings(14)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            ' Slot 14 takes tbDIOName, whose input rows are 235 to 239.
            Aux_Inputs_Strings(14) = (Aux_Inputs_Strings(14)).ToString.Remove(StartPosition, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = (Aux_Inputs_Strings(14)).ToString.Insert(StartPosition, InputSensorCalib.tbDIOName.Text)

            StartPosition = Math.Round(((Aux_Inputs_Strings(15)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            ' Slot 15 takes the name for the input whose rows are 266 to 270.
            Aux_Inputs_Strings(15) = (Aux_Inputs_Strings(15)).ToString.Remove(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = (Aux_Inputs_Strings(15)).ToString.Insert(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text)

            StartPosition = Math.Round(((Aux_Inputs_Strings(16)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(16) = (Aux_Inputs_Strings(16)).ToString.Remove(StartPosition, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(16) = (Aux_Inputs_Strings(16)).ToString.Insert(StartPosition, InputSensorCalib.tbS2AuxName.Text)

            StartPosition = Math.Round(((Aux_Inputs_Strings(17)).ToString.Length) / 2)
            StartPosition = 10 - StartPosition

            ' The profile id uses the last slot, 17, with the same 20-character rule as the input
            ' names.
            Aux_Inputs_Strings(17) = (Aux_Inputs_Strings(17)).ToString.Remove(StartPosition, frmModule.tbProfileId.Text.Length)
            ' A profile id longer than 20 characters throws here, after all 17 input names have
            ' already been written.
            Aux_Inputs_Strings(17) = (Aux_Inputs_Strings(17)).ToString.Insert(StartPosition, frmModule.tbProfileId.Text)
            ' Reaching this line means every row and every name slot was written.
            Return True
        Catch ex As Exception
            ' Nothing is rolled back on failure. Rows and name slots written before the exception
            ' keep their new values, while later ones keep their old values. The caller learns
            ' only that the call failed, not which control caused it.
            Return False
        End Try
    End Function

End Module
