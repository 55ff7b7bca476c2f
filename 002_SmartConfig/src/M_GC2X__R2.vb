' Reads every setting of this controller model from the application's configuration forms into
' column 0 of Parameter_array_GC2X_R2, then builds the fixed-width name strings in
' Aux_Inputs_Strings. Column 5 of a row serves as that row's scale factor. A numeric box value is
' multiplied by it and rounded into a 16-bit integer, so those factors must already be filled in
' before FinaliseConfiguration_GC2X_R2 runs. Check boxes, list positions, packed clock times and
' ten- or eleven-point curves fill the other rows, section by section in the order of the forms.
' Any exception stops the work and makes the function return False; otherwise it returns True.
Partial Module M_GC2X__R2
    ''' <summary>
    ''' Values of ProductProperties.GoverningMode: 0 no governing, 2 Econoseek (as the sibling
    ''' revisions test them).
    ''' </summary>
    Friend Enum ENUM_GOV_MODE
        ID_GOV_MODE_NONE = 0
        ID_GOV_MODE_ECONOSEEK = 2
    End Enum

    Dim NightModeStartHour As Integer = 0
    Dim NightModeStartMin As Integer = 0
    ''' <summary>
    ''' Packed night-mode start time (hour × 100 + minute), written by
    ''' FinaliseConfiguration_GC2X_R2. As a module field it keeps the last value after the function
    ''' returns.
    ''' </summary>
    Dim NightModeStartTime As Integer = 0
    ' Source and event texts of this model: the same list as its sibling revision.
    Friend EventLogArray_2X_R2() As String = CType(M_GC2X__R1.EventLogArray_2X_R1.Clone(), String())

    ''' <summary>
    ''' Stands for a row and parameter index in this model's functions; their neighbouring rows give it.
    ''' </summary>
    Friend Const NumberOfAuxiliaryStings As Integer = 21

    '----------------------------------------------------------------------
    Public Function FinaliseConfiguration_GC2X_R2() As Boolean
        ' One loop counter serves every curve loop below; each For header resets it, so no loop
        ' depends on the value another one left behind.
        Dim i As Integer
        ' Everything from here to the Catch runs under one handler. A bad number in a text box
        ' (Parse), an empty list (ToString on a Nothing SelectedItem), a scaled value outside the
        ' 16-bit target range, or a name too long for its 20-character slot all end in the Catch
        ' and return False. Rows already written before the failure keep their new values and
        ' nothing is restored, so after a False result the array can be half updated.
        Try

            ' The start times and durations of schedules 1 and 2, as packed hour-minute codes. The
            ' zero starting values are always overwritten before use.
            Dim SchedStartTime2 As Integer = 0
            Dim SchedStartTime1 As Integer = 0
            Dim SchedDuration2 As Integer = 0
            Dim SchedDuration1 As Integer = 0


            '================================
            '' General
            Parameter_array_GC2X_R2(0, 0) = frmModule.cbPowerOnMode.SelectedIndex
            ' Plain selections are stored as they are. SelectedIndex gives the zero-based position
            ' in the list, and Convert.ToUInt16 of a CheckState gives 0 for Unchecked, 1 for
            ' Checked and 2 for Indeterminate.
            Parameter_array_GC2X_R2(1, 0) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_GC2X_R2(2, 0) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_GC2X_R2(3, 0) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            Parameter_array_GC2X_R2(4, 0) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            Parameter_array_GC2X_R2(5, 0) = frmModule.cbLanguage.SelectedIndex
            ' Contrast is stored without a scale factor. Convert.ToInt16 rounds a fractional box
            ' value to the nearest whole number, with halves going to the even neighbour, and
            ' throws outside -32768 to 32767.
            Parameter_array_GC2X_R2(6, 0) = Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_GC2X_R2(7, 0) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            Parameter_array_GC2X_R2(8, 0) = frmModule.cbCommMode.SelectedIndex
            Parameter_array_GC2X_R2(9, 0) = Convert.ToUInt16(frmModule.udMBSlave.Value)
            ' Baud rate, parity and language are stored as list positions, so the number each one
            ' sends depends entirely on the order of the items in those lists.
            Parameter_array_GC2X_R2(10, 0) = frmModule.cbMBBaudrate.SelectedIndex
            Parameter_array_GC2X_R2(11, 0) = frmModule.cbParityBit.SelectedIndex
            Parameter_array_GC2X_R2(12, 0) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            ' Scaled rows multiply the box value by that row's own column-5 factor and round the
            ' result into UInt16. With a factor of 10, a threshold of 12.5 becomes 125. A negative
            ' product, or one above 65535, throws OverflowException and ends in the Catch.
            Parameter_array_GC2X_R2(13, 0) = Convert.ToUInt16(frmModule.udBtsTh.Value * Parameter_array_GC2X_R2(13, 5))
            Parameter_array_GC2X_R2(14, 0) = Convert.ToUInt16(frmModule.udBtsDelay.Value * Parameter_array_GC2X_R2(14, 5))
            Parameter_array_GC2X_R2(15, 0) = Convert.ToUInt16(frmModule.udBtsDGDuratn.Value * Parameter_array_GC2X_R2(15, 5))
            Parameter_array_GC2X_R2(16, 0) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' The cyclic on and off times use Convert.ToInt16. After scaling, these two rows
            ' therefore take the signed range -32768 to 32767 rather than the unsigned range used
            ' by most rows.
            Parameter_array_GC2X_R2(17, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC2X_R2(17, 5))
            Parameter_array_GC2X_R2(18, 0) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC2X_R2(18, 5))
            ' Schedule 1 uses six rows, 19 to 24: enable, occurrence, day, start time, duration
            ' and load enable.
            Parameter_array_GC2X_R2(19, 0) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            Parameter_array_GC2X_R2(20, 0) = frmModule.cbShedOccur1.SelectedIndex
            ' With occurrence index 1, the day row holds a weekday list position; any other
            ' occurrence stores the month-day number instead. The same row therefore has two
            ' meanings, depending on row 20. For example, occurrence 1 with the third weekday
            ' selected stores 2, while another occurrence with day 15 stores 15.
            If Parameter_array_GC2X_R2(20, 0) = 1 Then
                Parameter_array_GC2X_R2(NumberOfAuxiliaryStings, 0) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                Parameter_array_GC2X_R2(NumberOfAuxiliaryStings, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If


            ' Clock times are packed as hour × 100 + minute, so 14:35 becomes 1435 and 00:05
            ' becomes 5. The largest result, 2359, fits easily in UInt16. The date part of the
            ' picker is ignored.
            SchedStartTime1 = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' Durations use the same packing from two separate boxes: 2 hours and 30 minutes give
            ' 230. The Decimal box values are combined as numbers and then narrowed into the
            ' Integer variable.
            SchedDuration1 = frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value

            ' Both packed values pass through ToUInt16, which throws if either is negative or
            ' above 65535. A duration of 99 hours 59 minutes, packed as 9959, still fits.
            Parameter_array_GC2X_R2(22, 0) = Convert.ToUInt16(SchedStartTime1)
            Parameter_array_GC2X_R2(23, 0) = Convert.ToUInt16(SchedDuration1)
            Parameter_array_GC2X_R2(24, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)
            ' Schedule 2 repeats schedule 1's six-row layout at rows 25 to 30.
            Parameter_array_GC2X_R2(25, 0) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            Parameter_array_GC2X_R2(26, 0) = frmModule.cbShedOccur2.SelectedIndex
            ' The same weekday/month-day choice as schedule 1, keyed on row 26 and writing row 27.
            If Parameter_array_GC2X_R2(26, 0) = 1 Then
                Parameter_array_GC2X_R2(27, 0) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                Parameter_array_GC2X_R2(27, 0) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If


            SchedStartTime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute
            SchedDuration2 = frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value

            Parameter_array_GC2X_R2(28, 0) = Convert.ToUInt16(SchedStartTime2)
            Parameter_array_GC2X_R2(29, 0) = Convert.ToUInt16(SchedDuration2)
            Parameter_array_GC2X_R2(30, 0) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)

            ' The night-mode start is packed the same way as the schedule times, so 22:30 gives
            ' 2230. It is kept in the module-level field before being copied into row 32.
            NightModeStartTime = frmModule.dpNIghtModeStartTime.Value.Hour * 100 + frmModule.dpNIghtModeStartTime.Value.Minute

            Parameter_array_GC2X_R2(31, 0) = Convert.ToUInt16(frmModule.chNightModeEnable.CheckState)
            Parameter_array_GC2X_R2(32, 0) = Convert.ToUInt16(NightModeStartTime)
            ' The off duration is scaled by row 33's factor and stored signed, like the cyclic on
            ' and off times.
            Parameter_array_GC2X_R2(33, 0) = Convert.ToInt16(frmModule.udNIghtModeOffDuration.Value * Parameter_array_GC2X_R2(33, 5))

            '================================
            '' Digital inputs configuration
            Parameter_array_GC2X_R2(34, 0) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 11)
            ' Nine digital inputs take five consecutive rows each: source, polarity, action,
            ' activation, delay. Input A uses rows 34 to 38 and B uses 39 to 43, continuing up to
            ' the last input at 74 to 78. Each source row is built from the selected item's text
            ' through GetIntegerFromString, with 11 as the second argument. If a source list has
            ' no selected item, ToString is called on Nothing and the function returns False.
            Parameter_array_GC2X_R2(35, 0) = DigitalInputs.cbDIAPolarity.SelectedIndex
            Parameter_array_GC2X_R2(36, 0) = DigitalInputs.cbDIAAction.SelectedIndex
            Parameter_array_GC2X_R2(37, 0) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Only the delay of each input is scaled; the other four rows store raw list
            ' positions.
            Parameter_array_GC2X_R2(38, 0) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC2X_R2(38, 5))

            ' Each input sits exactly five rows after the previous one. The indexes are written
            ' out by hand, so adding a field here means renumbering every later literal index in
            ' this function.
            Parameter_array_GC2X_R2(39, 0) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R2(40, 0) = DigitalInputs.cbDIBPolarity.SelectedIndex
            Parameter_array_GC2X_R2(41, 0) = DigitalInputs.cbDIBAction.SelectedIndex
            Parameter_array_GC2X_R2(42, 0) = DigitalInputs.cbDIBActiv.SelectedIndex
            Parameter_array_GC2X_R2(43, 0) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC2X_R2(43, 5))

            Parameter_array_GC2X_R2(44, 0) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R2(45, 0) = DigitalInputs.cbDICPolarity.SelectedIndex
            Parameter_array_GC2X_R2(46, 0) = DigitalInputs.cbDICAction.SelectedIndex
            Parameter_array_GC2X_R2(47, 0) = DigitalInputs.cbDICActiv.SelectedIndex
            Parameter_array_GC2X_R2(48, 0) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC2X_R2(48, 5))

            Parameter_array_GC2X_R2(49, 0) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R2(50, 0) = DigitalInputs.cbDIDPolarity.SelectedIndex
            Parameter_array_GC2X_R2(51, 0) = DigitalInputs.cbDIDAction.SelectedIndex
            Parameter_array_GC2X_R2(52, 0) = DigitalInputs.cbDIDActiv.SelectedIndex
            Parameter_array_GC2X_R2(53, 0) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC2X_R2(53, 5))

            Parameter_array_GC2X_R2(54, 0) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R2(55, 0) = DigitalInputs.cbDIEPolarity.SelectedIndex
            Parameter_array_GC2X_R2(56, 0) = DigitalInputs.cbDIEAction.SelectedIndex
            Parameter_array_GC2X_R2(57, 0) = DigitalInputs.cbDIEActiv.SelectedIndex
            Parameter_array_GC2X_R2(58, 0) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC2X_R2(58, 5))

            ' The second group of four inputs keeps the same five-row layout, continuing from row
            ' 59.
            Parameter_array_GC2X_R2(59, 0) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R2(60, 0) = DigitalInputs.cbDI2FPolarity.SelectedIndex
            Parameter_array_GC2X_R2(61, 0) = DigitalInputs.cbDI2FAction.SelectedIndex
            Parameter_array_GC2X_R2(62, 0) = DigitalInputs.cbDI2FActiv.SelectedIndex
            Parameter_array_GC2X_R2(63, 0) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * Parameter_array_GC2X_R2(63, 5))

            Parameter_array_GC2X_R2(64, 0) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R2(65, 0) = DigitalInputs.cbDI2GPolarity.SelectedIndex
            Parameter_array_GC2X_R2(66, 0) = DigitalInputs.cbDI2GAction.SelectedIndex
            Parameter_array_GC2X_R2(67, 0) = DigitalInputs.cbDI2GActiv.SelectedIndex
            Parameter_array_GC2X_R2(68, 0) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * Parameter_array_GC2X_R2(68, 5))

            Parameter_array_GC2X_R2(69, 0) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R2(70, 0) = DigitalInputs.cbDI2HPolarity.SelectedIndex
            Parameter_array_GC2X_R2(71, 0) = DigitalInputs.cbDI2HAction.SelectedIndex
            Parameter_array_GC2X_R2(72, 0) = DigitalInputs.cbDI2HActiv.SelectedIndex
            Parameter_array_GC2X_R2(73, 0) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * Parameter_array_GC2X_R2(73, 5))

            Parameter_array_GC2X_R2(74, 0) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R2(75, 0) = DigitalInputs.cbDI2IPolarity.SelectedIndex
            Parameter_array_GC2X_R2(76, 0) = DigitalInputs.cbDI2IAction.SelectedIndex
            Parameter_array_GC2X_R2(77, 0) = DigitalInputs.cbDI2IActiv.SelectedIndex
            ' Row 78 is the last digital-input row; the sensor section starts at row 79.
            Parameter_array_GC2X_R2(78, 0) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * Parameter_array_GC2X_R2(78, 5))

            '================================
            '' Input sensors configuration
            Parameter_array_GC2X_R2(79, 0) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ' The resistive lube-oil sensor occupies rows 79 to 89 here. Its ten-point curve uses
            ' rows 90 to 109, which the shared curve loop fills further down. Its digital-input
            ' fields follow the five-row pattern of the inputs above, at rows 80 to 84.
            Parameter_array_GC2X_R2(80, 0) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R2(81, 0) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            Parameter_array_GC2X_R2(82, 0) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            Parameter_array_GC2X_R2(83, 0) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            Parameter_array_GC2X_R2(84, 0) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC2X_R2(150, 5))
            ' Each sensor carries a shutdown pair and a warning pair, each made of an enable flag
            ' from a check box followed by its scaled threshold.
            Parameter_array_GC2X_R2(85, 0) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_GC2X_R2(86, 0) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC2X_R2(86, 5))
            Parameter_array_GC2X_R2(87, 0) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_GC2X_R2(88, 0) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC2X_R2(88, 5))
            ' The circuit-fault action is stored as a list position and closes the block before
            ' the curve rows.
            Parameter_array_GC2X_R2(89, 0) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            ' Fuel level sensor: rows 110 to 124 here, with curve rows 125 to 144 filled by the
            ' shared loop below.
            Parameter_array_GC2X_R2(110, 0) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            Parameter_array_GC2X_R2(111, 0) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R2(112, 0) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            Parameter_array_GC2X_R2(113, 0) = InputSensorCalib.cbDIHAction.SelectedIndex
            Parameter_array_GC2X_R2(114, 0) = InputSensorCalib.cbDIHActiv.SelectedIndex
            Parameter_array_GC2X_R2(115, 0) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC2X_R2(115, 5))
            Parameter_array_GC2X_R2(116, 0) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            Parameter_array_GC2X_R2(117, 0) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC2X_R2(117, 5))
            Parameter_array_GC2X_R2(118, 0) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_GC2X_R2(119, 0) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC2X_R2(119, 5))
            ' Fuel capacity and the theft threshold are scaled by their own rows' factors; the
            ' theft enable and action rows store raw states.
            Parameter_array_GC2X_R2(120, 0) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC2X_R2(120, 5))
            Parameter_array_GC2X_R2(121, 0) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_GC2X_R2(122, 0) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC2X_R2(122, 5))
            Parameter_array_GC2X_R2(123, 0) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' The reference selection ends the fuel block at row 124, just before the curve that
            ' starts at 125.
            Parameter_array_GC2X_R2(124, 0) = InputSensorCalib.cbFlsReference.SelectedIndex

            ' Engine temperature sensor: rows 145 to 155 here, with curve rows 156 to 175 filled
            ' by the shared loop.
            Parameter_array_GC2X_R2(145, 0) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            Parameter_array_GC2X_R2(146, 0) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R2(147, 0) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            Parameter_array_GC2X_R2(148, 0) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            Parameter_array_GC2X_R2(149, 0) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            Parameter_array_GC2X_R2(150, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC2X_R2(84, 5))
            Parameter_array_GC2X_R2(151, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            Parameter_array_GC2X_R2(152, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC2X_R2(152, 5))
            Parameter_array_GC2X_R2(153, 0) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            Parameter_array_GC2X_R2(154, 0) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC2X_R2(154, 5))
            Parameter_array_GC2X_R2(155, 0) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            ' Sensor S1 uses rows 176 to 191 here. Its fault-action row 187 and its curve at rows
            ' 192 to 211 are filled further down, according to which sensor type is selected.
            Parameter_array_GC2X_R2(176, 0) = InputSensorCalib.cbS1SensorSelection.SelectedIndex
            Parameter_array_GC2X_R2(177, 0) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R2(178, 0) = InputSensorCalib.cbDIMPolarity.SelectedIndex
            Parameter_array_GC2X_R2(179, 0) = InputSensorCalib.cbDIMAction.SelectedIndex
            Parameter_array_GC2X_R2(180, 0) = InputSensorCalib.cbDIMActiv.SelectedIndex
            Parameter_array_GC2X_R2(181, 0) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * Parameter_array_GC2X_R2(181, 5))
            ' The threshold type is a list position, stored next to the shutdown and warning pairs
            ' that follow.
            Parameter_array_GC2X_R2(182, 0) = InputSensorCalib.cbS1AuxThresholdType.SelectedIndex
            Parameter_array_GC2X_R2(183, 0) = Convert.ToUInt16(InputSensorCalib.chS1AuxShutdownEnable.CheckState)
            Parameter_array_GC2X_R2(184, 0) = Convert.ToUInt16(InputSensorCalib.udS1AuxShutdownThreshold.Value * Parameter_array_GC2X_R2(184, 5))
            Parameter_array_GC2X_R2(185, 0) = Convert.ToUInt16(InputSensorCalib.chS1AuxWarningEnable.CheckState)
            Parameter_array_GC2X_R2(186, 0) = Convert.ToUInt16(InputSensorCalib.udS1AuxWarningThreshold.Value * Parameter_array_GC2X_R2(186, 5))

            '' Shelter Temperature Sensor

            'shelter Auxiliary1Threshold
            Parameter_array_GC2X_R2(188, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * Parameter_array_GC2X_R2(188, 5))
            'shelter Auxiliary2Threshold
            Parameter_array_GC2X_R2(189, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * Parameter_array_GC2X_R2(189, 5))
            'shelter Temerature Monitoring Delay
            Parameter_array_GC2X_R2(190, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * Parameter_array_GC2X_R2(190, 5))
            'shelter DG Run Duration
            Parameter_array_GC2X_R2(191, 0) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * Parameter_array_GC2X_R2(191, 5))

            ' The branch is chosen by comparing the selected list text, not its index, so these
            ' literal strings must match the list items exactly. An item that matches neither
            ' string falls to the last branch, which zeroes the curve. The shelter rows 188 to 191
            ' above are written whatever the selection is.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then

                'S1 Aux Sensor
                Parameter_array_GC2X_R2(187, 0) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex

                ' Ten points fill rows 192 to 211. Point i puts its x at 192 + 2i and its y at 193
                ' + 2i, so point 9 lands on rows 210 and 211.
                For i = 0 To 9

                    Parameter_array_GC2X_R2(192 + 2 * i, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(i).Text))
                    ' The S1 y value is multiplied by a fixed 10 rather than a column-5 factor, so
                    ' 3.5 becomes 35. A negative y is accepted because it is stored through
                    ' ToInt16.
                    Parameter_array_GC2X_R2(193 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(i).Text) * 10.0)

                Next

            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then

                'Main shelter temperature selected to be monitored 
                Parameter_array_GC2X_R2(187, 0) = InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex

                ' Shelter temperature uses the same ten x/y row pairs, but each y value gets an
                ' offset instead of a scale.
                For i = 0 To 9
                    ' x is stored as entered through Integer.Parse, so an entry with a decimal
                    ' point fails. The y below adds 273 and then rounds, so 25.4 gives 298.
                    Parameter_array_GC2X_R2(192 + 2 * i, 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(i).Text))
                    ' convertion from Celsius to Kelvin
                    Parameter_array_GC2X_R2(193 + 2 * i, 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(i).Text) + 273)

                Next

            Else
                ' When neither named sensor type is selected, the fault action still comes from
                ' the S1 auxiliary list and every curve point is written as zero.
                Parameter_array_GC2X_R2(187, 0) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex

                For i = 0 To 9
                    Parameter_array_GC2X_R2(192 + 2 * i, 0) = 0
                    Parameter_array_GC2X_R2(193 + 2 * i, 0) = 0
                Next
            End If


            ' Sensor S2: rows 212 to 223 here, with curve rows 224 to 243 filled by the shared
            ' loop.
            Parameter_array_GC2X_R2(212, 0) = InputSensorCalib.cbS2SensorSelection.SelectedIndex
            Parameter_array_GC2X_R2(213, 0) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R2(214, 0) = InputSensorCalib.cbDINPolarity.SelectedIndex
            Parameter_array_GC2X_R2(215, 0) = InputSensorCalib.cbDINAction.SelectedIndex
            Parameter_array_GC2X_R2(216, 0) = InputSensorCalib.cbDINActiv.SelectedIndex
            Parameter_array_GC2X_R2(217, 0) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * Parameter_array_GC2X_R2(217, 5))
            ' S2's threshold type and shutdown/warning pairs mirror S1's layout, at rows 218 to
            ' 222.
            Parameter_array_GC2X_R2(218, 0) = InputSensorCalib.cbS2ThresholdType.SelectedIndex
            Parameter_array_GC2X_R2(219, 0) = Convert.ToUInt16(InputSensorCalib.chS2ShutdownEnable.CheckState)
            Parameter_array_GC2X_R2(220, 0) = Convert.ToUInt16(InputSensorCalib.udS2ShutdownThreshold.Value * Parameter_array_GC2X_R2(220, 5))
            Parameter_array_GC2X_R2(221, 0) = Convert.ToUInt16(InputSensorCalib.chS2WarningEnable.CheckState)
            Parameter_array_GC2X_R2(222, 0) = Convert.ToUInt16(InputSensorCalib.udS2WarningThreshold.Value * Parameter_array_GC2X_R2(222, 5))
            Parameter_array_GC2X_R2(223, 0) = InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex

            ' The S3 / lube-oil current block uses rows 244 to 255. The selection stored in row
            ' 244 also decides, further down, how its curve rows 256 to 275 are built.
            Parameter_array_GC2X_R2(244, 0) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            Parameter_array_GC2X_R2(245, 0) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R2(246, 0) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            Parameter_array_GC2X_R2(247, 0) = InputSensorCalib.cbDIOAction.SelectedIndex
            Parameter_array_GC2X_R2(248, 0) = InputSensorCalib.cbDIOActivation.SelectedIndex
            Parameter_array_GC2X_R2(249, 0) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * Parameter_array_GC2X_R2(249, 5))
            Parameter_array_GC2X_R2(250, 0) = InputSensorCalib.cbS3ThresholdType.SelectedIndex
            Parameter_array_GC2X_R2(251, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            Parameter_array_GC2X_R2(252, 0) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_GC2X_R2(252, 5))
            Parameter_array_GC2X_R2(253, 0) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            Parameter_array_GC2X_R2(254, 0) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_GC2X_R2(254, 5))
            Parameter_array_GC2X_R2(255, 0) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex

            ' Sensor S4: rows 276 to 287 here, with curve rows 288 to 307 chosen further down by
            ' its selection.
            Parameter_array_GC2X_R2(276, 0) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            Parameter_array_GC2X_R2(277, 0) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 11)
            Parameter_array_GC2X_R2(278, 0) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            Parameter_array_GC2X_R2(279, 0) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            Parameter_array_GC2X_R2(280, 0) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            Parameter_array_GC2X_R2(281, 0) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC2X_R2(249, 5))
            Parameter_array_GC2X_R2(282, 0) = InputSensorCalib.cbS4ThresholdType.SelectedIndex
            Parameter_array_GC2X_R2(283, 0) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            Parameter_array_GC2X_R2(284, 0) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC2X_R2(284, 5))
            Parameter_array_GC2X_R2(285, 0) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            Parameter_array_GC2X_R2(286, 0) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC2X_R2(286, 5))
            Parameter_array_GC2X_R2(287, 0) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            ' One loop fills four independent ten-point curves at once, each as x/y pairs at base
            ' + 2i. The curves are lube-oil resistive at 90–109, fuel level at 125–144, engine
            ' temperature at 156–175 and S2 at 224–243. The blocks don't overlap, so their order
            ' inside the loop has no effect.
            For i = 0 To 9
                Parameter_array_GC2X_R2(156 + (2 * i), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ' Engine-temperature y values get 273 added before rounding, so 95 becomes 368. No
                ' column-5 factor is applied to this curve.
                Parameter_array_GC2X_R2(157 + (2 * i), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) + 273)

                Parameter_array_GC2X_R2(125 + (2 * i), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' The fuel, lube-oil and S2 y values each use the factor of their curve's first y
                ' row (126, 91 and 225) for every point. With a factor of 10, a fuel y of 50 gives
                ' 500.
                Parameter_array_GC2X_R2(126 + (2 * i), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC2X_R2(126, 5))

                Parameter_array_GC2X_R2(90 + (2 * i), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                Parameter_array_GC2X_R2(91 + (2 * i), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_GC2X_R2(91, 5))

                Parameter_array_GC2X_R2(224 + (2 * i), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS2x(i).Text))
                ' S2 y values go through ToInt16, so they may be negative. Fuel and lube-oil y
                ' values use ToUInt16 and must not be negative.
                Parameter_array_GC2X_R2(225 + (2 * i), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS2y(i).Text) * Parameter_array_GC2X_R2(225, 5))
            Next


            ' Two list texts select integer x values, and "0-5V Sensor" selects voltage x values
            ' scaled by 10. Any other selection writes a fixed default curve.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                For i = 0 To 9
                    ' Parameter_array_GC2X_R2(257, 5) is the resolution multiplier

                    Parameter_array_GC2X_R2(256 + (2 * i), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPCurrx(i).Text))
                    Parameter_array_GC2X_R2(257 + (2 * i), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(i).Text) * Parameter_array_GC2X_R2(257, 5))

                    Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPCurrx(i).Text))
                    Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(i).Text) * Parameter_array_GC2X_R2(257, 5))

                Next

            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                For i = 0 To 9
                    ' For a 0-5V sensor, the x entry is a voltage with one decimal place kept: 2.5
                    ' becomes 25, and 4.96 rounds to 50.
                    Parameter_array_GC2X_R2(256 + (2 * i), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(i).Text) * 10)
                    Parameter_array_GC2X_R2(257 + (2 * i), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(i).Text) * Parameter_array_GC2X_R2(257, 5))
                Next

            Else
                ' Default curve: all ten points become x = 4, y = 40, whatever the text boxes
                ' hold.
                For i = 0 To 9
                    Parameter_array_GC2X_R2(256 + (2 * i), 0) = 4
                    Parameter_array_GC2X_R2(257 + (2 * i), 0) = 40
                Next

            End If


            ' S4 follows the same three-way rule as the S3 curve, on rows 288 to 307. The factor
            ' of its first y row, row 289, scales every point.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Then
                For i = 0 To 9
                    Parameter_array_GC2X_R2(288 + (2 * i), 0) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS4x(i).Text))
                    Parameter_array_GC2X_R2(289 + (2 * i), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC2X_R2(289, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For i = 0 To 9
                    Parameter_array_GC2X_R2(288 + (2 * i), 0) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * 10)
                    Parameter_array_GC2X_R2(289 + (2 * i), 0) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC2X_R2(289, 5))
                Next
            Else

                ' The default S4 curve is identical to the S3 default.
                For i = 0 To 9
                    Parameter_array_GC2X_R2(288 + (2 * i), 0) = 4
                    Parameter_array_GC2X_R2(289 + (2 * i), 0) = 40
                Next
            End If


            '================================
            '' Outputs configuration
            Parameter_array_GC2X_R2(308, 0) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 100)
            ' Nine outputs (A to G and the two Pfc outputs) take two rows each, source then
            ' polarity, at rows 308 to 325. Both come from the selected item's text through
            ' GetIntegerFromString. The second argument is 100 for source lists and 167 for
            ' polarity lists.
            Parameter_array_GC2X_R2(309, 0) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R2(310, 0) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 100)
            Parameter_array_GC2X_R2(311, 0) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R2(312, 0) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 100)
            Parameter_array_GC2X_R2(313, 0) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R2(314, 0) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 100)
            Parameter_array_GC2X_R2(315, 0) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R2(316, 0) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 100)
            Parameter_array_GC2X_R2(317, 0) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R2(318, 0) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 100)
            Parameter_array_GC2X_R2(319, 0) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R2(320, 0) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 100)
            Parameter_array_GC2X_R2(321, 0) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R2(322, 0) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 100)
            Parameter_array_GC2X_R2(323, 0) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)
            Parameter_array_GC2X_R2(324, 0) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 100)
            Parameter_array_GC2X_R2(325, 0) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)

            '================================
            '' Timers configuration
            Parameter_array_GC2X_R2(326, 0) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC2X_R2(326, 5))
            ' Timer rows 326 to 344 are all scaled by their own column-5 factor. For example, a
            ' crank time of 5 with a factor of 10 gives 50.
            Parameter_array_GC2X_R2(327, 0) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC2X_R2(327, 5))
            Parameter_array_GC2X_R2(328, 0) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC2X_R2(328, 5))
            Parameter_array_GC2X_R2(329, 0) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC2X_R2(329, 5))
            Parameter_array_GC2X_R2(330, 0) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC2X_R2(330, 5))
            Parameter_array_GC2X_R2(331, 0) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC2X_R2(331, 5))
            Parameter_array_GC2X_R2(332, 0) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC2X_R2(332, 5))
            Parameter_array_GC2X_R2(333, 0) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC2X_R2(333, 5))
            Parameter_array_GC2X_R2(334, 0) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC2X_R2(334, 5))
            Parameter_array_GC2X_R2(335, 0) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC2X_R2(335, 5))
            Parameter_array_GC2X_R2(336, 0) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC2X_R2(336, 5))
            Parameter_array_GC2X_R2(337, 0) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC2X_R2(337, 5))

            ' Transfer time and the six numbered module timers continue the same pattern at rows
            ' 338 to 344.
            Parameter_array_GC2X_R2(338, 0) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC2X_R2(338, 5))
            Parameter_array_GC2X_R2(339, 0) = Convert.ToUInt16(frmTimers.ud1ModuleTimers.Value * Parameter_array_GC2X_R2(339, 5))
            Parameter_array_GC2X_R2(340, 0) = Convert.ToUInt16(frmTimers.ud2ModuleTimers.Value * Parameter_array_GC2X_R2(340, 5))
            Parameter_array_GC2X_R2(341, 0) = Convert.ToUInt16(frmTimers.ud3ModuleTimers.Value * Parameter_array_GC2X_R2(341, 5))
            Parameter_array_GC2X_R2(342, 0) = Convert.ToUInt16(frmTimers.ud4ModuleTimers.Value * Parameter_array_GC2X_R2(342, 5))
            Parameter_array_GC2X_R2(343, 0) = Convert.ToUInt16(frmTimers.ud5ModuleTimers.Value * Parameter_array_GC2X_R2(343, 5))
            Parameter_array_GC2X_R2(344, 0) = Convert.ToUInt16(frmTimers.ud6ModuleTimers.Value * Parameter_array_GC2X_R2(344, 5))

            '================================
            '' Generator configuration 
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 345 is set only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, the row keeps the value it held before this call.
                Parameter_array_GC2X_R2(345, 0) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_GC2X_R2(345, 0) = 0
            End If

            'Gen alternator fitted: yes = 1, no = 0
            Parameter_array_GC2X_R2(346, 0) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            ' The AC system selection is stored as its list position. Row 346 above stores the
            ' pole-count list position the same way.
            Parameter_array_GC2X_R2(347, 0) = frmGenerator.cbACSys.SelectedIndex
            Parameter_array_GC2X_R2(348, 0) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC2X_R2(348, 5))
            Parameter_array_GC2X_R2(349, 0) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC2X_R2(349, 5))
            ' Phase-reversal detection, its action, automatic load transfer and waveform detection
            ' are plain flags and list positions at rows 350 to 353.
            Parameter_array_GC2X_R2(350, 0) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_GC2X_R2(351, 0) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            Parameter_array_GC2X_R2(352, 0) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            Parameter_array_GC2X_R2(353, 0) = Convert.ToUInt16(frmGenerator.chAltWaveDetection.CheckState)
            ' The under/over voltage and frequency limits run as four shutdown/warning pairs at
            ' rows 354 to 369. Each pair is an enable flag followed by a scaled threshold.
            Parameter_array_GC2X_R2(354, 0) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            Parameter_array_GC2X_R2(355, 0) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC2X_R2(355, 5))
            Parameter_array_GC2X_R2(356, 0) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            Parameter_array_GC2X_R2(357, 0) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC2X_R2(357, 5))
            Parameter_array_GC2X_R2(358, 0) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_GC2X_R2(359, 0) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC2X_R2(359, 5))
            Parameter_array_GC2X_R2(360, 0) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_GC2X_R2(361, 0) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC2X_R2(361, 5))
            Parameter_array_GC2X_R2(362, 0) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_GC2X_R2(363, 0) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC2X_R2(363, 5))
            Parameter_array_GC2X_R2(364, 0) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_GC2X_R2(365, 0) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC2X_R2(365, 5))
            Parameter_array_GC2X_R2(366, 0) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_GC2X_R2(367, 0) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC2X_R2(367, 5))
            Parameter_array_GC2X_R2(368, 0) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_GC2X_R2(369, 0) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC2X_R2(369, 5))
            ' CT primary, overcurrent action, threshold, delay and CT location fill rows 370 to
            ' 374.
            Parameter_array_GC2X_R2(370, 0) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC2X_R2(370, 5))
            Parameter_array_GC2X_R2(371, 0) = frmGenerator.cbOCAction.SelectedIndex
            Parameter_array_GC2X_R2(372, 0) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC2X_R2(372, 5))
            Parameter_array_GC2X_R2(373, 0) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC2X_R2(373, 5))
            Parameter_array_GC2X_R2(374, 0) = frmGenerator.cbCTLocation.SelectedIndex

            ' Fan/earth current monitoring occupies rows 375 to 381, in this order: mode, CT
            ' ratio, high action, high threshold, delay, low action, low threshold.
            Parameter_array_GC2X_R2(375, 0) = frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex

            Parameter_array_GC2X_R2(376, 0) = Convert.ToUInt16(frmGenerator.udFanCtRatio.Value * Parameter_array_GC2X_R2(376, 5))
            Parameter_array_GC2X_R2(377, 0) = frmGenerator.cbFanHighAction.SelectedIndex
            Parameter_array_GC2X_R2(378, 0) = Convert.ToUInt16(frmGenerator.udFanHighThreshold.Value * Parameter_array_GC2X_R2(378, 5))
            Parameter_array_GC2X_R2(380, 0) = frmGenerator.cbFanLowAction.SelectedIndex
            Parameter_array_GC2X_R2(381, 0) = Convert.ToUInt16(frmGenerator.udFanLowThreshold.Value * Parameter_array_GC2X_R2(381, 5))
            ' Row 379 is written after rows 380 and 381. Every row in this block is written
            ' exactly once, so the order of these three statements does not change the result.
            Parameter_array_GC2X_R2(379, 0) = Convert.ToUInt16(frmGenerator.udFanCurrDelay.Value * Parameter_array_GC2X_R2(379, 5))

            ' Generator rating, overload action/threshold/delay, load-unbalance
            ' action/threshold/delay and the external overload trip pair fill rows 382 to 390.
            Parameter_array_GC2X_R2(382, 0) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC2X_R2(382, 5))
            Parameter_array_GC2X_R2(383, 0) = frmGenerator.cbOLAction.SelectedIndex
            Parameter_array_GC2X_R2(384, 0) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC2X_R2(384, 5))
            Parameter_array_GC2X_R2(385, 0) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC2X_R2(385, 5))
            Parameter_array_GC2X_R2(386, 0) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            Parameter_array_GC2X_R2(387, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC2X_R2(387, 5))
            Parameter_array_GC2X_R2(388, 0) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC2X_R2(388, 5))
            Parameter_array_GC2X_R2(389, 0) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            Parameter_array_GC2X_R2(390, 0) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC2X_R2(390, 5))

            '================================
            '' Mains configuration
            Parameter_array_GC2X_R2(391, 0) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' Mains section, rows 391 to 407. It starts with monitoring enable, system selection,
            ' phase-rotation flags and partial-health flags. Then come four trip/return pairs for
            ' under/over voltage and frequency, each preceded by its enable flag.
            Parameter_array_GC2X_R2(392, 0) = frmMains.cbMainsSys11.SelectedIndex
            Parameter_array_GC2X_R2(393, 0) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_GC2X_R2(394, 0) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            Parameter_array_GC2X_R2(395, 0) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            Parameter_array_GC2X_R2(396, 0) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            Parameter_array_GC2X_R2(397, 0) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC2X_R2(398, 5))
            Parameter_array_GC2X_R2(398, 0) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC2X_R2(397, 5))
            Parameter_array_GC2X_R2(399, 0) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_GC2X_R2(400, 0) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC2X_R2(401, 5))
            Parameter_array_GC2X_R2(401, 0) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC2X_R2(400, 5))
            Parameter_array_GC2X_R2(402, 0) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_GC2X_R2(403, 0) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC2X_R2(404, 5))
            Parameter_array_GC2X_R2(404, 0) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC2X_R2(403, 5))
            Parameter_array_GC2X_R2(405, 0) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_GC2X_R2(406, 0) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC2X_R2(407, 5))
            Parameter_array_GC2X_R2(407, 0) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC2X_R2(406, 5))

            '================================
            '' Engine configuration
            Parameter_array_GC2X_R2(408, 0) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC2X_R2(408, 5))
            ' Engine section, rows 408 to 438. It covers start attempts (scaled like the
            ' thresholds), oil-pressure and frequency/speed disconnect settings,
            ' charging-alternator voltage and speed sensing. It ends with under/over-speed,
            ' battery and charge-alternator limits, and preheat.
            Parameter_array_GC2X_R2(409, 0) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_GC2X_R2(410, 0) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC2X_R2(410, 5))
            Parameter_array_GC2X_R2(411, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_GC2X_R2(412, 0) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_GC2X_R2(413, 0) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_GC2X_R2(414, 0) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC2X_R2(414, 5))
            Parameter_array_GC2X_R2(415, 0) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC2X_R2(415, 5))
            Parameter_array_GC2X_R2(416, 0) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC2X_R2(416, 5))
            Parameter_array_GC2X_R2(417, 0) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_GC2X_R2(418, 0) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC2X_R2(418, 5))
            ' The speed-source selection is a list position; the number of teeth just below is
            ' scaled like any other numeric box.
            Parameter_array_GC2X_R2(419, 0) = frmEngine.cbEngineSpeed.SelectedIndex
            Parameter_array_GC2X_R2(420, 0) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC2X_R2(420, 5))
            Parameter_array_GC2X_R2(421, 0) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_GC2X_R2(422, 0) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC2X_R2(422, 5))
            Parameter_array_GC2X_R2(423, 0) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC2X_R2(423, 5))
            ' Over-speed has no enable flag here, unlike under-speed at row 421; rows 424 to 426
            ' hold its threshold, delay and second limit.
            Parameter_array_GC2X_R2(424, 0) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC2X_R2(424, 5))
            Parameter_array_GC2X_R2(425, 0) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC2X_R2(425, 5))
            Parameter_array_GC2X_R2(426, 0) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC2X_R2(426, 5))
            ' The low-battery, high-battery and charge-alternator checks each take three rows:
            ' action list position, scaled threshold and scaled delay.
            Parameter_array_GC2X_R2(427, 0) = frmEngine.cbLowBatAction.SelectedIndex
            Parameter_array_GC2X_R2(428, 0) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC2X_R2(428, 5))
            Parameter_array_GC2X_R2(429, 0) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC2X_R2(429, 5))
            Parameter_array_GC2X_R2(430, 0) = frmEngine.cbHighBatAction.SelectedIndex
            Parameter_array_GC2X_R2(431, 0) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC2X_R2(431, 5))
            Parameter_array_GC2X_R2(432, 0) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC2X_R2(432, 5))
            Parameter_array_GC2X_R2(433, 0) = frmEngine.cbCAAction.SelectedIndex
            Parameter_array_GC2X_R2(434, 0) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC2X_R2(434, 5))
            Parameter_array_GC2X_R2(435, 0) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC2X_R2(435, 5))
            Parameter_array_GC2X_R2(436, 0) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC2X_R2(436, 5))
            Parameter_array_GC2X_R2(437, 0) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_GC2X_R2(438, 0) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC2X_R2(438, 5))

            '================================
            '' Maintenance
            Parameter_array_GC2X_R2(439, 0) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' Maintenance, rows 439 to 443: action, scaled hours, and the due date split into day,
            ' month and year rows.
            Parameter_array_GC2X_R2(440, 0) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC2X_R2(440, 5))
            ' Each date part is multiplied by its own row's factor before narrowing. The year row
            ' fits UInt16 only while year × factor stays at or below 65535.
            Parameter_array_GC2X_R2(441, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC2X_R2(441, 5))
            Parameter_array_GC2X_R2(442, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC2X_R2(442, 5))
            Parameter_array_GC2X_R2(443, 0) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC2X_R2(443, 5))

            '================================
            '' System Integrity
            Parameter_array_GC2X_R2(444, 0) = frmGovernor.cbGovActApp.SelectedIndex
            ' Governor section, rows 444 to 502. It begins with actuator application, speed and
            ' direction, and governing mode, followed by the economy-mode parameters at rows 448
            ' to 455.
            Parameter_array_GC2X_R2(445, 0) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC2X_R2(445, 5))
            Parameter_array_GC2X_R2(446, 0) = frmGovernor.cbActDir1.SelectedIndex
            Parameter_array_GC2X_R2(447, 0) = frmGovernor.cbGoverningModepGen1.SelectedIndex
            Parameter_array_GC2X_R2(448, 0) = Convert.ToUInt16(frmGovernor.udEcoRPMRecovery.Value * Parameter_array_GC2X_R2(448, 5))
            Parameter_array_GC2X_R2(449, 0) = Convert.ToUInt16(frmGovernor.udEcoLowVoltRec.Value * Parameter_array_GC2X_R2(449, 5))
            Parameter_array_GC2X_R2(450, 0) = Convert.ToUInt16(frmGovernor.udEcoLowLoadEntry.Value * Parameter_array_GC2X_R2(450, 5))
            Parameter_array_GC2X_R2(451, 0) = Convert.ToUInt16(frmGovernor.udEcoLowLoadExit.Value * Parameter_array_GC2X_R2(451, 5))
            Parameter_array_GC2X_R2(452, 0) = Convert.ToUInt16(frmGovernor.udEcoRecovTime.Value * Parameter_array_GC2X_R2(452, 5))
            Parameter_array_GC2X_R2(453, 0) = Convert.ToUInt16(frmGovernor.udEcoLowSatuVolt.Value * Parameter_array_GC2X_R2(453, 5))
            Parameter_array_GC2X_R2(454, 0) = Convert.ToUInt16(frmGovernor.udEcoStepUpRate.Value * Parameter_array_GC2X_R2(454, 5))
            Parameter_array_GC2X_R2(455, 0) = Convert.ToUInt16(frmGovernor.udEcoStepDownRate.Value * Parameter_array_GC2X_R2(455, 5))

            ' The RPM-versus-load table has eleven points, i = 0 to 10, at rows 456 to 477. Unlike
            ' the sensor curves, x is parsed as Double and both x and y are scaled, by the factors
            ' of rows 456 and 457 for every point.
            For i = 0 To 10
                Parameter_array_GC2X_R2(456 + (2 * i), 0) = Convert.ToUInt16(Double.Parse(frmGovernor.tbRpmLoadx(i).Text) * Parameter_array_GC2X_R2(456, 5))
                Parameter_array_GC2X_R2(457 + (2 * i), 0) = Convert.ToUInt16(Double.Parse(frmGovernor.tbRpmLoady(i).Text) * Parameter_array_GC2X_R2(457, 5))
            Next

            ' The set-speed source comes from the item text through GetIntegerFromString, with 202
            ' as the second argument. Droop follows at row 479. The generator and engine PID
            ' groups then take eight rows each, at 480 to 487 and 488 to 495.
            Parameter_array_GC2X_R2(478, 0) = GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString, 202)
            Parameter_array_GC2X_R2(479, 0) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC2X_R2(479, 5))
            Parameter_array_GC2X_R2(480, 0) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC2X_R2(480, 5))
            ' PID gains are scaled like the other values, so a gain of 0.25 with a factor of 100
            ' is sent as 25. Any precision finer than the factor allows is rounded away.
            Parameter_array_GC2X_R2(481, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC2X_R2(481, 5))
            Parameter_array_GC2X_R2(482, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC2X_R2(482, 5))
            Parameter_array_GC2X_R2(483, 0) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC2X_R2(483, 5))
            Parameter_array_GC2X_R2(484, 0) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC2X_R2(484, 5))
            Parameter_array_GC2X_R2(485, 0) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC2X_R2(485, 5))
            Parameter_array_GC2X_R2(486, 0) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC2X_R2(486, 5))
            Parameter_array_GC2X_R2(487, 0) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC2X_R2(487, 5))
            Parameter_array_GC2X_R2(488, 0) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC2X_R2(488, 5))
            Parameter_array_GC2X_R2(489, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC2X_R2(489, 5))
            Parameter_array_GC2X_R2(490, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC2X_R2(490, 5))
            Parameter_array_GC2X_R2(491, 0) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC2X_R2(491, 5))
            Parameter_array_GC2X_R2(492, 0) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC2X_R2(492, 5))
            Parameter_array_GC2X_R2(493, 0) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC2X_R2(493, 5))
            Parameter_array_GC2X_R2(494, 0) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC2X_R2(494, 5))
            Parameter_array_GC2X_R2(495, 0) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC2X_R2(495, 5))

            ' Start-up shaping, rows 496 to 502: crank boost, initial low-speed delay and speed,
            ' PID trigger speed, ramp-up time, PID on time and run steps.
            Parameter_array_GC2X_R2(496, 0) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC2X_R2(496, 5))
            Parameter_array_GC2X_R2(497, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC2X_R2(497, 5))
            Parameter_array_GC2X_R2(498, 0) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC2X_R2(498, 5))
            Parameter_array_GC2X_R2(499, 0) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC2X_R2(499, 5))
            Parameter_array_GC2X_R2(500, 0) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC2X_R2(500, 5))
            Parameter_array_GC2X_R2(501, 0) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC2X_R2(501, 5))
            Parameter_array_GC2X_R2(502, 0) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC2X_R2(502, 5))

            '' Modification to adapt Auxiliary Strings location 

            ReDim Aux_Inputs_Strings(21)

            ' Twenty-one name slots, 0 to 20, are each reset to 20 spaces, so no name from a
            ' previous call survives into this one.
            For i = 0 To 20
                Aux_Inputs_Strings(i) = "                    "
            Next

            Dim StartPosition As Integer

            ' StartPosition works out to 0 for every slot: the padded length 20 halved is 10, and
            ' 10 − 10 is 0. Each name is therefore left-aligned in its 20-character slot.
            StartPosition = Aux_Inputs_Strings(0).Length / 2
            StartPosition = 10 - StartPosition

            ' Remove takes out as many spaces as the name has characters, then Insert puts the
            ' name in their place, so the slot stays 20 characters long. "FUEL" gives "FUEL"
            ' followed by 16 spaces. A name longer than 20 characters makes Remove throw
            ' ArgumentOutOfRangeException, and the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).Insert(StartPosition, DigitalInputs.tbDIAName.Text)

            ' The same two steps repeat for every slot; only the slot number and the source text
            ' box change.
            StartPosition = Aux_Inputs_Strings(1).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).Insert(StartPosition, DigitalInputs.tbDIBName.Text)

            StartPosition = Aux_Inputs_Strings(2).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).Remove(StartPosition, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).Insert(StartPosition, DigitalInputs.tbDICName.Text)


            StartPosition = Aux_Inputs_Strings(3).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).Insert(StartPosition, DigitalInputs.tbDIDName.Text)

            StartPosition = Aux_Inputs_Strings(4).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).Insert(StartPosition, DigitalInputs.tbDIEName.Text)

            StartPosition = Aux_Inputs_Strings(5).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).Remove(StartPosition, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).Insert(StartPosition, DigitalInputs.tbDI2FName.Text)

            StartPosition = Aux_Inputs_Strings(6).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).Remove(StartPosition, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).Insert(StartPosition, DigitalInputs.tbDI2GName.Text)

            StartPosition = Aux_Inputs_Strings(7).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).Remove(StartPosition, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).Insert(StartPosition, DigitalInputs.tbDI2HName.Text)

            StartPosition = Aux_Inputs_Strings(8).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).Remove(StartPosition, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).Insert(StartPosition, DigitalInputs.tbDI2IName.Text)

            '........Input sensores

            StartPosition = Aux_Inputs_Strings(9).Length / 2
            ' Slots 9 to 15 take the digital-input names from the sensor form, and slots 16 to 19
            ' take the auxiliary-sensor alarm names, in the order written below.
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).Insert(StartPosition, InputSensorCalib.tbDIFName.Text)

            StartPosition = Aux_Inputs_Strings(10).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).Insert(StartPosition, InputSensorCalib.tbDIHName.Text)

            StartPosition = Aux_Inputs_Strings(11).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text)

            StartPosition = Aux_Inputs_Strings(12).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).Remove(StartPosition, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).Insert(StartPosition, InputSensorCalib.tbDIMName.Text)

            StartPosition = Aux_Inputs_Strings(13).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).Remove(StartPosition, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).Insert(StartPosition, InputSensorCalib.tbDINName.Text)

            StartPosition = Aux_Inputs_Strings(14).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).Remove(StartPosition, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).Insert(StartPosition, InputSensorCalib.tbDIOName.Text)

            StartPosition = Aux_Inputs_Strings(15).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).Remove(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).Insert(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text)

            StartPosition = Aux_Inputs_Strings(16).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).Remove(StartPosition, InputSensorCalib.tbS1AuxiliaryName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).Insert(StartPosition, InputSensorCalib.tbS1AuxiliaryName.Text)

            StartPosition = Aux_Inputs_Strings(17).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).Remove(StartPosition, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).Insert(StartPosition, InputSensorCalib.tbS2AuxName.Text)

            StartPosition = Aux_Inputs_Strings(18).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).Remove(StartPosition, InputSensorCalib.tbS3AuxSensorAlarmName.Text.Length)
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).Insert(StartPosition, InputSensorCalib.tbS3AuxSensorAlarmName.Text)

            StartPosition = Aux_Inputs_Strings(19).Length / 2
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).Remove(StartPosition, InputSensorCalib.tbS4AuxSensorAlarmName.Text.Length)
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).Insert(StartPosition, InputSensorCalib.tbS4AuxSensorAlarmName.Text)

            '' Profile Name
            StartPosition = Aux_Inputs_Strings(20).Length / 2
            ' Slot 20 holds the profile identifier, padded and left-aligned the same way as the
            ' input names.
            StartPosition = 10 - StartPosition

            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).Remove(StartPosition, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).Insert(StartPosition, frmModule.tbProfileId.Text)

        Catch ex As Exception
            ' Any exception from the work above lands here. The function returns False without
            ' reporting the exception or undoing rows already written.
            FinaliseConfiguration_GC2X_R2 = False
            Exit Function
        End Try
        ' Reached only when every step above completed without an exception.
        FinaliseConfiguration_GC2X_R2 = True
    End Function

End Module
