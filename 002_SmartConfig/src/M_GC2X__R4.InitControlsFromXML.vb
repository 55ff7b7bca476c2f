' Copies a saved parameter set from the first table of frmMain.FileSavingDataSet into the
' configuration controls on frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers,
' frmGenerator, frmMains, frmEngine, frmMaintenance and frmGovernor. Each parameter has its own
' row and its stored value sits in column 3, so the row index is the only link between a value and
' its control. Each raw value is turned into a display value in one of a few ways: passed to
' GetStringFromInteger with a constant for combo boxes, cast to a CheckState for check boxes,
' divided by column 5 of the matching Parameter_array_GC2X_R4 row for scaled fields, or split from
' a packed HHMM integer. Auxiliary input names are first centred in 32-character buffers in
' myDefinitions.Aux_Inputs_Strings32 and only then shown. The function returns True only if the
' whole sequence runs without an exception; the first failure stops the copy and returns False.
Imports System.Globalization

Partial Module M_GC2X__R4

#Region "V2.0.0"
    'This function loads the parameters to the controls
    'The controls values are updated from the saved file data
    Public Function InitControlsFromXML_GC2X_R4() As Boolean

        ' TempStr and StartPosition are used only in the auxiliary-name section near the end,
        ' where the same pair is reused for each of the 21 names in turn, so their values carry no
        ' meaning between blocks.
        Dim TempStr As String
        Dim StartPosition As Integer

        ' Everything below runs inside one Try. The first read, conversion or control assignment
        ' that throws jumps to the Catch and the function returns False. Controls filled before
        ' that point keep their new values, so a partly loaded screen is possible and nothing is
        ' rolled back.
        Try
            ' Row index equals the parameter position and column 3 holds the stored value. For
            ' combo boxes, the raw number and a constant go to GetStringFromInteger, and the
            ' result becomes SelectedItem. The text it returns therefore has to match one of the
            ' combo's entries. Controls of the same kind reuse the same constant, so copy the
            ' constant from a neighbouring line of the same kind when adding one.
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3), &HC1)
            ' CInt turns the stored value into a CheckState: 0 unchecked, 1 checked, 2
            ' indeterminate. Any other number is not a valid CheckState, so the WinForms setter
            ' throws and the load ends with False.
            frmModule.chPowerOnLampTest.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3))
            frmModule.chDeepSleepEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3))
            frmModule.chHistogramEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3))
            frmModule.chAutoClearWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3))
            frmModule.cbLanguage.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3), &H95)

            ' Unscaled numeric fields take the cell value as it is, converted implicitly from the
            ' cell's Object. A value the control refuses raises an exception that ends the load.
            frmModule.udContrast.Value = frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)
            frmModule.chPowerSaveMode.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3))
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3), &HB6)

            ' Unlike the other numeric fields, the slave address goes in through Text, using the
            ' cell's string form, rather than through Value.
            frmModule.udMBSlave.Text = frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3).ToString()
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3), &HB8)

            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3), &HC6)

            ' Rows are not read in ascending order: the scheduler rows 19 to 30 come here, and
            ' rows 12 to 18 are read further down. Moving lines around is harmless as long as each
            ' control keeps its row number. The exception is a line that reads a control set
            ' earlier, as the occurrence test just below does.
            frmModule.cbSchedEnable1.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3))
            frmModule.cbShedOccur1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3), &HC8)

            ' The occurrence combo, set on the line above, decides how the next stored value is
            ' used. For "Weekly" it is decoded into a weekday. For "Daily" the month-day field is
            ' set to 1 and the stored value is not read. For anything else the raw value is taken
            ' as a day of the month. The test compares displayed text, so it depends on the exact
            ' wording GetStringFromInteger returns.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3), &HC7)
            ElseIf frmModule.cbShedOccur1.SelectedItem = "Daily" Then
                ' A daily schedule has no day of month, so a fixed 1 goes in and the weekday combo
                ' is left as it was.
                frmModule.udSchedulerMonthDay1.Value = 1
            Else
                frmModule.udSchedulerMonthDay1.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3))
            End If
            Dim TempHour_scheduler1 As Integer = 0
            Dim TempMin_scheduler1 As Integer = 0
            Dim timeFormatInfo As DateTimeFormatInfo = New DateTimeFormatInfo()
            timeFormatInfo.TimeSeparator = ":"
            ' The start time is packed as one integer in HHMM form. Integer division by 100 gives
            ' the hours and Mod 100 the minutes, so 1430 becomes 14 and 30.
            Dim StartTime1 As Integer = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3))
            TempHour_scheduler1 = StartTime1 \ 100
            TempMin_scheduler1 = StartTime1 Mod 100
            ' The picker value is built on DateTime.Today, so only its time of day carries stored
            ' data. AddHours and AddMinutes do not check ranges: a stored 975 becomes 9 h 75 min,
            ' which is 10:15, and 24 or more hours move the value onto a later day.
            frmModule.dtpSchedulerStartTime1.Value = DateTime.Today.AddHours(TempHour_scheduler1).AddMinutes(TempMin_scheduler1)
            Dim Duration1 As Integer = 0
            ' The duration uses the same HHMM packing but is split over two counters: 230 gives 2
            ' hours and 30 minutes. A minutes part above 59 is passed on to the minutes control as
            ' it is.
            Duration1 = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3))
            frmModule.udSchedDurationHrs1.Value = Duration1 \ 100
            frmModule.udSchedDurationMins1.Value = Duration1 Mod 100
            frmModule.chSchdLoadEn1.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3))
            ' The second schedule repeats the layout of the first in rows 25 to 30: enable,
            ' occurrence, weekday or month day, start time, duration and load enable.
            frmModule.cbSchedEnable2.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3))
            frmModule.cbShedOccur2.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3), &HC8)
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                ' For the second schedule the weekday or month day always comes from row 27, under
                ' the same three-way choice as for the first schedule.
                frmModule.cbSchedulerWeekDay2.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3), &HC7)
            ElseIf frmModule.cbShedOccur2.SelectedItem = "Daily" Then
                frmModule.udSchedulerMonthDay2.Value = 1
            Else
                frmModule.udSchedulerMonthDay2.Value = (frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3))
            End If
            Dim TempHour_scheduler2 As Integer = 0
            Dim TempMin_scheduler2 As Integer = 0
            Dim timeFormatInfo2 As DateTimeFormatInfo = New DateTimeFormatInfo()
            timeFormatInfo2.TimeSeparator = ":"
            ' Same HHMM split as the first schedule: a stored 645 gives 6 hours and 45 minutes,
            ' shown as 06:45 today.
            Dim StartTime2 As Integer = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3))
            TempHour_scheduler2 = StartTime2 \ 100
            TempMin_scheduler2 = StartTime2 Mod 100
            frmModule.dtpSchedulerStartTime2.Value = DateTime.Today.AddHours(TempHour_scheduler2).AddMinutes(TempMin_scheduler2)
            Dim Duration2 As Integer = 0
            Duration2 = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3))
            ' Same packing as the first duration: 1000 yields 10 hours and 0 minutes.
            frmModule.udSchedDurationHrs2.Value = Duration2 \ 100
            frmModule.udSchedDurationMins2.Value = Duration2 Mod 100
            frmModule.chSchdLoadEn2.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3))
            ' Rows 12 to 18 are loaded here, after the scheduler, although they come before it in
            ' the table.
            frmModule.chBtsEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3))
            ' Scaled fields divide the stored integer by column 5 of the Parameter_array_GC2X_R4
            ' row with the same index as the data row. With a stored 125 and a factor of 10, the
            ' field shows 12.5. The division is late-bound on the cell's Object and gives a
            ' fractional result that is then converted for the control.
            frmModule.udBtsTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) / Parameter_array_GC2X_R4(13, 5)
            frmModule.udBtsDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)
            frmModule.udBtsDGDuratn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)
            ' The cyclic mode flag and its off and on durations (rows 16 to 18) are taken without
            ' scaling.
            frmModule.cbCyclicDGMode.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3))
            frmModule.udCyclicDGModeOff.Value = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)
            frmModule.udCyclicDGModeOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)
            frmModule.chNightModeEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3))
            ' NightModeStartTime, NightModeStartHour and NightModeStartMin are not declared in
            ' this function. They are therefore shared variables of the module or program, and
            ' they keep the decoded values after it returns. The same HHMM split applies: 2215
            ' gives 22 and 15.
            NightModeStartTime = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3))
            NightModeStartHour = NightModeStartTime \ 100
            NightModeStartMin = NightModeStartTime Mod 100
            frmModule.dpNIghtModeStartTime.Value = DateTime.Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)
            ' The night-mode off duration in row 33 is taken raw.
            frmModule.udNIghtModeOffDuration.Value = frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)

            ' Each digital input takes five rows in a row: source, polarity, action, activation
            ' and delay. DIA uses rows 34 to 38, DIB 39 to 43, and so on up to DI2I at 74 to 78.
            ' The decimal 13 passed here is the same value as the &HD used for the other source
            ' combos.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3), 13)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3), &HA6)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3), &H9D)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3), &H37)

            ' Digital input delays are assigned without dividing by a scale factor.
            DigitalInputs.udDIADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3)
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3), &HD)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3), &HA6)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3), &H9D)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3), &H37)

            DigitalInputs.udDIBDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3)
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3), &HD)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3), &HA6)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3), &H9D)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3), &H37)

            DigitalInputs.udDICDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3), &HD)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3), &HA6)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3), &H9D)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3), &H37)

            DigitalInputs.udDIDDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3)
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3), &HD)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3), &HA6)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3), &H9D)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3), &H37)

            DigitalInputs.udDIEDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3)
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3), &HD)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3), &HA6)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3), &H9D)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3), &H37)

            DigitalInputs.udDI2FDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3)
            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3), &HD)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3), &HA6)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3), &H9D)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3), &H37)

            DigitalInputs.udDI2GDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3)
            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3), &HD)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3), &HA6)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3), &H9D)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3), &H37)

            DigitalInputs.udDI2HDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3)
            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3), &HD)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3), &HA6)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3), &H9D)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3), &H37)
            DigitalInputs.udDI2IDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3)

            ' -- InputSensorCalib.vb 

            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3), &H41)
            ' The resistive LOP block starts at row 79 with its analog source. Rows 80 to 84 hold
            ' a digital-input group laid out like the DigitalInputs ones. Rows 85 to 88 hold the
            ' shutdown and warning enables with their scaled thresholds, and row 89 the circuit
            ' fault action. Its ten-point calibration table, rows 90 to 109, is filled later in
            ' the loop.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3), &HD)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3), &HA6)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3), &H9D)

            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3), &H37)
            InputSensorCalib.udLOPResistiveDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3)
            InputSensorCalib.chLOPShutDownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3))
            ' Shutdown and warning thresholds are scaled the same way as the other scaled fields.
            ' With a factor of 10, a stored 15 shows as 1.5.
            InputSensorCalib.udLOPShutDownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) / Parameter_array_GC2X_R4(86, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3))
            InputSensorCalib.udLOPWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) / Parameter_array_GC2X_R4(88, 5)
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3), &H9D)

            ' The fuel level block starts at row 110, right after the LOP calibration table, and
            ' follows the same pattern. Its calibration pairs come later from rows 125 to 144.
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3), &H43)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3), &HD)

            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3), &HA6)

            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3), &H9D)

            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3), &H37)

            ' Unlike the delays of the other sensor digital-input groups in this function, this
            ' delay (row 115) is divided by its scale factor.
            InputSensorCalib.udDIHDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) / Parameter_array_GC2X_R4(115, 5)
            InputSensorCalib.chFlsShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3))
            InputSensorCalib.udFuelShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) / Parameter_array_GC2X_R4(117, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3))
            InputSensorCalib.udFuelNotThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) / Parameter_array_GC2X_R4(119, 5)
            ' The fuel capacity and theft threshold (rows 120 and 122) are scaled like the level
            ' thresholds.
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) / Parameter_array_GC2X_R4(120, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3))
            InputSensorCalib.udFuelTheftTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) / Parameter_array_GC2X_R4(122, 5)
            InputSensorCalib.cbFuelAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3), &H9D)

            ' The reference combo in row 124 is the last single setting before the fuel
            ' calibration pairs begin at row 125.
            InputSensorCalib.cbFlsReference.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3), &HCC)

            ' The engine temperature block begins at row 145. Its digital-input group sits at rows
            ' 146 to 150 and its calibration pairs at rows 156 to 175.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3), &H44)

            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3), &HD)

            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3), &HA6)

            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3), &H9D)

            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3), &H37)

            InputSensorCalib.udEngineTempDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3)
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3))
            ' Engine temperature thresholds are scaled, but the calibration y values for this
            ' sensor are handled differently in the loop below.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) / Parameter_array_GC2X_R4(152, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3))
            InputSensorCalib.udEngineTempWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) / Parameter_array_GC2X_R4(154, 5)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3), &H9D)

            ' The S1 selection in row 176 is read early because it decides how rows 187 and 192 to
            ' 211 are used. Those rows are loaded further down, once the selection is known.
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3), &H4C)

            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3), &HD)

            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3), &HA6)

            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3), &H9D)

            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3), &H37)

            InputSensorCalib.udDIMDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3)
            ' The threshold-type combos of S1, S2, S3 and S4 all use the same &HCB constant.
            InputSensorCalib.cbS1AuxThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3), &HCB)

            InputSensorCalib.chS1AuxShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3))
            InputSensorCalib.udS1AuxShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) / Parameter_array_GC2X_R4(184, 5)
            InputSensorCalib.chS1AuxWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3))
            InputSensorCalib.udS1AuxWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / Parameter_array_GC2X_R4(186, 5)
            ' Rows 188 to 191 hold the shelter settings and are loaded whatever S1 is set to. Row
            ' 187 between them is handled by the selection check further down.
            InputSensorCalib.udS1ShelterHighThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) / Parameter_array_GC2X_R4(188, 5)
            InputSensorCalib.udS1ShelterLowThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) / Parameter_array_GC2X_R4(189, 5)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) / Parameter_array_GC2X_R4(190, 5)
            InputSensorCalib.udS1ShelterDGRunDuration.Value = frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / Parameter_array_GC2X_R4(191, 5)
            ' The S2 block starts at row 212, with its digital-input group at 213 to 217 and its
            ' calibration table at 224 to 243.
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3), &H3F)

            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3), &HD)

            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3), &HA6)

            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3), &H9D)

            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3), &H37)

            InputSensorCalib.udDINDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3)
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3), &HCB)

            InputSensorCalib.chS2ShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3))
            InputSensorCalib.udS2ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) / Parameter_array_GC2X_R4(220, 5)
            InputSensorCalib.chS2WarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3))
            InputSensorCalib.udS2WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) / Parameter_array_GC2X_R4(222, 5)
            InputSensorCalib.cbS2CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3), &H9D)

            ' The LOP current block starts at row 244 and fills the S3-named threshold and
            ' fault-action controls. Its table (rows 256 to 275) is loaded only for certain
            ' selections.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3), &H55)

            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3), &HD)

            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3), &HA6)

            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3), &H9D)

            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3), &H37)
            InputSensorCalib.udDIODelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3)
            InputSensorCalib.cbS3ThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3), &HCB)

            InputSensorCalib.chLOPCurShtEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3))
            InputSensorCalib.udLOPCurShtThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) / Parameter_array_GC2X_R4(252, 5)
            InputSensorCalib.chLOPCurWarnEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3))
            InputSensorCalib.udLOPCurWarnThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / Parameter_array_GC2X_R4(254, 5)
            InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3), &H9D)

            ' The S4 block starts at row 276. Its calibration table at rows 288 to 307 is also
            ' loaded only for certain selections.
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3), &H56)

            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3), &HD)

            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3), &HA6)

            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3), &H9D)

            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3), &H37)
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3)

            InputSensorCalib.cbS4ThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3), &HCB)

            InputSensorCalib.chS4ShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3))
            InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / Parameter_array_GC2X_R4(284, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3))
            InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) / Parameter_array_GC2X_R4(286, 5)

            InputSensorCalib.cbS4CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3), &H9D)

            ' The loop fills four ten-point tables at once. x and y values alternate, so point i
            ' of a table uses rows base + 2i and base + 2i + 1: for i = 3 the LOP pair comes from
            ' rows 96 and 97. x values are shown unchanged. Most y values are divided by their
            ' scale factor, but engine temperature y values have 273 subtracted instead.
            For i As Integer = 0 To 9
                InputSensorCalib.tbLOPx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(90 + 2 * i).Item(3).ToString
                InputSensorCalib.tbLOPy(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(91 + 2 * i).Item(3) / Parameter_array_GC2X_R4(91 + 2 * i, 5)).ToString
                InputSensorCalib.tbETx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(156 + 2 * i).Item(3).ToString
                ' A stored 353 is shown as 80; no scale factor is applied to these points.
                InputSensorCalib.tbETy(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(157 + 2 * i).Item(3) - 273).ToString
                InputSensorCalib.tbFLSx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(125 + 2 * i).Item(3).ToString
                InputSensorCalib.tbFLSy(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(126 + 2 * i).Item(3) / Parameter_array_GC2X_R4(126 + 2 * i, 5)).ToString
                InputSensorCalib.tbS2x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(224 + 2 * i).Item(3).ToString
                InputSensorCalib.tbS2y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(225 + 2 * i).Item(3) / Parameter_array_GC2X_R4(225 + 2 * i, 5)).ToString
            Next

            ' S1 rows are read according to the selection made above. With "S1 Sensor", row 187
            ' goes to the auxiliary fault-action combo and y values are divided by a fixed 10, so
            ' 255 shows as 25.5. With "Shelter Temperature Sensor", the same row feeds the shelter
            ' fault-action control and y values have 273 subtracted. For any other selection only
            ' the fault action is loaded, and the S1 text boxes keep what they held before.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3), &H9D)

                For i As Integer = 0 To 9
                    InputSensorCalib.tbS1x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(192 + 2 * i).Item(3).ToString
                    ' Dividing by 10 gives a number that is turned into text implicitly on
                    ' assignment to Text.
                    InputSensorCalib.tbS1y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(193 + 2 * i).Item(3)) / 10
                Next
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                InputSensorCalib.pS1ShelterCktFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3), &H9D)
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS1x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(192 + 2 * i).Item(3).ToString
                    ' Subtracting 273 gives a number, converted implicitly to the text box string;
                    ' a stored 300 shows as 27.
                    InputSensorCalib.tbS1y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(193 + 2 * i).Item(3) - 273)
                Next
            Else
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3), &H9D)
            End If
            ' Three selection texts share the scaled layout. "0-5V Sensor" differs only in
            ' dividing x by 10, so a stored 25 shows as 2.5. Any other selection leaves the LOP
            ' current table untouched.
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "4-20mA Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
                For i As Integer = 0 To 9
                    InputSensorCalib.tbLOPCurrx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(256 + 2 * i).Item(3).ToString
                    InputSensorCalib.tbLOPCurry(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(257 + 2 * i).Item(3) / Parameter_array_GC2X_R4(257 + 2 * i, 5)).ToString
                Next
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                For i As Integer = 0 To 9
                    ' Only the x value changes with the 0-5V choice; y values are scaled the same
                    ' way in both branches.
                    InputSensorCalib.tbLOPCurrx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(256 + 2 * i).Item(3) / 10
                    InputSensorCalib.tbLOPCurry(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(257 + 2 * i).Item(3) / Parameter_array_GC2X_R4(257 + 2 * i, 5)).ToString
                Next
            End If

            ' S4 follows the same pattern as the LOP current table: two texts load plain x values,
            ' "0-5V Sensor" divides x by 10, and any other selection leaves the S4 boxes as they
            ' were.
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Or InputSensorCalib.cbS4SensorSelection.SelectedItem = "4-20mA Sensor") Then
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(288 + 2 * i).Item(3).ToString
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(289 + 2 * i).Item(3) / Parameter_array_GC2X_R4(289 + 2 * i, 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(288 + 2 * i).Item(3) / 10
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(289 + 2 * i).Item(3) / Parameter_array_GC2X_R4(289 + 2 * i, 5)).ToString
                Next
            End If


            ' Each digital output takes two rows: the source at the even row and the polarity at
            ' the odd row after it. They run from 308 for output A to 324 and 325 for the second
            ' PFC output. All nine sources share one constant and all nine polarities another,
            ' which differs from the &HA6 used for input polarities.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3), &H8B)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3), &H8B)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3), &H8B)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3), &H8B)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3), &H8B)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3), &H8B)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3), &H8B)
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3), &H8B)
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3), &H8B)
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3), &HA7)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3), &HA7)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3), &HA7)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3), &HA7)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3), &HA7)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3), &HA7)
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3), &HA7)
            frmOutputs.cbDOPfcAPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3), &HA7)
            frmOutputs.cbDOPfcBPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3), &HA7)
            ' Timers occupy rows 326 to 344, each divided by its scale factor: a stored 50 with a
            ' factor of 10 yields 5. Note the row numbers below: udStopSol reads 337 and
            ' udFailStop reads 336.
            frmTimers.udCrankTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) / Parameter_array_GC2X_R4(326, 5)
            frmTimers.udCrankRest.Value = frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) / Parameter_array_GC2X_R4(327, 5)
            frmTimers.udManStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) / Parameter_array_GC2X_R4(328, 5)
            frmTimers.udAutoStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / Parameter_array_GC2X_R4(329, 5)
            frmTimers.udMonOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) / Parameter_array_GC2X_R4(330, 5)
            frmTimers.udMainsTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) / Parameter_array_GC2X_R4(331, 5)
            frmTimers.udGenTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) / Parameter_array_GC2X_R4(332, 5)
            frmTimers.udWarmUpDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) / Parameter_array_GC2X_R4(333, 5)
            frmTimers.udReturnDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) / Parameter_array_GC2X_R4(334, 5)
            frmTimers.udCoolTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) / Parameter_array_GC2X_R4(335, 5)
            frmTimers.udStopSol.Value = frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) / Parameter_array_GC2X_R4(337, 5)
            frmTimers.udFailStop.Value = frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) / Parameter_array_GC2X_R4(336, 5)
            frmTimers.udTransTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) / Parameter_array_GC2X_R4(338, 5)
            frmTimers.ud1ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) / Parameter_array_GC2X_R4(339, 5)
            frmTimers.ud2ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) / Parameter_array_GC2X_R4(340, 5)
            frmTimers.ud3ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) / Parameter_array_GC2X_R4(341, 5)
            frmTimers.ud4ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) / Parameter_array_GC2X_R4(342, 5)
            frmTimers.ud5ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) / Parameter_array_GC2X_R4(343, 5)
            frmTimers.ud6ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) / Parameter_array_GC2X_R4(344, 5)
            ' One row feeds a pair of radio buttons. Convert.ToInt16 followed by ToBoolean maps 0
            ' to False and any non-zero value to True. The second button gets the negation, so
            ' exactly one of the two ends up checked.
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Convert.ToInt16(frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3)))
            frmGenerator.rbAltFitNo.Checked = Not (Convert.ToBoolean(Convert.ToInt16(frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3))))
            ' The pole count and AC system are decoded through GetStringFromInteger. The AC system
            ' constant &HC2 is also used for the mains system combo further down.
            frmGenerator.cbPoles.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3), &HAC)
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3), &HC2)
            frmGenerator.udLoadVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) / Parameter_array_GC2X_R4(348, 5)
            frmGenerator.udLoadFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) / Parameter_array_GC2X_R4(349, 5)
            frmGenerator.chAltPhRevDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3))
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3), &H9D)
            frmGenerator.cbLMAutoLoadTfr.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3))
            frmGenerator.chAltWaveDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3))
            ' Voltage and frequency settings come in enable-plus-threshold pairs, but the lines
            ' are not in row order. Undervoltage shutdown uses 354 and 355, undervoltage warning
            ' 356 and 357, overvoltage shutdown 358 and 359, and overvoltage warning 360 and 361.
            ' Frequency repeats this in rows 362 to 369.
            frmGenerator.chUVShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3))
            frmGenerator.udUVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) / Parameter_array_GC2X_R4(355, 5)
            frmGenerator.chOVShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3))
            frmGenerator.udOVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) / Parameter_array_GC2X_R4(359, 5)
            frmGenerator.chUVWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3))
            frmGenerator.udUVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) / Parameter_array_GC2X_R4(357, 5)
            frmGenerator.chOVWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3))
            frmGenerator.udOVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) / Parameter_array_GC2X_R4(361, 5)
            frmGenerator.chUFShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3))
            frmGenerator.udUFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3) / Parameter_array_GC2X_R4(363, 5)
            frmGenerator.chOFShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3))
            frmGenerator.udOFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3) / Parameter_array_GC2X_R4(367, 5)
            frmGenerator.chUFWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3))
            frmGenerator.udUFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) / Parameter_array_GC2X_R4(365, 5)
            frmGenerator.chOFWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3))
            frmGenerator.udOFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3) / Parameter_array_GC2X_R4(369, 5)
            ' The CT primary, overcurrent threshold and delay (rows 370, 372 and 373) are scaled;
            ' the overcurrent action in row 371 sits between them.
            frmGenerator.udCTPri.Value = frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3) / Parameter_array_GC2X_R4(370, 5)
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3), &H9D)
            frmGenerator.udOCTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3) / Parameter_array_GC2X_R4(372, 5)
            frmGenerator.udOCDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) / Parameter_array_GC2X_R4(373, 5)
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3), &HA9)
            ' The earth-current monitoring mode (row 375) is followed by the CT ratio, high
            ' action, high threshold, delay, low action and low threshold in rows 376 to 381.
            frmGenerator.cbFanEarthCurrentMonitoring.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3), &HCD)
            frmGenerator.udFanCtRatio.Value = frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3) / Parameter_array_GC2X_R4(376, 5)
            frmGenerator.cbFanHighAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3), &H9D)
            frmGenerator.udFanHighThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3) / Parameter_array_GC2X_R4(378, 5)
            frmGenerator.udFanCurrDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) / Parameter_array_GC2X_R4(379, 5)
            frmGenerator.cbFanLowAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3), &H9D)
            frmGenerator.udFanLowThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3) / Parameter_array_GC2X_R4(381, 5)
            ' The generator rating, overload and unbalance settings run from row 382 to row 390,
            ' with every numeric field here divided by its scale factor.
            frmGenerator.udGenRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3) / Parameter_array_GC2X_R4(382, 5)
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3), &H9D)
            frmGenerator.udLoadMonTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3) / Parameter_array_GC2X_R4(384, 5)
            frmGenerator.udOLDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3) / Parameter_array_GC2X_R4(385, 5)
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3), &H9D)
            frmGenerator.udLoadUnbalTh1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3) / Parameter_array_GC2X_R4(387, 5)
            frmGenerator.udLoadUnbalDelay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3) / Parameter_array_GC2X_R4(388, 5)
            frmGenerator.chExtOLTripEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3))
            frmGenerator.udExtOLTripThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3) / Parameter_array_GC2X_R4(390, 5)
            ' Mains monitoring uses rows 391 to 407. Each enable is followed by a trip threshold
            ' and a return threshold, each scaled on its own. The mains phase-rotation action uses
            ' &H9C, not the &H9D given to the generator's phase-rotation action.
            frmMains.chMainsMonEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(391).Item(3))
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(392).Item(3), &HC2)
            frmMains.cbMainsPhRevDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(393).Item(3))
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(394).Item(3), &H9C)
            frmMains.chMainsPartialHealthyDetect.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(395).Item(3))
            frmMains.chUVEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(396).Item(3))
            frmMains.udUVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(397).Item(3) / Parameter_array_GC2X_R4(397, 5)
            frmMains.udUVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(398).Item(3) / Parameter_array_GC2X_R4(398, 5)
            frmMains.chOVEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(399).Item(3))
            frmMains.udOVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(400).Item(3) / Parameter_array_GC2X_R4(400, 5)
            frmMains.udOVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(401).Item(3) / Parameter_array_GC2X_R4(401, 5)
            frmMains.chUFEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(402).Item(3))
            frmMains.udUFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(403).Item(3) / Parameter_array_GC2X_R4(403, 5)
            frmMains.udUFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(404).Item(3) / Parameter_array_GC2X_R4(404, 5)
            frmMains.chOFEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(405).Item(3))
            frmMains.udOFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(406).Item(3) / Parameter_array_GC2X_R4(406, 5)
            frmMains.udOFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(407).Item(3) / Parameter_array_GC2X_R4(407, 5)
            ' Engine settings run from row 408 to row 438. Even the start-attempt count is divided
            ' by its factor, so it shows the stored number only when that factor is 1.
            frmEngine.udStartAttempts.Value = frmMain.FileSavingDataSet.Tables(0).Rows(408).Item(3) / Parameter_array_GC2X_R4(408, 5)
            frmEngine.chDisOil.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(409).Item(3))
            frmEngine.udDisOilTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(410).Item(3) / Parameter_array_GC2X_R4(410, 5)
            frmEngine.chPresMonStartSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(411).Item(3))
            frmEngine.chPresMonStartSensor.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(412).Item(3))
            frmEngine.chDisOilSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(413).Item(3))
            frmEngine.udPresTranTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(414).Item(3) / Parameter_array_GC2X_R4(414, 5)
            frmEngine.udDisFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(415).Item(3) / Parameter_array_GC2X_R4(415, 5)
            frmEngine.udDisSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(416).Item(3) / Parameter_array_GC2X_R4(416, 5)
            frmEngine.cbChrgAltVolten.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(417).Item(3))
            frmEngine.udChrgAltVoltThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(418).Item(3) / Parameter_array_GC2X_R4(418, 5)
            ' The engine speed combo in row 419 uses its own constant, &HB3. The tooth count in
            ' the next row is a scaled numeric field.
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(419).Item(3), &HB3)
            frmEngine.udTeeth.Value = frmMain.FileSavingDataSet.Tables(0).Rows(420).Item(3) / Parameter_array_GC2X_R4(420, 5)
            frmEngine.chUSShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(421).Item(3))
            frmEngine.udUSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(422).Item(3) / Parameter_array_GC2X_R4(422, 5)
            frmEngine.udUSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(423).Item(3) / Parameter_array_GC2X_R4(423, 5)
            frmEngine.udOSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(424).Item(3) / Parameter_array_GC2X_R4(424, 5)
            frmEngine.udOSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(425).Item(3) / Parameter_array_GC2X_R4(425, 5)
            frmEngine.udOvrSpdLmit2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(426).Item(3) / Parameter_array_GC2X_R4(426, 5)
            ' The low-battery, high-battery and charge-alternator groups each take three rows:
            ' action, scaled threshold and scaled delay.
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(427).Item(3), &H9D)
            frmEngine.udLowBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(428).Item(3) / Parameter_array_GC2X_R4(428, 5)
            frmEngine.udLowBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(429).Item(3) / Parameter_array_GC2X_R4(429, 5)
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(430).Item(3), &H9D)
            frmEngine.udHighBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(431).Item(3) / Parameter_array_GC2X_R4(431, 5)
            frmEngine.udHighBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(432).Item(3) / Parameter_array_GC2X_R4(432, 5)
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(433).Item(3), &H9D)
            frmEngine.udCAFailTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(434).Item(3) / Parameter_array_GC2X_R4(434, 5)
            frmEngine.udCADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(435).Item(3) / Parameter_array_GC2X_R4(435, 5)
            ' udPHTime and udPHTemp take rows 436 and 438 raw, without the scale factor used by
            ' the engine fields around them.
            frmEngine.udPHTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(436).Item(3)
            frmEngine.chPHTempEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(437).Item(3))
            frmEngine.udPHTemp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(438).Item(3)
            Dim TempDate As String

            'OilChngDt1 (D)
            'OilChngDt2 (M)
            'OilChngDt3 (Y)

            Dim dateFormatProvider As IFormatProvider = New System.Globalization.DateTimeFormatInfo() With {.ShortDatePattern = "dd/MM/yyyy", .DateSeparator = "/"}
            ' Rows 441, 442 and 443 hold day, month and year as separate numbers, joined with "/".
            ' Day 7 and month 4 give "7/4/" followed by the year. Convert.ToDateTime reads that
            ' day first because of the dd/MM/yyyy pattern, so it becomes 7 April.
            TempDate = frmMain.FileSavingDataSet.Tables(0).Rows(441).Item(3) & "/" & frmMain.FileSavingDataSet.Tables(0).Rows(442).Item(3) & "/" & frmMain.FileSavingDataSet.Tables(0).Rows(443).Item(3)
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(439).Item(3), &H9B)
            frmMaintenance.udMnanceHrsValue.Value = frmMain.FileSavingDataSet.Tables(0).Rows(440).Item(3) / Parameter_array_GC2X_R4(440, 5)
            ' The date string is parsed only here, after the maintenance action and hours are
            ' already set. An impossible combination, such as day 31 with month 2, throws. The
            ' load then ends with False and the remaining controls stay as they were.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(TempDate, dateFormatProvider)

            'LOAD GOV CONTROL
            'AnalogueGovActApp1
            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(444).Item(3)

            'TargetGovSpd1
            frmGovernor.udActSpeed1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(445).Item(3) / Parameter_array_GC2X_R4(445, 5))

            'AnalogGovActDir1

            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(446).Item(3)

            'GovModeGen1
            frmGovernor.cbGoverningModepGen1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(447).Item(3), &HBB)


            'EcoMonRPMRecovery
            frmGovernor.udEcoRPMRecovery.Value = frmMain.FileSavingDataSet.Tables(0).Rows(448).Item(3) / Parameter_array_GC2X_R4(448, 5)

            'EcoMonVoltRecovery
            frmGovernor.udEcoLowVoltRec.Value = frmMain.FileSavingDataSet.Tables(0).Rows(449).Item(3) / Parameter_array_GC2X_R4(449, 5)

            'EcoMonStartLoad
            frmGovernor.udEcoLowLoadEntry.Value = frmMain.FileSavingDataSet.Tables(0).Rows(450).Item(3) / Parameter_array_GC2X_R4(450, 5)

            'EcoMonStopLoad
            frmGovernor.udEcoLowLoadExit.Value = frmMain.FileSavingDataSet.Tables(0).Rows(451).Item(3) / Parameter_array_GC2X_R4(451, 5)

            'EcoMonRecovTime
            frmGovernor.udEcoRecovTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(452).Item(3) / Parameter_array_GC2X_R4(452, 5)

            'EcoMonStopVoltage
            frmGovernor.udEcoLowSatuVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(453).Item(3) / Parameter_array_GC2X_R4(453, 5)

            'EcoMonStepUpRate
            frmGovernor.udEcoStepUpRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(454).Item(3) / Parameter_array_GC2X_R4(454, 5)

            'EcoMonStepDownRate
            frmGovernor.udEcoStepDownRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(455).Item(3) / Parameter_array_GC2X_R4(455, 5)

            'LOAD TABLE
            For i As Integer = 0 To 10
                ' The RPM/load table has eleven points: x at 456 + 2i and y at 457 + 2i, so the
                ' loop covers rows 456 to 477. Neither value is scaled.
                frmGovernor.tbRpmLoadx(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(456 + (2 * i)).Item(3).ToString
                ' The y cell is assigned to Text as the raw Object and converted to a string
                ' implicitly.
                frmGovernor.tbRpmLoady(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(457 + (2 * i)).Item(3)
            Next

            'ActiveSetSpeed1
            frmGovernor.cbSetSpeedSel1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(478).Item(3), &HCA)

            ' udDroop1 takes row 479 raw, while the governor speeds and gains around it are
            ' divided by their scale factors.
            frmGovernor.udDroop1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(479).Item(3)

            'GenSetSpeed
            frmGovernor.udGenSetSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(480).Item(3) / Parameter_array_GC2X_R4(480, 5)
            'GenKp
            frmGovernor.udGenPIDKp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(481).Item(3) / Parameter_array_GC2X_R4(481, 5)
            'GenKi
            frmGovernor.udGenPIDKi.Value = frmMain.FileSavingDataSet.Tables(0).Rows(482).Item(3) / Parameter_array_GC2X_R4(482, 5)
            'GenKd
            frmGovernor.udGenPIDKd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(483).Item(3) / Parameter_array_GC2X_R4(483, 5)
            'GenDither
            frmGovernor.udGenDither.Value = frmMain.FileSavingDataSet.Tables(0).Rows(484).Item(3) / Parameter_array_GC2X_R4(484, 5)
            'GenGSTrigger
            frmGovernor.udGenGSTrigger.Value = frmMain.FileSavingDataSet.Tables(0).Rows(485).Item(3) / Parameter_array_GC2X_R4(485, 5)
            ' GenLoadFact
            frmGovernor.udGenLoadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(486).Item(3) / Parameter_array_GC2X_R4(486, 5)
            'GenUnloadFact
            frmGovernor.udGenUnloadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(487).Item(3) / Parameter_array_GC2X_R4(487, 5)
            'EngSetSpeed
            frmGovernor.udEngSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(488).Item(3) / Parameter_array_GC2X_R4(488, 5))
            'EngKp
            frmGovernor.udEngPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(489).Item(3) / Parameter_array_GC2X_R4(489, 5))
            'EngKi
            frmGovernor.udEngPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(490).Item(3) / Parameter_array_GC2X_R4(490, 5))
            'EngKd
            frmGovernor.udEngPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(491).Item(3) / Parameter_array_GC2X_R4(491, 5))
            'EngDither
            frmGovernor.udEngDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(492).Item(3) / Parameter_array_GC2X_R4(492, 5))
            'EngGSTrigger
            frmGovernor.udEngGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(493).Item(3) / Parameter_array_GC2X_R4(493, 5))
            'EngLoadFact
            frmGovernor.udEngLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(494).Item(3) / Parameter_array_GC2X_R4(494, 5))
            'EngUnloadFact
            frmGovernor.udEngUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(495).Item(3) / Parameter_array_GC2X_R4(495, 5))


            'RunSteps
            frmGovernor.udRunSteps.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(502).Item(3) / Parameter_array_GC2X_R4(502, 5))

            'PIDBoostLevel
            frmGovernor.udCrankBoost1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(496).Item(3)

            'InitLowSpdDelay
            frmGovernor.udInitLowSpdDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(497).Item(3) / Parameter_array_GC2X_R4(497, 5)
            'InitLowSpd
            frmGovernor.udInitLowSpd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(498).Item(3) / Parameter_array_GC2X_R4(498, 5)
            'PIDTrigSpd
            frmGovernor.udPidTrigSpd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(499).Item(3) / Parameter_array_GC2X_R4(499, 5)
            'RampUpTime
            frmGovernor.udRampUpTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(500).Item(3) / Parameter_array_GC2X_R4(500, 5)
            'PIDOnTime
            frmGovernor.udPIDOnTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(501).Item(3) / Parameter_array_GC2X_R4(501, 5))
            'RunSteps
            frmGovernor.udRunSteps.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(502).Item(3) / Parameter_array_GC2X_R4(502, 5))

            '--- Auxiliary inputs
            ReDim myDefinitions.Aux_Inputs_Strings32(21)
            ' ReDim makes 22 slots, indexes 0 to 21, but only slots 0 to 20 get a blank 32-space
            ' buffer and are filled below; slot 21 stays Nothing. Each buffer is the fixed-width
            ' field in which one name is centred.
            For l As Integer = 0 To 20
                myDefinitions.Aux_Inputs_Strings32(l) = "                                " '32 spaces
            Next

            'DIA
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(504).Item(3).ToString()
            ' StartPosition first gets half the name length. The / gives a Double, and assigning
            ' it to Integer rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4.
            StartPosition = TempStr.Length() / 2
            ' Subtracting from 16 gives the start column. A 4-character name starts at 14 and
            ' fills columns 14 to 17 of the 32; a 7-character name starts at 12.
            StartPosition = 16 - StartPosition
            ' Remove and then Insert at the same position swap exactly as many spaces as the name
            ' has characters, so the buffer stays 32 long. A 32-character name starts at column 0
            ' and fills the buffer. A longer name makes Remove reach past the end and throw, so
            ' the load returns False.
            myDefinitions.Aux_Inputs_Strings32(0) = myDefinitions.Aux_Inputs_Strings32(0).ToString().Remove(StartPosition, TempStr.Length())
            ' The name goes into the gap just opened, leaving padding on both sides.
            myDefinitions.Aux_Inputs_Strings32(0) = myDefinitions.Aux_Inputs_Strings32(0).ToString().Insert(StartPosition, TempStr)
            'DIB
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(505).Item(3).ToString()
            ' Same centring for the second name. Each block differs only in its source row (505
            ' onward) and its target slot, with slot n taking row 504 + n.
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(1) = myDefinitions.Aux_Inputs_Strings32(1).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(1) = myDefinitions.Aux_Inputs_Strings32(1).ToString().Insert(StartPosition, TempStr)
            'DIC
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(506).Item(3).ToString()
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(2) = myDefinitions.Aux_Inputs_Strings32(2).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(2) = myDefinitions.Aux_Inputs_Strings32(2).ToString().Insert(StartPosition, TempStr)
            'DID
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(507).Item(3).ToString()
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(3) = myDefinitions.Aux_Inputs_Strings32(3).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(3) = myDefinitions.Aux_Inputs_Strings32(3).ToString().Insert(StartPosition, TempStr)
            'DIE
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(508).Item(3).ToString()
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(4) = myDefinitions.Aux_Inputs_Strings32(4).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(4) = myDefinitions.Aux_Inputs_Strings32(4).ToString().Insert(StartPosition, TempStr)
            'DI2F
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(509).Item(3).ToString()
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(5) = myDefinitions.Aux_Inputs_Strings32(5).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(5) = myDefinitions.Aux_Inputs_Strings32(5).ToString().Insert(StartPosition, TempStr)
            'DI2G
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(510).Item(3).ToString()
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(6) = myDefinitions.Aux_Inputs_Strings32(6).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(6) = myDefinitions.Aux_Inputs_Strings32(6).ToString().Insert(StartPosition, TempStr)
            'DI2H
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(511).Item(3).ToString()
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(7) = myDefinitions.Aux_Inputs_Strings32(7).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(7) = myDefinitions.Aux_Inputs_Strings32(7).ToString().Insert(StartPosition, TempStr)
            'DI2I
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(512).Item(3).ToString()
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(8) = myDefinitions.Aux_Inputs_Strings32(8).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(8) = myDefinitions.Aux_Inputs_Strings32(8).ToString().Insert(StartPosition, TempStr)
            'DIF
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(513).Item(3).ToString()
            ' Slots 9 and 10, from rows 513 and 514, are shown on InputSensorCalib rather than
            ' DigitalInputs.
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(9) = myDefinitions.Aux_Inputs_Strings32(9).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(9) = myDefinitions.Aux_Inputs_Strings32(9).ToString().Insert(StartPosition, TempStr)
            'DIH
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(514).Item(3).ToString()
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(10) = myDefinitions.Aux_Inputs_Strings32(10).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(10) = myDefinitions.Aux_Inputs_Strings32(10).ToString().Insert(StartPosition, TempStr)
            'EngineTempDI
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(515).Item(3).ToString()
            ' Slots 11 to 19, from rows 515 to 523, hold names for the sensor-related inputs on
            ' InputSensorCalib.
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(11) = myDefinitions.Aux_Inputs_Strings32(11).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(11) = myDefinitions.Aux_Inputs_Strings32(11).ToString().Insert(StartPosition, TempStr)
            'DIM
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(516).Item(3).ToString()
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(12) = myDefinitions.Aux_Inputs_Strings32(12).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(12) = myDefinitions.Aux_Inputs_Strings32(12).ToString().Insert(StartPosition, TempStr)
            'DIN
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(517).Item(3).ToString()
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(13) = myDefinitions.Aux_Inputs_Strings32(13).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(13) = myDefinitions.Aux_Inputs_Strings32(13).ToString().Insert(StartPosition, TempStr)
            'DIO
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(518).Item(3).ToString()
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(14) = myDefinitions.Aux_Inputs_Strings32(14).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(14) = myDefinitions.Aux_Inputs_Strings32(14).ToString().Insert(StartPosition, TempStr)
            'S4DigitalInput
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(519).Item(3).ToString()
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(15) = myDefinitions.Aux_Inputs_Strings32(15).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(15) = myDefinitions.Aux_Inputs_Strings32(15).ToString().Insert(StartPosition, TempStr)
            'S1AuxiliarySensor
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(520).Item(3).ToString()
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(16) = myDefinitions.Aux_Inputs_Strings32(16).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(16) = myDefinitions.Aux_Inputs_Strings32(16).ToString().Insert(StartPosition, TempStr)
            'S2AuxSensor
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(521).Item(3).ToString()
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(17) = myDefinitions.Aux_Inputs_Strings32(17).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(17) = myDefinitions.Aux_Inputs_Strings32(17).ToString().Insert(StartPosition, TempStr)
            'S3AuxSensorAlarm
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(522).Item(3).ToString()
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(18) = myDefinitions.Aux_Inputs_Strings32(18).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(18) = myDefinitions.Aux_Inputs_Strings32(18).ToString().Insert(StartPosition, TempStr)
            'S4AuxSensorAlarm
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(523).Item(3).ToString()
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(19) = myDefinitions.Aux_Inputs_Strings32(19).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(19) = myDefinitions.Aux_Inputs_Strings32(19).ToString().Insert(StartPosition, TempStr)
            'ProfileId
            TempStr = frmMain.FileSavingDataSet.Tables(0).Rows(524).Item(3).ToString()
            ' Slot 20, from row 524, holds the profile id, which is shown on frmModule.
            StartPosition = TempStr.Length() / 2
            StartPosition = 16 - StartPosition
            myDefinitions.Aux_Inputs_Strings32(20) = myDefinitions.Aux_Inputs_Strings32(20).ToString().Remove(StartPosition, TempStr.Length())
            myDefinitions.Aux_Inputs_Strings32(20) = myDefinitions.Aux_Inputs_Strings32(20).ToString().Insert(StartPosition, TempStr)
            '-----------------------------------------------------------------

            DigitalInputs.tbDIAName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(0).ToString().TrimEnd())
            DigitalInputs.tbDIBName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(1).ToString().TrimEnd())
            DigitalInputs.tbDICName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(2).ToString().TrimEnd())
            DigitalInputs.tbDIDName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(3).ToString().TrimEnd())
            DigitalInputs.tbDIEName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(4).ToString().TrimEnd())
            DigitalInputs.tbDI2FName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(5).ToString().TrimEnd())
            DigitalInputs.tbDI2GName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(6).ToString().TrimEnd())
            DigitalInputs.tbDI2HName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(7).ToString().TrimEnd())
            DigitalInputs.tbDI2IName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(8).ToString().TrimEnd())
            InputSensorCalib.tbDIFName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(9).ToString().TrimEnd())
            InputSensorCalib.tbDIHName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(10).ToString().TrimEnd())
            InputSensorCalib.tbEngTempDIName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(11).ToString().TrimEnd())
            InputSensorCalib.tbDIMName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(12).ToString().TrimEnd())
            InputSensorCalib.tbDINName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(13).ToString().TrimEnd())
            InputSensorCalib.tbDIOName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(14).ToString().TrimEnd())
            InputSensorCalib.tbS4DigitalInputName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(15).ToString().TrimEnd())
            InputSensorCalib.tbS1AuxiliaryName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(16).ToString().TrimEnd())
            InputSensorCalib.tbS2AuxName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(17).ToString().TrimEnd())
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(18).ToString().TrimEnd())
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = CStr(myDefinitions.Aux_Inputs_Strings32(19).ToString().TrimEnd())
            ' The profile id comes through the same centred buffer as the input names, so it is
            ' also limited to 32 characters.
            frmModule.tbProfileId.Text = CStr(myDefinitions.Aux_Inputs_Strings32(20).ToString().TrimEnd())

            '--- END OF Auxiliary inputs

        Catch ex As Exception
            ' Any exception from the Try lands here. It is discarded, so the caller only sees
            ' False and cannot tell which row or control failed.
            Return False
        End Try

        ' Reached only when every row was read and every control accepted its value.
        Return True

    End Function

#End Region
End Module
