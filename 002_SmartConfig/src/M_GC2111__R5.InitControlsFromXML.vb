' Loads one saved configuration into the editing forms by reading the value column (index 3) of
' numbered rows in the first table of frmMain.FileSavingDataSet and writing it into controls on
' frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains,
' frmEngine and frmMaintenance. Numeric rows are divided by column 5 of the same row index in
' ParameterArray_GC2111_R5 before display, enumerated rows go through GetStringFromInteger, and
' check boxes take the stored number as their CheckState. Everything runs inside one Try, so the
' first exception stops the load with only the earlier controls updated and returns False. The
' function also writes module-level state (NightModeStartTime, NightModeStartHour,
' NightModeStartMin and Aux_Inputs_Strings).
Partial Module M_GC2111__R5

    ''' <summary>
    ''' Returns True only when every assignment below succeeds. The table must have at least 441
    ''' rows, because the highest row read is 440 (421 + 17 + 2 in the name loop), and
    ''' ParameterArray_GC2111_R5 must have a column 5 entry for every row index that is scaled. Some
    ''' assignments depend on controls set earlier in the same call, so the order of statements
    ''' matters.
    ''' </summary>
    Public Function InitControlsFromXML_GC2111_R5() As Boolean
        Try
            ' Rows are read from index 1 upward, and row 0 is never read here. Each enumerated
            ' setting passes the stored integer and a second number to GetStringFromInteger and
            ' selects the returned string in the combo box. The selection only lands on an item
            ' when the returned text matches one of the combo box's entries.
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3), 193)
            ' The stored number is converted late-bound to the CheckState enumeration, where 0 is
            ' Unchecked, 1 Checked and 2 Indeterminate; a value outside that set makes the setter
            ' throw, which ends the load through the Catch.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            ' The stored value is divided by its scale from column 5 of the same row index, and
            ' CUShort rounds the quotient half to even: a stored 55 with a scale of 10 gives 5.5
            ' and becomes 6, while 45 gives 4.5 and becomes 4. A negative quotient or one above
            ' 65535 throws an OverflowException.
            frmModule.udContrast.Value = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)) / ParameterArray_GC2111_R5(4, 5))
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3), 182)
            ' The Modbus slave address is written to Text, not Value, so the rounded number
            ' reaches the control as its string form rather than as a numeric value.
            frmModule.udMBSlave.Text = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)) / ParameterArray_GC2111_R5(7, 5))
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3), 198)

            frmModule.chCANJ1939.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3)
            ' The alarm groups that follow each use three consecutive rows: action, activation and
            ' delay. Every action combo box in those groups passes 159 as the second argument and
            ' every activation combo box passes 55, so one number serves each kind of setting
            ' across the forms.
            frmModule.cbAmberAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3), 159)
            frmModule.cbAmberActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3), 55)
            ' With no CDbl, the stored Object is divided late-bound, and VB's / operator always
            ' yields a Double: a stored 300 with a scale of 10 gives 30.0. There is no rounding,
            ' so a fractional quotient reaches the control as it is.
            frmModule.udAmberDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) / ParameterArray_GC2111_R5(13, 5)

            frmModule.cbRedAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3), 159)
            frmModule.cbRedActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3), 55)
            frmModule.udRedDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) / ParameterArray_GC2111_R5(16, 5)
            frmModule.cbMalfunAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3), 159)
            ' The row index comes from NumberOfAuxiliaryStings rather than a literal like its
            ' neighbours 17 and 19, so any change to that value also changes which row feeds this
            ' combo box.
            frmModule.cbMalfunActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3), 55)
            frmModule.udMalfunDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) / ParameterArray_GC2111_R5(19, 5)

            frmModule.cbProAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3), 159)
            frmModule.cbProActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3), 55)
            frmModule.udProDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) / ParameterArray_GC2111_R5(22, 5)

            frmModule.chBtsEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)
            ' Unlike the next two delay settings, the threshold is not passed through CUShort, so
            ' its fractional part is kept.
            frmModule.udBtsTh.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)) / ParameterArray_GC2111_R5(24, 5)
            frmModule.udBtsDelay.Value = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)) / ParameterArray_GC2111_R5(25, 5))
            frmModule.udBtsDGDuratn.Value = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)) / ParameterArray_GC2111_R5(26, 5))
            frmModule.cbCyclicDGMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3)
            frmModule.udCyclicDGModeOff.Value = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3)) / ParameterArray_GC2111_R5(28, 5))
            frmModule.udCyclicDGModeOn.Value = CUShort(CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)) / ParameterArray_GC2111_R5(29, 5))
            frmModule.chNightModeEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)
            ' The start time is stored as one number packing hours and minutes as HHMM. Integer
            ' division by 100 gives the hour and Mod 100 gives the minute: a stored 2230 gives 22
            ' and 30, and 945 gives 9 and 45.
            NightModeStartTime = frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3)
            NightModeStartHour = NightModeStartTime \ 100
            NightModeStartMin = NightModeStartTime Mod 100
            ' The picker is set to midnight of the current day plus the decoded hours and minutes,
            ' so only its time-of-day part carries the setting. A minute value above 59 rolls over
            ' into the next hour instead of failing.
            frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)
            ' This duration is taken raw, with no scale from ParameterArray_GC2111_R5.
            frmModule.udNIghtModeOffDuration.Value = frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3)

            ' The digital inputs use five consecutive rows each (source, polarity, action,
            ' activation, delay) in the order A, B, C, D, E, 2F, 2G, 2H, 2I. That covers rows 33
            ' to 77, with A at 33 to 37 and 2I at 73 to 77. All sources share the second argument
            ' 28 and all polarities share 166.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3), 28)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3), 159)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3), 55)
            DigitalInputs.udDIADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) / ParameterArray_GC2111_R5(37, 5)
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3), 28)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3), 159)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3), 55)
            DigitalInputs.udDIBDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) / ParameterArray_GC2111_R5(42, 5)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3), 28)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3), 159)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3), 55)
            DigitalInputs.udDICDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) / ParameterArray_GC2111_R5(47, 5)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3), 28)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3), 159)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3), 55)
            DigitalInputs.udDIDDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) / ParameterArray_GC2111_R5(52, 5)
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3), 28)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3), 159)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3), 55)
            DigitalInputs.udDIEDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) / ParameterArray_GC2111_R5(57, 5)
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3), 28)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3), 166)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3), 159)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3), 55)
            DigitalInputs.udDI2FDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) / ParameterArray_GC2111_R5(62, 5)
            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3), 28)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3), 166)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3), 159)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3), 55)
            DigitalInputs.udDI2GDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) / ParameterArray_GC2111_R5(67, 5)
            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3), 28)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3), 166)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3), 159)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3), 55)
            DigitalInputs.udDI2HDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) / ParameterArray_GC2111_R5(72, 5)
            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3), 28)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3), 166)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3), 159)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3), 55)
            DigitalInputs.udDI2IDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) / ParameterArray_GC2111_R5(77, 5)
            ' The resistive LOP block uses rows 78 to 88. Its ten-point calibration curve sits in
            ' rows 89 to 108 and is loaded by the loop further down, which is why the next block
            ' starts at row 109.
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3), 66)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3), 28)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3), 159)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3), 55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) / ParameterArray_GC2111_R5(83, 5)
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3)
            InputSensorCalib.udLOPShutDownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) / ParameterArray_GC2111_R5(85, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) / ParameterArray_GC2111_R5(87, 5)
            ' This circuit-fault action passes 153, not the 159 used by the ordinary action combo
            ' boxes, so its item list differs from theirs.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3), 153)

            ' The FLS block uses rows 109 to 122, and its curve occupies rows 124 to 143, filled
            ' by the loop below. Row 123 is not read by this function.
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(109).Item(3), 67)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3), 28)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3), 159)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3), 55)
            InputSensorCalib.udDIHDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) / ParameterArray_GC2111_R5(114, 5)
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3)
            InputSensorCalib.udFuelShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) / ParameterArray_GC2111_R5(116, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) / ParameterArray_GC2111_R5(118, 5)
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) / ParameterArray_GC2111_R5(119, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) / ParameterArray_GC2111_R5(121, 5)
            InputSensorCalib.udFuelConsumptn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) / ParameterArray_GC2111_R5(122, 5)

            ' The HWT block uses rows 144 to 152, and its curve takes rows 153 to 172, filled by
            ' the loop below.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3), 69)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3), 28)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3), 159)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) / ParameterArray_GC2111_R5(149, 5)
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3), 153)
            InputSensorCalib.udTempThres.Value = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) / ParameterArray_GC2111_R5(151, 5)
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3)

            ' The S1 block uses rows 173 to 183, and its curve takes rows 184 to 203.
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3), 75)
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3), 28)
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3), 166)
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3), 159)
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3), 55)
            InputSensorCalib.udDIMDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) / ParameterArray_GC2111_R5(178, 5)
            InputSensorCalib.udS1ShelterHighThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) / ParameterArray_GC2111_R5(179, 5)
            InputSensorCalib.udS1ShelterLowThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) / ParameterArray_GC2111_R5(180, 5)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / ParameterArray_GC2111_R5(181, 5)
            InputSensorCalib.udS1ShelterDGRunDuration.Value = frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) / ParameterArray_GC2111_R5(182, 5)
            InputSensorCalib.chS1ShelterNotification.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3)

            ' The S2 block uses rows 204 to 213, and its curve takes rows 214 to 233. Its action
            ' passes 154, as the over-current and overload actions on the generator form do.
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3), 63)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3), 28)
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3), 166)
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3), 159)
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3), 55)
            InputSensorCalib.udDINDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / ParameterArray_GC2111_R5(209, 5)
            InputSensorCalib.cbS2Action.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3), 154)
            InputSensorCalib.udS2Threshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) / ParameterArray_GC2111_R5(211, 5)
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3), 203)
            InputSensorCalib.chS2CktAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3)

            ' The LOP current block uses rows 234 to 244, and its curve takes rows 245 to 264.
            ' This selection has to be made before the branch below reads it back.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3), 83)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3), 28)
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3), 159)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3), 55)
            InputSensorCalib.udDIODelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) / ParameterArray_GC2111_R5(239, 5)
            InputSensorCalib.chLOPCurShtEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3)
            InputSensorCalib.udLOPCurShtThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) / ParameterArray_GC2111_R5(241, 5)
            InputSensorCalib.chLOPCurWarnEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3)
            InputSensorCalib.udLOPCurWarnThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / ParameterArray_GC2111_R5(243, 5)
            ' Which string set decodes row 244 depends on the LOP current selection just made: a
            ' case-insensitive match on "LOP 4-20mA Sensor" uses 161, and anything else uses 153.
            ' If the combo box holds no selected item, ToString throws, and the load ends with
            ' False.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 4-20mA Sensor".ToLower) = True Then
                InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3), 161)
            Else
                InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3), 153)
            End If

            ' The S4 block uses rows 265 to 286. Row 278 is not read, and the tank dimensions
            ' follow the sensor voltage limits.
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3), 82)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3), 28)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3), 166)
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3), 159)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3), 55)
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) / ParameterArray_GC2111_R5(270, 5)
            InputSensorCalib.chS4FuelVoltShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3)
            InputSensorCalib.udS4FuelVoltShutThre.Value = frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) / ParameterArray_GC2111_R5(272, 5)
            InputSensorCalib.chS4FuelVoltNoti.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3)
            InputSensorCalib.udS4FuelVoltNotiThre.Value = frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / ParameterArray_GC2111_R5(274, 5)
            InputSensorCalib.chS4FuelVoltWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3)
            InputSensorCalib.udS4FuelVoltWarThre.Value = frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) / ParameterArray_GC2111_R5(276, 5)
            InputSensorCalib.udS4FuelVoltConsum.Value = frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) / ParameterArray_GC2111_R5(277, 5)
            InputSensorCalib.udS4_SenLowVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) / ParameterArray_GC2111_R5(279, 5)
            InputSensorCalib.udS4_SenHighVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) / ParameterArray_GC2111_R5(280, 5)
            InputSensorCalib.chS4_TankTyp.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3)
            InputSensorCalib.udS4_TankWidth.Value = frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) / ParameterArray_GC2111_R5(282, 5)
            InputSensorCalib.udS4_TankLen1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / ParameterArray_GC2111_R5(283, 5)
            InputSensorCalib.udS4_TankHeight1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / ParameterArray_GC2111_R5(284, 5)
            InputSensorCalib.udS4_TankLen2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) / ParameterArray_GC2111_R5(285, 5)
            InputSensorCalib.udS4_TankHeight2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) / ParameterArray_GC2111_R5(286, 5)
            ' Fills ten calibration points for six curves in one pass. Each curve stores x and y
            ' in alternating rows from its base, so point i uses base + 2i for x and base + 2i + 1
            ' for y. For example, FLS point 3 reads rows 130 and 131. Each value is written to a
            ' text box as its string form.
            For i = 0 To 9
                InputSensorCalib.tbETx(i).Text = CUShort(frmMain.FileSavingDataSet.Tables(0).Rows(153 + 2 * i).Item(3))
                ' Engine temperature y values are stored with an offset of 273 instead of a scale:
                ' a stored 298 shows as 25, and a stored 200 shows as -73.
                InputSensorCalib.tbETy(i).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(154 + 2 * i).Item(3)) - 273
                ' The x values of the FLS, LOP, ET, S1 and S2 curves are shown as whole numbers
                ' through CUShort with no scale, so a negative or oversized stored x throws an
                ' OverflowException.
                InputSensorCalib.tbFLSx(i).Text = CUShort(frmMain.FileSavingDataSet.Tables(0).Rows(124 + 2 * i).Item(3))
                InputSensorCalib.tbFLSy(i).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(125 + 2 * i).Item(3)) / ParameterArray_GC2111_R5(125 + 2 * i, 5)
                InputSensorCalib.tbLOPx(i).Text = CUShort(frmMain.FileSavingDataSet.Tables(0).Rows(89 + 2 * i).Item(3))
                InputSensorCalib.tbLOPy(i).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(90 + 2 * i).Item(3)) / ParameterArray_GC2111_R5(90 + 2 * i, 5)
                InputSensorCalib.tbS1x(i).Text = CUShort(frmMain.FileSavingDataSet.Tables(0).Rows(184 + 2 * i).Item(3))
                ' The S1 y values use the same 273 offset as the engine temperature curve rather
                ' than a scale factor.
                InputSensorCalib.tbS1y(i).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(185 + 2 * i).Item(3)) - 273
                InputSensorCalib.tbS2x(i).Text = CUShort(frmMain.FileSavingDataSet.Tables(0).Rows(214 + 2 * i).Item(3))
                InputSensorCalib.tbS2y(i).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(215 + 2 * i).Item(3)) / ParameterArray_GC2111_R5(215 + 2 * i, 5)
                ' Unlike the other curves, the LOP current curve scales its x values as well as
                ' its y values by ParameterArray_GC2111_R5.
                InputSensorCalib.tbLOPCurrx(i).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(245 + 2 * i).Item(3)) / ParameterArray_GC2111_R5(245 + 2 * i, 5)
                InputSensorCalib.tbLOPCurry(i).Text = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(246 + 2 * i).Item(3)) / ParameterArray_GC2111_R5(246 + 2 * i, 5)
            Next


            ' The seven digital outputs A to G store their source and polarity in alternating
            ' rows. Sources use the odd rows 287 to 299 and polarities use the even rows 288 to
            ' 300, so output C, for example, reads 291 and 292.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3), 124)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3), 124)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3), 124)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3), 124)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3), 124)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3), 124)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3), 124)

            ' Every output polarity passes 167, while the input polarities use 166, so outputs and
            ' inputs draw on different string sets.
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3), 167)
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3), 167)
            ' Timer rows 301 to 318 are each divided by their own scale and written to the
            ' matching spinner.
            frmTimers.udCrankTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) / ParameterArray_GC2111_R5(301, 5)
            frmTimers.udCrankRest.Value = frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) / ParameterArray_GC2111_R5(302, 5)
            frmTimers.udManStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3) / ParameterArray_GC2111_R5(303, 5)
            frmTimers.udAutoStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) / ParameterArray_GC2111_R5(304, 5)
            frmTimers.udMonOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) / ParameterArray_GC2111_R5(305, 5)
            frmTimers.udMainsTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) / ParameterArray_GC2111_R5(306, 5)
            frmTimers.udGenTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) / ParameterArray_GC2111_R5(307, 5)
            frmTimers.udWarmUpDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) / ParameterArray_GC2111_R5(308, 5)
            frmTimers.udReturnDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) / ParameterArray_GC2111_R5(309, 5)
            frmTimers.udCoolTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) / ParameterArray_GC2111_R5(310, 5)
            ' Row 312 feeds udStopSol and row 311 feeds udFailStop, so these two are read in the
            ' reverse of row order. Swapping the statements has no effect, but swapping the row
            ' numbers would exchange the two settings.
            frmTimers.udStopSol.Value = frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) / ParameterArray_GC2111_R5(312, 5)
            frmTimers.udFailStop.Value = frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) / ParameterArray_GC2111_R5(311, 5)
            frmTimers.udTransTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) / ParameterArray_GC2111_R5(313, 5)

            ' The display and test timers continue in the same scaled form at rows 314 to 318.
            frmTimers.udPowerSave.Value = frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) / ParameterArray_GC2111_R5(314, 5)
            frmTimers.udPageDisplay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) / ParameterArray_GC2111_R5(315, 5)
            frmTimers.udDeepSleep.Value = frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) / ParameterArray_GC2111_R5(316, 5)
            frmTimers.udAudAlarm.Value = frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) / ParameterArray_GC2111_R5(317, 5)
            frmTimers.udTestMode.Value = frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) / ParameterArray_GC2111_R5(318, 5)
            ' Only a stored value equal to 1 selects Yes, and every other value, including 2,
            ' selects No. Both radio buttons are set explicitly, so the result does not depend on
            ' the group's previous state.
            If frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = 1 Then
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            ' The stored number is used directly as a list position, with no decoding, so it must
            ' lie between 0 and the last item index or the setter throws.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3)
            ' The AC system passes 194, the same second argument used for the mains system on
            ' frmMains.
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3), 194)

            ' Generator ratings and the voltage and frequency limits use rows 322 to 343. Each
            ' limit is an enable check box followed by its scaled threshold.
            frmGenerator.udLoadVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) / ParameterArray_GC2111_R5(322, 5)
            frmGenerator.udLoadFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) / ParameterArray_GC2111_R5(323, 5)
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3), 159)
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3)
            frmGenerator.chAltWaveDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3)
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3)
            frmGenerator.udUVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / ParameterArray_GC2111_R5(329, 5)
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3)
            frmGenerator.udUVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) / ParameterArray_GC2111_R5(331, 5)
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3)
            frmGenerator.udOVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) / ParameterArray_GC2111_R5(333, 5)
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3)
            frmGenerator.udOVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) / ParameterArray_GC2111_R5(335, 5)

            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3)
            frmGenerator.udUFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) / ParameterArray_GC2111_R5(337, 5)
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3)
            frmGenerator.udUFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) / ParameterArray_GC2111_R5(339, 5)
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3)
            frmGenerator.udOFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) / ParameterArray_GC2111_R5(341, 5)
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3)
            frmGenerator.udOFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) / ParameterArray_GC2111_R5(343, 5)

            ' CT and over-current settings use rows 344 to 349. The over-current action passes 154
            ' and the CT location passes 169.
            frmGenerator.udCTPri.Value = frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) / ParameterArray_GC2111_R5(344, 5)
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3), 154)
            frmGenerator.udOCTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) / ParameterArray_GC2111_R5(346, 5)
            frmGenerator.udOCDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) / ParameterArray_GC2111_R5(347, 5)
            frmGenerator.udCTCalibFac.Value = frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) / ParameterArray_GC2111_R5(348, 5)
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3), 169)
            frmGenerator.chFanCurrMonEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3)
            frmGenerator.udFanCtRatio.Value = frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) / ParameterArray_GC2111_R5(351, 5)
            ' The fan current actions come from rows 353 and 355 and their thresholds from rows
            ' 352 and 354, so in each pair the threshold row precedes the action row even though
            ' the action is assigned first.
            frmGenerator.cbFanHighAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3), 159)
            frmGenerator.udFanHighThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3) / ParameterArray_GC2111_R5(352, 5)
            frmGenerator.cbFanLowAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3), 159)
            frmGenerator.udFanLowThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3) / ParameterArray_GC2111_R5(354, 5)
            frmGenerator.udFanCurrDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3) / ParameterArray_GC2111_R5(356, 5)

            ' The overload settings at rows 357 to 361 use 154 for their action, like the
            ' over-current action.
            frmGenerator.udGenRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) / ParameterArray_GC2111_R5(357, 5)
            frmGenerator.udFullLoadCurr.Value = frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3) / ParameterArray_GC2111_R5(358, 5)
            frmGenerator.cbOLAction1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3), 154)
            frmGenerator.udLoadMonTh1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3) / ParameterArray_GC2111_R5(360, 5)
            frmGenerator.udOLDelay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) / ParameterArray_GC2111_R5(361, 5)

            ' The load-unbalance settings use rows 362 to 365, with an ordinary action (159) and
            ' three scaled values.
            frmGenerator.cbLoadUnbalAction11.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3), 159)
            frmGenerator.udLoadUnbalTh11.Value = frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3) / ParameterArray_GC2111_R5(363, 5)
            frmGenerator.udLoadUnbalDelay11.Value = frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3) / ParameterArray_GC2111_R5(364, 5)
            frmGenerator.udUnbalLoadActThresh11.Value = frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) / ParameterArray_GC2111_R5(365, 5)

            ' Mains settings use rows 366 to 382. The phase-rotation action passes 156, unlike the
            ' generator's phase-rotation action, which passes 159.
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3)
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3), 194)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3)
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3), 156)
            frmMains.chMainsPartialHealthyDetect.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3)
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3)

            ' Each mains limit is a trip value followed by a return value, and each is scaled
            ' separately by its own row's entry.
            frmMains.udUVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3) / ParameterArray_GC2111_R5(372, 5)
            frmMains.udUVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) / ParameterArray_GC2111_R5(373, 5)
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3)
            frmMains.udOVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3) / ParameterArray_GC2111_R5(375, 5)
            frmMains.udOVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3) / ParameterArray_GC2111_R5(376, 5)
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3)
            frmMains.udUFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3) / ParameterArray_GC2111_R5(378, 5)
            frmMains.udUFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) / ParameterArray_GC2111_R5(379, 5)
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3)
            frmMains.udOFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3) / ParameterArray_GC2111_R5(381, 5)
            frmMains.udOFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3) / ParameterArray_GC2111_R5(382, 5)

            ' The number of start attempts is converted to Double with no scale, so the stored
            ' number appears on the control as it is.
            frmEngine.udStartAttempts.Value = CDbl(frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3))
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3)
            ' Engine settings use rows 384 to 416 and keep the same enable, scaled-threshold and
            ' delay patterns as the other forms.
            frmEngine.udDisOilTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3) / ParameterArray_GC2111_R5(385, 5)

            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3)
            frmEngine.udPresTranTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3) / ParameterArray_GC2111_R5(389, 5)
            frmEngine.udDisFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3) / ParameterArray_GC2111_R5(390, 5)
            frmEngine.udDisSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(391).Item(3) / ParameterArray_GC2111_R5(391, 5)

            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(392).Item(3)
            frmEngine.udChrgAltVoltThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(393).Item(3) / ParameterArray_GC2111_R5(393, 5)
            ' The engine speed source passes 176, and the tooth count that follows is scaled like
            ' the other numeric settings.
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(394).Item(3), 176)
            frmEngine.udTeeth.Value = frmMain.FileSavingDataSet.Tables(0).Rows(395).Item(3) / ParameterArray_GC2111_R5(395, 5)
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(396).Item(3)
            frmEngine.udUSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(397).Item(3) / ParameterArray_GC2111_R5(397, 5)
            frmEngine.udUSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(398).Item(3) / ParameterArray_GC2111_R5(398, 5)

            frmEngine.udOSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(399).Item(3) / ParameterArray_GC2111_R5(399, 5)
            frmEngine.udOSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(400).Item(3) / ParameterArray_GC2111_R5(400, 5)
            frmEngine.udOvrSpdLmit2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(401).Item(3) / ParameterArray_GC2111_R5(401, 5)

            ' Low and high battery alarms each take an action (159), a scaled threshold and a
            ' scaled delay from three consecutive rows.
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(402).Item(3), 159)
            frmEngine.udLowBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(403).Item(3) / ParameterArray_GC2111_R5(403, 5)
            frmEngine.udLowBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(404).Item(3) / ParameterArray_GC2111_R5(404, 5)

            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(405).Item(3), 159)
            frmEngine.udHighBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(406).Item(3) / ParameterArray_GC2111_R5(406, 5)
            frmEngine.udHighBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(407).Item(3) / ParameterArray_GC2111_R5(407, 5)
            frmEngine.cbBattCharg.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(408).Item(3)

            ' The charging alternator alarm follows the same action, threshold and delay layout at
            ' rows 409 to 411.
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(409).Item(3), 159)
            frmEngine.udCAFailTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(410).Item(3) / ParameterArray_GC2111_R5(410, 5)
            frmEngine.udCADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(411).Item(3) / ParameterArray_GC2111_R5(411, 5)

            ' Preheat time and temperature use rows 413 to 415, and the ambient temperature check
            ' box reads row 416.
            frmEngine.chChargAlter.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(412).Item(3)
            frmEngine.udPHTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(413).Item(3) / ParameterArray_GC2111_R5(413, 5)
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(414).Item(3)
            frmEngine.udPHTemp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(415).Item(3) / ParameterArray_GC2111_R5(415, 5)
            frmEngine.chAmbienttemp.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(416).Item(3)

            ' This format makes Convert.ToDateTime below read the built string as day, then month,
            ' then year, separated by "/", rather than in the order of the current culture.
            Dim format As New System.Globalization.DateTimeFormatInfo()
            format.ShortDatePattern = "dd/MM/yyyy"
            format.DateSeparator = "/"

            ' The maintenance action passes 155, and the service-hours value is scaled like the
            ' other settings.
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(417).Item(3), 155)
            frmMaintenance.udMnanceHrsValue.Value = frmMain.FileSavingDataSet.Tables(0).Rows(418).Item(3) / ParameterArray_GC2111_R5(418, 5)
            Dim mnanceDay As UInt16 = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(419).Item(3))
            Dim mnanceMonth As UInt16 = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(420).Item(3))
            Dim mnanceYear As UInt16 = Convert.ToUInt16(frmMain.FileSavingDataSet.Tables(0).Rows(421).Item(3))

            ' Day, month and year come from rows 419, 420 and 421, each divided by its own scale
            ' and joined with "/". Numbers are not zero-padded, so a day of 5 becomes "5". A
            ' fractional quotient such as 2.5 produces text that cannot be parsed as a date.
            Dim dateString As String = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(419).Item(3) / ParameterArray_GC2111_R5(419, 5)) & "/" & Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(420).Item(3) / ParameterArray_GC2111_R5(420, 5)) & "/" & Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(421).Item(3) / ParameterArray_GC2111_R5(421, 5))
            ' Parses the built text with the day-month-year format above. Text that does not form
            ' a valid date throws a FormatException, which ends the load with False after all the
            ' earlier controls have already been set.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(dateString, format)

            Dim tempString As String
            Dim offsetVal As Integer
            tempString = String.Empty
            ' Only gives offsetVal a starting value of 0; the loop overwrites it before it is
            ' used.
            offsetVal = tempString.Length / 2

            ' Builds 18 names in the shared Aux_Inputs_Strings array, each centred in a field of
            ' 20 spaces. The padded forms stay in that array after this function returns.
            For i = 0 To 17
                Aux_Inputs_Strings(i) = "                    "
                ' The names come from rows 423 to 440, for i from 0 to 17. Row 422 is not read by
                ' this function.
                tempString = frmMain.FileSavingDataSet.Tables(0).Rows(421 + i + 2).Item(3).ToString()
                ' Assigning the Double length / 2 to an Integer rounds half to even. For a
                ' 4-character name the result is 2, and the offset below becomes 8. For a
                ' 5-character name 2.5 becomes 2, giving an offset of 8, and for a 7-character
                ' name 3.5 becomes 4, giving an offset of 6.
                offsetVal = tempString.Length / 2
                offsetVal = 10 - offsetVal
                ' Removes as many spaces as the name is long, starting at the offset, so the field
                ' keeps 20 characters once the name is inserted. Names up to 20 characters fit. A
                ' 21-character name gives offset 0 and asks for 21 of the 20 characters, and
                ' longer names give a negative offset. Both throw an ArgumentOutOfRangeException,
                ' which ends the load.
                Aux_Inputs_Strings(i) = Aux_Inputs_Strings(i).ToString().Remove(offsetVal, tempString.Length)
                ' A 4-character name ends up as 8 spaces, the name, then 8 spaces, and a
                ' 7-character name as 6 spaces, the name, then 7 spaces.
                Aux_Inputs_Strings(i) = Aux_Inputs_Strings(i).ToString().Insert(offsetVal, tempString)
            Next
            ' TrimEnd strips only the trailing padding, so the leading spaces added by the
            ' centring remain in each text box's Text.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()

            ' Names 9 to 16 go to InputSensorCalib in the order of the sensor blocks above: LOP,
            ' FLS, engine temperature, S1, S2, LOP current, S4, then the S2 auxiliary name.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(10).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(11).ToString.TrimEnd()
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings(12).ToString.TrimEnd()
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings(13).ToString.TrimEnd()
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(14).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(15).ToString.TrimEnd()
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings(16).ToString.TrimEnd()
            ' The last padded entry, from row 440, is the profile identifier on frmModule rather
            ' than an input name.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(17).ToString.TrimEnd()


            ' Reached only when every conversion and control assignment above succeeded.
            Return True
        Catch ex As Exception
            ' Any exception in the block ends up here. It is discarded, so the caller learns only
            ' that the load failed. Controls set before the failing statement keep their new
            ' values, and the ones after it keep their old values.
            Return False
        End Try
    End Function


End Module
