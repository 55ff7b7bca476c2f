' Copies a saved configuration onto the controls of the module, digital input, sensor calibration,
' output, timer, generator, mains, engine and maintenance screens. The configuration is held in
' the first table of frmMain.FileSavingDataSet, one setting per row, with the value in column 3.
' InitControlsFromXML_2_0 binds each control to a fixed row index, so the table must keep that row
' layout. Coded entries become list text through GetStringFromInteger, scaled entries are divided
' by column 5 of Parameter_array_2_0 at the same index, and packed or offset values are unpacked
' on the way. Several steps read back a combo box set earlier in the same call, so those
' selections must stay ahead of the code that tests them.
Partial Module M_GC2100_R1
    'CHANGE LOG:
    'DATE                WHAT CHANGED                     NEEDS CODING               NEEDS ASU TESTING      VERSION      COMMENT/S
    'NOV 06, 2012        GC2100 R1 LIB FILE               YES                        YES                     v1.0         1st Version


    Public Function InitControlsFromXML_2_0() As Boolean
        ' Everything runs inside one Try, and the table must reach at least row 453. A missing
        ' row, a null cell, an unparsable date or a value a control rejects stops the load at that
        ' statement and returns False. For example, a number outside an up-down's Minimum to
        ' Maximum range is rejected. Nothing is rolled back, so controls written before the
        ' failure keep their new values and the rest keep whatever they showed before.
        Try
            ' Rows 0 to 11 hold the general module settings. A list setting is stored as an
            ' integer and handed to GetStringFromInteger along with a second argument. The text
            ' that comes back is assigned to SelectedItem, so it must match one of the combo box's
            ' items exactly. Controls of the same kind pass the same second argument throughout
            ' this method.
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3), 193)
            ' CheckState is assigned straight from the cell and relies on late-bound conversion of
            ' the stored integer to the CheckState enumeration: 0 gives Unchecked, 1 Checked and 2
            ' Indeterminate. Every other CheckState line in this method follows the same rule, so
            ' a value outside 0 to 2 or a non-numeric cell ends the load.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            frmModule.cbLanguage.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3), 149)
            ' Up-down values assigned without a divisor, such as the contrast here, are shown
            ' exactly as stored, so a raw 7 displays as 7.
            frmModule.udContrast.Value = frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3), 182)
            ' The Modbus slave value is pushed through the control's Text using the cell's string
            ' form, unlike the other up-downs in this method, which receive a number through
            ' Value.
            frmModule.udMBSlave.Text = frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3).ToString
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3), 198)
            ' The first schedule uses row 19 for enable, 20 for occurrence, 22 for start time, 23
            ' for duration and 24 for load enable. The second schedule repeats this layout at rows
            ' 25, 26, 28, 29 and 30, with its day at row 27.
            frmModule.cbSchedEnable1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)
            frmModule.cbShedOccur1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3), 200)
            ' The occurrence assigned just above decides which day control is filled. Only the
            ' exact text "Weekly" fills the weekday list. Any other selection, including none,
            ' puts the cell into the month-day up-down instead. Because this test reads the
            ' control back, the occurrence assignment must stay before it.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3), 199)
            Else
                frmModule.udSchedulerMonthDay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3)
            End If

            Dim hour As Integer = 0
            Dim minutes As Integer = 0
            Dim formatInfo3 As New System.Globalization.DateTimeFormatInfo
            formatInfo3.TimeSeparator = ":"
            ' The start time is one integer packed as hours times 100 plus minutes. Integer
            ' division and remainder split it, so 1430 gives hour 14 and minute 30. The result is
            ' added to midnight of the current day (Today) to build the picker value. A packed
            ' value such as 2460 would roll over into the next day rather than fail.
            Dim TimeValue1 As Integer = frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)
            ' The backslash operator is integer division, so 1430 \ 100 is exactly 14 with no
            ' rounding; Mod then keeps the 30.
            hour = TimeValue1 \ 100
            minutes = TimeValue1 Mod 100
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(hour).AddMinutes(minutes)

            Dim packed_value As Integer = 0
            ' Duration uses the same packing as the start time: a raw 230 shows 2 in the hours
            ' up-down and 30 in the minutes up-down. packed_value is reused for the second
            ' schedule further down.
            packed_value = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)
            frmModule.udSchedDurationHrs1.Value = packed_value \ 100
            frmModule.udSchedDurationMins1.Value = packed_value Mod 100

            ' The load-enable checkbox closes the first schedule's row block; the second schedule
            ' begins at the next row, 25.
            frmModule.chSchdLoadEn1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)
            frmModule.cbSchedEnable2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)
            frmModule.cbShedOccur2.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3), 200)
            ' The second schedule applies the same Weekly test against its own occurrence list.
            ' Both day controls read row 27, so only one of them is updated on each load.
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3), 199)
            Else
                frmModule.udSchedulerMonthDay2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3)
            End If

            Dim hour2 As Integer = 0
            Dim minutes2 As Integer = 0
            Dim formatInfo32 As New System.Globalization.DateTimeFormatInfo
            formatInfo32.TimeSeparator = ":"
            ' The second start time uses the same hours-times-100 packing, so 905 becomes 9:05 on
            ' the current day.
            Dim TimeValue2 As Integer = frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3)
            hour2 = TimeValue2 \ 100
            minutes2 = TimeValue2 Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(hour2).AddMinutes(minutes2)
            ' The second duration is unpacked from row 29 in the same way, so a raw 45 shows 0
            ' hours and 45 minutes.
            packed_value = frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)
            frmModule.udSchedDurationHrs2.Value = packed_value \ 100
            frmModule.udSchedDurationMins2.Value = packed_value Mod 100
            frmModule.chSchdLoadEn2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)
            ' Rows 12 to 18 are read after the schedules even though they sit between rows 11 and
            ' 19. Their place in the code does not matter, because none of these controls is
            ' tested later in the method.
            frmModule.chBtsEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)
            ' This is a scaled value: the raw integer is divided by column 5 of
            ' Parameter_array_2_0 at the same row index. A raw 125 with a divisor of 10 gives 12.5
            ' on the control. Parameter_array_2_0 must already be filled when this runs. A zero
            ' divisor produces a result no up-down can take, which ends the load with False. Every
            ' later division by Parameter_array_2_0 follows this rule.
            frmModule.udBtsTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) / Parameter_array_2_0(13, 5)
            frmModule.udBtsDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)
            frmModule.udBtsDGDuratn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)
            ' The cyclic mode checkbox and its off and on times at rows 17 and 18 are shown raw,
            ' with no divisor applied.
            frmModule.cbCyclicDGMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)
            frmModule.udCyclicDGModeOff.Value = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)
            frmModule.udCyclicDGModeOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)

            'DIGITALL INPUTS MODULES TAB
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3), 51)
            ' Rows 31 to 75 hold nine digital inputs in blocks of five rows each: source,
            ' polarity, action, activation and delay. Input A starts at 31, B at 36, and the input
            ' at position n starts at 31 + 5n, ending with input 2I at 71 to 75. Each field passes
            ' the same second argument to GetStringFromInteger in every block, so one list serves
            ' all nine inputs.
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3), 157)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3), 55)
            ' The delays on this screen are shown raw. By contrast, udDIHDelay on the sensor
            ' screen is divided by its Parameter_array_2_0 entry.
            DigitalInputs.udDIADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)

            ' Input B is the second five-row block, rows 36 to 40, with the same field order as
            ' input A.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3), 51)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3), 157)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3), 55)
            DigitalInputs.udDIBDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3), 51)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3), 157)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3), 55)
            DigitalInputs.udDICDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)

            ' Input D takes rows 46 to 50 and input E, below, takes rows 51 to 55, so the five-row
            ' stride carries on without gaps.
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3), 51)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3), 157)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3), 55)
            DigitalInputs.udDIDDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3), 51)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3), 157)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3), 55)
            DigitalInputs.udDIEDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)

            ' Inputs 2F, 2G, 2H and 2I continue the stride at rows 56, 61, 66 and 71. Adding an
            ' input between them would shift every later row index in this method.
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3), 51)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3), 166)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3), 157)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3), 55)
            DigitalInputs.udDI2FDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3)

            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3), 51)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3), 166)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3), 157)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3), 55)
            DigitalInputs.udDI2GDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3)

            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3), 51)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3), 166)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3), 157)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3), 55)
            DigitalInputs.udDI2HDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3)

            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3), 51)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3), 166)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3), 157)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3), 55)
            DigitalInputs.udDI2IDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3)

            'SENSORS CALIBRATION MODULES TAB
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3), 65)
            ' Each sensor group starts with a selection or source row at 76, 107, 142, 173, 209,
            ' 241 and 273. A five-row digital-input block follows. Most groups then hold shutdown
            ' and warning enables with scaled thresholds, a fault action, and a ten-point curve
            ' that ends just before the next group starts.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3), 51)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3), 157)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3), 55)
            ' The resistive LOP delay is raw. Its shutdown and warning thresholds at rows 83 and
            ' 85 are scaled by their own Parameter_array_2_0 entries.
            InputSensorCalib.udLOPResistiveDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3)
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3)
            InputSensorCalib.udLOPShutDownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) / Parameter_array_2_0(83, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) / Parameter_array_2_0(85, 5)
            ' Row 86 is the last scalar row of the resistive LOP group; its curve fills rows 87 to
            ' 106 in the loop further down.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3), 157)

            ' The FLS group adds rows for capacity, theft alarm, theft threshold, action and
            ' reference (117 to 121) after its thresholds. Its curve starts at 122.
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(107).Item(3), 67)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(108).Item(3), 51)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(109).Item(3), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3), 157)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3), 55)
            ' Unlike the other digital-input delays, this FLS input delay is divided by its
            ' Parameter_array_2_0 entry. A raw 50 with a divisor of 10 therefore shows 5.
            InputSensorCalib.udDIHDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3) / Parameter_array_2_0(112, 5)
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3)
            InputSensorCalib.udFuelShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) / Parameter_array_2_0(114, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) / Parameter_array_2_0(116, 5)
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) / Parameter_array_2_0(117, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) / Parameter_array_2_0(119, 5)
            InputSensorCalib.cbFuelAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3), 157)
            ' The reference list uses its own second argument to GetStringFromInteger. It is the
            ' last FLS row before the curve block at 122 to 141.
            InputSensorCalib.cbFlsReference.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3), 204)

            ' The engine temperature group spans rows 142 to 152, and its curve fills rows 153 to
            ' 172.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3), 68)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3), 51)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3), 157)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3)
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3)
            InputSensorCalib.udEngineTempShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) / Parameter_array_2_0(149, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3)
            InputSensorCalib.udEngineTempWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) / Parameter_array_2_0(151, 5)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3), 157)

            ' Row 173 sets the S1 selection. That selection is read back further down to choose
            ' how rows 184 and 189 to 208 are shown, so this assignment must precede that test.
            ' The shelter values at rows 185 to 188 are loaded here whatever the selection is.
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3), 76)
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3), 51)
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3), 166)
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3), 157)
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3), 55)
            InputSensorCalib.udDIMDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3)
            ' The threshold type for S1, S2, LOP current and S4 all share one second argument to
            ' GetStringFromInteger.
            InputSensorCalib.cbS1AuxThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3), 203)
            InputSensorCalib.chS1AuxShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3)
            InputSensorCalib.udS1AuxShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / Parameter_array_2_0(181, 5)
            InputSensorCalib.chS1AuxWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3)
            InputSensorCalib.udS1AuxWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) / Parameter_array_2_0(183, 5)
            InputSensorCalib.udS1ShelterHighThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) / Parameter_array_2_0(185, 5)
            InputSensorCalib.udS1ShelterLowThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / Parameter_array_2_0(186, 5)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) / Parameter_array_2_0(187, 5)
            InputSensorCalib.udS1ShelterDGRunDuration.Value = frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) / Parameter_array_2_0(188, 5)

            ' The S2 group covers rows 209 to 220. Its curve at 221 to 240 is always loaded,
            ' whatever S2 selection is made.
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3), 63)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3), 51)
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3), 166)
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3), 157)
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3), 55)
            InputSensorCalib.udDINDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3)
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3), 203)
            InputSensorCalib.chS2ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3)
            InputSensorCalib.udS2ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) / Parameter_array_2_0(217, 5)
            InputSensorCalib.chS2WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)
            InputSensorCalib.udS2WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / Parameter_array_2_0(219, 5)
            InputSensorCalib.cbS2CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3), 157)

            ' The LOP current selection at row 241 is read back later to choose how the curve rows
            ' 253 to 272 are shown. It must therefore be set before that branch runs.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3), 73)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3), 51)
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3), 157)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3), 55)
            InputSensorCalib.udDIODelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3)
            InputSensorCalib.cbS3ThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3), 203)
            InputSensorCalib.chLOPCurShtEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3)
            InputSensorCalib.udLOPCurShtThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) / Parameter_array_2_0(249, 5)
            InputSensorCalib.chLOPCurWarnEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3)
            InputSensorCalib.udLOPCurWarnThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) / Parameter_array_2_0(251, 5)
            InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3), 157)

            ' The S4 selection at row 273 likewise controls how curve rows 285 to 304 are read.
            ' Row 304 is the last sensor row before the outputs at 305.
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3), 74)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3), 51)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3), 166)
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3), 157)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3), 55)
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3)
            InputSensorCalib.cbS4ThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3), 203)
            InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3)
            InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / Parameter_array_2_0(281, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3)
            InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / Parameter_array_2_0(283, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3), 157)


            ' Each curve holds ten points in alternating rows from a base: point i reads x from
            ' base + 2i and y from base + 2i + 1. With the resistive LOP base of 87, point 3 reads
            ' rows 93 and 94, and point 9 ends at row 106. The text box arrays used here must hold
            ' at least ten elements each.
            Dim i As Integer = 0
            For i = 0 To 9
                'LOP LEVEL Tank
                InputSensorCalib.tbLOPx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(87 + (2 * i)).Item(3).ToString
                ' x values are shown raw. y values are divided by the Parameter_array_2_0 entry at
                ' the y row's own index, so a raw 40 with a divisor of 10 shows 4.
                InputSensorCalib.tbLOPy(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(88 + (2 * i)).Item(3) / Parameter_array_2_0(88 + (2 * i), 5)).ToString
                'engine temp
                InputSensorCalib.tbETx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(153 + (2 * i)).Item(3).ToString
                ' The engine temperature y values are offset rather than scaled: 273 is
                ' subtracted, so a raw 298 shows 25.
                InputSensorCalib.tbETy(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(154 + (2 * i)).Item(3) - 273).ToString
                'FLS LEVEL Tank
                InputSensorCalib.tbFLSx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(122 + (2 * i)).Item(3).ToString
                ' The FLS points use base 122, so point 0 is rows 122 and 123 and point 9 ends at
                ' row 141.
                InputSensorCalib.tbFLSy(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(123 + (2 * i)).Item(3) / Parameter_array_2_0(123 + (2 * i), 5)).ToString
                's2 fuel level
                InputSensorCalib.tbS2x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(221 + (2 * i)).Item(3).ToString
                ' The S2 points use base 221 and are scaled by the y row's entry in the same way
                ' as the LOP and FLS curves.
                InputSensorCalib.tbS2y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(222 + (2 * i)).Item(3) / Parameter_array_2_0(222 + (2 * i), 5)).ToString
            Next

            ' The exact selected text decides how S1 is shown. "S1 Sensor" puts row 184 on
            ' cbS1AuxCircuitFaultAction and divides y by 10. "Shelter Temperature Sensor" puts row
            ' 184 on pS1ShelterCktFaultAction and subtracts 273 from y. Anything else, including
            ' no selection, keeps row 184 on cbS1AuxCircuitFaultAction and skips rows 189 to 208.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3), 157)
                For i = 0 To 9
                    InputSensorCalib.tbS1x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(189 + (2 * i)).Item(3).ToString
                    ' The quotient is assigned to Text through implicit conversion, and the
                    ' literal 10 is used instead of a Parameter_array_2_0 entry. A raw 455
                    ' therefore shows "45.5".
                    InputSensorCalib.tbS1y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(190 + (2 * i)).Item(3) / 10)
                Next
                ' if 'Shelter Temp Sensor' is selected
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                InputSensorCalib.pS1ShelterCktFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3), 157)
                For i = 0 To 9
                    InputSensorCalib.tbS1x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(189 + (2 * i)).Item(3).ToString
                    ' In the shelter branch the x values stay raw and each y drops by 273, so a
                    ' raw 303 shows 30.
                    InputSensorCalib.tbS1y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(190 + (2 * i)).Item(3) - 273)
                Next
            Else
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3), 157)
                For i = 0 To 9
                    'S1 Sensor
                    InputSensorCalib.tbS1x(i).Text = 0
                    ' With an unrecognised selection, all ten S1 points are set to 0 and the
                    ' stored curve rows are not read.
                    InputSensorCalib.tbS1y(i).Text = 0
                Next
            End If
            'lop current
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                ' For "S3 Sensor" or "Lube Oil Pressure", the LOP current points come from rows
                ' 253 to 272 with raw x and scaled y; point 0 is rows 253 and 254. Or evaluates
                ' both comparisons, but each one only reads the combo box.
                For i = 0 To 9
                    'lop current
                    InputSensorCalib.tbLOPCurrx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(253 + (2 * i)).Item(3).ToString
                    InputSensorCalib.tbLOPCurry(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(254 + (2 * i)).Item(3) / Parameter_array_2_0(254 + (2 * i), 5)).ToString
                Next
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                For i = 0 To 9
                    ' For "0-5V Sensor", x is divided by the literal 10, so a raw 25 shows 2.5. y
                    ' is scaled by its Parameter_array_2_0 entry as in the branch above.
                    InputSensorCalib.tbLOPCurrx(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(253 + (2 * i)).Item(3) / 10)
                    InputSensorCalib.tbLOPCurry(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(254 + (2 * i)).Item(3) / Parameter_array_2_0(254 + (2 * i), 5)).ToString
                Next
            Else
                ' Any other LOP current selection, including none, fills all ten points with 4 and
                ' 40 without reading the stored rows.
                For i = 0 To 9
                    'lop current
                    InputSensorCalib.tbLOPCurrx(i).Text = 4
                    InputSensorCalib.tbLOPCurry(i).Text = 40
                Next
            End If
            'S4 Sensor (currently fls and analog inputs)
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Then
                ' S4 follows the same three-way rule over rows 285 to 304: "S4 Sensor" gives raw x
                ' and scaled y, "0-5V Sensor" gives x divided by 10, and anything else gives the
                ' constants 4 and 40.
                For i = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(285 + (2 * i)).Item(3).ToString
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(286 + (2 * i)).Item(3) / Parameter_array_2_0(286 + (2 * i), 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For i = 0 To 9
                    ' In the 0-5V case, a raw x of 45 becomes 4.5. The y value keeps the scaling
                    ' at its own row index, 286 + 2i.
                    InputSensorCalib.tbS4x(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(285 + (2 * i)).Item(3) / 10)
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(286 + (2 * i)).Item(3) / Parameter_array_2_0(286 + (2 * i), 5)).ToString
                Next
            Else
                ' The constants replace the S4 curve entirely whenever the selection matches
                ' neither recognised text.
                For i = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = 4
                    InputSensorCalib.tbS4y(i).Text = 40
                Next
            End If

            'OUTPUTS MODULES TAB
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3), 97)
            ' The seven outputs A to G each use a pair of rows: the source at 305 + 2n and the
            ' polarity at 306 + 2n. Output A uses rows 305 and 306, and output G uses rows 317 and
            ' 318. All sources are assigned before any polarity, which is harmless because nothing
            ' here reads them back.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3), 97)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3), 97)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3), 97)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3), 97)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3), 97)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3), 97)

            ' Every polarity passes the same second argument to GetStringFromInteger, and it
            ' differs from the one used for digital-input polarity above.
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3), 167)
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3), 167)

            ''Timers
            frmTimers.udCrankTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) / Parameter_array_2_0(319, 5)
            ' Timer rows 319 to 337 are all scaled by their Parameter_array_2_0 entries, so a raw
            ' 100 with a divisor of 10 shows 10.
            frmTimers.udCrankRest.Value = frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) / Parameter_array_2_0(320, 5)
            frmTimers.udManStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) / Parameter_array_2_0(321, 5)
            frmTimers.udAutoStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) / Parameter_array_2_0(322, 5)
            frmTimers.udMonOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) / Parameter_array_2_0(323, 5)
            frmTimers.udMainsTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) / Parameter_array_2_0(324, 5)
            frmTimers.udGenTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) / Parameter_array_2_0(325, 5)
            frmTimers.udWarmUpDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) / Parameter_array_2_0(326, 5)
            frmTimers.udReturnDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) / Parameter_array_2_0(327, 5)
            frmTimers.udCoolTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) / Parameter_array_2_0(328, 5)
            ' The stop solenoid time reads row 330 and the fail-to-stop time reads row 329, so the
            ' code order is not the row order. Keep the row numbers, not the line positions, when
            ' editing this section.
            frmTimers.udStopSol.Value = frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) / Parameter_array_2_0(330, 5)
            frmTimers.udFailStop.Value = frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / Parameter_array_2_0(329, 5)
            frmTimers.udTransTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) / Parameter_array_2_0(331, 5)
            ' The six module timers take consecutive rows 332 to 337, and row 337 is the last
            ' timer row.
            frmTimers.ud1ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) / Parameter_array_2_0(332, 5)
            frmTimers.ud2ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) / Parameter_array_2_0(333, 5)
            frmTimers.ud3ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) / Parameter_array_2_0(334, 5)
            frmTimers.ud4ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) / Parameter_array_2_0(335, 5)
            frmTimers.ud5ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) / Parameter_array_2_0(336, 5)
            frmTimers.ud6ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) / Parameter_array_2_0(337, 5)


            'Generator TAB
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Convert.ToInt16(frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3)))
            ' Row 338 drives both radio buttons. Convert.ToInt16 followed by Convert.ToBoolean
            ' turns any non-zero value into True, so a raw 1 checks Yes and clears No, while a raw
            ' 0 does the reverse. A stored value of 2 also selects Yes.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Convert.ToInt16(frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3)))
            ' Pole count and AC system are list values. The AC system list shares its second
            ' argument with the mains system list further down.
            frmGenerator.cbPoles.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3), 172)
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3), 194)
            frmGenerator.udLoadVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) / Parameter_array_2_0(341, 5)
            frmGenerator.udLoadFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) / Parameter_array_2_0(342, 5)
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3), 157)
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3)
            ' The voltage rows interleave: undervoltage shutdown uses rows 346 and 347,
            ' undervoltage warning 348 and 349, overvoltage shutdown 350 and 351, and overvoltage
            ' warning 352 and 353. The code reads shutdowns before warnings, so the row numbers
            ' jump.
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3)
            frmGenerator.udUVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) / Parameter_array_2_0(347, 5)
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3)
            frmGenerator.udOVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) / Parameter_array_2_0(351, 5)
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3)
            frmGenerator.udUVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) / Parameter_array_2_0(349, 5)
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3)
            frmGenerator.udOVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) / Parameter_array_2_0(353, 5)
            ' Frequency uses the same interleaved layout on rows 354 to 361: underfrequency
            ' shutdown, underfrequency warning, overfrequency shutdown, then overfrequency
            ' warning.
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3)
            frmGenerator.udUFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) / Parameter_array_2_0(355, 5)
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3)
            frmGenerator.udOFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) / Parameter_array_2_0(359, 5)
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3)
            frmGenerator.udUFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) / Parameter_array_2_0(357, 5)
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3)
            frmGenerator.udOFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) / Parameter_array_2_0(361, 5)
            ' Rows 362 to 379 cover the current transformer, overcurrent, earth current, rating,
            ' overload, load unbalance and external overload trip, each threshold or delay scaled
            ' by its own entry.
            frmGenerator.udCTPri.Value = frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3) / Parameter_array_2_0(362, 5)
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3), 157)
            frmGenerator.udOCTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3) / Parameter_array_2_0(364, 5)
            frmGenerator.udOCDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) / Parameter_array_2_0(365, 5)
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3), 169)
            frmGenerator.udEarthRatio.Value = frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3) / Parameter_array_2_0(367, 5)
            frmGenerator.cbECMCurrActn.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3), 157)
            frmGenerator.udECMCurrThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3) / Parameter_array_2_0(369, 5)
            frmGenerator.udECMCurrDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3) / Parameter_array_2_0(370, 5)
            frmGenerator.udGenRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3) / Parameter_array_2_0(371, 5)
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3), 157)
            frmGenerator.udLoadMonTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) / Parameter_array_2_0(373, 5)
            frmGenerator.udOLDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3) / Parameter_array_2_0(374, 5)
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3), 157)
            frmGenerator.udLoadUnbalTh1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3) / Parameter_array_2_0(376, 5)
            frmGenerator.udLoadUnbalDelay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3) / Parameter_array_2_0(377, 5)
            frmGenerator.chExtOLTripEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3)
            frmGenerator.udExtOLTripThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) / Parameter_array_2_0(379, 5)

            'Mains Tab
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3)
            ' Mains rows run from 380 to 395. After the enable, system and phase rotation rows,
            ' each of undervoltage, overvoltage, underfrequency and overfrequency has an enable
            ' followed by scaled trip and return values.
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3), 194)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3)
            ' The mains phase rotation action passes a different second argument than the
            ' generator phase rotation action above, so the two lists are looked up separately.
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3), 156)
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3)
            frmMains.udUVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3) / Parameter_array_2_0(385, 5)
            frmMains.udUVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3) / Parameter_array_2_0(386, 5)
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3)
            frmMains.udOVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3) / Parameter_array_2_0(388, 5)
            frmMains.udOVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3) / Parameter_array_2_0(389, 5)
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3)
            frmMains.udUFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(391).Item(3) / Parameter_array_2_0(391, 5)
            frmMains.udUFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(392).Item(3) / Parameter_array_2_0(392, 5)
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(393).Item(3)
            frmMains.udOFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(394).Item(3) / Parameter_array_2_0(394, 5)
            frmMains.udOFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(395).Item(3) / Parameter_array_2_0(395, 5)


            'Engine TAB
            frmEngine.udStartAttempts.Value = frmMain.FileSavingDataSet.Tables(0).Rows(396).Item(3) / Parameter_array_2_0(396, 5)
            ' Engine rows run from 396 to 426, and the start attempts at row 396 are scaled like a
            ' threshold. The speed-related rows 410 to 414 each carry their own divisor.
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(397).Item(3)
            frmEngine.udDisOilTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(398).Item(3) / Parameter_array_2_0(398, 5)
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(399).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(400).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(401).Item(3)
            frmEngine.udPresTranTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(402).Item(3) / Parameter_array_2_0(402, 5)
            frmEngine.udDisFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(403).Item(3) / Parameter_array_2_0(403, 5)
            frmEngine.udDisSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(404).Item(3) / Parameter_array_2_0(404, 5)
            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(405).Item(3)
            frmEngine.udChrgAltVoltThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(406).Item(3) / Parameter_array_2_0(406, 5)
            ' The engine speed source is a list value, and the teeth count at row 408 is scaled by
            ' its own entry.
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(407).Item(3), 175)
            frmEngine.udTeeth.Value = frmMain.FileSavingDataSet.Tables(0).Rows(408).Item(3) / Parameter_array_2_0(408, 5)
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(409).Item(3)
            frmEngine.udUSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(410).Item(3) / Parameter_array_2_0(410, 5)
            frmEngine.udUSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(411).Item(3) / Parameter_array_2_0(411, 5)
            frmEngine.udOSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(412).Item(3) / Parameter_array_2_0(412, 5)
            frmEngine.udOSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(413).Item(3) / Parameter_array_2_0(413, 5)
            frmEngine.udOvrSpdLmit2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(414).Item(3) / Parameter_array_2_0(414, 5)
            ' The battery and charging alternator blocks each hold an action, a scaled threshold
            ' and a scaled delay: low battery at 415 to 417, high battery at 418 to 420, and
            ' charging alternator at 421 to 423.
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(415).Item(3), 157)
            frmEngine.udLowBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(416).Item(3) / Parameter_array_2_0(416, 5)
            frmEngine.udLowBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(417).Item(3) / Parameter_array_2_0(417, 5)
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(418).Item(3), 157)
            frmEngine.udHighBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(419).Item(3) / Parameter_array_2_0(419, 5)
            frmEngine.udHighBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(420).Item(3) / Parameter_array_2_0(420, 5)
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(421).Item(3), 157)
            frmEngine.udCAFailTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(422).Item(3) / Parameter_array_2_0(422, 5)
            frmEngine.udCADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(423).Item(3) / Parameter_array_2_0(423, 5)
            ' The preheat time and preheat temperature are shown raw, with no divisor and no
            ' offset.
            frmEngine.udPHTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(424).Item(3)
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(425).Item(3)
            frmEngine.udPHTemp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(426).Item(3)
            ' The service due date is built from rows 429, 430 and 431, joined with "/". It is
            ' parsed with this format info, whose ShortDatePattern puts the day first, so row 429
            ' is the day, 430 the month and 431 the year, independent of the machine's culture.
            Dim DateInfo As New System.Globalization.DateTimeFormatInfo
            DateInfo.ShortDatePattern = "dd/MM/yyyy"
            DateInfo.DateSeparator = "/"
            Dim DateTime As String = frmMain.FileSavingDataSet.Tables(0).Rows(429).Item(3) & "/" & frmMain.FileSavingDataSet.Tables(0).Rows(430).Item(3) & "/" & frmMain.FileSavingDataSet.Tables(0).Rows(431).Item(3)

            ' The maintenance action and hours (rows 427 and 428) are read after the date string
            ' is built. The order does not matter because the string is only parsed afterwards.
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(427).Item(3), 155)
            frmMaintenance.udMnanceHrsValue.Value = frmMain.FileSavingDataSet.Tables(0).Rows(428).Item(3) / Parameter_array_2_0(428, 5)
            ' A combination that is not a valid calendar date, such as a month of 13, makes
            ' Convert.ToDateTime throw, which ends the load with False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(DateTime, DateInfo)

            ' ReDim without Preserve discards any earlier contents. Each slot from 0 to 20 is then
            ' reset to exactly twenty spaces, the fixed width that the centering below depends on.
            ReDim Aux_Inputs_Strings(21)
            For i = 0 To 20
                Aux_Inputs_Strings(i) = "                    "
            Next
            ' Names come from rows 433 to 453, with slot n reading row 433 + n. Row 432 lies
            ' between the date and the names and is not read here.
            Dim text2display As String = frmMain.FileSavingDataSet.Tables(0).Rows(433).Item(3).ToString
            ' Length / 2 is floating division, and assigning the result to an Integer rounds it to
            ' even. A length of 5 gives 2.5, which rounds to 2, while a length of 7 gives 3.5,
            ' which rounds to 4.
            Dim text_pos As Integer = text2display.Length / 2
            ' Subtracting the half-length from 10 places the name around the middle of the
            ' twenty-space field; a five-character name starts at position 8.
            text_pos = 10 - text_pos
            ' Remove then Insert keeps the width at twenty. For five characters at position 8, 8
            ' spaces are followed by the name and 7 spaces. A twenty-character name starts at 0
            ' and fills the field. An empty name leaves twenty spaces. Twenty-one or more
            ' characters remove past the end and throw, so the load returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(text_pos, text2display)

            ' The second name, from row 434, is centred the same way into slot 1; each later pair
            ' follows this pattern with the row and slot stepping together.
            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(434).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(435).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(436).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(437).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(438).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(439).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(440).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(441).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(442).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(443).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(444).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(445).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(446).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(447).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(448).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(449).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(450).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(451).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Insert(text_pos, text2display)

            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(452).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Insert(text_pos, text2display)

            ' The last name comes from row 453 and goes into slot 20, the final slot filled in the
            ' array.
            text2display = frmMain.FileSavingDataSet.Tables(0).Rows(453).Item(3).ToString
            text_pos = text2display.Length / 2
            text_pos = 10 - text_pos
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Remove(text_pos, text2display.Length)
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Insert(text_pos, text2display)

            ' TrimEnd drops only trailing spaces, so the leading padding from the centering stays
            ' in the text box: a five-character name shows with 8 leading spaces, and an empty
            ' name becomes an empty string. Slots 0 to 8 go to digital inputs A through 2I, in
            ' their block order.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd
            ' Slots 9 to 19 go to the name boxes on the sensor calibration screen, in the order
            ' written here.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString.TrimEnd
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString.TrimEnd
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString.TrimEnd
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString.TrimEnd
            InputSensorCalib.tbS1AuxiliaryName.Text = Aux_Inputs_Strings(16).ToString.TrimEnd
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(17).ToString.TrimEnd
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = Aux_Inputs_Strings(18).ToString.TrimEnd
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = Aux_Inputs_Strings(19).ToString.TrimEnd
            ' Slot 20 holds the profile identifier, which also keeps its leading centering spaces.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(20).ToString.TrimEnd

        Catch E10 As Exception
            ' The exception itself is discarded, so the caller learns only that the load stopped
            ' somewhere and that some controls may already be updated.
            Return (False)
        End Try
        ' True is returned only after every row has been read and every control assignment has
        ' succeeded.
        Return (True)
    End Function

End Module
