Partial Module M_GC2113__R1
    ''' <summary>
    ''' Copies the parameter table from a saved file into the controls of the module, input, sensor,
    ''' output, timer, generator, mains, engine and maintenance pages. Each parameter sits at a
    ''' fixed row index of table 0, with its value in column 3; row 0 is not read. The same index
    ''' picks that row's scale in ParameterArray_GC2113_R1(index, 5), so the row numbers here must
    ''' stay in step with that array. Returns True only when every assignment completes. Any
    ''' exception stops the load at that point: controls set earlier keep the file's values, and
    ''' later ones keep what they had.
    ''' </summary>
    Public Function InitControlsFromXML_GC2113_R1() As Boolean
        ' Every read below goes to frmMain.FileSavingDataSet.Tables(0) by a fixed row index and
        ' takes column 3. The highest index used is 446, in the name loop near the end, so the
        ' table needs at least 447 rows. With a shorter table, the first Rows lookup past the end
        ' throws, and the load returns False with every earlier control already changed. The
        ' dataset must therefore be filled before this function is called.
        Try
            'module 
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)), COMBO_BOXES_GC2113_R1.POWER_ON_MODE)
            ' The stored number becomes the CheckState value directly: 0 is Unchecked, 1 Checked
            ' and 2 Indeterminate. Any other number throws InvalidEnumArgumentException. Every
            ' CheckState line below follows this rule.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            ' Within rows 1 to 10, only rows 4 and 7 are divided by a scale from
            ' ParameterArray_GC2113_R1. The other rows are either check boxes that take the stored
            ' number as a CheckState, or combo boxes that go through GetStringFromInteger.
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            ' Stored values are divided by the row's scale to get the displayed unit: a stored 125
            ' with a scale of 10 shows 12.5. Here the quotient is also rounded by
            ' Convert.ToUInt16, which rounds halves to even (2.5 gives 2, 3.5 gives 4). It throws
            ' OverflowException below 0 or above 65535, and a scale of 0 gives infinity, which
            ' throws as well.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)) / ParameterArray_GC2113_R1(4, 5))
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)
            ' For every combo row, CInt converts the cell to an Integer. It accepts a number or a
            ' numeric string, rounds halves to even (2.5 gives 2), and throws InvalidCastException
            ' on DBNull. That integer and a list identifier go to GetStringFromInteger, and the
            ' result is written to SelectedItem. A ComboBox ignores a non-null item that is not in
            ' its list, so the previous selection stays; Nothing clears the selection.
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)), COMBO_BOXES_GC2113_R1.COMMUNICATION_MODE)
            ' Unlike the Value lines, the rounded number is written to the NumericUpDown's Text,
            ' so it reaches the control as a string rather than through Value. A stored 47 with a
            ' scale of 1 becomes the text "47".
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)) / ParameterArray_GC2113_R1(7, 5))
            ' Rows 8 and 9 are neighbouring combo settings that use different lookup lists. The
            ' list identifier decides which text a stored number becomes, so each row must keep
            ' its own identifier.
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)), COMBO_BOXES_GC2113_R1.COMMONLY_USED_BAUDRATES_3_VALUES)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)), COMBO_BOXES_GC2113_R1.PARITY_CONFIG)
            ' Row 10 closes the communication settings. The next group, from row 11, is four alarm
            ' blocks of three rows each: action, activation, delay.
            frmModule.chCANJ1939.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3)

            ' Amber reads action, activation and delay from rows 11 to 13, and red reads them from
            ' rows 14 to 16.
            frmModule.cbAmberAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            ' The activation list is shared by every activation combo in this method, so the same
            ' stored number shows the same text on every page that uses ACTIVATION_CONFIG.
            frmModule.cbAmberActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' The division on the stored object is late-bound and keeps its fraction. The result
            ' is converted to Decimal for Value, and a result outside the control's
            ' Minimum..Maximum throws ArgumentOutOfRangeException. The same holds for every Value
            ' assignment below.
            frmModule.udAmberDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) / ParameterArray_GC2113_R1(13, 5)

            frmModule.cbRedAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            ' Red's activation follows the same list as amber's. Only the row index, 15 here,
            ' separates the two blocks.
            frmModule.cbRedActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' The divisor comes from row 16 of ParameterArray_GC2113_R1, the same index as the
            ' data row. For example, a stored 50 with a scale of 10 gives 5 in udRedDelay.
            frmModule.udRedDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) / ParameterArray_GC2113_R1(16, 5)

            ' The malfunction block keeps the action, activation, delay order and begins at row
            ' 17, three rows after red. The amber, red, malfunction and pro blocks start at 11,
            ' 14, 17 and 20.
            frmModule.cbMalfunAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            frmModule.cbMalfunActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' The delay for this block is row 19, so its scale is ParameterArray_GC2113_R1(19, 5).
            frmModule.udMalfunDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) / ParameterArray_GC2113_R1(19, 5)

            ' The pro block (rows 20 to 22) is the last three-row alarm block before the enable
            ' flag at row 23.
            frmModule.cbProAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            frmModule.cbProActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' Like the other alarm delays, this quotient is not rounded. A stored 25 with a scale
            ' of 10 gives 2.5, which must lie within udProDelay's Minimum..Maximum.
            frmModule.udProDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) / ParameterArray_GC2113_R1(22, 5)

            ' Rows 23 to 26 belong together: enable flag, threshold, delay and duration. Only the
            ' threshold, row 24, keeps a fraction.
            frmModule.chBtsEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)
            ' Unlike the rows around it, this threshold is not rounded to an integer, so a
            ' fractional scaled value is kept.
            frmModule.udBtsTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)) / ParameterArray_GC2113_R1(24, 5)
            ' Here Convert.ToUInt16 rounds the quotient before Value turns it into Decimal. A
            ' stored 155 with a scale of 10 gives 15.5, which rounds to even and shows 16.
            frmModule.udBtsDelay.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)) / ParameterArray_GC2113_R1(25, 5))
            ' The same rounding applies to row 26. A stored 145 with a scale of 10 gives 14.5,
            ' which rounds to 14, so one stored unit can be lost when the value is saved back.
            frmModule.udBtsDGDuratn.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)) / ParameterArray_GC2113_R1(26, 5))
            ' Despite its cb prefix, this control takes a CheckState, so it is set from row 27 by
            ' the same direct enum conversion as the ch controls.
            frmModule.cbCyclicDGMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3)
            ' The cyclic off duration is row 28 and the on duration is row 29. Off comes first in
            ' the table even though both are rounded the same way.
            frmModule.udCyclicDGModeOff.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3)) / ParameterArray_GC2113_R1(28, 5))
            ' Row 29 is the last rounded value on the module page. The rows after it are the
            ' night-mode settings.
            frmModule.udCyclicDGModeOn.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)) / ParameterArray_GC2113_R1(29, 5))

            ' Rows 30 to 32 hold the night-mode settings: the enable flag here, then the packed
            ' start time, then the off duration.
            frmModule.chNightModeEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)

            ' CInt rounds a fractional stored time before it is split: 2230.5 becomes 2230. A
            ' DBNull cell throws InvalidCastException and ends the load.
            NightModeStartTime = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3))
            ' Row 31 packs the start time as hours * 100 + minutes, so 2230 gives 22 and 30. The
            ' time is added to today's midnight, so the date part is the day of loading.
            ' AddMinutes carries over: a stored 975 shows as 10:15, and hours of 24 or more move
            ' the value to a later day.
            NightModeStartHour = NightModeStartTime \ 100
            ' NightModeStartTime, NightModeStartHour and NightModeStartMin are not declared in
            ' this method. The values written here stay set after it returns, even when a later
            ' line throws.
            NightModeStartMin = NightModeStartTime Mod 100
            ' \ truncates toward zero and Mod keeps the sign, so a negative stored time such as
            ' -130 gives -1 and -30. That moves the value before today's midnight.
            ' DateTimePicker.Value throws ArgumentOutOfRangeException for a time outside its
            ' MinDate..MaxDate.
            frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)

            ' Unlike its neighbours, this value is used as stored, without a divisor from
            ' ParameterArray_GC2113_R1.
            frmModule.udNIghtModeOffDuration.Value = CDec(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3))

            'digital input A
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)), COMBO_BOXES_GC2113_R1.INPUT_OUTPUT_MAPPING)
            ' Each digital input block has five rows in a fixed order: source, polarity, action,
            ' activation, delay. Input A occupies rows 33 to 37.
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)), COMBO_BOXES_GC2113_R1.POLARITY)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' Each block starts five rows after the previous one, so input k (A = 0) starts at 33
            ' + 5k. Its delay is at 37 + 5k and is divided by that same row's scale.
            DigitalInputs.udDIADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) / ParameterArray_GC2113_R1(37, 5)
            'digital input B
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3)), COMBO_BOXES_GC2113_R1.INPUT_OUTPUT_MAPPING)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3)), COMBO_BOXES_GC2113_R1.POLARITY)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' Input B's delay is 37 + 5 × 1 = 42.
            DigitalInputs.udDIBDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) / ParameterArray_GC2113_R1(42, 5)
            'digital input C
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3)), COMBO_BOXES_GC2113_R1.INPUT_OUTPUT_MAPPING)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)), COMBO_BOXES_GC2113_R1.POLARITY)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' Input C's delay is 37 + 5 × 2 = 47.
            DigitalInputs.udDICDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) / ParameterArray_GC2113_R1(47, 5)
            'digital input D
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)), COMBO_BOXES_GC2113_R1.INPUT_OUTPUT_MAPPING)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3)), COMBO_BOXES_GC2113_R1.POLARITY)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' Input D's delay is 37 + 5 × 3 = 52.
            DigitalInputs.udDIDDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) / ParameterArray_GC2113_R1(52, 5)
            'digital input E
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3)), COMBO_BOXES_GC2113_R1.INPUT_OUTPUT_MAPPING)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3)), COMBO_BOXES_GC2113_R1.POLARITY)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' Input E is the fifth block, starting at 33 + 5 × 4 = 53, with its delay at row 57.
            DigitalInputs.udDIEDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) / ParameterArray_GC2113_R1(57, 5)
            'digital input F
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3)), COMBO_BOXES_GC2113_R1.INPUT_OUTPUT_MAPPING)
            ' From input F onward, the controls are named DI2F to DI2I, but the row pattern
            ' continues unchanged: F starts at 58.
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3)), COMBO_BOXES_GC2113_R1.POLARITY)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' Input F's delay is 37 + 5 × 5 = 62.
            DigitalInputs.udDI2FDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) / ParameterArray_GC2113_R1(62, 5)
            'digital input G
            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3)), COMBO_BOXES_GC2113_R1.INPUT_OUTPUT_MAPPING)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3)), COMBO_BOXES_GC2113_R1.POLARITY)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' Input G's delay is 37 + 5 × 6 = 67.
            DigitalInputs.udDI2GDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) / ParameterArray_GC2113_R1(67, 5)
            'digital input H
            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3)), COMBO_BOXES_GC2113_R1.INPUT_OUTPUT_MAPPING)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3)), COMBO_BOXES_GC2113_R1.POLARITY)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' Input H's delay is 37 + 5 × 7 = 72.
            DigitalInputs.udDI2HDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) / ParameterArray_GC2113_R1(72, 5)
            'digital input I
            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3)), COMBO_BOXES_GC2113_R1.INPUT_OUTPUT_MAPPING)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3)), COMBO_BOXES_GC2113_R1.POLARITY)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            DigitalInputs.udDI2IDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) / ParameterArray_GC2113_R1(77, 5)
            'Analog LOP 
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3)), COMBO_BOXES_GC2113_R1.LOP_CURRENT_SELECT)
            'DI Oil
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3)), COMBO_BOXES_GC2113_R1.INPUT_OUTPUT_MAPPING)
            ' The DI blocks on the sensor page use the same five-row order, with blocks starting
            ' at rows 79, 110, 145, 174, 205, 235 and 266.
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3)), COMBO_BOXES_GC2113_R1.POLARITY)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            ' This activation row, 82, is the fourth row of the DI block that starts at 79.
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' Row 83 ends the resistive LOP DI block. The LOP limits follow at 84 to 88.
            InputSensorCalib.udLOPResistiveDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) / ParameterArray_GC2113_R1(83, 5)
            'Analog
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3)
            ' Rows 84 to 88 hold the resistive LOP limits: shutdown enable (84), shutdown
            ' threshold (85), warning enable (86), warning threshold (87) and circuit-fault action
            ' (88). Rows 89 to 108 are read later by the curve loop.
            InputSensorCalib.udLOPShutDownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) / ParameterArray_GC2113_R1(85, 5)
            ' Row 86 is the warning enable. Its threshold on the next line divides row 87 by row
            ' 87's scale.
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) / ParameterArray_GC2113_R1(87, 5)
            ' This action list has its own identifier, separate from the DI action list. The same
            ' stored number can therefore show different text here than in a DI block.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION_WITHOUT_NO_ACTION)

            'FLS
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(109).Item(3)), COMBO_BOXES_GC2113_R1.SENSOR_CONN)
            'DI Oil
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3)), COMBO_BOXES_GC2113_R1.INPUT_OUTPUT_MAPPING)
            ' The FLS DI block takes rows 110 to 114, directly after the FLS source at row 109.
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3)), COMBO_BOXES_GC2113_R1.POLARITY)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' Row 114 ends the FLS DI block. The fuel limits start at 115.
            InputSensorCalib.udDIHDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) / ParameterArray_GC2113_R1(114, 5)
            'Analog
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3)
            ' Rows 115 to 122 hold the fuel settings: shutdown enable and threshold, warning
            ' enable and threshold, capacity, theft enable, theft threshold and consumption. Each
            ' value is divided by the scale of its own row.
            InputSensorCalib.udFuelShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) / ParameterArray_GC2113_R1(116, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) / ParameterArray_GC2113_R1(118, 5)
            ' The tank capacity at row 119 uses the same unrounded division, so a fractional
            ' scaled capacity reaches the control as it is.
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) / ParameterArray_GC2113_R1(119, 5)
            ' The fuel-theft flag at row 120 is a CheckState like the other enable rows, and its
            ' threshold follows at row 121.
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) / ParameterArray_GC2113_R1(121, 5)
            ' Row 122 is the last fuel value. Row 123 is not read by this method, and the FLS
            ' curve starts at 124.
            InputSensorCalib.udFuelConsumptn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) / ParameterArray_GC2113_R1(122, 5)
            'Analog HWT
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3)), COMBO_BOXES_GC2113_R1.ENGINE_TEMP_PRESSURE_SOURCE)
            'DI HWT
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3)), COMBO_BOXES_GC2113_R1.INPUT_OUTPUT_MAPPING)
            ' The engine temperature DI block takes rows 145 to 149, right after the HWT source at
            ' row 144.
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3)), COMBO_BOXES_GC2113_R1.POLARITY)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' Row 149 ends the DI block. The temperature action, threshold and circuit-fault flag
            ' follow at 150, 151 and 152.
            InputSensorCalib.udEngineTempDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) / ParameterArray_GC2113_R1(149, 5)
            'ENG Temp action
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION_WITHOUT_NO_ACTION)
            ' The temperature threshold at row 151 is scaled by its own row. Unlike the ET curve's
            ' y values, it has no 273 offset applied.
            InputSensorCalib.udTempThres.Value = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) / ParameterArray_GC2113_R1(151, 5)
            ' Row 152 is the last HWT row read here. Rows 153 to 172 hold the ET curve read by the
            ' loop, and 173 is the S1 selection.
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3)

            'S1 Sensor
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3)), COMBO_BOXES_GC2113_R1.S1_SENSOR_SELECTION)
            'DIM
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3)), COMBO_BOXES_GC2113_R1.INPUT_OUTPUT_MAPPING)
            ' The DIM block takes rows 174 to 178, after the S1 selection at 173.
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3)), COMBO_BOXES_GC2113_R1.POLARITY)
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' Row 178 ends the DIM block. The S1 shelter settings start at 179.
            InputSensorCalib.udDIMDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) / ParameterArray_GC2113_R1(178, 5)
            'S1 Sensor
            InputSensorCalib.udS1ShelterHighThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) / ParameterArray_GC2113_R1(179, 5)
            ' The low threshold at row 180 is read after the high threshold at 179. Both are
            ' scaled by their own rows.
            InputSensorCalib.udS1ShelterLowThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) / ParameterArray_GC2113_R1(180, 5)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / ParameterArray_GC2113_R1(181, 5)
            ' The monitoring delay and DG run duration are rows 181 and 182, scaled independently.
            InputSensorCalib.udS1ShelterDGRunDuration.Value = frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) / ParameterArray_GC2113_R1(182, 5)
            ' Row 183 is the last S1 setting. The S1 curve occupies rows 184 to 203.
            InputSensorCalib.chS1ShelterNotification.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3)

            'S2 Sensor selection
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3)), COMBO_BOXES_GC2113_R1.S2_CODE)
            'DiN
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3)), COMBO_BOXES_GC2113_R1.INPUT_OUTPUT_MAPPING)
            ' The DIN block takes rows 205 to 209, after the S2 selection at 204.
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3)), COMBO_BOXES_GC2113_R1.POLARITY)
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' Row 209 ends the DIN block. The S2 action at 210 uses a list without the no-action
            ' and warning entries.
            InputSensorCalib.udDINDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / ParameterArray_GC2113_R1(209, 5)
            'S2
            InputSensorCalib.cbS2Action.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION_WITHOUT_NO_ACTION_AND_WARNING)
            ' The S2 threshold is row 211, scaled by its own row. Its type is the combo at 212.
            InputSensorCalib.udS2Threshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) / ParameterArray_GC2113_R1(211, 5)
            ' The threshold type has its own lookup list, separate from the action lists around
            ' it.
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3)), COMBO_BOXES_GC2113_R1.AUX_2_THRESHOLD_TYPE)
            ' Row 213 is the last S2 setting. The S2 curve occupies rows 214 to 233.
            InputSensorCalib.chS2CktAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3)

            'lop
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3)), COMBO_BOXES_GC2113_R1.S3_SENSOR_SELECTION)
            ' The DIO block takes rows 235 to 239, after the LOP current selection at 234.
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3)), COMBO_BOXES_GC2113_R1.INPUT_OUTPUT_MAPPING)
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3)), COMBO_BOXES_GC2113_R1.POLARITY)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' Row 239 ends the DIO block. The LOP current limits follow at 240 to 243.
            InputSensorCalib.udDIODelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) / ParameterArray_GC2113_R1(239, 5)
            ' Rows 240 to 243 pair an enable flag with a threshold twice: shutdown (240, 241) and
            ' warning (242, 243).
            InputSensorCalib.chLOPCurShtEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3)
            InputSensorCalib.udLOPCurShtThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) / ParameterArray_GC2113_R1(241, 5)
            InputSensorCalib.chLOPCurWarnEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3)
            ' Row 243 is the last LOP current threshold. The circuit-fault action at 244 depends
            ' on the selection made from row 234.
            InputSensorCalib.udLOPCurWarnThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / ParameterArray_GC2113_R1(243, 5)
            ' This test reads the selection that row 234 set a few lines above, so that assignment
            ' must stay before it. The same stored code in row 244 is looked up in a different
            ' list depending on that selection. Both sides are lower-cased, so the match ignores
            ' case. If SelectedItem is Nothing here, ToString throws and the load returns False.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 4-20mA Sensor".ToLower) Then
                ' When the selection text equals the LOP 4-20mA sensor entry, ignoring case, the
                ' list without no-action and notification is used.
                InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION_WITHOUT_NO_ACTION_AND_NOTIFICATION)
            Else
                ' For any other selection, the same stored number is looked up in the list that
                ' leaves out only the no-action entry.
                InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION_WITHOUT_NO_ACTION)
            End If

            ' The S4 block begins at row 265, directly after the LOPCurr curve's last point at
            ' 264.
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3)), COMBO_BOXES_GC2113_R1.S4_SENSOR_SELECTION)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3)), COMBO_BOXES_GC2113_R1.INPUT_OUTPUT_MAPPING)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3)), COMBO_BOXES_GC2113_R1.POLARITY)
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3)), COMBO_BOXES_GC2113_R1.ACTIVATION_CONFIG)
            ' The S4 DI block takes rows 266 to 270 in the usual five-row order. Its delay is
            ' scaled by row 270.
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) / ParameterArray_GC2113_R1(270, 5)
            ' Rows 271 to 276 pair three enable flags with thresholds: shutdown, notification and
            ' warning.
            InputSensorCalib.chS4FuelVoltShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3)
            InputSensorCalib.udS4FuelVoltShutThre.Value = frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) / ParameterArray_GC2113_R1(272, 5)
            InputSensorCalib.chS4FuelVoltNoti.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3)
            InputSensorCalib.udS4FuelVoltNotiThre.Value = frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / ParameterArray_GC2113_R1(274, 5)
            InputSensorCalib.chS4FuelVoltWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3)
            InputSensorCalib.udS4FuelVoltWarThre.Value = frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) / ParameterArray_GC2113_R1(276, 5)
            ' Consumption is row 277. Row 278 is not read by this method, so the low sensor
            ' voltage on the next line comes from 279.
            InputSensorCalib.udS4FuelVoltConsum.Value = frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) / ParameterArray_GC2113_R1(277, 5)
            ' The low and high sensor voltages are rows 279 and 280, each scaled by its own row.
            InputSensorCalib.udS4_SenLowVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) / ParameterArray_GC2113_R1(279, 5)
            InputSensorCalib.udS4_SenHighVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) / ParameterArray_GC2113_R1(280, 5)
            ' The tank type at row 281 is applied as a CheckState, so its stored value must be 0,
            ' 1 or 2.
            InputSensorCalib.chS4_TankTyp.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3)
            ' Rows 282 to 286 are the tank dimensions: width, then a length and height pair, then
            ' a second length and height pair.
            InputSensorCalib.udS4_TankWidth.Value = frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) / ParameterArray_GC2113_R1(282, 5)
            InputSensorCalib.udS4_TankLen1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / ParameterArray_GC2113_R1(283, 5)
            InputSensorCalib.udS4_TankHeight1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / ParameterArray_GC2113_R1(284, 5)
            InputSensorCalib.udS4_TankLen2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) / ParameterArray_GC2113_R1(285, 5)
            ' Row 286 is the last sensor row. The outputs start at row 287.
            InputSensorCalib.udS4_TankHeight2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) / ParameterArray_GC2113_R1(286, 5)


            ' Each of the six curves has 10 points stored in interleaved rows, x at base + 2i and
            ' y at base + 2i + 1. The bases are LOP 89, FLS 124, ET 153, S1 184, S2 214 and
            ' LOPCurr 245. For example, LOP point 9 reads rows 107 and 108, just before the FLS
            ' source in row 109.
            For i As Integer = 0 To 9
                ' The x values are rounded to whole numbers by Convert.ToUInt16 and are not
                ' divided by a scale. Halves round to even, and a negative value or one over 65535
                ' throws OverflowException. LOPCurr x is the exception: it is scaled and keeps its
                ' fraction.
                InputSensorCalib.tbETx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(153 + 2 * i).Item(3)))
                ' ET and S1 y values are stored with an offset of 273 and are not scaled, so a
                ' stored 353 shows as 80.
                InputSensorCalib.tbETy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(154 + 2 * i).Item(3)) - 273
                ' Each pass writes the ET, FLS, LOP, S1, S2 and LOPCurr points in that order. A
                ' failure at point i leaves the earlier curves already written at that point and
                ' the later ones with their previous text. Each of the twelve text-box collections
                ' must accept indices 0 to 9.
                InputSensorCalib.tbFLSx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(124 + 2 * i).Item(3)))
                ' FLS, LOP, S2 and LOPCurr y values are divided by the scale of their own row; FLS
                ' point 0, for example, uses the scale of row 125.
                InputSensorCalib.tbFLSy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(125 + 2 * i).Item(3)) / ParameterArray_GC2113_R1(125 + 2 * i, 5)
                ' The LOP curve starts at row 89, right after the circuit-fault action at 88.
                ' Point i reads rows 89 + 2i and 90 + 2i.
                InputSensorCalib.tbLOPx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(89 + 2 * i).Item(3)))
                ' Writing a Double to Text uses the current culture's number format. With a
                ' decimal-comma culture, 12.5 appears as "12,5".
                InputSensorCalib.tbLOPy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(90 + 2 * i).Item(3)) / ParameterArray_GC2113_R1(90 + 2 * i, 5)
                ' S1 x values start at row 184, directly after the S1 notification flag at 183.
                InputSensorCalib.tbS1x(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(184 + 2 * i).Item(3)))
                InputSensorCalib.tbS1y(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(185 + 2 * i).Item(3)) - 273
                ' S2 x values start at row 214, right after the S2 circuit alarm at 213.
                InputSensorCalib.tbS2x(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214 + 2 * i).Item(3)))
                ' S2 y at point i is row 215 + 2i. Point 0 uses row 215's scale and point 9 uses
                ' row 233's.
                InputSensorCalib.tbS2y(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(215 + 2 * i).Item(3)) / ParameterArray_GC2113_R1(215 + 2 * i, 5)
                InputSensorCalib.tbLOPCurrx(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(245 + 2 * i).Item(3)) / ParameterArray_GC2113_R1(245 + 2 * i, 5)
                ' LOPCurr point 9 reads rows 263 and 264. Its y divisor is row 264's scale, the
                ' last curve row before the S4 selection at 265.
                InputSensorCalib.tbLOPCurry(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(246 + 2 * i).Item(3)) / ParameterArray_GC2113_R1(246 + 2 * i, 5)
            Next

            'output mapping
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_OUTPUTS)
            ' The source lines read every second row, 287, 289 and so on. Output B's source is at
            ' 287 + 2 × 1 = 289.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_OUTPUTS)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_OUTPUTS)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_OUTPUTS)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_OUTPUTS)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_OUTPUTS)
            ' Output G is index 6, so its source is at 287 + 2 × 6 = 299.
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_OUTPUTS)

            ' Source and pattern rows alternate. Output k (A = 0) has its source at 287 + 2k and
            ' its pattern at 288 + 2k, ending with G at rows 299 and 300. The grouping of source
            ' lines before pattern lines exists only in the code.
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_OUTPUT_PATTERN)
            ' Output B's pattern is at 288 + 2 × 1 = 290, right after its source.
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_OUTPUT_PATTERN)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_OUTPUT_PATTERN)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_OUTPUT_PATTERN)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_OUTPUT_PATTERN)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_OUTPUT_PATTERN)
            ' Row 300 is the last output row. The timers run from 301 to 318.
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_OUTPUT_PATTERN)

            'timers
            frmTimers.udCrankTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) / ParameterArray_GC2113_R1(301, 5)
            ' Each timer is its own row divided by that row's scale. Crank time is row 301 and
            ' crank rest is 302.
            frmTimers.udCrankRest.Value = frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) / ParameterArray_GC2113_R1(302, 5)
            frmTimers.udManStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) / ParameterArray_GC2113_R1(303, 5)
            frmTimers.udAutoStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) / ParameterArray_GC2113_R1(304, 5)
            frmTimers.udMonOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) / ParameterArray_GC2113_R1(305, 5)
            frmTimers.udMainsTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) / ParameterArray_GC2113_R1(306, 5)
            frmTimers.udGenTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) / ParameterArray_GC2113_R1(307, 5)
            ' The warm-up delay is row 308. A stored 30 with a scale of 1 gives 30 in
            ' udWarmUpDelay.
            frmTimers.udWarmUpDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) / ParameterArray_GC2113_R1(308, 5)
            frmTimers.udReturnDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) / ParameterArray_GC2113_R1(309, 5)
            ' The cool-down time is row 310. The next two rows are read in reverse order, as noted
            ' below.
            frmTimers.udCoolTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) / ParameterArray_GC2113_R1(310, 5)
            ' Row 312 feeds udStopSol and row 311 feeds udFailStop. The statement order does not
            ' follow the row order; only the index decides the mapping.
            frmTimers.udStopSol.Value = frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) / ParameterArray_GC2113_R1(312, 5)
            frmTimers.udFailStop.Value = frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) / ParameterArray_GC2113_R1(311, 5)
            ' The transfer time is row 313. From here the rows follow the statement order again,
            ' up to row 318.
            frmTimers.udTransTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) / ParameterArray_GC2113_R1(313, 5)
            frmTimers.udPowerSave.Value = frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) / ParameterArray_GC2113_R1(314, 5)
            frmTimers.udPageDisplay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) / ParameterArray_GC2113_R1(315, 5)
            frmTimers.udDeepSleep.Value = frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) / ParameterArray_GC2113_R1(316, 5)
            frmTimers.udAudAlarm.Value = frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) / ParameterArray_GC2113_R1(317, 5)
            ' The test-mode timer at row 318 is the last timer. Row 319 starts the generator
            ' settings.
            frmTimers.udTestMode.Value = frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) / ParameterArray_GC2113_R1(318, 5)

            'Generator properties
            If frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = 1 Then
                ' The stored object at row 319 is compared with 1 by late binding, so a numeric 1
                ' selects Yes. Every other number, 0 or 2 alike, selects No.
                frmGenerator.rbAltFitYes.Checked = True
                ' Both radio buttons are set explicitly in each branch, so the pair ends with
                ' exactly one checked whichever branch runs.
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                ' The No branch also covers any stored value other than 1.
                frmGenerator.rbAltFitNo.Checked = True
            End If

            ' cbPoles takes the stored number directly as a list position rather than going
            ' through GetStringFromInteger. A number below -1, or at or past the item count,
            ' throws ArgumentOutOfRangeException.
            frmGenerator.cbPoles.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3))
            ' cbACSys is looked up in the POLES_CONFIG list, while cbPoles above is set by index.
            ' The mains system at row 373 uses the same list.
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3)), COMBO_BOXES_GC2113_R1.POLES_CONFIG)
            ' Load voltage and frequency are rows 322 and 323, each divided by its own scale.
            frmGenerator.udLoadVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) / ParameterArray_GC2113_R1(322, 5)
            frmGenerator.udLoadFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) / ParameterArray_GC2113_R1(323, 5)
            ' The phase-reversal flag at row 324 is followed by its action combo at 325, which
            ' uses the DI action list.
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3)
            frmGenerator.chAltWaveDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3)
            ' Rows 328 to 343 alternate between a flag and a threshold: row 328 + 2k is a flag and
            ' 329 + 2k is its threshold, for k from 0 to 7. The pairs cover shutdown and then
            ' warning for under-voltage, over-voltage, under-frequency and over-frequency.
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3)
            frmGenerator.udUVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / ParameterArray_GC2113_R1(329, 5)
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3)
            frmGenerator.udUVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) / ParameterArray_GC2113_R1(331, 5)
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3)
            frmGenerator.udOVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) / ParameterArray_GC2113_R1(333, 5)
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3)
            frmGenerator.udOVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) / ParameterArray_GC2113_R1(335, 5)
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3)
            frmGenerator.udUFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) / ParameterArray_GC2113_R1(337, 5)
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3)
            frmGenerator.udUFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) / ParameterArray_GC2113_R1(339, 5)
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3)
            frmGenerator.udOFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) / ParameterArray_GC2113_R1(341, 5)
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3)
            frmGenerator.udOFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) / ParameterArray_GC2113_R1(343, 5)
            ' Row 344, the CT primary, is the first row after the flag-and-threshold pairs. It is
            ' scaled like the others.
            frmGenerator.udCTPri.Value = frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) / ParameterArray_GC2113_R1(344, 5)
            ' The over-current action at row 345 uses the list without no-action and warning. Its
            ' threshold and delay follow at 346 and 347.
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION_WITHOUT_NO_ACTION_AND_WARNING)
            frmGenerator.udOCTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) / ParameterArray_GC2113_R1(346, 5)
            frmGenerator.udOCDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) / ParameterArray_GC2113_R1(347, 5)
            ' The CT calibration factor at row 348 is divided by its own scale, so a fractional
            ' factor reaches the control unrounded.
            frmGenerator.udCTCalibFac.Value = frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) / ParameterArray_GC2113_R1(348, 5)
            ' CT location uses its own lookup list. Gross over-current follows at row 350.
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3)), COMBO_BOXES_GC2113_R1.CT_LOCATION)
            frmGenerator.udGrossOverCurrent.Value = frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3) / ParameterArray_GC2113_R1(350, 5)
            ' Fan current monitoring takes rows 351 to 357: enable flag, ratio, then the high and
            ' low pairs, then a delay.
            frmGenerator.chFanCurrMonEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3)
            ' The fan CT ratio at row 352 comes before both fan thresholds.
            frmGenerator.udFanCtRatio.Value = frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3) / ParameterArray_GC2113_R1(352, 5)
            ' In the fan rows each threshold comes before its action: high threshold 353, high
            ' action 354, low threshold 355, low action 356.
            frmGenerator.cbFanHighAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            frmGenerator.udFanHighThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) / ParameterArray_GC2113_R1(353, 5)
            frmGenerator.cbFanLowAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            frmGenerator.udFanLowThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) / ParameterArray_GC2113_R1(355, 5)
            ' Row 357, the fan current delay, closes the fan group. Rows 358 and 359 hold the
            ' rating and full-load current.
            frmGenerator.udFanCurrDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) / ParameterArray_GC2113_R1(357, 5)
            ' Generator rating (358) and full-load current (359) are scaled by their own rows.
            frmGenerator.udGenRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3) / ParameterArray_GC2113_R1(358, 5)
            frmGenerator.udFullLoadCurr.Value = frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) / ParameterArray_GC2113_R1(359, 5)
            ' Rows 360 to 362 are the overload action, threshold and delay. The action uses the
            ' list without no-action and warning.
            frmGenerator.cbOLAction1.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION_WITHOUT_NO_ACTION_AND_WARNING)
            frmGenerator.udLoadMonTh1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) / ParameterArray_GC2113_R1(361, 5)
            frmGenerator.udOLDelay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3) / ParameterArray_GC2113_R1(362, 5)
            ' Rows 363 to 366 are the load-unbalance settings: action, threshold, delay and
            ' activation threshold.
            frmGenerator.cbLoadUnbalAction11.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            frmGenerator.udLoadUnbalTh11.Value = frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3) / ParameterArray_GC2113_R1(364, 5)
            frmGenerator.udLoadUnbalDelay11.Value = frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) / ParameterArray_GC2113_R1(365, 5)
            frmGenerator.udUnbalLoadActThresh11.Value = frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3) / ParameterArray_GC2113_R1(366, 5)
            ' Rows 367 to 370 hold the DG idle-run settings: a mode combo, threshold, delay and an
            ' action combo with a different list.
            frmGenerator.cbDGIdleRun.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3)), COMBO_BOXES_GC2113_R1.GMSATB1_CONFIG)
            frmGenerator.udDGIdleRunThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3) / ParameterArray_GC2113_R1(368, 5)
            frmGenerator.udDGIdleRunDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3) / ParameterArray_GC2113_R1(369, 5)
            ' The idle-run action is looked up in the OLPROT list, not in the DI action list used
            ' nearby.
            frmGenerator.cbDGIdleRunAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3)), COMBO_BOXES_GC2113_R1.OLPROT)
            ' Row 371 is the last generator row. Row 372 starts the mains page.
            frmGenerator.udGrossOverLoadUpDn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3) / ParameterArray_GC2113_R1(371, 5)

            'mains'
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3)
            ' The mains system combo at row 373 uses the same POLES_CONFIG list as cbACSys.
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3)), COMBO_BOXES_GC2113_R1.POLES_CONFIG)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3)
            ' The mains phase-rotation action uses the WARNING_AND_SHUTDOWN list, not the DI
            ' action list used for the generator's phase rotation.
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3)), COMBO_BOXES_GC2113_R1.WARNING_AND_SHUTDOWN)
            ' Row 376 is a CheckState flag. The limit triples begin at 377.
            frmMains.chMainsPartialHealthyDetect.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3)
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3)
            ' Each mains limit is a triple of enable flag, trip and return. UV is 377 to 379, OV
            ' 380 to 382, UF 383 to 385 and OF 386 to 388.
            frmMains.udUVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3) / ParameterArray_GC2113_R1(378, 5)
            frmMains.udUVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) / ParameterArray_GC2113_R1(379, 5)
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3)
            frmMains.udOVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3) / ParameterArray_GC2113_R1(381, 5)
            frmMains.udOVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3) / ParameterArray_GC2113_R1(382, 5)
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3)
            frmMains.udUFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3) / ParameterArray_GC2113_R1(384, 5)
            frmMains.udUFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3) / ParameterArray_GC2113_R1(385, 5)
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3)
            frmMains.udOFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3) / ParameterArray_GC2113_R1(387, 5)
            frmMains.udOFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3) / ParameterArray_GC2113_R1(388, 5)

            'engine page
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3))
            ' The start-attempt count just above is read without a divisor and converted from
            ' Double to Decimal. A fractional stored value is kept and must still fit the
            ' control's range.
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3)
            ' Row 391 pairs with the disconnect-on-oil flag at 390 and is scaled by its own row.
            frmEngine.udDisOilTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(391).Item(3) / ParameterArray_GC2113_R1(391, 5)
            ' Rows 392 to 394 are three independent CheckState flags read in table order.
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(392).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(393).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(394).Item(3)
            ' The pressure transfer time (395), disconnect frequency (396) and disconnect speed
            ' (397) are each divided by their own scale.
            frmEngine.udPresTranTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(395).Item(3) / ParameterArray_GC2113_R1(395, 5)
            frmEngine.udDisFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(396).Item(3) / ParameterArray_GC2113_R1(396, 5)
            frmEngine.udDisSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(397).Item(3) / ParameterArray_GC2113_R1(397, 5)
            ' The charging-alternator voltage flag at row 398 is followed by its threshold at 399.
            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(398).Item(3)
            frmEngine.udChrgAltVoltThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(399).Item(3) / ParameterArray_GC2113_R1(399, 5)
            ' The speed type at row 400 uses its own lookup list. The teeth count follows at 401.
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(400).Item(3)), COMBO_BOXES_GC2113_R1.ENGINE_SPEED_TYPE)
            ' The teeth count is divided by row 401's scale like any other value, so a scale other
            ' than 1 changes the count shown.
            frmEngine.udTeeth.Value = frmMain.FileSavingDataSet.Tables(0).Rows(401).Item(3) / ParameterArray_GC2113_R1(401, 5)
            ' The speed rows run from 402 to 407: under-speed flag, threshold and delay, then
            ' over-speed threshold and delay, then a second over-speed limit.
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(402).Item(3)
            frmEngine.udUSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(403).Item(3) / ParameterArray_GC2113_R1(403, 5)
            frmEngine.udUSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(404).Item(3) / ParameterArray_GC2113_R1(404, 5)
            frmEngine.udOSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(405).Item(3) / ParameterArray_GC2113_R1(405, 5)
            frmEngine.udOSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(406).Item(3) / ParameterArray_GC2113_R1(406, 5)
            frmEngine.udOvrSpdLmit2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(407).Item(3) / ParameterArray_GC2113_R1(407, 5)
            ' The low-battery action, threshold and delay are rows 408 to 410. High battery
            ' repeats the pattern at 411 to 413.
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(408).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            frmEngine.udLowBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(409).Item(3) / ParameterArray_GC2113_R1(409, 5)
            frmEngine.udLowBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(410).Item(3) / ParameterArray_GC2113_R1(410, 5)
            ' The high-battery block starts at row 411, three rows after the low-battery block.
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(411).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            frmEngine.udHighBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(412).Item(3) / ParameterArray_GC2113_R1(412, 5)
            frmEngine.udHighBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(413).Item(3) / ParameterArray_GC2113_R1(413, 5)
            ' The battery-charge flag at row 414 comes between the battery blocks and the
            ' charging-alternator block.
            frmEngine.cbBattCharg.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(414).Item(3)
            ' The charging-alternator action, fail threshold and delay are rows 415 to 417. The
            ' flag at 418 follows them.
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(415).Item(3)), COMBO_BOXES_GC2113_R1.DIGITAL_INPUTS_ACTION)
            frmEngine.udCAFailTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(416).Item(3) / ParameterArray_GC2113_R1(416, 5)
            frmEngine.udCADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(417).Item(3) / ParameterArray_GC2113_R1(417, 5)
            frmEngine.chChargAlter.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(418).Item(3)
            ' The preheat time (419), the preheat temperature flag (420) and the temperature (421)
            ' are read in table order.
            frmEngine.udPHTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(419).Item(3) / ParameterArray_GC2113_R1(419, 5)
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(420).Item(3)
            frmEngine.udPHTemp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(421).Item(3) / ParameterArray_GC2113_R1(421, 5)
            ' Row 422 is the last engine row. The maintenance settings start at 423.
            frmEngine.chAmbienttemp.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(422).Item(3)

            ' maintenance
            Dim dateFormatInfo As Globalization.DateTimeFormatInfo = New Globalization.DateTimeFormatInfo()
            ' The three date parts are joined with "/" and parsed with a day/month/year pattern,
            ' so the field order does not depend on the machine's culture. Convert.ToDateTime
            ' parses leniently rather than exactly, so single-digit parts are accepted: "5/3/"
            ' followed by a year reads as day 5 of month 3.
            dateFormatInfo.ShortDatePattern = "dd/MM/yyyy"
            ' The new DateTimeFormatInfo starts from invariant-culture settings, and only the
            ' pattern and separator are changed. The parse therefore does not pick up the
            ' machine's own date order.
            dateFormatInfo.DateSeparator = "/"

            ' The maintenance action at row 423 uses the ACTION_STATUS list. The hours value at
            ' 424 is scaled.
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(423).Item(3)), COMBO_BOXES_GC2113_R1.ACTION_STATUS)
            ' The maintenance hours are divided by row 424's scale and are not rounded.
            frmMaintenance.udMnanceHrsValue.Value = frmMain.FileSavingDataSet.Tables(0).Rows(424).Item(3) / ParameterArray_GC2113_R1(424, 5)
            ' These conversions run before the date string is built. A day, month or year cell
            ' that is negative, above 65535 or DBNull throws here and ends the load.
            Dim mnanceDay As UInt16 = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(425).Item(3))
            Dim mnanceMonth As UInt16 = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(426).Item(3))
            Dim mnanceYear As UInt16 = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(427).Item(3))

            ' Rows 425, 426 and 427 hold the day, month and year, each divided by its own row's
            ' scale. An impossible combination, such as day 31 in month 2, makes parsing throw
            ' FormatException, and the load returns False.
            Dim serDate As String = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(425).Item(3) / ParameterArray_GC2113_R1(425, 5)) & "/" & Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(426).Item(3) / ParameterArray_GC2113_R1(426, 5)) & "/" & Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(427).Item(3) / ParameterArray_GC2113_R1(427, 5))
            ' DateTimePicker.Value throws ArgumentOutOfRangeException when the parsed date lies
            ' outside the control's MinDate..MaxDate, and the load returns False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(serDate, dateFormatInfo)

            Dim tempString As String = String.Empty
            ' StartPosition is recomputed from each name inside the loop.
            Dim StartPosition As Integer = CInt(tempString.Length / 2)
            ' The loop writes into Aux_Inputs_Strings, which is not declared here, so the padded
            ' names remain there after the call. Indices 0 to 17 must exist in it.
            For i As Integer = 0 To 17 'auxilialry input

                ' This resets the slot to exactly 20 spaces on every pass, so the centring
                ' arithmetic below always starts from that length.
                Aux_Inputs_Strings(i) = "                    "
                ' The names are in rows 429 to 446, one for each index 0 to 17 (row = 427 + i +
                ' 2). A DBNull cell turns into an empty string through ToString and gives a blank
                ' name.
                tempString = frmMain.FileSavingDataSet.Tables(0).Rows(427 + (i + 2)).Item(3).ToString
                ' Each name is centred in a 20-space field. StartPosition is 10 - CInt(length / 2): that
                ' many spaces stay in front, and the name replaces as many spaces as it has
                ' characters, so the total stays 20. For example, "PUMP" (4 characters) gives
                ' StartPosition 8, producing 8 spaces, PUMP, then 8 spaces. CInt rounds halves to even,
                ' so a 5-character name gives 10 - 2 = 8 and leaves 7 spaces after it.
                StartPosition = CInt(tempString.Length / 2)
                StartPosition = 10 - StartPosition
                ' Remove only works while StartPosition plus the name length fits inside 20 characters. A
                ' 20-character name gives StartPosition 0 and fills the field exactly. A 21-character
                ' name rounds 10.5 down to 10, giving StartPosition 0, and Remove(0, 21) on a
                ' 20-character string throws ArgumentOutOfRangeException, so the whole load
                ' returns False. An empty name removes nothing and leaves 20 spaces.
                Aux_Inputs_Strings(i) = Aux_Inputs_Strings(i).ToString.Remove(StartPosition, tempString.Length)
                ' Insert places the name where the spaces were removed. For "PUMP", Remove(8, 4)
                ' leaves 16 spaces and Insert(8, "PUMP") restores 20 characters.
                Aux_Inputs_Strings(i) = Aux_Inputs_Strings(i).ToString.Insert(StartPosition, tempString)
            Next

            'input names from 0 to 17

            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            ' TrimEnd strips only the trailing padding, so the leading centring spaces reach the
            ' text box. "PUMP" shows as 8 spaces followed by PUMP.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()
            ' Indices 9 to 16 go to the sensor page, in the order tbDIFName, tbDIHName,
            ' tbEngTempDIName, tbDIMName, tbDINName, tbDIOName, tbS4DigitalInputName and
            ' tbS2AuxName.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString.TrimEnd()
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString.TrimEnd()
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString.TrimEnd()
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString.TrimEnd()
            ' Index 16 is the last input name, read from row 427 + 16 + 2 = 445.
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(16).ToString.TrimEnd()
            ' Index 17 fills the profile ID on the module page, not an input name.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(17).ToString.TrimEnd()

            ' This is reached only when every row above has been read and assigned without an
            ' exception.
            InitControlsFromXML_GC2113_R1 = True
        Catch ex As Exception
            ' Every failure ends here as False, and the exception itself is not kept. Typical
            ' causes are a row index past the end of the table, a value outside a NumericUpDown's
            ' Minimum..Maximum, an enum or list index out of range, an impossible date or an input
            ' name longer than 20 characters.
            InitControlsFromXML_GC2113_R1 = False
        End Try
    End Function


End Module
