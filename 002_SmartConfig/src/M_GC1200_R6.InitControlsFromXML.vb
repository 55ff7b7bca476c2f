Partial Module M_GC1200_R6
    'Begin change ******* 29.12.2018 ***********
    'this function is used to initialize all controls from the opened xml file
    Function InitControlsFromXML_GC1200_R6() As Boolean
        ' Fills every settings tab from row values of the first table of
        ' frmMain.FileSavingDataSet, reading column 3 of each row. Every row is addressed by a
        ' fixed index, so a file whose rows are shifted or missing fills the wrong controls or
        ' throws. Returns True only when every step gets through; any exception ends the load at
        ' that point and returns False.
        Try
            'MODULE TAB
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)
            ' The stored value becomes a CheckState: 0 is unchecked, 1 is checked and 2 is
            ' indeterminate. Any other number throws, which ends the load.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            ' Like row 1, rows 2 to 4 hold flags. Each is converted straight into the CheckState
            ' of the box it fills, with no row factor.
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            ' The stored number is used as a list position, not as a value looked up in the list.
            ' Reordering or inserting items in cbLanguage changes what a saved file selects. A
            ' number past the last item throws ArgumentOutOfRangeException, which ends the load.
            frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)
            ' The stored value is divided by its row factor from column 5 of
            ' Parameter_array_GC1200_R6. Convert.ToUInt16 then rounds half to even, so 25 with a
            ' factor of 10 gives 2.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)) / Parameter_array_GC1200_R6(6, 5))
            ' Row 7 comes after the scaled contrast row, so flags, list positions and scaled rows
            ' are mixed on this tab. How each row is read is fixed by the line that reads it, not
            ' by anything in the file.
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            ' Rows 8, 10 and 11 are list positions like row 5. A stored -1 clears the selection,
            ' since a ComboBox accepts -1 as no selection.
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)
            ' The rounded UInt16 is converted to text for the Text property, so the up-down's
            ' range is not checked at this point.
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)) / Parameter_array_GC1200_R6(9, 5))
            ' The baud rate is restored by list position, so the number in the file is an index
            ' into cbMBBaudrate's items rather than a rate. The items must stay in the order the
            ' stored indexes expect.
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3)
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)
            ' The row index here is the value of NumberOfAuxiliaryStings1X, not a literal, so this
            ' checkbox reads whichever row that value names. The lines around it read rows 11 and
            ' 13 by literal index.
            frmModule.cbSchedEnable1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3)
            ' The occurrence index must be set before the If below, because the If tests the item
            ' it selects.
            frmModule.cbShedOccur1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)
            ' The occurrence text chosen from row 13 decides how row 14 is read. For "Weekly" it
            ' is a week-day list index, for "Monthly" it is a scaled day of the month. Any other
            ' list text leaves row 14 unread. The comparison is against exact item text, so
            ' renaming the list items stops every branch from matching.
            If frmModule.cbShedOccur1.SelectedItem = "Daily" Then
                ' A daily schedule has no day to restore, so the month day is reset to 1 and row
                ' 14 is ignored.
                frmModule.udSchedulerMonthDay1.Value = 1
            ElseIf frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                ' In the weekly branch only the week-day list is set, and udSchedulerMonthDay1
                ' keeps whatever value it already had. Row 14 is read here as a list position,
                ' with no row factor.
                frmModule.cbSchedulerWeekDay1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)
            ElseIf frmModule.cbShedOccur1.SelectedItem = "Monthly" Then
                ' In the monthly branch row 14 is scaled by its own factor, so the same row
                ' carries two meanings, chosen by row 13. The week-day list is left as it was.
                ' Convert.ToUInt32 rounds half to even and throws for a negative result, and
                ' NumericUpDown.Value throws outside its range.
                frmModule.udSchedulerMonthDay1.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)) / Parameter_array_GC1200_R6(14, 5))
            End If
            ' The start time is stored as HHMM. For example, 1430 gives 14 hours and 30 minutes.
            ' Convert.ToUInt32 throws on a negative stored value.
            Dim tempstarttime1 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)))
            ' Integer division by 100 keeps the leading digits as hours. With 1430 it gives 14,
            ' and with 905 it gives 9, so a start time written without a leading zero still splits
            ' correctly.
            Dim tempHrs1 As Integer = tempstarttime1 \ 100
            ' Mod 100 keeps the last two digits as minutes, and nothing limits them to 0 to 59.
            ' For example, 1275 gives 12 hours and 75 minutes, which AddMinutes below turns into
            ' 13:15. Hours of 24 or more move the value into the next day.
            Dim tempMin1 As Integer = tempstarttime1 Mod 100
            Dim timeformat1 = New System.Globalization.DateTimeFormatInfo
            timeformat1.TimeSeparator = ":"
            ' The time is attached to today's date, so only the time of day taken from the file
            ' has meaning here.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(tempHrs1).AddMinutes(tempMin1)
            ' The duration uses the same HHMM packing. For example, 230 gives 2 hours and 30
            ' minutes.
            Dim tempduration1 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)))
            ' Integer division gives the hours part of the HHMM duration. CType narrows the
            ' UInteger to UInt16, and the up-down still throws if the hours exceed its Maximum.
            ' For example, 9959 gives 99 hours.
            frmModule.udSchedDurationHrs1.Value = CType(tempduration1 \ 100, UInt16)
            ' Mod 100 leaves the minutes part, which can be 0 to 99. For example, 230 gives 30
            ' here and 2 above. A stored remainder above the minutes box's Maximum throws and ends
            ' the load.
            frmModule.udSchedDurationMins1.Value = CType(tempduration1 Mod 100, UInt16)
            ' Row 17 closes the first schedule's block. The second schedule starts at row 18, six
            ' rows on, with its fields in the same order.
            frmModule.chSchdLoadEn1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)
            ' The second schedule repeats the first one's layout in rows 18 to 23.
            frmModule.cbSchedEnable2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)
            ' As for the first schedule, the occurrence index is set before the text test below,
            ' so that SelectedItem reflects the row just read.
            frmModule.cbShedOccur2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)
            If frmModule.cbShedOccur2.SelectedItem = "Daily" Then
                ' Daily resets the second month day to 1 and leaves row 20 unread, as the first
                ' schedule does with row 14.
                frmModule.udSchedulerMonthDay2.Value = 1
            ElseIf frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                ' Row 20 is a week-day list position in the weekly case and a scaled month day in
                ' the monthly case, just as row 14 is for the first schedule.
                frmModule.cbSchedulerWeekDay2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)
            ElseIf frmModule.cbShedOccur2.SelectedItem = "Monthly" Then
                frmModule.udSchedulerMonthDay2.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)) / Parameter_array_GC1200_R6(20, 5))
            End If
            ' Row 21 holds the second start time in the same HHMM packing. For example, 600 gives
            ' 6 hours and 0 minutes, shown as 06:00 on today's date.
            Dim tempstarttime2 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)))
            Dim tempHrs2 As Integer = tempstarttime2 \ 100
            Dim tempMin2 As Integer = tempstarttime2 Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(tempHrs2).AddMinutes(tempMin2)
            ' Row 22 packs the second duration as HHMM. For example, 45 gives 0 hours and 45
            ' minutes.
            Dim tempduration2 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)))
            frmModule.udSchedDurationHrs2.Value = CType(tempduration2 \ 100, UInt16)
            frmModule.udSchedDurationMins2.Value = CType(tempduration2 Mod 100, UInt16)
            frmModule.chSchdLoadEn2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)
            ' Rows 24 to 26 hold the cyclic mode: a flag and two times. The flag is restored as a
            ' CheckState while the times are scaled, and rows 25 and 26 are read whatever row 24
            ' holds.
            frmModule.cbCyclicDGMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)
            ' The cyclic off and on times are scaled by their own row factors, rows 25 and 26.
            frmModule.udCyclicDGModeOff.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)) / Parameter_array_GC1200_R6(25, 5))
            ' Convert.ToUInt16 rounds half to even before the value reaches the control. So 35
            ' stored with a factor of 10 gives 3.5 and shows as 4, while 45 gives 4.5 and also
            ' shows as 4.
            frmModule.udCyclicDGModeOn.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)) / Parameter_array_GC1200_R6(26, 5))
            'DIGITAL INPUTS TAB
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3), 14)
            ' Polarity, action and activation are list positions for their combo boxes, with no
            ' factor. The same three fields repeat for each digital input.
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)
            ' Scaled values go to NumericUpDown.Value, which throws when the result lies outside
            ' the control's Minimum to Maximum range. For example, 50 stored with a factor of 10
            ' shows as 5. A factor of 0 yields Infinity, which cannot become a Decimal and also
            ' throws.
            DigitalInputs.udDIADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) / (Parameter_array_GC1200_R6(31, 5))
            ' Sources are set through SelectedItem with the text that GetStringFromInteger
            ' returns, so they are matched by item text, not by position. Every digital-input
            ' source in this file passes 14 as the second argument, and the output sources below
            ' pass 102.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3), 14)
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)
            ' Each digital input takes five consecutive rows: source, polarity, action, activation
            ' and delay. Input A starts at row 27, B at 32, C at 37, D at 42 and E at 47, so the
            ' row for any field is the input's start plus the field's offset.
            DigitalInputs.udDIBDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) / (Parameter_array_GC1200_R6(36, 5))
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3), 14)
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)
            DigitalInputs.udDICDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) / (Parameter_array_GC1200_R6(41, 5))
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3), 14)
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)
            DigitalInputs.udDIDDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) / (Parameter_array_GC1200_R6(46, 5))
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3), 14)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)
            ' Row 51 ends the five-input block. Rows from 52 on belong to the Input/Sensor tab,
            ' which is read below in an order that jumps between row ranges.
            DigitalInputs.udDIEDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) / (Parameter_array_GC1200_R6(51, 5))
            'INPUT/SENSOR TAB
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3)
            ' The LOP sensor uses rows 118 to 123. Its source selection comes first as a list
            ' position, and the five digital-input fields follow in the same order as for inputs A
            ' to E.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3), 14)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3)
            InputSensorCalib.udLOPResistiveDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) / (Parameter_array_GC1200_R6(123, 5))

            ' Engine temperature source and digital-input settings come from rows 52 to 57. Its
            ' thresholds are in rows 58 to 62, further down.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)
            ' Rows 53 to 57 repeat the five-field digital-input layout for the engine temperature
            ' input, and its source text is looked up the same way as for inputs A to E.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3), 14)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) / (Parameter_array_GC1200_R6(57, 5))
            ' The fuel level sensor reads rows 83 to 88 next. This skips the engine temperature
            ' curve in rows 63 to 82, which is read in the loop further down.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3), 14)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3)
            InputSensorCalib.udDIHDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) / (Parameter_array_GC1200_R6(88, 5))
            ' The S4 sensor uses rows 149 to 159 for its selection, its digital-input fields and
            ' its thresholds. Its curve follows in rows 160 to 179.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3), 14)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3)
            ' The S4 delay is set straight from row 154 without a row factor, unlike the delays of
            ' the other inputs, so the stored number is exactly what the control shows.
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3)
            InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3)
            ' The S4 shutdown and warning thresholds in rows 156 and 158 are divided by the
            ' factors of rows 125 and 127. Those are the same factors the LOP thresholds use
            ' below, not factors of the S4 rows.
            InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) / (Parameter_array_GC1200_R6(125, 5))
            InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3)
            InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) / (Parameter_array_GC1200_R6(127, 5))
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3)
            ' The engine temperature thresholds are applied here, after S4, although their rows 58
            ' to 62 come before S4's. Each line names its own row, so this order does not change
            ' what is read. It only decides which controls are already filled if a line throws.
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3)
            InputSensorCalib.udEngineTempShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) / (Parameter_array_GC1200_R6(59, 5))
            InputSensorCalib.chEngineTempWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3)
            InputSensorCalib.udEngineTempWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) / (Parameter_array_GC1200_R6(61, 5))
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3)
            ' Rows 89 to 97 complete the fuel level settings: shutdown and warning flags with
            ' scaled thresholds, tank capacity, a theft alarm flag and threshold, then an action
            ' and a reference. The last two are list positions.
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3)
            InputSensorCalib.udFuelShutThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) / (Parameter_array_GC1200_R6(90, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) / (Parameter_array_GC1200_R6(92, 5))
            ' Capacity uses the same division as the other values, only written without the extra
            ' parentheses, and gives the same result.
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3) / Parameter_array_GC1200_R6(93, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) / (Parameter_array_GC1200_R6(95, 5))
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3)
            InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3)
            ' The LOP thresholds and fault action come from rows 124 to 128, after the fuel level
            ' block.
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3)
            ' The LOP shutdown threshold uses row 125's factor, and the S4 shutdown threshold
            ' above uses the same factor. Changing this factor changes how both values are shown.
            InputSensorCalib.udLOPShutDownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3) / (Parameter_array_GC1200_R6(125, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) / (Parameter_array_GC1200_R6(127, 5))
            ' Row 128 closes the LOP block. The rows that follow, 129 to 148, are its curve
            ' points, read in the loop below.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3)
            ' Each of the four sensor curves has ten points stored as interleaved x and y rows.
            ' The LOP curve uses rows 129 to 148, the engine temperature curve rows 63 to 82, the
            ' fuel level curve rows 98 to 117 and the S4 curve rows 160 to 179.
            For k = 0 To 9
                ' x values are shown without a divisor. Convert.ToUInt16 rounds half to even and
                ' throws for values below 0 or above 65535.
                InputSensorCalib.tbLOPx(k).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(129 + 2 * k).Item(3)))
                ' The y value is divided by its own row factor, and the Double becomes text
                ' through the current culture, so a fraction shows with that culture's decimal
                ' separator. Row 130 + 2k pairs with row 129 + 2k; for example, k = 3 reads x from
                ' row 135 and y from row 136.
                InputSensorCalib.tbLOPy(k).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(130 + 2 * k).Item(3)) / Parameter_array_GC1200_R6(130 + 2 * k, 5)
                ' The engine temperature x row is 63 + 2k, so k = 9 reads rows 81 and 82, the last
                ' pair of that curve.
                InputSensorCalib.tbETx(k).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(63 + 2 * k).Item(3)))
                ' The temperature y values are stored 273 above the shown value and have no
                ' divisor. For example, 363 in the file shows as 90.
                InputSensorCalib.tbETy(k).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(64 + 2 * k).Item(3)) - 273
                ' Fuel level x values come from rows 98 + 2k without a divisor. Convert.ToUInt16
                ' rounds half to even, so 12.5 becomes 12.
                InputSensorCalib.tbFLSx(k).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(98 + 2 * k).Item(3)))
                ' Fuel level y rows are 99 + 2k, so k = 9 ends at row 117, just before the LOP
                ' source row 118.
                InputSensorCalib.tbFLSy(k).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(99 + 2 * k).Item(3)) / Parameter_array_GC1200_R6(99 + 2 * k, 5)
                ' Both S4 axes are divided by their row factor, unlike the x axis of the other
                ' three curves.
                InputSensorCalib.tbS4x(k).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(160 + 2 * k).Item(3) / Parameter_array_GC1200_R6(160 + 2 * k, 5)).ToString
                ' The S4 quotient becomes text through ToString in its shortest form. For example,
                ' 55 with a factor of 10 shows as 5.5, with the culture's separator, and 50 shows
                ' as 5.
                InputSensorCalib.tbS4y(k).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(161 + 2 * k).Item(3) / Parameter_array_GC1200_R6(161 + 2 * k, 5)).ToString
            Next
            'OUTPUTS TAB
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3), 102)
            ' Each output takes two rows, source then polarity: output A uses rows 180 and 181, B
            ' uses 182 and 183, and so on up to F at 190 and 191. All sources are set before any
            ' polarity, so a failing source line leaves every polarity unchanged.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3), 102)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3), 102)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3), 102)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3), 102)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3), 102)
            ' Polarities are list positions read from the odd rows 181 to 191.
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3)
            'TIMERS TAB
            frmTimers.udCrankTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / (Parameter_array_GC1200_R6(192, 5))
            ' Timer rows 192 to 209 are each divided by their own factor. A result outside a
            ' control's range stops the load here, with the Module, input and output tabs already
            ' filled.
            frmTimers.udCrankRest.Value = frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / (Parameter_array_GC1200_R6(193, 5))
            frmTimers.udManStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) / (Parameter_array_GC1200_R6(194, 5))
            frmTimers.udAutoStartDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / (Parameter_array_GC1200_R6(195, 5))
            frmTimers.udMonOn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) / (Parameter_array_GC1200_R6(196, 5))
            frmTimers.udMainsTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / (Parameter_array_GC1200_R6(197, 5))
            frmTimers.udGenTrans.Value = frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) / (Parameter_array_GC1200_R6(198, 5))
            frmTimers.udWarmUpDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / (Parameter_array_GC1200_R6(199, 5))
            frmTimers.udReturnDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / (Parameter_array_GC1200_R6(200, 5))
            frmTimers.udCoolTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / (Parameter_array_GC1200_R6(201, 5))
            ' Row 203 fills the stop-solenoid time and row 202 fills the fail-to-stop time, which
            ' is the reverse of the order these lines are listed in.
            frmTimers.udStopSol.Value = frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) / (Parameter_array_GC1200_R6(203, 5))
            frmTimers.udFailStop.Value = frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / (Parameter_array_GC1200_R6(202, 5))
            frmTimers.udTransTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) / (Parameter_array_GC1200_R6(204, 5))
            frmTimers.udPowerSave.Value = frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) / (Parameter_array_GC1200_R6(205, 5))
            frmTimers.udPageDisplay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / (Parameter_array_GC1200_R6(206, 5))
            frmTimers.udDeepSleep.Value = frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / (Parameter_array_GC1200_R6(207, 5))
            frmTimers.udAudAlarm.Value = frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / (Parameter_array_GC1200_R6(208, 5))
            frmTimers.udTestMode.Value = frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / (Parameter_array_GC1200_R6(209, 5))
            'GENERATOR TAB
            If frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 1 Then
                ' Only a stored value equal to 1 selects Yes. A value of 0, 2 or any other number
                ' selects No. Both radio buttons are set explicitly, so the result holds whether
                ' or not the two share a container.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                ' The Else branch covers every value other than 1, and each branch checks exactly
                ' one button, so this code never leaves both unchecked.
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If

            ' Poles and AC system are list positions, so their meaning depends on the order of the
            ' items in each combo box.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3)
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3)
            frmGenerator.udLoadVolt.Value = frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) / (Parameter_array_GC1200_R6(213, 5))
            frmGenerator.udLoadFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / (Parameter_array_GC1200_R6(214, 5))
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3)
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3)
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)
            ' Each protection has an enable flag followed by a scaled threshold in the next row.
            ' Under-voltage shutdown uses rows 218 and 219 and under-voltage warning uses 220 and
            ' 221, and the pattern runs on to the over-frequency warning at 232 and 233.
            frmGenerator.udUVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / (Parameter_array_GC1200_R6(219, 5))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3)
            frmGenerator.udUVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) / (Parameter_array_GC1200_R6(221, 5))
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3)
            frmGenerator.udOVShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) / (Parameter_array_GC1200_R6(223, 5))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3)
            frmGenerator.udOVWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) / (Parameter_array_GC1200_R6(225, 5))
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3)
            frmGenerator.udUFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) / (Parameter_array_GC1200_R6(227, 5))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3)
            frmGenerator.udUFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) / (Parameter_array_GC1200_R6(229, 5))
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3)
            frmGenerator.udOFShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / (Parameter_array_GC1200_R6(231, 5))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3)
            frmGenerator.udOFWarTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / (Parameter_array_GC1200_R6(233, 5))
            ' Rows 234 to 248 hold the current, overload and unbalance settings. Actions are list
            ' positions, and thresholds and delays are scaled by their row factors.
            frmGenerator.udCTPri.Value = frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) / (Parameter_array_GC1200_R6(234, 5))
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3)
            frmGenerator.udOCTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) / (Parameter_array_GC1200_R6(236, 5))
            frmGenerator.udOCDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / (Parameter_array_GC1200_R6(237, 5))
            frmGenerator.udCTCalibFac.Value = frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) / (Parameter_array_GC1200_R6(238, 5))
            frmGenerator.cbCTLocation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3)
            frmGenerator.udGenRate.Value = frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) / (Parameter_array_GC1200_R6(240, 5))
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3)
            frmGenerator.udLoadMonTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) / (Parameter_array_GC1200_R6(242, 5))
            frmGenerator.udOLDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / (Parameter_array_GC1200_R6(243, 5))
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)
            frmGenerator.udLoadUnbalTh1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) / (Parameter_array_GC1200_R6(245, 5))
            frmGenerator.udLoadUnbalDelay1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) / (Parameter_array_GC1200_R6(246, 5))

            ' The external overload trip flag and threshold in rows 247 and 248 are the last
            ' generator rows.
            frmGenerator.chExtOLTripEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3)
            frmGenerator.udExtOLTripThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / (Parameter_array_GC1200_R6(248, 5))
            'MAINS TAB
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3)
            ' The mains tab reads rows 249 to 265 in order. They hold the monitoring flag, the
            ' system type, the phase reversal flag and action and the partial healthy flag,
            ' followed by four trip-and-return groups.
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3)
            frmMains.chMainsPartialHealthyDetect.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3)

            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3)
            ' Each mains limit has an enable flag and two scaled values, trip then return.
            ' Under-voltage uses rows 254 to 256, and each later limit moves on by three rows.
            frmMains.udUVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / (Parameter_array_GC1200_R6(255, 5))
            frmMains.udUVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / (Parameter_array_GC1200_R6(256, 5))

            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3)
            frmMains.udOVTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / (Parameter_array_GC1200_R6(258, 5))
            frmMains.udOVReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / (Parameter_array_GC1200_R6(259, 5))

            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3)
            frmMains.udUFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / (Parameter_array_GC1200_R6(261, 5))
            frmMains.udUFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / (Parameter_array_GC1200_R6(262, 5))

            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3)
            frmMains.udOFTrip.Value = frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) / (Parameter_array_GC1200_R6(264, 5))
            frmMains.udOFReturn.Value = frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / (Parameter_array_GC1200_R6(265, 5))
            'ENGINE
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3))
            ' The engine tab goes on in row order from 267 to 297. Flags are restored as a
            ' CheckState and numeric rows are divided by their factors.
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3)
            frmEngine.udDisOilTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / (Parameter_array_GC1200_R6(268, 5))
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3)
            frmEngine.udPresTranTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) / (Parameter_array_GC1200_R6(272, 5))
            frmEngine.udDisFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) / (Parameter_array_GC1200_R6(273, 5))
            frmEngine.udDisSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / (Parameter_array_GC1200_R6(274, 5))
            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3)
            frmEngine.udChrgAltVoltThresh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) / (Parameter_array_GC1200_R6(276, 5))
            ' Row 277 is a list position for cbEngineSpeed. The teeth count and the rows after it
            ' are scaled like the other numeric rows.
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3)
            frmEngine.udTeeth.Value = frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) / (Parameter_array_GC1200_R6(278, 5))
            frmEngine.udWpointFreq.Value = frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) / (Parameter_array_GC1200_R6(279, 5))
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3)
            frmEngine.udUSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / (Parameter_array_GC1200_R6(281, 5))
            frmEngine.udUSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) / (Parameter_array_GC1200_R6(282, 5))
            frmEngine.udOSShutTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / (Parameter_array_GC1200_R6(283, 5))
            frmEngine.udOSShutDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / (Parameter_array_GC1200_R6(284, 5))
            frmEngine.udOvrSpdLmit2.Value = frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) / (Parameter_array_GC1200_R6(285, 5))
            ' cbLowBatAction, cbHighBatAction and cbCAAction each start a group of three rows: the
            ' action as a list position, then a scaled threshold and a scaled delay.
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3)
            frmEngine.udLowBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) / (Parameter_array_GC1200_R6(287, 5))
            frmEngine.udLowBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) / (Parameter_array_GC1200_R6(288, 5))
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3)
            frmEngine.udHighBatTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) / (Parameter_array_GC1200_R6(290, 5))
            frmEngine.udHighBatDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) / (Parameter_array_GC1200_R6(291, 5))
            frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3)
            frmEngine.udCAFailTh.Value = frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) / (Parameter_array_GC1200_R6(293, 5))
            frmEngine.udCADelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) / (Parameter_array_GC1200_R6(294, 5))
            frmEngine.udPHTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) / (Parameter_array_GC1200_R6(295, 5))
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3)
            frmEngine.udPHTemp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) / (Parameter_array_GC1200_R6(297, 5))
            'MAINTENANCE
            Dim dueDate As String
            ' A new DateTimeFormatInfo is built and given "/" as its separator. This matches the
            ' "/" used to join the parts below, so parsing does not depend on the machine
            ' culture's separator.
            Dim format = New System.Globalization.DateTimeFormatInfo
            format.ShortDatePattern = "dd/MM/yyyy"
            format.DateSeparator = "/"
            ' Month, day and year are each stored in their own row (300, 301, 302) and divided by
            ' that row's factor before being joined.
            Dim month As Double = frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) / (Parameter_array_GC1200_R6(300, 5))
            Dim day As Double = frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) / (Parameter_array_GC1200_R6(301, 5))
            ' The quotients are Doubles, and the & below turns each into text through the current
            ' culture. A whole number such as 12 becomes "12", with no decimal part.
            Dim year As Double = frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) / (Parameter_array_GC1200_R6(302, 5))
            ' The three scaled parts are joined with "/" and parsed with the pattern set above. A
            ' part that is not a whole number brings a decimal separator into the text.
            ' Convert.ToDateTime then throws and the load returns False, with all earlier tabs
            ' already filled.
            dueDate = month & "/" & day & "/" & year
            ' The parsed date goes straight into the picker. A date outside the picker's MinDate
            ' to MaxDate range throws and ends the load.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(dueDate, format)
            ' Rows 298 and 299 come before the date rows in the file but are applied after the
            ' date. A due date that fails to parse therefore leaves the action and the hours value
            ' unchanged.
            frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3)
            frmMaintenance.udMnanceHrsValue.Value = frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) / (Parameter_array_GC1200_R6(299, 5))
            'GOVERNOR
            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3)
            ' The governor tab reads rows 303 to 330, but row 312 is applied third, before rows
            ' 306 to 311. Each line names its own row, so only the order in which the controls
            ' change differs.
            frmGovernor.udActSpeed1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) / (Parameter_array_GC1200_R6(304, 5))
            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3)
            frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3)
            ' Crank boost is applied without a row factor.
            frmGovernor.udCrankBoost1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3))
            frmGovernor.udInitLowSpdDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) / (Parameter_array_GC1200_R6(307, 5))
            frmGovernor.udInitLowSpd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) / (Parameter_array_GC1200_R6(308, 5))
            frmGovernor.udPidTrigSpd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) / (Parameter_array_GC1200_R6(309, 5))
            frmGovernor.udRampUpTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) / (Parameter_array_GC1200_R6(310, 5))
            frmGovernor.udPIDOnTime.Value = frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) / (Parameter_array_GC1200_R6(311, 5))
            ' From row 313 the rows run in order: droop first, then two parallel sets, one for the
            ' generator (314 to 321) and one for the engine (322 to 329). Each set holds a set
            ' speed, three PID gains, dither, a trigger, a load factor and an unload factor.
            frmGovernor.udDroop1.Value = frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) / (Parameter_array_GC1200_R6(313, 5))
            frmGovernor.udGenSetSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) / (Parameter_array_GC1200_R6(314, 5))
            frmGovernor.udGenPIDKp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) / (Parameter_array_GC1200_R6(315, 5))
            frmGovernor.udGenPIDKi.Value = frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) / (Parameter_array_GC1200_R6(316, 5))
            frmGovernor.udGenPIDKd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) / (Parameter_array_GC1200_R6(317, 5))
            frmGovernor.udGenDither.Value = frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) / (Parameter_array_GC1200_R6(318, 5))
            frmGovernor.udGenGSTrigger.Value = frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) / (Parameter_array_GC1200_R6(319, 5))
            frmGovernor.udGenLoadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) / (Parameter_array_GC1200_R6(320, 5))
            frmGovernor.udGenUnloadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) / (Parameter_array_GC1200_R6(321, 5))
            frmGovernor.udEngSetSpeed.Value = frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) / (Parameter_array_GC1200_R6(322, 5))
            frmGovernor.udEngPIDKp.Value = frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) / (Parameter_array_GC1200_R6(323, 5))
            frmGovernor.udEngPIDKi.Value = frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) / (Parameter_array_GC1200_R6(324, 5))
            frmGovernor.udEngPIDKd.Value = frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) / (Parameter_array_GC1200_R6(325, 5))
            frmGovernor.udEngDither.Value = frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) / (Parameter_array_GC1200_R6(326, 5))
            frmGovernor.udEngGSTrigger.Value = frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) / (Parameter_array_GC1200_R6(327, 5))
            frmGovernor.udEngLoadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) / (Parameter_array_GC1200_R6(328, 5))
            frmGovernor.udEngUnloadFact.Value = frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / (Parameter_array_GC1200_R6(329, 5))
            ' Row 330 is the last numeric row. This method does not read row 331, and the name
            ' tags start at row 332.
            frmGovernor.udRunSteps.Value = frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) / (Parameter_array_GC1200_R6(330, 5))
            ''handling Inputs name tags
            For index1 As Integer = 0 To 11
                ' Blanks all twelve tag slots to 32 spaces before any tag is placed, because the
                ' centring below depends on that fixed width. Only slots 0 to 9 are refilled from
                ' the file here.
                Aux_Inputs_Strings32(index1) = "                                "
            Next
            ' Rows 332 to 341 hold ten name tags in slot order 0 to 9. An empty tag gives start 16
            ' and Remove(16, 0), so the slot stays all spaces.
            Dim DIAname As String = frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3).ToString
            ' Length / 2 is a Double, and assigning it to Int32 rounds half to even. Length 5
            ' gives 2.5, which becomes 2 and a start of 14. Length 7 gives 3.5, which becomes 4
            ' and a start of 12. A tag of 33 or more characters makes Remove run past the end of
            ' the slot, which throws, so the load returns False.
            Dim value1 As Int32 = DIAname.Length / 2
            ' Subtracting half the length from the slot's midpoint, 16, gives the tag's start
            ' index. A 32-character tag gives start 0 and fills the slot exactly.
            value1 = 16 - value1
            ' Centres the tag inside a 32-space slot. Remove takes out exactly as many spaces as
            ' the tag is long and Insert puts the tag in their place, so the slot stays 32
            ' characters. Example: "PUMP" (length 4) gives start 16 - 2 = 14, so 14 spaces,
            ' "PUMP", then 14 spaces.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(value1, DIAname.Length)
            ' Aux_Inputs_Strings32 is changed in place, so it keeps the padded tags after this
            ' method returns. Slots 10 and 11 stay all spaces.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(value1, DIAname)
            ' Slot 1 repeats the same steps with row 333, and each later slot n takes row 332 + n.
            DIAname = frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3).ToString
            value1 = DIAname.Length / 2
            value1 = 16 - value1
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(value1, DIAname.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(value1, DIAname)
            ' A one-character tag gives 0.5, which rounds to 0. The character therefore lands at
            ' index 16, just right of the middle.
            DIAname = frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3).ToString
            value1 = DIAname.Length / 2
            value1 = 16 - value1
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(value1, DIAname.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(value1, DIAname)
            ' A DBNull cell gives an empty string through ToString, so its slot stays blank.
            DIAname = frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3).ToString
            value1 = DIAname.Length / 2
            value1 = 16 - value1
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(value1, DIAname.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(value1, DIAname)
            ' Each slot's start depends only on its own tag's length. A 3-character tag starts at
            ' 14 and a 9-character tag at 12, because 1.5 rounds to 2 and 4.5 rounds to 4.
            DIAname = frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3).ToString
            value1 = DIAname.Length / 2
            value1 = 16 - value1
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(value1, DIAname.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(value1, DIAname)
            DIAname = frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3).ToString
            value1 = DIAname.Length / 2
            value1 = 16 - value1
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(value1, DIAname.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(value1, DIAname)
            DIAname = frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3).ToString
            value1 = DIAname.Length / 2
            value1 = 16 - value1
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(value1, DIAname.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(value1, DIAname)
            DIAname = frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3).ToString
            value1 = DIAname.Length / 2
            value1 = 16 - value1
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(value1, DIAname.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(value1, DIAname)
            ' Row 340 fills slot 8, which goes to the S4 digital input name below.
            DIAname = frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3).ToString
            value1 = DIAname.Length / 2
            value1 = 16 - value1
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(value1, DIAname.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(value1, DIAname)
            ' Row 341 is the last tag row read.
            DIAname = frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3).ToString
            value1 = DIAname.Length / 2
            value1 = 16 - value1
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(value1, DIAname.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(value1, DIAname)
            'End change ***********************************************************************
            'Begin change Install van tools tag and text box data ****01.02.2018**************************
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd
            ' TrimEnd removes only trailing spaces, so the leading padding from centring stays in
            ' the text box. For example, "PUMP" shows as 14 spaces followed by PUMP.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd
            ' Slots 5 to 8 go to the Input/Sensor tab: slot 5 to tbDIFName, 6 to the engine
            ' temperature input, 7 to the DIH input and 8 to the S4 input.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd
            ' Slot 9 goes to the profile id on the Module tab, not to an input name box.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd
            'end change Install van tools tag and text box data ****01.02.2018**************************
            Return True
        Catch ex As Exception
            ' The exception is discarded and nothing is rolled back. Controls filled before the
            ' failing step keep their new values, and later ones keep their old values.
            Return False
        End Try
    End Function
    'End change ***********************************************************************
End Module
