Partial Module M_GC2X__R4

    ''' <summary>
    ''' Copies every setting from the configuration screens into column 3 of the first table of
    ''' FileSavingDataSet, row by row at fixed positions, and returns True when all rows were
    ''' written. The table must already hold rows 0 to 524. A missing row, an empty combo selection,
    ''' unparsable text or a value outside its target integer range throws, and the Catch then
    ''' reports False.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC2X_R4() As Boolean
        ' Any exception ends the copy partway through. Rows written before it, and the table name,
        ' keep their new values; later rows keep whatever they held before.
        Try
            ' Loop counter shared by all the curve loops below; each loop sets its own range.
            Dim n As Integer
            ' The four packed-time variables start at 0, but each is overwritten before it is
            ' read. The zero would only reach the table if a row write were moved above the line
            ' that computes its value.
            Dim SchedulerStartTime1_AllignedTime As Integer = 0
            ' This holds hours × 100 + minutes for the first schedule's duration. It comes from
            ' two numeric boxes rather than a time picker, so, unlike the start time, it is not
            ' capped at 2359.
            Dim SchedulerDuration1_AllignedTime As Integer = 0
            Dim SchedulerStartTime2_AllignedTime As Integer = 0
            ' Schedule 2 has its own pair of packed values, so schedule 1's numbers cannot leak
            ' into rows 28 and 29.
            Dim SchedulerDuration2_AllignedTime As Integer = 0

            ' The device name must match exactly, including the revision suffix. Any other name
            ' falls through to the GC2X_R4 table name.
            If frmMain.ProductProperties.DeviceName = "SGC420 (R1.0)" Then
                ' Every branch renames table 0 only. The row positions written below are the same
                ' whichever branch ran, so all three device names share one row layout.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC420_R1"
            ElseIf frmMain.ProductProperties.DeviceName = "SGC421 (R1.0)" Then
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC421_R1"
            Else
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_GC2X_R4"
            End If

            ' Column 3 holds the value for each parameter row. SelectedIndex is stored as an
            ' Integer, so a combo with nothing selected stores -1 here.
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' Converting a CheckState gives 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' This uses the same CheckState conversion as row 1. A three-state box left
            ' indeterminate stores 2, and nothing here limits the row to 0 or 1.
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            ' SelectedIndex is the zero-based position of the chosen item. Inserting or reordering
            ' items in the language combo therefore changes the number saved for the same visible
            ' choice.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex
            ' Signed conversion: the contrast row accepts -32768 to 32767. Halves round to the
            ' even neighbour.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ' The communication mode is saved as an index. The slave, baud and parity rows that
            ' follow are written whatever mode is chosen.
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads only the leading number and never throws. "12abc" gives 12 and "abc" gives
            ' 0, so bad text in the slave box saves as 0 rather than failing.
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Val(frmModule.udMBSlave.Text)
            ' Baud rate and parity are saved as list positions, not as the rate or parity itself.
            ' What each number means depends on the item order in these combos.
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbParityBit.SelectedIndex
            ' The enable flag at row 12 is saved independently of its threshold, delay and
            ' duration at rows 13 to 15, which are written even when the box is clear.
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            ' Each scaled value is the display value times the factor in column 5 of
            ' Parameter_array_GC2X_R4 for that row. For example, 12.5 with a factor of 10 stores
            ' 125. The conversion rounds halves to even, so 2.25 × 10 gives 22. A negative result
            ' or one above 65535 throws OverflowException.
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = Convert.ToUInt16(frmModule.udBtsTh.Value * Parameter_array_GC2X_R4(13, 5))
            ' This is scaled like row 13 but uses the factor stored for row 14. If that factor is
            ' 0, any delay stores 0.
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = Convert.ToUInt16(frmModule.udBtsDelay.Value * Parameter_array_GC2X_R4(14, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = Convert.ToUInt16(frmModule.udBtsDGDuratn.Value * Parameter_array_GC2X_R4(15, 5))
            ' The cyclic flag is written before its off and on durations, and both of those rows
            ' are filled whether or not the flag is set.
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' Signed target: negative products are kept instead of throwing, within -32768 to
            ' 32767.
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC2X_R4(17, 5))
            ' As with row 17, the signed conversion keeps a negative on-time instead of throwing.
            ' A product above 32767, such as 4000 with a factor of 10, still throws
            ' OverflowException.
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC2X_R4(18, 5))
            ' Schedule 1 fills rows 19 to 24, plus the day row picked by NumberOfAuxiliaryStings
            ' below. Its enable flag is saved even when the other schedule fields are left
            ' untouched.
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            ' This must be written before the If that follows, because the test reads the value
            ' back from the table rather than from the combo. Moving the test above this line
            ' would compare against the value left by an earlier save.
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = frmModule.cbShedOccur1.SelectedIndex
            ' Row 20 was just set from cbShedOccur1. Only index 1 takes the week-day combo; every
            ' other index stores the month-day number instead.
            If (frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = 1) Then
                ' The row index comes from NumberOfAuxiliaryStings rather than a literal. Both
                ' branches write that same row, so changing the variable moves this setting for
                ' week days and month days alike.
                frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                ' NumericUpDown.Value is a Decimal. The conversion rounds halves to even and
                ' throws OverflowException for a negative value, so the month day must be 0 or
                ' more.
                frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If
            ' Packs the time as hours × 100 + minutes, so 14:30 becomes 1430. The largest value is
            ' 2359, which fits UInt16.
            SchedulerStartTime1_AllignedTime = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' Packs the duration the same way, so 2 h 45 min becomes 245. This is not a count of
            ' minutes. Hours above 655 push the result past 65535, and the conversion on the next
            ' lines throws.
            SchedulerDuration1_AllignedTime = Convert.ToInt32(frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value)
            ' Midnight packs to 0 and 23:59 to 2359. No time the picker returns can overflow this
            ' conversion.
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = Convert.ToUInt16(SchedulerStartTime1_AllignedTime)
            ' Minutes are added as entered and never carried into hours. So 1 h with 75 min packs
            ' to 175, the same as 1 h 75 min read literally, while 2 h 0 min packs to 200.
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = Convert.ToUInt16(SchedulerDuration1_AllignedTime)
            ' This is the load flag for schedule 1, saved as a CheckState number like the other
            ' check boxes.
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)
            ' Schedule 2 mirrors schedule 1 six rows later, at rows 25 to 30. Its day row is fixed
            ' at 27 instead of coming from a variable.
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            ' As with row 20, this value must be stored before the If below reads row 26 back from
            ' the table.
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = frmModule.cbShedOccur2.SelectedIndex
            ' Same rule as schedule 1: index 1 stores a week-day index in row 27, any other index
            ' stores a month-day number.
            If (frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = 1) Then
                ' The week-day index is stored without conversion, so a combo with nothing
                ' selected saves -1 here.
                frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                ' A month day of 0 passes the conversion and is stored as 0. Only negative values
                ' or values above 65535 fail.
                frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If
            ' Packed as HHMM, the same as schedule 1.
            SchedulerStartTime2_AllignedTime = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute
            ' Hours are multiplied by 100 before the minutes are added, so 3 h 15 min gives 315.
            ' Convert.ToInt32 on the Decimal result rounds any fractional part, halves to even.
            SchedulerDuration2_AllignedTime = Convert.ToInt32(frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value)
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = Convert.ToUInt16(SchedulerStartTime2_AllignedTime)
            ' Schedule 1's limit applies here too: any packed value above 65535, such as more than
            ' 655 hours, makes this conversion throw.
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = Convert.ToUInt16(SchedulerDuration2_AllignedTime)
            ' This is the load flag for schedule 2, and the last row of its block.
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)
            ' The night-mode flag at row 31 is saved independently of the start time and off
            ' duration that follow.
            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = Convert.ToUInt16(frmModule.chNightModeEnable.CheckState)
            ' NightModeStartTime is not declared in this function, so the packed HHMM value stays
            ' visible outside it after return.
            NightModeStartTime = frmModule.dpNIghtModeStartTime.Value.Hour * 100 + frmModule.dpNIghtModeStartTime.Value.Minute
            ' NightModeStartTime is read straight back after being set, so the row and the
            ' variable hold the same packed number when the function returns.
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = Convert.ToUInt16(NightModeStartTime)
            ' The off duration is stored signed, with the factor from row 33. A negative product
            ' is kept, and only values outside -32768 to 32767 throw.
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = Convert.ToInt16(frmModule.udNIghtModeOffDuration.Value * Parameter_array_GC2X_R4(33, 5))
            ' Each digital input takes five rows in a fixed order: source, polarity, action,
            ' activation, delay. Input A starts at row 34 and each later input starts 5 rows on,
            ' up to row 74. SelectedItem must be set; with nothing selected, ToString on Nothing
            ' throws NullReferenceException.
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 13)
            ' Polarity, action and activation for input A are stored as plain SelectedIndex
            ' values. An empty selection therefore writes -1 instead of failing.
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is scaled by row 38's factor and converted unsigned. A negative product or
            ' one above 65535 throws OverflowException.
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC2X_R4(38, 5))

            ' Input B repeats input A's pattern at rows 39 to 43. Only the source goes through
            ' GetIntegerFromString, with the same second argument, 13.
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 13)
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC2X_R4(43, 5))

            ' Input C takes rows 44 to 48, in the same order.
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 13)
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC2X_R4(48, 5))

            ' Input D takes rows 49 to 53.
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 13)
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC2X_R4(53, 5))

            ' Input E takes rows 54 to 58. It is the last input whose polarity, action and
            ' activation are stored as raw indexes.
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 13)
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC2X_R4(58, 5))

            ' Input F begins at row 59. Its source still goes through GetIntegerFromString with
            ' 13, like inputs A to E.
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 13)
            ' From this input onward, each index goes through Convert.ToUInt16, so an unselected
            ' combo (-1) throws OverflowException. Inputs A to E store -1 instead.
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FActiv.SelectedIndex)
            ' The delay for input F uses its own row factor, from row 63, as each later input does
            ' for its last row.
            frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * Parameter_array_GC2X_R4(63, 5))

            ' Input G takes rows 64 to 68. Polarity, action and activation are converted unsigned,
            ' as for input F.
            frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 13)
            frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * Parameter_array_GC2X_R4(68, 5))

            ' Input H takes rows 69 to 73.
            frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 13)
            frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * Parameter_array_GC2X_R4(73, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) = MyFunctions.GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 13)
            frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * Parameter_array_GC2X_R4(78, 5))

            '       Lube Oil Pressure    FuelSensor     HWTSensor       S1seonsor
            ' index79-89            90-109        110-123    125-144         145-175  ==> Input Sensors
            frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ' Header rows for the lube oil sensor are 79 to 89. Its ten curve points are written
            ' in the loop near the end, at rows 90 to 109.
            frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 13)
            ' The lube oil sensor's digital-input settings follow the same five-row order as the
            ' digital inputs (source, polarity, action, activation, delay), at rows 80 to 84.
            frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC2X_R4(84, 5))
            ' Rows 85 to 88 pair each enable flag with its threshold: shutdown at 85 and 86,
            ' warning at 87 and 88. Both thresholds are saved even when their flag is clear.
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC2X_R4(86, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC2X_R4(88, 5))
            ' The circuit-fault action is a raw index, so nothing selected stores -1. It closes
            ' the lube oil header.
            frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex
            'FLS
            frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ' Header rows for the fuel sensor are 110 to 124. Its curve is at rows 125 to 144.
            frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 13)
            ' The fuel sensor's digital-input rows 111 to 115 are filled from the cbDIH controls,
            ' in the same order as the lube oil block.
            frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC2X_R4(115, 5))
            ' Fuel shutdown and warning follow the same flag-then-threshold pairing as the lube
            ' oil rows, at 116 to 119.
            frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC2X_R4(117, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC2X_R4(119, 5))
            ' Fuel capacity is scaled by row 120's factor. A capacity of 7000 with a factor of 10
            ' gives 70000, which exceeds 65535 and throws OverflowException.
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC2X_R4(120, 5))
            ' The theft alarm flag at row 121 is followed by its threshold at row 122, scaled by
            ' that row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC2X_R4(122, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' Row 124 closes the fuel header block. It sits one row past the range given in the
            ' layout comment above.
            frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex

            'Hwt
            frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' Header rows for the engine temperature sensor are 145 to 155. Its curve is at rows
            ' 156 to 175.
            frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 13)
            ' The engine temperature sensor's digital-input rows 146 to 150 use the same order as
            ' the other sensor blocks.
            frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC2X_R4(150, 5))
            ' Shutdown and warning pairs sit at rows 151 to 154, each threshold scaled by its own
            ' row factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC2X_R4(152, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC2X_R4(154, 5))
            ' The fault action at row 155 is the last header row. This sensor's curve begins at
            ' row 156 and is written by the shared loop further down.
            frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex
            'S1
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = InputSensorCalib.cbS1SensorSelection.SelectedIndex
            ' Header rows for S1 are 176 to 191. Its curve points, when written, are at rows 192
            ' to 211.
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 13)
            ' The S1 digital-input rows 177 to 181 come from the cbDIM controls.
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = InputSensorCalib.cbDIMPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = InputSensorCalib.cbDIMAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = InputSensorCalib.cbDIMActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * Parameter_array_GC2X_R4(181, 5))

            ' The threshold type at row 182 is a raw index. The enable and threshold pairs for
            ' shutdown and warning follow at rows 183 to 186.
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = InputSensorCalib.cbS1AuxThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = Convert.ToUInt16(InputSensorCalib.chS1AuxShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1AuxShutdownThreshold.Value * Parameter_array_GC2X_R4(184, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = Convert.ToUInt16(InputSensorCalib.chS1AuxWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1AuxWarningThreshold.Value * Parameter_array_GC2X_R4(186, 5))
            ' Row 187 is skipped here on purpose. Each branch below fills it from a different
            ' combo, depending on the sensor type.
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * Parameter_array_GC2X_R4(188, 5))
            ' The shelter thresholds, monitoring delay and run duration at rows 188 to 191 are
            ' written for every S1 sensor type, not only when the shelter type is selected.
            frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * Parameter_array_GC2X_R4(189, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * Parameter_array_GC2X_R4(190, 5))
            ' The run duration uses row 191's factor. It is the last fixed S1 row before the
            ' branch that writes row 187 and the curve.
            frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * Parameter_array_GC2X_R4(191, 5))
            ' Branch selection compares the visible item text literally. Renaming an item in the
            ' combo changes which branch runs. A selection matching neither text leaves curve rows
            ' 192 to 211 as they were.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                ' This branch and the final Else both take row 187 from the same combo. Only the
                ' shelter branch reads a different control.
                frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
                ' Points are written in order. If point n fails to parse or convert, points n to 9
                ' keep their old values and the rest of the save is skipped.
                For n = 0 To 9

                    ' Point n uses rows 192 + 2n for x and 193 + 2n for y, so n = 9 ends at rows
                    ' 210 and 211. Integer.Parse rejects decimals such as "1.5" and empty text
                    ' with FormatException.
                    frmMain.FileSavingDataSet.Tables(0).Rows(192 + 2 * n).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(n).Text))
                    ' The comma is swapped for a dot, so a value typed as 12,5 reaches
                    ' Double.Parse as 12.5.
                    frmMain.CommaConvDot = InputSensorCalib.tbS1y(n).Text.Replace(",", ".") 'Reading value and converting it to string using value comma
                    ' Y is stored in tenths as a signed value: 12.5 becomes 125 and -12.5 becomes
                    ' -125.
                    frmMain.FileSavingDataSet.Tables(0).Rows(193 + 2 * n).Item(3) = Convert.ToInt16((Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture)) * 10)

                Next
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                ' In the shelter branch, row 187 comes from pS1ShelterCktFaultAction instead of
                ' the auxiliary fault-action combo.
                frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex
                ' Unlike the S1 Sensor branch, y text here goes to Double.Parse with the current
                ' culture and no comma swap. Which decimal separator is accepted therefore depends
                ' on the machine's regional settings.
                For n = 0 To 9

                    ' This follows the same x rule as the S1 Sensor branch. Integer.Parse accepts
                    ' "-5", but the unsigned conversion then throws, so x must be a whole number
                    ' from 0 to 65535.
                    frmMain.FileSavingDataSet.Tables(0).Rows(192 + 2 * n).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(n).Text))
                    ' This sensor type stores y plus 273 instead of tenths: 25 becomes 298 and -40
                    ' becomes 233.
                    frmMain.FileSavingDataSet.Tables(0).Rows(193 + 2 * n).Item(3) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbS1y(n).Text)) + 273)

                Next
            Else
                ' When neither text matches, only row 187 is written here. The curve rows keep
                ' their earlier values.
                frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
            End If
            'S2
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = InputSensorCalib.cbS2SensorSelection.SelectedIndex
            ' S2 header rows are 212 to 223. Its curve is written unconditionally in the shared
            ' loop below, at rows 224 to 243.
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 13)
            ' The S2 digital-input rows 213 to 217 come from the cbDIN controls.
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = InputSensorCalib.cbDINPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = InputSensorCalib.cbDINAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = InputSensorCalib.cbDINActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * Parameter_array_GC2X_R4(217, 5))
            ' The S2 threshold type is a raw index. The shutdown and warning pairs at rows 219 to
            ' 222 follow the same flag-then-threshold order as S1.
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = InputSensorCalib.cbS2ThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = Convert.ToUInt16(InputSensorCalib.chS2ShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = Convert.ToUInt16(InputSensorCalib.udS2ShutdownThreshold.Value * Parameter_array_GC2X_R4(220, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) = Convert.ToUInt16(InputSensorCalib.chS2WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) = Convert.ToUInt16(InputSensorCalib.udS2WarningThreshold.Value * Parameter_array_GC2X_R4(222, 5))
            ' The S2 fault action closes the header at row 223, directly before S2's curve rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) = InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex
            'S3
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            ' S3 header rows are 244 to 255. The curve at rows 256 to 275 is written only for the
            ' sensor types tested below.
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 13)
            ' The S3 digital-input rows 245 to 249 come from the cbDIO controls.
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = InputSensorCalib.cbDIOAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = InputSensorCalib.cbDIOActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * Parameter_array_GC2X_R4(249, 5))
            ' Rows 251 to 254 hold S3's shutdown and warning flags and thresholds, read from the
            ' LOP current controls.
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = InputSensorCalib.cbS3ThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_GC2X_R4(252, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_GC2X_R4(254, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex

            ' All three texts share one encoding. Or evaluates every comparison, which is harmless
            ' here. Any other selection leaves rows 256 to 275 unchanged.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "4-20mA Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                ' Each x text goes through Integer.Parse, so "2.5" throws FormatException in this
                ' branch. The 0-5V branch below accepts it.
                For n = 0 To 9

                    ' Every y point uses the factor stored for row 257, the first y row, not the
                    ' factor of its own row.
                    frmMain.FileSavingDataSet.Tables(0).Rows(256 + 2 * n).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPCurrx(n).Text))
                    ' Only the y text is comma-swapped in this branch. The x text on the line
                    ' above must already be a plain whole number.
                    frmMain.CommaConvDot = InputSensorCalib.tbLOPCurry(n).Text.Replace(",", ".") 'Reading value and converting it to string using value comma
                    ' With a factor of 10 at row 257, a y entry of 3,5 becomes 3.5 and stores 35.
                    ' Entries that scale past -32768 to 32767 throw.
                    frmMain.FileSavingDataSet.Tables(0).Rows(257 + 2 * n).Item(3) = Convert.ToInt16((Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture)) * Parameter_array_GC2X_R4(257, 5))

                Next
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                ' For the 0-5V type, x is read as a decimal and stored in tenths: 2.5 becomes 25.
                ' The other types require whole-number x values.
                For n = 0 To 9
                    ' The comma swap also applies to x here, so "2,5" and "2.5" both store 25.
                    frmMain.CommaConvDot = InputSensorCalib.tbLOPCurrx(n).Text.Replace(",", ".") 'Reading value and converting it to string using value comma
                    frmMain.FileSavingDataSet.Tables(0).Rows(256 + 2 * n).Item(3) = Convert.ToUInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * 10)
                    frmMain.CommaConvDot = InputSensorCalib.tbLOPCurry(n).Text.Replace(",", ".") 'Reading value and converting it to string using value comma
                    ' The y points are handled as in the first S3 branch: comma swap, invariant
                    ' parsing and row 257's factor for all ten points.
                    frmMain.FileSavingDataSet.Tables(0).Rows(257 + 2 * n).Item(3) = Convert.ToInt16((Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture)) * Parameter_array_GC2X_R4(257, 5))
                Next
            End If

            'S4
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' S4 header rows are 276 to 287. Its curve is at rows 288 to 307.
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = MyFunctions.GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 13)
            ' The S4 digital-input rows 277 to 281 come from the cbS4DigitalInput controls, in the
            ' usual five-row order.
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC2X_R4(249, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = InputSensorCalib.cbS4ThresholdType.SelectedIndex
            ' The S4 shutdown and warning pairs at rows 283 to 286 each use their own row factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC2X_R4(284, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC2X_R4(286, 5))
            ' The S4 fault action closes its header at row 287. The curve at rows 288 to 307
            ' depends on the sensor type tested next.
            frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex
            ' Any selection other than these and "0-5V Sensor" leaves rows 288 to 307 unchanged.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Or InputSensorCalib.cbS4SensorSelection.SelectedItem = "4-20mA Sensor" Then
                ' Only these two texts select whole-number x values for S4. "Lube Oil Pressure",
                ' which the S3 test accepts, is not among them.
                For n = 0 To 9

                    ' The x value must be a whole number from 0 to 65535. A decimal or an empty
                    ' box throws and ends the save.
                    frmMain.FileSavingDataSet.Tables(0).Rows(288 + 2 * n).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS4x(n).Text))
                    frmMain.CommaConvDot = InputSensorCalib.tbS4y(n).Text.Replace(",", ".") 'Reading value and converting it to string using value comma
                    ' All ten y points share the factor of row 289.
                    frmMain.FileSavingDataSet.Tables(0).Rows(289 + 2 * n).Item(3) = Convert.ToInt16((Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture)) * Parameter_array_GC2X_R4(289, 5))

                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                ' In the 0-5V branch both x and y are comma-swapped and parsed with the invariant
                ' culture, as in the matching S3 branch.
                For n = 0 To 9
                    frmMain.CommaConvDot = InputSensorCalib.tbS4x(n).Text.Replace(",", ".") 'Reading value and converting it to string using value comma
                    ' Stored in tenths, as for S3: 4.5 becomes 45.
                    frmMain.FileSavingDataSet.Tables(0).Rows(288 + 2 * n).Item(3) = Convert.ToUInt16(Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture) * 10)
                    frmMain.CommaConvDot = InputSensorCalib.tbS4y(n).Text.Replace(",", ".") 'Reading value and converting it to string using value comma
                    ' With a factor of 100 at row 289, a y of 1.25 stores 125. Anything that
                    ' scales outside the Int16 range throws.
                    frmMain.FileSavingDataSet.Tables(0).Rows(289 + 2 * n).Item(3) = Convert.ToInt16((Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture)) * Parameter_array_GC2X_R4(289, 5))
                Next
            End If


            ' These four curves are written on every save, whatever sensor type is selected. Each
            ' one scales all of its y points with the factor of its first y row.
            For n = 0 To 9
                'Hwt
                frmMain.FileSavingDataSet.Tables(0).Rows(156 + 2 * n).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(n).Text))
                ' Stores y plus 273, as in the S1 shelter-temperature branch: 90 becomes 363.
                frmMain.FileSavingDataSet.Tables(0).Rows(157 + 2 * n).Item(3) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbETy(n).Text)) + 273)
                'FLS
                frmMain.FileSavingDataSet.Tables(0).Rows(125 + 2 * n).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(n).Text))
                ' Unsigned target, so a negative fuel y value throws OverflowException.
                frmMain.FileSavingDataSet.Tables(0).Rows(126 + 2 * n).Item(3) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbFLSy(n).Text)) * Parameter_array_GC2X_R4(126, 5))
                'LOP
                frmMain.FileSavingDataSet.Tables(0).Rows(90 + 2 * n).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(n).Text))
                ' Lube oil y text is comma-swapped and parsed with the invariant culture. The fuel
                ' and engine temperature y texts above go to Double.Parse with the current culture
                ' instead.
                frmMain.CommaConvDot = InputSensorCalib.tbLOPy(n).Text.Replace(",", ".") 'Reading value and converting it to string using value comma
                ' The target is unsigned, as for the fuel curve, so a negative pressure point
                ' throws OverflowException and the curves of later loop passes are not written.
                frmMain.FileSavingDataSet.Tables(0).Rows(91 + 2 * n).Item(3) = Convert.ToUInt16((Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture)) * Parameter_array_GC2X_R4(91, 5))
                'S2
                frmMain.FileSavingDataSet.Tables(0).Rows(224 + 2 * n).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS2x(n).Text))
                ' Within one pass, the S2 point is written last. A failure in an earlier curve at
                ' point n leaves S2's point n and the points after it unwritten.
                frmMain.CommaConvDot = InputSensorCalib.tbS2y(n).Text.Replace(",", ".") 'Reading value and converting it to string using value comma
                ' Signed target, unlike the lube oil curve above: negative y values are accepted.
                frmMain.FileSavingDataSet.Tables(0).Rows(225 + 2 * n).Item(3) = Convert.ToInt16((Double.Parse(frmMain.CommaConvDot, System.Globalization.CultureInfo.InvariantCulture)) * Parameter_array_GC2X_R4(225, 5))

            Next

            ' --------------------Outputs--------------------
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = MyFunctions.GetIntegerFromString(CType(frmOutputs.cbDOASource.SelectedItem, String), 139)
            ' Unlike row 308, which casts SelectedItem with CType, this and every later output row
            ' call ToString on it. An output combo with nothing selected therefore throws
            ' NullReferenceException here.
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ' Outputs are stored in pairs, source then polarity: output k (from 0) uses rows 308 +
            ' 2k and 309 + 2k. The ninth output ends at rows 324 and 325.
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 139)
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            ' Every source passes 139 and every polarity passes 167 as the second argument to
            ' GetIntegerFromString.
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 139)
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 139)
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 139)
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 139)
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 139)
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)
            ' The two Pfc outputs follow output G at rows 322 to 325, with the same source and
            ' polarity pairing.
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 139)
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 139)
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = MyFunctions.GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)
            'Timer Receipe
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC2X_R4(326, 5))
            ' Timers fill rows 326 to 344, each scaled by its own row factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC2X_R4(327, 5))
            ' Each timer is multiplied by its own row's factor before the unsigned conversion.
            ' With a factor of 10, an entry of 2.5 stores 25.
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC2X_R4(328, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC2X_R4(329, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC2X_R4(330, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC2X_R4(331, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC2X_R4(332, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC2X_R4(333, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC2X_R4(334, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC2X_R4(335, 5))
            ' A timer whose scaled value exceeds 65535 throws OverflowException. Timer rows after
            ' it, and the rest of the save, are skipped.
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC2X_R4(336, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC2X_R4(337, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC2X_R4(338, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = Convert.ToUInt16(frmTimers.ud1ModuleTimers.Value * Parameter_array_GC2X_R4(339, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = Convert.ToUInt16(frmTimers.ud2ModuleTimers.Value * Parameter_array_GC2X_R4(340, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = Convert.ToUInt16(frmTimers.ud3ModuleTimers.Value * Parameter_array_GC2X_R4(341, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) = Convert.ToUInt16(frmTimers.ud4ModuleTimers.Value * Parameter_array_GC2X_R4(342, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) = Convert.ToUInt16(frmTimers.ud5ModuleTimers.Value * Parameter_array_GC2X_R4(343, 5))
            ' Row 344 ends the timer block, and the generator block starts at row 345.
            frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) = Convert.ToUInt16(frmTimers.ud6ModuleTimers.Value * Parameter_array_GC2X_R4(344, 5))
            '------------------Generator--------------------
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                ' Row 345 is written only when exactly one of the two radio buttons is checked.
                frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                ' When neither or both buttons are checked, neither branch runs and row 345 keeps
                ' whatever value it held before.
                frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) = 0
            End If
            ' Convert.ToUInt16 on SelectedIndex throws when nothing is selected (-1). Rows filled
            ' from a plain SelectedIndex store -1 instead.
            frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            ' The AC system index goes through Convert.ToUInt16, so an empty selection throws here
            ' instead of being stored.
            frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) = Convert.ToUInt16(frmGenerator.cbACSys.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC2X_R4(348, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC2X_R4(349, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            ' The phase rotation action is a raw index and can store -1, unlike the pole and AC
            ' system rows just above.
            frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) = Convert.ToUInt16(frmGenerator.chAltWaveDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' The generator's four voltage and four frequency limits each pair a flag with a
            ' threshold at rows 354 to 369, scaled by their own row factors.
            frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC2X_R4(355, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC2X_R4(357, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC2X_R4(359, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC2X_R4(361, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC2X_R4(363, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC2X_R4(365, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC2X_R4(367, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC2X_R4(369, 5))
            ' The CT primary is scaled by row 370's factor. A primary of 1000 with a factor of 100
            ' gives 100000 and throws OverflowException.
            frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC2X_R4(370, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC2X_R4(372, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC2X_R4(373, 5))
            ' The CT location is stored raw, but the fan monitoring index on the next line is
            ' converted unsigned and throws when nothing is selected.
            frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3) = frmGenerator.cbCTLocation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3) = Convert.ToUInt16(frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3) = Convert.ToUInt16(frmGenerator.udFanCtRatio.Value * Parameter_array_GC2X_R4(376, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3) = Convert.ToUInt16(frmGenerator.cbFanHighAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3) = Convert.ToUInt16(frmGenerator.udFanHighThreshold.Value * Parameter_array_GC2X_R4(378, 5))
            ' Rows 378 to 381 are written out of order. Each assignment targets its own row, so
            ' the order has no effect.
            frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3) = Convert.ToUInt16(frmGenerator.cbFanLowAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3) = Convert.ToUInt16(frmGenerator.udFanLowThreshold.Value * Parameter_array_GC2X_R4(381, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) = Convert.ToUInt16(frmGenerator.udFanCurrDelay.Value * Parameter_array_GC2X_R4(379, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC2X_R4(382, 5))
            ' Overload action, threshold and delay sit at rows 383 to 385. The action stays a raw
            ' index, while the other two are scaled.
            frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC2X_R4(384, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC2X_R4(385, 5))
            ' The load unbalance block at rows 386 to 388 uses the same action, threshold, delay
            ' order as the overload block.
            frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC2X_R4(387, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC2X_R4(388, 5))
            ' External overload trip flag and threshold close the generator block at rows 389 and
            ' 390.
            frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC2X_R4(390, 5))

            '-----------------Mains----------------
            frmMain.FileSavingDataSet.Tables(0).Rows(391).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' The mains system index is stored raw, so no selection writes -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(392).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(393).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(394).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(395).Item(3) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            ' The mains limits come in four groups of three rows from 396 to 407: enable flag,
            ' trip value, then return value.
            frmMain.FileSavingDataSet.Tables(0).Rows(396).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(397).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC2X_R4(398, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(398).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC2X_R4(397, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(399).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(400).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC2X_R4(401, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(401).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC2X_R4(400, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(402).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(403).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC2X_R4(404, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(404).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC2X_R4(403, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(405).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(406).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC2X_R4(407, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(407).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC2X_R4(406, 5))
            '----------Engine-----------
            frmMain.FileSavingDataSet.Tables(0).Rows(408).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC2X_R4(408, 5))
            ' The engine block runs from row 408 to row 438. Flags use CheckState and thresholds
            ' use their row factors.
            frmMain.FileSavingDataSet.Tables(0).Rows(409).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(410).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC2X_R4(410, 5))
            ' The three pressure-monitoring flags at rows 411 to 413 are saved independently.
            ' Nothing here stops more than one of them from being set.
            frmMain.FileSavingDataSet.Tables(0).Rows(411).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(412).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(413).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(414).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC2X_R4(414, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(415).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC2X_R4(415, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(416).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC2X_R4(416, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(417).Item(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(418).Item(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC2X_R4(418, 5))
            ' The engine speed selection is a raw index, while the teeth count on the next line is
            ' scaled and converted unsigned.
            frmMain.FileSavingDataSet.Tables(0).Rows(419).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(420).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC2X_R4(420, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(421).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(422).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC2X_R4(422, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(423).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC2X_R4(423, 5))
            ' Overspeed threshold and delay are written to rows 424 and 425, and the second
            ' overspeed limit to row 426, each with its own factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(424).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC2X_R4(424, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(425).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC2X_R4(425, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(426).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC2X_R4(426, 5))
            ' Low and high battery blocks each store a raw action index followed by a scaled
            ' threshold and delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(427).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(428).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC2X_R4(428, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(429).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC2X_R4(429, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(430).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(431).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC2X_R4(431, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(432).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC2X_R4(432, 5))
            ' The charge alternator fault block at rows 433 to 435 follows the same action,
            ' threshold, delay order.
            frmMain.FileSavingDataSet.Tables(0).Rows(433).Item(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(434).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC2X_R4(434, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(435).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC2X_R4(435, 5))
            ' Preheat time, the preheat temperature flag and the preheat temperature close the
            ' engine block at rows 436 to 438.
            frmMain.FileSavingDataSet.Tables(0).Rows(436).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC2X_R4(436, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(437).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(438).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC2X_R4(438, 5))
            '-------------Maintenance-------------
            frmMain.FileSavingDataSet.Tables(0).Rows(439).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' The maintenance hour value is scaled by row 440's factor. The action above it is a
            ' raw index.
            frmMain.FileSavingDataSet.Tables(0).Rows(440).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC2X_R4(440, 5))
            ' The due date is stored as three rows: day, month and year, each times its own
            ' factor. The year product must stay within 0 to 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(441).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC2X_R4(441, 5))
            ' The picker's month is always 1 to 12, so with a factor of 1 the row stores the month
            ' number directly.
            frmMain.FileSavingDataSet.Tables(0).Rows(442).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC2X_R4(442, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(443).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC2X_R4(443, 5))
            '-------------Governor-------------
            frmMain.FileSavingDataSet.Tables(0).Rows(444).Item(3) = frmGovernor.cbGovActApp.SelectedIndex
            ' The governor block runs from row 444 to row 502. Combo settings are stored raw or
            ' through GetIntegerFromString, and numeric ones scaled.
            frmMain.FileSavingDataSet.Tables(0).Rows(445).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC2X_R4(445, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(446).Item(3) = frmGovernor.cbActDir1.SelectedIndex
            ' The governing mode passes 187 as the second argument, and the speed selection at row
            ' 478 passes 202.
            frmMain.FileSavingDataSet.Tables(0).Rows(447).Item(3) = MyFunctions.GetIntegerFromString(frmGovernor.cbGoverningModepGen1.SelectedItem.ToString, 187)
            frmMain.FileSavingDataSet.Tables(0).Rows(448).Item(3) = Convert.ToUInt16(frmGovernor.udEcoRPMRecovery.Value * Parameter_array_GC2X_R4(448, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(449).Item(3) = Convert.ToUInt16(frmGovernor.udEcoLowVoltRec.Value * Parameter_array_GC2X_R4(449, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(450).Item(3) = Convert.ToUInt16(frmGovernor.udEcoLowLoadEntry.Value * Parameter_array_GC2X_R4(450, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(451).Item(3) = Convert.ToUInt16(frmGovernor.udEcoLowLoadExit.Value * Parameter_array_GC2X_R4(451, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(452).Item(3) = Convert.ToUInt16(frmGovernor.udEcoRecovTime.Value * Parameter_array_GC2X_R4(452, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(453).Item(3) = Convert.ToUInt16(frmGovernor.udEcoLowSatuVolt.Value * Parameter_array_GC2X_R4(453, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(454).Item(3) = Convert.ToUInt16(frmGovernor.udEcoStepUpRate.Value * Parameter_array_GC2X_R4(454, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(455).Item(3) = Convert.ToUInt16(frmGovernor.udEcoStepDownRate.Value * Parameter_array_GC2X_R4(455, 5))
            ' The governor curve has 11 points, n = 0 to 10, at rows 456 + 2n and 457 + 2n. The
            ' last pair is rows 476 and 477, which is why the next single setting starts at 478.
            ' All x values share the factor of row 456, and all y values share the factor of row
            ' 457.
            For n = 0 To 10
                ' Double.Parse here uses the current culture without a comma swap, and all x
                ' points share row 456's factor. A negative or oversized product throws.
                frmMain.FileSavingDataSet.Tables(0).Rows(456 + 2 * n).Item(3) = Convert.ToUInt16(Double.Parse(frmGovernor.tbRpmLoadx(n).Text) * Parameter_array_GC2X_R4(456, 5))
                ' With a factor of 10 at row 457, a y entry of 75.5 stores 755. Negative y values
                ' throw, because the target is unsigned.
                frmMain.FileSavingDataSet.Tables(0).Rows(457 + 2 * n).Item(3) = Convert.ToUInt16(Double.Parse(frmGovernor.tbRpmLoady(n).Text) * Parameter_array_GC2X_R4(457, 5))
            Next
            ' Row 478 follows directly after the governor curve.
            frmMain.FileSavingDataSet.Tables(0).Rows(478).Item(3) = MyFunctions.GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString, 202)
            ' The generator-side tuning values at rows 479 to 487 are each scaled by their own row
            ' factor before the unsigned conversion.
            frmMain.FileSavingDataSet.Tables(0).Rows(479).Item(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC2X_R4(479, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(480).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC2X_R4(480, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(481).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC2X_R4(481, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(482).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC2X_R4(482, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(483).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC2X_R4(483, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(484).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC2X_R4(484, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(485).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC2X_R4(485, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(486).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC2X_R4(486, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(487).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC2X_R4(487, 5))
            ' The engine-side tuning values at rows 488 to 495 mirror the generator-side set, in
            ' the same order.
            frmMain.FileSavingDataSet.Tables(0).Rows(488).Item(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC2X_R4(488, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(489).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC2X_R4(489, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(490).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC2X_R4(490, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(491).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC2X_R4(491, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(492).Item(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC2X_R4(492, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(493).Item(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC2X_R4(493, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(494).Item(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC2X_R4(494, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(495).Item(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC2X_R4(495, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(496).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC2X_R4(496, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(497).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC2X_R4(497, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(498).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC2X_R4(498, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(499).Item(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC2X_R4(499, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(500).Item(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC2X_R4(500, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(501).Item(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC2X_R4(501, 5))
            ' Row 502 is the last numeric setting. The name strings start two rows later.
            frmMain.FileSavingDataSet.Tables(0).Rows(502).Item(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC2X_R4(502, 5))

            ' Counter for the name loop at the end. The UShort type covers its range of 0 to 20.
            Dim index1 As UShort

            'turn to empty string ready for filling up
            Aux_Inputs_Strings32 = New Object(21) {}
            ' The padding is required: each Remove below deletes characters from these 32 spaces,
            ' and without them any non-empty name would make Remove throw.
            For n = 0 To 20
                ' Each name slot starts as 32 spaces, so every stored name is 32 characters wide.
                Aux_Inputs_Strings32(n) = "                                "
            Next
            ' Assigning the Double from Length / 2 to this Integer compiles only with Option
            ' Strict Off. The value is converted implicitly.
            Dim VacantSpacesInMiddle As Integer

            '# Text boxes of Aux inputs

            VacantSpacesInMiddle = Aux_Inputs_Strings32(0).ToString().Length / 2
            ' 32 / 2 is 16, and 16 - 16 leaves 0, so every name is placed at index 0 of its slot
            ' and padded on the right.
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            ' Removes as many spaces as the name has characters, then inserts the name at that
            ' spot. "FUEL" becomes "FUEL" followed by 28 spaces. A name longer than 32 characters
            ' makes Remove throw ArgumentOutOfRangeException, and the save reports False.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString().Remove(VacantSpacesInMiddle, DigitalInputs.tbDIAName.Text.Length) 'Remove equals number of characters inside the middle Vacant character size
            ' An empty name removes nothing and inserts nothing, so its slot stays 32 spaces.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString().Insert(VacantSpacesInMiddle, DigitalInputs.tbDIAName.Text) 'once removed in the original lenght, insert the new text 

            ' The same padding rule applies to each slot below. Slots 0 to 8 take names from
            ' DigitalInputs.
            VacantSpacesInMiddle = Aux_Inputs_Strings32(1).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            ' Input B's name goes to slot 1. Its length must be 32 or less for Remove to succeed.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString().Remove(VacantSpacesInMiddle, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString().Insert(VacantSpacesInMiddle, DigitalInputs.tbDIBName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(2).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString().Remove(VacantSpacesInMiddle, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString().Insert(VacantSpacesInMiddle, DigitalInputs.tbDICName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(3).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString().Remove(VacantSpacesInMiddle, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString().Insert(VacantSpacesInMiddle, DigitalInputs.tbDIDName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(4).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            ' Slots 0 to 8 follow the digital input order A to I, matching the input rows 34 to 78
            ' written earlier.
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString().Remove(VacantSpacesInMiddle, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString().Insert(VacantSpacesInMiddle, DigitalInputs.tbDIEName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(5).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString().Remove(VacantSpacesInMiddle, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString().Insert(VacantSpacesInMiddle, DigitalInputs.tbDI2FName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(6).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString().Remove(VacantSpacesInMiddle, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString().Insert(VacantSpacesInMiddle, DigitalInputs.tbDI2GName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(7).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString().Remove(VacantSpacesInMiddle, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString().Insert(VacantSpacesInMiddle, DigitalInputs.tbDI2HName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(8).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString().Remove(VacantSpacesInMiddle, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString().Insert(VacantSpacesInMiddle, DigitalInputs.tbDI2IName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(9).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            ' Slots 9 to 19 take names from InputSensorCalib, starting here.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString().Remove(VacantSpacesInMiddle, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString().Insert(VacantSpacesInMiddle, InputSensorCalib.tbDIFName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(10).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).ToString().Remove(VacantSpacesInMiddle, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).ToString().Insert(VacantSpacesInMiddle, InputSensorCalib.tbDIHName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(11).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            ' Slot 11 holds the engine temperature input name, placed between the fuel name in
            ' slot 10 and the S1 name in slot 12.
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).ToString().Remove(VacantSpacesInMiddle, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).ToString().Insert(VacantSpacesInMiddle, InputSensorCalib.tbEngTempDIName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(12).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).ToString().Remove(VacantSpacesInMiddle, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).ToString().Insert(VacantSpacesInMiddle, InputSensorCalib.tbDIMName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(13).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).ToString().Remove(VacantSpacesInMiddle, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).ToString().Insert(VacantSpacesInMiddle, InputSensorCalib.tbDINName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(14).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).ToString().Remove(VacantSpacesInMiddle, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).ToString().Insert(VacantSpacesInMiddle, InputSensorCalib.tbDIOName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(15).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            ' Slot 15 holds the S4 digital-input name. Slots 16 to 19 hold the auxiliary alarm
            ' names for S1 to S4.
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).ToString().Remove(VacantSpacesInMiddle, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).ToString().Insert(VacantSpacesInMiddle, InputSensorCalib.tbS4DigitalInputName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(16).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).ToString().Remove(VacantSpacesInMiddle, InputSensorCalib.tbS1AuxiliaryName.Text.Length)
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).ToString().Insert(VacantSpacesInMiddle, InputSensorCalib.tbS1AuxiliaryName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(17).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).ToString().Remove(VacantSpacesInMiddle, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).ToString().Insert(VacantSpacesInMiddle, InputSensorCalib.tbS2AuxName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(18).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).ToString().Remove(VacantSpacesInMiddle, InputSensorCalib.tbS3AuxSensorAlarmName.Text.Length)
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).ToString().Insert(VacantSpacesInMiddle, InputSensorCalib.tbS3AuxSensorAlarmName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(19).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).ToString().Remove(VacantSpacesInMiddle, InputSensorCalib.tbS4AuxSensorAlarmName.Text.Length)
            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).ToString().Insert(VacantSpacesInMiddle, InputSensorCalib.tbS4AuxSensorAlarmName.Text)

            VacantSpacesInMiddle = Aux_Inputs_Strings32(20).ToString().Length / 2
            VacantSpacesInMiddle = 16 - VacantSpacesInMiddle
            ' Slot 20 stores the profile id with the same 32-character padding.
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).ToString().Remove(VacantSpacesInMiddle, frmModule.tbProfileId.Text.Length)
            ' A profile id longer than 32 characters makes the Remove above throw, and the save
            ' then returns False before any name row is written.
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).ToString().Insert(VacantSpacesInMiddle, frmModule.tbProfileId.Text)

            ' Slot index1 goes to row 504 + index1, giving rows 504 to 524. Row 503 is not written
            ' by this function.
            For index1 = 0 To 20
                ' Each row gets the full 32-character string, trailing spaces included. A failure
                ' in the padding above happens before this loop, so no name row is changed.
                frmMain.FileSavingDataSet.Tables(0).Rows((502 + (index1 + 2))).Item(3) = Aux_Inputs_Strings32(index1)
            Next

            ' Reached only after every row above was written.
            FinaliseXmlConfig_GC2X_R4 = True

        Catch w As Exception

            ' Nothing converts to False for a Boolean result, so the caller sees failure. The
            ' exception itself is discarded.
            FinaliseXmlConfig_GC2X_R4 = Nothing
            ' Exit Function ends the call here. Execution would leave the function at this point
            ' anyway, since only End Try and End Function follow.
            Exit Function
        End Try
    End Function


End Module
