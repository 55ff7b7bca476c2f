Imports System.Globalization
Imports SmartConfig.frmMain

Partial Module M_SGC421__R3

    ''' <summary>
    ''' Copies a saved parameter table into the configuration pages. Row n of table 0 holds
    ''' parameter n, and column 3 of that row is the stored value. Where a control shows a scaled
    ''' value, the stored value is divided by column 5 of Parameter_array_SGC421_R3 for the same n.
    ''' Returns True only if every assignment succeeds. Any exception returns False at that point: a
    ''' missing row, a value outside a NumericUpDown's Minimum/Maximum, an index outside a combo's
    ''' items, or a date that will not parse. Controls set before the failing row keep their new
    ''' values and nothing is put back.
    ''' </summary>
    Public Function InitControlsFromXML_SGC421_R3() As Boolean
        ' The whole load runs inside one Try, so the first statement that throws jumps straight to
        ' Catch and no later row is read. Rows are fetched by fixed position in table 0, and
        ' Rows(n) throws when the table has n or fewer rows, so a short table fails partway
        ' through. Item(3) comes back as Object and each assignment converts it at run time: a
        ' numeric string converts like a number, while text that is not a number throws.
        Try
            'Initialize Module Page

            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(0).Item(3), 193)
            ' CheckState takes the stored number directly: 0 is unchecked, 1 checked and 2
            ' indeterminate.
            frmModule.chPowerOnLampTest.CheckState = FileSavingDataSet.Tables(0).Rows(1).Item(3)
            ' A stored value other than 0, 1 or 2, such as 3 or -1, is not a CheckState member.
            ' The CheckBox setter rejects it with an exception and the load returns False at that
            ' row. The same holds for every CheckState assignment below.
            frmModule.chDeepSleepEn.CheckState = FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chHistogramEn.CheckState = FileSavingDataSet.Tables(0).Rows(3).Item(3)
            frmModule.chAutoClearWarningEnable.CheckState = FileSavingDataSet.Tables(0).Rows(4).Item(3)
            ' Each list passes its own second argument to GetStringFromInteger: 193 for power-on
            ' mode above, 149 here, and 182, 184 and 198 for the communication combos below. The
            ' stored number reaches these combos only through that call, as a string matched
            ' against the items by SelectedItem, not as a position.
            frmModule.cbLanguage.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(5).Item(3), 149)
            ' Contrast is loaded as stored, with no factor.
            frmModule.udContrast.Value = FileSavingDataSet.Tables(0).Rows(6).Item(3)
            frmModule.chPowerSaveMode.CheckState = FileSavingDataSet.Tables(0).Rows(7).Item(3)
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(8).Item(3), 182)
            ' The slave address is set through Text rather than Value, so the Minimum/Maximum
            ' check that a Value assignment makes is not applied on this line. ToString passes the
            ' cell's own text form.
            frmModule.udMBSlave.Text = FileSavingDataSet.Tables(0).Rows(9).Item(3).ToString
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(10).Item(3), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(11).Item(3), 198)
            ' From here the rows jump from 11 to 19. Rows 12 to 18 are loaded further down, after
            ' both schedules, so the place of a statement in this function does not follow row
            ' order. What ties a control to its value is the row number in its own statement.
            frmModule.cbSchedEnable1.CheckState = FileSavingDataSet.Tables(0).Rows(19).Item(3)
            ' SelectedIndex throws if the stored value is outside the combo's items, which fails
            ' the whole load.
            frmModule.cbShedOccur1.SelectedIndex = FileSavingDataSet.Tables(0).Rows(20).Item(3)
            ' Only the control for the chosen occurrence is loaded. Index 0 only sets the daily
            ' note, 1 sets the weekday, and any other index sets the day of the month. The
            ' controls not chosen keep their previous values.
            If frmModule.cbShedOccur1.SelectedIndex = 0 Then
                ' The note is written only for index 0. For any other index the label keeps
                ' whatever text it held before the load, because no branch clears it.
                frmModule.lblSchdDailyNote1.Text = "Runs Everyday"
            ElseIf frmModule.cbShedOccur1.SelectedIndex = 1 Then
                ' The weekday here and the month day in the Else branch both read the row whose
                ' index is NumberOfAuxiliaryStings, a value set outside this function. The Else
                ' branch uses the same index to pick the factor in Parameter_array_SGC421_R3, so
                ' the value and its factor come from the same row.
                frmModule.cbSchedulerWeekDay1.SelectedIndex = FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3)
            Else
                ' Indices 2 and above land here, and so does -1, which SelectedIndex accepts as no
                ' selection. Convert.ToUInt32 rounds the quotient to the nearest whole number with
                ' ties to even: 7.5 becomes 8 and 6.5 becomes 6. A quotient of -1 throws
                ' OverflowException. A month day above the control's Maximum throws on assignment.
                frmModule.udSchedulerMonthDay1.Value = Convert.ToUInt32(Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3)) / Parameter_array_SGC421_R3(NumberOfAuxiliaryStings, 5))
            End If

            ' One UInt32 holds each of the four HHMM values of the two schedules in turn. Every
            ' use assigns it first, so no value carries over from one schedule to the next.
            Dim scheduletime As UInt32
            ' Start time is stored as HHMM like the night mode value below: 1435 gives 14 hours
            ' and 35 minutes. Going through Double lets Convert take the stored value as text or
            ' as a number. A negative value throws OverflowException and fails the load.
            scheduletime = Convert.ToUInt32(Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(22).Item(3)))
            ' Because the UInt32 maximum divided by 100 is 42949672, the hours always fit in the
            ' Integer. The backslash operator is integer division and drops the last two digits.
            Dim hours As Integer = scheduletime \ 100
            ' Mod 100 keeps only the last two digits, 0 to 99, so minutes above 59 can come out of
            ' a stored value. AddMinutes then rolls the extra minutes into the hour.
            Dim minutes As Integer = scheduletime Mod 100

            Dim df As New DateTimeFormatInfo With {.TimeSeparator = ":"}
            ' Hours of 24 or more carry into the next day. Minutes are added as given, so a stored
            ' 90 gives 0 hours and 90 minutes and lands at 01:30.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(hours).AddMinutes(minutes)

            ' The duration row goes into the same variable. The start time no longer needs it
            ' because it has already been applied to the picker.
            scheduletime = Convert.ToUInt32(Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(23).Item(3)))
            ' Duration uses the same HHMM split: 230 gives 2 hours and 30 minutes.
            frmModule.udSchedDurationHrs1.Value = Convert.ToUInt16(scheduletime \ 100)
            ' Minutes are not capped at 59 here. A stored 275 gives 2 hours and 75 minutes, and
            ' whether it loads depends on udSchedDurationMins1's Maximum, because a Value out of
            ' range throws. Convert.ToUInt16 of the hours throws OverflowException for any stored
            ' value of 6553600 or more, since that gives more than 65535 hours.
            frmModule.udSchedDurationMins1.Value = Convert.ToUInt16(scheduletime Mod 100)
            ' Row 24 closes the first schedule. Rows 25, 26, 28, 29 and 30 of the second schedule
            ' sit six rows after rows 19, 20, 22, 23 and 24 of the first, in the same order.
            frmModule.chSchdLoadEn1.CheckState = FileSavingDataSet.Tables(0).Rows(24).Item(3)


            frmModule.cbSchedEnable2.CheckState = FileSavingDataSet.Tables(0).Rows(25).Item(3)
            ' As in the first schedule, the occurrence has to be assigned before the If below. The
            ' test reads the index back from the combo, not from the row, so a stored -1 ends up
            ' in the Else branch.
            frmModule.cbShedOccur2.SelectedIndex = FileSavingDataSet.Tables(0).Rows(26).Item(3)

            If frmModule.cbShedOccur2.SelectedIndex = 0 Then
                frmModule.lblSchdDailyNote2.Text = "Runs Everyday"
            ElseIf frmModule.cbShedOccur2.SelectedIndex = 1 Then
                ' In this schedule the day row is the literal 27, for both the weekday index and
                ' the month day, and row 27 also supplies the month day's factor.
                frmModule.cbSchedulerWeekDay2.SelectedIndex = FileSavingDataSet.Tables(0).Rows(27).Item(3)
            Else
                ' The day of the month is stored scaled, and dividing by the row 27 factor gives
                ' the day shown.
                frmModule.udSchedulerMonthDay2.Value = Convert.ToUInt32(Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(27).Item(3)) / Parameter_array_SGC421_R3(27, 5))
            End If


            ' Same split as the first schedule, and hours and minutes are reused: a stored 930
            ' gives 9 and 30, which puts the picker at 09:30.
            scheduletime = Convert.ToUInt32(Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(28).Item(3)))
            hours = scheduletime \ 100
            minutes = scheduletime Mod 100
            ' Today is midnight of the current date, so the picker's date part is the day of the
            ' load and only its time of day comes from the file.
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(hours).AddMinutes(minutes)

            scheduletime = Convert.ToUInt32(Convert.ToDouble(FileSavingDataSet.Tables(0).Rows(29).Item(3)))
            frmModule.udSchedDurationHrs2.Value = Convert.ToUInt16(scheduletime \ 100)
            ' The second duration follows the same rules as the first: minutes come from Mod 100
            ' without a 59 cap, and each up-down control's range decides whether the value loads.
            frmModule.udSchedDurationMins2.Value = Convert.ToUInt16(scheduletime Mod 100)
            frmModule.chSchdLoadEn2.CheckState = FileSavingDataSet.Tables(0).Rows(30).Item(3)


            frmModule.chBtsEn.CheckState = FileSavingDataSet.Tables(0).Rows(12).Item(3)
            ' The stored value is divided by the row's factor: 480 with a factor of 10 shows as
            ' 48.
            frmModule.udBtsTh.Value = FileSavingDataSet.Tables(0).Rows(13).Item(3) / Parameter_array_SGC421_R3(13, 5)
            ' The delay in row 14, the duration in row 15 and the cyclic off and on times in rows
            ' 17 and 18 go to Value as stored with no factor. Only the threshold in row 13 is
            ' divided.
            frmModule.udBtsDelay.Value = FileSavingDataSet.Tables(0).Rows(14).Item(3)
            frmModule.udBtsDGDuratn.Value = FileSavingDataSet.Tables(0).Rows(15).Item(3)
            frmModule.cbCyclicDGMode.CheckState = FileSavingDataSet.Tables(0).Rows(16).Item(3)
            frmModule.udCyclicDGModeOff.Value = FileSavingDataSet.Tables(0).Rows(17).Item(3)
            frmModule.udCyclicDGModeOn.Value = FileSavingDataSet.Tables(0).Rows(18).Item(3)

            ' NightMode start time is stored in 4-digit number, HHMM. For e.g., 2:35 PM will be stored as 1435 
            ' We then break it into hours and minutes

            frmModule.chNightModeEnable.CheckState = FileSavingDataSet.Tables(0).Rows(31).Item(3)

            ' These are fields declared outside this function, so the split start time is still
            ' held after it returns.
            NightModeStartTime = FileSavingDataSet.Tables(0).Rows(32).Item(3)
            ' The night mode value is split the same way as the schedule times: a stored 2230
            ' gives hour 22 and minute 30 in these fields.
            NightModeStartHour = NightModeStartTime \ 100
            NightModeStartMin = NightModeStartTime Mod 100
            ' A DateTimePicker throws when it is given a Value outside its MinDate and MaxDate,
            ' and that would end the load here. The same applies to the two schedule start pickers
            ' above.
            frmModule.dpNIghtModeStartTime.Value = Today.AddHours(NightModeStartHour).AddMinutes(NightModeStartMin)

            ' The off duration goes in unscaled, unlike the timer, generator and mains values
            ' further down, which are each divided by their row's factor.
            frmModule.udNIghtModeOffDuration.Value = FileSavingDataSet.Tables(0).Rows(33).Item(3)


            'Initialize Digital Inputs Page
            '----------------------------------------------------
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(34).Item(3), 48)
            ' Every digital input uses the same second arguments: 48 for source, 166 for polarity,
            ' 157 for action and 55 for activation. Each input takes five consecutive rows, from
            ' 34 for input A to 74 for input 2I, with the delay last.
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(35).Item(3), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(36).Item(3), 157)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(37).Item(3), 55)
            ' Each input's delay is the fifth row of its block and goes in as stored. Counting
            ' input A as 0, input k starts at row 34 + 5k: input E starts at 34 + 20 = 54 and
            ' input 2I at 34 + 40 = 74.
            DigitalInputs.udDIADelay.Value = FileSavingDataSet.Tables(0).Rows(38).Item(3)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(39).Item(3), 48)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(40).Item(3), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(41).Item(3), 157)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(42).Item(3), 55)
            DigitalInputs.udDIBDelay.Value = FileSavingDataSet.Tables(0).Rows(43).Item(3)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(44).Item(3), 48)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(45).Item(3), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(46).Item(3), 157)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(47).Item(3), 55)
            DigitalInputs.udDICDelay.Value = FileSavingDataSet.Tables(0).Rows(48).Item(3)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(49).Item(3), 48)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(50).Item(3), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(51).Item(3), 157)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(52).Item(3), 55)
            DigitalInputs.udDIDDelay.Value = FileSavingDataSet.Tables(0).Rows(53).Item(3)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(54).Item(3), 48)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(55).Item(3), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(56).Item(3), 157)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(57).Item(3), 55)
            DigitalInputs.udDIEDelay.Value = FileSavingDataSet.Tables(0).Rows(58).Item(3)


            ' The naming changes from single letters to 2F, 2G, 2H and 2I, but the five-row stride
            ' does not. 2F is the sixth block and starts at 34 + 25 = 59.
            DigitalInputs.cbDI2FSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(59).Item(3), 48)
            DigitalInputs.cbDI2FPolarity.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(60).Item(3), 166)
            DigitalInputs.cbDI2FAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(61).Item(3), 157)
            DigitalInputs.cbDI2FActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(62).Item(3), 55)
            DigitalInputs.udDI2FDelay.Value = FileSavingDataSet.Tables(0).Rows(63).Item(3)

            DigitalInputs.cbDI2GSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(64).Item(3), 48)
            DigitalInputs.cbDI2GPolarity.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(65).Item(3), 166)
            DigitalInputs.cbDI2GAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(66).Item(3), 157)
            DigitalInputs.cbDI2GActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(67).Item(3), 55)
            DigitalInputs.udDI2GDelay.Value = FileSavingDataSet.Tables(0).Rows(68).Item(3)

            DigitalInputs.cbDI2HSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(69).Item(3), 48)
            DigitalInputs.cbDI2HPolarity.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(70).Item(3), 166)
            DigitalInputs.cbDI2HAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(71).Item(3), 157)
            DigitalInputs.cbDI2HActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(72).Item(3), 55)
            DigitalInputs.udDI2HDelay.Value = FileSavingDataSet.Tables(0).Rows(73).Item(3)

            DigitalInputs.cbDI2ISource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(74).Item(3), 48)
            DigitalInputs.cbDI2IPolarity.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(75).Item(3), 166)
            DigitalInputs.cbDI2IAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(76).Item(3), 157)
            DigitalInputs.cbDI2IActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(77).Item(3), 55)
            ' Row 78, the delay of input 2I, is the last digital input row. The sensor page starts
            ' at row 79.
            DigitalInputs.udDI2IDelay.Value = FileSavingDataSet.Tables(0).Rows(78).Item(3)

            'Initialize Input Sensor Calib Page
            '----------------------------------------------------

            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(79).Item(3), 65)
            ' The sensor inputs reuse the digital input arguments 48, 166, 157 and 55 for their
            ' source, polarity, action and activation.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(80).Item(3), 48)
            ' The resistive LOP group is a source selection in row 79, then a five-row digital
            ' input block in rows 80 to 84 laid out like the ones above, then a circuit fault
            ' action in row 85.
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(81).Item(3), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(82).Item(3), 157)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(83).Item(3), 55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = FileSavingDataSet.Tables(0).Rows(84).Item(3)
            ' Row 85 ends the scalar part of this group. Rows 86 to 105 hold its curve, which the
            ' loop further down reads.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(85).Item(3), 157)

            ' The FLS group starts at row 106, right after the LOP curve. Its scalars run to row
            ' 120 and its curve fills rows 121 to 140.
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(106).Item(3), 67)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(107).Item(3), 48)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(108).Item(3), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(109).Item(3), 157)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(110).Item(3), 55)
            ' Unlike the other input delays on this page, this delay is divided by its factor.
            InputSensorCalib.udDIHDelay.Value = FileSavingDataSet.Tables(0).Rows(111).Item(3) / Parameter_array_SGC421_R3(111, 5)
            InputSensorCalib.chFlsShutdownEnable.CheckState = FileSavingDataSet.Tables(0).Rows(112).Item(3)
            ' A zero factor makes this line throw, either in the division itself or when the
            ' infinite quotient is converted to the control's Decimal Value. That failure applies
            ' to every divided assignment in this function.
            InputSensorCalib.udFuelShutThresh.Value = FileSavingDataSet.Tables(0).Rows(113).Item(3) / Parameter_array_SGC421_R3(113, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = FileSavingDataSet.Tables(0).Rows(114).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = FileSavingDataSet.Tables(0).Rows(115).Item(3) / Parameter_array_SGC421_R3(115, 5)
            ' The capacity in row 116 and the theft threshold in row 118 are divided by their own
            ' rows' factors. For example, a factor of 10 turns a stored 250 into 25.
            InputSensorCalib.udFuelCap.Value = FileSavingDataSet.Tables(0).Rows(116).Item(3) / Parameter_array_SGC421_R3(116, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = FileSavingDataSet.Tables(0).Rows(117).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = FileSavingDataSet.Tables(0).Rows(118).Item(3) / Parameter_array_SGC421_R3(118, 5)
            InputSensorCalib.cbFuelAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(119).Item(3), 157)
            ' Row 120 is the last FLS scalar and uses 204, an argument used nowhere else in this
            ' function.
            InputSensorCalib.cbFlsReference.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(120).Item(3), 204)

            ' The engine temperature group uses source 141, a digital input block in 142 to 146,
            ' fault action 147 and a curve in 148 to 167. The source is loaded again near the end
            ' of the engine page when the engine type conditions hold.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(141).Item(3), 87)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(142).Item(3), 48)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(143).Item(3), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(144).Item(3), 157)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(145).Item(3), 55)
            ' The delay goes in as stored, while the threshold rows of the sensor groups are
            ' divided by their factors.
            InputSensorCalib.udEngineTempDIDelay.Value = FileSavingDataSet.Tables(0).Rows(146).Item(3)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(147).Item(3), 157)

            ' The S1 group runs from 168 to 183, with its curve at 184 to 203. Row 179, its
            ' circuit fault action, is skipped here because the combo it goes to depends on the
            ' selection made on this line.
            InputSensorCalib.cbS1SensorSelection.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(168).Item(3), 76)
            InputSensorCalib.cbDIMSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(169).Item(3), 48)
            InputSensorCalib.cbDIMPolarity.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(170).Item(3), 166)
            InputSensorCalib.cbDIMAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(171).Item(3), 157)
            InputSensorCalib.cbDIMActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(172).Item(3), 55)
            InputSensorCalib.udDIMDelay.Value = FileSavingDataSet.Tables(0).Rows(173).Item(3)
            InputSensorCalib.cbS1AuxThresholdType.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(174).Item(3), 203)
            InputSensorCalib.chS1AuxShutdownEnable.CheckState = FileSavingDataSet.Tables(0).Rows(175).Item(3)
            InputSensorCalib.udS1AuxShutdownThreshold.Value = FileSavingDataSet.Tables(0).Rows(176).Item(3) / Parameter_array_SGC421_R3(176, 5)
            InputSensorCalib.chS1AuxWarningEnable.CheckState = FileSavingDataSet.Tables(0).Rows(177).Item(3)
            InputSensorCalib.udS1AuxWarningThreshold.Value = FileSavingDataSet.Tables(0).Rows(178).Item(3) / Parameter_array_SGC421_R3(178, 5)
            ' Rows 180 to 183 load whatever the S1 selection is, unlike row 179 and the S1 curve,
            ' which depend on it.
            InputSensorCalib.udS1ShelterHighThreshold.Value = FileSavingDataSet.Tables(0).Rows(180).Item(3) / Parameter_array_SGC421_R3(180, 5)
            InputSensorCalib.udS1ShelterLowThreshold.Value = FileSavingDataSet.Tables(0).Rows(181).Item(3) / Parameter_array_SGC421_R3(181, 5)
            InputSensorCalib.udS1ShelterMonitoringDelay.Value = FileSavingDataSet.Tables(0).Rows(182).Item(3) / Parameter_array_SGC421_R3(182, 5)
            InputSensorCalib.udS1ShelterDGRunDuration.Value = FileSavingDataSet.Tables(0).Rows(183).Item(3) / Parameter_array_SGC421_R3(183, 5)


            ' The S2 group runs from 204 to 215 and its curve from 216 to 235. Unlike S3 and S4,
            ' its fault action in row 215 always uses 157 and does not depend on the selection.
            InputSensorCalib.cbS2SensorSelection.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(204).Item(3), 63)
            InputSensorCalib.cbDINSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(205).Item(3), 48)
            InputSensorCalib.cbDINPolarity.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(206).Item(3), 166)
            InputSensorCalib.cbDINAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(207).Item(3), 157)
            InputSensorCalib.cbDINActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(208).Item(3), 55)
            InputSensorCalib.udDINDelay.Value = FileSavingDataSet.Tables(0).Rows(209).Item(3)
            InputSensorCalib.cbS2ThresholdType.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(210).Item(3), 203)
            InputSensorCalib.chS2ShutdownEnable.CheckState = FileSavingDataSet.Tables(0).Rows(211).Item(3)
            InputSensorCalib.udS2ShutdownThreshold.Value = FileSavingDataSet.Tables(0).Rows(212).Item(3) / Parameter_array_SGC421_R3(212, 5)
            InputSensorCalib.chS2WarningEnable.CheckState = FileSavingDataSet.Tables(0).Rows(213).Item(3)
            InputSensorCalib.udS2WarningThreshold.Value = FileSavingDataSet.Tables(0).Rows(214).Item(3) / Parameter_array_SGC421_R3(214, 5)
            InputSensorCalib.cbS2CircuitFaultAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(215).Item(3), 157)


            ' The selection set here is read back three times later: for the fault action of row
            ' 247, for the curve in rows 248 to 267, and again inside the engine page reload.
            InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(236).Item(3), 85)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(237).Item(3), 48)
            InputSensorCalib.cbDIOPolarity.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(238).Item(3), 166)
            InputSensorCalib.cbDIOAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(239).Item(3), 157)
            InputSensorCalib.cbDIOActivation.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(240).Item(3), 55)
            InputSensorCalib.udDIODelay.Value = FileSavingDataSet.Tables(0).Rows(241).Item(3)
            InputSensorCalib.cbS3ThresholdType.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(242).Item(3), 203)
            InputSensorCalib.chLOPCurShtEn.CheckState = FileSavingDataSet.Tables(0).Rows(243).Item(3)
            InputSensorCalib.udLOPCurShtThresh.Value = FileSavingDataSet.Tables(0).Rows(244).Item(3) / Parameter_array_SGC421_R3(244, 5)
            InputSensorCalib.chLOPCurWarnEn.CheckState = FileSavingDataSet.Tables(0).Rows(245).Item(3)
            ' Row 247 is held back until after this line. Its second argument depends on
            ' cbLOPCurrSelectn, which the statements above have already set.
            InputSensorCalib.udLOPCurWarnThresh.Value = FileSavingDataSet.Tables(0).Rows(246).Item(3) / Parameter_array_SGC421_R3(246, 5)

            ' This must come after the sensor selection from row 236 is set. "4-20mA Sensor" and
            ' "Lube Oil Pressure" load the fault action with 163, and every other selection uses
            ' 157.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "4-20mA Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                ' If no item is selected, neither name matches, so the Else branch loads row 247
                ' with 157.
                InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(247).Item(3), 163)
            Else
                InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(247).Item(3), 157)
            End If


            ' The S4 group runs from 268 to 279, with its curve in rows 280 to 299. Row 279 is
            ' loaded below, after the threshold rows.
            InputSensorCalib.cbS4SensorSelection.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(268).Item(3), 86)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(269).Item(3), 48)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(270).Item(3), 166)
            InputSensorCalib.cbS4DigitalInputAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(271).Item(3), 157)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(272).Item(3), 55)
            InputSensorCalib.udS4DigitalInputDelay.Value = FileSavingDataSet.Tables(0).Rows(273).Item(3)
            InputSensorCalib.cbS4ThresholdType.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(274).Item(3), 203)
            InputSensorCalib.chS4ShutdownEnable.CheckState = FileSavingDataSet.Tables(0).Rows(275).Item(3)
            InputSensorCalib.udS4ShutdownThreshold.Value = FileSavingDataSet.Tables(0).Rows(276).Item(3) / Parameter_array_SGC421_R3(276, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = FileSavingDataSet.Tables(0).Rows(277).Item(3)
            InputSensorCalib.udS4WarningThreshold.Value = FileSavingDataSet.Tables(0).Rows(278).Item(3) / Parameter_array_SGC421_R3(278, 5)

            ' Here only "4-20mA Sensor" takes 163; "S4 Sensor", "0-5V Sensor" and the rest use
            ' 157.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "4-20mA Sensor" Then
                ' The test uses the S4 selection set at the top of this group.
                InputSensorCalib.cbS4CircuitFaultAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(279).Item(3), 163)
            Else
                InputSensorCalib.cbS4CircuitFaultAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(279).Item(3), 157)
            End If



            ' Each curve has 10 points stored as interleaved x and y rows: point i uses rows base
            ' + 2i and base + 2i + 1. For the LOP curve, point 9 is rows 104 and 105, just before
            ' the FLS source on row 106. The FLS, engine temperature and S2 curves start at 121,
            ' 148 and 216. Each ends 19 rows later, just before the next block's selection row at
            ' 141, 168 and 236.
            For i As Integer = 0 To 9
                ' The x values are shown as stored; only the y values are divided by their row's
                ' factor.
                InputSensorCalib.tbLOPx(i).Text = FileSavingDataSet.Tables(0).Rows(86 + (i * 2)).Item(3).ToString
                ' The quotient's ToString follows the current culture, so 2.5 shows as 2,5 where
                ' the decimal separator is a comma. The same is true for every scaled curve value
                ' in this function.
                InputSensorCalib.tbLOPy(i).Text = (FileSavingDataSet.Tables(0).Rows(87 + (i * 2)).Item(3) / Parameter_array_SGC421_R3(87 + (i * 2), 5)).ToString

                ' Point 0 of the engine temperature curve is rows 148 and 149, and point 9 is rows
                ' 166 and 167.
                InputSensorCalib.tbETx(i).Text = FileSavingDataSet.Tables(0).Rows(148 + (i * 2)).Item(3).ToString
                ' Engine temperature y values are stored offset by 273, as in Kelvin, so 358 shows
                ' as 85.
                InputSensorCalib.tbETy(i).Text = (FileSavingDataSet.Tables(0).Rows(149 + (i * 2)).Item(3) - 273).ToString

                ' For FLS, point 0 is rows 121 and 122, and point 9 is rows 139 and 140.
                InputSensorCalib.tbFLSx(i).Text = FileSavingDataSet.Tables(0).Rows(121 + (i * 2)).Item(3).ToString
                InputSensorCalib.tbFLSy(i).Text = (FileSavingDataSet.Tables(0).Rows(122 + (i * 2)).Item(3) / Parameter_array_SGC421_R3(122 + (i * 2), 5)).ToString

                ' For S2, point 9 is rows 234 and 235, and the current input selection follows at
                ' 236.
                InputSensorCalib.tbS2x(i).Text = FileSavingDataSet.Tables(0).Rows(216 + (i * 2)).Item(3).ToString
                InputSensorCalib.tbS2y(i).Text = (FileSavingDataSet.Tables(0).Rows(217 + (i * 2)).Item(3) / Parameter_array_SGC421_R3(217 + (i * 2), 5)).ToString


            Next

            ' The S1 curve in rows 184 to 203 is loaded only for "S1 Sensor" and "Shelter
            ' Temperature Sensor". For any other selection the tbS1 boxes keep whatever they held.
            ' The fault action in row 179 goes to pS1ShelterCktFaultAction for the shelter sensor
            ' and to cbS1AuxCircuitFaultAction otherwise.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                ' Row 179 is read in every branch of this If. The selection only decides which
                ' combo receives it, so a table without that row fails here whatever the selection
                ' is.
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(179).Item(3), 157)
                For i As Integer = 0 To 9
                    ' The x values go in as stored. Only the y values are scaled, here by a fixed
                    ' 10 rather than a factor from Parameter_array_SGC421_R3.
                    InputSensorCalib.tbS1x(i).Text = FileSavingDataSet.Tables(0).Rows(184 + (i * 2)).Item(3).ToString
                    ' S1 y values are stored in tenths, so 255 shows as 25.5.
                    InputSensorCalib.tbS1y(i).Text = FileSavingDataSet.Tables(0).Rows(185 + (i * 2)).Item(3) / 10
                Next
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                ' For the shelter sensor the fault action goes to a different combo with the same
                ' 157 argument. The y values below are offset by 273 instead of divided by 10, so
                ' a stored 298 shows as 25.
                InputSensorCalib.pS1ShelterCktFaultAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(179).Item(3), 157)
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS1x(i).Text = FileSavingDataSet.Tables(0).Rows(184 + (i * 2)).Item(3).ToString
                    InputSensorCalib.tbS1y(i).Text = FileSavingDataSet.Tables(0).Rows(185 + (i * 2)).Item(3) - 273 'temp is stored in Kelvin
                Next

            Else
                ' Any other selection loads only the fault action. The tbS1 boxes keep their
                ' previous text.
                InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(179).Item(3), 157)
            End If


            ' The current input curve in rows 248 to 267 is loaded only for these three selections
            ' and "0-5V Sensor". For any other selection the boxes are left as they were.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "4-20mA Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                ' "S3 Sensor" loads the curve here, but its fault action above used 157, because
                ' it is not one of the two names that select 163.
                For i As Integer = 0 To 9
                    InputSensorCalib.tbLOPCurrx(i).Text = FileSavingDataSet.Tables(0).Rows(248 + (i * 2)).Item(3).ToString
                    ' The y values are scaled by their own rows' factors. For example, point 0
                    ' uses the factor of row 249 and point 9 the factor of row 267.
                    InputSensorCalib.tbLOPCurry(i).Text = (FileSavingDataSet.Tables(0).Rows(249 + (i * 2)).Item(3) / Parameter_array_SGC421_R3(249 + (i * 2), 5)).ToString
                Next
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                For i As Integer = 0 To 9
                    ' For "0-5V Sensor" the x values are stored in tenths, so 25 shows as 2.5. The
                    ' other selections show x as stored.
                    InputSensorCalib.tbLOPCurrx(i).Text = FileSavingDataSet.Tables(0).Rows(248 + (i * 2)).Item(3) / 10

                    InputSensorCalib.tbLOPCurry(i).Text = (FileSavingDataSet.Tables(0).Rows(249 + (i * 2)).Item(3) / Parameter_array_SGC421_R3(249 + (i * 2), 5)).ToString
                Next
            End If

            ' Same pattern for S4 on rows 280 to 299, the last rows before the outputs block at
            ' 300.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Or InputSensorCalib.cbS4SensorSelection.SelectedItem = "4-20mA Sensor" Then
                ' For "S4 Sensor" and "4-20mA Sensor" the x values go in as stored. Only "0-5V
                ' Sensor" divides x by 10, in the branch below.
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = FileSavingDataSet.Tables(0).Rows(280 + (i * 2)).Item(3).ToString
                    InputSensorCalib.tbS4y(i).Text = (FileSavingDataSet.Tables(0).Rows(281 + (i * 2)).Item(3) / Parameter_array_SGC421_R3(281 + (i * 2), 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For i As Integer = 0 To 9
                    ' The quotient is assigned straight to Text, so it is converted to a string in
                    ' the current culture: a stored 25 shows as 2.5 or 2,5.
                    InputSensorCalib.tbS4x(i).Text = FileSavingDataSet.Tables(0).Rows(280 + (i * 2)).Item(3) / 10
                    InputSensorCalib.tbS4y(i).Text = (FileSavingDataSet.Tables(0).Rows(281 + (i * 2)).Item(3) / Parameter_array_SGC421_R3(281 + (i * 2), 5)).ToString
                Next
            End If

            'Initialize Outputs Page
            '----------------------------------------------------

            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(300).Item(3), 145)
            ' Each output uses a pair of rows, with the source on the even row from 300 to 316 and
            ' the polarity on the next odd row.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(302).Item(3), 145)
            ' Counting from 0, output k has its source at row 300 + 2k and its polarity at 301 +
            ' 2k. The ninth output, cbDOPfcB, therefore uses rows 316 and 317.
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(304).Item(3), 145)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(306).Item(3), 145)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(308).Item(3), 145)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(310).Item(3), 145)
            frmOutputs.cbDOGSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(312).Item(3), 145)
            frmOutputs.cbDOPfcASource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(314).Item(3), 145)
            frmOutputs.cbDOPfcBSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(316).Item(3), 145)

            ' Output polarity uses 167, not the 166 used for inputs.
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(301).Item(3), 167)
            ' All nine sources are set before any polarity, so the statements run 300, 302 and up
            ' to 316, then 301, 303 and up to 317.
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(303).Item(3), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(305).Item(3), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(307).Item(3), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(309).Item(3), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(311).Item(3), 167)
            frmOutputs.cbDOGPol.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(313).Item(3), 167)
            frmOutputs.cbDOPfcAPol.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(315).Item(3), 167)
            frmOutputs.cbDOPfcBPol.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(317).Item(3), 167)

            'Initialize Timers Page 
            '----------------------------------------------------
            frmTimers.udCrankTime.Value = FileSavingDataSet.Tables(0).Rows(318).Item(3) / Parameter_array_SGC421_R3(318, 5)
            ' Every timer value is divided by its row's factor.
            frmTimers.udCrankRest.Value = FileSavingDataSet.Tables(0).Rows(319).Item(3) / Parameter_array_SGC421_R3(319, 5)
            ' The timer rows run from the crank time in 318 to the transition time in 330. Every
            ' timer is divided by its own row's factor, so a stored 150 with a factor of 10 shows
            ' as 15.
            frmTimers.udManStartDelay.Value = FileSavingDataSet.Tables(0).Rows(320).Item(3) / Parameter_array_SGC421_R3(320, 5)
            frmTimers.udAutoStartDelay.Value = FileSavingDataSet.Tables(0).Rows(321).Item(3) / Parameter_array_SGC421_R3(321, 5)
            frmTimers.udMonOn.Value = FileSavingDataSet.Tables(0).Rows(322).Item(3) / Parameter_array_SGC421_R3(322, 5)
            frmTimers.udMainsTrans.Value = FileSavingDataSet.Tables(0).Rows(323).Item(3) / Parameter_array_SGC421_R3(323, 5)
            frmTimers.udGenTrans.Value = FileSavingDataSet.Tables(0).Rows(324).Item(3) / Parameter_array_SGC421_R3(324, 5)
            frmTimers.udWarmUpDelay.Value = FileSavingDataSet.Tables(0).Rows(325).Item(3) / Parameter_array_SGC421_R3(325, 5)
            frmTimers.udReturnDelay.Value = FileSavingDataSet.Tables(0).Rows(326).Item(3) / Parameter_array_SGC421_R3(326, 5)
            frmTimers.udCoolTime.Value = FileSavingDataSet.Tables(0).Rows(327).Item(3) / Parameter_array_SGC421_R3(327, 5)
            frmTimers.udStopSol.Value = FileSavingDataSet.Tables(0).Rows(329).Item(3) / Parameter_array_SGC421_R3(329, 5)
            ' Rows 328 and 329 are read out of control order here: 328 is udFailStop and 329 is
            ' udStopSol.
            frmTimers.udFailStop.Value = FileSavingDataSet.Tables(0).Rows(328).Item(3) / Parameter_array_SGC421_R3(328, 5)
            frmTimers.udTransTime.Value = FileSavingDataSet.Tables(0).Rows(330).Item(3) / Parameter_array_SGC421_R3(330, 5)

            ' The six module timers ud1 to ud6 map to rows 331 to 336 in order, with the same
            ' per-row division.
            frmTimers.ud1ModuleTimers.Value = FileSavingDataSet.Tables(0).Rows(331).Item(3) / Parameter_array_SGC421_R3(331, 5)
            frmTimers.ud2ModuleTimers.Value = FileSavingDataSet.Tables(0).Rows(332).Item(3) / Parameter_array_SGC421_R3(332, 5)
            frmTimers.ud3ModuleTimers.Value = FileSavingDataSet.Tables(0).Rows(333).Item(3) / Parameter_array_SGC421_R3(333, 5)
            frmTimers.ud4ModuleTimers.Value = FileSavingDataSet.Tables(0).Rows(334).Item(3) / Parameter_array_SGC421_R3(334, 5)
            frmTimers.ud5ModuleTimers.Value = FileSavingDataSet.Tables(0).Rows(335).Item(3) / Parameter_array_SGC421_R3(335, 5)
            frmTimers.ud6ModuleTimers.Value = FileSavingDataSet.Tables(0).Rows(336).Item(3) / Parameter_array_SGC421_R3(336, 5)

            ''Initialize Generator Page
            ''----------------------------------------------------

            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Convert.ToInt16(FileSavingDataSet.Tables(0).Rows(337).Item(3)))
            ' Both radio buttons come from row 337. Any non-zero value selects Yes and zero
            ' selects No.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Convert.ToInt16(FileSavingDataSet.Tables(0).Rows(337).Item(3)))
            ' Row 337 above went through Convert.ToInt16, which throws for a value outside -32768
            ' to 32767 or for text that is not a whole number. Such a value ends the load before
            ' the pole count on this line is read.
            frmGenerator.cbPoles.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(338).Item(3), 172)
            ' The AC system uses 194, the same argument the mains page uses for cbMainsSys11.
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(339).Item(3), 194)

            frmGenerator.udLoadVolt.Value = FileSavingDataSet.Tables(0).Rows(340).Item(3) / Parameter_array_SGC421_R3(340, 5)
            frmGenerator.udLoadFreq.Value = FileSavingDataSet.Tables(0).Rows(341).Item(3) / Parameter_array_SGC421_R3(341, 5)
            ' Row 342 is a CheckState and row 343 is a phase rotation action with 157. The mains
            ' equivalent further down uses 156 instead.
            frmGenerator.chAltPhRevDetection.CheckState = FileSavingDataSet.Tables(0).Rows(342).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(343).Item(3), 157)
            frmGenerator.cbLMAutoLoadTfr.CheckState = FileSavingDataSet.Tables(0).Rows(344).Item(3)
            frmGenerator.chAltWaveDetection.CheckState = FileSavingDataSet.Tables(0).Rows(345).Item(3)
            frmGenerator.chUVShut.CheckState = FileSavingDataSet.Tables(0).Rows(346).Item(3)
            frmGenerator.udUVShutTh.Value = FileSavingDataSet.Tables(0).Rows(347).Item(3) / Parameter_array_SGC421_R3(347, 5)
            ' The over-voltage shutdown in rows 350 and 351 is read before the under-voltage
            ' warning in rows 348 and 349. Each control still takes its value from its own row.
            frmGenerator.chOVShut.CheckState = FileSavingDataSet.Tables(0).Rows(350).Item(3)
            frmGenerator.udOVShutTh.Value = FileSavingDataSet.Tables(0).Rows(351).Item(3) / Parameter_array_SGC421_R3(351, 5)
            ' Generator limits are grouped by row as shutdown, then warning, for each limit.
            ' Under-voltage uses 346 to 349, over-voltage 350 to 353, under-frequency 354 to 357
            ' and over-frequency 358 to 361.
            frmGenerator.chUVWar.CheckState = FileSavingDataSet.Tables(0).Rows(348).Item(3)
            frmGenerator.udUVWarTh.Value = FileSavingDataSet.Tables(0).Rows(349).Item(3) / Parameter_array_SGC421_R3(349, 5)
            frmGenerator.chOVWar.CheckState = FileSavingDataSet.Tables(0).Rows(352).Item(3)
            frmGenerator.udOVWarTh.Value = FileSavingDataSet.Tables(0).Rows(353).Item(3) / Parameter_array_SGC421_R3(353, 5)
            frmGenerator.chUFShut.CheckState = FileSavingDataSet.Tables(0).Rows(354).Item(3)
            frmGenerator.udUFShutTh.Value = FileSavingDataSet.Tables(0).Rows(355).Item(3) / Parameter_array_SGC421_R3(355, 5)
            ' The over-frequency shutdown in rows 358 and 359 likewise comes before the
            ' under-frequency warning in rows 356 and 357.
            frmGenerator.chOFShut.CheckState = FileSavingDataSet.Tables(0).Rows(358).Item(3)
            frmGenerator.udOFShutTh.Value = FileSavingDataSet.Tables(0).Rows(359).Item(3) / Parameter_array_SGC421_R3(359, 5)
            frmGenerator.chUFWar.CheckState = FileSavingDataSet.Tables(0).Rows(356).Item(3)
            frmGenerator.udUFWarTh.Value = FileSavingDataSet.Tables(0).Rows(357).Item(3) / Parameter_array_SGC421_R3(357, 5)
            frmGenerator.chOFWar.CheckState = FileSavingDataSet.Tables(0).Rows(360).Item(3)
            frmGenerator.udOFWarTh.Value = FileSavingDataSet.Tables(0).Rows(361).Item(3) / Parameter_array_SGC421_R3(361, 5)
            ' Rows 362 to 366 hold the CT primary, the overcurrent action, threshold and delay,
            ' and the CT location, which uses 169.
            frmGenerator.udCTPri.Value = FileSavingDataSet.Tables(0).Rows(362).Item(3) / Parameter_array_SGC421_R3(362, 5)
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(363).Item(3), 157)
            frmGenerator.udOCTh.Value = FileSavingDataSet.Tables(0).Rows(364).Item(3) / Parameter_array_SGC421_R3(364, 5)
            frmGenerator.udOCDelay.Value = FileSavingDataSet.Tables(0).Rows(365).Item(3) / Parameter_array_SGC421_R3(365, 5)
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(366).Item(3), 169)

            ' The fan and earth current settings are rows 367 to 373. Their monitoring selection
            ' uses 206, and both high and low actions use 157.
            frmGenerator.cbFanEarthCurrentMonitoring.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(367).Item(3), 206)
            frmGenerator.udFanCtRatio.Value = FileSavingDataSet.Tables(0).Rows(368).Item(3) / Parameter_array_SGC421_R3(368, 5)
            frmGenerator.cbFanHighAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(369).Item(3), 157)
            frmGenerator.udFanHighThreshold.Value = FileSavingDataSet.Tables(0).Rows(370).Item(3) / Parameter_array_SGC421_R3(370, 5)
            frmGenerator.udFanCurrDelay.Value = FileSavingDataSet.Tables(0).Rows(371).Item(3) / Parameter_array_SGC421_R3(371, 5)
            frmGenerator.cbFanLowAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(372).Item(3), 157)
            frmGenerator.udFanLowThreshold.Value = FileSavingDataSet.Tables(0).Rows(373).Item(3) / Parameter_array_SGC421_R3(373, 5)
            ' The remaining generator rows are the rating in 374, overload in 375 to 377,
            ' unbalance in 378 to 380 and external overload trip in 381 and 382. Row 382 is the
            ' last generator row.
            frmGenerator.udGenRate.Value = FileSavingDataSet.Tables(0).Rows(374).Item(3) / Parameter_array_SGC421_R3(374, 5)
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(375).Item(3), 157)
            frmGenerator.udLoadMonTh.Value = FileSavingDataSet.Tables(0).Rows(376).Item(3) / Parameter_array_SGC421_R3(376, 5)
            frmGenerator.udOLDelay.Value = FileSavingDataSet.Tables(0).Rows(377).Item(3) / Parameter_array_SGC421_R3(377, 5)
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(378).Item(3), 157)
            frmGenerator.udLoadUnbalTh1.Value = FileSavingDataSet.Tables(0).Rows(379).Item(3) / Parameter_array_SGC421_R3(379, 5)
            frmGenerator.udLoadUnbalDelay1.Value = FileSavingDataSet.Tables(0).Rows(380).Item(3) / Parameter_array_SGC421_R3(380, 5)
            frmGenerator.chExtOLTripEn.CheckState = FileSavingDataSet.Tables(0).Rows(381).Item(3)
            frmGenerator.udExtOLTripThresh.Value = FileSavingDataSet.Tables(0).Rows(382).Item(3) / Parameter_array_SGC421_R3(382, 5)

            ' Initializing Mains Page
            '---------------------------------------------------
            frmMains.chMainsMonEn.CheckState = FileSavingDataSet.Tables(0).Rows(383).Item(3)
            ' The mains page covers rows 383 to 399. Its system combo uses 194, the same argument
            ' as the generator's cbACSys.
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(384).Item(3), 194)
            frmMains.cbMainsPhRevDetection.CheckState = FileSavingDataSet.Tables(0).Rows(385).Item(3)
            ' Mains phase rotation action uses 156, not the 157 used for the other actions.
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(386).Item(3), 156)
            frmMains.chMainsPartialHealthyDetect.CheckState = FileSavingDataSet.Tables(0).Rows(387).Item(3)
            frmMains.chUVEnable.CheckState = FileSavingDataSet.Tables(0).Rows(388).Item(3)
            ' Each mains limit has an enable row followed by a trip row and a return row:
            ' under-voltage 388 to 390, over-voltage 391 to 393, under-frequency 394 to 396 and
            ' over-frequency 397 to 399.
            frmMains.udUVTrip.Value = FileSavingDataSet.Tables(0).Rows(389).Item(3) / Parameter_array_SGC421_R3(389, 5)
            frmMains.udUVReturn.Value = FileSavingDataSet.Tables(0).Rows(390).Item(3) / Parameter_array_SGC421_R3(390, 5)
            frmMains.chOVEnable.CheckState = FileSavingDataSet.Tables(0).Rows(391).Item(3)
            frmMains.udOVTrip.Value = FileSavingDataSet.Tables(0).Rows(392).Item(3) / Parameter_array_SGC421_R3(392, 5)
            frmMains.udOVReturn.Value = FileSavingDataSet.Tables(0).Rows(393).Item(3) / Parameter_array_SGC421_R3(393, 5)
            frmMains.chUFEnable.CheckState = FileSavingDataSet.Tables(0).Rows(394).Item(3)
            frmMains.udUFTrip.Value = FileSavingDataSet.Tables(0).Rows(395).Item(3) / Parameter_array_SGC421_R3(395, 5)
            frmMains.udUFReturn.Value = FileSavingDataSet.Tables(0).Rows(396).Item(3) / Parameter_array_SGC421_R3(396, 5)
            frmMains.chOFEnable.CheckState = FileSavingDataSet.Tables(0).Rows(397).Item(3)
            frmMains.udOFTrip.Value = FileSavingDataSet.Tables(0).Rows(398).Item(3) / Parameter_array_SGC421_R3(398, 5)
            frmMains.udOFReturn.Value = FileSavingDataSet.Tables(0).Rows(399).Item(3) / Parameter_array_SGC421_R3(399, 5)

            ' Initializing Engine Page
            ' --------------------------------------------------

            frmEngine.udStartAttempts.Value = FileSavingDataSet.Tables(0).Rows(400).Item(3) / Parameter_array_SGC421_R3(400, 5)
            ' The engine page covers rows 400 to 465. The start attempt count just above is
            ' divided by its factor like the thresholds, so it loads unchanged only when that
            ' factor is 1.
            frmEngine.chDisOil.CheckState = FileSavingDataSet.Tables(0).Rows(401).Item(3)
            frmEngine.udDisOilTh.Value = FileSavingDataSet.Tables(0).Rows(402).Item(3) / Parameter_array_SGC421_R3(402, 5)
            frmEngine.chPresMonStartSwitch.CheckState = FileSavingDataSet.Tables(0).Rows(403).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = FileSavingDataSet.Tables(0).Rows(404).Item(3)
            frmEngine.chDisOilSwitch.CheckState = FileSavingDataSet.Tables(0).Rows(405).Item(3)
            frmEngine.udPresTranTime.Value = FileSavingDataSet.Tables(0).Rows(406).Item(3) / Parameter_array_SGC421_R3(406, 5)
            frmEngine.udDisFreq.Value = FileSavingDataSet.Tables(0).Rows(407).Item(3) / Parameter_array_SGC421_R3(407, 5)
            frmEngine.udDisSpeed.Value = FileSavingDataSet.Tables(0).Rows(408).Item(3) / Parameter_array_SGC421_R3(408, 5)
            frmEngine.cbChrgAltVolten.CheckState = FileSavingDataSet.Tables(0).Rows(409).Item(3)
            frmEngine.udChrgAltVoltThresh.Value = FileSavingDataSet.Tables(0).Rows(410).Item(3) / Parameter_array_SGC421_R3(410, 5)
            ' Row 411 is loaded here and may be loaded again on cbEngineSpeed after the engine
            ' type and flags in rows 431 to 434 have been set.
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(411).Item(3), 179)
            frmEngine.udTeeth.Value = FileSavingDataSet.Tables(0).Rows(412).Item(3) / Parameter_array_SGC421_R3(412, 5)
            frmEngine.chUSShut.CheckState = FileSavingDataSet.Tables(0).Rows(413).Item(3)
            frmEngine.udUSShutTh.Value = FileSavingDataSet.Tables(0).Rows(414).Item(3) / Parameter_array_SGC421_R3(414, 5)
            frmEngine.udUSShutDelay.Value = FileSavingDataSet.Tables(0).Rows(415).Item(3) / Parameter_array_SGC421_R3(415, 5)
            frmEngine.udOSShutTh.Value = FileSavingDataSet.Tables(0).Rows(416).Item(3) / Parameter_array_SGC421_R3(416, 5)
            frmEngine.udOSShutDelay.Value = FileSavingDataSet.Tables(0).Rows(417).Item(3) / Parameter_array_SGC421_R3(417, 5)
            ' The over-speed rows are 416 to 418. Unlike under-speed in rows 413 to 415, they have
            ' no enable row.
            frmEngine.udOvrSpdLmit2.Value = FileSavingDataSet.Tables(0).Rows(418).Item(3) / Parameter_array_SGC421_R3(418, 5)
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(419).Item(3), 157)
            frmEngine.udLowBatTh.Value = FileSavingDataSet.Tables(0).Rows(420).Item(3) / Parameter_array_SGC421_R3(420, 5)
            frmEngine.udLowBatDelay.Value = FileSavingDataSet.Tables(0).Rows(421).Item(3) / Parameter_array_SGC421_R3(421, 5)
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(422).Item(3), 157)
            frmEngine.udHighBatTh.Value = FileSavingDataSet.Tables(0).Rows(423).Item(3) / Parameter_array_SGC421_R3(423, 5)
            frmEngine.udHighBatDelay.Value = FileSavingDataSet.Tables(0).Rows(424).Item(3) / Parameter_array_SGC421_R3(424, 5)
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(425).Item(3), 157)

            frmEngine.udCAFailTh.Value = FileSavingDataSet.Tables(0).Rows(426).Item(3) / Parameter_array_SGC421_R3(426, 5)
            frmEngine.udCADelay.Value = FileSavingDataSet.Tables(0).Rows(427).Item(3) / Parameter_array_SGC421_R3(427, 5)

            ' The preheat time and temperature in rows 428 and 430 go in as stored, with no
            ' factor.
            frmEngine.udPHTime.Value = FileSavingDataSet.Tables(0).Rows(428).Item(3)
            frmEngine.chPHTempEn.CheckState = FileSavingDataSet.Tables(0).Rows(429).Item(3)
            frmEngine.udPHTemp.Value = FileSavingDataSet.Tables(0).Rows(430).Item(3)

            ' The If blocks below compare this combo's SelectedIndex with 0, so it has to be set
            ' before them. It uses 211, an argument that appears nowhere else.
            frmEngine.cbEngNewEngType.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(431).Item(3), 211)
            frmEngine.chEngNewLOP.CheckState = FileSavingDataSet.Tables(0).Rows(432).Item(3)
            frmEngine.chEngNewCoolTemp.CheckState = FileSavingDataSet.Tables(0).Rows(433).Item(3)
            ' Rows 432 to 434 are the three flags tested below. Each If needs both a non-zero
            ' engine type index and its own flag unchecked. A SelectedIndex of -1, meaning no item
            ' matched, also counts as non-zero.
            frmEngine.chEngNewEngSpeed.CheckState = FileSavingDataSet.Tables(0).Rows(434).Item(3)

            ' This runs after cbEngNewEngType and the engine flags have been set, and puts the
            ' stored value from row 411 back on cbEngineSpeed. If setting those engine controls
            ' changes the speed combo, this leaves the file's value in place for a non-zero engine
            ' type with the speed flag unchecked.
            If frmEngine.cbEngNewEngType.SelectedIndex <> 0 And frmEngine.chEngNewEngSpeed.CheckState = CheckState.Unchecked Then
                frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(411).Item(3), 179)
            End If

            ' Repeats the lube oil pressure loads from rows 79 and 236 to 247 on the same
            ' condition. The circuit fault action choice again depends on the sensor selection
            ' made just before it.
            If frmEngine.cbEngNewEngType.SelectedIndex <> 0 And frmEngine.chEngNewLOP.CheckState = CheckState.Unchecked Then
                ' This reloads row 79 and rows 236 and 243 to 247 with the same arguments as the
                ' first time. Rows 237 to 242 and the LOP curve are not reloaded.
                InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(79).Item(3), 65)
                InputSensorCalib.cbLOPCurrSelectn.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(236).Item(3), 85)
                InputSensorCalib.chLOPCurShtEn.CheckState = FileSavingDataSet.Tables(0).Rows(243).Item(3)
                InputSensorCalib.udLOPCurShtThresh.Value = FileSavingDataSet.Tables(0).Rows(244).Item(3) / Parameter_array_SGC421_R3(244, 5)
                InputSensorCalib.chLOPCurWarnEn.CheckState = FileSavingDataSet.Tables(0).Rows(245).Item(3)
                InputSensorCalib.udLOPCurWarnThresh.Value = FileSavingDataSet.Tables(0).Rows(246).Item(3) / Parameter_array_SGC421_R3(246, 5)
                If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "4-20mA Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                    InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(247).Item(3), 163)
                Else
                    InputSensorCalib.cbS3CircuitFaultAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(247).Item(3), 157)
                End If

            End If

            ' Same re-load for the engine temperature source, row 141.
            If frmEngine.cbEngNewEngType.SelectedIndex <> 0 And frmEngine.chEngNewCoolTemp.CheckState = CheckState.Unchecked Then
                ' Only the engine temperature source is reloaded. Rows 142 to 167 keep the values
                ' loaded earlier.
                InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(141).Item(3), 87)
            End If

            ' Rows 435 to 457 are read after the three reload blocks, so none of those conditions
            ' depends on them.
            frmEngine.chEngNewRunHrs.CheckState = FileSavingDataSet.Tables(0).Rows(435).Item(3)
            frmEngine.chEngNewBattVolt.CheckState = FileSavingDataSet.Tables(0).Rows(436).Item(3)
            frmEngine.chEngNewSpeed.CheckState = FileSavingDataSet.Tables(0).Rows(437).Item(3)
            ' The required speed and the two addresses in rows 441 and 442 go in as stored, so
            ' each must already lie within its up-down control's range.
            frmEngine.udEngNewEngReqSpeed.Value = FileSavingDataSet.Tables(0).Rows(438).Item(3)
            frmEngine.chEngNewStartStop.CheckState = FileSavingDataSet.Tables(0).Rows(439).Item(3)
            frmEngine.chEngNewPreheat.CheckState = FileSavingDataSet.Tables(0).Rows(440).Item(3)
            frmEngine.udEngNewEngSGCAddress.Value = FileSavingDataSet.Tables(0).Rows(441).Item(3)
            frmEngine.udEngNewEngECUAddress.Value = FileSavingDataSet.Tables(0).Rows(442).Item(3)
            frmEngine.cbEngNewComFailAct.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(443).Item(3), 157)
            ' Communication failure activation uses 212, while the lamp activations below use 55.
            frmEngine.cbEngNewComFailActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(444).Item(3), 212)
            frmEngine.udEngNewComFailActivDelay.Value = FileSavingDataSet.Tables(0).Rows(445).Item(3)
            ' The amber, red, malfunction and protect lamps each take three rows: an action with
            ' 157, an activation with 55 and a delay as stored, starting at rows 446, 449, 452 and
            ' 455.
            frmEngine.cbEngNewAmberAct.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(446).Item(3), 157)
            frmEngine.cbEngNewAmberActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(447).Item(3), 55)
            frmEngine.udEngNewAmberDelay.Value = FileSavingDataSet.Tables(0).Rows(448).Item(3)
            frmEngine.cbEngNewRedAct.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(449).Item(3), 157)
            frmEngine.cbEngNewRedActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(450).Item(3), 55)
            frmEngine.udEngNewRedDelay.Value = FileSavingDataSet.Tables(0).Rows(451).Item(3)
            frmEngine.cbEngNewMalfunAct.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(452).Item(3), 157)
            frmEngine.cbEngNewMalfunActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(453).Item(3), 55)
            frmEngine.udEngNewMalfunDelay.Value = FileSavingDataSet.Tables(0).Rows(454).Item(3)
            frmEngine.cbEngNewProtectAct.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(455).Item(3), 157)
            frmEngine.cbEngNewProtectActiv.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(456).Item(3), 55)
            frmEngine.udEngNewProtectDelay.Value = FileSavingDataSet.Tables(0).Rows(457).Item(3)

            ' The level limits in rows 458 to 465 come as pairs of an enable row and a threshold
            ' row: low shutdown, low warning, high shutdown, then high warning. Each threshold is
            ' divided by its factor.
            frmEngine.chEngLowLvlShut.CheckState = FileSavingDataSet.Tables(0).Rows(458).Item(3)
            frmEngine.udEngLowLvlShutThresh.Value = FileSavingDataSet.Tables(0).Rows(459).Item(3) / Parameter_array_SGC421_R3(459, 5)
            frmEngine.chEngLowLvlWar.CheckState = FileSavingDataSet.Tables(0).Rows(460).Item(3)
            frmEngine.udEngLowLvlWarThresh.Value = FileSavingDataSet.Tables(0).Rows(461).Item(3) / Parameter_array_SGC421_R3(461, 5)
            frmEngine.chEngHighLvlShut.CheckState = FileSavingDataSet.Tables(0).Rows(462).Item(3)
            frmEngine.udEngHighLvlShutThresh.Value = FileSavingDataSet.Tables(0).Rows(463).Item(3) / Parameter_array_SGC421_R3(463, 5)
            frmEngine.chEngHighLvlWar.CheckState = FileSavingDataSet.Tables(0).Rows(464).Item(3)
            frmEngine.udEngHighLvlWarThresh.Value = FileSavingDataSet.Tables(0).Rows(465).Item(3) / Parameter_array_SGC421_R3(465, 5)

            'Initializing Maintenance Page
            '---------------------------------------------------
            Dim DateTimeFormat As New DateTimeFormatInfo With {
                                        .ShortDatePattern = "dd/MM/yyyy",
                                        .DateSeparator = "/"}
            ' Builds day/month/year from rows 468, 469 and 470 to match the dd/MM/yyyy pattern.
            ' Single-digit parts still parse, so day 5 and month 3 give the fifth of March.
            Dim Dte As String = FileSavingDataSet.Tables(0).Rows(468).Item(3) & "/" & FileSavingDataSet.Tables(0).Rows(469).Item(3) & "/" & FileSavingDataSet.Tables(0).Rows(470).Item(3)
            ' The date string is built from rows 468 to 470 before rows 466 and 467 are loaded,
            ' but it is only parsed when the picker is assigned, two lines down.
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(466).Item(3), 165)
            ' The maintenance hours are divided by their row's factor, while the service due date
            ' is used as stored.
            frmMaintenance.udMnanceHrsValue.Value = FileSavingDataSet.Tables(0).Rows(467).Item(3) / Parameter_array_SGC421_R3(467, 5)
            ' A string that does not form a valid date, or a date outside the picker's
            ' MinDate/MaxDate, throws and fails the load.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(Dte, DateTimeFormat)

            'Governor Setup
            '-------------------------------------------------------
            frmGovernor.cbGovActApp.SelectedIndex = FileSavingDataSet.Tables(0).Rows(471).Item(3)
            ' The actuator application in row 471 and the direction in row 473 are combo positions
            ' taken as SelectedIndex. A stored index beyond the items throws and ends the load.
            ' The speed between them is divided by its factor.
            frmGovernor.udActSpeed1.Value = (FileSavingDataSet.Tables(0).Rows(472).Item(3)) / Parameter_array_SGC421_R3(472, 5)
            frmGovernor.cbActDir1.SelectedIndex = FileSavingDataSet.Tables(0).Rows(473).Item(3)
            ' The governing mode is the only governor combo loaded through GetStringFromInteger,
            ' with 187.
            frmGovernor.cbGoverningModepGen1.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(474).Item(3), 187)
            ' The eco settings in rows 475 to 482 are each divided by their own row's factor.
            frmGovernor.udEcoRPMRecovery.Value = FileSavingDataSet.Tables(0).Rows(475).Item(3) / Parameter_array_SGC421_R3(475, 5)
            frmGovernor.udEcoLowVoltRec.Value = FileSavingDataSet.Tables(0).Rows(476).Item(3) / Parameter_array_SGC421_R3(476, 5)
            frmGovernor.udEcoLowLoadEntry.Value = FileSavingDataSet.Tables(0).Rows(477).Item(3) / Parameter_array_SGC421_R3(477, 5)
            frmGovernor.udEcoLowLoadExit.Value = FileSavingDataSet.Tables(0).Rows(478).Item(3) / Parameter_array_SGC421_R3(478, 5)
            frmGovernor.udEcoRecovTime.Value = FileSavingDataSet.Tables(0).Rows(479).Item(3) / Parameter_array_SGC421_R3(479, 5)
            frmGovernor.udEcoLowSatuVolt.Value = FileSavingDataSet.Tables(0).Rows(480).Item(3) / Parameter_array_SGC421_R3(480, 5)
            frmGovernor.udEcoStepUpRate.Value = FileSavingDataSet.Tables(0).Rows(481).Item(3) / Parameter_array_SGC421_R3(481, 5)
            frmGovernor.udEcoStepDownRate.Value = FileSavingDataSet.Tables(0).Rows(482).Item(3) / Parameter_array_SGC421_R3(482, 5)

            ' This curve has 11 points, not 10, in rows 483 to 504, so the set speed selection
            ' follows at 505. The y values are shown without a factor.
            For i As Integer = 0 To 10
                ' Point 0 is rows 483 and 484, and point 10 is rows 503 and 504. The x values go
                ' in as text, as stored.
                frmGovernor.tbRpmLoadx(i).Text = FileSavingDataSet.Tables(0).Rows(483 + (i * 2)).Item(3).ToString
                ' The cell is assigned to Text without ToString, so it is converted to a string at
                ' run time.
                frmGovernor.tbRpmLoady(i).Text = FileSavingDataSet.Tables(0).Rows(484 + (i * 2)).Item(3)
            Next

            frmGovernor.cbSetSpeedSel1.SelectedItem = GetStringFromInteger(FileSavingDataSet.Tables(0).Rows(505).Item(3), 202)
            ' Droop is loaded as stored, while the values around it are divided by their factors.
            frmGovernor.udDroop1.Value = FileSavingDataSet.Tables(0).Rows(506).Item(3)
            ' Rows 507 to 514 for the generator and 515 to 522 for the engine form two parallel
            ' groups of eight in the same order: set speed, Kp, Ki, Kd, dither, trigger, load
            ' factor and unload factor.
            frmGovernor.udGenSetSpeed.Value = (FileSavingDataSet.Tables(0).Rows(507).Item(3)) / Parameter_array_SGC421_R3(507, 5)
            frmGovernor.udGenPIDKp.Value = (FileSavingDataSet.Tables(0).Rows(508).Item(3)) / Parameter_array_SGC421_R3(508, 5)
            frmGovernor.udGenPIDKi.Value = (FileSavingDataSet.Tables(0).Rows(509).Item(3)) / Parameter_array_SGC421_R3(509, 5)
            frmGovernor.udGenPIDKd.Value = (FileSavingDataSet.Tables(0).Rows(510).Item(3)) / Parameter_array_SGC421_R3(510, 5)
            frmGovernor.udGenDither.Value = (FileSavingDataSet.Tables(0).Rows(511).Item(3)) / Parameter_array_SGC421_R3(511, 5)
            frmGovernor.udGenGSTrigger.Value = (FileSavingDataSet.Tables(0).Rows(512).Item(3)) / Parameter_array_SGC421_R3(512, 5)
            frmGovernor.udGenLoadFact.Value = (FileSavingDataSet.Tables(0).Rows(513).Item(3)) / Parameter_array_SGC421_R3(513, 5)
            frmGovernor.udGenUnloadFact.Value = (FileSavingDataSet.Tables(0).Rows(514).Item(3)) / Parameter_array_SGC421_R3(514, 5)
            frmGovernor.udEngSetSpeed.Value = (FileSavingDataSet.Tables(0).Rows(515).Item(3)) / Parameter_array_SGC421_R3(515, 5)
            frmGovernor.udEngPIDKp.Value = (FileSavingDataSet.Tables(0).Rows(516).Item(3)) / Parameter_array_SGC421_R3(516, 5)
            frmGovernor.udEngPIDKi.Value = (FileSavingDataSet.Tables(0).Rows(517).Item(3)) / Parameter_array_SGC421_R3(517, 5)
            frmGovernor.udEngPIDKd.Value = (FileSavingDataSet.Tables(0).Rows(518).Item(3)) / Parameter_array_SGC421_R3(518, 5)
            frmGovernor.udEngDither.Value = (FileSavingDataSet.Tables(0).Rows(519).Item(3)) / Parameter_array_SGC421_R3(519, 5)
            frmGovernor.udEngGSTrigger.Value = (FileSavingDataSet.Tables(0).Rows(520).Item(3)) / Parameter_array_SGC421_R3(520, 5)
            frmGovernor.udEngLoadFact.Value = (FileSavingDataSet.Tables(0).Rows(521).Item(3)) / Parameter_array_SGC421_R3(521, 5)
            frmGovernor.udEngUnloadFact.Value = (FileSavingDataSet.Tables(0).Rows(522).Item(3)) / Parameter_array_SGC421_R3(522, 5)

            frmGovernor.udRunSteps.Value = (FileSavingDataSet.Tables(0).Rows(529).Item(3)) / Parameter_array_SGC421_R3(529, 5)
            ' Crank boost is loaded as stored, with no factor.
            frmGovernor.udCrankBoost1.Value = (FileSavingDataSet.Tables(0).Rows(523).Item(3))
            ' Rows 524 to 528 follow crank boost in row order and are each divided by their
            ' factor.
            frmGovernor.udInitLowSpdDelay.Value = (FileSavingDataSet.Tables(0).Rows(524).Item(3)) / Parameter_array_SGC421_R3(524, 5)
            frmGovernor.udInitLowSpd.Value = (FileSavingDataSet.Tables(0).Rows(525).Item(3)) / Parameter_array_SGC421_R3(525, 5)
            frmGovernor.udPidTrigSpd.Value = (FileSavingDataSet.Tables(0).Rows(526).Item(3)) / Parameter_array_SGC421_R3(526, 5)
            frmGovernor.udRampUpTime.Value = (FileSavingDataSet.Tables(0).Rows(527).Item(3)) / Parameter_array_SGC421_R3(527, 5)
            frmGovernor.udPIDOnTime.Value = (FileSavingDataSet.Tables(0).Rows(528).Item(3)) / Parameter_array_SGC421_R3(528, 5)
            frmGovernor.udRunSteps.Value = (FileSavingDataSet.Tables(0).Rows(529).Item(3)) / Parameter_array_SGC421_R3(529, 5)

            'Auxiliary Strings
            '----------------------------------------------
            ReDim Aux_Inputs_Strings32(21)

            ' Every slot starts as 32 spaces so that the centred text is padded on both sides.
            For i As Integer = 0 To 20
                Aux_Inputs_Strings32(i) = "                                " '32 spaces
            Next

            ' Names come from rows 531 to 551, one per slot 0 to 20, each centred the same way.
            Dim string_length As Integer = FileSavingDataSet.Tables(0).Rows(531).Item(3).ToString.Length
            ' In VB "/" gives a Double, and assigning it to an Integer rounds half to even. A
            ' length of 5 gives 2.5, which rounds to 2. A length of 7 gives 3.5, which rounds to
            ' 4.
            Dim pos_y As Integer = string_length / 2   ' so in middle of screen
            ' This is the start column that centres the text in 32 characters. A 10 character name
            ' gives 16 - 5 = 11 and fills columns 11 to 20.
            pos_y = 16 - pos_y

            ' Removing exactly as many spaces as the text is long, then inserting the text, keeps
            ' the field at 32 characters. A 32 character name starts at 0 and fills the field. A
            ' 33 character name also starts at 0, since 16.5 rounds to 16, but leaves too few
            ' spaces to remove. Remove then throws and the whole load returns False, so 32
            ' characters is the longest name that loads.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(pos_y, string_length)
            ' Insert puts the text at the start column. After the Remove the field has 32 minus
            ' the name's length characters, and the Insert brings it back to 32. For a 10
            ' character name, Remove(11, 10) leaves 22 spaces, and Insert(11, name) gives 11
            ' spaces, the name, then 11 spaces.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(531).Item(3).ToString)

            ' Each later slot repeats the same three steps with its own row: slot k reads row 531
            ' + k, so slot 20 reads row 551.
            string_length = FileSavingDataSet.Tables(0).Rows(532).Item(3).ToString.Length
            ' For an odd length the extra space goes to the right. A 7 character name has
            ' half-length 3.5, which rounds to 4, so it starts at column 12 with 12 spaces before
            ' it and 13 after.
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            ' A zero-length name gives start column 16. Remove and Insert then change nothing and
            ' the slot stays 32 spaces.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(532).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(533).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(533).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(534).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(534).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(535).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(535).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(536).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(536).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(537).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(537).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(538).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(538).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(539).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(539).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(540).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(540).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(541).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            ' Slot 10 comes from row 541 and later fills tbDIHName on the sensor page.
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(541).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(542).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(542).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(543).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(543).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(544).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(544).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(545).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(545).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(546).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(546).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(547).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(547).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(548).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(548).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(549).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(549).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(550).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(550).Item(3).ToString)

            string_length = FileSavingDataSet.Tables(0).Rows(551).Item(3).ToString.Length
            pos_y = string_length / 2
            pos_y = 16 - pos_y
            ' Slot 20 comes from row 551, the last row read by this function, and becomes the
            ' profile id.
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).ToString.Remove(pos_y, string_length)
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).ToString.Insert(pos_y, FileSavingDataSet.Tables(0).Rows(551).Item(3).ToString)

            ' Slots 0 to 8 go to the digital input names, 9 to 19 to the sensor page names, and 20
            ' to the profile id. This order must match rows 531 to 551.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd("")
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd("")
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd("")
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd("")
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd("")
            DigitalInputs.tbDI2FName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd("")
            DigitalInputs.tbDI2GName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd("")
            DigitalInputs.tbDI2HName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd("")
            DigitalInputs.tbDI2IName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd("")
            ' Slots 9 to 19 map in order to the sensor page names: tbDIFName, tbDIHName,
            ' tbEngTempDIName, tbDIMName, tbDINName, tbDIOName, tbS4DigitalInputName, then the
            ' four auxiliary and alarm names.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd("")
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(10).ToString.TrimEnd("")
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(11).ToString.TrimEnd("")
            InputSensorCalib.tbDIMName.Text = Aux_Inputs_Strings32(12).ToString.TrimEnd("")
            InputSensorCalib.tbDINName.Text = Aux_Inputs_Strings32(13).ToString.TrimEnd("")
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings32(14).ToString.TrimEnd("")
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(15).ToString.TrimEnd("")
            InputSensorCalib.tbS1AuxiliaryName.Text = Aux_Inputs_Strings32(16).ToString.TrimEnd("")
            InputSensorCalib.tbS2AuxName.Text = Aux_Inputs_Strings32(17).ToString.TrimEnd("")
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = Aux_Inputs_Strings32(18).ToString.TrimEnd("")
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = Aux_Inputs_Strings32(19).ToString.TrimEnd("")
            ' The profile id lives on the Module page but is stored with the names, in the last
            ' slot.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(20).ToString.TrimEnd("")
        Catch ex As Exception
            ' The caller only learns success or failure; the exception itself is not passed on.
            Return False
        End Try

        ' This is reached only when every statement in the Try has completed. The branches that
        ' skip a control on purpose, such as unmatched sensor selections, still end here with
        ' True.
        Return True

    End Function

End Module
