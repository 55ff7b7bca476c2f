Imports System.Globalization
Imports System.Math

Partial Module M_GC2X__R2

    ''' <summary>
    ''' Initiates the configuration forms with the data which are stored in file and reside in the DataTable
    ''' </summary>
    ''' <remarks></remarks>
    Public Function InitControlsFromXML_GC2X_R2() As Boolean
        ' Any exception in the block ends loading at that point. Controls assigned before the
        ' failing row keep their new values and later ones keep what they had, so a False result
        ' can leave the screens partly loaded.
        Try
            ''fill the frmModule
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3), 193)
            ' CheckState takes the stored integer as the enum value, so the row must hold 0, 1 or
            ' 2. Any other value throws and loading stops with False.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            ' Rows 0 to 11 load the frmModule settings in row order, one row per control. Every
            ' read in this function takes column index 3 of the first table, so that column is the
            ' only one whose layout matters here.
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            ' For a combo, the stored integer and a second argument go to GetStringFromInteger,
            ' and its result becomes the selected item. The selection shows only if that result
            ' matches one of the combo's items exactly.
            frmModule.cbLanguage.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3), 149)
            ' The contrast value is assigned unscaled, with no divisor, so the raw stored integer
            ' must already lie inside the control's range.
            frmModule.udContrast.Value = frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3), 182)
            ' This is the only control on the form that gets its value as text. A DBNull item
            ' turns into an empty string through ToString, so an empty row does not throw at this
            ' statement.
            frmModule.udMBSlave.Text = frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3).ToString
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3), 198)

            ' Rows 12 to 18 are skipped here and read after schedule 2. Schedule 1 uses rows 19,
            ' 20 and 22 to 24, and its day value comes from the row numbered by
            ' NumberOfAuxiliaryStings. CInt converts the stored object before the CheckState
            ' conversion, unlike most CheckState lines here.
            frmModule.cbSchedEnable1.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3))
            ' Both schedules pass 200 as the second argument for the occurrence combo, so the same
            ' "Weekly" text test applies to each.
            frmModule.cbShedOccur1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3), 200)

            ' The branch reads back the selection that the previous statement just made, so the
            ' occurrence combo must be assigned before this test. If the stored value maps to no
            ' item, SelectedItem is Nothing, which compares equal to an empty string rather than
            ' to "Weekly". The row is then loaded into the month-day control instead.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                ' The weekday combo passes 199 as the second argument. In this branch the
                ' month-day control keeps whatever value it had before loading.
                frmModule.cbSchedulerWeekDay1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3), 199)
            Else
                ' The month-day value is assigned unscaled, and in this branch the weekday combo
                ' keeps its previous selection.
                frmModule.udSchedulerMonthDay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3)
            End If

            Dim time1Hours As Integer = 0
            Dim time1Miutes As Integer = 0
            Dim dtformatinfo1 As New System.Globalization.DateTimeFormatInfo
            dtformatinfo1.TimeSeparator = ":"
            ' Start times are stored as HHMM. For example, 1430 becomes 14 hours and 30 minutes
            ' added to today's date. Minutes of 60 or more carry into the next hour, so 1075 shows
            ' as 11:15, and hours of 24 or more move the value to a later day.
            Dim time1 As Integer = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3))
            ' The \ operator truncates toward zero and Mod keeps the sign of the dividend. A
            ' stored -30 therefore gives 0 hours and -30 minutes, which lands at 23:30 on the
            ' previous day.
            time1Hours = time1 \ 100
            time1Miutes = time1 Mod 100
            ' Today has no time part, so the time of day shown comes only from the decoded hours
            ' and minutes. The date part is the day the file is loaded.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(time1Hours).AddMinutes(time1Miutes)

            Dim timeval1 As Integer = 0
            ' CInt throws on a DBNull or non-numeric row. That ends loading with False before
            ' either duration control is touched.
            timeval1 = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3))
            ' Durations use the same HHMM packing: 230 means 2 hours and 30 minutes. Minutes can
            ' come out anywhere from 0 to 99, so the minutes control must accept that range or the
            ' assignment throws.
            frmModule.udSchedDurationHrs1.Value = CInt(timeval1 \ 100)
            frmModule.udSchedDurationMins1.Value = CInt(timeval1 Mod 100)
            ' Row 24 closes schedule 1. Schedule 2 repeats the layout on rows 25 to 30: enable,
            ' occurrence, day, start time, duration and load enable.
            frmModule.chSchdLoadEn1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)

            ' Schedule 2 reads its day from the literal row 27, while schedule 1 used
            ' NumberOfAuxiliaryStings. Each of the other schedule 2 rows sits exactly six above
            ' its schedule 1 counterpart: 19 becomes 25, 22 becomes 28 and 24 becomes 30.
            frmModule.cbSchedEnable2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)
            frmModule.cbShedOccur2.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3), 200)
            ' Same ordering rule as for schedule 1. Row 27 goes either to the weekday combo or to
            ' the month-day control, depending on the occurrence just selected.
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3), 199)
            Else
                frmModule.udSchedulerMonthDay2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3)
            End If
            'Time2
            Dim time2Hours As Integer = 0
            Dim time2Miutes As Integer = 0
            Dim dtformatinfo2 As New System.Globalization.DateTimeFormatInfo
            dtformatinfo2.TimeSeparator = ":"

            ' Schedule 2 uses the same HHMM decoding as schedule 1. A stored 730 gives 7 hours and
            ' 30 minutes, so the picker shows 07:30 on today's date.
            Dim time2 As Integer = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3))
            time2Hours = time2 \ 100
            time2Miutes = time2 Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(time2Hours).AddMinutes(time2Miutes)

            ' timeval1 is reused for schedule 2. Row 29 holds schedule 2's duration in the same
            ' HHMM form.
            timeval1 = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3))
            frmModule.udSchedDurationHrs2.Value = CInt(timeval1 \ 100)
            frmModule.udSchedDurationMins2.Value = CInt(timeval1 Mod 100)
            frmModule.chSchdLoadEn2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)

            ' The block for rows 12 to 18 is read only now. An exception in either schedule block
            ' therefore leaves these controls with their previous values.
            frmModule.chBtsEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)
            ' A scaled field is shown as its stored value divided by column 5 of
            ' Parameter_array_GC2X_R2 at the same row number. The row index and the divisor index
            ' must always match. A result outside the control's Minimum or Maximum makes the Value
            ' assignment throw, which ends loading with False.
            frmModule.udBtsTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) / Parameter_array_GC2X_R2(13, 5)
            ' The delay on row 14 and the DG duration on row 15 are assigned unscaled, unlike the
            ' threshold on row 13.
            frmModule.udBtsDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)
            frmModule.udBtsDGDuratn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)
            ' Rows 16 to 18 hold the cyclic mode flag followed by its off time and on time, both
            ' unscaled. The off time comes from row 17 and the on time from row 18.
            frmModule.cbCyclicDGMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)
            frmModule.udCyclicDGModeOff.Value = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)
            frmModule.udCyclicDGModeOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)

            ' Night mode uses rows 31 to 33: the enable flag, the start time in HHMM form and the
            ' off duration.
            frmModule.chNightModeEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3)
            ' These variables are not declared in this function, so the start time and its split
            ' hours and minutes stay set after it returns. They use the HHMM encoding: 2230 gives
            ' hour 22 and minute 30.
            NightModeStartTime = frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3)
            NightModeStartHour = NightModeStartTime \ 100
            NightModeStartMin = NightModeStartTime Mod 100
            ' The night start picker is built the same way as the schedule start times. A stored
            ' 2400 decodes to 24 hours and 0 minutes, which moves the value to midnight of the
            ' next day.
            frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)
            ' The off duration is assigned unscaled, with no row divisor.
            frmModule.udNIghtModeOffDuration.Value = frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)

            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3), 11)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3), 157)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3), 55)
            ' Every delay on the DigitalInputs form is assigned unscaled, so each control's range
            ' must cover the raw stored value.
            DigitalInputs.udDIADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3)

            ' Input B starts five rows after input A. Every group passes the same second arguments
            ' as A: 11 for source, 166 for polarity, 157 for action and 55 for activation.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3), 11)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3), 157)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3), 55)
            DigitalInputs.udDIBDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3), 11)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3), 157)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3), 55)
            DigitalInputs.udDICDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3), 11)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3), 157)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3), 55)
            DigitalInputs.udDIDDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3)

            ' Input E, with k = 4, starts at row 54 and ends at row 58.
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3), 11)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3), 157)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3), 55)
            DigitalInputs.udDIEDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3)

            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3), 11)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3), 166)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3), 157)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3), 55)
            DigitalInputs.udDI2FDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3)

            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3), 11)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3), 166)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3), 157)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3), 55)
            DigitalInputs.udDI2GDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3)

            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3), 11)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3), 166)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3), 157)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3), 55)
            DigitalInputs.udDI2HDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3)

            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3), 11)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3), 166)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3), 157)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3), 55)
            DigitalInputs.udDI2IDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3)

            ' Each sensor block on this form starts with a selection row, then a digital-input
            ' group in the same five-row order as the DigitalInputs form, then the shutdown and
            ' warning settings. LOP uses rows 79 to 89 here, and its curve rows 90 to 109 are read
            ' in the loop further down.
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3), 65)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3), 11)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3), 157)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3), 55)
            ' Like the delays on the DigitalInputs form, this delay is assigned unscaled.
            InputSensorCalib.udLOPResistiveDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3)

            ' Shutdown and warning each come as an enable row followed by a threshold row, here
            ' rows 85 and 86, then 87 and 88.
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3)
            ' If column 5 of row 86 held 10, a stored 35 would show as 3.5. A result outside the
            ' control's range throws, like every other scaled field.
            InputSensorCalib.udLOPShutDownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) / Parameter_array_GC2X_R2(86, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) / Parameter_array_GC2X_R2(88, 5)
            ' Row 89 closes the LOP settings. The next block jumps to row 110 because rows 90 to
            ' 109 belong to the LOP curve.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3), 157)

            ' FLS uses rows 110 to 124 here, and its curve rows 125 to 144 are read in the loop
            ' below. Its selection passes 67 as the second argument.
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3), 67)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3), 11)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3), 157)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3), 55)
            ' Unlike the DI delays on the DigitalInputs form, this delay is divided by its row
            ' divisor.
            InputSensorCalib.udDIHDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) / Parameter_array_GC2X_R2(115, 5)
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3)
            ' The FLS shutdown and notification thresholds on rows 117 and 119 each follow their
            ' enable rows, 116 and 118.
            InputSensorCalib.udFuelShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) / Parameter_array_GC2X_R2(117, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) / Parameter_array_GC2X_R2(119, 5)
            ' Fuel capacity on row 120 sits between the notification threshold and the theft
            ' settings, and like them it uses its row divisor.
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) / Parameter_array_GC2X_R2(120, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) / Parameter_array_GC2X_R2(122, 5)
            InputSensorCalib.cbFuelAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3), 157)
            ' Row 124 closes the FLS settings. Rows 125 to 144 are the FLS curve, so the next
            ' block starts at row 145.
            InputSensorCalib.cbFlsReference.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3), 204)

            ' Engine temperature uses rows 145 to 155 here, and its curve rows 156 to 175 are read
            ' in the loop below.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3), 68)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3), 11)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3), 157)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3), 55)
            ' This DI delay is unscaled, while the thresholds on rows 152 and 154 use their row
            ' divisors.
            InputSensorCalib.udEngineTempDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3)
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3)
            ' The engine temperature thresholds are divided by their row divisors, while the curve
            ' y values for the same sensor subtract 273 instead.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) / Parameter_array_GC2X_R2(152, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3)
            InputSensorCalib.udEngineTempWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) / Parameter_array_GC2X_R2(154, 5)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3), 157)

            ' S1 uses rows 176 to 191, apart from row 187, and its curve rows are 192 to 211. The
            ' branch after the curve loops reads back the selection made here.
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3), 76)
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3), 11)
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3), 166)
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3), 157)
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3), 55)
            InputSensorCalib.udDIMDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3)
            ' The threshold-type combos for S1, S2, S3 and S4 all pass 203 as the second argument.
            InputSensorCalib.cbS1AuxThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3), 203)
            InputSensorCalib.chS1AuxShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3)
            InputSensorCalib.udS1AuxShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) / Parameter_array_GC2X_R2(184, 5)
            InputSensorCalib.chS1AuxWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3)
            InputSensorCalib.udS1AuxWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) / Parameter_array_GC2X_R2(186, 5)
            ' Row 187 is skipped in this sequence. It is loaded later into whichever fault-action
            ' control suits the S1 selection, while the shelter values on rows 188 to 191 are
            ' loaded whatever that selection is.
            InputSensorCalib.udS1ShelterHighThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) / Parameter_array_GC2X_R2(188, 5)
            InputSensorCalib.udS1ShelterLowThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) / Parameter_array_GC2X_R2(189, 5)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) / Parameter_array_GC2X_R2(190, 5)
            ' All four shelter values on rows 188 to 191 use their row divisors, including the
            ' monitoring delay and the DG run duration.
            InputSensorCalib.udS1ShelterDGRunDuration.Value = frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / Parameter_array_GC2X_R2(191, 5)

            ' S2 uses rows 212 to 223 here, and its curve rows 224 to 243 are read in the first
            ' loop below.
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3), 63)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3), 11)
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3), 166)
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3), 157)
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3), 55)
            ' This delay is unscaled, like every DI delay in this function except the one on row
            ' 115.
            InputSensorCalib.udDINDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3)

            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3), 203)
            InputSensorCalib.chS2ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3)
            InputSensorCalib.udS2ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) / Parameter_array_GC2X_R2(220, 5)
            InputSensorCalib.chS2WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3)
            InputSensorCalib.udS2WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) / Parameter_array_GC2X_R2(222, 5)
            InputSensorCalib.cbS2CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3), 157)

            ' The S3 settings sit on rows 244 to 255 under LOPCur control names. Its curve rows
            ' 256 to 275 are read in the branch that tests this selection.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3), 73)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3), 11)
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3), 157)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3), 55)
            ' The S3 DI delay on row 249 is also unscaled.
            InputSensorCalib.udDIODelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3)
            InputSensorCalib.cbS3ThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3), 203)
            InputSensorCalib.chLOPCurShtEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3)
            InputSensorCalib.udLOPCurShtThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) / Parameter_array_GC2X_R2(252, 5)
            InputSensorCalib.chLOPCurWarnEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3)
            InputSensorCalib.udLOPCurWarnThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / Parameter_array_GC2X_R2(254, 5)
            InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3), 157)

            ' S4 uses rows 276 to 287 here, and its curve rows 288 to 307 are read further down.
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3), 74)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3), 11)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3), 166)
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3), 157)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3), 55)
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3)
            InputSensorCalib.cbS4ThresholdType.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3), 203)
            InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3)
            InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / Parameter_array_GC2X_R2(284, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3)

            InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) / Parameter_array_GC2X_R2(286, 5)
            ' Row 287 closes the S4 settings. The output rows that follow begin at row 308.
            InputSensorCalib.cbS4CircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3), 157)

            Dim i20 As Integer
            For i20 = 0 To 9
                ' Each curve stores 10 points as interleaved x and y rows. Point i reads x from
                ' base + 2*i and y from base + 2*i + 1, so LOP uses rows 90 to 109, FLS rows 125
                ' to 144, ET rows 156 to 175 and S2 rows 224 to 243. The x values are shown
                ' unscaled.
                InputSensorCalib.tbLOPx(i20).Text = frmMain.FileSavingDataSet.Tables(0).Rows(90 + 2 * i20).Item(3).ToString
                ' The divisor is read at the same row index as the y value (91 + 2*i). If the row
                ' layout changes, both indices must move together.
                InputSensorCalib.tbLOPy(i20).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(91 + 2 * i20).Item(3) / Parameter_array_GC2X_R2(91 + 2 * i20, 5)).ToString
                InputSensorCalib.tbETx(i20).Text = frmMain.FileSavingDataSet.Tables(0).Rows(156 + 2 * i20).Item(3).ToString
                ' The engine-temperature y value has no row divisor. It is the stored value minus
                ' 273, so 373 shows as 100.
                InputSensorCalib.tbETy(i20).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(157 + 2 * i20).Item(3) - 273).ToString
                ' FLS point i reads rows 125 + 2*i and 126 + 2*i, so point 9 uses rows 143 and
                ' 144.
                InputSensorCalib.tbFLSx(i20).Text = frmMain.FileSavingDataSet.Tables(0).Rows(125 + 2 * i20).Item(3).ToString
                ' ToString on the Double quotient follows the current culture, so on some machines
                ' a fractional value appears with a comma as its decimal separator.
                InputSensorCalib.tbFLSy(i20).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(126 + 2 * i20).Item(3) / Parameter_array_GC2X_R2(126 + 2 * i20, 5)).ToString
                ' S2 point 9 reads x from row 242 and y from row 243, the last two S2 curve rows.
                InputSensorCalib.tbS2x(i20).Text = frmMain.FileSavingDataSet.Tables(0).Rows(224 + 2 * i20).Item(3).ToString
                InputSensorCalib.tbS2y(i20).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(225 + 2 * i20).Item(3) / Parameter_array_GC2X_R2(225 + 2 * i20, 5)).ToString
            Next i20

            ' Row 176 has already set the S1 selection above, and that selection decides both how
            ' rows 192 to 211 are read and which fault-action control receives row 187. Moving
            ' this block above the selection would always take the final branch.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3), 157)
                Dim i21 As Integer
                For i21 = 0 To 9
                    ' Both named S1 branches take x unscaled from row 192 + 2*i, so point 9 reads
                    ' row 210. Only the y conversion differs between them.
                    InputSensorCalib.tbS1x(i21).Text = frmMain.FileSavingDataSet.Tables(0).Rows(192 + 2 * i21).Item(3).ToString
                    ' For the S1 sensor the y value is shown as the stored value divided by 10, so
                    ' 255 shows as 25.5. The row divisor is not used here.
                    InputSensorCalib.tbS1y(i21).Text = frmMain.FileSavingDataSet.Tables(0).Rows(193 + 2 * i21).Item(3) / 10
                Next i21
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                ' In this branch the fault action goes to the shelter control, so
                ' cbS1AuxCircuitFaultAction keeps its previous selection.
                InputSensorCalib.pS1ShelterCktFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3), 157)
                Dim i21 As Integer
                For i21 = 0 To 9
                    InputSensorCalib.tbS1x(i21).Text = frmMain.FileSavingDataSet.Tables(0).Rows(192 + 2 * i21).Item(3).ToString
                    ' For the shelter sensor the y value is the stored value minus 273, so 363
                    ' shows as 90.
                    InputSensorCalib.tbS1y(i21).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(193 + 2 * i21).Item(3) - 273)
                Next i21
            Else
                ' Any other S1 selection still loads the fault action into the auxiliary control,
                ' but the curve is filled with zeros and rows 192 to 211 are ignored.
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3), 157)
                Dim i21 As Integer
                For i21 = 0 To 9
                    ' Assigning the integer 0 to Text stores the string "0" through implicit
                    ' conversion. The x and y boxes of all ten points end up with that text.
                    InputSensorCalib.tbS1x(i21).Text = 0
                    InputSensorCalib.tbS1y(i21).Text = 0
                Next i21
            End If

            ' This depends on row 244 having been applied to cbLOPCurrSelectn above. Both named
            ' selections read the x values unscaled.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                Dim S3SensorIndex As Integer
                For S3SensorIndex = 0 To 9
                    ' S3 point i reads x from row 256 + 2*i and y from row 257 + 2*i, so point 9
                    ' uses rows 274 and 275.
                    InputSensorCalib.tbLOPCurrx(S3SensorIndex).Text = frmMain.FileSavingDataSet.Tables(0).Rows(256 + 2 * S3SensorIndex).Item(3).ToString
                    InputSensorCalib.tbLOPCurry(S3SensorIndex).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(257 + 2 * S3SensorIndex).Item(3) / Parameter_array_GC2X_R2(257 + 2 * S3SensorIndex, 5)).ToString
                Next S3SensorIndex
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                Dim S3SensorIndex As Integer
                For S3SensorIndex = 0 To 9
                    ' For the 0-5V selection the x value is the stored value divided by 10, so 45
                    ' shows as 4.5. The y value still uses the row divisor.
                    InputSensorCalib.tbLOPCurrx(S3SensorIndex).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(256 + 2 * S3SensorIndex).Item(3) / 10).ToString
                    InputSensorCalib.tbLOPCurry(S3SensorIndex).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(257 + 2 * S3SensorIndex).Item(3) / Parameter_array_GC2X_R2(257 + 2 * S3SensorIndex, 5)).ToString
                Next S3SensorIndex
            Else
                ' Any other selection ignores rows 256 to 275 and fills every point with x = 4 and
                ' y = 40.
                Dim idx As Integer
                ' This branch also runs when row 244 matched no combo item, because a missing
                ' selection equals none of the three strings tested above.
                For idx = 0 To 9
                    ' The integers 4 and 40 become the strings "4" and "40" through implicit
                    ' conversion.
                    InputSensorCalib.tbLOPCurrx(idx).Text = 4
                    InputSensorCalib.tbLOPCurry(idx).Text = 40
                Next idx
            End If
            ' This depends on row 276 having been applied to cbS4SensorSelection above. The
            ' scaling follows the S3 curve: unscaled x for the S4 sensor, x divided by 10 for
            ' 0-5V, and fixed 4 and 40 otherwise.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Then
                Dim S4SensorIndex As Integer
                For S4SensorIndex = 0 To 9
                    ' S4 point 9 reads rows 306 and 307, the last curve rows before the outputs
                    ' begin at row 308.
                    InputSensorCalib.tbS4x(S4SensorIndex).Text = frmMain.FileSavingDataSet.Tables(0).Rows(288 + 2 * S4SensorIndex).Item(3).ToString
                    InputSensorCalib.tbS4y(S4SensorIndex).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(289 + 2 * S4SensorIndex).Item(3) / Parameter_array_GC2X_R2(289 + 2 * S4SensorIndex, 5)).ToString
                Next S4SensorIndex
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                Dim S4SensorIndex As Integer
                For S4SensorIndex = 0 To 9
                    ' Dividing by the literal 10 yields a Double, so a stored 35 shows as 3.5.
                    InputSensorCalib.tbS4x(S4SensorIndex).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(288 + 2 * S4SensorIndex).Item(3) / 10).ToString
                    InputSensorCalib.tbS4y(S4SensorIndex).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(289 + 2 * S4SensorIndex).Item(3) / Parameter_array_GC2X_R2(289 + 2 * S4SensorIndex, 5)).ToString
                Next S4SensorIndex
            Else
                Dim idx As Integer
                For idx = 0 To 9
                    InputSensorCalib.tbS4x(idx).Text = 4
                    InputSensorCalib.tbS4y(idx).Text = 40
                Next idx
            End If
            '========================================================================================================
            '           All Initializations of frmOutputs:
            '========================================================================================================
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3), 100)
            ' Output rows alternate source and polarity: an even row from 308 to 324 is a source,
            ' and the odd row after it is that output's polarity. So output A uses rows 308 and
            ' 309, and PfcB uses rows 324 and 325.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3), 100)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3), 100)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3), 100)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3), 100)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3), 100)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3), 100)

            ' The PfcA and PfcB sources continue the same even-row pattern after output G.
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3), 100)
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3), 100)
            ' The polarities are read after all of the sources. They start at row 309, which
            ' follows output A's source row.
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3), 167)
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3), 167)
            frmOutputs.cbDOPfcAPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3), 167)
            frmOutputs.cbDOPfcBPol.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3), 167)

            '========================================================================================================
            '           All Initializations of frmTimers:
            '========================================================================================================
            frmTimers.udCrankTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) / Parameter_array_GC2X_R2(326, 5)
            frmTimers.udCrankRest.Value = frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) / Parameter_array_GC2X_R2(327, 5)
            frmTimers.udManStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) / Parameter_array_GC2X_R2(328, 5)
            frmTimers.udAutoStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / Parameter_array_GC2X_R2(329, 5)
            frmTimers.udMonOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) / Parameter_array_GC2X_R2(330, 5)
            frmTimers.udMainsTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) / Parameter_array_GC2X_R2(331, 5)
            frmTimers.udGenTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) / Parameter_array_GC2X_R2(332, 5)
            frmTimers.udWarmUpDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) / Parameter_array_GC2X_R2(333, 5)
            frmTimers.udReturnDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) / Parameter_array_GC2X_R2(334, 5)
            frmTimers.udCoolTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) / Parameter_array_GC2X_R2(335, 5)
            ' Stop-solenoid time comes from row 337 and fail-to-stop time from row 336. The
            ' mapping follows the row numbers, not the order of these statements.
            frmTimers.udStopSol.Value = frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) / Parameter_array_GC2X_R2(337, 5)
            frmTimers.udFailStop.Value = frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) / Parameter_array_GC2X_R2(336, 5)
            ' Row 338 is the last single timer. The six numbered module timers follow on rows 339
            ' to 344.
            frmTimers.udTransTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) / Parameter_array_GC2X_R2(338, 5)

            ' ud1ModuleTimers takes row 339 and each following control takes the next row, ending
            ' with ud6ModuleTimers on row 344.
            frmTimers.ud1ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) / Parameter_array_GC2X_R2(339, 5)
            frmTimers.ud2ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) / Parameter_array_GC2X_R2(340, 5)
            frmTimers.ud3ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) / Parameter_array_GC2X_R2(341, 5)
            frmTimers.ud4ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) / Parameter_array_GC2X_R2(342, 5)
            frmTimers.ud5ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) / Parameter_array_GC2X_R2(343, 5)
            frmTimers.ud6ModuleTimers.Value = frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) / Parameter_array_GC2X_R2(344, 5)
            '========================================================================================================
            '           All Initializations of frmGenerator (Alternator Protection):
            '========================================================================================================
            frmGenerator.rbAltFitYes.Checked = System.Convert.ToBoolean(System.Convert.ToInt16(frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3)))
            ' Row 345 is read and converted again here, so the No button always receives the
            ' negation of what the Yes button received.
            frmGenerator.rbAltFitNo.Checked = Not System.Convert.ToBoolean(System.Convert.ToInt16(frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3)))
            frmGenerator.cbPoles.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3), 172)
            ' cbACSys passes 194, the same second argument used for the mains system combo on row
            ' 392.
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3), 194)
            ' The load voltage and frequency on rows 348 and 349 each use their row divisors.
            frmGenerator.udLoadVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) / Parameter_array_GC2X_R2(348, 5)
            frmGenerator.udLoadFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) / Parameter_array_GC2X_R2(349, 5)
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3), 157)
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3)
            frmGenerator.chAltWaveDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3)

            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3)
            frmGenerator.udUVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) / Parameter_array_GC2X_R2(355, 5)
            ' In the generator limits, rows 354 to 361 come in pairs of enable followed by
            ' threshold, in the order UV shutdown, UV warning, OV shutdown, OV warning. The
            ' statements here are grouped differently from that row order.
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3)
            frmGenerator.udOVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) / Parameter_array_GC2X_R2(359, 5)
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3)
            frmGenerator.udUVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) / Parameter_array_GC2X_R2(357, 5)
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3)
            frmGenerator.udOVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) / Parameter_array_GC2X_R2(361, 5)

            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3)
            frmGenerator.udUFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3) / Parameter_array_GC2X_R2(363, 5)
            ' Frequency rows follow the same pattern: 362 to 369 in the order UF shutdown, UF
            ' warning, OF shutdown, OF warning.
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3)
            frmGenerator.udOFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3) / Parameter_array_GC2X_R2(367, 5)

            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3)
            frmGenerator.udUFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) / Parameter_array_GC2X_R2(365, 5)
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3)
            frmGenerator.udOFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3) / Parameter_array_GC2X_R2(369, 5)

            ' The current settings start at row 370 with the CT primary, followed by the
            ' over-current action, threshold and delay on rows 371 to 373.
            frmGenerator.udCTPri.Value = frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3) / Parameter_array_GC2X_R2(370, 5)
            ' The action combos here pass 157, as do the DI action and circuit-fault-action
            ' combos. The mains phase-rotation action passes 156 and the maintenance action passes
            ' 155.
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3), 157)
            frmGenerator.udOCTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3) / Parameter_array_GC2X_R2(372, 5)
            frmGenerator.udOCDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) / Parameter_array_GC2X_R2(373, 5)
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3), 169)
            frmGenerator.cbFanEarthCurrentMonitoring.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3), 205)

            ' Rows 376 to 381 hold the ratio, then the high action and threshold, then the single
            ' delay on row 379, then the low action and threshold. The low side has no delay row
            ' of its own.
            frmGenerator.udFanCtRatio.Value = frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3) / Parameter_array_GC2X_R2(376, 5)
            frmGenerator.cbFanHighAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3), 157)
            frmGenerator.udFanHighThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3) / Parameter_array_GC2X_R2(378, 5)
            frmGenerator.udFanCurrDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) / Parameter_array_GC2X_R2(379, 5)
            frmGenerator.cbFanLowAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3), 157)
            frmGenerator.udFanLowThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3) / Parameter_array_GC2X_R2(381, 5)

            ' Rows 382 to 385 hold the rating, followed by the overload action, threshold and
            ' delay.
            frmGenerator.udGenRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3) / Parameter_array_GC2X_R2(382, 5)
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3), 157)
            frmGenerator.udLoadMonTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3) / Parameter_array_GC2X_R2(384, 5)
            frmGenerator.udOLDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3) / Parameter_array_GC2X_R2(385, 5)

            ' Unbalance uses rows 386 to 388. The external trip enable and threshold follow on
            ' rows 389 and 390, the last generator rows.
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3), 157)
            frmGenerator.udLoadUnbalTh1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3) / Parameter_array_GC2X_R2(387, 5)
            frmGenerator.udLoadUnbalDelay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3) / Parameter_array_GC2X_R2(388, 5)
            frmGenerator.chExtOLTripEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3)
            frmGenerator.udExtOLTripThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3) / Parameter_array_GC2X_R2(390, 5)
            '========================================================================================================
            '           All Initializations of frmMains:
            '========================================================================================================
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(391).Item(3)
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(392).Item(3), 194)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(393).Item(3)
            ' Mains phase-rotation action uses list 156. The generator's equivalent uses 157.
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(394).Item(3), 156)

            frmMains.chMainsPartialHealthyDetect.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(395).Item(3)

            ' Each of the four mains limits takes three rows: enable, trip and return. UV uses
            ' rows 396 to 398, OV rows 399 to 401, UF rows 402 to 404 and OF rows 405 to 407.
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(396).Item(3)
            ' The trip and return values each use the divisor at their own row index, not one
            ' shared divisor per limit.
            frmMains.udUVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(397).Item(3) / Parameter_array_GC2X_R2(397, 5)
            frmMains.udUVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(398).Item(3) / Parameter_array_GC2X_R2(398, 5)
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(399).Item(3)
            frmMains.udOVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(400).Item(3) / Parameter_array_GC2X_R2(400, 5)
            frmMains.udOVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(401).Item(3) / Parameter_array_GC2X_R2(401, 5)

            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(402).Item(3)
            frmMains.udUFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(403).Item(3) / Parameter_array_GC2X_R2(403, 5)
            frmMains.udUFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(404).Item(3) / Parameter_array_GC2X_R2(404, 5)
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(405).Item(3)
            frmMains.udOFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(406).Item(3) / Parameter_array_GC2X_R2(406, 5)
            frmMains.udOFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(407).Item(3) / Parameter_array_GC2X_R2(407, 5)

            '========================================================================================================
            '           All Initializations of frmEngine:
            '========================================================================================================

            frmEngine.udStartAttempts.Value = frmMain.FileSavingDataSet.Tables(0).Rows(408).Item(3) / Parameter_array_GC2X_R2(408, 5)
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(409).Item(3)
            frmEngine.udDisOilTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(410).Item(3) / Parameter_array_GC2X_R2(410, 5)
            ' Rows 411 to 413 are three check boxes in a row, followed by the transition time on
            ' row 414.
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(411).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(412).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(413).Item(3)
            frmEngine.udPresTranTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(414).Item(3) / Parameter_array_GC2X_R2(414, 5)
            ' The disconnect frequency and speed on rows 415 and 416 use their row divisors.
            frmEngine.udDisFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(415).Item(3) / Parameter_array_GC2X_R2(415, 5)
            frmEngine.udDisSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(416).Item(3) / Parameter_array_GC2X_R2(416, 5)

            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(417).Item(3)
            frmEngine.udChrgAltVoltThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(418).Item(3) / Parameter_array_GC2X_R2(418, 5)
            ' The speed source passes 178 as the second argument. The teeth count on row 420 is
            ' divided by its row divisor.
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(419).Item(3), 178)
            frmEngine.udTeeth.Value = frmMain.FileSavingDataSet.Tables(0).Rows(420).Item(3) / Parameter_array_GC2X_R2(420, 5)

            ' Under-speed takes rows 421 to 423, starting with an enable row. The over-speed group
            ' on rows 424 to 426 has no enable row here and reads a threshold, a delay and a third
            ' value.
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(421).Item(3)
            frmEngine.udUSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(422).Item(3) / Parameter_array_GC2X_R2(422, 5)
            frmEngine.udUSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(423).Item(3) / Parameter_array_GC2X_R2(423, 5)

            frmEngine.udOSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(424).Item(3) / Parameter_array_GC2X_R2(424, 5)
            frmEngine.udOSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(425).Item(3) / Parameter_array_GC2X_R2(425, 5)
            frmEngine.udOvrSpdLmit2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(426).Item(3) / Parameter_array_GC2X_R2(426, 5)

            ' Low battery, high battery and the CA group each take three rows, in the order
            ' action, threshold, delay: rows 427 to 429, 430 to 432 and 433 to 435.
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(427).Item(3), 157)
            frmEngine.udLowBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(428).Item(3) / Parameter_array_GC2X_R2(428, 5)
            frmEngine.udLowBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(429).Item(3) / Parameter_array_GC2X_R2(429, 5)

            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(430).Item(3), 157)
            frmEngine.udHighBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(431).Item(3) / Parameter_array_GC2X_R2(431, 5)
            frmEngine.udHighBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(432).Item(3) / Parameter_array_GC2X_R2(432, 5)

            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(433).Item(3), 157)
            frmEngine.udCAFailTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(434).Item(3) / Parameter_array_GC2X_R2(434, 5)
            frmEngine.udCADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(435).Item(3) / Parameter_array_GC2X_R2(435, 5)

            ' Pre-heat time and temperature are shown unscaled, with no row divisor.
            frmEngine.udPHTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(436).Item(3)
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(437).Item(3)
            ' The pre-heat temperature is shown as the raw stored number, while the engine
            ' temperature curve subtracts 273.
            frmEngine.udPHTemp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(438).Item(3)

            ' A new DateTimeFormatInfo is culture-independent, and only its date pattern and
            ' separator are changed. The parse at the maintenance form therefore does not follow
            ' the machine's regional date order.
            Dim dtformatinfo As New System.Globalization.DateTimeFormatInfo
            dtformatinfo.ShortDatePattern = "dd/MM/yyyy"
            dtformatinfo.DateSeparator = "/"

            ' The date is assembled from the day, month and year rows in that order. The "/"
            ' separators match the dd/MM/yyyy pattern set on the format info above, so the first
            ' field is read as the day. The string is parsed only at the maintenance form below.
            Dim DateA1 As String = frmMain.FileSavingDataSet.Tables(0).Rows(441).Item(3) & "/" & frmMain.FileSavingDataSet.Tables(0).Rows(442).Item(3) & "/" & frmMain.FileSavingDataSet.Tables(0).Rows(443).Item(3)

            '========================================================================================================
            '           All Initializations of frmMaintenance:
            '========================================================================================================
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(439).Item(3), 155)
            ' Maintenance uses rows 439 to 443: the action, the hours, then the day, month and
            ' year, which were joined into DateA1 earlier.
            frmMaintenance.udMnanceHrsValue.Value = frmMain.FileSavingDataSet.Tables(0).Rows(440).Item(3) / Parameter_array_GC2X_R2(440, 5)
            ' A day, month and year combination that is not a valid date makes the conversion
            ' throw, and the function returns False before any governor settings are loaded.
            frmMaintenance.dpMnanceSerDueDate.Value = System.Convert.ToDateTime(DateA1, dtformatinfo)

            '========================================================================================================
            '           All Initializations of frmGovernor:
            '========================================================================================================
            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(444).Item(3)
            frmGovernor.udActSpeed1.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(445).Item(3) / Parameter_array_GC2X_R2(445, 5))
            ' The actuator direction is also loaded directly by index.
            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(446).Item(3)
            frmGovernor.cbGoverningModepGen1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(447).Item(3), 187)
            ' Rows 448 to 455 feed eight eco settings in row order, and each is divided by its row
            ' divisor.
            frmGovernor.udEcoRPMRecovery.Value = frmMain.FileSavingDataSet.Tables(0).Rows(448).Item(3) / Parameter_array_GC2X_R2(448, 5)
            frmGovernor.udEcoLowVoltRec.Value = frmMain.FileSavingDataSet.Tables(0).Rows(449).Item(3) / Parameter_array_GC2X_R2(449, 5)
            frmGovernor.udEcoLowLoadEntry.Value = frmMain.FileSavingDataSet.Tables(0).Rows(450).Item(3) / Parameter_array_GC2X_R2(450, 5)
            frmGovernor.udEcoLowLoadExit.Value = frmMain.FileSavingDataSet.Tables(0).Rows(451).Item(3) / Parameter_array_GC2X_R2(451, 5)
            frmGovernor.udEcoRecovTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(452).Item(3) / Parameter_array_GC2X_R2(452, 5)
            frmGovernor.udEcoLowSatuVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(453).Item(3) / Parameter_array_GC2X_R2(453, 5)
            frmGovernor.udEcoStepUpRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(454).Item(3) / Parameter_array_GC2X_R2(454, 5)
            frmGovernor.udEcoStepDownRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(455).Item(3) / Parameter_array_GC2X_R2(455, 5)
            Dim i9 As Integer
            For i9 = 0 To 10
                ' The RPM and load table has 11 points (0 to 10) in rows 456 to 477, interleaved x
                ' then y, with both values unscaled.
                frmGovernor.tbRpmLoadx(i9).Text = frmMain.FileSavingDataSet.Tables(0).Rows(456 + 2 * i9).Item(3).ToString
                ' For the last point, i9 = 10, x comes from row 476 and y from row 477. The y text
                ' relies on implicit conversion rather than ToString.
                frmGovernor.tbRpmLoady(i9).Text = frmMain.FileSavingDataSet.Tables(0).Rows(457 + 2 * i9).Item(3)
            Next i9
            ' Row 478 passes 202 as the second argument. The droop on row 479 follows unscaled.
            frmGovernor.cbSetSpeedSel1.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(478).Item(3), 202)
            ' Droop is assigned unscaled.
            frmGovernor.udDroop1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(479).Item(3)

            ' Rows 480 to 487 feed the generator set speed, the three PID gains, dither, trigger,
            ' and the load and unload factors. Rows 488 to 495 repeat that order for the engine.
            frmGovernor.udGenSetSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(480).Item(3) / Parameter_array_GC2X_R2(480, 5)
            frmGovernor.udGenPIDKp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(481).Item(3) / Parameter_array_GC2X_R2(481, 5)
            frmGovernor.udGenPIDKi.Value = frmMain.FileSavingDataSet.Tables(0).Rows(482).Item(3) / Parameter_array_GC2X_R2(482, 5)
            frmGovernor.udGenPIDKd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(483).Item(3) / Parameter_array_GC2X_R2(483, 5)
            frmGovernor.udGenDither.Value = frmMain.FileSavingDataSet.Tables(0).Rows(484).Item(3) / Parameter_array_GC2X_R2(484, 5)
            frmGovernor.udGenGSTrigger.Value = frmMain.FileSavingDataSet.Tables(0).Rows(485).Item(3) / Parameter_array_GC2X_R2(485, 5)
            frmGovernor.udGenLoadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(486).Item(3) / Parameter_array_GC2X_R2(486, 5)
            frmGovernor.udGenUnloadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(487).Item(3) / Parameter_array_GC2X_R2(487, 5)

            ' The engine governor values are converted explicitly to Double after dividing by the
            ' row divisor. The generator set above relies on the implicit conversion.
            frmGovernor.udEngSetSpeed.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(488).Item(3) / Parameter_array_GC2X_R2(488, 5))
            ' Each engine governor value is divided by the divisor at its own row, so changing one
            ' row's divisor alters only that control.
            frmGovernor.udEngPIDKp.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(489).Item(3) / Parameter_array_GC2X_R2(489, 5))
            frmGovernor.udEngPIDKi.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(490).Item(3) / Parameter_array_GC2X_R2(490, 5))
            frmGovernor.udEngPIDKd.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(491).Item(3) / Parameter_array_GC2X_R2(491, 5))
            frmGovernor.udEngDither.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(492).Item(3) / Parameter_array_GC2X_R2(492, 5))
            frmGovernor.udEngGSTrigger.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(493).Item(3) / Parameter_array_GC2X_R2(493, 5))
            frmGovernor.udEngLoadFact.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(494).Item(3) / Parameter_array_GC2X_R2(494, 5))
            frmGovernor.udEngUnloadFact.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(495).Item(3) / Parameter_array_GC2X_R2(495, 5))

            frmGovernor.udRunSteps.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(502).Item(3) / Parameter_array_GC2X_R2(502, 5))
            ' Crank boost is assigned unscaled. Rows 496 to 501 are not grouped in row order with
            ' row 502.
            frmGovernor.udCrankBoost1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(496).Item(3)
            frmGovernor.udInitLowSpdDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(497).Item(3) / Parameter_array_GC2X_R2(497, 5)
            frmGovernor.udInitLowSpd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(498).Item(3) / Parameter_array_GC2X_R2(498, 5)
            frmGovernor.udPidTrigSpd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(499).Item(3) / Parameter_array_GC2X_R2(499, 5)
            frmGovernor.udRampUpTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(500).Item(3) / Parameter_array_GC2X_R2(500, 5)
            frmGovernor.udPIDOnTime.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(501).Item(3) / Parameter_array_GC2X_R2(501, 5))

            frmGovernor.udRunSteps.Value = System.Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(502).Item(3) / Parameter_array_GC2X_R2(502, 5))


            Dim index As Integer
            ' ReDim with 21 gives 22 elements, numbered 0 to 21. The loop pads only 0 to 20, which
            ' are the only elements read below, and element 21 stays Nothing.
            ReDim Aux_Inputs_Strings(21)
            For index = 0 To 20
                ' Each slot starts as 20 spaces. The centring below assumes this fixed width.
                Aux_Inputs_Strings(index) = "                    "
            Next index
            ' Strat_String is reused for each of the 21 names and holds the raw row text before
            ' centring.
            Dim Strat_String As String
            ' String_indx is the start position inside the 20-character slot, and it is recomputed
            ' for every name.
            Dim String_indx As Integer

            ' The auxiliary and profile names are read from rows 504 to 524, one per slot from 0
            ' to 20. Each row's text is centred into its slot using the rules that follow.
            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(504).Item(3).ToString
            ' The / operator gives a Double, and the assignment to Integer rounds half to even. A
            ' 5-character name gives 2.5, which becomes 2, so it starts at index 8. A 7-character
            ' name gives 3.5, which becomes 4, so it starts at index 6. Either way the name is
            ' centred on column 10 of the 20-character field.
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            ' Remove and then Insert at the same index with the same length keeps the padded field
            ' exactly 20 characters wide. A name longer than 20 characters makes the start index
            ' negative or the range run past the end, so Remove throws and the function returns
            ' False, leaving this and all later names unloaded.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(String_indx, Strat_String)

            ' Row 504 + n always fills slot n, so this block writes row 505 into slot 1.
            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(505).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(String_indx, Strat_String)

            ' An empty row has length 0, so the start index is 10 and Remove and Insert change
            ' nothing. The slot stays 20 spaces, which TrimEnd later turns into an empty name.
            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(506).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(String_indx, Strat_String)

            ' A 20-character name gives 10, so it starts at index 0 and replaces the whole slot.
            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(507).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(String_indx, Strat_String)

            ' A 19-character name gives 9.5, which rounds to 10. It starts at index 0 and leaves
            ' one trailing space.
            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(508).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(String_indx, Strat_String)

            ' A 1-character name gives 0.5, which rounds to 0, so it sits at index 10 with ten
            ' spaces before it.
            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(509).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(String_indx, Strat_String)

            ' A DBNull row becomes an empty string through ToString and is handled like an empty
            ' name.
            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(510).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(String_indx, Strat_String)

            ' A 3-character name gives 1.5, which rounds to 2, so it starts at index 8.
            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(511).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(String_indx, Strat_String)

            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(512).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(String_indx, Strat_String)

            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(513).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(String_indx, Strat_String)

            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(514).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(String_indx, Strat_String)

            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(515).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(String_indx, Strat_String)

            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(516).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(String_indx, Strat_String)

            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(517).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(String_indx, Strat_String)

            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(518).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(String_indx, Strat_String)

            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(519).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(String_indx, Strat_String)

            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(520).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(String_indx, Strat_String)

            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(521).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(String_indx, Strat_String)

            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(522).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Insert(String_indx, Strat_String)

            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(523).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Insert(String_indx, Strat_String)
            '=================================================================================================================
            Strat_String = frmMain.FileSavingDataSet.Tables(0).Rows(524).Item(3).ToString
            String_indx = Strat_String.Length / 2
            String_indx = 10 - (String_indx)
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Remove(String_indx, Strat_String.Length)
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Insert(String_indx, Strat_String)

            ' TrimEnd removes only the trailing padding. The leading spaces added by the centring
            ' stay in the text, so a 5-character name arrives with 8 spaces in front of it.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            ' Slot 1, from row 505, belongs to input B. The DigitalInputs name boxes take slots 0
            ' to 8 in input order, A to I.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd

            ' Slots 9 to 19 go to the name boxes on the sensor calibration form. Slots 0 to 8 went
            ' to the DigitalInputs form.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(9).ToString.TrimEnd
            ' Slot 10 comes from row 514, so tbDIHName shows row 514. tbS4AuxSensorAlarmName takes
            ' slot 19 and shows row 523.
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

            ' Slot 20, from row 524, is the profile ID and not an input name.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(20).ToString.TrimEnd

        Catch ex As Exception
            ' The exception is discarded. The caller sees only False and cannot tell which row
            ' failed.
            Return False

        End Try

        ' True is returned only when every assignment above completed without throwing.
        Return True
    End Function

End Module
