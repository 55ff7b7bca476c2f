' Copies the settings entered across the configuration forms into column 0 of the shared
' ParameterArray_GC2112_R40 table, then builds the fixed-width name strings in Aux_Inputs_Strings.
' FinaliseConfiguration_GC2112_R40 reads each control in turn and converts it to a 16-bit integer.
' For numeric entries it first multiplies the control value by whatever column 5 of the same row
' already holds, so column 5 must be filled before this runs. Rows follow the forms: module,
' digital inputs, analog sensor blocks with ten-point calibration tables, outputs, timers,
' generator, mains, engine and maintenance. Any failure along the way is reported only as a False
' return.
Partial Module M_GC2112__R40

    ''' <summary>
    ''' Returns True only when every row and every name slot has been written. Any exception ends
    ''' the run early and returns False, for example an empty ComboBox selection, text that does not
    ''' parse, a scaled value outside the 16-bit range or a name that is too long. Nothing is rolled
    ''' back: rows assigned before the failing line keep their new values and later rows keep their
    ''' old ones, so after a False result the table holds a mix of both.
    ''' </summary>
    Public Function FinaliseConfiguration_GC2112_R40() As Boolean

        Try

            ' Row 0 is set to the constant 1, not to a control value.
            ParameterArray_GC2112_R40(0, 0) = 1
            ' SelectedIndex is stored directly, so the value is the zero-based position of the
            ' item in the list, and reordering the ComboBox items changes what is written. With
            ' nothing selected SelectedIndex is -1, Convert.ToUInt16 throws OverflowException and
            ' the Catch turns that into False.
            ParameterArray_GC2112_R40(1, 0) = System.Convert.ToUInt16(frmModule.cbPowerOnMode.SelectedIndex)
            ' CheckState converts to its enum value: Unchecked gives 0, Checked 1 and
            ' Indeterminate 2. A three-state check box can therefore store 2.
            ParameterArray_GC2112_R40(2, 0) = System.Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' Contrast uses Convert.ToInt16, so it accepts -32768 to 32767 instead of 0 to 65535.
            ' NumericUpDown.Value is a Decimal and is rounded to the nearest integer, with exact
            ' halves going to the even neighbour.
            ParameterArray_GC2112_R40(3, 0) = System.Convert.ToInt16(frmModule.udContrast.Value)
            ParameterArray_GC2112_R40(4, 0) = System.Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ParameterArray_GC2112_R40(5, 0) = System.Convert.ToUInt16(frmModule.cbCommMode.SelectedIndex)
            ' The Modbus slave number is a plain control value with no column 5 scaling and a
            ' signed conversion.
            ParameterArray_GC2112_R40(6, 0) = System.Convert.ToInt16(frmModule.udMBSlave.Value)
            ParameterArray_GC2112_R40(7, 0) = System.Convert.ToUInt16(frmModule.cbMBBaudrate.SelectedIndex)
            ParameterArray_GC2112_R40(8, 0) = System.Convert.ToUInt16(frmModule.cbParityBit.SelectedIndex)
            ParameterArray_GC2112_R40(9, 0) = System.Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            ' Numeric settings are multiplied by column 5 of their own row before conversion. A
            ' control value of 12.5 with 10 in column 5 stores 125; the same value with 1 in
            ' column 5 stores 12, because the tie rounds to even. A negative product or one above
            ' 65535 throws, and the function returns False.
            ParameterArray_GC2112_R40(10, 0) = System.Convert.ToUInt16(frmModule.udBtsTh.Value * ParameterArray_GC2112_R40(10, 5))
            ParameterArray_GC2112_R40(11, 0) = System.Convert.ToUInt16(frmModule.udBtsDelay.Value * ParameterArray_GC2112_R40(11, 5))
            ParameterArray_GC2112_R40(12, 0) = System.Convert.ToUInt16(frmModule.udBtsDGDuratn.Value * ParameterArray_GC2112_R40(12, 5))
            ParameterArray_GC2112_R40(13, 0) = System.Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' The cyclic off and on durations are scaled like the other numeric rows but use the
            ' signed conversion, so a product above 32767 fails here even though it would fit the
            ' unsigned rows.
            ParameterArray_GC2112_R40(14, 0) = System.Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * ParameterArray_GC2112_R40(14, 5))
            ParameterArray_GC2112_R40(15, 0) = System.Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * ParameterArray_GC2112_R40(15, 5))
            ' The night-mode start time is packed as hours times 100 plus minutes, so 21:30
            ' becomes 2130 and the date part of the picker is ignored. The largest possible value,
            ' 23:59, gives 2359, which fits the UInt16 written to row 17.
            NightModeStartTime = CType(frmModule.dpNIghtModeStartTime.Value.Hour * 100 + frmModule.dpNIghtModeStartTime.Value.Minute, Int32)
            ParameterArray_GC2112_R40(16, 0) = System.Convert.ToUInt16(frmModule.chNightModeEnable.CheckState)
            ' Row 17 reads NightModeStartTime, so this line must stay after the line that computes
            ' it.
            ParameterArray_GC2112_R40(17, 0) = System.Convert.ToUInt16(NightModeStartTime)
            ' The night-mode off duration is scaled by row 18's column 5 factor and converted as a
            ' signed value.
            ParameterArray_GC2112_R40(18, 0) = System.Convert.ToInt16(frmModule.udNIghtModeOffDuration.Value * ParameterArray_GC2112_R40(18, 5))
            'aux digital Inputs A
            ParameterArray_GC2112_R40(19, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 31)
            ' Each digital input takes five consecutive rows. The source (the row just above)
            ' comes from the selected item's text through GetIntegerFromString. Polarity, action
            ' and activation follow as list positions, and then comes the delay scaled by column
            ' 5. Input A uses rows 19 to 23, B rows 24 to 28, and so on in steps of five up to 2I
            ' at rows 59 to 63.
            ParameterArray_GC2112_R40(20, 0) = System.Convert.ToUInt16(DigitalInputs.cbDIAPolarity.SelectedIndex)
            ParameterArray_GC2112_R40(21, 0) = System.Convert.ToUInt16(DigitalInputs.cbDIAAction.SelectedIndex)
            ParameterArray_GC2112_R40(22, 0) = System.Convert.ToUInt16(DigitalInputs.cbDIAActiv.SelectedIndex)
            ' A delay that is negative or scales past 65535 makes the conversion throw, and the
            ' rest of the table is left unwritten.
            ParameterArray_GC2112_R40(23, 0) = System.Convert.ToUInt16(DigitalInputs.udDIADelay.Value * ParameterArray_GC2112_R40(23, 5))
            'aux digital Inputs B
            ParameterArray_GC2112_R40(24, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 31)
            ' Input B repeats input A's layout five rows further on.
            ParameterArray_GC2112_R40(25, 0) = System.Convert.ToUInt16(DigitalInputs.cbDIBPolarity.SelectedIndex)
            ParameterArray_GC2112_R40(26, 0) = System.Convert.ToUInt16(DigitalInputs.cbDIBAction.SelectedIndex)
            ParameterArray_GC2112_R40(27, 0) = System.Convert.ToUInt16(DigitalInputs.cbDIBActiv.SelectedIndex)
            ParameterArray_GC2112_R40(28, 0) = System.Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * ParameterArray_GC2112_R40(28, 5))
            'aux digital Inputs C
            ParameterArray_GC2112_R40(29, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 31)
            ParameterArray_GC2112_R40(30, 0) = System.Convert.ToUInt16(DigitalInputs.cbDICPolarity.SelectedIndex)
            ParameterArray_GC2112_R40(31, 0) = System.Convert.ToUInt16(DigitalInputs.cbDICAction.SelectedIndex)
            ParameterArray_GC2112_R40(32, 0) = System.Convert.ToUInt16(DigitalInputs.cbDICActiv.SelectedIndex)
            ParameterArray_GC2112_R40(33, 0) = System.Convert.ToUInt16(DigitalInputs.udDICDelay.Value * ParameterArray_GC2112_R40(33, 5))
            'aux digital Inputs D
            ParameterArray_GC2112_R40(34, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 31)
            ParameterArray_GC2112_R40(35, 0) = System.Convert.ToUInt16(DigitalInputs.cbDIDPolarity.SelectedIndex)
            ParameterArray_GC2112_R40(36, 0) = System.Convert.ToUInt16(DigitalInputs.cbDIDAction.SelectedIndex)
            ParameterArray_GC2112_R40(37, 0) = System.Convert.ToUInt16(DigitalInputs.cbDIDActiv.SelectedIndex)
            ParameterArray_GC2112_R40(38, 0) = System.Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * ParameterArray_GC2112_R40(38, 5))
            'aux digital Inputs E
            ParameterArray_GC2112_R40(39, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 31)
            ParameterArray_GC2112_R40(40, 0) = System.Convert.ToUInt16(DigitalInputs.cbDIEPolarity.SelectedIndex)
            ParameterArray_GC2112_R40(41, 0) = System.Convert.ToUInt16(DigitalInputs.cbDIEAction.SelectedIndex)
            ParameterArray_GC2112_R40(42, 0) = System.Convert.ToUInt16(DigitalInputs.cbDIEActiv.SelectedIndex)
            ParameterArray_GC2112_R40(43, 0) = System.Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * ParameterArray_GC2112_R40(43, 5))
            'aux digital Inputs 2F
            ParameterArray_GC2112_R40(44, 0) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 31)
            ParameterArray_GC2112_R40(45, 0) = System.Convert.ToUInt16(DigitalInputs.cbDI2FPolarity.SelectedIndex)
            ParameterArray_GC2112_R40(46, 0) = System.Convert.ToUInt16(DigitalInputs.cbDI2FAction.SelectedIndex)
            ParameterArray_GC2112_R40(47, 0) = System.Convert.ToUInt16(DigitalInputs.cbDI2FActiv.SelectedIndex)
            ' Row 63 is the last digital-input row. Row 64 is written later as part of the LOP
            ' sensor block.
            ParameterArray_GC2112_R40(48, 0) = System.Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * ParameterArray_GC2112_R40(48, 5))
            'aux digital Inputs 2G
            ParameterArray_GC2112_R40(49, 0) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 31)
            ParameterArray_GC2112_R40(50, 0) = System.Convert.ToUInt16(DigitalInputs.cbDI2GPolarity.SelectedIndex)
            ParameterArray_GC2112_R40(51, 0) = System.Convert.ToUInt16(DigitalInputs.cbDI2GAction.SelectedIndex)
            ParameterArray_GC2112_R40(52, 0) = System.Convert.ToUInt16(DigitalInputs.cbDI2GActiv.SelectedIndex)
            ParameterArray_GC2112_R40(53, 0) = System.Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * ParameterArray_GC2112_R40(53, 5))
            'aux digital Inputs 2H
            ParameterArray_GC2112_R40(54, 0) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 31)
            ParameterArray_GC2112_R40(55, 0) = System.Convert.ToUInt16(DigitalInputs.cbDI2HPolarity.SelectedIndex)
            ParameterArray_GC2112_R40(56, 0) = System.Convert.ToUInt16(DigitalInputs.cbDI2HAction.SelectedIndex)
            ParameterArray_GC2112_R40(57, 0) = System.Convert.ToUInt16(DigitalInputs.cbDI2HActiv.SelectedIndex)
            ParameterArray_GC2112_R40(58, 0) = System.Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * ParameterArray_GC2112_R40(58, 5))
            'aux digital Inputs 2I
            ParameterArray_GC2112_R40(59, 0) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 31)
            ParameterArray_GC2112_R40(60, 0) = System.Convert.ToUInt16(DigitalInputs.cbDI2IPolarity.SelectedIndex)
            ParameterArray_GC2112_R40(61, 0) = System.Convert.ToUInt16(DigitalInputs.cbDI2IAction.SelectedIndex)
            ParameterArray_GC2112_R40(62, 0) = System.Convert.ToUInt16(DigitalInputs.cbDI2IActiv.SelectedIndex)
            ParameterArray_GC2112_R40(63, 0) = System.Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * ParameterArray_GC2112_R40(63, 5))
            'aux analog Input LOP DI
            ParameterArray_GC2112_R40(65, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 31)
            ' These rows sit inside the LOP sensor block, not after input 2I. Row 64 holds the
            ' sensor selection and rows 65 to 69 hold the five digital-input settings for the same
            ' analog input, in the same order as the digital inputs above.
            ParameterArray_GC2112_R40(66, 0) = System.Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex)
            ParameterArray_GC2112_R40(67, 0) = System.Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex)
            ParameterArray_GC2112_R40(68, 0) = System.Convert.ToUInt16(InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex)
            ' Like the other delays, this one is scaled by its own row's column 5 factor before
            ' conversion.
            ParameterArray_GC2112_R40(69, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * ParameterArray_GC2112_R40(69, 5))
            'aux analog Input DIH
            ParameterArray_GC2112_R40(96, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 31)
            ' The DIH settings occupy rows 96 to 100, inside the FLS block that starts at row 95.
            ParameterArray_GC2112_R40(97, 0) = System.Convert.ToUInt16(InputSensorCalib.cbDIHPolarity.SelectedIndex)
            ParameterArray_GC2112_R40(98, 0) = System.Convert.ToUInt16(InputSensorCalib.cbDIHAction.SelectedIndex)
            ParameterArray_GC2112_R40(99, 0) = System.Convert.ToUInt16(InputSensorCalib.cbDIHActiv.SelectedIndex)
            ParameterArray_GC2112_R40(100, 0) = System.Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * ParameterArray_GC2112_R40(100, 5))
            'aux analog Input ET DI
            ParameterArray_GC2112_R40(131, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 31)
            ' The engine temperature digital-input rows are 131 to 135, inside the block that
            ' starts with the HWT source at row 130.
            ParameterArray_GC2112_R40(132, 0) = System.Convert.ToUInt16(InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex)
            ParameterArray_GC2112_R40(133, 0) = System.Convert.ToUInt16(InputSensorCalib.cbEngineTempDIAction.SelectedIndex)
            ParameterArray_GC2112_R40(134, 0) = System.Convert.ToUInt16(InputSensorCalib.cbEngineTempDIActivation.SelectedIndex)
            ParameterArray_GC2112_R40(135, 0) = System.Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * ParameterArray_GC2112_R40(135, 5))
            'aux analog Input DIM
            ParameterArray_GC2112_R40(160, 0) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 31)
            ' The DIM rows 160 to 164 lie inside the S1 block that starts at row 159.
            ParameterArray_GC2112_R40(161, 0) = System.Convert.ToUInt16(InputSensorCalib.cbDIMPolarity.SelectedIndex)
            ParameterArray_GC2112_R40(162, 0) = System.Convert.ToUInt16(InputSensorCalib.cbDIMAction.SelectedIndex)
            ParameterArray_GC2112_R40(163, 0) = System.Convert.ToUInt16(InputSensorCalib.cbDIMActiv.SelectedIndex)
            ParameterArray_GC2112_R40(164, 0) = System.Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * ParameterArray_GC2112_R40(164, 5))
            'aux analog Input N DI
            ParameterArray_GC2112_R40(191, 0) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 31)
            ' The DIN rows 191 to 195 lie inside the S2 block that starts at row 190.
            ParameterArray_GC2112_R40(192, 0) = System.Convert.ToUInt16(InputSensorCalib.cbDINPolarity.SelectedIndex)
            ParameterArray_GC2112_R40(193, 0) = System.Convert.ToUInt16(InputSensorCalib.cbDINAction.SelectedIndex)
            ParameterArray_GC2112_R40(194, 0) = System.Convert.ToUInt16(InputSensorCalib.cbDINActiv.SelectedIndex)
            ParameterArray_GC2112_R40(195, 0) = System.Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * ParameterArray_GC2112_R40(195, 5))
            'aux analog Input O DI
            ParameterArray_GC2112_R40(221, 0) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 31)
            ' The DIO rows 221 to 225 lie inside the LOP current block that starts at row 220. Its
            ' activation control is named differently from the others, but its value is stored in
            ' the same way.
            ParameterArray_GC2112_R40(222, 0) = System.Convert.ToUInt16(InputSensorCalib.cbDIOPolarity.SelectedIndex)
            ParameterArray_GC2112_R40(223, 0) = System.Convert.ToUInt16(InputSensorCalib.cbDIOAction.SelectedIndex)
            ParameterArray_GC2112_R40(224, 0) = System.Convert.ToUInt16(InputSensorCalib.cbDIOActivation.SelectedIndex)
            ParameterArray_GC2112_R40(225, 0) = System.Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * ParameterArray_GC2112_R40(225, 5))
            'aux analog Alarms
            'LOP
            ParameterArray_GC2112_R40(64, 0) = System.Convert.ToUInt16(InputSensorCalib.cbAnalogLOPResSource.SelectedIndex)
            ' Each analog sensor owns a contiguous run of rows: a selection row, five
            ' digital-input rows, a variable number of alarm rows and twenty calibration rows
            ' filled by the loop below. For LOP these are row 64, rows 65 to 69, rows 70 to 74 and
            ' rows 75 to 94. The other blocks start at rows 95, 130, 159, 190 and 220, which is
            ' why the rows in this part are written out of numeric order.
            ParameterArray_GC2112_R40(70, 0) = System.Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ParameterArray_GC2112_R40(71, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * ParameterArray_GC2112_R40(71, 5))
            ParameterArray_GC2112_R40(72, 0) = System.Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            ParameterArray_GC2112_R40(73, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * ParameterArray_GC2112_R40(73, 5))
            ' Row 74 closes the LOP alarm rows; row 75 is the first LOP calibration row.
            ParameterArray_GC2112_R40(74, 0) = System.Convert.ToUInt16(InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex)
            'FLS
            ParameterArray_GC2112_R40(95, 0) = System.Convert.ToUInt16(InputSensorCalib.cbAnalogFLSSource.SelectedIndex)
            ' The FLS alarm rows run from 101 to 108 and follow the DIH rows that sit inside this
            ' block.
            ParameterArray_GC2112_R40(101, 0) = System.Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            ParameterArray_GC2112_R40(102, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * ParameterArray_GC2112_R40(102, 5))
            ParameterArray_GC2112_R40(103, 0) = System.Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            ParameterArray_GC2112_R40(104, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * ParameterArray_GC2112_R40(104, 5))
            ' Fuel capacity, theft threshold and consumption are scaled by their own rows'
            ' factors, so a large capacity with a large factor can exceed 65535 and fail.
            ParameterArray_GC2112_R40(105, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * ParameterArray_GC2112_R40(105, 5))
            ParameterArray_GC2112_R40(106, 0) = System.Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ParameterArray_GC2112_R40(107, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * ParameterArray_GC2112_R40(107, 5))
            ParameterArray_GC2112_R40(108, 0) = System.Convert.ToUInt16(InputSensorCalib.udFuelConsumptn.Value * ParameterArray_GC2112_R40(108, 5))
            'HWT
            ParameterArray_GC2112_R40(109, 0) = 1
            ' The HWT block starts at row 130; its alarm rows are 136 to 138 and its table starts
            ' at row 139.
            ParameterArray_GC2112_R40(130, 0) = System.Convert.ToUInt16(InputSensorCalib.cbAnalogHwtSource.SelectedIndex)
            ParameterArray_GC2112_R40(136, 0) = System.Convert.ToUInt16(InputSensorCalib.cbTempAction.SelectedIndex)
            ParameterArray_GC2112_R40(137, 0) = System.Convert.ToUInt16(InputSensorCalib.udTempThres.Value * ParameterArray_GC2112_R40(137, 5))
            ' Only a circuit-fault check state is stored here; the block has no separate shutdown
            ' or warning enable rows.
            ParameterArray_GC2112_R40(138, 0) = System.Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)
            'S1
            ParameterArray_GC2112_R40(159, 0) = System.Convert.ToUInt16(InputSensorCalib.cbS1SensorSelection.SelectedIndex)
            ' The S1 rows 165 to 169 come after the DIM rows 160 to 164, which sit inside the S1
            ' block.
            ParameterArray_GC2112_R40(165, 0) = System.Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * ParameterArray_GC2112_R40(165, 5))
            ParameterArray_GC2112_R40(166, 0) = System.Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * ParameterArray_GC2112_R40(166, 5))
            ParameterArray_GC2112_R40(167, 0) = System.Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * ParameterArray_GC2112_R40(167, 5))
            ParameterArray_GC2112_R40(168, 0) = System.Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * ParameterArray_GC2112_R40(168, 5))
            ParameterArray_GC2112_R40(169, 0) = System.Convert.ToUInt16(InputSensorCalib.chS1ShelterNotification.CheckState)
            'S2
            ParameterArray_GC2112_R40(190, 0) = System.Convert.ToUInt16(InputSensorCalib.cbS2SensorSelection.SelectedIndex)
            ' The S2 rows 196 to 199 hold the action, threshold, threshold type and circuit alarm,
            ' and the table starts at row 200.
            ParameterArray_GC2112_R40(196, 0) = System.Convert.ToUInt16(InputSensorCalib.cbS2Action.SelectedIndex)
            ParameterArray_GC2112_R40(197, 0) = System.Convert.ToUInt16(InputSensorCalib.udS2Threshold.Value * ParameterArray_GC2112_R40(197, 5))
            ParameterArray_GC2112_R40(198, 0) = System.Convert.ToUInt16(InputSensorCalib.cbS2ThresholdType.SelectedIndex)
            ParameterArray_GC2112_R40(199, 0) = System.Convert.ToUInt16(InputSensorCalib.chS2CktAlarm.CheckState)
            'LOP Cur
            ParameterArray_GC2112_R40(220, 0) = System.Convert.ToUInt16(InputSensorCalib.cbLOPCurrSelectn.SelectedIndex)
            ' The LOP current alarm rows run from 226 to 230. Row 230 comes from a control named
            ' for S3 but belongs to this block by its row number.
            ParameterArray_GC2112_R40(226, 0) = System.Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            ParameterArray_GC2112_R40(227, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * ParameterArray_GC2112_R40(227, 5))
            ParameterArray_GC2112_R40(228, 0) = System.Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            ParameterArray_GC2112_R40(229, 0) = System.Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * ParameterArray_GC2112_R40(229, 5))
            ParameterArray_GC2112_R40(230, 0) = System.Convert.ToUInt16(InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex)
            'S4
            ParameterArray_GC2112_R40(251, 0) = System.Convert.ToUInt16(InputSensorCalib.cbS4SensorSelection.SelectedIndex)
            ' GetIntegerFromString receives the displayed text of the selected item, not its
            ' index, with 31 as the second argument; every input source row passes the same 31. If
            ' no item is selected, SelectedItem is Nothing, ToString throws, and the function
            ' returns False.
            ParameterArray_GC2112_R40(252, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 31)
            ParameterArray_GC2112_R40(253, 0) = System.Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex)
            ParameterArray_GC2112_R40(254, 0) = System.Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputAction.SelectedIndex)
            ParameterArray_GC2112_R40(255, 0) = System.Convert.ToUInt16(InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex)
            ParameterArray_GC2112_R40(256, 0) = System.Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * ParameterArray_GC2112_R40(256, 5))

            ' The loop fills six ten-point calibration tables. Point i of each table uses two
            ' rows: x at base + 2i and y at base + 2i + 1. For LOP, point 3 therefore lands in
            ' rows 81 and 82 and point 9 in rows 93 and 94, just before the FLS block at row 95.
            ' Every textbox array named here must hold at least ten entries.
            For i As Int32 = 0 To 9
                'LOP
                ParameterArray_GC2112_R40(75 + 2 * i, 0) = System.Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' Every y value in a table is scaled by column 5 of the table's first y row, here
                ' row 76, not by its own row, so one factor governs all ten points. Double.Parse
                ' uses the current culture's decimal separator. Empty or non-numeric text throws
                ' and returns False.
                ParameterArray_GC2112_R40(76 + 2 * i, 0) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * ParameterArray_GC2112_R40(76, 5))
                'FLS
                ParameterArray_GC2112_R40(110 + 2 * i, 0) = System.Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' As in the LOP table, x points are parsed with Int32.Parse and stored unscaled,
                ' so text such as 1.5 throws. All FLS y points use the factor held in row 111.
                ParameterArray_GC2112_R40(111 + 2 * i, 0) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * ParameterArray_GC2112_R40(111, 5))
                'ET
                ParameterArray_GC2112_R40(139 + 2 * i, 0) = System.Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbETx(i).Text))
                ' Engine temperature y points get an offset of 273 instead of a scale factor, so
                ' 25 stores 298 and -40 stores 233. The sum is rounded to the nearest integer and
                ' must fit Int16.
                ParameterArray_GC2112_R40(140 + 2 * i, 0) = System.Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) + 273)
                'S1
                ParameterArray_GC2112_R40(170 + 2 * i, 0) = System.Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbS1x(i).Text))
                ' S1 y points use the same 273 offset as the engine temperature table, so an entry
                ' of 0 stores 273.
                ParameterArray_GC2112_R40(171 + 2 * i, 0) = System.Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(i).Text) + 273)
                'S2
                ParameterArray_GC2112_R40(200 + 2 * i, 0) = System.Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbS2x(i).Text))
                ' S2 y points are scaled by row 201's factor and stored signed, so negative
                ' products are accepted down to -32768.
                ParameterArray_GC2112_R40(201 + 2 * i, 0) = System.Convert.ToInt16(Double.Parse(InputSensorCalib.tbS2y(i).Text) * ParameterArray_GC2112_R40(201, 5))
                'Cur
                ParameterArray_GC2112_R40(231 + 2 * i, 0) = System.Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(i).Text) * ParameterArray_GC2112_R40(231, 5))
                ' The current table is the only one whose x points are parsed as Double and
                ' scaled, using row 231's factor on the line above. Its y points use row 232's
                ' factor and the signed conversion.
                ParameterArray_GC2112_R40(232 + 2 * i, 0) = System.Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(i).Text) * ParameterArray_GC2112_R40(232, 5))
            Next i

            ' Each digital output A to G takes two adjacent rows, source then polarity, running
            ' from 257 to 270. Both come from the selected item's text through
            ' GetIntegerFromString. Sources pass 127 and polarities pass 167 as the second
            ' argument, unlike the 31 used for input sources.
            ParameterArray_GC2112_R40(257, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 127)
            ParameterArray_GC2112_R40(258, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ParameterArray_GC2112_R40(259, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 127)
            ParameterArray_GC2112_R40(260, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            ParameterArray_GC2112_R40(261, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 127)
            ParameterArray_GC2112_R40(262, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            ParameterArray_GC2112_R40(263, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 127)
            ParameterArray_GC2112_R40(264, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            ParameterArray_GC2112_R40(265, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 127)
            ParameterArray_GC2112_R40(266, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            ParameterArray_GC2112_R40(267, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 127)
            ParameterArray_GC2112_R40(268, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            ParameterArray_GC2112_R40(269, 0) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 127)
            ParameterArray_GC2112_R40(270, 0) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)
            ' The timer rows 271 to 288 are each the control value multiplied by their own column
            ' 5 factor. A value of 30 with a factor of 10, for example, stores 300.
            ParameterArray_GC2112_R40(271, 0) = System.Convert.ToUInt16(frmTimers.udCrankTime.Value * ParameterArray_GC2112_R40(271, 5))
            ParameterArray_GC2112_R40(272, 0) = System.Convert.ToUInt16(frmTimers.udCrankRest.Value * ParameterArray_GC2112_R40(272, 5))
            ParameterArray_GC2112_R40(273, 0) = System.Convert.ToUInt16(frmTimers.udManStartDelay.Value * ParameterArray_GC2112_R40(273, 5))
            ParameterArray_GC2112_R40(274, 0) = System.Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * ParameterArray_GC2112_R40(274, 5))
            ParameterArray_GC2112_R40(275, 0) = System.Convert.ToUInt16(frmTimers.udMonOn.Value * ParameterArray_GC2112_R40(275, 5))
            ParameterArray_GC2112_R40(276, 0) = System.Convert.ToUInt16(frmTimers.udMainsTrans.Value * ParameterArray_GC2112_R40(276, 5))
            ParameterArray_GC2112_R40(277, 0) = System.Convert.ToUInt16(frmTimers.udGenTrans.Value * ParameterArray_GC2112_R40(277, 5))
            ParameterArray_GC2112_R40(278, 0) = System.Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * ParameterArray_GC2112_R40(278, 5))
            ParameterArray_GC2112_R40(279, 0) = System.Convert.ToUInt16(frmTimers.udReturnDelay.Value * ParameterArray_GC2112_R40(279, 5))
            ParameterArray_GC2112_R40(280, 0) = System.Convert.ToUInt16(frmTimers.udCoolTime.Value * ParameterArray_GC2112_R40(280, 5))
            ParameterArray_GC2112_R40(281, 0) = System.Convert.ToUInt16(frmTimers.udFailStop.Value * ParameterArray_GC2112_R40(281, 5))
            ParameterArray_GC2112_R40(282, 0) = System.Convert.ToUInt16(frmTimers.udStopSol.Value * ParameterArray_GC2112_R40(282, 5))
            ParameterArray_GC2112_R40(283, 0) = System.Convert.ToUInt16(frmTimers.udTransTime.Value * ParameterArray_GC2112_R40(283, 5))
            ParameterArray_GC2112_R40(284, 0) = System.Convert.ToUInt16(frmTimers.udPowerSave.Value * ParameterArray_GC2112_R40(284, 5))
            ParameterArray_GC2112_R40(285, 0) = System.Convert.ToUInt16(frmTimers.udPageDisplay.Value * ParameterArray_GC2112_R40(285, 5))
            ParameterArray_GC2112_R40(286, 0) = System.Convert.ToUInt16(frmTimers.udDeepSleep.Value * ParameterArray_GC2112_R40(286, 5))
            ParameterArray_GC2112_R40(287, 0) = System.Convert.ToUInt16(frmTimers.udAudAlarm.Value * ParameterArray_GC2112_R40(287, 5))
            ParameterArray_GC2112_R40(288, 0) = System.Convert.ToUInt16(frmTimers.udTestMode.Value * ParameterArray_GC2112_R40(288, 5))
            ' Row 289 is written only when exactly one of the two radio buttons is checked. If
            ' both or neither are checked, the row keeps whatever value it held before this call.
            ' VB's And evaluates both sides, which does no harm here because they are plain
            ' property reads.
            If frmGenerator.rbAltFitYes.Checked And Not (frmGenerator.rbAltFitNo.Checked) Then
                ParameterArray_GC2112_R40(289, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked And Not (frmGenerator.rbAltFitYes.Checked) Then
                ParameterArray_GC2112_R40(289, 0) = 0
            End If
            ' The pole count and AC system are stored as list positions, not as the numbers shown
            ' in the lists.
            ParameterArray_GC2112_R40(290, 0) = System.Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            ParameterArray_GC2112_R40(291, 0) = System.Convert.ToUInt16(frmGenerator.cbACSys.SelectedIndex)
            ParameterArray_GC2112_R40(292, 0) = System.Convert.ToUInt16(frmGenerator.udLoadVolt.Value * ParameterArray_GC2112_R40(292, 5))
            ParameterArray_GC2112_R40(293, 0) = System.Convert.ToUInt16(frmGenerator.udLoadFreq.Value * ParameterArray_GC2112_R40(293, 5))
            ParameterArray_GC2112_R40(294, 0) = System.Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            ParameterArray_GC2112_R40(295, 0) = System.Convert.ToUInt16(frmGenerator.cbDGPhaseRotAct.SelectedIndex)
            ParameterArray_GC2112_R40(296, 0) = System.Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            ParameterArray_GC2112_R40(297, 0) = System.Convert.ToUInt16(frmGenerator.chAltWaveDetection.CheckState)
            ParameterArray_GC2112_R40(298, 0) = System.Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ParameterArray_GC2112_R40(299, 0) = System.Convert.ToUInt16(frmGenerator.udUVShutTh.Value * ParameterArray_GC2112_R40(299, 5))
            ParameterArray_GC2112_R40(300, 0) = System.Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ParameterArray_GC2112_R40(301, 0) = System.Convert.ToUInt16(frmGenerator.udUVWarTh.Value * ParameterArray_GC2112_R40(301, 5))
            ParameterArray_GC2112_R40(302, 0) = System.Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            ParameterArray_GC2112_R40(303, 0) = System.Convert.ToUInt16(frmGenerator.udOVShutTh.Value * ParameterArray_GC2112_R40(303, 5))
            ParameterArray_GC2112_R40(304, 0) = System.Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            ParameterArray_GC2112_R40(305, 0) = System.Convert.ToUInt16(frmGenerator.udOVWarTh.Value * ParameterArray_GC2112_R40(305, 5))
            ParameterArray_GC2112_R40(306, 0) = System.Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            ParameterArray_GC2112_R40(307, 0) = System.Convert.ToUInt16(frmGenerator.udUFShutTh.Value * ParameterArray_GC2112_R40(307, 5))
            ParameterArray_GC2112_R40(308, 0) = System.Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            ParameterArray_GC2112_R40(309, 0) = System.Convert.ToUInt16(frmGenerator.udUFWarTh.Value * ParameterArray_GC2112_R40(309, 5))
            ParameterArray_GC2112_R40(310, 0) = System.Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            ParameterArray_GC2112_R40(311, 0) = System.Convert.ToUInt16(frmGenerator.udOFShutTh.Value * ParameterArray_GC2112_R40(311, 5))
            ParameterArray_GC2112_R40(312, 0) = System.Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            ParameterArray_GC2112_R40(313, 0) = System.Convert.ToUInt16(frmGenerator.udOFWarTh.Value * ParameterArray_GC2112_R40(313, 5))
            ' The CT primary and calibration factor are scaled like the thresholds. A high rating
            ' combined with a large factor is the likeliest overflow in this section.
            ParameterArray_GC2112_R40(314, 0) = System.Convert.ToUInt16(frmGenerator.udCTPri.Value * ParameterArray_GC2112_R40(314, 5))
            ParameterArray_GC2112_R40(315, 0) = System.Convert.ToUInt16(frmGenerator.cbOCAction.SelectedIndex)
            ParameterArray_GC2112_R40(316, 0) = System.Convert.ToUInt16(frmGenerator.udOCTh.Value * ParameterArray_GC2112_R40(316, 5))
            ParameterArray_GC2112_R40(317, 0) = System.Convert.ToUInt16(frmGenerator.udOCDelay.Value * ParameterArray_GC2112_R40(317, 5))
            ParameterArray_GC2112_R40(318, 0) = System.Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * ParameterArray_GC2112_R40(318, 5))
            ParameterArray_GC2112_R40(319, 0) = System.Convert.ToUInt16(frmGenerator.cbCTLocation.SelectedIndex)
            ParameterArray_GC2112_R40(320, 0) = System.Convert.ToUInt16(frmGenerator.chFanCurrMonEnable.CheckState)
            ParameterArray_GC2112_R40(321, 0) = System.Convert.ToUInt16(frmGenerator.udFanCtRatio.Value * ParameterArray_GC2112_R40(321, 5))
            ' The fan rows are written action-first (323 before 322, and 325 before 324). Each
            ' line is independent, so the order does not change the result.
            ParameterArray_GC2112_R40(323, 0) = System.Convert.ToUInt16(frmGenerator.cbFanHighAction.SelectedIndex)
            ParameterArray_GC2112_R40(322, 0) = System.Convert.ToUInt16(frmGenerator.udFanHighThreshold.Value * ParameterArray_GC2112_R40(322, 5))
            ParameterArray_GC2112_R40(325, 0) = System.Convert.ToUInt16(frmGenerator.cbFanLowAction.SelectedIndex)
            ParameterArray_GC2112_R40(324, 0) = System.Convert.ToUInt16(frmGenerator.udFanLowThreshold.Value * ParameterArray_GC2112_R40(324, 5))
            ParameterArray_GC2112_R40(326, 0) = System.Convert.ToUInt16(frmGenerator.udFanCurrDelay.Value * ParameterArray_GC2112_R40(326, 5))
            ' The generator rating and the overload and unbalance rows 327 to 334 each use their
            ' own row's column 5 factor.
            ParameterArray_GC2112_R40(327, 0) = System.Convert.ToUInt16(frmGenerator.udGenRate.Value * ParameterArray_GC2112_R40(327, 5))
            ParameterArray_GC2112_R40(328, 0) = System.Convert.ToUInt16(frmGenerator.cbOLAction.SelectedIndex)
            ParameterArray_GC2112_R40(329, 0) = System.Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * ParameterArray_GC2112_R40(329, 5))
            ParameterArray_GC2112_R40(330, 0) = System.Convert.ToUInt16(frmGenerator.udOLDelay.Value * ParameterArray_GC2112_R40(330, 5))
            ParameterArray_GC2112_R40(331, 0) = System.Convert.ToUInt16(frmGenerator.cbLoadUnbalAction1.SelectedIndex)
            ParameterArray_GC2112_R40(332, 0) = System.Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * ParameterArray_GC2112_R40(332, 5))
            ParameterArray_GC2112_R40(333, 0) = System.Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * ParameterArray_GC2112_R40(333, 5))
            ParameterArray_GC2112_R40(334, 0) = System.Convert.ToUInt16(frmGenerator.udUnbalLoadActThresh.Value * ParameterArray_GC2112_R40(334, 5))
            ' The mains section starts at row 335 with the monitoring enable check state. Trip and
            ' return thresholds follow in pairs, each pair after its own enable row.
            ParameterArray_GC2112_R40(335, 0) = System.Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ParameterArray_GC2112_R40(336, 0) = System.Convert.ToUInt16(frmMains.cbMainsSys11.SelectedIndex)
            ParameterArray_GC2112_R40(337, 0) = System.Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            ParameterArray_GC2112_R40(338, 0) = System.Convert.ToUInt16(frmMains.cbMainsPhaseRotAct.SelectedIndex)
            ParameterArray_GC2112_R40(339, 0) = System.Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            ParameterArray_GC2112_R40(340, 0) = System.Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            ParameterArray_GC2112_R40(341, 0) = System.Convert.ToUInt16(frmMains.udUVTrip.Value * ParameterArray_GC2112_R40(342, 5))
            ParameterArray_GC2112_R40(342, 0) = System.Convert.ToUInt16(frmMains.udUVReturn.Value * ParameterArray_GC2112_R40(341, 5))
            ParameterArray_GC2112_R40(343, 0) = System.Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            ParameterArray_GC2112_R40(344, 0) = System.Convert.ToUInt16(frmMains.udOVTrip.Value * ParameterArray_GC2112_R40(345, 5))
            ParameterArray_GC2112_R40(345, 0) = System.Convert.ToUInt16(frmMains.udOVReturn.Value * ParameterArray_GC2112_R40(344, 5))
            ParameterArray_GC2112_R40(346, 0) = System.Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            ParameterArray_GC2112_R40(347, 0) = System.Convert.ToUInt16(frmMains.udUFTrip.Value * ParameterArray_GC2112_R40(348, 5))
            ParameterArray_GC2112_R40(348, 0) = System.Convert.ToUInt16(frmMains.udUFReturn.Value * ParameterArray_GC2112_R40(347, 5))
            ParameterArray_GC2112_R40(349, 0) = System.Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            ParameterArray_GC2112_R40(350, 0) = System.Convert.ToUInt16(frmMains.udOFTrip.Value * ParameterArray_GC2112_R40(351, 5))
            ParameterArray_GC2112_R40(351, 0) = System.Convert.ToUInt16(frmMains.udOFReturn.Value * ParameterArray_GC2112_R40(350, 5))
            ' The engine section starts at row 352. Even the start-attempt count goes through
            ' column 5 scaling, so its factor must be set, with 1 giving the plain count.
            ParameterArray_GC2112_R40(352, 0) = System.Convert.ToUInt16(frmEngine.udStartAttempts.Value * ParameterArray_GC2112_R40(352, 5))
            ParameterArray_GC2112_R40(353, 0) = System.Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            ParameterArray_GC2112_R40(354, 0) = System.Convert.ToUInt16(frmEngine.udDisOilTh.Value * ParameterArray_GC2112_R40(354, 5))
            ParameterArray_GC2112_R40(355, 0) = System.Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            ParameterArray_GC2112_R40(356, 0) = System.Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            ParameterArray_GC2112_R40(357, 0) = System.Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            ParameterArray_GC2112_R40(358, 0) = System.Convert.ToUInt16(frmEngine.udPresTranTime.Value * ParameterArray_GC2112_R40(358, 5))
            ParameterArray_GC2112_R40(359, 0) = System.Convert.ToUInt16(frmEngine.udDisFreq.Value * ParameterArray_GC2112_R40(359, 5))
            ParameterArray_GC2112_R40(360, 0) = System.Convert.ToUInt16(frmEngine.udDisSpeed.Value * ParameterArray_GC2112_R40(360, 5))
            ParameterArray_GC2112_R40(361, 0) = System.Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            ParameterArray_GC2112_R40(362, 0) = System.Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * ParameterArray_GC2112_R40(362, 5))
            ' The engine speed source is stored as a list position. The tooth count on the next
            ' row is scaled like the other numeric rows.
            ParameterArray_GC2112_R40(363, 0) = System.Convert.ToUInt16(frmEngine.cbEngineSpeed.SelectedIndex)
            ParameterArray_GC2112_R40(364, 0) = System.Convert.ToUInt16(frmEngine.udTeeth.Value * ParameterArray_GC2112_R40(364, 5))
            ParameterArray_GC2112_R40(365, 0) = System.Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            ParameterArray_GC2112_R40(366, 0) = System.Convert.ToUInt16(frmEngine.udUSShutTh.Value * ParameterArray_GC2112_R40(366, 5))
            ParameterArray_GC2112_R40(367, 0) = System.Convert.ToUInt16(frmEngine.udUSShutDelay.Value * ParameterArray_GC2112_R40(367, 5))
            ParameterArray_GC2112_R40(368, 0) = System.Convert.ToUInt16(frmEngine.udOSShutTh.Value * ParameterArray_GC2112_R40(368, 5))
            ParameterArray_GC2112_R40(369, 0) = System.Convert.ToUInt16(frmEngine.udOSShutDelay.Value * ParameterArray_GC2112_R40(369, 5))
            ParameterArray_GC2112_R40(370, 0) = System.Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * ParameterArray_GC2112_R40(370, 5))
            ParameterArray_GC2112_R40(371, 0) = System.Convert.ToUInt16(frmEngine.cbLowBatAction.SelectedIndex)
            ParameterArray_GC2112_R40(372, 0) = System.Convert.ToUInt16(frmEngine.udLowBatTh.Value * ParameterArray_GC2112_R40(372, 5))
            ParameterArray_GC2112_R40(373, 0) = System.Convert.ToUInt16(frmEngine.udLowBatDelay.Value * ParameterArray_GC2112_R40(373, 5))
            ParameterArray_GC2112_R40(374, 0) = System.Convert.ToUInt16(frmEngine.cbHighBatAction.SelectedIndex)
            ParameterArray_GC2112_R40(375, 0) = System.Convert.ToUInt16(frmEngine.udHighBatTh.Value * ParameterArray_GC2112_R40(375, 5))
            ParameterArray_GC2112_R40(376, 0) = System.Convert.ToUInt16(frmEngine.udHighBatDelay.Value * ParameterArray_GC2112_R40(376, 5))
            ParameterArray_GC2112_R40(377, 0) = System.Convert.ToUInt16(frmEngine.cbCAAction.SelectedIndex)
            ParameterArray_GC2112_R40(378, 0) = System.Convert.ToUInt16(frmEngine.udCAFailTh.Value * ParameterArray_GC2112_R40(378, 5))
            ParameterArray_GC2112_R40(379, 0) = System.Convert.ToUInt16(frmEngine.udCADelay.Value * ParameterArray_GC2112_R40(379, 5))
            ' The pre-heat time, pre-heat temperature enable and temperature, and the ambient
            ' temperature check state fill rows 380 to 383.
            ParameterArray_GC2112_R40(380, 0) = System.Convert.ToUInt16(frmEngine.udPHTime.Value * ParameterArray_GC2112_R40(380, 5))
            ParameterArray_GC2112_R40(381, 0) = System.Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            ParameterArray_GC2112_R40(382, 0) = System.Convert.ToUInt16(frmEngine.udPHTemp.Value * ParameterArray_GC2112_R40(382, 5))
            ParameterArray_GC2112_R40(383, 0) = System.Convert.ToUInt16(frmEngine.chAmbienttemp.CheckState)
            ParameterArray_GC2112_R40(384, 0) = System.Convert.ToUInt16(frmMaintenance.cbMnanceAction.SelectedIndex)
            ParameterArray_GC2112_R40(385, 0) = System.Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * ParameterArray_GC2112_R40(385, 5))
            ' The service due date is split across three rows (day, month and year), each
            ' multiplied by its own row's factor. With factors of 1 these store the plain day (1
            ' to 31), month (1 to 12) and four-digit year. A year factor large enough to push the
            ' product past 65535 makes the call return False.
            ParameterArray_GC2112_R40(386, 0) = System.Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * ParameterArray_GC2112_R40(386, 5))
            ParameterArray_GC2112_R40(387, 0) = System.Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * ParameterArray_GC2112_R40(387, 5))
            ParameterArray_GC2112_R40(388, 0) = System.Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * ParameterArray_GC2112_R40(388, 5))

            ' The 18 name slots are reset to a blank of spaces before they are filled, so a
            ' shorter new name never leaves characters of an older, longer one behind. Slots 0 to
            ' 8 take the digital input names, 9 to 14 the analog input names, 15 and 16 the S4 and
            ' S2 names, and 17 the profile id text. Aux_Inputs_Strings must have at least 18
            ' elements.
            Dim index As UInt16
            For index = 0 To 17
                Aux_Inputs_Strings(index) = "                    "
            Next index
            Dim posit As Int32

            'Dig Input A
            posit = CType(Aux_Inputs_Strings(0).ToString.Length / 2, Int32)
            ' posit is 10 minus half the current slot length, and CType rounds the Double
            ' quotient. Every slot has just been reset to the same padding, so posit comes out the
            ' same for each one. For a 20-character padding it is 0 and the name starts at the
            ' first character.
            posit = 10 - posit
            ' Remove drops as many spaces as the name has characters, starting at posit, and
            ' Insert puts the name in their place, so the slot keeps its padded width. A
            ' 6-character name at posit 0 leaves 14 trailing spaces. A name longer than the
            ' padding minus posit makes Remove throw ArgumentOutOfRangeException and the function
            ' returns False. An empty name leaves the slot blank.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(posit, DigitalInputs.tbDIAName.Text.Length)
            ' Insert must follow Remove. Done the other way round, the Remove would delete the
            ' name that had just been inserted.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(posit, DigitalInputs.tbDIAName.Text)
            'Dig Input B
            posit = CType(Aux_Inputs_Strings(1).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(posit, DigitalInputs.tbDIBName.Text.Length)
            ' Slot 1 repeats the same remove-then-insert step for input B, with the same length
            ' limit.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(posit, DigitalInputs.tbDIBName.Text)
            'Dig Input C
            posit = CType(Aux_Inputs_Strings(2).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(posit, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(posit, DigitalInputs.tbDICName.Text)
            'Dig Input D
            posit = CType(Aux_Inputs_Strings(3).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(posit, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(posit, DigitalInputs.tbDIDName.Text)
            'Dig Input E
            posit = CType(Aux_Inputs_Strings(4).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(posit, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(posit, DigitalInputs.tbDIEName.Text)
            'Dig Input 2F
            posit = CType(Aux_Inputs_Strings(5).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(posit, DigitalInputs.tbDI2FName.Text.Length)
            ' Slot 5 is the first of the 2-prefixed inputs. The slots stay in the same order as
            ' the digital-input row blocks, so slot k matches rows 19 + 5k to 23 + 5k.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(posit, DigitalInputs.tbDI2FName.Text)
            'Dig Input 2G
            posit = CType(Aux_Inputs_Strings(6).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(posit, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(posit, DigitalInputs.tbDI2GName.Text)
            'Dig Input 2H
            posit = CType(Aux_Inputs_Strings(7).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(posit, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(posit, DigitalInputs.tbDI2HName.Text)
            'Dig Input 2I
            posit = CType(Aux_Inputs_Strings(8).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(posit, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(posit, DigitalInputs.tbDI2IName.Text)
            'Analog Input F
            posit = CType(Aux_Inputs_Strings(9).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(posit, InputSensorCalib.tbDIFName.Text.Length)
            ' Slot 9 begins the analog input names. Its text comes from the DIF name box on the
            ' sensor calibration form.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(posit, InputSensorCalib.tbDIFName.Text)
            'Analog Input H
            posit = CType(Aux_Inputs_Strings(10).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(posit, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(posit, InputSensorCalib.tbDIHName.Text)
            'Analog Input ET
            posit = CType(Aux_Inputs_Strings(11).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(posit, InputSensorCalib.tbEngTempDIName.Text.Length)
            ' Slot 11 takes the engine temperature input name, matching the DI rows 131 to 135.
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(posit, InputSensorCalib.tbEngTempDIName.Text)
            'Analog Input M
            posit = CType(Aux_Inputs_Strings(12).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(posit, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(posit, InputSensorCalib.tbDIMName.Text)
            'Analog Input N
            posit = CType(Aux_Inputs_Strings(13).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(posit, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(posit, InputSensorCalib.tbDINName.Text)
            'Analog Input O
            posit = CType(Aux_Inputs_Strings(14).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(posit, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(posit, InputSensorCalib.tbDIOName.Text)
            'Digital Input (S4)
            posit = CType(Aux_Inputs_Strings(15).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(posit, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            ' Slot 15 holds the S4 digital input name, whose settings are rows 252 to 256.
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(posit, InputSensorCalib.tbS4DigitalInputName.Text)
            'Analog Input (S2)
            posit = CType(Aux_Inputs_Strings(16).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(posit, InputSensorCalib.tbS2AuxName.Text.Length)
            ' Slot 16 holds the S2 auxiliary name, whose digital-input rows are 191 to 195.
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(posit, InputSensorCalib.tbS2AuxName.Text)
            'SmartConnect Profile number
            posit = CType(Aux_Inputs_Strings(17).ToString.Length / 2, Int32)
            posit = 10 - posit
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(posit, frmModule.tbProfileId.Text.Length)
            ' Slot 17 holds the profile id text, not an input name, and is bound by the same width
            ' limit as the names.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(posit, frmModule.tbProfileId.Text)

        Catch ex As Exception
            ' Every exception type is caught here and the exception object is not used, so callers
            ' learn only that something failed, not which control or row caused it.
            Return False
        End Try
        ' This line is reached only when every assignment and every name slot completed without
        ' throwing.
        Return True
    End Function
End Module
