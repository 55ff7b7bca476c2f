Partial Module M_SGC421__R3
    ''' <summary>
    ''' Copies every screen setting into column 0 of Parameter_array_SGC421_R3 and rebuilds
    ''' Aux_Inputs_Strings32. Column 5 of a row is read as the multiplier for that row's scaled
    ''' value. Returns True only when every step completes.
    ''' </summary>
    Public Function FinaliseConfiguration_SGC421_R3() As Boolean

        ' Any exception in the body ends the routine with False. This covers a parse failure, an
        ' overflow in a CType conversion, or a combo box with no selected item. Rows written
        ' before the failure are not restored, so the table can hold a mix of new and earlier
        ' values.
        Try

            ' j indexes the calibration-table points in every loop below. It runs 0 to 9 for the
            ' ten-point tables and 0 to 10 for the governor table, and each For resets it, so one
            ' variable serves all loops.
            Dim j As Integer
            ' hours and mins are reused for both scheduler start times and for the night-mode
            ' start time. Each pair is read from its own picker just before packing, so an earlier
            ' picker's values never reach a later time.
            Dim hours As Integer
            Dim mins As Integer
            ' The packed start times and durations are held as Integer first. The arithmetic
            ' therefore cannot overflow, and only the final CType to UInt16 can fail.
            Dim SchedulerStartTime As Integer
            Dim SchedulerStartTime2 As Integer
            Dim SchedDuration1 As Integer
            Dim SchedDuration2 As Integer

            ' Rows 0 to 12 come from the module screen. Combo boxes store their zero-based
            ' SelectedIndex, so the stored code follows the order of the list items, and
            ' reordering the items changes what is saved.
            Parameter_array_SGC421_R3(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate, so a
            ' three-state box can store 2.
            Parameter_array_SGC421_R3(1, 0) = CType(frmModule.chPowerOnLampTest.CheckState, UInt16)
            Parameter_array_SGC421_R3(2, 0) = CType(frmModule.chDeepSleepEn.CheckState, UInt16)
            Parameter_array_SGC421_R3(3, 0) = CType(frmModule.chHistogramEn.CheckState, UInt16)
            Parameter_array_SGC421_R3(4, 0) = CType(frmModule.chAutoClearWarningEnable.CheckState, UInt16)
            Parameter_array_SGC421_R3(5, 0) = frmModule.cbLanguage.SelectedIndex
            ' Contrast is converted to Int16 without a multiplier, so a fractional spin-box value
            ' rounds half to even. For example, 4.5 stores 4 and 5.5 stores 6.
            Parameter_array_SGC421_R3(6, 0) = CType(frmModule.udContrast.Value, Int16)
            Parameter_array_SGC421_R3(7, 0) = CType(frmModule.chPowerSaveMode.CheckState, UInt16)
            Parameter_array_SGC421_R3(8, 0) = frmModule.cbCommMode.SelectedIndex
            ' The udMBSlave value is stored unscaled. Column 5 of row 9 is not read, unlike the
            ' thresholds further down.
            Parameter_array_SGC421_R3(9, 0) = CType(frmModule.udMBSlave.Value, UInt16)
            ' Baud rate and parity store list positions, so the first item in each list saves 0.
            Parameter_array_SGC421_R3(10, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_SGC421_R3(11, 0) = frmModule.cbParityBit.SelectedIndex
            Parameter_array_SGC421_R3(12, 0) = CType(frmModule.chBtsEn.CheckState, UInt16)
            ' A scaled value is the control value times the multiplier in column 5 of its row.
            ' CType rounds the product to the nearest integer, with ties going to the even number.
            ' For example, 12.5 with a multiplier of 10 stores 125. A result below 0 or above
            ' 65535 throws OverflowException, and the routine returns False.
            Parameter_array_SGC421_R3(13, 0) = CType(frmModule.udBtsTh.Value * Parameter_array_SGC421_R3(13, 5), UInt16)
            ' Rows 13 to 15 each read their own row's multiplier. A multiplier of 1 stores the
            ' spin-box value as is, and a multiplier of 0 makes every entry store 0.
            Parameter_array_SGC421_R3(14, 0) = CType(frmModule.udBtsDelay.Value * Parameter_array_SGC421_R3(14, 5), UInt16)
            Parameter_array_SGC421_R3(15, 0) = CType(frmModule.udBtsDGDuratn.Value * Parameter_array_SGC421_R3(15, 5), UInt16)
            ' cbCyclicDGMode is read through CheckState like the check boxes, so it stores 0, 1 or
            ' 2 rather than a list index.
            Parameter_array_SGC421_R3(16, 0) = CType(frmModule.cbCyclicDGMode.CheckState, UInt16)
            ' Int16 target, so the scaled result must lie between -32768 and 32767; negative
            ' values are accepted here.
            Parameter_array_SGC421_R3(17, 0) = CType(frmModule.udCyclicDGModeOff.Value * Parameter_array_SGC421_R3(17, 5), Int16)
            ' Like row 17, row 18 converts to Int16. For example, -3 with a multiplier of 10
            ' stores -30, which a UInt16 row would reject.
            Parameter_array_SGC421_R3(18, 0) = CType(frmModule.udCyclicDGModeOn.Value * Parameter_array_SGC421_R3(18, 5), Int16)

            ' Rows 19 onward describe the first schedule, and rows 25 to 30 the second, each with
            ' enable, occurrence, day, start time, duration and load enable. The first schedule's
            ' day goes to the row indexed by NumberOfAuxiliaryStings, while the second's goes to
            ' row 27.
            Parameter_array_SGC421_R3(19, 0) = CType(frmModule.cbSchedEnable1.CheckState, UInt16)
            ' The occurrence index is written before the branch because the branch reads it back
            ' from row 20 to decide how the day is stored.
            Parameter_array_SGC421_R3(20, 0) = frmModule.cbShedOccur1.SelectedIndex

            ' This is the same three-way choice as for the second schedule. An occurrence index
            ' that is neither 0 nor 1, such as 2, stores the month-day spin-box value.
            If Parameter_array_SGC421_R3(20, 0) = 0 Then
                Parameter_array_SGC421_R3(NumberOfAuxiliaryStings, 0) = 0
            ElseIf Parameter_array_SGC421_R3(20, 0) = 1 Then
                ' A weekly occurrence stores the weekday list index, so the first weekday item
                ' saves 0.
                Parameter_array_SGC421_R3(NumberOfAuxiliaryStings, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                ' The month day is converted to UInt16 without a multiplier, so a fractional
                ' spin-box value would round half to even.
                Parameter_array_SGC421_R3(NumberOfAuxiliaryStings, 0) = CType(frmModule.udSchedulerMonthDay1.Value, UInt16)
            End If


            ' Hour is 0 to 23 and Minute is 0 to 59, and seconds are dropped. The packed start
            ' time therefore lies between 0 and 2359 with gaps; for example, 960 never occurs.
            hours = frmModule.dtpSchedulerStartTime1.Value.Hour
            mins = frmModule.dtpSchedulerStartTime1.Value.Minute


            ' The start time is packed as hours * 100 + minutes. For example, 14:35 becomes 1435;
            ' the largest value, 2359, fits UInt16.
            SchedulerStartTime = (hours * 100) + mins
            ' The duration uses the same packing as the start time. For example, 2 hours 30
            ' minutes becomes 230, not 150.
            SchedDuration1 = ((frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value)

            ' The start time always fits UInt16. The duration throws OverflowException, and the
            ' routine returns False, once hours × 100 + minutes exceeds 65535, for example at 656
            ' hours.
            Parameter_array_SGC421_R3(22, 0) = CType(SchedulerStartTime, UInt16)
            Parameter_array_SGC421_R3(23, 0) = CType(SchedDuration1, UInt16)
            Parameter_array_SGC421_R3(24, 0) = CType(frmModule.chSchdLoadEn1.CheckState, UInt16)


            ' The second schedule, rows 25 to 30, is written in the same pattern as the first.
            Parameter_array_SGC421_R3(25, 0) = CType(frmModule.cbSchedEnable2.CheckState, UInt16)
            Parameter_array_SGC421_R3(26, 0) = frmModule.cbShedOccur2.SelectedIndex

            ' Occurrence 0 stores 0 as the day, occurrence 1 stores the weekday list index, and
            ' any other occurrence stores the day of the month from the spin box.
            If Parameter_array_SGC421_R3(26, 0) = 0 Then
                ' Row 27 is set to 0 rather than left alone, so switching the occurrence to 0 does
                ' not keep an earlier day.
                Parameter_array_SGC421_R3(27, 0) = 0
            ElseIf Parameter_array_SGC421_R3(26, 0) = 1 Then
                Parameter_array_SGC421_R3(27, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                Parameter_array_SGC421_R3(27, 0) = CType(frmModule.udSchedulerMonthDay2.Value, UInt16)
            End If


            hours = frmModule.dtpSchedulerStartTime2.Value.Hour
            mins = frmModule.dtpSchedulerStartTime2.Value.Minute


            ' The packing matches the first schedule. For example, 06:05 becomes 605, and a
            ' duration of 1 hour 45 minutes becomes 145.
            SchedulerStartTime2 = (hours * 100) + mins
            SchedDuration2 = ((frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value)
            Parameter_array_SGC421_R3(28, 0) = CType(SchedulerStartTime2, UInt16)
            ' As with row 23, a packed duration above 65535 throws. The routine then returns
            ' False, and every row written before this one keeps its new value.
            Parameter_array_SGC421_R3(29, 0) = CType(SchedDuration2, UInt16)

            Parameter_array_SGC421_R3(30, 0) = CType(frmModule.chSchdLoadEn2.CheckState, UInt16)

            ' The night-mode picker is read the same way as the scheduler pickers, ignoring
            ' seconds.
            hours = frmModule.dpNIghtModeStartTime.Value.Hour
            mins = frmModule.dpNIghtModeStartTime.Value.Minute

            ' NightModeStartTime is not a local, so this call overwrites the shared value with the
            ' packed time. For example, 22:15 becomes 2215.
            NightModeStartTime = (hours * 100) + mins
            Parameter_array_SGC421_R3(31, 0) = CType(frmModule.chNightModeEnable.CheckState, UInt16)
            ' Row 32 reads back the NightModeStartTime just assigned, so afterwards the shared
            ' value and row 32 hold the same packed time.
            Parameter_array_SGC421_R3(32, 0) = CType(NightModeStartTime, UInt16)
            ' The off duration is scaled by row 33's multiplier into Int16. Negative products are
            ' accepted, but anything above 32767 throws; for example, 3300 with a multiplier of 10
            ' gives 33000.
            Parameter_array_SGC421_R3(33, 0) = CType(frmModule.udNIghtModeOffDuration.Value * Parameter_array_SGC421_R3(33, 5), Int16)


            ' Sources are stored from the selected item's text through GetIntegerFromString rather
            ' than from SelectedIndex. With no item selected, SelectedItem is Nothing, ToString
            ' throws NullReferenceException and the routine returns False. Each input takes five
            ' consecutive rows (source, polarity, action, activation, delay): input A uses 34 to
            ' 38 and the last input uses 74 to 78.
            Parameter_array_SGC421_R3(34, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 48)
            ' Polarity, action and activation store list indexes, unlike the source in the row
            ' before, which comes from the item text.
            Parameter_array_SGC421_R3(35, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_SGC421_R3(36, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_SGC421_R3(37, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Input A's delay is scaled by its own row's multiplier. Each later input's delay, at
            ' rows 43, 48 and so on up to 78, does the same.
            Parameter_array_SGC421_R3(38, 0) = CType(DigitalInputs.udDIADelay.Value * Parameter_array_SGC421_R3(38, 5), UInt16)

            ' Input B uses rows 39 to 43. Every input block passes 48 as the second argument to
            ' GetIntegerFromString.
            Parameter_array_SGC421_R3(39, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 48)
            Parameter_array_SGC421_R3(40, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_SGC421_R3(41, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_SGC421_R3(42, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_SGC421_R3(43, 0) = CType(DigitalInputs.udDIBDelay.Value * Parameter_array_SGC421_R3(43, 5), UInt16)

            Parameter_array_SGC421_R3(44, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 48)
            Parameter_array_SGC421_R3(45, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_SGC421_R3(46, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_SGC421_R3(47, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_SGC421_R3(48, 0) = CType(DigitalInputs.udDICDelay.Value * Parameter_array_SGC421_R3(48, 5), UInt16)

            Parameter_array_SGC421_R3(49, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 48)
            Parameter_array_SGC421_R3(50, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_SGC421_R3(51, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_SGC421_R3(52, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_SGC421_R3(53, 0) = CType(DigitalInputs.udDIDDelay.Value * Parameter_array_SGC421_R3(53, 5), UInt16)

            ' Input E uses rows 54 to 58, and its name is entry 4.
            Parameter_array_SGC421_R3(54, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 48)
            Parameter_array_SGC421_R3(55, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_SGC421_R3(56, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_SGC421_R3(57, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_SGC421_R3(58, 0) = CType(DigitalInputs.udDIEDelay.Value * Parameter_array_SGC421_R3(58, 5), UInt16)

            Parameter_array_SGC421_R3(59, 0) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 48)
            Parameter_array_SGC421_R3(60, 0) = DigitalInputs.cbDI2FPolarity.SelectedIndex
            Parameter_array_SGC421_R3(61, 0) = DigitalInputs.cbDI2FAction.SelectedIndex
            Parameter_array_SGC421_R3(62, 0) = DigitalInputs.cbDI2FActiv.SelectedIndex
            Parameter_array_SGC421_R3(63, 0) = CType(DigitalInputs.udDI2FDelay.Value * Parameter_array_SGC421_R3(63, 5), UInt16)

            Parameter_array_SGC421_R3(64, 0) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 48)
            Parameter_array_SGC421_R3(65, 0) = DigitalInputs.cbDI2GPolarity.SelectedIndex
            Parameter_array_SGC421_R3(66, 0) = DigitalInputs.cbDI2GAction.SelectedIndex
            Parameter_array_SGC421_R3(67, 0) = DigitalInputs.cbDI2GActiv.SelectedIndex
            Parameter_array_SGC421_R3(68, 0) = CType(DigitalInputs.udDI2GDelay.Value * Parameter_array_SGC421_R3(68, 5), UInt16)

            Parameter_array_SGC421_R3(69, 0) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 48)
            Parameter_array_SGC421_R3(70, 0) = DigitalInputs.cbDI2HPolarity.SelectedIndex
            Parameter_array_SGC421_R3(71, 0) = DigitalInputs.cbDI2HAction.SelectedIndex
            Parameter_array_SGC421_R3(72, 0) = DigitalInputs.cbDI2HActiv.SelectedIndex
            Parameter_array_SGC421_R3(73, 0) = CType(DigitalInputs.udDI2HDelay.Value * Parameter_array_SGC421_R3(73, 5), UInt16)

            Parameter_array_SGC421_R3(74, 0) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 48)
            Parameter_array_SGC421_R3(75, 0) = DigitalInputs.cbDI2IPolarity.SelectedIndex
            Parameter_array_SGC421_R3(76, 0) = DigitalInputs.cbDI2IAction.SelectedIndex
            Parameter_array_SGC421_R3(77, 0) = DigitalInputs.cbDI2IActiv.SelectedIndex
            Parameter_array_SGC421_R3(78, 0) = CType(DigitalInputs.udDI2IDelay.Value * Parameter_array_SGC421_R3(78, 5), UInt16)


            ' The sensor calibration screen is read from here on, but its rows are not written in
            ' ascending order; row 85 comes after row 111, and row 147 before row 141. Order does
            ' not change the result, because every write goes to column 0 and every multiplier
            ' comes from column 5, which this routine never writes. Column 0 is read back only at
            ' rows 20 and 26, and the shared NightModeStartTime is reread for row 32.
            Parameter_array_SGC421_R3(79, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ' The LOP resistive block, rows 79 to 85, starts with a source index, then a
            ' digital-input source taken from the item text, then polarity, action, activation and
            ' a scaled delay.
            Parameter_array_SGC421_R3(80, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 48)
            Parameter_array_SGC421_R3(81, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_SGC421_R3(82, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_SGC421_R3(83, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ' This delay's multiplier is read from row 146, and row 146's delay further down reads
            ' row 84's multiplier. The two rows' column 5 values are therefore linked: changing
            ' one changes how the other row is scaled.
            Parameter_array_SGC421_R3(84, 0) = CType(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_SGC421_R3(146, 5), UInt16)
            ' The fuel-level block keeps the same selector-plus-input layout in rows 106 to 111.
            ' Rows 112 to 120 hold its thresholds and options, and the shared loop further down
            ' fills its table in rows 121 to 140.
            Parameter_array_SGC421_R3(106, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            Parameter_array_SGC421_R3(107, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 48)
            Parameter_array_SGC421_R3(108, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_SGC421_R3(109, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_SGC421_R3(110, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ' The fuel-level input delay at row 111 is scaled by its own row, unlike the LOP
            ' resistive and engine temperature delays.
            Parameter_array_SGC421_R3(111, 0) = CType(InputSensorCalib.udDIHDelay.Value * Parameter_array_SGC421_R3(111, 5), UInt16)

            ' Row 85 completes the LOP resistive block begun at row 79. Writing it after the fuel
            ' rows has no effect on what is stored.
            Parameter_array_SGC421_R3(85, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex
            Parameter_array_SGC421_R3(112, 0) = CType(InputSensorCalib.chFlsShutdownEnable.CheckState, UInt16)
            ' Each fuel-level enable row is paired with a scaled threshold row: 112 with 113, and
            ' 114 with 115.
            Parameter_array_SGC421_R3(113, 0) = CType(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_SGC421_R3(113, 5), UInt16)
            Parameter_array_SGC421_R3(114, 0) = CType(InputSensorCalib.chFlsWarningEnable.CheckState, UInt16)
            Parameter_array_SGC421_R3(115, 0) = CType(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_SGC421_R3(115, 5), UInt16)

            ' Capacity and the theft threshold are scaled by their own rows' multipliers, so the
            ' products must stay between 0 and 65535.
            Parameter_array_SGC421_R3(116, 0) = CType(InputSensorCalib.udFuelCap.Value * Parameter_array_SGC421_R3(116, 5), UInt16)
            Parameter_array_SGC421_R3(117, 0) = CType(InputSensorCalib.chFuelTheftAlarm.CheckState, UInt16)
            Parameter_array_SGC421_R3(118, 0) = CType(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_SGC421_R3(118, 5), UInt16)
            Parameter_array_SGC421_R3(119, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' The reference index in row 120 ends the fuel block, and row 121 is the first x point
            ' of the fuel table.
            Parameter_array_SGC421_R3(120, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            ' Row 147 holds the engine temperature circuit-fault action. It follows the engine
            ' temperature input rows 141 to 146 and comes just before the engine temperature table
            ' at 148.
            Parameter_array_SGC421_R3(147, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            ' The engine temperature block, rows 141 to 146, has the same layout as the LOP
            ' resistive block at 79 to 84.
            Parameter_array_SGC421_R3(141, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            Parameter_array_SGC421_R3(142, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 48)
            Parameter_array_SGC421_R3(143, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_SGC421_R3(144, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_SGC421_R3(145, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ' As noted at row 84, the multiplier here comes from row 84's column 5.
            Parameter_array_SGC421_R3(146, 0) = CType(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_SGC421_R3(84, 5), UInt16)

            ' The S1 selection is stored by index here, while the calibration branch below tests
            ' the item text, so both must stay in step.
            Parameter_array_SGC421_R3(168, 0) = InputSensorCalib.cbS1SensorSelection.SelectedIndex

            ' The S1 digital-input rows are 169 to 173, and the matching name is entry 12 of
            ' Aux_Inputs_Strings32.
            Parameter_array_SGC421_R3(169, 0) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 48)
            Parameter_array_SGC421_R3(170, 0) = InputSensorCalib.cbDIMPolarity.SelectedIndex
            Parameter_array_SGC421_R3(171, 0) = InputSensorCalib.cbDIMAction.SelectedIndex
            Parameter_array_SGC421_R3(172, 0) = InputSensorCalib.cbDIMActiv.SelectedIndex
            Parameter_array_SGC421_R3(173, 0) = CType(InputSensorCalib.udDIMDelay.Value * Parameter_array_SGC421_R3(173, 5), UInt16)

            ' The S1 auxiliary thresholds occupy rows 174 to 178, and row 179 is written in the
            ' branch below. Rows 180 to 183 are always written from the shelter spin boxes,
            ' whichever sensor type is selected.
            Parameter_array_SGC421_R3(174, 0) = InputSensorCalib.cbS1AuxThresholdType.SelectedIndex
            Parameter_array_SGC421_R3(175, 0) = CType(InputSensorCalib.chS1AuxShutdownEnable.CheckState, UInt16)
            Parameter_array_SGC421_R3(176, 0) = CType(InputSensorCalib.udS1AuxShutdownThreshold.Value * Parameter_array_SGC421_R3(176, 5), UInt16)
            Parameter_array_SGC421_R3(177, 0) = CType(InputSensorCalib.chS1AuxWarningEnable.CheckState, UInt16)
            Parameter_array_SGC421_R3(178, 0) = CType(InputSensorCalib.udS1AuxWarningThreshold.Value * Parameter_array_SGC421_R3(178, 5), UInt16)
            Parameter_array_SGC421_R3(180, 0) = CType(InputSensorCalib.udS1ShelterHighThreshold.Value * Parameter_array_SGC421_R3(180, 5), UInt16)
            Parameter_array_SGC421_R3(181, 0) = CType(InputSensorCalib.udS1ShelterLowThreshold.Value * Parameter_array_SGC421_R3(181, 5), UInt16)
            Parameter_array_SGC421_R3(182, 0) = CType(InputSensorCalib.udS1ShelterMonitoringDelay.Value * Parameter_array_SGC421_R3(182, 5), UInt16)
            Parameter_array_SGC421_R3(183, 0) = CType(InputSensorCalib.udS1ShelterDGRunDuration.Value * Parameter_array_SGC421_R3(183, 5), UInt16)


            ' The branch is chosen by exact item text. Any other text, including a renamed list
            ' entry, writes only row 179 and leaves rows 184 to 203 at their earlier values.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                ' For "S1 Sensor", the fault action comes from the auxiliary list. The Else branch
                ' reads the same list, so only the shelter choice uses a different control.
                Parameter_array_SGC421_R3(179, 0) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
                ' Each pass writes one x row and then the y row after it. An empty or non-numeric
                ' text box throws FormatException, and any points already written in this table
                ' keep their new values.
                For j = 0 To 9
                    ' Ten x/y pairs fill rows 184 to 203, each x followed by its y. For example,
                    ' point 3 goes to rows 190 and 191. Integer.Parse rejects a decimal x, and
                    ' both parses follow the current culture's number format.
                    Parameter_array_SGC421_R3(184 + (2 * j), 0) = CType(Integer.Parse(InputSensorCalib.tbS1x(j).Text), UInt16)
                    ' y is stored in tenths. For example, 3.75 becomes 37.5, which rounds to 38.
                    Parameter_array_SGC421_R3(185 + (2 * j), 0) = CType(Double.Parse(InputSensorCalib.tbS1y(j).Text) * 10, Int16)
                Next
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                ' For the shelter sensor, row 179 is read from pS1ShelterCktFaultAction instead of
                ' the auxiliary list.
                Parameter_array_SGC421_R3(179, 0) = InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex
                For j = 0 To 9
                    ' The x values are whole numbers, as in the S1 Sensor branch, and a negative x
                    ' fails the UInt16 conversion.
                    Parameter_array_SGC421_R3(184 + (2 * j), 0) = CType(Integer.Parse(InputSensorCalib.tbS1x(j).Text), UInt16)
                    ' Shelter temperatures are stored offset by 273. For example, 25 becomes 298
                    ' and -10 becomes 263.
                    Parameter_array_SGC421_R3(185 + (2 * j), 0) = CType(Double.Parse(InputSensorCalib.tbS1y(j).Text) + 273, Int16)
                Next
            Else
                ' The fault action here comes from the same list the S1 Sensor branch reads.
                Parameter_array_SGC421_R3(179, 0) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex

            End If

            ' Rows 204 to 215 are written unconditionally. Unlike S1, S3 and S4, the S2 table in
            ' rows 216 to 235 is always filled by the shared loop below, whatever sensor is
            ' selected.
            Parameter_array_SGC421_R3(204, 0) = InputSensorCalib.cbS2SensorSelection.SelectedIndex
            Parameter_array_SGC421_R3(205, 0) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 48)
            Parameter_array_SGC421_R3(206, 0) = InputSensorCalib.cbDINPolarity.SelectedIndex
            Parameter_array_SGC421_R3(207, 0) = InputSensorCalib.cbDINAction.SelectedIndex
            Parameter_array_SGC421_R3(208, 0) = InputSensorCalib.cbDINActiv.SelectedIndex
            Parameter_array_SGC421_R3(209, 0) = CType(InputSensorCalib.udDINDelay.Value * Parameter_array_SGC421_R3(209, 5), UInt16)
            ' The threshold type in row 210 is followed by the shutdown enable and threshold in
            ' rows 211 and 212, and the warning enable and threshold in rows 213 and 214.
            Parameter_array_SGC421_R3(210, 0) = InputSensorCalib.cbS2ThresholdType.SelectedIndex
            Parameter_array_SGC421_R3(211, 0) = CType(InputSensorCalib.chS2ShutdownEnable.CheckState, UInt16)
            Parameter_array_SGC421_R3(212, 0) = CType(InputSensorCalib.udS2ShutdownThreshold.Value * Parameter_array_SGC421_R3(212, 5), UInt16)

            Parameter_array_SGC421_R3(213, 0) = CType(InputSensorCalib.chS2WarningEnable.CheckState, UInt16)
            Parameter_array_SGC421_R3(214, 0) = CType(InputSensorCalib.udS2WarningThreshold.Value * Parameter_array_SGC421_R3(214, 5), UInt16)
            ' Row 215 is the last S2 setting, and the S2 table starts at 216.
            Parameter_array_SGC421_R3(215, 0) = InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex

            ' Stored by index; the table branch further down tests this list's item text.
            Parameter_array_SGC421_R3(236, 0) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            ' The S3 rows 236 to 247 follow the S2 layout: a selection, a source from the item
            ' text, polarity, action, activation, a scaled delay, the threshold type, the shutdown
            ' and warning pairs, and then the fault action.
            Parameter_array_SGC421_R3(237, 0) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 48)
            Parameter_array_SGC421_R3(238, 0) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            Parameter_array_SGC421_R3(239, 0) = InputSensorCalib.cbDIOAction.SelectedIndex
            Parameter_array_SGC421_R3(240, 0) = InputSensorCalib.cbDIOActivation.SelectedIndex
            Parameter_array_SGC421_R3(241, 0) = CType(InputSensorCalib.udDIODelay.Value * Parameter_array_SGC421_R3(241, 5), UInt16)
            Parameter_array_SGC421_R3(242, 0) = InputSensorCalib.cbS3ThresholdType.SelectedIndex
            Parameter_array_SGC421_R3(243, 0) = CType(InputSensorCalib.chLOPCurShtEn.CheckState, UInt16)
            Parameter_array_SGC421_R3(244, 0) = CType(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_SGC421_R3(244, 5), UInt16)
            Parameter_array_SGC421_R3(245, 0) = CType(InputSensorCalib.chLOPCurWarnEn.CheckState, UInt16)
            Parameter_array_SGC421_R3(246, 0) = CType(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_SGC421_R3(246, 5), UInt16)
            Parameter_array_SGC421_R3(247, 0) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex

            ' Stored by index; the S4 table branch tests the item text.
            Parameter_array_SGC421_R3(268, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' The S4 rows 268 to 279 repeat the S3 layout 32 rows later.
            Parameter_array_SGC421_R3(269, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 48)
            Parameter_array_SGC421_R3(270, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_SGC421_R3(271, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_SGC421_R3(272, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            ' The S4 delay takes its multiplier from row 241, the S3 delay row, not from row 273.
            Parameter_array_SGC421_R3(273, 0) = CType(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_SGC421_R3(241, 5), UInt16)
            Parameter_array_SGC421_R3(274, 0) = InputSensorCalib.cbS4ThresholdType.SelectedIndex
            Parameter_array_SGC421_R3(275, 0) = CType(InputSensorCalib.chS4ShutdownEnable.CheckState, UInt16)
            Parameter_array_SGC421_R3(276, 0) = CType(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_SGC421_R3(276, 5), UInt16)
            Parameter_array_SGC421_R3(277, 0) = CType(InputSensorCalib.chS4WarningEnable.CheckState, UInt16)
            Parameter_array_SGC421_R3(278, 0) = CType(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_SGC421_R3(278, 5), UInt16)
            Parameter_array_SGC421_R3(279, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            ' Each table takes ten points in consecutive x/y rows and ends just before the next
            ' setting. Engine temperature uses 148 to 167, fuel level 121 to 140, lube oil 86 to
            ' 105 and S2 216 to 235. Every point takes its y multiplier from the table's first y
            ' row, for example row 122 for all fuel points.
            For j = 0 To 9
                ' The four tables are filled together, point by point. If a parse or conversion
                ' fails at point j, every table already holds new values for points 0 to j-1, and
                ' some rows of point j may be new as well.
                Parameter_array_SGC421_R3(148 + (2 * j), 0) = CType(Integer.Parse(InputSensorCalib.tbETx(j).Text), UInt16)
                ' Engine temperatures are offset by 273. For example, -20 becomes 253.
                Parameter_array_SGC421_R3(149 + (2 * j), 0) = CType(Double.Parse(InputSensorCalib.tbETy(j).Text) + 273, Int16)
                ' Fuel x points are parsed with Integer.Parse. For example, "12" stores 12, while
                ' "12.0" throws FormatException.
                Parameter_array_SGC421_R3(121 + (2 * j), 0) = CType(Integer.Parse(InputSensorCalib.tbFLSx(j).Text), UInt16)
                ' Fuel and lube oil y values convert to UInt16, so a negative entry fails the
                ' whole routine. S2 y values convert to Int16 and may be negative.
                Parameter_array_SGC421_R3(122 + (2 * j), 0) = CType(Double.Parse(InputSensorCalib.tbFLSy(j).Text) * Parameter_array_SGC421_R3(122, 5), UInt16)
                ' The lube oil table, rows 86 to 105, scales each y by row 87's multiplier. For
                ' example, 4.5 with a multiplier of 10 stores 45.
                Parameter_array_SGC421_R3(86 + (2 * j), 0) = CType(Integer.Parse(InputSensorCalib.tbLOPx(j).Text), UInt16)
                Parameter_array_SGC421_R3(87 + (2 * j), 0) = CType(Double.Parse(InputSensorCalib.tbLOPy(j).Text) * Parameter_array_SGC421_R3(87, 5), UInt16)
                ' S2 y points convert to Int16 using row 217's multiplier. For example, -5 with a
                ' multiplier of 10 stores -50.
                Parameter_array_SGC421_R3(216 + (2 * j), 0) = CType(Integer.Parse(InputSensorCalib.tbS2x(j).Text), UInt16)
                Parameter_array_SGC421_R3(217 + (2 * j), 0) = CType(Double.Parse(InputSensorCalib.tbS2y(j).Text) * Parameter_array_SGC421_R3(217, 5), Int16)
            Next


            ' Only these three texts fill rows 248 to 267, and they need whole-number x values.
            ' The 0-5V branch below accepts decimal x. Any other selection leaves those rows
            ' unchanged.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "4-20mA Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then

                ' The S3 table in rows 248 to 267 holds ten points. Every y uses row 249's
                ' multiplier and converts to Int16, so a scaled y above 32767 fails.
                For j = 0 To 9
                    Parameter_array_SGC421_R3(248 + (2 * j), 0) = CType(Integer.Parse(InputSensorCalib.tbLOPCurrx(j).Text), UInt16)
                    Parameter_array_SGC421_R3(249 + (2 * j), 0) = CType(Double.Parse(InputSensorCalib.tbLOPCurry(j).Text) * Parameter_array_SGC421_R3(249, 5), Int16)

                Next
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then

                ' Here x is parsed as Double, so decimal voltages are accepted. The y handling
                ' matches the branch above.
                For j = 0 To 9
                    ' Voltage x is stored in tenths of a volt. For example, 2.5 becomes 25.
                    Parameter_array_SGC421_R3(248 + (2 * j), 0) = CType(Double.Parse(InputSensorCalib.tbLOPCurrx(j).Text) * 10, UInt16)
                    Parameter_array_SGC421_R3(249 + (2 * j), 0) = CType(Double.Parse(InputSensorCalib.tbLOPCurry(j).Text) * Parameter_array_SGC421_R3(249, 5), Int16)
                Next

            End If

            ' Rows 280 to 299 hold the S4 table. Selections other than these two texts and "0-5V
            ' Sensor" leave those rows unchanged.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Or InputSensorCalib.cbS4SensorSelection.SelectedItem = "4-20mA Sensor" Then

                ' The S4 table, rows 280 to 299, scales y by row 281's multiplier in both
                ' branches.
                For j = 0 To 9
                    Parameter_array_SGC421_R3(280 + (2 * j), 0) = CType(Integer.Parse(InputSensorCalib.tbS4x(j).Text), UInt16)
                    Parameter_array_SGC421_R3(281 + (2 * j), 0) = CType(Double.Parse(InputSensorCalib.tbS4y(j).Text) * Parameter_array_SGC421_R3(281, 5), Int16)

                Next

            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then

                ' x is parsed as Double here, as in the S3 0-5V branch.
                For j = 0 To 9
                    ' As above, 4.2 V becomes 42.
                    Parameter_array_SGC421_R3(280 + (2 * j), 0) = CType(Double.Parse(InputSensorCalib.tbS4x(j).Text) * 10, UInt16)
                    Parameter_array_SGC421_R3(281 + (2 * j), 0) = CType(Double.Parse(InputSensorCalib.tbS4y(j).Text) * Parameter_array_SGC421_R3(281, 5), Int16)
                Next

            End If
            '----------------------------------------Outputs--------------------------------------------

            Parameter_array_SGC421_R3(300, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 145)
            ' Output polarity is also taken from the item text, not the index. Each output uses a
            ' source row followed by a polarity row, covering rows 300 to 317.
            Parameter_array_SGC421_R3(301, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)

            ' Output B uses rows 302 and 303. Every output source passes 145 and every polarity
            ' passes 167 as the second argument to GetIntegerFromString.
            Parameter_array_SGC421_R3(302, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 145)
            Parameter_array_SGC421_R3(303, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)

            Parameter_array_SGC421_R3(304, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 145)
            Parameter_array_SGC421_R3(305, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)

            Parameter_array_SGC421_R3(306, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 145)
            Parameter_array_SGC421_R3(307, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)

            Parameter_array_SGC421_R3(308, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 145)
            Parameter_array_SGC421_R3(309, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)

            Parameter_array_SGC421_R3(310, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 145)
            Parameter_array_SGC421_R3(311, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            Parameter_array_SGC421_R3(312, 0) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 145)
            Parameter_array_SGC421_R3(313, 0) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)

            ' The last two outputs, rows 314 to 317, read the PfcA and PfcB controls but keep the
            ' same source-then-polarity pairing.
            Parameter_array_SGC421_R3(314, 0) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 145)
            Parameter_array_SGC421_R3(315, 0) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)

            Parameter_array_SGC421_R3(316, 0) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 145)
            Parameter_array_SGC421_R3(317, 0) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)

            '--------------------------------------------------------Timers------------------------------------------

            Parameter_array_SGC421_R3(318, 0) = CType(frmTimers.udCrankTime.Value * Parameter_array_SGC421_R3(318, 5), UInt16)
            ' Timer rows 318 to 336 each read only their own row's multiplier. For example, a
            ' crank rest of 5 with a multiplier of 1 stores 5, and any product outside 0 to 65535
            ' ends the routine with False.
            Parameter_array_SGC421_R3(319, 0) = CType(frmTimers.udCrankRest.Value * Parameter_array_SGC421_R3(319, 5), UInt16)
            Parameter_array_SGC421_R3(320, 0) = CType(frmTimers.udManStartDelay.Value * Parameter_array_SGC421_R3(320, 5), UInt16)
            Parameter_array_SGC421_R3(321, 0) = CType(frmTimers.udAutoStartDelay.Value * Parameter_array_SGC421_R3(321, 5), UInt16)
            Parameter_array_SGC421_R3(322, 0) = CType(frmTimers.udMonOn.Value * Parameter_array_SGC421_R3(322, 5), UInt16)
            Parameter_array_SGC421_R3(323, 0) = CType(frmTimers.udMainsTrans.Value * Parameter_array_SGC421_R3(323, 5), UInt16)
            Parameter_array_SGC421_R3(324, 0) = CType(frmTimers.udGenTrans.Value * Parameter_array_SGC421_R3(324, 5), UInt16)
            Parameter_array_SGC421_R3(325, 0) = CType(frmTimers.udWarmUpDelay.Value * Parameter_array_SGC421_R3(325, 5), UInt16)
            Parameter_array_SGC421_R3(326, 0) = CType(frmTimers.udReturnDelay.Value * Parameter_array_SGC421_R3(326, 5), UInt16)
            Parameter_array_SGC421_R3(327, 0) = CType(frmTimers.udCoolTime.Value * Parameter_array_SGC421_R3(327, 5), UInt16)
            Parameter_array_SGC421_R3(328, 0) = CType(frmTimers.udFailStop.Value * Parameter_array_SGC421_R3(328, 5), UInt16)
            Parameter_array_SGC421_R3(329, 0) = CType(frmTimers.udStopSol.Value * Parameter_array_SGC421_R3(329, 5), UInt16)
            Parameter_array_SGC421_R3(330, 0) = CType(frmTimers.udTransTime.Value * Parameter_array_SGC421_R3(330, 5), UInt16)
            ' Rows 331 to 336 take the six numbered module-timer spin boxes in order,
            ' ud1ModuleTimers to ud6ModuleTimers.
            Parameter_array_SGC421_R3(331, 0) = CType(frmTimers.ud1ModuleTimers.Value * Parameter_array_SGC421_R3(331, 5), UInt16)
            Parameter_array_SGC421_R3(332, 0) = CType(frmTimers.ud2ModuleTimers.Value * Parameter_array_SGC421_R3(332, 5), UInt16)
            Parameter_array_SGC421_R3(333, 0) = CType(frmTimers.ud3ModuleTimers.Value * Parameter_array_SGC421_R3(333, 5), UInt16)
            Parameter_array_SGC421_R3(334, 0) = CType(frmTimers.ud4ModuleTimers.Value * Parameter_array_SGC421_R3(334, 5), UInt16)
            Parameter_array_SGC421_R3(335, 0) = CType(frmTimers.ud5ModuleTimers.Value * Parameter_array_SGC421_R3(335, 5), UInt16)
            Parameter_array_SGC421_R3(336, 0) = CType(frmTimers.ud6ModuleTimers.Value * Parameter_array_SGC421_R3(336, 5), UInt16)

            '--------------------------------------------------------------Generator------------------------------------


            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 337 is written only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, it keeps its earlier value.
                Parameter_array_SGC421_R3(337, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ' When rbAltFitNo alone is checked, row 337 stores 0; when rbAltFitYes alone is
                ' checked, the branch above stores 1.
                Parameter_array_SGC421_R3(337, 0) = 0
            End If

            ' With no selection, SelectedIndex is -1, and converting -1 to UInt16 throws
            ' OverflowException, so the routine returns False. Rows assigned SelectedIndex
            ' directly store the index without this conversion.
            Parameter_array_SGC421_R3(338, 0) = CType(frmGenerator.cbPoles.SelectedIndex, UInt16)
            Parameter_array_SGC421_R3(339, 0) = frmGenerator.cbACSys.SelectedIndex
            ' Load voltage and load frequency are scaled by their own rows' multipliers.
            Parameter_array_SGC421_R3(340, 0) = CType(frmGenerator.udLoadVolt.Value * Parameter_array_SGC421_R3(340, 5), UInt16)
            Parameter_array_SGC421_R3(341, 0) = CType(frmGenerator.udLoadFreq.Value * Parameter_array_SGC421_R3(341, 5), UInt16)
            ' Rows 342 to 345 mix check-box states and one list index. Rows 342, 344 and 345 store
            ' 0, 1 or 2 from CheckState, and row 343 stores the cbDGPhaseRotAct index.
            Parameter_array_SGC421_R3(342, 0) = CType(frmGenerator.chAltPhRevDetection.CheckState, UInt16)
            Parameter_array_SGC421_R3(343, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            Parameter_array_SGC421_R3(344, 0) = CType(frmGenerator.cbLMAutoLoadTfr.CheckState, UInt16)
            Parameter_array_SGC421_R3(345, 0) = CType(frmGenerator.chAltWaveDetection.CheckState, UInt16)

            ' Each check box here is followed by its scaled threshold: rows 346 and 347, 348 and
            ' 349, 350 and 351, and 352 and 353.
            Parameter_array_SGC421_R3(346, 0) = CType(frmGenerator.chUVShut.CheckState, UInt16)
            Parameter_array_SGC421_R3(347, 0) = CType(frmGenerator.udUVShutTh.Value * Parameter_array_SGC421_R3(347, 5), UInt16)
            Parameter_array_SGC421_R3(348, 0) = CType(frmGenerator.chUVWar.CheckState, UInt16)
            Parameter_array_SGC421_R3(349, 0) = CType(frmGenerator.udUVWarTh.Value * Parameter_array_SGC421_R3(349, 5), UInt16)
            Parameter_array_SGC421_R3(350, 0) = CType(frmGenerator.chOVShut.CheckState, UInt16)
            Parameter_array_SGC421_R3(351, 0) = CType(frmGenerator.udOVShutTh.Value * Parameter_array_SGC421_R3(351, 5), UInt16)
            Parameter_array_SGC421_R3(352, 0) = CType(frmGenerator.chOVWar.CheckState, UInt16)
            Parameter_array_SGC421_R3(353, 0) = CType(frmGenerator.udOVWarTh.Value * Parameter_array_SGC421_R3(353, 5), UInt16)

            ' The frequency limits use the same enable-then-threshold pairs in rows 354 to 361.
            Parameter_array_SGC421_R3(354, 0) = CType(frmGenerator.chUFShut.CheckState, UInt16)
            Parameter_array_SGC421_R3(355, 0) = CType(frmGenerator.udUFShutTh.Value * Parameter_array_SGC421_R3(355, 5), UInt16)
            Parameter_array_SGC421_R3(356, 0) = CType(frmGenerator.chUFWar.CheckState, UInt16)
            Parameter_array_SGC421_R3(357, 0) = CType(frmGenerator.udUFWarTh.Value * Parameter_array_SGC421_R3(357, 5), UInt16)
            Parameter_array_SGC421_R3(358, 0) = CType(frmGenerator.chOFShut.CheckState, UInt16)
            Parameter_array_SGC421_R3(359, 0) = CType(frmGenerator.udOFShutTh.Value * Parameter_array_SGC421_R3(359, 5), UInt16)
            Parameter_array_SGC421_R3(360, 0) = CType(frmGenerator.chOFWar.CheckState, UInt16)
            Parameter_array_SGC421_R3(361, 0) = CType(frmGenerator.udOFWarTh.Value * Parameter_array_SGC421_R3(361, 5), UInt16)

            ' udCTPri is scaled and stored on its own. Rows 363 to 365 then hold the cbOCAction
            ' index, its scaled threshold and its scaled delay.
            Parameter_array_SGC421_R3(362, 0) = CType(frmGenerator.udCTPri.Value * Parameter_array_SGC421_R3(362, 5), UInt16)
            Parameter_array_SGC421_R3(363, 0) = frmGenerator.cbOCAction.SelectedIndex
            Parameter_array_SGC421_R3(364, 0) = CType(frmGenerator.udOCTh.Value * Parameter_array_SGC421_R3(364, 5), UInt16)
            Parameter_array_SGC421_R3(365, 0) = CType(frmGenerator.udOCDelay.Value * Parameter_array_SGC421_R3(365, 5), UInt16)

            ' Rows 366 to 373 come from the CT location and fan controls. Row 371, the delay, is
            ' written after rows 372 and 373, which does not affect the result because no row here
            ' reads another row's column 0.
            Parameter_array_SGC421_R3(366, 0) = frmGenerator.cbCTLocation.SelectedIndex
            Parameter_array_SGC421_R3(367, 0) = frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex
            Parameter_array_SGC421_R3(368, 0) = CType(frmGenerator.udFanCtRatio.Value * Parameter_array_SGC421_R3(368, 5), UInt16)
            Parameter_array_SGC421_R3(369, 0) = frmGenerator.cbFanHighAction.SelectedIndex
            Parameter_array_SGC421_R3(370, 0) = CType(frmGenerator.udFanHighThreshold.Value * Parameter_array_SGC421_R3(370, 5), UInt16)
            Parameter_array_SGC421_R3(372, 0) = frmGenerator.cbFanLowAction.SelectedIndex
            Parameter_array_SGC421_R3(373, 0) = CType(frmGenerator.udFanLowThreshold.Value * Parameter_array_SGC421_R3(373, 5), UInt16)
            Parameter_array_SGC421_R3(371, 0) = CType(frmGenerator.udFanCurrDelay.Value * Parameter_array_SGC421_R3(371, 5), UInt16)
            ' Row 374, from udGenRate, follows the fan group, and the overload rows start at 375.
            Parameter_array_SGC421_R3(374, 0) = CType(frmGenerator.udGenRate.Value * Parameter_array_SGC421_R3(374, 5), UInt16)

            ' Overload and unbalance each store an action index, a scaled threshold and a scaled
            ' delay, in rows 375 to 377 and rows 378 to 380.
            Parameter_array_SGC421_R3(375, 0) = frmGenerator.cbOLAction.SelectedIndex
            Parameter_array_SGC421_R3(376, 0) = CType(frmGenerator.udLoadMonTh.Value * Parameter_array_SGC421_R3(376, 5), UInt16)
            Parameter_array_SGC421_R3(377, 0) = CType(frmGenerator.udOLDelay.Value * Parameter_array_SGC421_R3(377, 5), UInt16)
            Parameter_array_SGC421_R3(378, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            Parameter_array_SGC421_R3(379, 0) = CType(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_SGC421_R3(379, 5), UInt16)
            Parameter_array_SGC421_R3(380, 0) = CType(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_SGC421_R3(380, 5), UInt16)
            Parameter_array_SGC421_R3(381, 0) = CType(frmGenerator.chExtOLTripEn.CheckState, UInt16)
            Parameter_array_SGC421_R3(382, 0) = CType(frmGenerator.udExtOLTripThresh.Value * Parameter_array_SGC421_R3(382, 5), UInt16)

            '------------------------------------------------------Mains------------------------------------
            Parameter_array_SGC421_R3(383, 0) = CType(frmMains.chMainsMonEn.CheckState, UInt16)
            ' The mains rows run from 383 to 399. The system and phase-rotation action store list
            ' indexes, and the rest are check-box states and scaled limits.
            Parameter_array_SGC421_R3(384, 0) = frmMains.cbMainsSys11.SelectedIndex
            Parameter_array_SGC421_R3(385, 0) = CType(frmMains.cbMainsPhRevDetection.CheckState, UInt16)
            Parameter_array_SGC421_R3(386, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            Parameter_array_SGC421_R3(387, 0) = CType(frmMains.chMainsPartialHealthyDetect.CheckState, UInt16)
            Parameter_array_SGC421_R3(388, 0) = CType(frmMains.chUVEnable.CheckState, UInt16)
            ' Each trip row reads its return row's multiplier, and each return row reads its trip
            ' row's. Row 389 uses row 390's, row 390 uses row 389's, and the same swap holds for
            ' 392 and 393, 395 and 396, and 398 and 399. When a pair's multipliers are equal, the
            ' stored value is the same either way; for example, 180 at 10 stores 1800.
            Parameter_array_SGC421_R3(389, 0) = CType(frmMains.udUVTrip.Value * Parameter_array_SGC421_R3(390, 5), UInt16)
            Parameter_array_SGC421_R3(390, 0) = CType(frmMains.udUVReturn.Value * Parameter_array_SGC421_R3(389, 5), UInt16)
            Parameter_array_SGC421_R3(391, 0) = CType(frmMains.chOVEnable.CheckState, UInt16)
            Parameter_array_SGC421_R3(392, 0) = CType(frmMains.udOVTrip.Value * Parameter_array_SGC421_R3(393, 5), UInt16)
            Parameter_array_SGC421_R3(393, 0) = CType(frmMains.udOVReturn.Value * Parameter_array_SGC421_R3(392, 5), UInt16)
            Parameter_array_SGC421_R3(394, 0) = CType(frmMains.chUFEnable.CheckState, UInt16)
            Parameter_array_SGC421_R3(395, 0) = CType(frmMains.udUFTrip.Value * Parameter_array_SGC421_R3(396, 5), UInt16)
            Parameter_array_SGC421_R3(396, 0) = CType(frmMains.udUFReturn.Value * Parameter_array_SGC421_R3(395, 5), UInt16)
            Parameter_array_SGC421_R3(397, 0) = CType(frmMains.chOFEnable.CheckState, UInt16)
            Parameter_array_SGC421_R3(398, 0) = CType(frmMains.udOFTrip.Value * Parameter_array_SGC421_R3(399, 5), UInt16)
            Parameter_array_SGC421_R3(399, 0) = CType(frmMains.udOFReturn.Value * Parameter_array_SGC421_R3(398, 5), UInt16)

            '------------------------------------------------------Engine-----------------------------------------
            Parameter_array_SGC421_R3(400, 0) = CType(frmEngine.udStartAttempts.Value * Parameter_array_SGC421_R3(400, 5), UInt16)
            ' The engine rows run from 400 to 430. udStartAttempts is scaled like a threshold, so
            ' a multiplier of 1 stores the count unchanged.
            Parameter_array_SGC421_R3(401, 0) = CType(frmEngine.chDisOil.CheckState, UInt16)
            Parameter_array_SGC421_R3(402, 0) = CType(frmEngine.udDisOilTh.Value * Parameter_array_SGC421_R3(402, 5), UInt16)
            Parameter_array_SGC421_R3(403, 0) = CType(frmEngine.chPresMonStartSwitch.CheckState, UInt16)
            Parameter_array_SGC421_R3(404, 0) = CType(frmEngine.chPresMonStartSensor.CheckState, UInt16)
            Parameter_array_SGC421_R3(405, 0) = CType(frmEngine.chDisOilSwitch.CheckState, UInt16)
            Parameter_array_SGC421_R3(406, 0) = CType(frmEngine.udPresTranTime.Value * Parameter_array_SGC421_R3(406, 5), UInt16)
            Parameter_array_SGC421_R3(407, 0) = CType(frmEngine.udDisFreq.Value * Parameter_array_SGC421_R3(407, 5), UInt16)
            Parameter_array_SGC421_R3(408, 0) = CType(frmEngine.udDisSpeed.Value * Parameter_array_SGC421_R3(408, 5), UInt16)
            ' cbChrgAltVolten is read through CheckState, so it stores 0, 1 or 2 like the check
            ' boxes around it.
            Parameter_array_SGC421_R3(409, 0) = CType(frmEngine.cbChrgAltVolten.CheckState, UInt16)
            Parameter_array_SGC421_R3(410, 0) = CType(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_SGC421_R3(410, 5), UInt16)
            ' The engine speed source is stored as a list index, and udTeeth then stores a scaled
            ' count in row 412.
            Parameter_array_SGC421_R3(411, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            Parameter_array_SGC421_R3(412, 0) = CType(frmEngine.udTeeth.Value * Parameter_array_SGC421_R3(412, 5), UInt16)
            ' Row 413 is the only enable check box in rows 413 to 417; it precedes the first
            ' threshold and delay, while rows 416 and 417 have no enable row of their own here.
            Parameter_array_SGC421_R3(413, 0) = CType(frmEngine.chUSShut.CheckState, UInt16)
            Parameter_array_SGC421_R3(414, 0) = CType(frmEngine.udUSShutTh.Value * Parameter_array_SGC421_R3(414, 5), UInt16)
            Parameter_array_SGC421_R3(415, 0) = CType(frmEngine.udUSShutDelay.Value * Parameter_array_SGC421_R3(415, 5), UInt16)
            Parameter_array_SGC421_R3(416, 0) = CType(frmEngine.udOSShutTh.Value * Parameter_array_SGC421_R3(416, 5), UInt16)
            Parameter_array_SGC421_R3(417, 0) = CType(frmEngine.udOSShutDelay.Value * Parameter_array_SGC421_R3(417, 5), UInt16)

            '; Engine, Overspeed 2 Limit

            Parameter_array_SGC421_R3(418, 0) = CType(frmEngine.udOvrSpdLmit2.Value * Parameter_array_SGC421_R3(418, 5), UInt16)
            ' The battery limits each store an action index, a scaled threshold and a scaled
            ' delay: low in rows 419 to 421 and high in rows 422 to 424.
            Parameter_array_SGC421_R3(419, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_SGC421_R3(420, 0) = CType(frmEngine.udLowBatTh.Value * Parameter_array_SGC421_R3(420, 5), UInt16)
            Parameter_array_SGC421_R3(421, 0) = CType(frmEngine.udLowBatDelay.Value * Parameter_array_SGC421_R3(421, 5), UInt16)

            Parameter_array_SGC421_R3(422, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_SGC421_R3(423, 0) = CType(frmEngine.udHighBatTh.Value * Parameter_array_SGC421_R3(423, 5), UInt16)
            Parameter_array_SGC421_R3(424, 0) = CType(frmEngine.udHighBatDelay.Value * Parameter_array_SGC421_R3(424, 5), UInt16)


            ' Rows 425 to 427 follow the same action, threshold and delay pattern. Rows 428 to 430
            ' then hold a scaled time, an enable and a scaled temperature.
            Parameter_array_SGC421_R3(425, 0) = frmEngine.cbCAAction.SelectedIndex
            Parameter_array_SGC421_R3(426, 0) = CType(frmEngine.udCAFailTh.Value * Parameter_array_SGC421_R3(426, 5), UInt16)
            Parameter_array_SGC421_R3(427, 0) = CType(frmEngine.udCADelay.Value * Parameter_array_SGC421_R3(427, 5), UInt16)
            Parameter_array_SGC421_R3(428, 0) = CType(frmEngine.udPHTime.Value * Parameter_array_SGC421_R3(428, 5), UInt16)
            Parameter_array_SGC421_R3(429, 0) = CType(frmEngine.chPHTempEn.CheckState, UInt16)
            Parameter_array_SGC421_R3(430, 0) = CType(frmEngine.udPHTemp.Value * Parameter_array_SGC421_R3(430, 5), UInt16)


            ' Rows 431 to 465 come from the EngNew and level controls. Check boxes store 0, 1 or
            ' 2, list boxes store their index, and spin boxes are scaled by their own row.
            Parameter_array_SGC421_R3(431, 0) = frmEngine.cbEngNewEngType.SelectedIndex
            Parameter_array_SGC421_R3(432, 0) = CType(frmEngine.chEngNewLOP.CheckState, UInt16)
            Parameter_array_SGC421_R3(433, 0) = CType(frmEngine.chEngNewCoolTemp.CheckState, UInt16)
            Parameter_array_SGC421_R3(434, 0) = CType(frmEngine.chEngNewEngSpeed.CheckState, UInt16)
            Parameter_array_SGC421_R3(435, 0) = CType(frmEngine.chEngNewRunHrs.CheckState, UInt16)
            Parameter_array_SGC421_R3(436, 0) = CType(frmEngine.chEngNewBattVolt.CheckState, UInt16)
            Parameter_array_SGC421_R3(437, 0) = CType(frmEngine.chEngNewSpeed.CheckState, UInt16)
            Parameter_array_SGC421_R3(438, 0) = CType(frmEngine.udEngNewEngReqSpeed.Value * Parameter_array_SGC421_R3(438, 5), UInt16)
            Parameter_array_SGC421_R3(439, 0) = CType(frmEngine.chEngNewStartStop.CheckState, UInt16)
            Parameter_array_SGC421_R3(440, 0) = CType(frmEngine.chEngNewPreheat.CheckState, UInt16)
            ' udEngNewEngSGCAddress and udEngNewEngECUAddress are scaled by their rows'
            ' multipliers like thresholds, so a multiplier of 1 stores the address unchanged.
            Parameter_array_SGC421_R3(441, 0) = CType(frmEngine.udEngNewEngSGCAddress.Value * Parameter_array_SGC421_R3(441, 5), UInt16)

            Parameter_array_SGC421_R3(442, 0) = CType(frmEngine.udEngNewEngECUAddress.Value * Parameter_array_SGC421_R3(442, 5), UInt16)
            ' Five groups follow, each holding an action index, an activation index and a scaled
            ' delay: rows 443 to 445, 446 to 448, 449 to 451, 452 to 454 and 455 to 457.
            Parameter_array_SGC421_R3(443, 0) = frmEngine.cbEngNewComFailAct.SelectedIndex
            Parameter_array_SGC421_R3(444, 0) = frmEngine.cbEngNewComFailActiv.SelectedIndex
            Parameter_array_SGC421_R3(445, 0) = CType(frmEngine.udEngNewComFailActivDelay.Value * Parameter_array_SGC421_R3(445, 5), UInt16)

            Parameter_array_SGC421_R3(446, 0) = frmEngine.cbEngNewAmberAct.SelectedIndex
            Parameter_array_SGC421_R3(447, 0) = frmEngine.cbEngNewAmberActiv.SelectedIndex
            Parameter_array_SGC421_R3(448, 0) = CType(frmEngine.udEngNewAmberDelay.Value * Parameter_array_SGC421_R3(448, 5), UInt16)

            Parameter_array_SGC421_R3(449, 0) = frmEngine.cbEngNewRedAct.SelectedIndex
            Parameter_array_SGC421_R3(450, 0) = frmEngine.cbEngNewRedActiv.SelectedIndex
            Parameter_array_SGC421_R3(451, 0) = CType(frmEngine.udEngNewRedDelay.Value * Parameter_array_SGC421_R3(451, 5), UInt16)

            Parameter_array_SGC421_R3(452, 0) = frmEngine.cbEngNewMalfunAct.SelectedIndex
            Parameter_array_SGC421_R3(453, 0) = frmEngine.cbEngNewMalfunActiv.SelectedIndex
            Parameter_array_SGC421_R3(454, 0) = CType(frmEngine.udEngNewMalfunDelay.Value * Parameter_array_SGC421_R3(454, 5), UInt16)

            Parameter_array_SGC421_R3(455, 0) = frmEngine.cbEngNewProtectAct.SelectedIndex
            Parameter_array_SGC421_R3(456, 0) = frmEngine.cbEngNewProtectActiv.SelectedIndex
            Parameter_array_SGC421_R3(457, 0) = CType(frmEngine.udEngNewProtectDelay.Value * Parameter_array_SGC421_R3(457, 5), UInt16)

            ' The level limits pair an enable with a scaled threshold in four pairs: 458 and 459,
            ' 460 and 461, 462 and 463, and 464 and 465.
            Parameter_array_SGC421_R3(458, 0) = CType(frmEngine.chEngLowLvlShut.CheckState, UInt16)
            Parameter_array_SGC421_R3(459, 0) = CType(frmEngine.udEngLowLvlShutThresh.Value * Parameter_array_SGC421_R3(459, 5), UInt16)
            Parameter_array_SGC421_R3(460, 0) = CType(frmEngine.chEngLowLvlWar.CheckState, UInt16)
            Parameter_array_SGC421_R3(461, 0) = CType(frmEngine.udEngLowLvlWarThresh.Value * Parameter_array_SGC421_R3(461, 5), UInt16)

            Parameter_array_SGC421_R3(462, 0) = CType(frmEngine.chEngHighLvlShut.CheckState, UInt16)
            Parameter_array_SGC421_R3(463, 0) = CType(frmEngine.udEngHighLvlShutThresh.Value * Parameter_array_SGC421_R3(463, 5), UInt16)
            Parameter_array_SGC421_R3(464, 0) = CType(frmEngine.chEngHighLvlWar.CheckState, UInt16)
            Parameter_array_SGC421_R3(465, 0) = CType(frmEngine.udEngHighLvlWarThresh.Value * Parameter_array_SGC421_R3(465, 5), UInt16)

            ' The maintenance rows 466 to 470 hold an action index, a scaled hours value and then
            ' the due date split into day, month and year.
            Parameter_array_SGC421_R3(466, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            Parameter_array_SGC421_R3(467, 0) = CType(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_SGC421_R3(467, 5), UInt16)
            ' Day, month and year each pass through their row's multiplier. The year fits UInt16
            ' only while year × multiplier stays at or below 65535.
            Parameter_array_SGC421_R3(468, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_SGC421_R3(468, 5), UInt16)
            ' Month is 1 to 12 and Day is 1 to 31. They therefore fit UInt16 for any multiplier up
            ' to 5461 for the month and 2114 for the day.
            Parameter_array_SGC421_R3(469, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_SGC421_R3(469, 5), UInt16)
            Parameter_array_SGC421_R3(470, 0) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_SGC421_R3(470, 5), UInt16)
            '-----------------------------------------------Governor---------------------------------------

            Parameter_array_SGC421_R3(471, 0) = frmGovernor.cbGovActApp.SelectedIndex
            ' The governor rows run from 471 to 529 and are mostly scaled spin-box values. Rows
            ' 471, 473 and 474 store list indexes, and row 505 comes from item text.
            Parameter_array_SGC421_R3(472, 0) = CType(frmGovernor.udActSpeed1.Value * Parameter_array_SGC421_R3(472, 5), UInt16)

            Parameter_array_SGC421_R3(473, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_SGC421_R3(474, 0) = frmGovernor.cbGoverningModepGen1.SelectedIndex
            ' Rows 475 to 482 take the udEco spin boxes, each scaled by its own row's multiplier.
            Parameter_array_SGC421_R3(475, 0) = CType(frmGovernor.udEcoRPMRecovery.Value * Parameter_array_SGC421_R3(475, 5), UInt16)
            Parameter_array_SGC421_R3(476, 0) = CType(frmGovernor.udEcoLowVoltRec.Value * Parameter_array_SGC421_R3(476, 5), UInt16)
            Parameter_array_SGC421_R3(477, 0) = CType(frmGovernor.udEcoLowLoadEntry.Value * Parameter_array_SGC421_R3(477, 5), UInt16)
            Parameter_array_SGC421_R3(478, 0) = CType(frmGovernor.udEcoLowLoadExit.Value * Parameter_array_SGC421_R3(478, 5), UInt16)
            Parameter_array_SGC421_R3(479, 0) = CType(frmGovernor.udEcoRecovTime.Value * Parameter_array_SGC421_R3(479, 5), UInt16)
            Parameter_array_SGC421_R3(480, 0) = CType(frmGovernor.udEcoLowSatuVolt.Value * Parameter_array_SGC421_R3(480, 5), UInt16)
            Parameter_array_SGC421_R3(481, 0) = CType(frmGovernor.udEcoStepUpRate.Value * Parameter_array_SGC421_R3(481, 5), UInt16)
            Parameter_array_SGC421_R3(482, 0) = CType(frmGovernor.udEcoStepDownRate.Value * Parameter_array_SGC421_R3(482, 5), UInt16)

            ' This table has eleven points, not ten: rows 483 to 504, so row 505 below is the next
            ' setting. Every point uses the multipliers from rows 483 and 484. Both values convert
            ' to UInt16, so a negative entry fails the routine.
            For j = 0 To 10
                ' Unlike the sensor tables, x here is parsed as Double and scaled, so decimal
                ' entries are accepted. For example, 1.5 with a multiplier of 10 stores 15.
                Parameter_array_SGC421_R3(483 + (2 * j), 0) = CType(Double.Parse(frmGovernor.tbRpmLoadx(j).Text) * Parameter_array_SGC421_R3(483, 5), UInt16)
                Parameter_array_SGC421_R3(484 + (2 * j), 0) = CType(Double.Parse(frmGovernor.tbRpmLoady(j).Text) * Parameter_array_SGC421_R3(484, 5), UInt16)
            Next

            ' The set-speed selection is stored from the item text, like the input and output
            ' sources.
            Parameter_array_SGC421_R3(505, 0) = GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString, 202)
            Parameter_array_SGC421_R3(506, 0) = CType(frmGovernor.udDroop1.Value * Parameter_array_SGC421_R3(506, 5), UInt16)

            ' Rows 507 to 514 hold the udGen set speed, Kp, Ki, Kd, dither, trigger and load and
            ' unload factors, and rows 515 to 522 hold the same eight udEng settings in the same
            ' order. Each is scaled by its own row; for example, a Kp of 0.25 with a multiplier of
            ' 100 stores 25.
            Parameter_array_SGC421_R3(507, 0) = CType(frmGovernor.udGenSetSpeed.Value * Parameter_array_SGC421_R3(507, 5), UInt16)
            Parameter_array_SGC421_R3(508, 0) = CType(frmGovernor.udGenPIDKp.Value * Parameter_array_SGC421_R3(508, 5), UInt16)
            Parameter_array_SGC421_R3(509, 0) = CType(frmGovernor.udGenPIDKi.Value * Parameter_array_SGC421_R3(509, 5), UInt16)
            Parameter_array_SGC421_R3(510, 0) = CType(frmGovernor.udGenPIDKd.Value * Parameter_array_SGC421_R3(510, 5), UInt16)
            Parameter_array_SGC421_R3(511, 0) = CType(frmGovernor.udGenDither.Value * Parameter_array_SGC421_R3(511, 5), UInt16)
            Parameter_array_SGC421_R3(512, 0) = CType(frmGovernor.udGenGSTrigger.Value * Parameter_array_SGC421_R3(512, 5), UInt16)
            Parameter_array_SGC421_R3(513, 0) = CType(frmGovernor.udGenLoadFact.Value * Parameter_array_SGC421_R3(513, 5), UInt16)
            Parameter_array_SGC421_R3(514, 0) = CType(frmGovernor.udGenUnloadFact.Value * Parameter_array_SGC421_R3(514, 5), UInt16)
            Parameter_array_SGC421_R3(515, 0) = CType(frmGovernor.udEngSetSpeed.Value * Parameter_array_SGC421_R3(515, 5), UInt16)
            Parameter_array_SGC421_R3(516, 0) = CType(frmGovernor.udEngPIDKp.Value * Parameter_array_SGC421_R3(516, 5), UInt16)
            Parameter_array_SGC421_R3(517, 0) = CType(frmGovernor.udEngPIDKi.Value * Parameter_array_SGC421_R3(517, 5), UInt16)
            Parameter_array_SGC421_R3(518, 0) = CType(frmGovernor.udEngPIDKd.Value * Parameter_array_SGC421_R3(518, 5), UInt16)
            Parameter_array_SGC421_R3(519, 0) = CType(frmGovernor.udEngDither.Value * Parameter_array_SGC421_R3(519, 5), UInt16)
            Parameter_array_SGC421_R3(520, 0) = CType(frmGovernor.udEngGSTrigger.Value * Parameter_array_SGC421_R3(520, 5), UInt16)
            Parameter_array_SGC421_R3(521, 0) = CType(frmGovernor.udEngLoadFact.Value * Parameter_array_SGC421_R3(521, 5), UInt16)
            Parameter_array_SGC421_R3(522, 0) = CType(frmGovernor.udEngUnloadFact.Value * Parameter_array_SGC421_R3(522, 5), UInt16)
            ' Rows 523 to 529 complete the governor block. All are scaled by their own rows and
            ' must stay between 0 and 65535.
            Parameter_array_SGC421_R3(523, 0) = CType(frmGovernor.udCrankBoost1.Value * Parameter_array_SGC421_R3(523, 5), UInt16)
            Parameter_array_SGC421_R3(524, 0) = CType(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_SGC421_R3(524, 5), UInt16)
            Parameter_array_SGC421_R3(525, 0) = CType(frmGovernor.udInitLowSpd.Value * Parameter_array_SGC421_R3(525, 5), UInt16)
            Parameter_array_SGC421_R3(526, 0) = CType(frmGovernor.udPidTrigSpd.Value * Parameter_array_SGC421_R3(526, 5), UInt16)
            Parameter_array_SGC421_R3(527, 0) = CType(frmGovernor.udRampUpTime.Value * Parameter_array_SGC421_R3(527, 5), UInt16)
            Parameter_array_SGC421_R3(528, 0) = CType(frmGovernor.udPIDOnTime.Value * Parameter_array_SGC421_R3(528, 5), UInt16)
            Parameter_array_SGC421_R3(529, 0) = CType(frmGovernor.udRunSteps.Value * Parameter_array_SGC421_R3(529, 5), UInt16)


            ' ReDim without Preserve discards whatever names the array held. Entries 0 to 8 come
            ' from the digital-input screen, 9 to 19 from the sensor screen, and 20 is the profile
            ' id.
            ReDim Aux_Inputs_Strings32(21)
            ' numberOfBlanks holds the column where each name is inserted. Assigning the Double
            ' result of the / division to this Integer rounds it.
            Dim numberOfBlanks As Integer
            ' The loop fills entries 0 to 20 with blanks because ReDim leaves them as Nothing, and
            ' calling Remove on Nothing would throw.
            For x As Integer = 0 To 20
                ' Each entry starts as 32 spaces, the fixed width of a stored name.
                Aux_Inputs_Strings32(x) = "                                "
            Next
            ' Length is 32, so 32 / 2 gives 16 and the next line gives 16 - 16 = 0. Every name
            ' therefore starts at column 0, with the remaining blanks after it. Each entry below
            ' repeats this pair of lines and gets the same result.
            numberOfBlanks = Aux_Inputs_Strings32(0).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            ' Removing exactly as many blanks as the name has characters, then inserting the name,
            ' keeps each entry at 32 characters. For example, a 10-character name leaves 22
            ' trailing blanks. An empty name removes nothing and leaves 32 blanks. A name longer
            ' than 32 makes Remove throw ArgumentOutOfRangeException, and the Catch turns that
            ' into a False result.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).Remove(numberOfBlanks, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).Insert(numberOfBlanks, DigitalInputs.tbDIAName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(1).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            ' Entry 1 holds input B's name. The same remove-and-insert steps produce, for example,
            ' "Door" followed by 28 blanks.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).Remove(numberOfBlanks, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).Insert(numberOfBlanks, DigitalInputs.tbDIBName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(2).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).Remove(numberOfBlanks, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).Insert(numberOfBlanks, DigitalInputs.tbDICName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(3).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).Remove(numberOfBlanks, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).Insert(numberOfBlanks, DigitalInputs.tbDIDName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(4).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).Remove(numberOfBlanks, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).Insert(numberOfBlanks, DigitalInputs.tbDIEName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(5).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).Remove(numberOfBlanks, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).Insert(numberOfBlanks, DigitalInputs.tbDI2FName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(6).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).Remove(numberOfBlanks, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).Insert(numberOfBlanks, DigitalInputs.tbDI2GName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(7).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).Remove(numberOfBlanks, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).Insert(numberOfBlanks, DigitalInputs.tbDI2HName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(8).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).Remove(numberOfBlanks, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).Insert(numberOfBlanks, DigitalInputs.tbDI2IName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(9).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            ' Entries 9 to 19 come from the sensor calibration screen, starting with tbDIFName.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).Remove(numberOfBlanks, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).Insert(numberOfBlanks, InputSensorCalib.tbDIFName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(10).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            ' Entry 10 is the name for the input whose source is stored in row 107.
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).Remove(numberOfBlanks, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).Insert(numberOfBlanks, InputSensorCalib.tbDIHName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(11).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            ' Entry 11 pairs with the engine temperature input rows 142 to 146.
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).Remove(numberOfBlanks, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).Insert(numberOfBlanks, InputSensorCalib.tbEngTempDIName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(12).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            ' Entry 12 pairs with rows 169 to 173.
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).Remove(numberOfBlanks, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).Insert(numberOfBlanks, InputSensorCalib.tbDIMName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(13).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            ' Entry 13 pairs with rows 205 to 209.
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).Remove(numberOfBlanks, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).Insert(numberOfBlanks, InputSensorCalib.tbDINName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(14).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            ' Entry 14 pairs with rows 237 to 241.
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).Remove(numberOfBlanks, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).Insert(numberOfBlanks, InputSensorCalib.tbDIOName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(15).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            ' Entry 15 pairs with rows 269 to 273.
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).Remove(numberOfBlanks, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).Insert(numberOfBlanks, InputSensorCalib.tbS4DigitalInputName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(16).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            ' Entries 16 to 19 hold the S1 to S4 auxiliary names, in that order.
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).Remove(numberOfBlanks, InputSensorCalib.tbS1AuxiliaryName.Text.Length)
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).Insert(numberOfBlanks, InputSensorCalib.tbS1AuxiliaryName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(17).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).Remove(numberOfBlanks, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).Insert(numberOfBlanks, InputSensorCalib.tbS2AuxName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(18).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).Remove(numberOfBlanks, InputSensorCalib.tbS3AuxSensorAlarmName.Text.Length)
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).Insert(numberOfBlanks, InputSensorCalib.tbS3AuxSensorAlarmName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(19).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).Remove(numberOfBlanks, InputSensorCalib.tbS4AuxSensorAlarmName.Text.Length)
            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).Insert(numberOfBlanks, InputSensorCalib.tbS4AuxSensorAlarmName.Text)

            numberOfBlanks = Aux_Inputs_Strings32(20).Length / 2
            numberOfBlanks = 16 - numberOfBlanks
            ' Entry 20 holds the profile id. A 32-character id fills the entry exactly, because
            ' Remove(0, 32) empties the string and Insert puts the id back at column 0.
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).Remove(numberOfBlanks, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).Insert(numberOfBlanks, frmModule.tbProfileId.Text)



        Catch
            ' Every exception type ends here, and the caller receives only False. The exception
            ' itself is discarded, so the caller cannot tell which setting failed.
            Return False
        End Try
        ' Reached only when every assignment and name above succeeded.
        Return True
    End Function


End Module
