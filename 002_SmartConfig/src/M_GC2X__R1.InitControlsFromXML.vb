' Copies one saved parameter set into the controls of several configuration forms. Every value is
' read by a fixed row index from column 3 of the first table of frmMain.FileSavingDataSet. Each
' value is handled in one of four ways: cast straight into a control, divided by the resolution
' held in column 5 of Parameter_array_GC2X_R1 for the same row, split from a packed
' hours-and-minutes integer, or turned into list text through GetStringFromInteger. Several blocks
' decide which rows or constants to load by reading back a combo box that an earlier statement
' set, so statement order matters. Names are centred into the module-level Aux_Inputs_Strings
' array and then copied to text boxes, and the Boolean result reports whether the whole sequence
' ran without an exception.
Partial Module M_GC2X__R1

    ''' <summary>
    ''' Returns True only when every assignment below completes. The first exception of any kind
    ''' jumps to the Catch and returns False. Causes include a missing row, a null or non-numeric
    ''' cell, a value outside a NumericUpDown's Minimum..Maximum, a bad list index, an unparsable
    ''' date or an over-long name. Controls assigned before that point keep their new values, so a
    ''' failed call can leave the forms partly loaded.
    ''' </summary>
    Public Function InitControlsFromXML_GC2X_R1() As Boolean
        Try

            ' Row n, column 3 holds the stored value for parameter n. Combo boxes receive whatever
            ' text GetStringFromInteger returns for that integer and the lookup passed as its
            ' second argument. Check boxes take the integer directly as a CheckState through
            ' late-bound conversion: 0 Unchecked, 1 Checked, 2 Indeterminate.
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3), M_Common.Enuminteger._AutoSBSModes)
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            frmModule.cbLanguage.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3), Enuminteger._Languages)
            ' Loaded raw with no resolution divisor, unlike the threshold rows further down. A
            ' stored number outside the up-down control's range throws and ends the load.
            frmModule.udContrast.Value = frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            ' Rows 8 to 11 hold the communication settings. The mode, baud rate and parity are
            ' looked up as list text, while the slave address on the next line is not.
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3), Enuminteger._Port_Formats)
            ' The slave address is written through Text rather than Value, after ToString, so the
            ' NumericUpDown parses the string itself instead of receiving a number.
            frmModule.udMBSlave.Text = (frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3).ToString)
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3), Enuminteger._Baudrates)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3), Enuminteger._ModbuspParity)

            ' Rows 12 to 18 are skipped here and read further down. The mapping is purely by row
            ' index, so the statement order does not have to follow row order. Schedule 1 uses
            ' rows 19 to 24, apart from its day field.
            frmModule.cbSchedEnable1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)
            frmModule.cbShedOccur1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3), Enuminteger._Scheduler_Occurance)
            ' The meaning of the day field depends on the occurrence set on the previous line, so
            ' that assignment must come first. When the occurrence text is exactly "Weekly", the
            ' stored value is turned into a weekday name through GetStringFromInteger. Any other
            ' occurrence treats the same cell as a plain day-of-month number for the up-down
            ' control.
            If (frmModule.cbShedOccur1.SelectedItem = "Weekly") Then
                ' The row index here comes from NumberOfAuxiliaryStings rather than a literal, so
                ' the cell that supplies schedule 1's day depends on that value at call time.
                frmModule.cbSchedulerWeekDay1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3), Enuminteger._Scheduler_WeekDayString)
            Else
                frmModule.udSchedulerMonthDay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3)
            End If

            Dim SchedStartTimeHrs1, SchedStartTimeMins1 As Integer
            SchedStartTimeHrs1 = 0
            SchedStartTimeMins1 = 0
            Dim SchedDTfi3 As New Globalization.DateTimeFormatInfo()
            SchedDTfi3.TimeSeparator = ":"
            Dim SchedStartTime1_ As Integer
            ' The start time is stored as one integer, with the hours in the hundreds and the
            ' minutes in the last two digits. Assigning the Object cell to an Integer converts it
            ' late-bound, so a non-numeric cell throws here.
            SchedStartTime1_ = frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)

            ' Integer division and Mod split the packed value. For 1430, 1430 \ 100 gives 14 hours
            ' and 1430 Mod 100 gives 30 minutes. For 905 they give 9 and 5.
            SchedStartTimeHrs1 = SchedStartTime1_ \ 100
            SchedStartTimeMins1 = SchedStartTime1_ Mod 100

            ' The picker gets today's date at midnight plus the split hours and minutes, so only
            ' its time part carries meaning: 1430 shows as 14:30 today. Minutes of 60 or more are
            ' not rejected and roll into the next hour, so 1275 shows as 13:15.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(SchedStartTimeHrs1).AddMinutes(SchedStartTimeMins1)

            Dim SchedulerDuration1_ As Integer
            SchedulerDuration1_ = 0
            ' The duration uses the same hundreds and last-two-digits packing, but it is shown in
            ' two separate up-down controls: 230 becomes 2 hours and 30 minutes. Each part must
            ' fit its own control's range, or the assignment throws.
            SchedulerDuration1_ = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)

            frmModule.udSchedDurationHrs1.Value = (SchedulerDuration1_ \ 100)
            frmModule.udSchedDurationMins1.Value = (SchedulerDuration1_ Mod 100)
            ' Row 24 completes schedule 1 as a plain check state.
            frmModule.chSchdLoadEn1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)


            ' Schedule 2 repeats schedule 1's layout six rows later, on rows 25 to 30. Its day
            ' field is row 27 in both branches.
            frmModule.cbSchedEnable2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)
            frmModule.cbShedOccur2.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3), Enuminteger._Scheduler_Occurance)

            ' As with schedule 1, the occurrence combo must be filled on the line above before
            ' this test reads it back.
            If (frmModule.cbShedOccur2.SelectedItem = "Weekly") Then
                frmModule.cbSchedulerWeekDay2.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3), Enuminteger._Scheduler_WeekDayString)
            Else
                ' The same cell as the weekly branch, read here as a numeric day of the month.
                frmModule.udSchedulerMonthDay2.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3))
            End If

            Dim SchedStartTimeHrs2, SchedStartTimeMins2 As Integer
            SchedStartTimeHrs2 = 0
            SchedStartTimeMins2 = 0
            Dim SchedDTfi4 As New Globalization.DateTimeFormatInfo()
            SchedDTfi4.TimeSeparator = ":"
            Dim SchedStartTime2_ As Integer
            ' Same packed split as schedule 1: a stored 730 gives 7 hours and 30 minutes.
            SchedStartTime2_ = frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3)

            SchedStartTimeHrs2 = SchedStartTime2_ \ 100
            SchedStartTimeMins2 = SchedStartTime2_ Mod 100

            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(SchedStartTimeHrs2).AddMinutes(SchedStartTimeMins2)

            ' The duration variable declared for schedule 1 is reused. Its earlier value has
            ' already been copied into the schedule 1 up-down controls, so overwriting it leaves
            ' those controls unchanged.
            SchedulerDuration1_ = frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)

            frmModule.udSchedDurationHrs2.Value = (SchedulerDuration1_ \ 100)
            frmModule.udSchedDurationMins2.Value = (SchedulerDuration1_ Mod 100)
            frmModule.chSchdLoadEn2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)

            ' Rows 12 to 18, skipped earlier, fill the remaining frmModule controls. Only row 13
            ' is divided by its resolution; the delay, duration and cyclic on/off rows are loaded
            ' raw.
            frmModule.chBtsEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)
            frmModule.udBtsTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) / Parameter_array_GC2X_R1(13, 5) 'Resolution of Parameter is taken care in place of copying.
            frmModule.udBtsDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)
            frmModule.udBtsDGDuratn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)
            frmModule.cbCyclicDGMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)
            frmModule.udCyclicDGModeOff.Value = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)
            frmModule.udCyclicDGModeOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)


            ' The DigitalInputs form has nine inputs, each stored as five consecutive rows:
            ' source, polarity, action, activation, delay. Input A starts at row 31 and each
            ' following input starts five rows later (B at 36, C at 41, up to 71 for the last), so
            ' the group ends at row 75.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3), Enuminteger._InputSourceOptions)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3), Enuminteger._InputPolarities)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3), Enuminteger._InputActions)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3), Enuminteger._InputMODE)
            ' Input delays on this form are assigned unscaled. A stored value must already be in
            ' the control's units and range.
            DigitalInputs.udDIADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3), Enuminteger._InputSourceOptions)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3), Enuminteger._InputPolarities)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3), Enuminteger._InputActions)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3), Enuminteger._InputMODE)
            DigitalInputs.udDIBDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3), Enuminteger._InputSourceOptions)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3), Enuminteger._InputPolarities)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3), Enuminteger._InputActions)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3), Enuminteger._InputMODE)
            DigitalInputs.udDICDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3), Enuminteger._InputSourceOptions)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3), Enuminteger._InputPolarities)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3), Enuminteger._InputActions)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3), Enuminteger._InputMODE)
            DigitalInputs.udDIDDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3), Enuminteger._InputSourceOptions)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3), Enuminteger._InputPolarities)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3), Enuminteger._InputActions)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3), Enuminteger._InputMODE)
            DigitalInputs.udDIEDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)

            ' The control names switch to a 2-prefixed style from here, but the five-row stride
            ' continues unchanged: this input starts at row 56.
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3), Enuminteger._InputSourceOptions)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3), Enuminteger._InputPolarities)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3), Enuminteger._InputActions)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3), Enuminteger._InputMODE)
            DigitalInputs.udDI2FDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3)

            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3), Enuminteger._InputSourceOptions)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3), Enuminteger._InputPolarities)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3), Enuminteger._InputActions)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3), Enuminteger._InputMODE)
            DigitalInputs.udDI2GDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3)

            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3), Enuminteger._InputSourceOptions)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3), Enuminteger._InputPolarities)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3), Enuminteger._InputActions)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3), Enuminteger._InputMODE)
            DigitalInputs.udDI2HDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3)

            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3), Enuminteger._InputSourceOptions)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3), Enuminteger._InputPolarities)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3), Enuminteger._InputActions)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3), Enuminteger._InputMODE)
            DigitalInputs.udDI2IDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3)

            ' The LOP resistive block covers rows 76 to 86. It starts with an analog source taken
            ' from a list owned by InputSensorCalib, then the same five digital-input fields as
            ' above, then shutdown and warning enable/threshold pairs, then a fault action. Rows
            ' 87 to 106 that follow hold this block's calibration curve, which the loop further
            ' down loads.
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3), InputSensorCalib.LOPAnalogInputSources)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3), Enuminteger._InputSourceOptions)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3), Enuminteger._InputPolarities)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3), Enuminteger._InputActions)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3), Enuminteger._InputMODE)
            InputSensorCalib.udLOPResistiveDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3)
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3)
            ' Resolution scaling works like this: with a stored 35 and a divisor of 10 in
            ' Parameter_array_GC2X_R1(83, 5), the control shows 3.5. A zero divisor cannot give a
            ' usable Decimal for the control, so the assignment throws into the Catch.
            InputSensorCalib.udLOPShutDownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) / Parameter_array_GC2X_R1(83, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) / Parameter_array_GC2X_R1(85, 5)
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3), Enuminteger._InputActions)

            ' The fuel block, rows 107 to 121, follows the LOP layout but adds capacity, theft and
            ' reference fields. Unlike the other digital-input blocks, its delay at row 112 is
            ' divided by resolution.
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(107).Item(3), InputSensorCalib.FuelAnalogInputSources)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(108).Item(3), Enuminteger._InputSourceOptions)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(109).Item(3), Enuminteger._InputPolarities)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3), Enuminteger._InputActions)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3), Enuminteger._InputMODE)
            InputSensorCalib.udDIHDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3) / Parameter_array_GC2X_R1(112, 5)
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3)
            InputSensorCalib.udFuelShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) / Parameter_array_GC2X_R1(114, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) / Parameter_array_GC2X_R1(116, 5)
            ' Capacity and the theft threshold on the next lines are scaled the same way as the
            ' level thresholds; only the check boxes and combos in this block stay raw.
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) / Parameter_array_GC2X_R1(117, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) / Parameter_array_GC2X_R1(119, 5)
            InputSensorCalib.cbFuelAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3), Enuminteger._InputActions)
            ' Row 121 uses a selection list owned by InputSensorCalib instead of an Enuminteger
            ' member. Rows 122 to 141 after it are the fuel calibration curve, loaded in the loop
            ' below.
            InputSensorCalib.cbFlsReference.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3), InputSensorCalib.FuelSensorSelections)


            ' The engine temperature block covers rows 142 to 152 and has the same shape as the
            ' LOP block, with an unscaled digital delay. Its curve follows at rows 153 to 172.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3), InputSensorCalib.EngineTempAnalogInputSources)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3), Enuminteger._InputSourceOptions)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3), Enuminteger._InputPolarities)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3), Enuminteger._InputActions)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3), Enuminteger._InputMODE)
            InputSensorCalib.udEngineTempDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3)
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3)
            ' Both temperature thresholds are divided by resolution. The curve points for this
            ' sensor, loaded later, are converted differently.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) / Parameter_array_GC2X_R1(149, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3)
            InputSensorCalib.udEngineTempWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) / Parameter_array_GC2X_R1(151, 5)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3), Enuminteger._InputActions)

            ' The S1 selection set here decides, further down, both which control receives row 184
            ' and how rows 189 to 208 are converted. This line must therefore run before that
            ' branch.
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3), InputSensorCalib.S1SensorSelections)
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3), Enuminteger._InputSourceOptions)
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3), Enuminteger._InputPolarities)
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3), Enuminteger._InputActions)
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3), Enuminteger._InputMODE)
            InputSensorCalib.udDIMDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3)

            ' Rows 179 to 188 hold S1's threshold type, shutdown and warning settings and four
            ' shelter values; every numeric row among them is divided by resolution. Row 184 is
            ' not read here, because the S1 branch below reads it into one of two controls.
            InputSensorCalib.cbS1AuxThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3), InputSensorCalib.DIThresholdType)
            InputSensorCalib.chS1AuxShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3)
            InputSensorCalib.udS1AuxShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / Parameter_array_GC2X_R1(181, 5)
            InputSensorCalib.chS1AuxWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3)
            InputSensorCalib.udS1AuxWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) / Parameter_array_GC2X_R1(183, 5)
            ' The four shelter values take rows 185 to 188, so the S1 curve begins directly after
            ' them at row 189.
            InputSensorCalib.udS1ShelterHighThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) / Parameter_array_GC2X_R1(185, 5)
            InputSensorCalib.udS1ShelterLowThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / Parameter_array_GC2X_R1(186, 5)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) / Parameter_array_GC2X_R1(187, 5)
            InputSensorCalib.udS1ShelterDGRunDuration.Value = frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) / Parameter_array_GC2X_R1(188, 5)

            ' The S2 block covers rows 209 to 220. Its curve is at rows 221 to 240 and is loaded
            ' in the shared loop.
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3), InputSensorCalib.S2SensorSelections)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3), Enuminteger._InputSourceOptions)
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3), Enuminteger._InputPolarities)
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3), Enuminteger._InputActions)
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3), Enuminteger._InputMODE)
            InputSensorCalib.udDINDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3)

            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3), InputSensorCalib.DIThresholdType)
            InputSensorCalib.chS2ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3)
            ' The S2 thresholds are scaled by resolution; the digital delay at row 214 above is
            ' not.
            InputSensorCalib.udS2ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) / Parameter_array_GC2X_R1(217, 5)
            InputSensorCalib.chS2WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)
            InputSensorCalib.udS2WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / Parameter_array_GC2X_R1(219, 5)
            InputSensorCalib.cbS2CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3), Enuminteger._InputActions)

            ' The S3/LOP current block covers rows 241 to 252. The selection read here drives the
            ' curve branch below, which uses rows 253 to 272.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3), InputSensorCalib.LOPCurrentSensorSelections)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3), Enuminteger._InputSourceOptions)
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3), Enuminteger._InputPolarities)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3), Enuminteger._InputActions)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3), Enuminteger._InputMODE)
            InputSensorCalib.udDIODelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3)
            InputSensorCalib.cbS3ThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3), InputSensorCalib.DIThresholdType)
            InputSensorCalib.chLOPCurShtEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3)
            ' The current-input thresholds are divided by their own rows' resolutions, 249 and
            ' 251.
            InputSensorCalib.udLOPCurShtThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) / Parameter_array_GC2X_R1(249, 5)
            InputSensorCalib.chLOPCurWarnEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3)
            InputSensorCalib.udLOPCurWarnThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) / Parameter_array_GC2X_R1(251, 5)
            InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3), Enuminteger._InputActions)


            ' The S4 block covers rows 273 to 284. Its curve occupies rows 285 to 304, which the
            ' S4 branch reads according to the selection set here.
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3), InputSensorCalib.S4SensorSelections)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3), Enuminteger._InputSourceOptions)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3), Enuminteger._InputPolarities)
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3), Enuminteger._InputActions)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3), Enuminteger._InputMODE)
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3)
            InputSensorCalib.cbS4ThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3), InputSensorCalib.DIThresholdType)
            InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3)
            InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / Parameter_array_GC2X_R1(281, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3)
            InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / Parameter_array_GC2X_R1(283, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3), Enuminteger._InputActions)

            ' Four ten-point calibration curves are loaded together. Each curve stores its points
            ' as alternating x and y rows from a base row, so point i sits at base + 2*i and base
            ' + 2*i + 1. For i = 3, the LOP curve reads rows 93 and 94 and the fuel curve reads
            ' rows 128 and 129.
            For i As Integer = 0 To 9

                InputSensorCalib.tbLOPx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(87 + 2 * i).Item(3).ToString()
                ' Each y value is divided by the resolution stored for its own row, so different
                ' points could use different divisors. A stored 125 with divisor 10 shows as 12.5,
                ' formatted by ToString with the current culture's decimal separator. The x values
                ' are shown raw.
                InputSensorCalib.tbLOPy(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(88 + 2 * i).Item(3) / Parameter_array_GC2X_R1(88 + 2 * i, 5)).ToString()

                InputSensorCalib.tbETx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(153 + 2 * i).Item(3).ToString()
                ' The engine temperature y values are not divided by resolution. A fixed 273 is
                ' subtracted instead, so a stored 358 shows as 85 and a stored 0 shows as -273.
                InputSensorCalib.tbETy(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(154 + 2 * i).Item(3) - 273).ToString()

                InputSensorCalib.tbFLSx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(122 + 2 * i).Item(3).ToString()
                InputSensorCalib.tbFLSy(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(123 + 2 * i).Item(3) / Parameter_array_GC2X_R1(123 + 2 * i, 5)).ToString()

                InputSensorCalib.tbS2x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(221 + 2 * i).Item(3).ToString()
                ' The S2 curve rows end at 240, just before the S3/LOP current block at 241.
                InputSensorCalib.tbS2y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(222 + 2 * i).Item(3) / Parameter_array_GC2X_R1(222 + 2 * i, 5)).ToString()
            Next

            ' The text chosen at row 173 selects both the conversion of the S1 curve and the
            ' control that receives row 184. Any selection other than the two named texts falls to
            ' the Else, which ignores rows 189 to 208.
            If (InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor") Then

                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3), Enuminteger._InputActions)
                For i = 0 To 9
                    InputSensorCalib.tbS1x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(189 + 2 * i).Item(3).ToString()
                    ' With the S1 sensor selected, y values are divided by a fixed 10 rather than
                    ' by the resolution column, so a stored 45 becomes 4.5. The resulting number
                    ' reaches Text through implicit conversion to String.
                    InputSensorCalib.tbS1y(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(190 + 2 * i).Item(3) / 10
                Next

            ElseIf (InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor") Then

                ' For the shelter selection, row 184 goes to pS1ShelterCktFaultAction instead of
                ' the auxiliary fault-action combo. The y values get the same 273 offset as the
                ' engine temperature curve, so 298 shows as 25.
                InputSensorCalib.pS1ShelterCktFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3), Enuminteger._InputActions)
                For i = 0 To 9
                    InputSensorCalib.tbS1x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(189 + 2 * i).Item(3).ToString()
                    InputSensorCalib.tbS1y(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(190 + 2 * i).Item(3) - 273
                Next
            Else
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3), Enuminteger._InputActions)
                ' This branch still loads the auxiliary fault action. It then writes the integer
                ' 0, converted to the text "0", into all twenty S1 boxes without reading the curve
                ' rows.
                For k As Integer = 0 To 9
                    InputSensorCalib.tbS1x(k).Text = 0
                    InputSensorCalib.tbS1y(k).Text = 0
                Next
            End If

            ' Two selection texts share the same conversion: x raw, and y divided by its row's
            ' resolution. The comparison is on the exact item text, so a selection with any other
            ' text takes one of the later branches.
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor") Or (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then

                For i = 0 To 9
                    InputSensorCalib.tbLOPCurrx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(253 + 2 * i).Item(3).ToString()
                    InputSensorCalib.tbLOPCurry(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(254 + 2 * i).Item(3) / Parameter_array_GC2X_R1(254 + 2 * i, 5)).ToString()
                Next

            ElseIf (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor") Then

                For i = 0 To 9
                    ' The 0-5V selection differs only in x, which is divided by a fixed 10: a
                    ' stored 35 becomes 3.5. The y conversion is the same as the branch above.
                    InputSensorCalib.tbLOPCurrx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(253 + 2 * i).Item(3) / 10
                    InputSensorCalib.tbLOPCurry(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(254 + 2 * i).Item(3) / Parameter_array_GC2X_R1(254 + 2 * i, 5)).ToString()
                Next
            Else
                ' Any other selection ignores rows 253 to 272 and puts the constant pair 4 and 40
                ' into every point.
                For i = 0 To 9
                    InputSensorCalib.tbLOPCurrx(i).Text = 4
                    InputSensorCalib.tbLOPCurry(i).Text = 40
                Next
            End If

            ' S4 follows the same three-way pattern as the S3 current curve, on rows 285 to 304:
            ' raw x for the S4 sensor, x divided by 10 for the 0-5V selection, and the fixed 4/40
            ' pair otherwise.
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor") Then

                For i = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(285 + 2 * i).Item(3).ToString()
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(286 + 2 * i).Item(3) / Parameter_array_GC2X_R1(286 + 2 * i, 5)).ToString()
                Next

            ElseIf (InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor") Then

                For i = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(285 + 2 * i).Item(3) / 10
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(286 + 2 * i).Item(3) / Parameter_array_GC2X_R1(286 + 2 * i, 5)).ToString()
                Next
            Else
                For i = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = 4
                    InputSensorCalib.tbS4y(i).Text = 40
                Next
            End If

            ' Digital outputs come in row pairs: the source at an odd row and the polarity at the
            ' next even row, from 305/306 for output A to 321/322 for the second Pfc output. The
            ' nine sources are assigned first and the polarities afterwards.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3), Enuminteger._OutputSources)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3), Enuminteger._OutputSources)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3), Enuminteger._OutputSources)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3), Enuminteger._OutputSources)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3), Enuminteger._OutputSources)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3), Enuminteger._OutputSources)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3), Enuminteger._OutputSources)
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3), Enuminteger._OutputSources)
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3), Enuminteger._OutputSources)

            ' Polarities use a separate _Polarities lookup, not the _InputPolarities list used by
            ' the digital inputs.
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3), Enuminteger._Polarities)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3), Enuminteger._Polarities)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3), Enuminteger._Polarities)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3), Enuminteger._Polarities)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3), Enuminteger._Polarities)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3), Enuminteger._Polarities)
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3), Enuminteger._Polarities)
            frmOutputs.cbDOPfcAPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3), Enuminteger._Polarities)
            frmOutputs.cbDOPfcBPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3), Enuminteger._Polarities)


            ' Timer rows 323 to 341 are each divided by their resolution, so a stored 50 with
            ' divisor 10 shows as 5.
            frmTimers.udCrankTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) / Parameter_array_GC2X_R1(323, 5))
            frmTimers.udCrankRest.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) / Parameter_array_GC2X_R1(324, 5))
            frmTimers.udManStartDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) / Parameter_array_GC2X_R1(325, 5))
            frmTimers.udAutoStartDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) / Parameter_array_GC2X_R1(326, 5))
            frmTimers.udMonOn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) / Parameter_array_GC2X_R1(327, 5))

            frmTimers.udMainsTrans.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) / Parameter_array_GC2X_R1(328, 5))
            frmTimers.udGenTrans.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / Parameter_array_GC2X_R1(329, 5))
            frmTimers.udWarmUpDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) / Parameter_array_GC2X_R1(330, 5))
            frmTimers.udReturnDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) / Parameter_array_GC2X_R1(331, 5))
            frmTimers.udCoolTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) / Parameter_array_GC2X_R1(332, 5))
            ' Rows 334 and 333 are read in that order, each matched by index to udStopSol and
            ' udFailStop respectively. The statement order does not mirror the row order here.
            frmTimers.udStopSol.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) / Parameter_array_GC2X_R1(334, 5))
            frmTimers.udFailStop.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) / Parameter_array_GC2X_R1(333, 5))
            frmTimers.udTransTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) / Parameter_array_GC2X_R1(335, 5))
            ' The six module timers occupy consecutive rows 336 to 341.
            frmTimers.ud1ModuleTimers.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) / Parameter_array_GC2X_R1(336, 5))
            frmTimers.ud2ModuleTimers.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) / Parameter_array_GC2X_R1(337, 5))
            frmTimers.ud3ModuleTimers.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) / Parameter_array_GC2X_R1(338, 5))
            frmTimers.ud4ModuleTimers.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) / Parameter_array_GC2X_R1(339, 5))
            frmTimers.ud5ModuleTimers.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) / Parameter_array_GC2X_R1(340, 5))
            frmTimers.ud6ModuleTimers.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) / Parameter_array_GC2X_R1(341, 5))

            ' One row drives a radio-button pair. Convert.ToInt16 followed by Convert.ToBoolean
            ' makes any nonzero value True, so 1 or 2 checks Yes and 0 checks No. Both buttons are
            ' set, so exactly one ends up checked whatever their previous state. A value outside
            ' the Int16 range, such as 40000, throws.
            frmGenerator.rbAltFitYes.Checked = System.Convert.ToBoolean(Convert.ToInt16(frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3)))
            frmGenerator.rbAltFitNo.Checked = Not (System.Convert.ToBoolean(Convert.ToInt16(frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3))))
            ' Pole count and AC system come through GetStringFromInteger; the load voltage and
            ' frequency after them are divided by resolution.
            frmGenerator.cbPoles.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3), Enuminteger._Poles)
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3), Enuminteger._ACsystem)
            frmGenerator.udLoadVolt.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) / Parameter_array_GC2X_R1(345, 5))
            frmGenerator.udLoadFreq.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) / Parameter_array_GC2X_R1(346, 5))
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3), Enuminteger._InputActions)


            ' Voltage and frequency limits are read as enable/threshold pairs whose rows
            ' interleave differently from the statements. Under-voltage shutdown is rows 350-351
            ' and its warning 352-353; over-voltage shutdown is 354-355 and its warning 356-357.
            ' Frequency repeats this pattern at rows 358 to 365.
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3)
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3)
            frmGenerator.udUVShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) / Parameter_array_GC2X_R1(351, 5))
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3)
            frmGenerator.udOVShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) / Parameter_array_GC2X_R1(355, 5))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3)
            frmGenerator.udUVWarTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) / Parameter_array_GC2X_R1(353, 5))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3)
            frmGenerator.udOVWarTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) / Parameter_array_GC2X_R1(357, 5))
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3)
            frmGenerator.udUFShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) / Parameter_array_GC2X_R1(359, 5))
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3)
            frmGenerator.udOFShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3) / Parameter_array_GC2X_R1(363, 5))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3)
            frmGenerator.udUFWarTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) / Parameter_array_GC2X_R1(361, 5))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3)
            frmGenerator.udOFWarTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) / Parameter_array_GC2X_R1(365, 5))

            ' The current, earth and load protections cover rows 366 to 383. Each action combo is
            ' followed by its scaled threshold row and then its scaled delay row.
            frmGenerator.udCTPri.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3) / Parameter_array_GC2X_R1(366, 5))
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3), Enuminteger._InputActions)
            frmGenerator.udOCTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3) / Parameter_array_GC2X_R1(368, 5))
            frmGenerator.udOCDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3) / Parameter_array_GC2X_R1(369, 5))
            ' The CT location comes from its own lookup; the earth ratio after it is a scaled
            ' number.
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3), Enuminteger._CTlocation)
            frmGenerator.udEarthRatio.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3) / Parameter_array_GC2X_R1(371, 5))
            frmGenerator.cbECMCurrActn.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3), Enuminteger._InputActions)
            frmGenerator.udECMCurrThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) / Parameter_array_GC2X_R1(373, 5))
            frmGenerator.udECMCurrDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3) / Parameter_array_GC2X_R1(374, 5))
            frmGenerator.udGenRate.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3) / Parameter_array_GC2X_R1(375, 5))
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3), Enuminteger._InputActions)
            frmGenerator.udLoadMonTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3) / Parameter_array_GC2X_R1(377, 5))
            frmGenerator.udOLDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3) / Parameter_array_GC2X_R1(378, 5))
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3), Enuminteger._InputActions)
            frmGenerator.udLoadUnbalTh1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3) / Parameter_array_GC2X_R1(380, 5))
            frmGenerator.udLoadUnbalDelay1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3) / Parameter_array_GC2X_R1(381, 5))
            frmGenerator.chExtOLTripEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3)
            frmGenerator.udExtOLTripThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3) / Parameter_array_GC2X_R1(383, 5))


            ' Mains monitoring covers rows 384 to 399. After the enable, system and phase-rotation
            ' rows, each of the four limits has an enable row followed by scaled trip and return
            ' rows.
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3)
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3), Enuminteger._ACsystem)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3)
            ' Phase-rotation action uses _PhaseRotationAction here, whereas the generator's
            ' matching combo at row 348 uses _InputActions.
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3), Enuminteger._PhaseRotationAction)
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3)
            frmMains.udUVTrip.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3) / Parameter_array_GC2X_R1(389, 5))
            frmMains.udUVReturn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3) / Parameter_array_GC2X_R1(390, 5))
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(391).Item(3)
            frmMains.udOVTrip.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(392).Item(3) / Parameter_array_GC2X_R1(392, 5))
            frmMains.udOVReturn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(393).Item(3) / Parameter_array_GC2X_R1(393, 5))
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(394).Item(3)
            frmMains.udUFTrip.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(395).Item(3) / Parameter_array_GC2X_R1(395, 5))
            frmMains.udUFReturn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(396).Item(3) / Parameter_array_GC2X_R1(396, 5))
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(397).Item(3)
            frmMains.udOFTrip.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(398).Item(3) / Parameter_array_GC2X_R1(398, 5))
            frmMains.udOFReturn.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(399).Item(3) / Parameter_array_GC2X_R1(399, 5))

            ' Engine settings cover rows 400 to 430. Numeric rows are divided by resolution up to
            ' row 427, while rows 428 and 430 and all check boxes are assigned raw.
            frmEngine.udStartAttempts.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(400).Item(3) / Parameter_array_GC2X_R1(400, 5))

            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(401).Item(3)
            frmEngine.udDisOilTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(402).Item(3) / Parameter_array_GC2X_R1(402, 5))
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(403).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(404).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(405).Item(3)
            frmEngine.udPresTranTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(406).Item(3) / Parameter_array_GC2X_R1(406, 5))
            frmEngine.udDisFreq.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(407).Item(3) / Parameter_array_GC2X_R1(407, 5))
            frmEngine.udDisSpeed.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(408).Item(3) / Parameter_array_GC2X_R1(408, 5))
            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(409).Item(3)
            frmEngine.udChrgAltVoltThresh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(410).Item(3) / Parameter_array_GC2X_R1(410, 5))
            ' Engine speed is list text; the tooth count on the next line is a scaled number.
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(411).Item(3), Enuminteger._EngineSpeed)
            frmEngine.udTeeth.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(412).Item(3) / Parameter_array_GC2X_R1(412, 5))

            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(413).Item(3)
            frmEngine.udUSShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(414).Item(3) / Parameter_array_GC2X_R1(414, 5))
            frmEngine.udUSShutDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(415).Item(3) / Parameter_array_GC2X_R1(415, 5))
            frmEngine.udOSShutTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(416).Item(3) / Parameter_array_GC2X_R1(416, 5))
            frmEngine.udOSShutDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(417).Item(3) / Parameter_array_GC2X_R1(417, 5))
            frmEngine.udOvrSpdLmit2.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(418).Item(3) / Parameter_array_GC2X_R1(418, 5))

            ' The low-battery, high-battery and CA groups each take three rows: action combo,
            ' scaled threshold, scaled delay.
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(419).Item(3), Enuminteger._InputActions)
            frmEngine.udLowBatTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(420).Item(3) / Parameter_array_GC2X_R1(420, 5))
            frmEngine.udLowBatDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(421).Item(3) / Parameter_array_GC2X_R1(421, 5))
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(422).Item(3), Enuminteger._InputActions)
            frmEngine.udHighBatTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(423).Item(3) / Parameter_array_GC2X_R1(423, 5))
            frmEngine.udHighBatDelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(424).Item(3) / Parameter_array_GC2X_R1(424, 5))
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(425).Item(3), Enuminteger._InputActions)
            frmEngine.udCAFailTh.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(426).Item(3) / Parameter_array_GC2X_R1(426, 5))
            frmEngine.udCADelay.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(427).Item(3) / Parameter_array_GC2X_R1(427, 5))

            frmEngine.udPHTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(428).Item(3))
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(429).Item(3)
            frmEngine.udPHTemp.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(430).Item(3))

            ' The service due date is stored as three rows, joined with "/" and parsed with a
            ' format object whose short date pattern is dd/MM/yyyy. Row 433 is therefore the day,
            ' row 434 the month and row 435 the year, whatever the machine's regional settings.
            ' Cells 7 and 11 give day 7 of month 11, and a month of 13 throws FormatException.
            Dim maintdatetimeof As String
            Dim MnanceDTfi1 As New Globalization.DateTimeFormatInfo()
            MnanceDTfi1.ShortDatePattern = "dd/MM/yyyy"
            MnanceDTfi1.DateSeparator = "/"
            maintdatetimeof = frmMain.FileSavingDataSet.Tables(0).Rows(433).Item(3) & "/" & frmMain.FileSavingDataSet.Tables(0).Rows(434).Item(3) & "/" & frmMain.FileSavingDataSet.Tables(0).Rows(435).Item(3)


            ' Rows 431 and 432 come before the date rows 433 to 435, which were already joined
            ' above.
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(431).Item(3), Enuminteger._Maintenance)
            frmMaintenance.udMnanceHrsValue.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(432).Item(3) / Parameter_array_GC2X_R1(432, 5))
            ' The string built before these lines is parsed only now, so a bad date aborts the
            ' load after the maintenance action and hours have already been set.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(maintdatetimeof, MnanceDTfi1)
            ' The actuator application and direction combos are set by SelectedIndex. The stored
            ' number is therefore a position in the combo's item list, not a value passed through
            ' GetStringFromInteger, and a number past the last item throws
            ' ArgumentOutOfRangeException.
            frmGovernor.cbGovActApp.SelectedIndex = (frmMain.FileSavingDataSet.Tables(0).Rows(436).Item(3))
            frmGovernor.udActSpeed1.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(437).Item(3) / Parameter_array_GC2X_R1(437, 5))
            frmGovernor.cbActDir1.SelectedIndex = (frmMain.FileSavingDataSet.Tables(0).Rows(438).Item(3))
            frmGovernor.cbGoverningModepGen1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(439).Item(3), Enuminteger._GovApps)
            ' Eco rows 440 to 447 are all divided by their resolution.
            frmGovernor.udEcoRPMRecovery.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(440).Item(3) / Parameter_array_GC2X_R1(440, 5)))
            frmGovernor.udEcoLowVoltRec.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(441).Item(3)) / Parameter_array_GC2X_R1(441, 5))
            frmGovernor.udEcoLowLoadEntry.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(442).Item(3) / Parameter_array_GC2X_R1(442, 5))
            frmGovernor.udEcoLowLoadExit.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(443).Item(3) / Parameter_array_GC2X_R1(443, 5))
            frmGovernor.udEcoRecovTime.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(444).Item(3) / Parameter_array_GC2X_R1(444, 5))
            frmGovernor.udEcoLowSatuVolt.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(445).Item(3) / Parameter_array_GC2X_R1(445, 5))
            frmGovernor.udEcoStepUpRate.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(446).Item(3) / Parameter_array_GC2X_R1(446, 5))
            frmGovernor.udEcoStepDownRate.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(447).Item(3) / Parameter_array_GC2X_R1(447, 5))


            ' The RPM/load table has eleven points, one more than the sensor curves. Rows 448 to
            ' 469 alternate x and y, so i = 10 reads rows 468 and 469, and row 470 is the next
            ' field. Neither coordinate is scaled, and y reaches Text through implicit conversion
            ' of the cell.
            For i = 0 To 10 Step 1
                frmGovernor.tbRpmLoadx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(448 + 2 * i).Item(3).ToString()
                frmGovernor.tbRpmLoady(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(449 + 2 * i).Item(3)
            Next
            ' Generator and engine governor tuning take rows 470 to 487. Droop is raw and the
            ' generator-side values that follow are divided by resolution.
            frmGovernor.cbSetSpeedSel1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(470).Item(3), Enuminteger._GenGovAppSpeedSel)
            frmGovernor.udDroop1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(471).Item(3))
            frmGovernor.udGenSetSpeed.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(472).Item(3)) / Parameter_array_GC2X_R1(472, 5))
            frmGovernor.udGenPIDKp.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(473).Item(3)) / Parameter_array_GC2X_R1(473, 5))
            frmGovernor.udGenPIDKi.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(474).Item(3)) / Parameter_array_GC2X_R1(474, 5))
            frmGovernor.udGenPIDKd.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(475).Item(3)) / Parameter_array_GC2X_R1(475, 5))
            frmGovernor.udGenDither.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(476).Item(3)) / Parameter_array_GC2X_R1(476, 5))
            frmGovernor.udGenGSTrigger.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(477).Item(3)) / Parameter_array_GC2X_R1(477, 5))
            frmGovernor.udGenLoadFact.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(478).Item(3)) / Parameter_array_GC2X_R1(478, 5))
            frmGovernor.udGenUnloadFact.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(479).Item(3)) / Parameter_array_GC2X_R1(479, 5))
            ' The engine-side set of eight rows, 480 to 487, mirrors the generator set at 472 to
            ' 479 field for field.
            frmGovernor.udEngSetSpeed.Value = System.Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(480).Item(3)) / Parameter_array_GC2X_R1(480, 5))
            frmGovernor.udEngPIDKp.Value = System.Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(481).Item(3)) / Parameter_array_GC2X_R1(481, 5))
            frmGovernor.udEngPIDKi.Value = System.Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(482).Item(3)) / Parameter_array_GC2X_R1(482, 5))
            frmGovernor.udEngPIDKd.Value = System.Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(483).Item(3)) / Parameter_array_GC2X_R1(483, 5))
            frmGovernor.udEngDither.Value = System.Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(484).Item(3)) / Parameter_array_GC2X_R1(484, 5))
            frmGovernor.udEngGSTrigger.Value = System.Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(485).Item(3)) / Parameter_array_GC2X_R1(485, 5))
            frmGovernor.udEngLoadFact.Value = System.Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(486).Item(3)) / Parameter_array_GC2X_R1(486, 5))
            frmGovernor.udEngUnloadFact.Value = System.Convert.ToDouble((frmMain.FileSavingDataSet.Tables(0).Rows(487).Item(3)) / Parameter_array_GC2X_R1(487, 5))

            ' udRunSteps (row 493) is assigned here and again after the start-up rows 488 to 492.
            ' Both assignments use the same row and divisor, so the control ends with the same
            ' value.
            frmGovernor.udRunSteps.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(493).Item(3) / Parameter_array_GC2X_R1(493, 5))
            ' Crank boost at row 488 is raw, while rows 489 to 492 are divided by resolution.
            frmGovernor.udCrankBoost1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(488).Item(3))
            frmGovernor.udInitLowSpdDelay.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(489).Item(3)) / Parameter_array_GC2X_R1(489, 5))
            frmGovernor.udInitLowSpd.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(490).Item(3)) / Parameter_array_GC2X_R1(490, 5))
            frmGovernor.udPidTrigSpd.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(491).Item(3)) / Parameter_array_GC2X_R1(491, 5))
            frmGovernor.udRampUpTime.Value = ((frmMain.FileSavingDataSet.Tables(0).Rows(492).Item(3)) / Parameter_array_GC2X_R1(492, 5))
            frmGovernor.udRunSteps.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(493).Item(3) / Parameter_array_GC2X_R1(493, 5))


            ' Aux_Inputs_Strings is reallocated with upper bound 21, which gives 22 slots and
            ' drops any earlier contents. Only slots 0 to 20 are filled, each with 20 spaces, and
            ' these blanks are the fixed-width fields into which each name is centred. Slot 21 is
            ' left as Nothing.
            ReDim Aux_Inputs_Strings(21)
            For i = 0 To 20 Step 1
                Aux_Inputs_Strings(i) = "                    "
            Next


            ' Each name from rows 495 to 515 is centred in its 20-space slot. Length / 2 gives a
            ' Double, which VB rounds half-to-even when storing it in the Integer, and the result
            ' is subtracted from 10. A 6-character name gives 3 and start 7; a 5-character name
            ' gives 2.5, rounded to 2, and start 8; a 7-character name gives 3.5, rounded to 4,
            ' and start 6.
            Dim StrTemp As String = frmMain.FileSavingDataSet.Tables(0).Rows(495).Item(3).ToString()
            Dim StartPosition As Integer = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            ' Remove followed by Insert replaces exactly Length spaces, so the slot stays 20
            ' characters long: with start 7 and length 6, the name fills positions 7 to 12. An
            ' empty cell gives start 10 and changes nothing. A 21-character name gives start 0 but
            ' cannot remove 21 characters, so it throws and the whole method returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StartPosition, StrTemp)

            ' Rows 496 to 515 repeat the same centring for slots 1 to 20, one row per slot; slot k
            ' uses row 495 + k.
            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(496).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(497).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(498).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(499).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(500).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(501).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(502).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(503).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(504).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(505).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(506).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(507).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(508).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(509).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(510).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(511).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(512).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(513).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(514).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Insert(StartPosition, StrTemp)

            StrTemp = frmMain.FileSavingDataSet.Tables(0).Rows(515).Item(3).ToString()
            StartPosition = StrTemp.Length / 2
            StartPosition = 10 - StartPosition
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Remove(StartPosition, StrTemp.Length)
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Insert(StartPosition, StrTemp)


            ' TrimEnd removes only the trailing padding, so the leading spaces from the centring
            ' remain in the text boxes: a 6-character name appears with 7 leading spaces, and an
            ' empty name becomes an empty string. Slots 0 to 8 name the DigitalInputs inputs,
            ' slots 9 to 19 the InputSensorCalib inputs and aux alarms, and slot 20 becomes the
            ' profile ID on frmModule.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString.TrimEnd()
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString.TrimEnd()
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString.TrimEnd()
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString.TrimEnd()
            InputSensorCalib.tbS1AuxiliaryName.Text = Aux_Inputs_Strings(16).ToString.TrimEnd()
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(17).ToString.TrimEnd()
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = Aux_Inputs_Strings(18).ToString.TrimEnd()
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = Aux_Inputs_Strings(19).ToString.TrimEnd()
            ' The untrimmed centred strings remain in the module-level Aux_Inputs_Strings after
            ' the method returns.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(20).ToString.TrimEnd()

        Catch
            Return False
        End Try
        ' This line is reached only when no statement in the Try threw.
        Return True
    End Function
End Module
