' Copies a stored parameter set into the controls of several configuration forms. Each value comes
' from column 3 of a row in the first table of frmMain.FileSavingDataSet, the row index naming the
' parameter, and most numbers are divided by column 5 of the matching row of
' Parameter_array_GC2X_R3 before display. Some steps must run in order, because later reads test
' selections made just before them, such as schedule occurrence and sensor type. The night-mode
' fields and myDefinitions.Aux_Inputs_Strings stay filled after the call, and a single Try makes
' any failure stop the load and return False.
Partial Module M_GC2X__R3

    ''' <summary>
    ''' Returns True only when every assignment below has run. The first exception from a missing
    ''' row, a failed conversion or a value a control rejects ends the load with False. Controls
    ''' already written keep their new values and the rest keep whatever they held before, so a
    ''' False result can leave the forms partly loaded.
    ''' </summary>
    Function InitControlsFromXML_GC2X_R3() As Boolean

        Try
            ' The pattern used throughout is Tables(0).Rows(parameter index).Item(3). A list-type
            ' value goes through GetStringFromInteger with the stored cell and a fixed second
            ' argument, and the returned string becomes SelectedItem. If that string is not among
            ' the combo box items, the selection does not take that value and no exception is
            ' raised here.
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)), 193)
            ' The stored integer is cast straight to the CheckState enum, so 0 gives Unchecked, 1
            ' gives Checked and 2 gives Indeterminate.
            frmModule.chPowerOnLampTest.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3), CheckState)
            frmModule.chDeepSleepEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3), CheckState)
            frmModule.chHistogramEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3), CheckState)
            frmModule.chAutoClearWarningEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3), CheckState)
            frmModule.cbLanguage.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)), 149)
            ' This value is used unscaled, with no divisor. A numeric up-down control throws when
            ' given a Value outside its Minimum and Maximum, so a stored value beyond the
            ' control's range ends the whole load with False.
            frmModule.udContrast.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3), Decimal)
            frmModule.chPowerSaveMode.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3), CheckState)
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)), 182)
            ' The slave address is written through Text, as the cell's string form, instead of
            ' through Value, so no Decimal conversion or range check happens on this line.
            frmModule.udMBSlave.Text = frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3).ToString
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3)), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)), 198)
            ' The first schedule occupies rows 19 to 24: enable, occurrence, day, start time,
            ' duration and load enable.
            frmModule.cbSchedEnable1.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3), CheckState)
            frmModule.cbShedOccur1.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)), 200)
            ' This test reads the occurrence that the previous line has just selected, so the two
            ' lines must stay in this order. Only an exact "Weekly" string sends the day value to
            ' the weekday list; any other selection, including none, treats it as a day of the
            ' month.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay1.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3)), 199)
            Else
                ' The same cell is used in both branches. It is read either as a list value for
                ' the weekday or as a plain number for the day of the month, and the other control
                ' is left untouched.
                frmModule.udSchedulerMonthDay1.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3), Decimal)
            End If
            Dim hour1 As Integer = 0
            Dim min1 As Integer = 0
            Dim TimeFormat1 As New System.Globalization.DateTimeFormatInfo
            TimeFormat1.TimeSeparator = ":"
            ' Times are stored as one HHMM integer. For example 1730 gives hour1 = 1730 \ 100 = 17
            ' and min1 = 1730 Mod 100 = 30.
            Dim time1 As Integer = CType(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3), Integer)
            hour1 = time1 \ 100
            min1 = time1 Mod 100
            ' The picker receives today's date with the decoded hours and minutes added.
            ' Out-of-range parts roll over rather than fail: 2460 gives 24 hours plus 60 minutes,
            ' which is 01:00 on the following day.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(hour1).AddMinutes(min1)
            Dim durationHhmm As Integer = 0
            ' The duration uses the same HHMM packing, so a stored 130 becomes 1 hour and 30
            ' minutes in the two up-down controls below.
            durationHhmm = CType(frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3), Integer)
            frmModule.udSchedDurationHrs1.Value = durationHhmm \ 100
            frmModule.udSchedDurationMins1.Value = durationHhmm Mod 100
            frmModule.chSchdLoadEn1.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3), CheckState)

            ' The second schedule repeats the first one's layout six rows later, in rows 25 to 30,
            ' and reuses its decoding steps unchanged.
            frmModule.cbSchedEnable2.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3), CheckState)
            frmModule.cbShedOccur2.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)), 200)
            ' As with the first schedule, this test depends on cbShedOccur2 having been set on the
            ' line above.
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3)), 199)
            Else
                ' Row 27 feeds either the weekday list or the day-of-month control, depending on
                ' the occurrence selected above.
                frmModule.udSchedulerMonthDay2.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3), Decimal)
            End If
            Dim hour2 As Integer = 0
            Dim min2 As Integer = 0
            Dim TimeFormat2 As New System.Globalization.DateTimeFormatInfo
            TimeFormat2.TimeSeparator = ":"
            ' Decoded as HHMM in the same way as time1, for example 600 gives 06:00.
            Dim time2 As Integer = CType(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3), Integer)
            hour2 = time2 \ 100
            min2 = time2 Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(hour2).AddMinutes(min2)
            ' durationHhmm is reused here for the second schedule's duration.
            durationHhmm = CType(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3), Integer)
            frmModule.udSchedDurationHrs2.Value = durationHhmm \ 100
            frmModule.udSchedDurationMins2.Value = durationHhmm Mod 100
            frmModule.chSchdLoadEn2.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3), CheckState)


            ' Rows 12 to 18 are read only after the schedule rows. Each line here stands alone, so
            ' the order in which these rows are read does not affect the result.
            frmModule.chBtsEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3), CheckState)
            ' Scaled values divide the stored integer by column 5 of the parameter's own row in
            ' Parameter_array_GC2X_R3. For example, a stored 235 with a divisor of 10 shows 23.5.
            ' A result that cannot be converted to Decimal, or that falls outside the control's
            ' range, throws and ends the load.
            frmModule.udBtsTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) / Parameter_array_GC2X_R3(13, 5), Decimal)
            frmModule.udBtsDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3), Decimal)
            frmModule.udBtsDGDuratn.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3), Decimal)


            ' The cyclic-mode off and on times in rows 17 and 18 are used unscaled, with no
            ' divisor.
            frmModule.cbCyclicDGMode.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3), CheckState)
            frmModule.udCyclicDGModeOff.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3), Decimal)
            frmModule.udCyclicDGModeOn.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3), Decimal)

            frmModule.chNightModeEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3), CheckState)
            ' NightModeStartTime, NightModeStartHour and NightModeStartMin are not declared in
            ' this function, so the decoded values remain set after it returns. The split is HHMM
            ' as with the schedule times: 2230 gives hour 22 and minute 30.
            NightModeStartTime = CType(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3), Integer)
            NightModeStartHour = NightModeStartTime \ 100
            NightModeStartMin = NightModeStartTime Mod 100
            frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)
            ' The off duration in row 33 is used unscaled.
            frmModule.udNIghtModeOffDuration.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3), Decimal)

            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)), 12)  '2)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)), 166)   '2)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3)), 157)   '2)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3)), 55)    '2)
            ' The digital input delays are assigned unscaled, unlike most of the timing values
            ' further down.
            DigitalInputs.udDIADelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3), Decimal)   '2) Digital Input A Delay
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3)), 12)  '2)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)), 166)   '2)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3)), 157)   '2)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3)), 55)    '2)
            DigitalInputs.udDIBDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3), Decimal)   '2) Digital Input B Delay
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)), 12)  '2)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)), 166)   '2)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3)), 157)   '2)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3)), 55)    '2)
            DigitalInputs.udDICDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3), Decimal)   '2) Digital Input C Delay
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3)), 12)  '2)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)), 166)   '2)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3)), 157)   '2)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)), 55)    '2)
            DigitalInputs.udDIDDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3), Decimal)   '2) Digital Input D Delay
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3)), 12)  '2)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)), 166)   '2)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)), 157)   '2)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3)), 55)    '2)
            DigitalInputs.udDIEDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3), Decimal)   '2) Digital Input E Delay
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3)), 12)  '2)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3)), 166)   '2)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3)), 157)   '2)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3)), 55)    '2)
            DigitalInputs.udDI2FDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3), Decimal)   '2) Digital Input F Delay
            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3)), 12)  '2)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3)), 166)   '2)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3)), 157)   '2)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3)), 55)    '2)
            DigitalInputs.udDI2GDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3), Decimal)   '2) Digital Input G Delay
            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3)), 12)  '2)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3)), 166)   '2)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3)), 157)   '2)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3)), 55)    '2)
            DigitalInputs.udDI2HDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3), Decimal)   '2) Digital Input H Delay
            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3)), 12)  '2)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3)), 166)   '2)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3)), 157)   '2)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3)), 55)    '2)
            DigitalInputs.udDI2IDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3), Decimal)   '2) Digital Input I Delay

            ' The LOP resistive sensor block covers rows 79 to 89. Its fault-action row 89 is
            ' followed by that sensor's conversion table in rows 90 to 109, which the loop further
            ' down reads.
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3)), 65)    '2)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3)), 12)   '2)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3)), 166)    '2)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3)), 157)    '2)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3)), 55)     '2)
            InputSensorCalib.udLOPResistiveDIDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3), Decimal)   '2) LOP Resistive Sensor Delay

            InputSensorCalib.chLOPShutDownEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3), CheckState)    '2)
            ' Shutdown and warning thresholds are scaled by their own rows' divisors; the enable
            ' flags next to them are plain CheckState casts.
            InputSensorCalib.udLOPShutDownThreshold.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) / Parameter_array_GC2X_R3(86, 5), Decimal)  '2) LOP ShutDown Threshold
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3), CheckState)    '2)
            InputSensorCalib.udLOPWarningThreshold.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) / Parameter_array_GC2X_R3(88, 5), Decimal)    '2) LOP Warning Threshold
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3)), 157)   '2)

            ' The fuel-level sensor block covers rows 110 to 124 and is followed by its conversion
            ' table in rows 125 to 144.
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3)), 67)    '2)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3)), 12)   '2)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3)), 166)   '2)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3)), 157)   '2)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3)), 55)    '2)
            ' Unlike the other digital input delays in this file, the DIH delay is divided by its
            ' row's divisor.
            InputSensorCalib.udDIHDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) / Parameter_array_GC2X_R3(115, 5), Decimal)   '2) DIH delay

            InputSensorCalib.chFlsShutdownEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3), CheckState)   '2)
            InputSensorCalib.udFuelShutThresh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) / Parameter_array_GC2X_R3(117, 5), Decimal)     '2) Fuel ShutDown Threshold
            InputSensorCalib.chFlsWarningEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3), CheckState)  '2)
            InputSensorCalib.udFuelNotThresh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) / Parameter_array_GC2X_R3(119, 5), Decimal)    '2) Fuel Not Warning Threshold
            InputSensorCalib.udFuelCap.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) / Parameter_array_GC2X_R3(120, 5), Decimal)    '2)
            InputSensorCalib.chFuelTheftAlarm.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3), CheckState)  '2)  Fuel Theft Alarm
            InputSensorCalib.udFuelTheftTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) / Parameter_array_GC2X_R3(122, 5), Decimal)    '2) Theft Alarm
            InputSensorCalib.cbFuelAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3)), 157)
            ' Row 124 is the last single value before the fuel-level table rows that the loop
            ' reads.
            InputSensorCalib.cbFlsReference.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3)), 204)

            ' The engine temperature block covers rows 145 to 155. Its conversion table follows in
            ' rows 156 to 175.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3)), 68)    '2)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3)), 12)   '2)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3)), 166)   '2)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3)), 157)   '2)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3)), 55)    '2)
            InputSensorCalib.udEngineTempDIDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3), Decimal)    '2) Engine temperature DI delay

            InputSensorCalib.chEngineTempShutdownEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3), CheckState)    '2)
            InputSensorCalib.udEngineTempShutdownThreshold.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) / Parameter_array_GC2X_R3(152, 5), Decimal)   '2) Engine temperature ShutDown Threshold
            InputSensorCalib.chEngineTempWarningEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3), CheckState)    '2)
            InputSensorCalib.udEngineTempWarningThreshold.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) / Parameter_array_GC2X_R3(154, 5), Decimal)    '2) Engine temperature Warning Threshold
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3)), 157)   '2)

            ' The S1 block covers rows 176 to 191. Row 187, the circuit fault action, is not read
            ' here; it is applied further down, where the S1 selection made on this line decides
            ' which control receives it.
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3)), 76)     '2)
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3)), 12)  '2)
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3)), 166) '2)
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3)), 157)    '2)
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3)), 55)  '2)
            InputSensorCalib.udDIMDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3), Decimal)   '2) DIM delay
            InputSensorCalib.cbS1AuxThresholdType.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3)), 203) '2)
            InputSensorCalib.chS1AuxShutdownEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3), CheckState)
            InputSensorCalib.udS1AuxShutdownThreshold.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) / Parameter_array_GC2X_R3(184, 5), Decimal)   '2)
            InputSensorCalib.chS1AuxWarningEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3), CheckState)  '2)
            InputSensorCalib.udS1AuxWarningThreshold.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / Parameter_array_GC2X_R3(186, 5), Decimal)    '2)
            ' The shelter thresholds, monitoring delay and run duration in rows 188 to 191 are
            ' loaded whatever S1 selection was made.
            InputSensorCalib.udS1ShelterHighThreshold.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) / Parameter_array_GC2X_R3(188, 5), Decimal)    '2)
            InputSensorCalib.udS1ShelterLowThreshold.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) / Parameter_array_GC2X_R3(189, 5), Decimal)    '2)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) / Parameter_array_GC2X_R3(190, 5), Decimal)   '2)
            InputSensorCalib.udS1ShelterDGRunDuration.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / Parameter_array_GC2X_R3(191, 5), Decimal)   '2)

            ' The S2 block covers rows 212 to 223, with its conversion table in rows 224 to 243.
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3)), 63)  '2)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3)), 12)   '2)
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3)), 166)    '2)
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3)), 157)    '2)
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3)), 55)  '2)
            InputSensorCalib.udDINDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3), Decimal)   '2) DIN DELAY
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)), 203)  '2)
            InputSensorCalib.chS2ShutdownEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3), CheckState)    '2)
            InputSensorCalib.udS2ShutdownThreshold.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) / Parameter_array_GC2X_R3(220, 5), Decimal)   '2)
            InputSensorCalib.chS2WarningEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3), CheckState)    '2)
            InputSensorCalib.udS2WarningThreshold.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) / Parameter_array_GC2X_R3(222, 5), Decimal)    '2)
            InputSensorCalib.cbS2CircuitFaultAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3)), 157) '2)

            ' The S3 block covers rows 244 to 255. The selection on this line later decides how
            ' the table in rows 256 to 275 is scaled.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)), 73)  '2)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3)), 12)
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3)), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3)), 157)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3)), 55)
            InputSensorCalib.udDIODelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3), Decimal) 'DIO Delay
            InputSensorCalib.cbS3ThresholdType.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3)), 203)   '2)
            InputSensorCalib.chLOPCurShtEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3), CheckState)   '2)
            InputSensorCalib.udLOPCurShtThresh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) / Parameter_array_GC2X_R3(252, 5), Decimal)  '2)
            InputSensorCalib.chLOPCurWarnEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3), CheckState)   '2)
            InputSensorCalib.udLOPCurWarnThresh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / Parameter_array_GC2X_R3(254, 5), Decimal)    '2)
            InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3)), 157)   '2)

            ' The S4 block covers rows 276 to 287. The selection on this line later decides how
            ' the table in rows 288 to 307 is read.
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3)), 74)  '2)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3)), 12)  '2)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3)), 166)   '2)
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3)), 157)   '2)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3)), 55)    '2)
            InputSensorCalib.udS4DigitalInputDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3), Decimal)   '2) S4 digital input delay
            InputSensorCalib.cbS4ThresholdType.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3)), 203)   '2)
            InputSensorCalib.chS4ShutdownEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3), CheckState)   '2)
            InputSensorCalib.udS4ShutdownThreshold.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / Parameter_array_GC2X_R3(284, 5), Decimal) '2)
            InputSensorCalib.chS4WarningEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3), CheckState)   '2)
            InputSensorCalib.udS4WarningThreshold.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) / Parameter_array_GC2X_R3(286, 5), Decimal)    '2)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3)), 157)   '2)

            ' Each table has ten points stored as interleaved pairs, with x at base + 2n and y at
            ' base + 2n + 1. For example, n = 3 reads LOP rows 96 and 97 and S2 rows 230 and 231.
            ' The x values are shown raw; most y values are divided by their own row's divisor.
            For n = 0 To 9 '2) LOP resistive, engine temperature, FLS and S2 conversion tables
                InputSensorCalib.tbLOPx(n).Text = frmMain.FileSavingDataSet.Tables(0).Rows(90 + (2 * n)).Item(3).ToString
                InputSensorCalib.tbLOPy(n).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(91 + (2 * n)).Item(3) / Parameter_array_GC2X_R3(91 + (2 * n), 5)).ToString
                InputSensorCalib.tbETx(n).Text = frmMain.FileSavingDataSet.Tables(0).Rows(156 + (2 * n)).Item(3).ToString
                ' The engine temperature y values are shifted rather than scaled: 273 is
                ' subtracted, so a stored 298 is shown as 25.
                InputSensorCalib.tbETy(n).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(157 + (2 * n)).Item(3) - 273).ToString
                InputSensorCalib.tbFLSx(n).Text = frmMain.FileSavingDataSet.Tables(0).Rows(125 + (2 * n)).Item(3).ToString
                InputSensorCalib.tbFLSy(n).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(126 + (2 * n)).Item(3) / Parameter_array_GC2X_R3(126 + (2 * n), 5)).ToString
                InputSensorCalib.tbS2x(n).Text = frmMain.FileSavingDataSet.Tables(0).Rows(224 + (2 * n)).Item(3).ToString
                InputSensorCalib.tbS2y(n).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(225 + (2 * n)).Item(3) / Parameter_array_GC2X_R3(225 + (2 * n), 5)).ToString
            Next n

            '2) S1 Auxiliary protection conversion table
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3)), 157)
                For n = 0 To 9
                    InputSensorCalib.tbS1x(n).Text = frmMain.FileSavingDataSet.Tables(0).Rows(192 + (2 * n)).Item(3).ToString
                    ' In this branch y is divided by a fixed 10 instead of a table divisor, so a
                    ' stored 455 shows as 45.5.
                    InputSensorCalib.tbS1y(n).Text = CStr(frmMain.FileSavingDataSet.Tables(0).Rows(193 + (2 * n)).Item(3) / 10)
                Next n
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                InputSensorCalib.pS1ShelterCktFaultAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3)), 157)
                For n = 0 To 9
                    InputSensorCalib.tbS1x(n).Text = frmMain.FileSavingDataSet.Tables(0).Rows(192 + (2 * n)).Item(3).ToString
                    ' For the shelter sensor, y is shifted by 273 in the same way as the engine
                    ' temperature table.
                    InputSensorCalib.tbS1y(n).Text = CStr(frmMain.FileSavingDataSet.Tables(0).Rows(193 + (2 * n)).Item(3) - 273)
                Next n
            Else
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3)), 157)
                For n = 0 To 9
                    ' For any other selection the stored table rows are ignored and all ten points
                    ' are shown as zero. The fault action is still loaded.
                    InputSensorCalib.tbS1x(n).Text = "0"
                    InputSensorCalib.tbS1y(n).Text = "0"
                Next n
            End If

            '2) S3 Auxiliary protection conversion table
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                For n = 0 To 9
                    InputSensorCalib.tbLOPCurrx(n).Text = frmMain.FileSavingDataSet.Tables(0).Rows(256 + (2 * n)).Item(3).ToString
                    InputSensorCalib.tbLOPCurry(n).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(257 + (2 * n)).Item(3) / Parameter_array_GC2X_R3(257 + (2 * n), 5)).ToString
                Next n
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                For n = 0 To 9
                    ' For the 0-5V selection the x values are divided by 10, so a stored 25 shows
                    ' as 2.5; y keeps its table divisor.
                    InputSensorCalib.tbLOPCurrx(n).Text = CStr(frmMain.FileSavingDataSet.Tables(0).Rows(256 + (2 * n)).Item(3) / 10)
                    InputSensorCalib.tbLOPCurry(n).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(257 + (2 * n)).Item(3) / Parameter_array_GC2X_R3(257 + (2 * n), 5)).ToString
                Next n
            Else
                For n = 0 To 9
                    ' For any other selection the stored rows are ignored and every point is
                    ' filled with the fixed pair 4 and 40.
                    InputSensorCalib.tbLOPCurrx(n).Text = "4"
                    InputSensorCalib.tbLOPCurry(n).Text = "40"
                Next n
            End If

            '2) S4 Auxiliary protection conversion table
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Then
                For n = 0 To 9
                    InputSensorCalib.tbS4x(n).Text = frmMain.FileSavingDataSet.Tables(0).Rows(288 + (2 * n)).Item(3).ToString
                    InputSensorCalib.tbS4y(n).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(289 + (2 * n)).Item(3) / Parameter_array_GC2X_R3(289 + (2 * n), 5)).ToString
                Next n
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For n = 0 To 9
                    InputSensorCalib.tbS4x(n).Text = CStr(frmMain.FileSavingDataSet.Tables(0).Rows(288 + (2 * n)).Item(3) / 10)
                    InputSensorCalib.tbS4y(n).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(289 + (2 * n)).Item(3) / Parameter_array_GC2X_R3(289 + (2 * n), 5)).ToString
                Next n
            Else
                For n = 0 To 9
                    InputSensorCalib.tbS4x(n).Text = "4"
                    InputSensorCalib.tbS4y(n).Text = "40"
                Next n
            End If

            ' The digital outputs use rows 308 to 325 as source and polarity pairs: the source is
            ' at an even row and the polarity at the next odd row. All sources are set first and
            ' then all polarities, so these lines follow control type rather than row order.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3)), 138)    '2) 
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3)), 138)   '2)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3)), 138)    '2)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3)), 138)   '2)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3)), 138)   '2)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3)), 138)    '2)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3)), 138)   '2)
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3)), 138)    '2)
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3)), 138)    '2)
            ' Polarities read the odd row of each output's pair, for example 309 for output A and
            ' 325 for output PfcB.
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3)), 167)   '2)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3)), 167)   '2)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3)), 167)   '2)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3)), 167)   '2)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3)), 167)  '2)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3)), 167)   '2)
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3)), 167)   '2)
            frmOutputs.cbDOPfcAPol.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3)), 167)    '2)
            frmOutputs.cbDOPfcBPol.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3)), 167)   '2)

            ' The timers in rows 326 to 344 are all scaled by their own rows' divisors.
            frmTimers.udCrankTime.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) / Parameter_array_GC2X_R3(326, 5), Decimal) '2)  CRANK TIME
            frmTimers.udCrankRest.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) / Parameter_array_GC2X_R3(327, 5), Decimal)   '2) Starter Repose Time
            frmTimers.udManStartDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) / Parameter_array_GC2X_R3(328, 5), Decimal)  '2) MANUAL START DELAY
            frmTimers.udAutoStartDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / Parameter_array_GC2X_R3(329, 5), Decimal)    '2) AUTO START DELAY
            frmTimers.udMonOn.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) / Parameter_array_GC2X_R3(330, 5), Decimal)       '2) Initial Idle Time
            frmTimers.udMainsTrans.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) / Parameter_array_GC2X_R3(331, 5), Decimal)    ' 2) Mains FAIL DELAY
            frmTimers.udGenTrans.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) / Parameter_array_GC2X_R3(332, 5), Decimal)  ' 2) Close ON Time
            frmTimers.udWarmUpDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) / Parameter_array_GC2X_R3(333, 5), Decimal)  '2) Low Speed Delay
            frmTimers.udReturnDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) / Parameter_array_GC2X_R3(334, 5), Decimal)  '2) I/O FAIL DELAY
            frmTimers.udCoolTime.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) / Parameter_array_GC2X_R3(335, 5), Decimal)  '2) COOL DOWN TIME
            ' The stop solenoid time is read from row 337 and the fail-to-stop delay from row 336,
            ' so these two lines do not follow row order.
            frmTimers.udStopSol.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) / Parameter_array_GC2X_R3(337, 5), Decimal)   '2) Stop Sol
            frmTimers.udFailStop.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) / Parameter_array_GC2X_R3(336, 5), Decimal)    '2) FAIL TO STOP DELAY
            frmTimers.udTransTime.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) / Parameter_array_GC2X_R3(338, 5), Decimal)    '2) SEQ. CURRENT TRANS TIME
            ' The six module timers take consecutive rows from 339 to 344.
            frmTimers.ud1ModuleTimers.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) / Parameter_array_GC2X_R3(339, 5), Decimal)  '2) PCU1 DISCON TIME
            frmTimers.ud2ModuleTimers.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) / Parameter_array_GC2X_R3(340, 5), Decimal)   '2) PCU2 DISCON TIME
            frmTimers.ud3ModuleTimers.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) / Parameter_array_GC2X_R3(341, 5), Decimal)   '2) PCU3 DISCON TIME
            frmTimers.ud4ModuleTimers.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) / Parameter_array_GC2X_R3(342, 5), Decimal)   '2) PCU4 DISCON TIME
            frmTimers.ud5ModuleTimers.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) / Parameter_array_GC2X_R3(343, 5), Decimal)   '2) PCU5 DISCON TIME
            frmTimers.ud6ModuleTimers.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) / Parameter_array_GC2X_R3(344, 5), Decimal)   '2) PCU6 DISCON TIME

            ' Row 345 drives a pair of radio buttons. It is converted to Int16 and then to
            ' Boolean, so any nonzero value checks Yes, and the next line checks No with the
            ' inverse. A value outside the Int16 range throws.
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Convert.ToInt16(frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3)))     '2) Generator Side voltage sensing
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Convert.ToInt16(frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3)))

            ' Row 347 (cbACSys) passes the same second argument as the mains system row 392, so
            ' both use the same list of options.
            frmGenerator.cbPoles.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3)), 172)  '2)
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3)), 194)  '2)
            frmGenerator.udLoadVolt.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) / Parameter_array_GC2X_R3(348, 5), Decimal)    '2) Nominal Voltage
            frmGenerator.udLoadFreq.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) / Parameter_array_GC2X_R3(349, 5), Decimal)    '2) Nominal Frequency

            ' The phase-order enable in row 350 is followed by its action in row 351.
            frmGenerator.chAltPhRevDetection.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3), CheckState)     '2) Generator ph order error
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3)), 157)    '2) Phase Order ACtion

            frmGenerator.cbLMAutoLoadTfr.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3), CheckState)  '2) LM Auto load Transfer
            frmGenerator.chAltWaveDetection.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3), CheckState)   '2) generator ph wave eror

            '2) Generaton UV Shutdown
            frmGenerator.chUVShut.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3), CheckState)
            ' The generator voltage and frequency limits in rows 354 to 369 are stored as enable
            ' and threshold pairs in the order undershoot shutdown, undershoot warning, overshoot
            ' shutdown, overshoot warning. The lines below set shutdown before warning, so they do
            ' not follow row order.
            frmGenerator.udUVShutTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) / Parameter_array_GC2X_R3(355, 5), Decimal)

            '2) Generaton OV Shutdown
            frmGenerator.chOVShut.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3), CheckState)
            frmGenerator.udOVShutTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) / Parameter_array_GC2X_R3(359, 5), Decimal)

            '2) Generaton UV Warnl
            frmGenerator.chUVWar.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3), CheckState) '24 GEN UV WARN
            frmGenerator.udUVWarTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) / Parameter_array_GC2X_R3(357, 5), Decimal)

            '2) Generaton OV Warn
            frmGenerator.chOVWar.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3), CheckState)
            frmGenerator.udOVWarTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) / Parameter_array_GC2X_R3(361, 5), Decimal)

            '2) Generaton UF Shutdown
            frmGenerator.chUFShut.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3), CheckState) '24 GEN UF SHUT
            frmGenerator.udUFShutTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3) / Parameter_array_GC2X_R3(363, 5), Decimal)

            '2) Generaton OF Shutdown
            frmGenerator.chOFShut.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3), CheckState)
            frmGenerator.udOFShutTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3) / Parameter_array_GC2X_R3(367, 5), Decimal)

            '2) Generaton UF Warn
            frmGenerator.chUFWar.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3), CheckState)
            frmGenerator.udUFWarTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) / Parameter_array_GC2X_R3(365, 5), Decimal)

            '2) Generaton OF Warn
            frmGenerator.chOFWar.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3), CheckState)
            frmGenerator.udOFWarTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3) / Parameter_array_GC2X_R3(369, 5), Decimal)


            ' The CT primary and the overcurrent action, threshold and delay use rows 370 to 373.
            frmGenerator.udCTPri.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3) / Parameter_array_GC2X_R3(370, 5), Decimal)
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3)), 157)  '2)
            frmGenerator.udOCTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3) / Parameter_array_GC2X_R3(372, 5), Decimal)  '2)
            frmGenerator.udOCDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) / Parameter_array_GC2X_R3(373, 5), Decimal)  '2)

            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3)), 169)  '2)  CT LOCATION
            ' Rows 374 and 375 are list values; rows 376 to 381 hold the ratio and the high and
            ' low action and threshold settings together with the delay.
            frmGenerator.cbFanEarthCurrentMonitoring.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3)), 205)   '2) ER FAULT CURRENT

            frmGenerator.udFanCtRatio.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3) / Parameter_array_GC2X_R3(376, 5), Decimal)  ' 2) CT ratio
            frmGenerator.cbFanHighAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3)), 157)  '2)  Earth fault current action
            frmGenerator.udFanHighThreshold.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3) / Parameter_array_GC2X_R3(378, 5), Decimal)  '2)  Earth fault current threshold
            frmGenerator.udFanCurrDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) / Parameter_array_GC2X_R3(379, 5), Decimal)  '2)  Earth fault current delay
            frmGenerator.cbFanLowAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3)), 157)  '2)  Earth fault current action
            frmGenerator.udFanLowThreshold.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3) / Parameter_array_GC2X_R3(381, 5), Decimal)  '2)  Earth fault current threshold

            ' Rows 382 to 385 hold the rating and the overload action, threshold and delay.
            frmGenerator.udGenRate.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3) / Parameter_array_GC2X_R3(382, 5), Decimal)   '2)  Rate
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3)), 157)   '2)
            frmGenerator.udLoadMonTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3) / Parameter_array_GC2X_R3(384, 5), Decimal)   '2)
            frmGenerator.udOLDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3) / Parameter_array_GC2X_R3(385, 5), Decimal)   '2)

            ' Rows 386 to 390 hold the unbalance settings and then the extended overload trip
            ' enable and threshold.
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3)), 157)  '2)
            frmGenerator.udLoadUnbalTh1.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3) / Parameter_array_GC2X_R3(387, 5), Decimal)   '2)
            frmGenerator.udLoadUnbalDelay1.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3) / Parameter_array_GC2X_R3(388, 5), Decimal)   '2)
            frmGenerator.chExtOLTripEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3), CheckState)   '2)Extended GEN OL Trip
            frmGenerator.udExtOLTripThresh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3) / Parameter_array_GC2X_R3(390, 5), Decimal)

            ' The mains settings take rows 391 to 407. Row 394 passes a different second argument
            ' to GetStringFromInteger than the generator's phase-order action in row 351.
            frmMains.chMainsMonEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(391).Item(3), CheckState)   '2) MAINS FREQ MONITOR EN

            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(392).Item(3)), 194)    '2) main ph sys
            frmMains.cbMainsPhRevDetection.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(393).Item(3), CheckState)   '2) main ph order error
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(394).Item(3)), 156)  '2)   Main ph order action
            frmMains.chMainsPartialHealthyDetect.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(395).Item(3), CheckState)   '2) healthy partial

            frmMains.chUVEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(396).Item(3), CheckState)  '2) main uv
            ' Each mains limit is stored as an enable, a trip level and a return level, so every
            ' enable row is followed by its two scaled thresholds.
            frmMains.udUVTrip.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(397).Item(3) / Parameter_array_GC2X_R3(397, 5), Decimal)   '2) UV Trip Level
            frmMains.udUVReturn.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(398).Item(3) / Parameter_array_GC2X_R3(398, 5), Decimal)  '2)

            frmMains.chOVEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(399).Item(3), CheckState)   '2) main ov
            frmMains.udOVTrip.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(400).Item(3) / Parameter_array_GC2X_R3(400, 5), Decimal)   '2) OV Trip Level
            frmMains.udOVReturn.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(401).Item(3) / Parameter_array_GC2X_R3(401, 5), Decimal)   '2)

            frmMains.chUFEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(402).Item(3), CheckState)  '2)   main uf
            frmMains.udUFTrip.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(403).Item(3) / Parameter_array_GC2X_R3(403, 5), Decimal)   '2)   UF Trip Level
            frmMains.udUFReturn.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(404).Item(3) / Parameter_array_GC2X_R3(404, 5), Decimal)   '2)

            frmMains.chOFEnable.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(405).Item(3), CheckState)  '2)   main of
            frmMains.udOFTrip.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(406).Item(3) / Parameter_array_GC2X_R3(406, 5), Decimal)  '2)  OF Trip Level
            frmMains.udOFReturn.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(407).Item(3) / Parameter_array_GC2X_R3(407, 5), Decimal)   '2)


            ' The engine settings run from row 408 to row 438 without gaps.
            frmEngine.udStartAttempts.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(408).Item(3) / Parameter_array_GC2X_R3(408, 5), Decimal)    '2)engine start attempts
            frmEngine.chDisOil.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(409).Item(3), CheckState)    '2) digital oil
            frmEngine.udDisOilTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(410).Item(3) / Parameter_array_GC2X_R3(410, 5), Decimal) '2) oil pressure digital


            frmEngine.chPresMonStartSwitch.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(411).Item(3), CheckState)   '2) presure monitor at start
            frmEngine.chPresMonStartSensor.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(412).Item(3), CheckState)   '2)   pressure monitor at start sensor
            frmEngine.chDisOilSwitch.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(413).Item(3), CheckState)   '2)    digital oil pressure switch
            frmEngine.udPresTranTime.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(414).Item(3) / Parameter_array_GC2X_R3(414, 5), Decimal)   '2)     pressure transducer time
            frmEngine.udDisFreq.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(415).Item(3) / Parameter_array_GC2X_R3(415, 5), Decimal)   '2) 

            frmEngine.udDisSpeed.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(416).Item(3) / Parameter_array_GC2X_R3(416, 5), Decimal)  '2) short enable speed
            frmEngine.cbChrgAltVolten.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(417).Item(3), CheckState)  '2) charge alternator voltage high
            frmEngine.udChrgAltVoltThresh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(418).Item(3) / Parameter_array_GC2X_R3(418, 5), Decimal)   '2)  Charge Alter voltage high alarm level
            ' The speed source in row 419 is a list value; the teeth count in the next row is
            ' scaled like the other numbers.
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(419).Item(3)), 178)  '2)  speed Source

            frmEngine.udTeeth.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(420).Item(3) / Parameter_array_GC2X_R3(420, 5), Decimal)   '2)
            frmEngine.chUSShut.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(421).Item(3), CheckState)   '2)
            frmEngine.udUSShutTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(422).Item(3) / Parameter_array_GC2X_R3(422, 5), Decimal)   '2)  
            frmEngine.udUSShutDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(423).Item(3) / Parameter_array_GC2X_R3(423, 5), Decimal)   '2)    
            frmEngine.udOSShutTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(424).Item(3) / Parameter_array_GC2X_R3(424, 5), Decimal)    '2)
            frmEngine.udOSShutDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(425).Item(3) / Parameter_array_GC2X_R3(425, 5), Decimal)  '2)
            frmEngine.udOvrSpdLmit2.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(426).Item(3) / Parameter_array_GC2X_R3(426, 5), Decimal)   '2)
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(427).Item(3)), 157)    '2)
            frmEngine.udLowBatTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(428).Item(3) / Parameter_array_GC2X_R3(428, 5), Decimal)   '2)  batary under voltage setpoint
            frmEngine.udLowBatDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(429).Item(3) / Parameter_array_GC2X_R3(429, 5), Decimal)  '2)  batary under voltage delay
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(430).Item(3)), 157)   '2)
            frmEngine.udHighBatTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(431).Item(3) / Parameter_array_GC2X_R3(431, 5), Decimal)   '2)  batary over voltage setpoint
            frmEngine.udHighBatDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(432).Item(3) / Parameter_array_GC2X_R3(432, 5), Decimal)  '2)  batary over voltage delay
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(433).Item(3)), 157)    '2)
            frmEngine.udCAFailTh.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(434).Item(3) / Parameter_array_GC2X_R3(434, 5), Decimal)   '2)
            frmEngine.udCADelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(435).Item(3) / Parameter_array_GC2X_R3(435, 5), Decimal)   '2)
            ' The times and temperatures in rows 436 and 438 are used unscaled.
            frmEngine.udPHTime.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(436).Item(3), Decimal)   '2)
            frmEngine.chPHTempEn.CheckState = CType(frmMain.FileSavingDataSet.Tables(0).Rows(437).Item(3), CheckState)   '2)
            frmEngine.udPHTemp.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(438).Item(3), Decimal)   '2)
            Dim StrTemp As String
            ' This format info is used only to parse the service due date below, where it sets
            ' day, month, year ordering with a slash separator.
            Dim dateFormat As New System.Globalization.DateTimeFormatInfo
            dateFormat.ShortDatePattern = "dd/MM/yyyy"
            dateFormat.DateSeparator = "/"
            ' Rows 441, 442 and 443 are joined with slashes, so under the pattern above they are
            ' read as day, month and year in that order.
            StrTemp = CType(frmMain.FileSavingDataSet.Tables(0).Rows(441).Item(3) & "/" & frmMain.FileSavingDataSet.Tables(0).Rows(442).Item(3) & "/" & frmMain.FileSavingDataSet.Tables(0).Rows(443).Item(3), String)

            ' Unlike the other list values, this cell is converted to Integer before it is passed
            ' to GetStringFromInteger.
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(CType((frmMain.FileSavingDataSet.Tables(0).Rows(439).Item(3)), Integer), 155)    '2) maintnance due
            frmMaintenance.udMnanceHrsValue.Value = CType((frmMain.FileSavingDataSet.Tables(0).Rows(440).Item(3) / Parameter_array_GC2X_R3(440, 5)), Decimal) '2)  maintnance due number
            ' A string that does not form a valid date under the day, month, year pattern makes
            ' Convert.ToDateTime throw, which ends the load with False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(StrTemp, dateFormat)


            ' Rows 444 and 446 are used directly as item indexes rather than passing through
            ' GetStringFromInteger. An index below -1 or at least the item count makes the combo
            ' box throw.
            frmGovernor.cbGovActApp.SelectedIndex = CType(frmMain.FileSavingDataSet.Tables(0).Rows(444).Item(3), Integer)  '2)  GOV.1 ACTUATOR APPLCATION
            ' Here the scaled value is converted to Double before assignment, not to Decimal as on
            ' most other lines.
            frmGovernor.udActSpeed1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(445).Item(3) / Parameter_array_GC2X_R3(445, 5))   '2)  GOV1 SP.ACTUATOR SPEED
            frmGovernor.cbActDir1.SelectedIndex = CType(frmMain.FileSavingDataSet.Tables(0).Rows(446).Item(3), Integer)  '2)  GOV1 SP.ACTUATOR DIRECTION
            frmGovernor.cbGoverningModepGen1.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(447).Item(3)), 187)   '2)  GOV1 SP.GENERATING MODE
            frmGovernor.udEcoRPMRecovery.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(448).Item(3) / Parameter_array_GC2X_R3(448, 5), Decimal)  '2) ECONOMIZER RPM RECOVERY

            frmGovernor.udEcoLowVoltRec.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(449).Item(3) / Parameter_array_GC2X_R3(449, 5), Decimal)  '2)  ECO LOW VOLTAGE RECOVERY
            frmGovernor.udEcoLowLoadEntry.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(450).Item(3) / Parameter_array_GC2X_R3(450, 5), Decimal)  '2) ECONOMIZER LOAD ENTRY
            frmGovernor.udEcoLowLoadExit.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(451).Item(3) / Parameter_array_GC2X_R3(451, 5), Decimal)  '2) ECONOMIZER LOAD EXIT
            frmGovernor.udEcoRecovTime.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(452).Item(3) / Parameter_array_GC2X_R3(452, 5), Decimal)    '2) ECONOMIZER RECOVERY TIME
            frmGovernor.udEcoLowSatuVolt.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(453).Item(3) / Parameter_array_GC2X_R3(453, 5), Decimal)  '2) ECONOMIZER VOLTAGE SATURATION LEVEL
            frmGovernor.udEcoStepUpRate.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(454).Item(3) / Parameter_array_GC2X_R3(454, 5), Decimal)    '2) ECONOMIZER STEP-UP RATE
            frmGovernor.udEcoStepDownRate.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(455).Item(3) / Parameter_array_GC2X_R3(455, 5), Decimal)    '2) ECONOMIZER STEP-DOWN RATE

            ' The rpm/load table has eleven points (n = 0 to 10) in rows 456 to 477, stored as x
            ' and y pairs. Both values are shown raw; for example, n = 10 reads rows 476 and 477.
            For n = 0 To 10 '2) table rpm/load ()
                frmGovernor.tbRpmLoadx(n).Text = frmMain.FileSavingDataSet.Tables(0).Rows(456 + (2 * n)).Item(3).ToString
                frmGovernor.tbRpmLoady(n).Text = CType(frmMain.FileSavingDataSet.Tables(0).Rows(457 + (2 * n)).Item(3), String)
            Next n
            ' The setpoint selection in row 478 directly follows the table's last row. The droop
            ' in row 479 is used unscaled.
            frmGovernor.cbSetSpeedSel1.SelectedItem = GetStringFromInteger((frmMain.FileSavingDataSet.Tables(0).Rows(478).Item(3)), 202)   '2) GEN GOVERNOR SETPOINT SELECTION
            frmGovernor.udDroop1.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(479).Item(3), Decimal)

            ' The generator set speed, the PID gains and the related factors take rows 480 to 487,
            ' each divided by its own row's divisor.
            frmGovernor.udGenSetSpeed.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(480).Item(3) / Parameter_array_GC2X_R3(480, 5), Decimal)  '2) GEN SET SPEED
            frmGovernor.udGenPIDKp.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(481).Item(3) / Parameter_array_GC2X_R3(481, 5), Decimal)  '2) GEN PID KP
            frmGovernor.udGenPIDKi.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(482).Item(3) / Parameter_array_GC2X_R3(482, 5), Decimal)  '2) GEN PID KI
            frmGovernor.udGenPIDKd.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(483).Item(3) / Parameter_array_GC2X_R3(483, 5), Decimal)   '2) GEN PID KD
            frmGovernor.udGenDither.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(484).Item(3) / Parameter_array_GC2X_R3(484, 5), Decimal)   '2) GEN DITHER
            frmGovernor.udGenGSTrigger.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(485).Item(3) / Parameter_array_GC2X_R3(485, 5), Decimal)   '2)  GEN GS TRIGGER
            frmGovernor.udGenLoadFact.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(486).Item(3) / Parameter_array_GC2X_R3(486, 5), Decimal)    '2)  GEN LOAD FACTOR

            frmGovernor.udGenUnloadFact.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(487).Item(3) / Parameter_array_GC2X_R3(487, 5), Decimal)    '2)  GEN UNLOAD FACTOR
            ' The engine-side values in rows 488 to 495 are converted to Double after scaling.
            frmGovernor.udEngSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(488).Item(3) / Parameter_array_GC2X_R3(488, 5))    '2) ENGINE SET SPEED
            frmGovernor.udEngPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(489).Item(3) / Parameter_array_GC2X_R3(489, 5))   '2)  ENG PID KP
            frmGovernor.udEngPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(490).Item(3) / Parameter_array_GC2X_R3(490, 5))    '2)  ENG PID KI
            frmGovernor.udEngPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(491).Item(3) / Parameter_array_GC2X_R3(491, 5))   '2) 
            frmGovernor.udEngDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(492).Item(3) / Parameter_array_GC2X_R3(492, 5))   '2) 

            frmGovernor.udEngGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(493).Item(3) / Parameter_array_GC2X_R3(493, 5)) '2)
            frmGovernor.udEngLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(494).Item(3) / Parameter_array_GC2X_R3(494, 5))
            frmGovernor.udEngUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(495).Item(3) / Parameter_array_GC2X_R3(495, 5))
            frmGovernor.udRunSteps.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(502).Item(3) / Parameter_array_GC2X_R3(502, 5))
            ' Row 496 is used unscaled; rows 497 to 502 that follow are scaled.
            frmGovernor.udCrankBoost1.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(496).Item(3), Decimal)
            frmGovernor.udInitLowSpdDelay.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(497).Item(3) / Parameter_array_GC2X_R3(497, 5), Decimal)
            frmGovernor.udInitLowSpd.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(498).Item(3) / Parameter_array_GC2X_R3(498, 5), Decimal)
            frmGovernor.udPidTrigSpd.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(499).Item(3) / Parameter_array_GC2X_R3(499, 5), Decimal)
            frmGovernor.udRampUpTime.Value = CType(frmMain.FileSavingDataSet.Tables(0).Rows(500).Item(3) / Parameter_array_GC2X_R3(500, 5), Decimal)
            frmGovernor.udPIDOnTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(501).Item(3) / Parameter_array_GC2X_R3(501, 5))
            frmGovernor.udRunSteps.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(502).Item(3) / Parameter_array_GC2X_R3(502, 5))


            ' ReDim leaves the array with 22 slots (0 to 21), replacing any names held before.
            ' Only slots 0 to 20 are filled below.
            ReDim myDefinitions.Aux_Inputs_Strings(21)
            Dim word1 As String
            ' Each name slot starts as a 20-character field of spaces, which the centring steps
            ' below rely on.
            For n = 0 To 20
                myDefinitions.Aux_Inputs_Strings(n) = "                    "
            Next n

            ' Rows 504 to 524 hold the 21 names, one per slot, in the same order as the slot
            ' indexes.
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(504).Item(3).ToString '2)
            ' The name is centred in the 20-character field. Dividing with / gives a Double, which
            ' is rounded to even on assignment to Integer. A length of 5 gives 2.5, rounded to 2,
            ' so the start is 8; a length of 7 gives 3.5, rounded to 4, so the start is 6. An
            ' empty name gives a start of 10.
            Dim StartPosition As Integer = word1.Length / 2
            StartPosition = 10 - StartPosition
            ' Removing as many spaces as the name is long keeps the field at 20 characters once
            ' the name is inserted. A name longer than 20 characters makes Remove throw, which
            ' ends the load with False.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Remove(StartPosition, word1.Length)
            ' For a 5-character name the field becomes 8 spaces, the name and 7 spaces.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Insert(StartPosition, word1)
            ' Each later slot repeats these three steps with the next row.
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(505).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(506).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(507).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(508).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(509).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(510).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(511).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(512).Item(3).ToString
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(513).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(514).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(10) = myDefinitions.Aux_Inputs_Strings(10).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(10) = myDefinitions.Aux_Inputs_Strings(10).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(515).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(11) = myDefinitions.Aux_Inputs_Strings(11).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(11) = myDefinitions.Aux_Inputs_Strings(11).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(516).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(12) = myDefinitions.Aux_Inputs_Strings(12).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(12) = myDefinitions.Aux_Inputs_Strings(12).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(517).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(13) = myDefinitions.Aux_Inputs_Strings(13).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(13) = myDefinitions.Aux_Inputs_Strings(13).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(518).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(14) = myDefinitions.Aux_Inputs_Strings(14).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(14) = myDefinitions.Aux_Inputs_Strings(14).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(519).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(15) = myDefinitions.Aux_Inputs_Strings(15).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(15) = myDefinitions.Aux_Inputs_Strings(15).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(520).Item(3).ToString
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(16) = myDefinitions.Aux_Inputs_Strings(16).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(16) = myDefinitions.Aux_Inputs_Strings(16).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(521).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(17) = myDefinitions.Aux_Inputs_Strings(17).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(17) = myDefinitions.Aux_Inputs_Strings(17).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(522).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(18) = myDefinitions.Aux_Inputs_Strings(18).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(18) = myDefinitions.Aux_Inputs_Strings(18).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(523).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(19) = myDefinitions.Aux_Inputs_Strings(19).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(19) = myDefinitions.Aux_Inputs_Strings(19).ToString.Insert(StartPosition, word1)
            word1 = frmMain.FileSavingDataSet.Tables(0).Rows(524).Item(3).ToString '2)
            StartPosition = word1.Length / 2
            StartPosition = 10 - StartPosition
            myDefinitions.Aux_Inputs_Strings(20) = myDefinitions.Aux_Inputs_Strings(20).ToString.Remove(StartPosition, word1.Length)
            myDefinitions.Aux_Inputs_Strings(20) = myDefinitions.Aux_Inputs_Strings(20).ToString.Insert(StartPosition, word1)

            ' TrimEnd removes only the trailing padding, so each text box shows the name with its
            ' leading centring spaces. For example, a 5-character name appears after 8 spaces.
            DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings(0).ToString.TrimEnd() '2)
            DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings(1).ToString.TrimEnd() '2)
            DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings(2).ToString.TrimEnd() '2)
            DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings(3).ToString.TrimEnd() '2)
            DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings(4).ToString.TrimEnd()  '2)
            DigitalInputs.tbDI2FName.Text = myDefinitions.Aux_Inputs_Strings(5).ToString.TrimEnd()  '2)
            DigitalInputs.tbDI2GName.Text = myDefinitions.Aux_Inputs_Strings(6).ToString.TrimEnd()  '2)
            DigitalInputs.tbDI2HName.Text = myDefinitions.Aux_Inputs_Strings(7).ToString.TrimEnd() '2)
            DigitalInputs.tbDI2IName.Text = myDefinitions.Aux_Inputs_Strings(8).ToString.TrimEnd() '2)

            ' Slots 9 to 15 hold the sensor-related digital input names on InputSensorCalib.
            InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings(9).ToString.TrimEnd() '2)
            InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings(10).ToString.TrimEnd() '2)
            InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings(11).ToString.TrimEnd() '2)
            InputSensorCalib.tbDIMName.Text = myDefinitions.Aux_Inputs_Strings(12).ToString.TrimEnd() '2)
            InputSensorCalib.tbDINName.Text = myDefinitions.Aux_Inputs_Strings(13).ToString.TrimEnd() '2)
            InputSensorCalib.tbDIOName.Text = myDefinitions.Aux_Inputs_Strings(14).ToString.TrimEnd() '2)
            InputSensorCalib.tbS4DigitalInputName.Text = myDefinitions.Aux_Inputs_Strings(15).ToString.TrimEnd() '2)

            ' Slots 16 to 19 hold the S1 to S4 auxiliary alarm names. The last filled slot, 20,
            ' goes to the profile id on frmModule.
            InputSensorCalib.tbS1AuxiliaryName.Text = myDefinitions.Aux_Inputs_Strings(16).ToString.TrimEnd() '2)
            InputSensorCalib.tbS2AuxName.Text = myDefinitions.Aux_Inputs_Strings(17).ToString.TrimEnd() '2)
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = myDefinitions.Aux_Inputs_Strings(18).ToString.TrimEnd() '2)
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = myDefinitions.Aux_Inputs_Strings(19).ToString.TrimEnd() '2)
            frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings(20).ToString.TrimEnd() '2)


        Catch ex As Exception '2)
            Return False
        End Try
        ' This is reached only when no line inside the Try has thrown.
        Return True

    End Function



End Module
