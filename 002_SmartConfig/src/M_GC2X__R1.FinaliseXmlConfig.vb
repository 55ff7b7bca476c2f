Partial Module M_GC2X__R1
    ''' <summary>
    ''' Copies every form field into column 3 of the first table of FileSavingDataSet, one parameter
    ''' per row. It reads the open forms directly, so they must hold the values to be saved when
    ''' this runs.
    ''' </summary>
    Public Function FinaliseXmlConfig_GC2X_R1() As Boolean
        ' i is the shared loop counter for curve points and aux names, and it never exceeds 20
        ' here.
        Dim i As UInt16
        ' str_hours and SchedStartTime hold packed schedule times, and str_hours is later reused as a
        ' text offset.
        Dim str_hours As Integer = 0
        ' SchedStartTime is rebuilt from scratch for each schedule from the picker's Hour and
        ' Minute, so nothing carries over from the first schedule to the second. Hour runs 0 to 23
        ' and Minute 0 to 59, so the packed value always lies between 0 and 2359 before it is
        ' stored.
        Dim SchedStartTime As Integer = 0
        ' SchedDuration holds the packed hours-and-minutes total for whichever schedule is being
        ' written. It is kept as an Integer first, so an oversized total does not fail during the
        ' arithmetic but only later, at the UInt16 conversion when the row is written.
        Dim SchedDuration As Integer = 0

        ' Every write below sits inside this one Try, so the caller only learns success or
        ' failure. Values go row by row straight into the shared table. A failure partway through
        ' leaves the earlier rows updated and the later rows holding whatever they held before
        ' this call.
        Try
            ' The table is renamed before any value is written, so the new name stays even when
            ' the collection returns False.
            frmMain.FileSavingDataSet.Tables(0).TableName = frmMain.ProductProperties.FileName ' "GC2X_R1"
            'Module Configuration
            frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts as Unchecked = 0, Checked = 1 and Indeterminate = 2. A check box
            ' therefore stores 0 or 1 unless it allows the third state.
            frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3) = CType(frmModule.chPowerOnLampTest.CheckState, UInt16)
            ' Rows 1 to 4 each take one check box in turn. The index in each statement is the
            ' value's place in the table, so adding a setting in the middle means shifting every
            ' later index by hand, including the indexes into Parameter_array_GC2X_R1.
            frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3) = CType(frmModule.chDeepSleepEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3) = CType(frmModule.chHistogramEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3) = CType(frmModule.chAutoClearWarningEnable.CheckState, UInt16)
            ' Language is stored as its position in the list, not as the displayed text.
            ' Reordering the combo box items therefore changes what an existing saved value means,
            ' even though the code here stays the same.
            frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex
            ' Contrast is converted without a factor and must fit Int16.
            frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3) = CType(frmModule.udContrast.Value, Int16)
            frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3) = CType(frmModule.chPowerSaveMode.CheckState, UInt16)
            ' Comm mode is also the raw SelectedIndex, with no conversion and no range check, so
            ' the row holds whatever position the list reports.
            frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads only the leading numeric part of the text and returns 0 when there is
            ' none. Text such as "12x" is saved as 12 instead of failing.
            frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3) = Val(frmModule.udMBSlave.Text)
            ' Baud rate and, on the next row, parity are saved as list positions rather than as
            ' the rates themselves. For example, the third entry in the list is saved as 2,
            ' whatever its text says.
            frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3) = frmModule.cbParityBit.SelectedIndex

            ' Row 12 is an on/off CheckState. The three rows after it hold the scaled values that
            ' go with it, each multiplied by the factor stored for its own row.
            frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3) = CType(frmModule.chBtsEn.CheckState, UInt16)
            ' Scaled entries multiply the on-screen value by column 5 of Parameter_array_GC2X_R1
            ' and then convert to the row's integer type. The conversion rounds halves to the even
            ' neighbour. For example, 12.25 with a factor of 10 gives 122.5, which is stored as
            ' 122. A negative result, or one above 65535, throws OverflowException for a UInt16
            ' row.
            frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3) = CType(frmModule.udBtsTh.Value * Parameter_array_GC2X_R1(13, 5), UInt16)
            ' Row 14's delay uses the factor stored for row 14, so a row and its factor must
            ' change together. With a factor of 10, an entry of 3.7 becomes 37 before the UInt16
            ' conversion.
            frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3) = CType(frmModule.udBtsDelay.Value * Parameter_array_GC2X_R1(14, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3) = CType(frmModule.udBtsDGDuratn.Value * Parameter_array_GC2X_R1(15, 5), UInt16)
            ' Row 16 reads CheckState rather than a list position, so this control stores 0 or 1,
            ' or 2 only if it allows the third state.
            frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3) = CType(frmModule.cbCyclicDGMode.CheckState, UInt16)
            ' These two convert to Int16, so their scaled values must lie between -32768 and
            ' 32767.
            frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3) = CType(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC2X_R1(17, 5), Int16)
            ' Because the target here is Int16, a scaled value such as -90 is kept as it is. The
            ' same negative value would throw on any of the UInt16 rows around it.
            frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3) = CType(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC2X_R1(18, 5), Int16)
            ' The first schedule uses row 19 for enable and row 20 for occurrence, then its day
            ' row, then rows 22 to 24 for start, duration and load option. Rows 25 to 30 repeat
            ' that layout for the second schedule.
            frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3) = CType(frmModule.cbSchedEnable1.CheckState, UInt16)
            ' The If below reads this value back from the table, not from the combo box, so this
            ' write has to stay before it. With no occurrence chosen the row holds -1, which is
            ' not 1, so the month-day branch runs.
            frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = frmModule.cbShedOccur1.SelectedIndex
            ' The occurrence choice decides what the day row holds. Index 1 stores a week-day
            ' index, and any other index stores a day of the month in the same row.
            If frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3) = 1 Then
                ' The first schedule's day row is indexed by NumberOfAuxiliaryStings instead of a
                ' literal, so this value lands in whichever row that name gives. The second
                ' schedule's day row uses the literal 27.
                frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                ' The month day comes from a spin box's Decimal value and is converted to UInt16
                ' with no factor, so 15 is stored as 15.
                frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings).Item(3) = CType(frmModule.udSchedulerMonthDay1.Value, UInt16)
            End If
            ' Start time is packed as hours × 100 + minutes, so 14:30 becomes 1430. The largest
            ' value, 2359, fits in UInt16.
            str_hours = frmModule.dtpSchedulerStartTime1.Value.Hour * 100
            ' For 09:05 the two steps give 900 and then 905. Midnight gives 0. Only the picker's
            ' hour and minute are read, so its date part plays no role.
            SchedStartTime = str_hours + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' Duration uses the same packing from the two spin boxes, so 2 h 15 min becomes 215. A
            ' total outside 0 to 65535 makes the UInt16 conversion below throw.
            SchedDuration = CType((frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value, Integer)
            ' Both the start and the duration come from Integer locals. The start can never
            ' overflow UInt16, while the duration's success depends on the range the two spin
            ' boxes allow.
            frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3) = CType(SchedStartTime, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3) = CType(SchedDuration, UInt16)
            ' The first schedule's load option is a CheckState, and it closes that schedule's
            ' block at row 24.
            frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3) = CType(frmModule.chSchdLoadEn1.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3) = CType(frmModule.cbSchedEnable2.CheckState, UInt16)
            ' Row 26 is read back by the If below in the same way row 20 is for the first
            ' schedule, so its write must also come first.
            frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = frmModule.cbShedOccur2.SelectedIndex
            ' The second schedule keeps the same rule: index 1 stores a week-day index, and
            ' anything else stores a month day.
            If frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3) = 1 Then
                ' The week-day index from the second list is stored raw, so the row can hold -1 if
                ' nothing is chosen.
                frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                ' The second schedule's month day uses the same Decimal-to-UInt16 conversion as
                ' the first, with no factor.
                frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3) = CType(frmModule.udSchedulerMonthDay2.Value, UInt16)
            End If
            ' The second schedule packs its times the same way as the first, into rows 28 and 29.
            str_hours = frmModule.dtpSchedulerStartTime2.Value.Hour * 100
            ' At 23:59 this gives 2300 + 59 = 2359, the largest start any schedule can produce.
            SchedStartTime = str_hours + frmModule.dtpSchedulerStartTime2.Value.Minute
            ' With 3 hours and 45 minutes, the Decimal sum is 345 before it is converted to
            ' Integer.
            SchedDuration = CType((frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value, Integer)
            ' These overwrite the locals that served the first schedule. Those values were already
            ' stored in rows 22 and 23, so the first schedule's rows are not affected.
            frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3) = CType(SchedStartTime, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3) = CType(SchedDuration, UInt16)
            ' Row 30 ends the scheduler section. Row 31, the first digital input's source, follows
            ' directly.
            frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3) = CType(frmModule.chSchdLoadEn2.CheckState, UInt16)
            ' Digital Inputs configuration

            frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 11)
            ' SelectedIndex is stored as an Integer without conversion, so an input left
            ' unselected stores -1 rather than failing.
            frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ' Input A's action and activation are raw indices as well. Like its polarity, they are
            ' stored without a range check.
            frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' Row 35 is input A's delay. Inputs A to E each take five rows in the order source,
            ' polarity, action, activation, delay, so B starts at 36, C at 41, D at 46 and E at
            ' 51.
            frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3) = CType(DigitalInputs.udDIADelay.Value * Parameter_array_GC2X_R1(31, 5), UInt16)

            ' SelectedItem.ToString throws NullReferenceException when nothing is selected, which
            ' ends the collection with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 11)
            ' Input B repeats A's five-row pattern at rows 36 to 40, and the statements are
            ' written in the same order as the rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3) = CType(DigitalInputs.udDIBDelay.Value * Parameter_array_GC2X_R1(36, 5), UInt16)

            ' Input C covers rows 41 to 45. Its source row passes the selected item's text, not
            ' its index, to GetIntegerFromString, with 11 as the second argument, as every input
            ' source in this function does.
            frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 11)
            frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3) = CType(DigitalInputs.udDICDelay.Value * Parameter_array_GC2X_R1(41, 5), UInt16)
            ' Input D covers rows 46 to 50 in the same order.
            frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 11)
            frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3) = CType(DigitalInputs.udDIDDelay.Value * Parameter_array_GC2X_R1(46, 5), UInt16)
            ' Input E covers rows 51 to 55. It is the last input whose polarity, action and
            ' activation are stored without conversion.
            frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 11)
            frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3) = CType(DigitalInputs.udDIEDelay.Value * Parameter_array_GC2X_R1(51, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 11)
            ' These selections convert to UInt16, so a combo box with no selection (-1) throws
            ' here instead of storing -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) = CType(DigitalInputs.cbDI2FPolarity.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3) = CType(DigitalInputs.cbDI2FAction.SelectedIndex, UInt16)
            ' Input F's activation is the last selection row of its block. Its delay on row 60 is
            ' scaled by row 60's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) = CType(DigitalInputs.cbDI2FActiv.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3) = CType(DigitalInputs.udDI2FDelay.Value * Parameter_array_GC2X_R1(60, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 11)
            ' Input G covers rows 61 to 65, with each delay scaled by the factor of the row it is
            ' written to.
            frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3) = CType(DigitalInputs.cbDI2GPolarity.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(63).Item(3) = CType(DigitalInputs.cbDI2GAction.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(64).Item(3) = CType(DigitalInputs.cbDI2GActiv.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(65).Item(3) = CType(DigitalInputs.udDI2GDelay.Value * Parameter_array_GC2X_R1(65, 5), UInt16)
            ' Input H covers rows 66 to 70.
            frmMain.FileSavingDataSet.Tables(0).Rows(66).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 11)
            frmMain.FileSavingDataSet.Tables(0).Rows(67).Item(3) = CType(DigitalInputs.cbDI2HPolarity.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(68).Item(3) = CType(DigitalInputs.cbDI2HAction.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(69).Item(3) = CType(DigitalInputs.cbDI2HActiv.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(70).Item(3) = CType(DigitalInputs.udDI2HDelay.Value * Parameter_array_GC2X_R1(70, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(71).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 11)
            frmMain.FileSavingDataSet.Tables(0).Rows(72).Item(3) = CType(DigitalInputs.cbDI2IPolarity.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(73).Item(3) = CType(DigitalInputs.cbDI2IAction.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(74).Item(3) = CType(DigitalInputs.cbDI2IActiv.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(75).Item(3) = CType(DigitalInputs.udDI2IDelay.Value * Parameter_array_GC2X_R1(75, 5), UInt16)

            ' Input Sensor calibration
            frmMain.FileSavingDataSet.Tables(0).Rows(76).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ' Each sensor block is its settings rows followed by 20 curve rows. LOP is 76-86 then
            ' 87-106, FLS is 107-121 then 122-141, and Engine Temp is 142-152 then 153-172. S1 is
            ' 173-188 then 189-208, S2 is 209-220 then 221-240, S3 is 241-252 then 253-272, and S4
            ' is 273-284 then 285-304.
            frmMain.FileSavingDataSet.Tables(0).Rows(77).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 11)
            ' The LOP switch-input settings on rows 77 to 81 follow the same source, polarity,
            ' action, activation and delay layout as the digital inputs.
            frmMain.FileSavingDataSet.Tables(0).Rows(78).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(79).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(80).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(81).Item(3) = CType(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC2X_R1(81, 5), UInt16)
            ' The shutdown enable and threshold sit on rows 82 and 83, and the warning enable and
            ' threshold on rows 84 and 85. Each threshold is scaled by the factor of its own row.
            frmMain.FileSavingDataSet.Tables(0).Rows(82).Item(3) = CType(InputSensorCalib.chLOPShutDownEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3) = CType(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC2X_R1(83, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3) = CType(InputSensorCalib.chLOPLevelWarningEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3) = CType(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC2X_R1(85, 5), UInt16)
            ' Row 86 is the last LOP settings row. The LOP curve rows 87 to 106 are not written
            ' here but in the loop near the end.
            frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex
            ' FLS
            frmMain.FileSavingDataSet.Tables(0).Rows(107).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ' FLS repeats the switch-input pattern on rows 108 to 112, after its analog source
            ' choice on row 107.
            frmMain.FileSavingDataSet.Tables(0).Rows(108).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 11)
            frmMain.FileSavingDataSet.Tables(0).Rows(109).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(110).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(111).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ' FLS's delay is converted to UInt16 after scaling, so a value that scales past 65535
            ' ends the collection with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(112).Item(3) = CType(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC2X_R1(112, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(113).Item(3) = CType(InputSensorCalib.chFlsShutdownEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(114).Item(3) = CType(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC2X_R1(114, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(115).Item(3) = CType(InputSensorCalib.chFlsWarningEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(116).Item(3) = CType(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC2X_R1(116, 5), UInt16)
            ' The fuel capacity is scaled and then converted to UInt16. With a factor of 1, a
            ' capacity of 70000 throws, while 65535 is the largest that fits.
            frmMain.FileSavingDataSet.Tables(0).Rows(117).Item(3) = CType(InputSensorCalib.udFuelCap.Value * Parameter_array_GC2X_R1(117, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3) = CType(InputSensorCalib.chFuelTheftAlarm.CheckState, UInt16)
            ' The theft threshold follows its on/off row 118, in the same enable-then-value
            ' pairing as the shutdown and warning rows above.
            frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3) = CType(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC2X_R1(119, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' Row 121 closes the FLS settings. Its curve takes rows 122 to 141 and is filled by
            ' the loop near the end.
            frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex
            ' Engine Temp
            frmMain.FileSavingDataSet.Tables(0).Rows(142).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' The engine temperature switch settings occupy rows 143 to 147, after the analog
            ' source choice on row 142.
            frmMain.FileSavingDataSet.Tables(0).Rows(143).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 11)
            frmMain.FileSavingDataSet.Tables(0).Rows(144).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(145).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(146).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(147).Item(3) = CType(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC2X_R1(147, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(148).Item(3) = CType(InputSensorCalib.chEngineTempShutdownEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3) = CType(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC2X_R1(149, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3) = CType(InputSensorCalib.chEngineTempWarningEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3) = CType(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC2X_R1(151, 5), UInt16)
            ' Row 152 closes the engine temperature settings. Its curve on rows 153 to 172 is
            ' written later by the shared loop.
            frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex
            'S1
            frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) = InputSensorCalib.cbS1SensorSelection.SelectedIndex
            ' S1's switch settings occupy rows 174 to 178, after the sensor choice on row 173.
            frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 11)
            frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) = InputSensorCalib.cbDIMPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) = InputSensorCalib.cbDIMAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) = InputSensorCalib.cbDIMActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = CType(InputSensorCalib.udDIMDelay.Value * Parameter_array_GC2X_R1(178, 5), UInt16)
            ' Row 179 is the threshold type as a list index. The shutdown and warning pairs follow
            ' on rows 180 to 183.
            frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3) = InputSensorCalib.cbS1AuxThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3) = CType(InputSensorCalib.chS1AuxShutdownEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) = CType(InputSensorCalib.udS1AuxShutdownThreshold.Value * Parameter_array_GC2X_R1(181, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) = CType(InputSensorCalib.chS1AuxWarningEnable.CheckState, UInt16)
            ' Row 184 is skipped here. It is written inside the If below, because the control that
            ' supplies it depends on which S1 sensor is selected.
            frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3) = CType(InputSensorCalib.udS1AuxWarningThreshold.Value * Parameter_array_GC2X_R1(183, 5), UInt16)
            'S1 Shelter
            frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3) = CType(InputSensorCalib.udS1ShelterHighThreshold.Value * Parameter_array_GC2X_R1(185, 5), UInt16)
            ' The shelter rows 185 to 188 are written whatever S1 selection is active. Their spin
            ' boxes must therefore hold values that scale into UInt16 even when the shelter sensor
            ' is not chosen.
            frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3) = CType(InputSensorCalib.udS1ShelterLowThreshold.Value * Parameter_array_GC2X_R1(186, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) = CType(InputSensorCalib.udS1ShelterMonitoringDelay.Value * Parameter_array_GC2X_R1(187, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3) = CType(InputSensorCalib.udS1ShelterDGRunDuration.Value * Parameter_array_GC2X_R1(188, 5), UInt16)

            ' The branch is chosen by the item's display text, while row 173 stores the item's
            ' index. Renaming an item in the combo box changes which curve encoding runs without
            ' changing the stored index.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                ' For the plain S1 choice, row 184 takes the fault action from the auxiliary
                ' control.
                frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
                ' Ten points are written as pairs, x to row 189 + 2i and y to row 190 + 2i, which
                ' covers rows 189 to 208.
                For i = 0 To 9 Step 1
                    ' x must be a whole number here, because Integer.Parse rejects text such as
                    ' "2.5".
                    frmMain.FileSavingDataSet.Tables(0).Rows(189 + (2 * i)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbS1x(i).Text), UInt16)
                    ' y is stored in tenths, so 2.5 becomes 25, held as Int16.
                    frmMain.FileSavingDataSet.Tables(0).Rows(190 + (2 * i)).Item(3) = CType(Double.Parse(InputSensorCalib.tbS1y(i).Text) * 10, Int16)
                Next
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                ' The shelter choice takes row 184 from pS1ShelterCktFaultAction instead.
                frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex
                For i = 0 To 9 Step 1
                    ' This x parse accepts whole numbers only, as in the S1 branch, so text such
                    ' as "3.0" throws and the collection returns False.
                    frmMain.FileSavingDataSet.Tables(0).Rows(189 + (2 * i)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbS1x(i).Text), UInt16)
                    ' y is stored with 273 added, so -20 becomes 253 and 45 becomes 318.
                    frmMain.FileSavingDataSet.Tables(0).Rows(190 + (2 * i)).Item(3) = CType(Double.Parse(InputSensorCalib.tbS1y(i).Text) + 273, Int16)
                Next
            Else
                ' Any other selection still writes row 184 from the auxiliary control, the same
                ' source the first branch uses.
                frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
                For i = 0 To 9 Step 1
                    ' When neither S1 item is selected, all 20 curve rows are set to 0 and the
                    ' textboxes are ignored.
                    frmMain.FileSavingDataSet.Tables(0).Rows(189 + (2 * i)).Item(3) = 0
                    ' Both x and y are written as plain 0, with no scaling or offset applied.
                    frmMain.FileSavingDataSet.Tables(0).Rows(190 + (2 * i)).Item(3) = 0
                Next
            End If


            'S2
            frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) = InputSensorCalib.cbS2SensorSelection.SelectedIndex
            ' S2 has no curve branch. Its switch settings sit on rows 210 to 214, and its curve is
            ' always written by the final loop.
            frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 11)
            frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) = InputSensorCalib.cbDINPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3) = InputSensorCalib.cbDINAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) = InputSensorCalib.cbDINActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) = CType(InputSensorCalib.udDINDelay.Value * Parameter_array_GC2X_R1(214, 5), UInt16)
            ' Row 215 is S2's threshold type, followed by its shutdown and warning pairs on rows
            ' 216 to 219.
            frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3) = InputSensorCalib.cbS2ThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) = CType(InputSensorCalib.chS2ShutdownEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3) = CType(InputSensorCalib.udS2ShutdownThreshold.Value * Parameter_array_GC2X_R1(217, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3) = CType(InputSensorCalib.chS2WarningEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) = CType(InputSensorCalib.udS2WarningThreshold.Value * Parameter_array_GC2X_R1(219, 5), UInt16)
            ' Row 220 closes the S2 settings.
            frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3) = InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex
            'S3 LOP
            frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            ' S3's switch settings use rows 242 to 246. The selection on row 241 is checked again
            ' below through its item text, not through the index stored here.
            frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 11)
            frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3) = InputSensorCalib.cbDIOAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) = InputSensorCalib.cbDIOActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) = CType(InputSensorCalib.udDIODelay.Value * Parameter_array_GC2X_R1(246, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) = InputSensorCalib.cbS3ThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) = CType(InputSensorCalib.chLOPCurShtEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) = CType(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_GC2X_R1(249, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) = CType(InputSensorCalib.chLOPCurWarnEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) = CType(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_GC2X_R1(251, 5), UInt16)

            ' Row 252 closes the S3 settings, just before its curve at 253.
            frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex


            ' Both items share one encoding: whole-number x, and y scaled by row 254's factor. The
            ' same factor is used for all ten points.
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor") Or (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
                ' Either of the two names runs this loop, and they produce identical encodings.
                For i = 0 To 9 Step 1
                    ' An x of -1 parses but then throws in the UInt16 conversion, so curve x
                    ' points cannot be negative here.
                    frmMain.FileSavingDataSet.Tables(0).Rows(253 + (2 * i)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbLOPCurrx(i).Text), UInt16)
                    ' Every y point uses row 254's factor, not the factor of its own row.
                    frmMain.FileSavingDataSet.Tables(0).Rows(254 + (2 * i)).Item(3) = CType(Double.Parse(InputSensorCalib.tbLOPCurry(i).Text) * Parameter_array_GC2X_R1(254, 5), Int16)
                Next
            ElseIf (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor") Then
                ' Here the Double times 10 rounds half to even before the conversion, so 1.25
                ' gives 12.5 and is stored as 12.
                For i = 0 To 9 Step 1
                    ' For the 0-5V item, x may have decimals and is stored in tenths, so 3.3
                    ' becomes 33.
                    frmMain.FileSavingDataSet.Tables(0).Rows(253 + (2 * i)).Item(3) = CType(Double.Parse(InputSensorCalib.tbLOPCurrx(i).Text) * 10, UInt16)
                    ' The y encoding is the same as in the branch above, Int16 scaled by row 254's
                    ' factor, so only x changes between the two branches.
                    frmMain.FileSavingDataSet.Tables(0).Rows(254 + (2 * i)).Item(3) = CType(Double.Parse(InputSensorCalib.tbLOPCurry(i).Text) * Parameter_array_GC2X_R1(254, 5), Int16)
                Next
            Else
                ' These fixed values are whole numbers written as they are, so no parsing can fail
                ' in this branch.
                For i = 0 To 9 Step 1
                    ' Any other selection writes the fixed pair 4 and 40 into all ten points and
                    ' ignores the textboxes.
                    frmMain.FileSavingDataSet.Tables(0).Rows(253 + (2 * i)).Item(3) = 4
                    frmMain.FileSavingDataSet.Tables(0).Rows(254 + (2 * i)).Item(3) = 40
                Next
            End If
            'S4
            frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' S4's switch settings use rows 274 to 278, after its sensor choice on row 273.
            frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 11)
            frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) = CType(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC2X_R1(246, 5), UInt16)
            ' Row 279 is S4's threshold type, followed by its shutdown and warning pairs on rows
            ' 280 to 283.
            frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) = InputSensorCalib.cbS4ThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) = CType(InputSensorCalib.chS4ShutdownEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) = CType(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC2X_R1(281, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) = CType(InputSensorCalib.chS4WarningEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) = CType(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC2X_R1(283, 5), UInt16)
            ' Row 284 closes the S4 settings. Its curve occupies rows 285 to 304, the last sensor
            ' rows before the outputs.
            frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            ' The S4 curve follows the same three-way rule as S3, scaled by row 286's factor.
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor") Then
                For i = 0 To 9 Step 1
                    ' For the plain S4 choice, x must be a whole number, as in the S3 branch.
                    frmMain.FileSavingDataSet.Tables(0).Rows(285 + (2 * i)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbS4x(i).Text), UInt16)
                    frmMain.FileSavingDataSet.Tables(0).Rows(286 + (2 * i)).Item(3) = CType(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC2X_R1(286, 5), Int16)
                Next
            ElseIf (InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor") Then
                For i = 0 To 9 Step 1
                    ' x is stored in tenths here as well, so 4.5 becomes 45.
                    frmMain.FileSavingDataSet.Tables(0).Rows(285 + (2 * i)).Item(3) = CType(Double.Parse(InputSensorCalib.tbS4x(i).Text) * 10, UInt16)
                    ' The 0-5V branch keeps the same y scaling as the plain S4 branch and differs
                    ' only in x.
                    frmMain.FileSavingDataSet.Tables(0).Rows(286 + (2 * i)).Item(3) = CType(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC2X_R1(286, 5), Int16)
                Next
            Else
                For i = 0 To 9 Step 1
                    ' The fixed 4 and 40 pair again replaces all ten S4 points.
                    frmMain.FileSavingDataSet.Tables(0).Rows(285 + (2 * i)).Item(3) = 4
                    frmMain.FileSavingDataSet.Tables(0).Rows(286 + (2 * i)).Item(3) = 40
                Next
            End If


            ' These four curves are written whatever their sensor selection is, unlike the S1, S3
            ' and S4 curves above. Any empty or non-numeric point textbox here fails the whole
            ' collection.
            For i = 0 To 9 Step 1
                ' Each pass writes one point of all four curves. If FLS y at point 3 is invalid,
                ' points 0 to 2 of every curve, plus point 3's Engine Temp values and FLS x, are
                ' already stored when it throws.
                frmMain.FileSavingDataSet.Tables(0).Rows(153 + (2 * i)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbETx(i).Text), UInt16)
                ' Engine Temp y carries a +273 offset, so 90 becomes 363 and -10 becomes 263.
                frmMain.FileSavingDataSet.Tables(0).Rows(154 + (2 * i)).Item(3) = CType(Double.Parse(InputSensorCalib.tbETy(i).Text) + 273, Int16)
                ' FLS x must be a whole number, with the curve running through rows 122 + 2i for i
                ' from 0 to 9.
                frmMain.FileSavingDataSet.Tables(0).Rows(122 + (2 * i)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbFLSx(i).Text), UInt16)
                ' FLS and LOP y values convert to UInt16, so a negative scaled y fails the
                ' collection. S2 y converts to Int16 and may be negative.
                frmMain.FileSavingDataSet.Tables(0).Rows(123 + (2 * i)).Item(3) = CType(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC2X_R1(123, 5), UInt16)
                ' The LOP curve starts at row 87, and for i = 9 the pair lands on rows 105 and
                ' 106, the last LOP curve rows.
                frmMain.FileSavingDataSet.Tables(0).Rows(87 + (2 * i)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbLOPx(i).Text), UInt16)
                frmMain.FileSavingDataSet.Tables(0).Rows(88 + (2 * i)).Item(3) = CType(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_GC2X_R1(88, 5), UInt16)
                ' S2's x points land on rows 221 to 239 and must parse as whole numbers.
                frmMain.FileSavingDataSet.Tables(0).Rows(221 + (2 * i)).Item(3) = CType(Integer.Parse(InputSensorCalib.tbS2x(i).Text), UInt16)
                ' S2's y uses row 222's factor for all ten points, and its Int16 target keeps
                ' negative values.
                frmMain.FileSavingDataSet.Tables(0).Rows(222 + (2 * i)).Item(3) = CType(Double.Parse(InputSensorCalib.tbS2y(i).Text) * Parameter_array_GC2X_R1(222, 5), Int16)
            Next

            ' Outputs configuration
            frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3) = GetIntegerFromString(CType(frmOutputs.cbDOASource.SelectedItem, String), 100)               '    // Digital Output A Source
            ' Outputs alternate source and polarity rows, from 305 to 322, two rows per output.
            frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)                  '    // Digital Output Polarity
            ' Output B's source passes its text with 100 as the second argument, and its polarity
            ' with 167. Every output uses this same pair of arguments.
            frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 100)
            frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167) '    // Digital Output Polarity
            ' The pairs continue in the same way: C on rows 309/310, D on 311/312, E on 313/314, F
            ' on 315/316, G on 317/318, then the two PFC outputs on rows 319 to 322.
            frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 100)
            frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)          '    // Digital Output Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 100)
            frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)          '    // Digital Output Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 100)
            frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)          '    // Digital Output Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 100)
            frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)          '    // Digital Output Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 100)
            frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)          '    // Digital Output Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 100)
            frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)        '    // Digital Output Polarity
            frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 100)
            frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)        '    // Digital Output Polarity

            ' Timers configuration
            frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) = CType(frmTimers.udCrankTime.Value * Parameter_array_GC2X_R1(323, 5), UInt16)                   '// 00: Crank Time,
            ' Each timer row is its spin-box value times its own row's factor. A value of 5 is
            ' stored as 5 with a factor of 1, or as 50 with a factor of 10. Rows 323 to 333 follow
            ' the numbered list in the trailing comments.
            frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) = CType(frmTimers.udCrankRest.Value * Parameter_array_GC2X_R1(324, 5), UInt16)     '// 01: Crank Rest,
            frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) = CType(frmTimers.udManStartDelay.Value * Parameter_array_GC2X_R1(325, 5), UInt16)  '// 02: Manual Start Delay,
            frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) = CType(frmTimers.udAutoStartDelay.Value * Parameter_array_GC2X_R1(326, 5), UInt16)  '// 03: Auto Start Delay,
            frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) = CType(frmTimers.udMonOn.Value * Parameter_array_GC2X_R1(327, 5), UInt16)                   '// 04: Mon On,
            frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) = CType(frmTimers.udMainsTrans.Value * Parameter_array_GC2X_R1(328, 5), UInt16)              '// 05: Mains Trans,
            frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) = CType(frmTimers.udGenTrans.Value * Parameter_array_GC2X_R1(329, 5), UInt16)            '// 06: Gen Trans,
            frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) = CType(frmTimers.udWarmUpDelay.Value * Parameter_array_GC2X_R1(330, 5), UInt16)            '// 07: Warm Up Delay,
            frmMain.FileSavingDataSet.Tables(0).Rows(331).Item(3) = CType(frmTimers.udReturnDelay.Value * Parameter_array_GC2X_R1(331, 5), UInt16)          '// 08: Return Delay,
            frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3) = CType(frmTimers.udCoolTime.Value * Parameter_array_GC2X_R1(332, 5), UInt16)         '// 09: Cool Time,
            frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3) = CType(frmTimers.udFailStop.Value * Parameter_array_GC2X_R1(333, 5), UInt16)     '// 10: Fail Stop
            ' Rows 334 to 341 continue the timer block past the numbered entries, each scaled by
            ' its own row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3) = CType(frmTimers.udStopSol.Value * Parameter_array_GC2X_R1(334, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3) = CType(frmTimers.udTransTime.Value * Parameter_array_GC2X_R1(335, 5), UInt16)
            ' The six numbered ModuleTimers spin boxes map in order to rows 336 to 341.
            frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3) = CType(frmTimers.ud1ModuleTimers.Value * Parameter_array_GC2X_R1(336, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3) = CType(frmTimers.ud2ModuleTimers.Value * Parameter_array_GC2X_R1(337, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3) = CType(frmTimers.ud3ModuleTimers.Value * Parameter_array_GC2X_R1(338, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3) = CType(frmTimers.ud4ModuleTimers.Value * Parameter_array_GC2X_R1(339, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3) = CType(frmTimers.ud5ModuleTimers.Value * Parameter_array_GC2X_R1(340, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3) = CType(frmTimers.ud6ModuleTimers.Value * Parameter_array_GC2X_R1(341, 5), UInt16)

            ' Generator Configuration
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 342 is written only when exactly one of the two radio buttons is checked. If
                ' both or neither are checked, the row keeps the value it held before.
                frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ' When only No is checked the row gets 0, the counterpart of 1 for Yes.
                frmMain.FileSavingDataSet.Tables(0).Rows(342).Item(3) = 0
            End If
            ' Poles and AC system are converted to UInt16, so having no selection (-1) throws
            ' here. The phase-rotation action on row 348 is stored raw instead.
            frmMain.FileSavingDataSet.Tables(0).Rows(343).Item(3) = CType(frmGenerator.cbPoles.SelectedIndex, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(344).Item(3) = CType(frmGenerator.cbACSys.SelectedIndex, UInt16)
            ' Load voltage and frequency are scaled by the factors of rows 345 and 346.
            frmMain.FileSavingDataSet.Tables(0).Rows(345).Item(3) = CType(frmGenerator.udLoadVolt.Value * Parameter_array_GC2X_R1(345, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(346).Item(3) = CType(frmGenerator.udLoadFreq.Value * Parameter_array_GC2X_R1(346, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(347).Item(3) = CType(frmGenerator.chAltPhRevDetection.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(348).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            ' Row 349 reads a CheckState, so it stores 0 or 1 like the check boxes around it.
            frmMain.FileSavingDataSet.Tables(0).Rows(349).Item(3) = CType(frmGenerator.cbLMAutoLoadTfr.CheckState, UInt16)
            'Generator Protection
            frmMain.FileSavingDataSet.Tables(0).Rows(350).Item(3) = CType(frmGenerator.chUVShut.CheckState, UInt16)
            ' Protection rows come in pairs of enable then threshold: UV shutdown on 350/351, UV
            ' warning on 352/353, then OV on 354 to 357, UF on 358 to 361, and OF on 362 to 365.
            frmMain.FileSavingDataSet.Tables(0).Rows(351).Item(3) = CType(frmGenerator.udUVShutTh.Value * Parameter_array_GC2X_R1(351, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(352).Item(3) = CType(frmGenerator.chUVWar.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(353).Item(3) = CType(frmGenerator.udUVWarTh.Value * Parameter_array_GC2X_R1(353, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(354).Item(3) = CType(frmGenerator.chOVShut.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(355).Item(3) = CType(frmGenerator.udOVShutTh.Value * Parameter_array_GC2X_R1(355, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(356).Item(3) = CType(frmGenerator.chOVWar.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(357).Item(3) = CType(frmGenerator.udOVWarTh.Value * Parameter_array_GC2X_R1(357, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(358).Item(3) = CType(frmGenerator.chUFShut.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(359).Item(3) = CType(frmGenerator.udUFShutTh.Value * Parameter_array_GC2X_R1(359, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(360).Item(3) = CType(frmGenerator.chUFWar.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(361).Item(3) = CType(frmGenerator.udUFWarTh.Value * Parameter_array_GC2X_R1(361, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(362).Item(3) = CType(frmGenerator.chOFShut.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(363).Item(3) = CType(frmGenerator.udOFShutTh.Value * Parameter_array_GC2X_R1(363, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(364).Item(3) = CType(frmGenerator.chOFWar.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(365).Item(3) = CType(frmGenerator.udOFWarTh.Value * Parameter_array_GC2X_R1(365, 5), UInt16)
            ' The CT primary value on row 366 is scaled and converted to UInt16 like the
            ' thresholds above.
            frmMain.FileSavingDataSet.Tables(0).Rows(366).Item(3) = CType(frmGenerator.udCTPri.Value * Parameter_array_GC2X_R1(366, 5), UInt16)
            ' The overcurrent action on row 367 is a raw index. Its threshold and delay on rows
            ' 368 and 369 are scaled.
            frmMain.FileSavingDataSet.Tables(0).Rows(367).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(368).Item(3) = CType(frmGenerator.udOCTh.Value * Parameter_array_GC2X_R1(368, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(369).Item(3) = CType(frmGenerator.udOCDelay.Value * Parameter_array_GC2X_R1(369, 5), UInt16)
            ' CT location is stored as a raw list position.
            frmMain.FileSavingDataSet.Tables(0).Rows(370).Item(3) = frmGenerator.cbCTLocation.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(371).Item(3) = CType(frmGenerator.udEarthRatio.Value * Parameter_array_GC2X_R1(371, 5), UInt16)
            ' Earth current uses rows 372 to 374 for action, threshold and delay, in the same
            ' order as overcurrent.
            frmMain.FileSavingDataSet.Tables(0).Rows(372).Item(3) = frmGenerator.cbECMCurrActn.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(373).Item(3) = CType(frmGenerator.udECMCurrThresh.Value * Parameter_array_GC2X_R1(373, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(374).Item(3) = CType(frmGenerator.udECMCurrDelay.Value * Parameter_array_GC2X_R1(374, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(375).Item(3) = CType(frmGenerator.udGenRate.Value * Parameter_array_GC2X_R1(375, 5), UInt16)
            ' Overload uses rows 376 to 378 in the same action, threshold, delay order, after the
            ' rating on row 375.
            frmMain.FileSavingDataSet.Tables(0).Rows(376).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(377).Item(3) = CType(frmGenerator.udLoadMonTh.Value * Parameter_array_GC2X_R1(377, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(378).Item(3) = CType(frmGenerator.udOLDelay.Value * Parameter_array_GC2X_R1(378, 5), UInt16)
            ' Load unbalance follows on rows 379 to 381 in that same order.
            frmMain.FileSavingDataSet.Tables(0).Rows(379).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(380).Item(3) = CType(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC2X_R1(380, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(381).Item(3) = CType(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC2X_R1(381, 5), UInt16)
            ' The external overload trip, with enable on row 382 and threshold on row 383, ends
            ' the generator section.
            frmMain.FileSavingDataSet.Tables(0).Rows(382).Item(3) = CType(frmGenerator.chExtOLTripEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(383).Item(3) = CType(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC2X_R1(383, 5), UInt16)
            'Mains Config
            frmMain.FileSavingDataSet.Tables(0).Rows(384).Item(3) = CType(frmMains.chMainsMonEn.CheckState, UInt16)
            ' The mains section starts at row 384 with monitoring enable, then system type, phase
            ' reversal detection and rotation action on rows 385 to 387.
            frmMain.FileSavingDataSet.Tables(0).Rows(385).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(386).Item(3) = CType(frmMains.cbMainsPhRevDetection.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(387).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            'Mains Protection
            frmMain.FileSavingDataSet.Tables(0).Rows(388).Item(3) = CType(frmMains.chUVEnable.CheckState, UInt16)
            ' Each mains check takes three rows in the order enable, trip, return: UV on 388 to
            ' 390, OV on 391 to 393, UF on 394 to 396, and OF on 397 to 399.
            frmMain.FileSavingDataSet.Tables(0).Rows(389).Item(3) = CType(frmMains.udUVTrip.Value * Parameter_array_GC2X_R1(390, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(390).Item(3) = CType(frmMains.udUVReturn.Value * Parameter_array_GC2X_R1(389, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(391).Item(3) = CType(frmMains.chOVEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(392).Item(3) = CType(frmMains.udOVTrip.Value * Parameter_array_GC2X_R1(393, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(393).Item(3) = CType(frmMains.udOVReturn.Value * Parameter_array_GC2X_R1(392, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(394).Item(3) = CType(frmMains.chUFEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(395).Item(3) = CType(frmMains.udUFTrip.Value * Parameter_array_GC2X_R1(396, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(396).Item(3) = CType(frmMains.udUFReturn.Value * Parameter_array_GC2X_R1(395, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(397).Item(3) = CType(frmMains.chOFEnable.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(398).Item(3) = CType(frmMains.udOFTrip.Value * Parameter_array_GC2X_R1(399, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(399).Item(3) = CType(frmMains.udOFReturn.Value * Parameter_array_GC2X_R1(398, 5), UInt16)
            'Engine
            frmMain.FileSavingDataSet.Tables(0).Rows(400).Item(3) = CType(frmEngine.udStartAttempts.Value * Parameter_array_GC2X_R1(400, 5), UInt16)
            ' The engine's on/off rows are stored as CheckState values. Scaled values such as the
            ' threshold on row 402 and rows 406 to 408 each use the factor of the row they are
            ' written to.
            frmMain.FileSavingDataSet.Tables(0).Rows(401).Item(3) = CType(frmEngine.chDisOil.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(402).Item(3) = CType(frmEngine.udDisOilTh.Value * Parameter_array_GC2X_R1(402, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(403).Item(3) = CType(frmEngine.chPresMonStartSwitch.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(404).Item(3) = CType(frmEngine.chPresMonStartSensor.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(405).Item(3) = CType(frmEngine.chDisOilSwitch.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(406).Item(3) = CType(frmEngine.udPresTranTime.Value * Parameter_array_GC2X_R1(406, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(407).Item(3) = CType(frmEngine.udDisFreq.Value * Parameter_array_GC2X_R1(407, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(408).Item(3) = CType(frmEngine.udDisSpeed.Value * Parameter_array_GC2X_R1(408, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(409).Item(3) = CType(frmEngine.cbChrgAltVolten.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(410).Item(3) = CType(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC2X_R1(410, 5), UInt16)
            ' The engine speed source on row 411 is a raw index, followed by the teeth count on
            ' row 412.
            frmMain.FileSavingDataSet.Tables(0).Rows(411).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(412).Item(3) = CType(frmEngine.udTeeth.Value * Parameter_array_GC2X_R1(412, 5), UInt16)
            ' Under speed has enable, threshold and delay on rows 413 to 415. The over speed
            ' threshold and delay on rows 416 and 417 have no enable row of their own.
            frmMain.FileSavingDataSet.Tables(0).Rows(413).Item(3) = CType(frmEngine.chUSShut.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(414).Item(3) = CType(frmEngine.udUSShutTh.Value * Parameter_array_GC2X_R1(414, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(415).Item(3) = CType(frmEngine.udUSShutDelay.Value * Parameter_array_GC2X_R1(415, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(416).Item(3) = CType(frmEngine.udOSShutTh.Value * Parameter_array_GC2X_R1(416, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(417).Item(3) = CType(frmEngine.udOSShutDelay.Value * Parameter_array_GC2X_R1(417, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(418).Item(3) = CType(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC2X_R1(418, 5), UInt16)
            ' Low battery uses rows 419 to 421, high battery 422 to 424, and the charge alternator
            ' 425 to 427, each in the order action, threshold, delay.
            frmMain.FileSavingDataSet.Tables(0).Rows(419).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(420).Item(3) = CType(frmEngine.udLowBatTh.Value * Parameter_array_GC2X_R1(420, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(421).Item(3) = CType(frmEngine.udLowBatDelay.Value * Parameter_array_GC2X_R1(421, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(422).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(423).Item(3) = CType(frmEngine.udHighBatTh.Value * Parameter_array_GC2X_R1(423, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(424).Item(3) = CType(frmEngine.udHighBatDelay.Value * Parameter_array_GC2X_R1(424, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(425).Item(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(426).Item(3) = CType(frmEngine.udCAFailTh.Value * Parameter_array_GC2X_R1(426, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(427).Item(3) = CType(frmEngine.udCADelay.Value * Parameter_array_GC2X_R1(427, 5), UInt16)
            ' The preheat time is on row 428, its temperature enable on 429 and its temperature on
            ' 430, which ends the engine section.
            frmMain.FileSavingDataSet.Tables(0).Rows(428).Item(3) = CType(frmEngine.udPHTime.Value * Parameter_array_GC2X_R1(428, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(429).Item(3) = CType(frmEngine.chPHTempEn.CheckState, UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(430).Item(3) = CType(frmEngine.udPHTemp.Value * Parameter_array_GC2X_R1(430, 5), UInt16)
            'Maintenance
            frmMain.FileSavingDataSet.Tables(0).Rows(431).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' Maintenance hours are scaled by row 432's factor and converted to UInt16.
            frmMain.FileSavingDataSet.Tables(0).Rows(432).Item(3) = CType(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC2X_R1(432, 5), UInt16)
            ' The due date is split into day, month and year rows, each multiplied by its row's
            ' factor. The year times its factor must stay within 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(433).Item(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC2X_R1(433, 5), UInt16)
            ' The month is 1 to 12 before being multiplied by row 434's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(434).Item(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC2X_R1(434, 5), UInt16)
            ' Only the date part of the picker is read; its time of day has no effect on the
            ' stored rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(435).Item(3) = CType(frmMaintenance.dpMnanceSerDueDate.Value.Year() * Parameter_array_GC2X_R1(435, 5), UInt16)
            ' Governor
            ' ------Actuator----
            frmMain.FileSavingDataSet.Tables(0).Rows(436).Item(3) = frmGovernor.cbGovActApp.SelectedIndex
            ' Actuator settings use rows 436 to 438, and the governing mode follows on row 439.
            frmMain.FileSavingDataSet.Tables(0).Rows(437).Item(3) = CType(frmGovernor.udActSpeed1.Value * Parameter_array_GC2X_R1(437, 5), UInt16)
            frmMain.FileSavingDataSet.Tables(0).Rows(438).Item(3) = frmGovernor.cbActDir1.SelectedIndex
            ' The governing mode passes the selected item's text to GetIntegerFromString with 187
            ' as the second argument, so an empty selection throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(439).Item(3) = GetIntegerFromString(frmGovernor.cbGoverningModepGen1.SelectedItem.ToString, 187)

            ' Rows 440 to 447 are scaled settings, each multiplied by the factor of its own row.
            frmMain.FileSavingDataSet.Tables(0).Rows(440).Item(3) = CType(frmGovernor.udEcoRPMRecovery.Value * Parameter_array_GC2X_R1(440, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(441).Item(3) = CType(frmGovernor.udEcoLowVoltRec.Value * Parameter_array_GC2X_R1(441, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(442).Item(3) = CType(frmGovernor.udEcoLowLoadEntry.Value * Parameter_array_GC2X_R1(442, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(443).Item(3) = CType(frmGovernor.udEcoLowLoadExit.Value * Parameter_array_GC2X_R1(443, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(444).Item(3) = CType(frmGovernor.udEcoRecovTime.Value * Parameter_array_GC2X_R1(444, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(445).Item(3) = CType(frmGovernor.udEcoLowSatuVolt.Value * Parameter_array_GC2X_R1(445, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(446).Item(3) = CType(frmGovernor.udEcoStepUpRate.Value * Parameter_array_GC2X_R1(446, 5), UInt16)

            ' Row 447 is the last value before the RPM/load curve begins at row 448.
            frmMain.FileSavingDataSet.Tables(0).Rows(447).Item(3) = CType(frmGovernor.udEcoStepDownRate.Value * Parameter_array_GC2X_R1(447, 5), UInt16)

            ' The RPM/load curve has eleven points (i = 0 to 10), written to rows 448 to 469.
            ' Every x uses row 448's factor and every y uses row 449's. Both are parsed as Double,
            ' so decimals are allowed before scaling.
            For i = 0 To 10 Step 1
                ' With a factor of 1 at row 448, an x of 1500.4 becomes 1500 after rounding.
                frmMain.FileSavingDataSet.Tables(0).Rows(448 + (2 * i)).Item(3) = CType(Double.Parse(frmGovernor.tbRpmLoadx(i).Text) * Parameter_array_GC2X_R1(448, 5), UInt16)
                ' A negative y, once scaled, throws in the UInt16 conversion and ends the
                ' collection with False.
                frmMain.FileSavingDataSet.Tables(0).Rows(449 + (2 * i)).Item(3) = CType(Double.Parse(frmGovernor.tbRpmLoady(i).Text) * Parameter_array_GC2X_R1(449, 5), UInt16)
            Next


            ' Row 470 follows directly after the last curve row, 469, so the loop's point count
            ' and this fixed index must stay in step.
            frmMain.FileSavingDataSet.Tables(0).Rows(470).Item(3) = GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString, 202)

            ' Droop on row 471 starts the speed-control block that runs to row 493.
            frmMain.FileSavingDataSet.Tables(0).Rows(471).Item(3) = CType(frmGovernor.udDroop1.Value * Parameter_array_GC2X_R1(471, 5), UInt16)

            ' The generator-side block uses rows 472 to 479 in the order set speed, Kp, Ki, Kd,
            ' dither, trigger, load factor, unload factor. Rows 480 to 487 repeat that order for
            ' the engine side.
            frmMain.FileSavingDataSet.Tables(0).Rows(472).Item(3) = CType(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC2X_R1(472, 5), UInt16)

            ' Gains are stored as scaled UInt16 values. With a factor of 100, a gain of 0.05 is
            ' stored as 5, but with a factor of 1 it rounds to 0.
            frmMain.FileSavingDataSet.Tables(0).Rows(473).Item(3) = CType(frmGovernor.udGenPIDKp.Value * Parameter_array_GC2X_R1(473, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(474).Item(3) = CType(frmGovernor.udGenPIDKi.Value * Parameter_array_GC2X_R1(474, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(475).Item(3) = CType(frmGovernor.udGenPIDKd.Value * Parameter_array_GC2X_R1(475, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(476).Item(3) = CType(frmGovernor.udGenDither.Value * Parameter_array_GC2X_R1(476, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(477).Item(3) = CType(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC2X_R1(477, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(478).Item(3) = CType(frmGovernor.udGenLoadFact.Value * Parameter_array_GC2X_R1(478, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(479).Item(3) = CType(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC2X_R1(479, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(480).Item(3) = CType(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC2X_R1(480, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(481).Item(3) = CType(frmGovernor.udEngPIDKp.Value * Parameter_array_GC2X_R1(481, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(482).Item(3) = CType(frmGovernor.udEngPIDKi.Value * Parameter_array_GC2X_R1(482, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(483).Item(3) = CType(frmGovernor.udEngPIDKd.Value * Parameter_array_GC2X_R1(483, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(484).Item(3) = CType(frmGovernor.udEngDither.Value * Parameter_array_GC2X_R1(484, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(485).Item(3) = CType(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC2X_R1(485, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(486).Item(3) = CType(frmGovernor.udEngLoadFact.Value * Parameter_array_GC2X_R1(486, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(487).Item(3) = CType(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC2X_R1(487, 5), UInt16)

            ' Crank boost and the start-up ramp settings fill rows 488 to 493, each scaled by its
            ' own row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(488).Item(3) = CType(frmGovernor.udCrankBoost1.Value * Parameter_array_GC2X_R1(488, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(489).Item(3) = CType(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC2X_R1(489, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(490).Item(3) = CType(frmGovernor.udInitLowSpd.Value * Parameter_array_GC2X_R1(490, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(491).Item(3) = CType(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC2X_R1(491, 5), UInt16)

            frmMain.FileSavingDataSet.Tables(0).Rows(492).Item(3) = CType(frmGovernor.udRampUpTime.Value * Parameter_array_GC2X_R1(492, 5), UInt16)

            ' Row 493 is the last numeric parameter. Row 494 is left as it is, and the names start
            ' at row 495.
            frmMain.FileSavingDataSet.Tables(0).Rows(493).Item(3) = CType(frmGovernor.udRunSteps.Value * Parameter_array_GC2X_R1(493, 5), UInt16)


            ' Upper bound 21 gives 22 slots. Only slots 0 to 20 are filled and written, so slot 21
            ' stays Nothing.
            myDefinitions.Aux_Inputs_Strings = New Object(21) {}
            ' Every slot is filled before any name is placed, so the Remove calls below always
            ' work on a full 20-character string.
            For i = 0 To 20
                ' Every slot starts as a 20-space buffer that the names below overwrite from the
                ' left.
                myDefinitions.Aux_Inputs_Strings(i) = "                    "
            Next
            ' str_hours is reused here as a character offset, not a time. The buffer is 20
            ' characters, so 20 / 2 = 10 and 10 - 10 = 0. Every name is therefore placed at offset
            ' 0, left-aligned.
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(0).ToString.Length / 2, Integer)
            ' The offset is recomputed before each name from that slot's own length. That length
            ' is always 20 at this point, so every pass yields 0.
            str_hours = 10 - str_hours
            ' Remove takes out as many spaces as the name has characters, so Insert keeps the
            ' total length at 20. A 4-character name becomes that name followed by 16 spaces. A
            ' name longer than 20 characters makes Remove throw, and the collection returns False.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Remove(str_hours, DigitalInputs.tbDIAName.Text.Length)
            ' An empty name gives Remove(0, 0) and an empty Insert, so an unnamed input is saved
            ' as 20 spaces rather than failing.
            myDefinitions.Aux_Inputs_Strings(0) = myDefinitions.Aux_Inputs_Strings(0).ToString.Insert(str_hours, DigitalInputs.tbDIAName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(1).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Remove(str_hours, DigitalInputs.tbDIBName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(1) = myDefinitions.Aux_Inputs_Strings(1).ToString.Insert(str_hours, DigitalInputs.tbDIBName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(2).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Remove(str_hours, DigitalInputs.tbDICName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(2) = myDefinitions.Aux_Inputs_Strings(2).ToString.Insert(str_hours, DigitalInputs.tbDICName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(3).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Remove(str_hours, DigitalInputs.tbDIDName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(3) = myDefinitions.Aux_Inputs_Strings(3).ToString.Insert(str_hours, DigitalInputs.tbDIDName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(4).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Remove(str_hours, DigitalInputs.tbDIEName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(4) = myDefinitions.Aux_Inputs_Strings(4).ToString.Insert(str_hours, DigitalInputs.tbDIEName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(5).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Remove(str_hours, DigitalInputs.tbDI2FName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(5) = myDefinitions.Aux_Inputs_Strings(5).ToString.Insert(str_hours, DigitalInputs.tbDI2FName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(6).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Remove(str_hours, DigitalInputs.tbDI2GName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(6) = myDefinitions.Aux_Inputs_Strings(6).ToString.Insert(str_hours, DigitalInputs.tbDI2GName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(7).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Remove(str_hours, DigitalInputs.tbDI2HName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(7) = myDefinitions.Aux_Inputs_Strings(7).ToString.Insert(str_hours, DigitalInputs.tbDI2HName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(8).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Remove(str_hours, DigitalInputs.tbDI2IName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(8) = myDefinitions.Aux_Inputs_Strings(8).ToString.Insert(str_hours, DigitalInputs.tbDI2IName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(9).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            ' Slots 9 to 19 take names from InputSensorCalib, and slot 20 takes the profile id.
            ' The slot order fixes the row each name lands in.
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Remove(str_hours, InputSensorCalib.tbDIFName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(9) = myDefinitions.Aux_Inputs_Strings(9).ToString.Insert(str_hours, InputSensorCalib.tbDIFName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(10).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            ' Slots 10 and 11 take the names from tbDIHName and tbEngTempDIName. Slots 12 to 14
            ' take those from tbDIMName, tbDINName and tbDIOName.
            myDefinitions.Aux_Inputs_Strings(10) = myDefinitions.Aux_Inputs_Strings(10).ToString.Remove(str_hours, InputSensorCalib.tbDIHName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(10) = myDefinitions.Aux_Inputs_Strings(10).ToString.Insert(str_hours, InputSensorCalib.tbDIHName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(11).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(11) = myDefinitions.Aux_Inputs_Strings(11).ToString.Remove(str_hours, InputSensorCalib.tbEngTempDIName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(11) = myDefinitions.Aux_Inputs_Strings(11).ToString.Insert(str_hours, InputSensorCalib.tbEngTempDIName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(12).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(12) = myDefinitions.Aux_Inputs_Strings(12).ToString.Remove(str_hours, InputSensorCalib.tbDIMName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(12) = myDefinitions.Aux_Inputs_Strings(12).ToString.Insert(str_hours, InputSensorCalib.tbDIMName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(13).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(13) = myDefinitions.Aux_Inputs_Strings(13).ToString.Remove(str_hours, InputSensorCalib.tbDINName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(13) = myDefinitions.Aux_Inputs_Strings(13).ToString.Insert(str_hours, InputSensorCalib.tbDINName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(14).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(14) = myDefinitions.Aux_Inputs_Strings(14).ToString.Remove(str_hours, InputSensorCalib.tbDIOName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(14) = myDefinitions.Aux_Inputs_Strings(14).ToString.Insert(str_hours, InputSensorCalib.tbDIOName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(15).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(15) = myDefinitions.Aux_Inputs_Strings(15).ToString.Remove(str_hours, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            ' Slot 15 takes the S4 digital input name. Slots 16 to 19 take the auxiliary names for
            ' S1, S2, S3 and S4 in that order.
            myDefinitions.Aux_Inputs_Strings(15) = myDefinitions.Aux_Inputs_Strings(15).ToString.Insert(str_hours, InputSensorCalib.tbS4DigitalInputName.Text)

            str_hours = CType(myDefinitions.Aux_Inputs_Strings(16).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(16) = myDefinitions.Aux_Inputs_Strings(16).ToString.Remove(str_hours, InputSensorCalib.tbS1AuxiliaryName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(16) = myDefinitions.Aux_Inputs_Strings(16).ToString.Insert(str_hours, InputSensorCalib.tbS1AuxiliaryName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(17).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(17) = myDefinitions.Aux_Inputs_Strings(17).ToString.Remove(str_hours, InputSensorCalib.tbS2AuxName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(17) = myDefinitions.Aux_Inputs_Strings(17).ToString.Insert(str_hours, InputSensorCalib.tbS2AuxName.Text)
            str_hours = CType(myDefinitions.Aux_Inputs_Strings(18).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(18) = myDefinitions.Aux_Inputs_Strings(18).ToString.Remove(str_hours, InputSensorCalib.tbS3AuxSensorAlarmName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(18) = myDefinitions.Aux_Inputs_Strings(18).ToString.Insert(str_hours, InputSensorCalib.tbS3AuxSensorAlarmName.Text)

            str_hours = CType(myDefinitions.Aux_Inputs_Strings(19).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            myDefinitions.Aux_Inputs_Strings(19) = myDefinitions.Aux_Inputs_Strings(19).ToString.Remove(str_hours, InputSensorCalib.tbS4AuxSensorAlarmName.Text.Length)
            myDefinitions.Aux_Inputs_Strings(19) = myDefinitions.Aux_Inputs_Strings(19).ToString.Insert(str_hours, InputSensorCalib.tbS4AuxSensorAlarmName.Text)

            str_hours = CType(myDefinitions.Aux_Inputs_Strings(20).ToString.Length / 2, Integer)
            str_hours = 10 - str_hours
            ' The profile id follows the same 20-character rule, so a longer id fails the
            ' collection.
            myDefinitions.Aux_Inputs_Strings(20) = myDefinitions.Aux_Inputs_Strings(20).ToString.Remove(str_hours, frmModule.tbProfileId.Text.Length)
            ' An id of exactly 20 characters fills the whole buffer with no padding, while a
            ' shorter one is followed by spaces up to 20.
            myDefinitions.Aux_Inputs_Strings(20) = myDefinitions.Aux_Inputs_Strings(20).ToString.Insert(str_hours, frmModule.tbProfileId.Text)

            ' Write Aux Inputs
            For i = 0 To 20 Step 1
                ' Slot i goes to row 495 + i, so the names fill rows 495 to 515. Row 494 is not
                ' written by this function.
                frmMain.FileSavingDataSet.Tables(0).Rows(493 + (i + 2)).Item(3) = myDefinitions.Aux_Inputs_Strings(i)
            Next

        Catch ex As Exception
            ' Any exception ends up here and only False reaches the caller. This covers an empty
            ' or non-numeric curve textbox, a combo box with nothing selected, a scaled value
            ' outside its integer type, or a name longer than 20 characters. Rows written before
            ' the failure keep their new values, and the table name stays changed. Nothing is
            ' rolled back.
            Return False
        End Try

        ' True is reached only when every row above has been written without an exception.
        Return True
    End Function
End Module
