Partial Module M_GC2X__R3
  ''' <summary>
  ''' Copies every setting shown on the configuration forms into column 3 of the first table of
  ''' frmMain.FileSavingDataSet, one row per parameter, with the row number as the parameter index.
  ''' Returns True only when every step completes. Any exception is caught and yields False, for
  ''' example unparsable text, an out-of-range conversion or a name longer than 20 characters. Rows
  ''' written before the failure keep their new values.
  ''' </summary>
  Public Function FinaliseXmlConfig_GC2X_R3() As Boolean
    ' i counts 0 to 20 in the final copy loop, and j holds the insert position for each name.
    Dim i As UInt16
    Dim j As Integer
    ' A single Try covers every write, so the first conversion or parse that throws skips all
    ' later rows and all of the name entries. Those later rows keep whatever the table held before
    ' the call. After a False result the table can therefore mix this call's values with older
    ' ones, and a caller should not assume the table matches the forms.
    Try
      ' Each of the four schedule locals is assigned from the date-time pickers and spin boxes
      ' before it is read. Their zero starting values are therefore never stored, and the locals
      ' exist only for the duration of the Try block.
      Dim SchedDurationTime As Integer = 0
      Dim SchedStartTime As Integer = 0
      Dim SchedDurationTime2 As Integer = 0
      Dim SchedStartTime2 As Integer = 0
      ' The table takes the product's file name, which becomes its element name when the data set
      ' is written as XML.
      frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName
      ' SelectedIndex is stored as is, so an empty selection writes -1. Where it is wrapped in
      ' Convert.ToUInt16 further down, -1 throws OverflowException instead.
      frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
      ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate.
      frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
      ' Rows 1 to 4 and row 7 hold check box states. Each stores 0, 1 or 2, so these conversions
      ' can never overflow UInt16 and never end the call.
      frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
      ' Row 5 takes the raw language index with no conversion. An empty selection writes -1 here
      ' rather than failing the call.
      frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex
      ' Contrast is stored as a signed 16-bit value, so it must stay within -32768 to 32767 after
      ' rounding.
      frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
      frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
      ' Row 8 stores the communication mode index directly, under the same raw -1 rule as rows 0
      ' and 5.
      frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = frmModule.cbCommMode.SelectedIndex
      ' Val reads the leading number from the text and returns 0 when the text does not start with
      ' one, so this row never throws.
      frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Val(frmModule.udMBSlave.Text)
      frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
      ' Rows 10 and 11 store list positions, not the rates or parity settings themselves.
      ' Reordering the items in either combo box changes what the stored numbers mean.
      frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbParityBit.SelectedIndex
      ' Row 12 holds the enable state for the group whose three scaled values follow in rows 13 to
      ' 15.
      frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
      ' Spin-box values are multiplied by column 5 of Parameter_array_GC2X_R3 for the matching
      ' parameter before storing. Convert.ToUInt16 rounds the product to the nearest integer, with
      ' halves going to the even neighbour. It throws OverflowException for results below 0 or
      ' above 65535.
      frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = Convert.ToUInt16(frmModule.udBtsTh.Value * Parameter_array_GC2X_R3(13, 5))
      ' With a factor of 10, a spin box value of 2.5 is stored as 25, while 0.25 becomes 2.5
      ' before rounding and is stored as 2. Each of rows 13 to 15 reads the factor from its own
      ' row of the parameter array.
      frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = Convert.ToUInt16(frmModule.udBtsDelay.Value * Parameter_array_GC2X_R3(14, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = Convert.ToUInt16(frmModule.udBtsDGDuratn.Value * Parameter_array_GC2X_R3(15, 5))
      ' Row 16 stores a check state of 0, 1 or 2. Rows 17 and 18 then hold the off and on times
      ' that go with it.
      frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
      ' The cyclic off and on times are stored signed, so their scaled values must stay within
      ' -32768 to 32767.
      frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC2X_R3(17, 5))
      ' Because the target is signed, a negative spin box value is accepted here. With a factor of
      ' 60, for example, 1.5 becomes 90 and -1.5 becomes -90.
      frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC2X_R3(18, 5))
      ' Schedule 1 uses row 19 for its enable state, row 20 for the occurrence index, the row at
      ' NumberOfAuxiliaryStings for the day, and rows 22 to 24 for start time, duration and load
      ' flag.
      frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
      ' The occurrence index is stored raw. An empty selection writes -1, which fails the equality
      ' test below and sends the day through the month-day branch.
      frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = frmModule.cbShedOccur1.SelectedIndex
      ' Occurrence index 1 selects a weekday, so that combo box's list index is stored. Any other
      ' index stores the day-of-month number from the spin box. The test reads the value back from
      ' the row just written.
      If frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = 1 Then
        ' Schedule 1's day goes to the row given by NumberOfAuxiliaryStings, while schedule 2 uses
        ' the fixed row 27.
        frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
      Else
        ' Convert.ToUInt16 turns the Decimal from the month-day spin box into a whole number. Any
        ' fraction is rounded to the nearest integer, with halves going to the even neighbour.
        frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
      End If
      ' Times are packed as hour × 100 + minute, so 14:35 is stored as 1435 and the largest value,
      ' 23:59, is 2359.
      SchedStartTime = (frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + frmModule.dtpSchedulerStartTime1.Value.Minute
      ' Durations use the same packing, so 2 hours 30 minutes becomes 230. The hours value must
      ' keep the total at or below 65535 for the UInt16 conversion that follows.
      SchedDurationTime = Convert.ToInt32((frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value)
      ' A packed start time is at most 2359, so this conversion cannot overflow. Midnight is
      ' stored as 0, and 09:05 as 905.
      frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = Convert.ToUInt16(SchedStartTime)
      ' For 5 hours and 45 minutes the packed duration is 545. Minutes are not carried into hours,
      ' so 1 hour 75 minutes would give 175, the same number as 1 hour 75. The value therefore
      ' only reads back correctly while the minutes stay below 60.
      frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = Convert.ToUInt16(SchedDurationTime)
      ' Row 24 closes the schedule 1 block.
      frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)
      ' Rows 25 to 30 repeat the schedule 1 layout for schedule 2, shifted by six rows: enable
      ' state, occurrence index, day, start, duration and load flag.
      frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
      ' As with row 20, a stored -1 fails the test below, so the day then comes from
      ' udSchedulerMonthDay2.
      frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = frmModule.cbShedOccur2.SelectedIndex
      ' Same weekday or month-day rule as schedule 1, keyed on the occurrence index in row 26.
      If frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = 1 Then
        ' The weekday list index is stored raw, so an empty weekday selection writes -1 into row
        ' 27.
        frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
      Else
        frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
      End If
      ' Packed the same way as schedule 1, so a start of 06:05 is stored as 605 and 18:30 as 1830.
      SchedStartTime2 = (frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute
      ' Convert.ToInt32 rounds the Decimal sum to the nearest integer, halves to even. The UInt16
      ' conversion two lines below then rejects anything above 65535.
      SchedDurationTime2 = Convert.ToInt32((frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value)
      frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = Convert.ToUInt16(SchedStartTime2)
      frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = Convert.ToUInt16(SchedDurationTime2)
      frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)
      ' Row 31 holds the night mode enable state. Its packed start time and scaled off duration
      ' follow in rows 32 and 33.
      frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = Convert.ToUInt16(frmModule.chNightModeEnable.CheckState)
      ' NightModeStartTime is not a local of this function, so the packed value, in the same hour
      ' × 100 + minute form, outlives the call.
      NightModeStartTime = (frmModule.dpNIghtModeStartTime.Value.Hour * 100) + frmModule.dpNIghtModeStartTime.Value.Minute
      ' The packed night mode start is at most 2359, so this conversion cannot overflow.
      frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = Convert.ToUInt16(NightModeStartTime)
      ' Stored signed like the cyclic times, within -32768 to 32767 after scaling.
      frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = Convert.ToInt16(frmModule.udNIghtModeOffDuration.Value * Parameter_array_GC2X_R3(33, 5))
      ' The source is converted from the selected item's text, not its index. An empty selection
      ' makes SelectedItem Nothing, so ToString throws and the function returns False.
      frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 12)
      frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC2X_R3(31, 5))
      ' Every input source in this section is converted from its list text through
      ' GetIntegerFromString with 12 as the second argument. Its stored number therefore follows
      ' the item text, not its position in the list.
      frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 12)
      frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC2X_R3(36, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 12)
      frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC2X_R3(41, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 12)
      frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC2X_R3(46, 5))
      ' Input E, rows 54 to 58, is the last input whose polarity, action and activation indexes
      ' are stored raw. For inputs A to E those rows can hold -1.
      frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 12)
      frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC2X_R3(51, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 12)
      ' From input F onward, the polarity, action and activation indexes are wrapped in
      ' Convert.ToUInt16. An empty selection in rows 60 to 62, or in the matching rows for G, H
      ' and I, therefore throws, and the call returns False instead of storing -1.
      frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FPolarity.SelectedIndex)
      frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FAction.SelectedIndex)
      frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FActiv.SelectedIndex)
      frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * Parameter_array_GC2X_R3(63, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 12)
      frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GPolarity.SelectedIndex)
      frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GAction.SelectedIndex)
      frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GActiv.SelectedIndex)
      frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * Parameter_array_GC2X_R3(68, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 12)
      frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HPolarity.SelectedIndex)
      frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HAction.SelectedIndex)
      frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HActiv.SelectedIndex)
      frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * Parameter_array_GC2X_R3(73, 5))
      ' Input I, rows 74 to 78, completes the run of nine inputs. Row 79 starts the sensor
      ' section.
      frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 12)
      frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IPolarity.SelectedIndex)
      frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IAction.SelectedIndex)
      frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IActiv.SelectedIndex)
      frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * Parameter_array_GC2X_R3(78, 5))

      'Input & Sensor Calibration
      frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
      ' Rows 79 to 89 hold the lube-oil settings. Row 79 takes the analog source index, rows 80 to
      ' 84 form a five-row digital input block, shutdown and warning pairs follow, and row 89
      ' holds the circuit fault action.
      frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 12)
      frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC2X_R3(84, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
      ' The thresholds in rows 86 and 88 are scaled by their own factors and stored unsigned, so a
      ' scaled value below 0 throws and ends the call.
      frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC2X_R3(86, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC2X_R3(88, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

      ' Rows 90 to 109, between the lube-oil settings and this block, are filled by the
      ' calibration loop further down.
      frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
      ' Rows 110 to 124 form the fuel-level block. It holds the source index, a five-row digital
      ' input block in rows 111 to 115, shutdown and warning pairs, capacity, the theft alarm and
      ' its threshold, and then the action and reference indexes.
      frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 12)
      frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC2X_R3(115, 5))
      ' Rows 116 and 118 store the fuel shutdown and warning enable states, and each threshold
      ' follows in the next row.
      frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC2X_R3(117, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC2X_R3(119, 5))
      ' Fuel capacity in row 120 is scaled and stored unsigned like the thresholds, so its scaled
      ' value must fit within 0 to 65535.
      frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC2X_R3(120, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
      ' The theft threshold in row 122 follows its enable state in row 121.
      frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC2X_R3(122, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex
      ' Row 124 stores the reference selection index raw, so -1 is possible here.
      frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex
      ' Rows 125 to 144, between the fuel settings and this block, are filled by the calibration
      ' loop further down.
      frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
      ' Rows 145 to 155 repeat the lube-oil layout for engine temperature, with the digital input
      ' block in rows 146 to 150.
      frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 12)
      frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC2X_R3(150, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
      ' The engine temperature shutdown and warning thresholds sit in rows 152 and 154. Both are
      ' scaled and stored unsigned.
      frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC2X_R3(152, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC2X_R3(154, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

      ' Rows 156 to 175 hold the engine temperature curve written by the calibration loop further
      ' down.
      frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = InputSensorCalib.cbS1SensorSelection.SelectedIndex
      ' Rows 176 to 191 hold S1. They contain the sensor selection index, a digital input block in
      ' rows 177 to 181, the threshold type, shutdown and warning pairs, the fault action in row
      ' 187, and four shelter values in rows 188 to 191.
      frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 12)
      frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = InputSensorCalib.cbDIMPolarity.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = InputSensorCalib.cbDIMAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = InputSensorCalib.cbDIMActiv.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * Parameter_array_GC2X_R3(181, 5))
      ' The threshold type goes in as a raw index, like the other selections.
      frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = InputSensorCalib.cbS1AuxThresholdType.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = Convert.ToUInt16(InputSensorCalib.chS1AuxShutdownEnable.CheckState)
      ' S1 thresholds are stored unsigned even though the S1 curve y values are signed, so a
      ' negative scaled threshold throws.
      frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1AuxShutdownThreshold.Value * Parameter_array_GC2X_R3(184, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = Convert.ToUInt16(InputSensorCalib.chS1AuxWarningEnable.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1AuxWarningThreshold.Value * Parameter_array_GC2X_R3(186, 5))
      ' Row 187 is skipped here and set inside the sensor branch below.
      frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * Parameter_array_GC2X_R3(188, 5))

      ' Rows 189 to 191 are written whatever sensor is selected, so their spin boxes must hold
      ' values that convert even when the shelter sensor is not in use.
      frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * Parameter_array_GC2X_R3(189, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * Parameter_array_GC2X_R3(190, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * Parameter_array_GC2X_R3(191, 5))
      ' The branch depends on the displayed item text, not the index, so renaming a list entry
      ' changes which branch runs. Both named sensors write ten calibration points in pairs: point
      ' k puts x in row 192 + 2k and y in row 193 + 2k, covering rows 192 to 211.
      If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
        ' This fault action index is stored raw, so an empty selection writes -1 into row 187.
        frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
        ' There are ten points, k from 0 to 9. For k = 3 the x value goes to row 198 and the y
        ' value to row 199.
        For k As Integer = 0 To 9
          ' X values must be whole-number text, since Integer.Parse throws FormatException on text
          ' such as "1.5". Y values are multiplied by 10 and stored signed, so 2.5 becomes 25 and
          ' -1.2 becomes -12. Double.Parse follows the current culture, so the decimal separator
          ' must match the machine's regional settings.
          frmMain.FileSavingDataSet.Tables(0).Rows(192 + (2 * k)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(k).Text))
          ' Convert.ToInt16 rounds halves to even, so 3.25 becomes 32.5 and is stored as 32.
          ' Entries beyond about plus or minus 3276.7 push the scaled value outside the signed
          ' range and throw.
          frmMain.FileSavingDataSet.Tables(0).Rows(193 + (2 * k)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(k).Text) * 10)
        Next

      ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
        ' Row 187 holds the circuit-fault action in every branch, but this branch reads it from
        ' pS1ShelterCktFaultAction rather than cbS1AuxCircuitFaultAction.
        frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex
        ' Uses the same row pairing as the S1 branch, with x again parsed as a whole number.
        For k As Integer = 0 To 9
          ' An empty text box makes Integer.Parse throw FormatException, so every one of the ten x
          ' boxes must hold a number for the call to succeed.
          frmMain.FileSavingDataSet.Tables(0).Rows(192 + (2 * k)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(k).Text))
          ' For the shelter temperature sensor, y gets 273 added instead of being scaled, so 25 is
          ' stored as 298 and -10 as 263.
          frmMain.FileSavingDataSet.Tables(0).Rows(193 + (2 * k)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(k).Text) + 273)
        Next
      Else
        ' Any other selection zeroes all twenty calibration rows, so nothing from an earlier
        ' configuration remains in them.
        frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
        ' This loop does not read the text boxes, so blank calibration entries cannot fail the
        ' call when neither named sensor is selected.
        For k As Integer = 0 To 9
          frmMain.FileSavingDataSet.Tables(0).Rows(192 + (2 * k)).Item(3) = 0
          frmMain.FileSavingDataSet.Tables(0).Rows(193 + (2 * k)).Item(3) = 0
        Next
      End If
      ' Rows 212 to 223 hold S2 in the same layout as S1 up to its circuit fault action. S2 has no
      ' shelter rows, and its fault action does not depend on the selection.
      frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = InputSensorCalib.cbS2SensorSelection.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 12)
      frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = InputSensorCalib.cbDINPolarity.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = InputSensorCalib.cbDINAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = InputSensorCalib.cbDINActiv.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * Parameter_array_GC2X_R3(217, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = InputSensorCalib.cbS2ThresholdType.SelectedIndex

      frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = Convert.ToUInt16(InputSensorCalib.chS2ShutdownEnable.CheckState)
      ' The S2 thresholds in rows 220 and 222 follow the same unsigned rule as those of S1.
      frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = Convert.ToUInt16(InputSensorCalib.udS2ShutdownThreshold.Value * Parameter_array_GC2X_R3(220, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = Convert.ToUInt16(InputSensorCalib.chS2WarningEnable.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = Convert.ToUInt16(InputSensorCalib.udS2WarningThreshold.Value * Parameter_array_GC2X_R3(222, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex

      ' Rows 224 to 243 hold the S2 curve written by the calibration loop further down.
      frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
      ' Rows 244 to 255 form the S3 block in the S2 layout. The selection is read from
      ' cbLOPCurrSelectn, and its text chooses the curve branch below.
      frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 12)
      frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = InputSensorCalib.cbDIOPolarity.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = InputSensorCalib.cbDIOAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = InputSensorCalib.cbDIOActivation.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * Parameter_array_GC2X_R3(249, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = InputSensorCalib.cbS3ThresholdType.SelectedIndex

      frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
      ' The S3 thresholds in rows 252 and 254 are scaled and stored unsigned.
      frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_GC2X_R3(252, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_GC2X_R3(254, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex


      ' "S3 Sensor" and "Lube Oil Pressure" take whole-number x values, and the curve fills rows
      ' 256 to 275. The factor for row 257 is applied to every y point.
      If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor") Or (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
        ' For k = 9 the last pair lands in rows 274 and 275, just before the S4 selection in row
        ' 276.
        For k As Integer = 0 To 9
          ' Integer.Parse accepts a leading minus sign, but a negative x then fails
          ' Convert.ToUInt16 with OverflowException.
          frmMain.FileSavingDataSet.Tables(0).Rows(256 + (2 * k)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPCurrx(k).Text))
          ' Y is scaled by the factor for row 257 and stored signed. With a factor of 10, -0.5
          ' becomes -5 and 1.25 becomes 12.5, which rounds to 12.
          frmMain.FileSavingDataSet.Tables(0).Rows(257 + (2 * k)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(k).Text) * Parameter_array_GC2X_R3(257, 5))
        Next
      ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
        For k As Integer = 0 To 9
          ' For the 0-5V sensor, x is parsed as a decimal and multiplied by 10, so 2.5 becomes 25
          ' and fractional entries do not throw.
          frmMain.FileSavingDataSet.Tables(0).Rows(256 + (2 * k)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(k).Text) * 10)
          ' The y scaling matches the S3 branch, so the two named branches differ only in how x is
          ' parsed.
          frmMain.FileSavingDataSet.Tables(0).Rows(257 + (2 * k)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(k).Text) * Parameter_array_GC2X_R3(257, 5))
        Next
      Else
        ' Any other selection writes the same fixed pair, 4 and 40, into all ten points rather
        ' than zeros.
        For k As Integer = 0 To 9
          ' In this branch the S3 text boxes are not read, so blank entries cannot fail the call.
          frmMain.FileSavingDataSet.Tables(0).Rows(256 + (2 * k)).Item(3) = 4
          frmMain.FileSavingDataSet.Tables(0).Rows(257 + (2 * k)).Item(3) = 40
        Next
      End If

      ' Rows 276 to 287 repeat the S3 layout for S4: selection, digital input block, threshold
      ' type, shutdown and warning pairs, and fault action.
      frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 12)
      frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC2X_R3(249, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = InputSensorCalib.cbS4ThresholdType.SelectedIndex

      frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC2X_R3(284, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC2X_R3(286, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
      ' The S4 curve follows the same three-way rule as the S3 curve and fills rows 288 to 307,
      ' with the factor for row 289 applied to every y point.
      If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Then
        ' For k = 0 the first S4 pair goes to rows 288 and 289, and k = 9 fills rows 306 and 307.
        For k As Integer = 0 To 9
          frmMain.FileSavingDataSet.Tables(0).Rows(288 + (2 * k)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS4x(k).Text))
          frmMain.FileSavingDataSet.Tables(0).Rows(289 + (2 * k)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(k).Text) * Parameter_array_GC2X_R3(289, 5))
        Next
      ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
        For k As Integer = 0 To 9
          ' For the 0-5V option x is a decimal multiplied by 10, so 3.3 becomes 33. An x above
          ' 6553.5 overflows UInt16.
          frmMain.FileSavingDataSet.Tables(0).Rows(288 + (2 * k)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(k).Text) * 10)
          frmMain.FileSavingDataSet.Tables(0).Rows(289 + (2 * k)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(k).Text) * Parameter_array_GC2X_R3(289, 5))
        Next
      Else
        For k As Integer = 0 To 9
          ' This is the same fixed pair as the S3 fallback, and the S4 text boxes are not read
          ' here.
          frmMain.FileSavingDataSet.Tables(0).Rows(288 + (2 * k)).Item(3) = 4
          frmMain.FileSavingDataSet.Tables(0).Rows(289 + (2 * k)).Item(3) = 40
        Next
      End If

      ' These four curves are written whatever sensor is selected, ten points each. Engine
      ' temperature fills rows 156 to 175, fuel level 125 to 144, lube oil 90 to 109 and S2 224 to
      ' 243. Each block sits directly after the settings block that precedes it in the table.
      For k As Integer = 0 To 9
        ' Engine temperature x values are whole numbers stored unsigned. An empty or fractional
        ' entry throws and ends the call with False.
        frmMain.FileSavingDataSet.Tables(0).Rows(156 + (2 * k)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(k).Text))
        ' Engine temperature y gets 273 added, as for the shelter sensor, so 90 becomes 363. It is
        ' stored signed, while fuel level and lube oil y values are stored unsigned and must not
        ' be negative after scaling.
        frmMain.FileSavingDataSet.Tables(0).Rows(157 + (2 * k)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(k).Text) + 273)
        ' The four curves share one loop, so a bad entry in any of them stops the loop and leaves
        ' the later points of all four curves unwritten. For k = 4 the rows written are 164 and
        ' 165, 133 and 134, 98 and 99, and 232 and 233.
        frmMain.FileSavingDataSet.Tables(0).Rows(125 + (2 * k)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(k).Text))
        ' Every fuel-level point uses the factor for row 126, and every lube-oil point the factor
        ' for row 91.
        frmMain.FileSavingDataSet.Tables(0).Rows(126 + (2 * k)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(k).Text) * Parameter_array_GC2X_R3(126, 5))
        frmMain.FileSavingDataSet.Tables(0).Rows(90 + (2 * k)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(k).Text))
        frmMain.FileSavingDataSet.Tables(0).Rows(91 + (2 * k)).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(k).Text) * Parameter_array_GC2X_R3(91, 5))
        ' S2 x values are whole numbers stored unsigned, like the x values of the other curves in
        ' this loop.
        frmMain.FileSavingDataSet.Tables(0).Rows(224 + (2 * k)).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS2x(k).Text))
        ' S2 y is the only curve in this loop that is scaled by a factor and still stored signed,
        ' so negative results are accepted here.
        frmMain.FileSavingDataSet.Tables(0).Rows(225 + (2 * k)).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS2y(k).Text) * Parameter_array_GC2X_R3(225, 5))
      Next

      'Outputs

      frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem, 138)
      ' Each of the nine outputs takes two rows: a source converted from its list text with 138 as
      ' the second argument, and a polarity with 167. Rows 308 to 325 run from A to G and then the
      ' two Pfc outputs. Row 308 passes SelectedItem itself rather than its ToString, so an empty
      ' source for output A does not throw at that expression.
      frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
      frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 138)
      frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
      frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 138)
      frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
      frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 138)
      frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
      frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 138)
      frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
      frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 138)
      frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
      frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 138)
      frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)
      frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 138)
      frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)
      frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 138)
      ' Row 325 is the last output row, and the timers start at row 326.
      frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)

      'Timers
      frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC2X_R3(326, 5))
      ' Rows 326 to 344 hold the nineteen timer values. Each is multiplied by the factor stored
      ' for its own row and stored unsigned, so a negative or oversized scaled value throws.
      frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC2X_R3(327, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC2X_R3(328, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC2X_R3(329, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC2X_R3(330, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC2X_R3(331, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC2X_R3(332, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC2X_R3(333, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC2X_R3(334, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC2X_R3(335, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC2X_R3(336, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC2X_R3(337, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC2X_R3(338, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = Convert.ToUInt16(frmTimers.ud1ModuleTimers.Value * Parameter_array_GC2X_R3(339, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = Convert.ToUInt16(frmTimers.ud2ModuleTimers.Value * Parameter_array_GC2X_R3(340, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = Convert.ToUInt16(frmTimers.ud3ModuleTimers.Value * Parameter_array_GC2X_R3(341, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) = Convert.ToUInt16(frmTimers.ud4ModuleTimers.Value * Parameter_array_GC2X_R3(342, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) = Convert.ToUInt16(frmTimers.ud5ModuleTimers.Value * Parameter_array_GC2X_R3(343, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) = Convert.ToUInt16(frmTimers.ud6ModuleTimers.Value * Parameter_array_GC2X_R3(344, 5))

      ' Row 345 is set only when exactly one of the two buttons is checked. If neither is, the row
      ' keeps its earlier value.
      If frmGenerator.rbAltFitYes.Checked And frmGenerator.rbAltFitNo.Checked = False Then
        ' Row 345 gets 1 for the Yes button and 0 for the No button.
        frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) = 1
      ElseIf frmGenerator.rbAltFitNo.Checked And frmGenerator.rbAltFitYes.Checked = False Then
        frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) = 0
      End If

      ' The poles and AC system indexes are wrapped in Convert.ToUInt16, so leaving either combo
      ' box empty makes the call fail.
      frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
      frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) = Convert.ToUInt16(frmGenerator.cbACSys.SelectedIndex)
      ' Load voltage and frequency use their own row factors. With a factor of 10, for example, 50
      ' becomes 500.
      frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC2X_R3(348, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC2X_R3(349, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
      ' The phase rotation action is stored raw, so -1 is possible here without an exception.
      frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) = Convert.ToUInt16(frmGenerator.chAltWaveDetection.CheckState)
      ' Rows 354 to 369 are four shutdown and four warning pairs. Each pair is an enable state
      ' followed by its scaled threshold in the next row.
      frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC2X_R3(355, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC2X_R3(357, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC2X_R3(359, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC2X_R3(361, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC2X_R3(363, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC2X_R3(365, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC2X_R3(367, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC2X_R3(369, 5))
      ' The CT primary in row 370 is scaled and stored unsigned.
      frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC2X_R3(370, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3) = frmGenerator.cbOCAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC2X_R3(372, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC2X_R3(373, 5))
      ' The CT location index is stored raw. The fan earth monitoring index in the next row is
      ' wrapped, so it throws on an empty selection.
      frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3) = frmGenerator.cbCTLocation.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3) = Convert.ToUInt16(frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex)
      frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3) = Convert.ToUInt16(frmGenerator.udFanCtRatio.Value * Parameter_array_GC2X_R3(376, 5))
      ' The fan high and low actions also go through Convert.ToUInt16, so both need a selection.
      frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3) = Convert.ToUInt16(frmGenerator.cbFanHighAction.SelectedIndex)
      frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3) = Convert.ToUInt16(frmGenerator.udFanHighThreshold.Value * Parameter_array_GC2X_R3(378, 5))
      ' Rows 380 and 381 are written before row 379. Each row is independent, so this order
      ' carries no meaning.
      frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3) = Convert.ToUInt16(frmGenerator.cbFanLowAction.SelectedIndex)
      frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3) = Convert.ToUInt16(frmGenerator.udFanLowThreshold.Value * Parameter_array_GC2X_R3(381, 5))


      frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) = Convert.ToUInt16(frmGenerator.udFanCurrDelay.Value * Parameter_array_GC2X_R3(379, 5))

      ' Rows 382 to 390 hold the generator rating, the overload action, threshold and delay, the
      ' load unbalance action, threshold and delay, and the external overload trip pair.
      frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC2X_R3(382, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3) = frmGenerator.cbOLAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC2X_R3(384, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC2X_R3(385, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC2X_R3(387, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC2X_R3(388, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
      ' Row 390 ends the generator section, and the mains settings start at row 391.
      frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC2X_R3(390, 5))

      'Mains

      frmMain.FileSavingDataSet.Tables(0).Rows(391).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
      ' Rows 391 to 407 hold the mains settings: monitoring enable, system index, phase reversal
      ' pair and partial healthy flag. Four groups follow, each an enable state and then trip and
      ' return values.
      frmMain.FileSavingDataSet.Tables(0).Rows(392).Item(3) = frmMains.cbMainsSys11.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(393).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(394).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(395).Item(3) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(396).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(397).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC2X_R3(398, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(398).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC2X_R3(397, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(399).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)

      frmMain.FileSavingDataSet.Tables(0).Rows(400).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC2X_R3(401, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(401).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC2X_R3(400, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(402).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(403).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC2X_R3(404, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(404).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC2X_R3(403, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(405).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)

      frmMain.FileSavingDataSet.Tables(0).Rows(406).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC2X_R3(407, 5))
      ' Row 407 ends the mains section.
      frmMain.FileSavingDataSet.Tables(0).Rows(407).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC2X_R3(406, 5))

      'Engine

      frmMain.FileSavingDataSet.Tables(0).Rows(408).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC2X_R3(408, 5))
      ' Rows 408 to 438 hold the engine settings. Each flag is stored as a check state, and each
      ' numeric value is scaled by the factor for its own row.
      frmMain.FileSavingDataSet.Tables(0).Rows(409).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(410).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC2X_R3(410, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(411).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(412).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(413).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(414).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC2X_R3(414, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(415).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC2X_R3(415, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(416).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC2X_R3(416, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(417).Item(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(418).Item(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC2X_R3(418, 5))
      ' The engine speed source index is stored raw.
      frmMain.FileSavingDataSet.Tables(0).Rows(419).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(420).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC2X_R3(420, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(421).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)

      frmMain.FileSavingDataSet.Tables(0).Rows(422).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC2X_R3(422, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(423).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC2X_R3(423, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(424).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC2X_R3(424, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(425).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC2X_R3(425, 5))
      ' Row 426 holds a second overspeed limit, scaled by its own factor.
      frmMain.FileSavingDataSet.Tables(0).Rows(426).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC2X_R3(426, 5))

      ' The low battery, high battery and CA groups each store a raw action index followed by a
      ' scaled threshold and a scaled delay, in rows 427 to 435.
      frmMain.FileSavingDataSet.Tables(0).Rows(427).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(428).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC2X_R3(428, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(429).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC2X_R3(429, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(430).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(431).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC2X_R3(431, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(432).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC2X_R3(432, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(433).Item(3) = frmEngine.cbCAAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(434).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC2X_R3(434, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(435).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC2X_R3(435, 5))

      ' Rows 436 to 438 take a scaled time, an enable state and a scaled temperature.
      frmMain.FileSavingDataSet.Tables(0).Rows(436).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC2X_R3(436, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(437).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
      frmMain.FileSavingDataSet.Tables(0).Rows(438).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC2X_R3(438, 5))

      ' Rows 439 to 443 hold the maintenance action index, the hour count and the three parts of
      ' the due date.
      frmMain.FileSavingDataSet.Tables(0).Rows(439).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex
      frmMain.FileSavingDataSet.Tables(0).Rows(440).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC2X_R3(440, 5))
      ' The due date is split into three rows, day, month and year, each multiplied by its own
      ' factor. The scaled year must stay within 65535.
      frmMain.FileSavingDataSet.Tables(0).Rows(441).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC2X_R3(441, 5))
      ' Before scaling, the month is 1 to 12 and the day in the row above is 1 to 31.
      frmMain.FileSavingDataSet.Tables(0).Rows(442).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC2X_R3(442, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(443).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC2X_R3(443, 5))
      'Governor 
      frmMain.FileSavingDataSet.Tables(0).Rows(444).Item(3) = frmGovernor.cbGovActApp.SelectedIndex
      ' Row 444 holds a raw index, row 445 a scaled speed and row 446 a raw direction index.
      frmMain.FileSavingDataSet.Tables(0).Rows(445).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC2X_R3(445, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(446).Item(3) = frmGovernor.cbActDir1.SelectedIndex
      ' Row 447 takes its value from the list text with 187 as the second argument, not from the
      ' index, so an empty selection throws at ToString.
      frmMain.FileSavingDataSet.Tables(0).Rows(447).Item(3) = GetIntegerFromString(frmGovernor.cbGoverningModepGen1.SelectedItem.ToString, 187)
      frmMain.FileSavingDataSet.Tables(0).Rows(448).Item(3) = Convert.ToUInt16(frmGovernor.udEcoRPMRecovery.Value * Parameter_array_GC2X_R3(448, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(449).Item(3) = Convert.ToUInt16(frmGovernor.udEcoLowVoltRec.Value * Parameter_array_GC2X_R3(449, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(450).Item(3) = Convert.ToUInt16(frmGovernor.udEcoLowLoadEntry.Value * Parameter_array_GC2X_R3(450, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(451).Item(3) = Convert.ToUInt16(frmGovernor.udEcoLowLoadExit.Value * Parameter_array_GC2X_R3(451, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(452).Item(3) = Convert.ToUInt16(frmGovernor.udEcoRecovTime.Value * Parameter_array_GC2X_R3(452, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(453).Item(3) = Convert.ToUInt16(frmGovernor.udEcoLowSatuVolt.Value * Parameter_array_GC2X_R3(453, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(454).Item(3) = Convert.ToUInt16(frmGovernor.udEcoStepUpRate.Value * Parameter_array_GC2X_R3(454, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(455).Item(3) = Convert.ToUInt16(frmGovernor.udEcoStepDownRate.Value * Parameter_array_GC2X_R3(455, 5))
      ' Eleven points, k from 0 to 10, fill rows 456 to 477, and the next setting starts at row
      ' 478. Both x and y are parsed as decimals and stored unsigned, with the factors for rows
      ' 456 and 457 applied to every point.
      For k As Integer = 0 To 10
        ' For k = 10 the last pair lands in rows 476 and 477. A negative scaled value throws
        ' because both columns of the curve are stored unsigned.
        frmMain.FileSavingDataSet.Tables(0).Rows(456 + (2 * k)).Item(3) = Convert.ToUInt16(Double.Parse(frmGovernor.tbRpmLoadx(k).Text) * Parameter_array_GC2X_R3(456, 5))
        frmMain.FileSavingDataSet.Tables(0).Rows(457 + (2 * k)).Item(3) = Convert.ToUInt16(Double.Parse(frmGovernor.tbRpmLoady(k).Text) * Parameter_array_GC2X_R3(457, 5))
      Next
      ' The set speed selection is converted from its text with 202 as the second argument.
      frmMain.FileSavingDataSet.Tables(0).Rows(478).Item(3) = GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString, 202)
      ' Rows 479 to 502 are scaled spin box values. After the droop they hold the generator set
      ' speed, gains and factors in rows 480 to 487, the engine set in rows 488 to 495, and then
      ' the crank and ramp timings.
      frmMain.FileSavingDataSet.Tables(0).Rows(479).Item(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC2X_R3(479, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(480).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC2X_R3(480, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(481).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC2X_R3(481, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(482).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC2X_R3(482, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(483).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC2X_R3(483, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(484).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC2X_R3(484, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(485).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC2X_R3(485, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(486).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC2X_R3(486, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(487).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC2X_R3(487, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(488).Item(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC2X_R3(488, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(489).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC2X_R3(489, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(490).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC2X_R3(490, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(491).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC2X_R3(491, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(492).Item(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC2X_R3(492, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(493).Item(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC2X_R3(493, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(494).Item(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC2X_R3(494, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(495).Item(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC2X_R3(495, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(496).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC2X_R3(496, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(497).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC2X_R3(497, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(498).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC2X_R3(498, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(499).Item(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC2X_R3(499, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(500).Item(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC2X_R3(500, 5))
      frmMain.FileSavingDataSet.Tables(0).Rows(501).Item(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC2X_R3(501, 5))
      ' Row 502 is the last scaled setting, and the name rows begin after it.
      frmMain.FileSavingDataSet.Tables(0).Rows(502).Item(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC2X_R3(502, 5))

      ' Index 21 is allocated but never filled, so it stays Nothing. Only entries 0 to 20 are
      ' padded and copied to the table. Reallocating here drops whatever the array held from an
      ' earlier call.
      ReDim Aux_Inputs_Strings(0 To 21)
      ' Each entry starts as a fresh 20-space string, so the Remove and Insert below always work
      ' on exactly 20 characters.
      For k As Integer = 0 To 20
        Aux_Inputs_Strings(k) = "                    "
      Next

      ' name of Digital Input A
      j = CInt(Aux_Inputs_Strings(0).ToString.Length / 2)
      ' With j at 0, every name is placed at the start of its entry, left-aligned. A name such as
      ' "Pump" is stored as "Pump" followed by 16 spaces.
      j = 10 - j
      ' Removing as many spaces as the name has characters before inserting it keeps every entry
      ' at exactly 20 characters. A name longer than 20 characters makes Remove throw
      ' ArgumentOutOfRangeException, which ends the function with False. An empty name removes and
      ' inserts nothing, so the entry stays as 20 spaces.
      Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(j, DigitalInputs.tbDIAName.Text.Length)
      Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(j, DigitalInputs.tbDIAName.Text)

      ' name of Digital Input B
      j = CInt(Aux_Inputs_Strings(1).ToString.Length / 2)
      j = 10 - j
      ' Entry 1 ends up in row 505 through the final loop.
      Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(j, DigitalInputs.tbDIBName.Text.Length)
      Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(j, DigitalInputs.tbDIBName.Text)

      ' name of Digital Input C
      j = CInt(Aux_Inputs_Strings(2).ToString.Length / 2)
      j = 10 - j
      ' Entry 2 ends up in row 506. A name of exactly 20 characters removes all the spaces, so the
      ' entry is just the name.
      Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(j, DigitalInputs.tbDICName.Text.Length)
      Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(j, DigitalInputs.tbDICName.Text)

      ' name of Digital Input D
      j = CInt(Aux_Inputs_Strings(3).ToString.Length / 2)
      j = 10 - j
      ' Entry 3 ends up in row 507.
      Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(j, DigitalInputs.tbDIDName.Text.Length)
      Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(j, DigitalInputs.tbDIDName.Text)

      ' name of Digital Input E
      j = CInt(Aux_Inputs_Strings(4).ToString.Length / 2)
      j = 10 - j
      ' Entry 4 ends up in row 508.
      Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(j, DigitalInputs.tbDIEName.Text.Length)
      Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(j, DigitalInputs.tbDIEName.Text)

      ' name of Digital Input F
      j = CInt(Aux_Inputs_Strings(5).ToString.Length / 2)
      j = 10 - j
      Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(j, DigitalInputs.tbDI2FName.Text.Length)
      Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(j, DigitalInputs.tbDI2FName.Text)

      ' name of Digital Input G
      j = CInt(Aux_Inputs_Strings(6).ToString.Length / 2)
      j = 10 - j
      ' Entry 6 ends up in row 510.
      Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(j, DigitalInputs.tbDI2GName.Text.Length)
      Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(j, DigitalInputs.tbDI2GName.Text)

      ' name of Digital Input H
      j = CInt(Aux_Inputs_Strings(7).ToString.Length / 2)
      j = 10 - j
      ' Entry 7 ends up in row 511.
      Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(j, DigitalInputs.tbDI2HName.Text.Length)
      Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(j, DigitalInputs.tbDI2HName.Text)

      ' name of Digital Input I
      j = CInt(Aux_Inputs_Strings(8).ToString.Length / 2)
      j = 10 - j
      ' Entry 8 ends up in row 512.
      Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(j, DigitalInputs.tbDI2IName.Text.Length)
      Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(j, DigitalInputs.tbDI2IName.Text)

      ' Rename DIF
      j = CInt(Aux_Inputs_Strings(9).ToString.Length / 2)
      j = 10 - j
      ' Entries 9 to 19 take their text from the InputSensorCalib form. This one ends up in row
      ' 513.
      Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(j, InputSensorCalib.tbDIFName.Text.Length)
      Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(j, InputSensorCalib.tbDIFName.Text)

      ' Rename DIH
      j = CInt(Aux_Inputs_Strings(10).ToString.Length / 2)
      j = 10 - j
      ' Entry 10 ends up in row 514.
      Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(j, InputSensorCalib.tbDIHName.Text.Length)
      Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(j, InputSensorCalib.tbDIHName.Text)

      ' Rename Engine Temperature
      j = CInt(Aux_Inputs_Strings(11).ToString.Length / 2)
      j = 10 - j
      ' Entry 11 ends up in row 515.
      Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(j, InputSensorCalib.tbEngTempDIName.Text.Length)
      Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(j, InputSensorCalib.tbEngTempDIName.Text)

      ' Rename DIM
      j = CInt(Aux_Inputs_Strings(12).ToString.Length / 2)
      j = 10 - j
      ' Entry 12 ends up in row 516.
      Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(j, InputSensorCalib.tbDIMName.Text.Length)
      Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(j, InputSensorCalib.tbDIMName.Text)

      ' Rename DIN
      j = CInt(Aux_Inputs_Strings(13).ToString.Length / 2)
      j = 10 - j
      ' Entry 13 ends up in row 517.
      Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(j, InputSensorCalib.tbDINName.Text.Length)
      Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(j, InputSensorCalib.tbDINName.Text)

      ' Rename DIO
      j = CInt(Aux_Inputs_Strings(14).ToString.Length / 2)
      j = 10 - j
      ' Entry 14 ends up in row 518.
      Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(j, InputSensorCalib.tbDIOName.Text.Length)
      Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(j, InputSensorCalib.tbDIOName.Text)

      ' Rename S4BI
      j = CInt(Aux_Inputs_Strings(15).ToString.Length / 2)
      j = 10 - j
      ' Entry 15 ends up in row 519.
      Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(j, InputSensorCalib.tbS4DigitalInputName.Text.Length)
      Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(j, InputSensorCalib.tbS4DigitalInputName.Text)

      ' Rename S1A
      j = CInt(Aux_Inputs_Strings(16).ToString.Length / 2)
      j = 10 - j
      ' Entry 16 ends up in row 520.
      Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(j, InputSensorCalib.tbS1AuxiliaryName.Text.Length)
      Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(j, InputSensorCalib.tbS1AuxiliaryName.Text)

      ' Rename S2A
      j = CInt(Aux_Inputs_Strings(17).ToString.Length / 2)
      j = 10 - j
      ' Entry 17 ends up in row 521.
      Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(j, InputSensorCalib.tbS2AuxName.Text.Length)
      Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(j, InputSensorCalib.tbS2AuxName.Text)

      ' Rename S3A
      j = CInt(Aux_Inputs_Strings(18).ToString.Length / 2)
      j = 10 - j
      ' Entry 18 ends up in row 522.
      Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Remove(j, InputSensorCalib.tbS3AuxSensorAlarmName.Text.Length)
      Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Insert(j, InputSensorCalib.tbS3AuxSensorAlarmName.Text)

      ' Rename S4A
      j = CInt(Aux_Inputs_Strings(19).ToString.Length / 2)
      j = 10 - j
      ' Entry 19 ends up in row 523.
      Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Remove(j, InputSensorCalib.tbS4AuxSensorAlarmName.Text.Length)
      Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Insert(j, InputSensorCalib.tbS4AuxSensorAlarmName.Text)

      ' Rename Profile ID
      j = CInt(Aux_Inputs_Strings(20).ToString.Length / 2)
      j = 10 - j
      ' Entry 20 holds the profile ID text from frmModule, padded like the names, and ends up in
      ' row 524.
      Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Remove(j, frmModule.tbProfileId.Text.Length)
      Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Insert(j, frmModule.tbProfileId.Text)

      ' i is UInt16, and adding the Integer literals widens the row number to Integer. For i = 20
      ' the sum is 524.
      For i = 0 To 20
        ' Entry 0 lands on row 504 and entry 20 on row 524. Row 503 is not written here, so it
        ' keeps whatever value the table already held.
        frmMain.FileSavingDataSet.Tables(0).Rows(502 + (i + 2)).Item(3) = Aux_Inputs_Strings(i)
      Next

      ' Reached only when every row and name has been written.
      Return True
    Catch ex As Exception

    End Try
    ' Reached only through the empty Catch, and the exception detail is not kept.
    Return False
  End Function

End Module
