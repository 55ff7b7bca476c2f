Partial Module M_GC2X__R2
    ''' <summary>
    ''' Copies every configuration-screen setting into column 3 of the first table of
    ''' frmMain.FileSavingDataSet, one parameter per row at a fixed row index. It returns False
    ''' instead of raising when any step fails, and nothing written before the failure is rolled
    ''' back.
    ''' </summary>
    Function FinaliseXmlConfig_GC2X_R2() As Boolean
        ' Every row write below sits inside this one Try. The first exception skips all remaining
        ' rows, and the Catch turns it into a False result, with no recovery for individual rows.
        Try

            ' Schedule 1 start time, packed as hours * 100 + minutes before it is stored in row
            ' 22.
            Dim SchedStartTime1 As Integer = 0
            ' Schedule 1 duration, packed as hours * 100 + minutes and stored in row 23.
            Dim SchedDuration1 As Integer = 0
            ' Insert offset used when the input names are padded near the end. It is assigned
            ' before each use, so its missing initial value is never read.
            Dim StartPosition As Integer
            ' Schedule 2 start time, packed like schedule 1 and stored in row 28.
            Dim SchedStartTime2 As Integer = 0
            ' Schedule 2 duration, packed like schedule 1 and stored in row 29.
            Dim SchedDuration2 As Integer = 0


            ' The table is renamed before any value is written. If another table in the same set
            ' already has this name, the setter throws and the function returns False with no
            ' values changed.
            frmMain.FileSavingDataSet.Tables.Item(0).TableName = frmMain.ProductProperties.FileName
            ' Column 3 holds each value. Scaled rows further down read their factor from column 5
            ' of Parameter_array_GC2X_R2.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(0).Item(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(1).Item(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' Row 2 uses the same CheckState conversion as row 1, for the deep sleep box.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(2).Item(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            ' Row 3 holds the histogram box state, converted the same way.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(3).Item(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            ' Rows 1 to 4 are consecutive check boxes, and this one closes the run.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(4).Item(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            ' The language list index is written without conversion, so an empty selection saves
            ' -1 instead of failing.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(5).Item(3) = frmModule.cbLanguage.SelectedIndex
            ' The signed conversion keeps negative contrast values, which an unsigned conversion
            ' would reject.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(6).Item(3) = Convert.ToInt16(frmModule.udContrast.Value)
            ' Row 7 is a check box again, coming after the signed contrast value in row 6.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(7).Item(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ' The cbCommMode index goes to row 8 unconverted. Rows 9 to 11 follow with udMBSlave
            ' and then two more list indexes.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(8).Item(3) = frmModule.cbCommMode.SelectedIndex
            ' Val reads the leading number and returns 0 for text that does not start with one, so
            ' bad text saves a value instead of failing. For example, "12abc" gives 12.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(9).Item(3) = Val(frmModule.udMBSlave.Text)
            ' The baud rate is saved as its position in the list, not as a rate, so reordering the
            ' list items changes what the saved number means.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(10).Item(3) = frmModule.cbMBBaudrate.SelectedIndex
            ' Parity is likewise saved as a list position, and an empty selection gives -1.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(11).Item(3) = frmModule.cbParityBit.SelectedIndex
            ' Row 12 holds the chBtsEn box, and rows 13 to 15 hold the three scaled values that go
            ' with it.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(12).Item(3) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            ' The screen value is multiplied by its scale factor, and Convert.ToUInt16 rounds to
            ' the nearest whole number, with ties going to the even one. For example, 2.35 with a
            ' factor of 10 gives 23.5, which is saved as 24. A negative result or one above 65535
            ' throws OverflowException and fails the whole save.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(13).Item(3) = Convert.ToUInt16(frmModule.udBtsTh.Value * Parameter_array_GC2X_R2(13, 5))
            ' The delay is scaled by row 14's own factor. For example, 1.5 with a factor of 10
            ' saves 15.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(14).Item(3) = Convert.ToUInt16(frmModule.udBtsDelay.Value * Parameter_array_GC2X_R2(14, 5))
            ' The duration is scaled by row 15's factor, with the same rounding and the same 0 to
            ' 65535 limit.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(15).Item(3) = Convert.ToUInt16(frmModule.udBtsDGDuratn.Value * Parameter_array_GC2X_R2(15, 5))
            ' cbCyclicDGMode is read through CheckState, so its row holds 0, 1 or 2 rather than a
            ' list index. Rows 17 and 18 hold the scaled off and on values.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(16).Item(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' Convert.ToInt16 accepts negative results down to -32768 but fails above 32767.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(17).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_GC2X_R2(17, 5))
            ' The on value uses the signed range like row 17, so a scaled value above 32767 fails
            ' the save.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(18).Item(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_GC2X_R2(18, 5))

            ' Schedule 1 occupies rows 19 to 24 and schedule 2 rows 25 to 30.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(19).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            ' Occurrence list index for schedule 1, stored raw. The test below reads it back from
            ' the table rather than from the list.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(20).Item(3) = frmModule.cbShedOccur1.SelectedIndex

            ' This reads back the occurrence index just stored in row 20, so row 20 must be
            ' written first. Index 1 stores the weekday list index in row 21; every other
            ' occurrence stores the month-day value instead.
            If (frmMain.FileSavingDataSet.Tables.Item(0).Rows(20).Item(3) = 1) Then
                ' The weekday index is stored raw, so saving with no weekday chosen stores -1.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(21).Item(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                ' The month day comes from a numeric box through Convert.ToUInt16, so a fractional
                ' value is rounded and a negative one is rejected.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(21).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If
            ' The start time is packed as hours * 100 + minutes, with seconds dropped, so 14:30
            ' becomes 1430.
            SchedStartTime1 = CInt(((frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + frmModule.dtpSchedulerStartTime1.Value.Minute))
            ' The duration is packed the same way, so 2 h 45 min becomes 245. Minutes are not
            ' carried into hours, so 1 h 75 min gives 175.
            SchedDuration1 = Convert.ToInt32((frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value)

            ' A start time packs to at most 2359 (23 hours, 59 minutes), which always fits UInt16.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(22).Item(3) = Convert.ToUInt16(SchedStartTime1)
            ' UInt16 holds up to 65535, so a duration of 656 hours or more overflows and fails the
            ' save.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(23).Item(3) = Convert.ToUInt16(SchedDuration1)
            ' The load enable box closes schedule 1's block at row 24.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(24).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)
            ' Schedule 2's block begins with its enable box at row 25.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(25).Item(3) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            ' Occurrence index for schedule 2, which the test below reads back.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(26).Item(3) = frmModule.cbShedOccur2.SelectedIndex
            ' The second schedule follows the same rule as the first, reading back row 26.
            If (frmMain.FileSavingDataSet.Tables.Item(0).Rows(26).Item(3) = 1) Then
                ' Index 1 selects the weekday list, whose index is stored raw.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(27).Item(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                ' Any other occurrence saves the month day, rounded to a whole number.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(27).Item(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If
            ' Packed as for schedule 1, so 06:05 becomes 605.
            SchedStartTime2 = CInt(((frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute))
            ' Convert.ToInt32 on the Decimal sum rounds any fraction to the nearest whole number,
            ' with ties to even, so a sum of 100.5 saves 100.
            SchedDuration2 = Convert.ToInt32((frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value)
            ' Schedule 2's start time fits UInt16 for the same reason as schedule 1's.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(28).Item(3) = Convert.ToUInt16(SchedStartTime2)
            ' The duration has the same 65535 limit as schedule 1.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(29).Item(3) = Convert.ToUInt16(SchedDuration2)
            ' The load enable box ends schedule 2 at row 30.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(30).Item(3) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)

            ' The night mode enable box opens the block at row 31.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(31).Item(3) = Convert.ToUInt16(frmModule.chNightModeEnable.CheckState)
            ' NightModeStartTime is not local, so it keeps this packed value even if a later step
            ' fails. For example, 22:15 becomes 2215. Night mode uses rows 31 to 33.
            NightModeStartTime = CInt(((frmModule.dpNIghtModeStartTime.Value.Hour * 100) + frmModule.dpNIghtModeStartTime.Value.Minute))
            ' The packed night start time is at most 2359, so this conversion cannot overflow.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(32).Item(3) = Convert.ToUInt16(NightModeStartTime)
            ' The off duration is scaled by row 33's factor and kept signed, so it fails if the
            ' scaled value is above 32767.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(33).Item(3) = Convert.ToInt16(frmModule.udNIghtModeOffDuration.Value * Parameter_array_GC2X_R2(33, 5))


            ' SelectedItem is Nothing when no item is chosen, so ToString throws and the save
            ' returns False. Each digital input takes five consecutive rows: source, polarity,
            ' action, activation and delay.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(34).Item(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 11)
            ' An empty selection is stored here as -1, because SelectedIndex is written as it is.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(35).Item(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ' The action index is stored raw, like polarity.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(36).Item(3) = DigitalInputs.cbDIAAction.SelectedIndex
            ' The activation index is stored raw.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(37).Item(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay is scaled and rounded to a whole number before it is stored, and the
            ' result must lie in 0 to 65535.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(38).Item(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_GC2X_R2(31, 5))  'conversion for delay

            ' Input B repeats input A's five-row pattern at rows 39 to 43.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(39).Item(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 11)
            ' Polarity, action and activation for input B are list positions, so an unselected
            ' list saves -1.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(40).Item(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(41).Item(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(42).Item(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            ' Input B's delay is scaled and rounded the same way as input A's.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(43).Item(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_GC2X_R2(36, 5))  'conversion for delay

            ' Input C uses rows 44 to 48.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(44).Item(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 11)
            ' Its three list indexes are stored raw, as for inputs A and B.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(45).Item(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(46).Item(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(47).Item(3) = DigitalInputs.cbDICActiv.SelectedIndex
            ' The scaled delay closes input C's block.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(48).Item(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_GC2X_R2(41, 5))  'conversion for delay

            ' Input D uses rows 49 to 53.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(49).Item(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 11)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(50).Item(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(51).Item(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(52).Item(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            ' Scaled delay for input D.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(53).Item(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_GC2X_R2(46, 5))  'conversion for delay

            ' Input E uses rows 54 to 58. It is the last input whose list indexes are stored
            ' without conversion.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(54).Item(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 11)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(55).Item(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(56).Item(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(57).Item(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            ' Scaled delay for input E.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(58).Item(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_GC2X_R2(51, 5))  'conversion for delay


            ' Input F uses rows 59 to 63, and its delay factor comes from its own row, 63.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(59).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 11)
            ' For these inputs the indexes go through Convert.ToUInt16, so an empty selection (-1)
            ' throws instead of being stored.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(60).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FPolarity.SelectedIndex)
            ' The action index is rejected if nothing is selected.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(61).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FAction.SelectedIndex)
            ' The activation index follows the same rule.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(62).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2FActiv.SelectedIndex)
            ' The delay is scaled by row 63's factor.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(63).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * Parameter_array_GC2X_R2(63, 5))

            ' Input G uses rows 64 to 68, with the same converted indexes.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(64).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 11)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(65).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(66).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(67).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2GActiv.SelectedIndex)
            ' The delay is scaled by row 68's factor.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(68).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * Parameter_array_GC2X_R2(68, 5))


            ' Input H uses rows 69 to 73.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(69).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 11)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(70).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(71).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(72).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2HActiv.SelectedIndex)
            ' The delay is scaled by row 73's factor.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(73).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * Parameter_array_GC2X_R2(73, 5))

            frmMain.FileSavingDataSet.Tables.Item(0).Rows(74).Item(3) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 11)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(75).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(76).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(77).Item(3) = Convert.ToUInt16(DigitalInputs.cbDI2IActiv.SelectedIndex)
            ' The delay is scaled by row 78's factor. Row 79 then starts the LOP block.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(78).Item(3) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * Parameter_array_GC2X_R2(78, 5))

            'Setting LOP Parameters
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(79).Item(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex


            ' The LOP settings occupy rows 79 to 89. The 10-point LOP curve fills rows 90 to 109
            ' in the loop further down, which is why the FLS block starts at row 110.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(80).Item(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 11)
            ' The LOP digital input settings use the same source, polarity, action, activation and
            ' delay layout as the digital inputs, in rows 80 to 84. These indexes are stored raw.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(81).Item(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(82).Item(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(83).Item(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ' The delay is scaled by row 84's factor.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(84).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_GC2X_R2(84, 5))

            ' Rows 85 and 86 hold the shutdown enable and its threshold. Rows 87 and 88 hold the
            ' warning enable and its threshold.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(85).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' The shutdown threshold is scaled by its own row's factor and must round into 0 to
            ' 65535.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(86).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_GC2X_R2(86, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(87).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            ' The warning threshold is scaled the same way.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(88).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_GC2X_R2(88, 5))
            ' The fault action index closes the LOP settings at row 89, directly before the curve
            ' rows.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(89).Item(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex                 'setting LOP Action
            'settings FLS parameters
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(110).Item(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ' The FLS settings use rows 110 to 124, and the FLS curve takes rows 125 to 144.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(111).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 11)
            ' Polarity, action and activation at rows 112 to 114 are stored raw, so an empty list
            ' saves -1.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(112).Item(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(113).Item(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(114).Item(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            ' Scaled delay at row 115.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(115).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_GC2X_R2(115, 5))
            ' Rows 116 and 117 hold the shutdown pair, and rows 118 and 119 the warning pair.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(116).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(117).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_GC2X_R2(117, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(118).Item(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(119).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_GC2X_R2(119, 5))
            ' udFuelCap at row 120 uses its own row's factor and must scale into 0 to 65535.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(120).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_GC2X_R2(120, 5))
            ' Rows 121 and 122 hold the theft alarm box and its scaled threshold.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(121).Item(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(122).Item(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_GC2X_R2(122, 5))
            ' The fuel action index is stored raw.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(123).Item(3) = InputSensorCalib.cbFuelAction.SelectedIndex       'Setting Fuel Action
            ' The reference index ends the FLS settings at row 124, directly before the FLS curve
            ' at row 125.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(124).Item(3) = InputSensorCalib.cbFlsReference.SelectedIndex
            'setting HWT parameters
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(145).Item(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' The engine temperature settings use rows 145 to 155, and their curve takes rows 156
            ' to 175.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(146).Item(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 11)
            ' Polarity, action and activation at rows 147 to 149 are stored raw.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(147).Item(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(148).Item(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(149).Item(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ' Scaled delay at row 150.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(150).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_GC2X_R2(150, 5))
            ' Rows 151 and 152 hold the shutdown pair, and rows 153 and 154 the warning pair.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(151).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(152).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_GC2X_R2(152, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(153).Item(3) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(154).Item(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_GC2X_R2(154, 5))
            ' The fault action at row 155 ends the settings, and the curve starts at row 156.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(155).Item(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex            'Setting Engine Temp

            'Setting S1 Aux Sensor Parameters
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(176).Item(3) = InputSensorCalib.cbS1SensorSelection.SelectedIndex
            ' The S1 settings use rows 176 to 191, with the curve at rows 192 to 211. Row 187 is
            ' written inside the branch below because its source control depends on the selected
            ' sensor.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(177).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 11)
            ' Rows 178 to 180 are raw list indexes.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(178).Item(3) = InputSensorCalib.cbDIMPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(179).Item(3) = InputSensorCalib.cbDIMAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(180).Item(3) = InputSensorCalib.cbDIMActiv.SelectedIndex
            ' Scaled delay at row 181.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(181).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * Parameter_array_GC2X_R2(181, 5))

            ' The cbS1AuxThresholdType index at row 182 is stored raw.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(182).Item(3) = InputSensorCalib.cbS1AuxThresholdType.SelectedIndex
            ' Rows 183 and 184 hold the shutdown pair and rows 185 and 186 the warning pair. Row
            ' 187 is skipped here and set by the branch below.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(183).Item(3) = Convert.ToUInt16(InputSensorCalib.chS1AuxShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(184).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1AuxShutdownThreshold.Value * Parameter_array_GC2X_R2(184, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(185).Item(3) = Convert.ToUInt16(InputSensorCalib.chS1AuxWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(186).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1AuxWarningThreshold.Value * Parameter_array_GC2X_R2(186, 5))

            ' The udS1Shelter values fill rows 188 to 191 whichever sensor is selected, each
            ' scaled by its own row's factor.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(188).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * Parameter_array_GC2X_R2(188, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(189).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * Parameter_array_GC2X_R2(189, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(190).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * Parameter_array_GC2X_R2(190, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(191).Item(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * Parameter_array_GC2X_R2(191, 5))

            ' This compares the selected item's text, so any change to the list wording must be
            ' matched here. "S1 Sensor" stores each y times 10, so 12.5 becomes 125. "Shelter
            ' Temperature Sensor" stores each y plus 273, so 25 becomes 298. Any other selection
            ' zeroes all 20 curve rows.
            If (InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor") Then
                ' In this case row 187 takes the cbS1AuxCircuitFaultAction index.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(187).Item(3) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
                ' An entry that fails to parse ends the loop at that point, and later points keep
                ' their old values until the Catch returns False.
                For i As Integer = 0 To 9
                    ' Points are interleaved: point i has x in row 192 + 2i and y in row 193 + 2i,
                    ' so i = 9 ends at rows 210 and 211. Each x must be a whole number, because
                    ' Integer.Parse rejects "1.5" and fails the save.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(192 + i * 2).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(i).Text))
                    ' Double.Parse uses the current culture's decimal separator, so the same text
                    ' can parse differently on machines with different regional settings.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(193 + i * 2).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(i).Text) * 10)
                Next
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                ' In shelter mode row 187 comes from pS1ShelterCktFaultAction instead.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(187).Item(3) = InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex
                ' Uses the same interleaved x and y rows as the S1 Sensor branch.
                For i As Integer = 0 To 9
                    ' x values must be whole numbers, as in the S1 Sensor branch.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(192 + i * 2).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(i).Text))
                    ' Convert.ToInt16 rounds the offset value with ties to even, so 25.5 becomes
                    ' 298.5 and is saved as 298.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(193 + i * 2).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(i).Text) + 273)
                Next
            Else
                ' Any other selection still needs row 187 filled, so it falls back to the
                ' cbS1AuxCircuitFaultAction index.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(187).Item(3) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
                For i As Integer = 0 To 9
                    ' This branch does not read the curve text boxes, so their contents cannot
                    ' fail the save.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(192 + i * 2).Item(3) = 0
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(193 + i * 2).Item(3) = 0
                Next
            End If

            'setting S2 Aux sensor parameters
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(212).Item(3) = InputSensorCalib.cbS2SensorSelection.SelectedIndex
            ' The S2 settings use rows 212 to 223. The S2 curve is written to rows 224 to 243 in
            ' the shared loop below.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(213).Item(3) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 11)
            ' Rows 214 to 216 are raw list indexes.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(214).Item(3) = InputSensorCalib.cbDINPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(215).Item(3) = InputSensorCalib.cbDINAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(216).Item(3) = InputSensorCalib.cbDINActiv.SelectedIndex
            ' Scaled delay at row 217.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(217).Item(3) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * Parameter_array_GC2X_R2(217, 5))

            ' The threshold type index is at row 218, followed by the shutdown and warning pairs
            ' in rows 219 to 222.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(218).Item(3) = InputSensorCalib.cbS2ThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(219).Item(3) = Convert.ToUInt16(InputSensorCalib.chS2ShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(220).Item(3) = Convert.ToUInt16(InputSensorCalib.udS2ShutdownThreshold.Value * Parameter_array_GC2X_R2(220, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(221).Item(3) = Convert.ToUInt16(InputSensorCalib.chS2WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(222).Item(3) = Convert.ToUInt16(InputSensorCalib.udS2WarningThreshold.Value * Parameter_array_GC2X_R2(222, 5))
            ' Row 223 ends the S2 settings directly before the S2 curve.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(223).Item(3) = InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex 'Setting S2 Aux Sensor Parameters

            'setting S3 Aux sensor Parameters
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(244).Item(3) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            ' The S3 settings use rows 244 to 255, and the curve uses rows 256 to 275.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(245).Item(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 11)
            ' Rows 246 to 248 are raw list indexes.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(246).Item(3) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(247).Item(3) = InputSensorCalib.cbDIOAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(248).Item(3) = InputSensorCalib.cbDIOActivation.SelectedIndex
            ' Scaled delay at row 249.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(249).Item(3) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * Parameter_array_GC2X_R2(249, 5))
            ' The cbS3ThresholdType index at row 250 is stored raw.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(250).Item(3) = InputSensorCalib.cbS3ThresholdType.SelectedIndex
            ' Rows 251 and 252 hold the shutdown pair, and rows 253 and 254 the warning pair.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(251).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(252).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_GC2X_R2(252, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(253).Item(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(254).Item(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_GC2X_R2(254, 5))
            ' The fault action at row 255 ends the settings before the curve at row 256.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(255).Item(3) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex
            ' "S3 Sensor" and "Lube Oil Pressure" take whole-number x values. Both cases scale y
            ' by row 257's factor.
            If InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure" Then
                ' Ten points fill rows 256 to 275, with x then y for each point.
                For i As Integer = 0 To 9

                    ' x must be whole and non-negative to get through both Integer.Parse and
                    ' Convert.ToUInt16.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(256 + i * 2).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPCurrx(i).Text))
                    ' Every y uses row 257's factor and a signed conversion, so negative values
                    ' are kept. For example, -1.5 with a factor of 10 saves -15.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(257 + i * 2).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(i).Text) * Parameter_array_GC2X_R2(257, 5))
                Next
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                ' "0-5V Sensor" accepts x with a decimal part and stores it times 10, so 2.5
                ' becomes 25.
                For i As Integer = 0 To 9
                    ' Double.Parse followed by Convert.ToUInt16 rounds to the nearest whole
                    ' number, so 0.34 gives 3.4 and is saved as 3.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(256 + i * 2).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(i).Text) * 10)
                    ' y is handled exactly as in the first branch.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(257 + i * 2).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(i).Text) * Parameter_array_GC2X_R2(257, 5))
                Next

            Else
                ' Any other selection writes the same fixed pair into all ten points, so the curve
                ' rows are always overwritten whatever is selected.
                For i As Integer = 0 To 9
                    ' This branch does not read the text boxes, so bad entries in them cannot fail
                    ' the save.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(256 + i * 2).Item(3) = 4
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(257 + i * 2).Item(3) = 40
                Next
            End If

            ' The S4 selection is stored as an index here, while the curve branch below tests the
            ' selected item's text.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(276).Item(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex

            ' S4 follows the S3 layout: settings at rows 276 to 287 and the curve at rows 288 to
            ' 307.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(277).Item(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 11)
            ' Rows 278 to 280 are raw list indexes.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(278).Item(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(279).Item(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(280).Item(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            ' Scaled delay at row 281.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(281).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_GC2X_R2(249, 5))

            ' The threshold type index is at row 282, followed by the shutdown and warning pairs
            ' in rows 283 to 286.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(282).Item(3) = InputSensorCalib.cbS4ThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(283).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(284).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_GC2X_R2(284, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(285).Item(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(286).Item(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_GC2X_R2(286, 5))
            ' The fault action at row 287 ends the S4 settings.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(287).Item(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            ' These are the same three cases as S3. "S4 Sensor" takes whole-number x, "0-5V
            ' Sensor" stores x times 10, and anything else gets the fixed pair.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Then
                ' Ten points fill rows 288 to 307.
                For i As Integer = 0 To 9
                    ' Only whole, non-negative x values get through.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(288 + i * 2).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS4x(i).Text))
                    ' Every y is signed and scaled by row 289's factor.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(289 + i * 2).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC2X_R2(289, 5))
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For i As Integer = 0 To 9
                    ' x is multiplied by 10 and rounded to the nearest whole number.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(288 + i * 2).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(i).Text) * 10)
                    ' y is handled as in the S4 Sensor branch.
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(289 + i * 2).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(i).Text) * Parameter_array_GC2X_R2(289, 5))
                Next
            Else
                ' The fixed pair is written without reading the text boxes.
                For i As Integer = 0 To 9
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(288 + i * 2).Item(3) = 4
                    frmMain.FileSavingDataSet.Tables.Item(0).Rows(289 + i * 2).Item(3) = 40
                Next
            End If

            ' These four curves are written whatever sensor is selected. LOP and FLS y values go
            ' through Convert.ToUInt16, so a negative entry fails the save. Engine temperature and
            ' S2 y values use Convert.ToInt16 and may be negative.
            For i As Integer = 0 To 9

                ' The four curves share one loop, so a bad entry in any of them stops the other
                ' three at the same point index. Engine temperature x values go to even rows from
                ' 156 and must be whole and non-negative.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(156 + i * 2).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ' Engine temperature y values are offset by 273 like the shelter curve, so -10
                ' becomes 263.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(157 + i * 2).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) + 273)

                ' FLS x values go to rows 125, 127 and so on up to 143.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(125 + i * 2).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                ' Every FLS y uses row 126's factor. For example, 12.5 with a factor of 10 saves
                ' 125.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(126 + i * 2).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_GC2X_R2(126, 5))
                ' LOP x values go to rows 90, 92 and so on up to 108.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(90 + i * 2).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' Every LOP y uses row 91's factor.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(91 + i * 2).Item(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_GC2X_R2(91, 5))
                ' S2 x values go to rows 224, 226 and so on up to 242.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(224 + i * 2).Item(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS2x(i).Text))
                ' S2 y values are signed and use row 225's factor, so -2 with a factor of 10 saves
                ' -20.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(225 + i * 2).Item(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS2y(i).Text) * Parameter_array_GC2X_R2(225, 5))
            Next


            ' Each output takes two rows, source then polarity, covering rows 308 to 325.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(308).Item(3) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem, 100)
            ' Polarity entries pass 167 as the second argument and source entries pass 100.
            ' Whatever GetIntegerFromString returns is stored as it is.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(309).Item(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ' Output B uses rows 310 and 311.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(310).Item(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 100)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(311).Item(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            ' Output C uses rows 312 and 313.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(312).Item(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 100)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(313).Item(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            ' Output D uses rows 314 and 315.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(314).Item(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 100)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(315).Item(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            ' Output E uses rows 316 and 317.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(316).Item(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 100)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(317).Item(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            ' Output F uses rows 318 and 319.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(318).Item(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 100)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(319).Item(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)
            ' Output G uses rows 320 and 321.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(320).Item(3) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 100)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(321).Item(3) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)
            ' The last two outputs take rows 322 to 325.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(322).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 100)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(323).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(324).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 100)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(325).Item(3) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)
            'Setting timer value
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(326).Item(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_GC2X_R2(326, 5))
            ' Each timer from row 326 to row 344 is scaled by its own row's factor and must round
            ' into 0 to 65535.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(327).Item(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_GC2X_R2(327, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(328).Item(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_GC2X_R2(328, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(329).Item(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_GC2X_R2(329, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(330).Item(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_GC2X_R2(330, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(331).Item(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_GC2X_R2(331, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(332).Item(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_GC2X_R2(332, 5))
            ' Row 333 ends the first group of timers.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(333).Item(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_GC2X_R2(333, 5))


            ' Rows 334 to 338 continue the timers with the same scaling rule.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(334).Item(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_GC2X_R2(334, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(335).Item(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_GC2X_R2(335, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(336).Item(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_GC2X_R2(336, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(337).Item(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_GC2X_R2(337, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(338).Item(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_GC2X_R2(338, 5))
            ' The six numbered module timer boxes fill rows 339 to 344.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(339).Item(3) = Convert.ToUInt16(frmTimers.ud1ModuleTimers.Value * Parameter_array_GC2X_R2(339, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(340).Item(3) = Convert.ToUInt16(frmTimers.ud2ModuleTimers.Value * Parameter_array_GC2X_R2(340, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(341).Item(3) = Convert.ToUInt16(frmTimers.ud3ModuleTimers.Value * Parameter_array_GC2X_R2(341, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(342).Item(3) = Convert.ToUInt16(frmTimers.ud4ModuleTimers.Value * Parameter_array_GC2X_R2(342, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(343).Item(3) = Convert.ToUInt16(frmTimers.ud5ModuleTimers.Value * Parameter_array_GC2X_R2(343, 5))
            ' Row 344 is the last timer. Row 345 is set from the radio buttons below.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(344).Item(3) = Convert.ToUInt16(frmTimers.ud6ModuleTimers.Value * Parameter_array_GC2X_R2(344, 5))
            'Setting Gen
            If (frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False) Then
                ' Row 345 is set only when exactly one of the two buttons is checked. Otherwise it
                ' keeps whatever value it held before.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(345).Item(3) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False) Then
                ' No checked with Yes clear saves 0.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(345).Item(3) = 0
            End If

            ' The cbPoles and cbACSys indexes go through Convert.ToUInt16, so an empty selection
            ' fails the save instead of storing -1.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(346).Item(3) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(347).Item(3) = Convert.ToUInt16(frmGenerator.cbACSys.SelectedIndex)
            ' udLoadVolt and udLoadFreq are scaled by the factors of rows 348 and 349.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(348).Item(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_GC2X_R2(348, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(349).Item(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_GC2X_R2(349, 5))
            ' chAltPhRevDetection goes to row 350. The action index at row 351 is stored raw.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(350).Item(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(351).Item(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(352).Item(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(353).Item(3) = Convert.ToUInt16(frmGenerator.chAltWaveDetection.CheckState)
            ' Rows 354 to 369 alternate a check box with its scaled threshold, from chUVShut
            ' through udOFWarTh, with each threshold scaled by its own row's factor.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(354).Item(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(355).Item(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_GC2X_R2(355, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(356).Item(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(357).Item(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_GC2X_R2(357, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(358).Item(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(359).Item(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_GC2X_R2(359, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(360).Item(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(361).Item(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_GC2X_R2(361, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(362).Item(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(363).Item(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_GC2X_R2(363, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(364).Item(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(365).Item(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_GC2X_R2(365, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(366).Item(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(367).Item(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_GC2X_R2(367, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(368).Item(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(369).Item(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_GC2X_R2(369, 5))
            ' udCTPri at row 370 is scaled by its own factor. The cbOCAction index at row 371 is
            ' stored raw.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(370).Item(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_GC2X_R2(370, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(371).Item(3) = frmGenerator.cbOCAction.SelectedIndex
            ' udOCTh and udOCDelay go to rows 372 and 373.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(372).Item(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_GC2X_R2(372, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(373).Item(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_GC2X_R2(373, 5))
            ' The cbCTLocation index is stored raw. The next index uses Convert.ToUInt16 and fails
            ' on an empty selection.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(374).Item(3) = frmGenerator.cbCTLocation.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(375).Item(3) = Convert.ToUInt16(frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex)
            ' udFanCtRatio is scaled by row 376's factor.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(376).Item(3) = Convert.ToUInt16(frmGenerator.udFanCtRatio.Value * Parameter_array_GC2X_R2(376, 5))
            ' The cbFanHighAction index at row 377 is converted unsigned.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(377).Item(3) = Convert.ToUInt16(frmGenerator.cbFanHighAction.SelectedIndex)
            ' udFanHighThreshold goes to row 378.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(378).Item(3) = Convert.ToUInt16(frmGenerator.udFanHighThreshold.Value * Parameter_array_GC2X_R2(378, 5))
            ' Rows 380 and 381 are written before row 379. Each cell is independent, so the order
            ' has no effect on the result.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(380).Item(3) = Convert.ToUInt16(frmGenerator.cbFanLowAction.SelectedIndex)
            ' udFanLowThreshold goes to row 381.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(381).Item(3) = Convert.ToUInt16(frmGenerator.udFanLowThreshold.Value * Parameter_array_GC2X_R2(381, 5))
            ' udFanCurrDelay goes to row 379 and is scaled by that row's factor.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(379).Item(3) = Convert.ToUInt16(frmGenerator.udFanCurrDelay.Value * Parameter_array_GC2X_R2(379, 5))

            ' udGenRate goes to row 382.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(382).Item(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_GC2X_R2(382, 5))
            ' The cbOLAction index is stored raw, followed by a threshold and a delay at rows 384
            ' and 385.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(383).Item(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(384).Item(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_GC2X_R2(384, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(385).Item(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_GC2X_R2(385, 5))
            ' cbLoadUnbalAction1, udLoadUnbalTh1 and udLoadUnbalDelay1 fill rows 386 to 388.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(386).Item(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(387).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_GC2X_R2(387, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(388).Item(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_GC2X_R2(388, 5))


            ' chExtOLTripEn goes to row 389 and its scaled threshold to row 390.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(389).Item(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(390).Item(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_GC2X_R2(390, 5))


            'Setting Mains
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(391).Item(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' The cbMainsSys11 index at row 392 is stored raw.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(392).Item(3) = frmMains.cbMainsSys11.SelectedIndex
            ' cbMainsPhRevDetection is read through CheckState. The action index at row 394 is
            ' stored raw.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(393).Item(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(394).Item(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            ' chMainsPartialHealthyDetect goes to row 395.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(395).Item(3) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)
            ' From row 396 each group is a check box followed by two scaled values, from
            ' chUVEnable through udOFReturn, ending at row 407.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(396).Item(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(397).Item(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_GC2X_R2(398, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(398).Item(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_GC2X_R2(397, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(399).Item(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(400).Item(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_GC2X_R2(401, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(401).Item(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_GC2X_R2(400, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(402).Item(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(403).Item(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_GC2X_R2(404, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(404).Item(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_GC2X_R2(403, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(405).Item(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(406).Item(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_GC2X_R2(407, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(407).Item(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_GC2X_R2(406, 5))
            'Setting Engine
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(408).Item(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_GC2X_R2(408, 5))
            ' udStartAttempts is scaled as well, so its factor must leave a whole number in range.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(409).Item(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            ' Rows 409 and 410 pair a check box with its scaled threshold.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(410).Item(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_GC2X_R2(410, 5))
            ' Rows 411 to 413 are three check boxes in a row.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(411).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(412).Item(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(413).Item(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            ' Rows 414 to 416 are scaled values, each using its own row's factor.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(414).Item(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_GC2X_R2(414, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(415).Item(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_GC2X_R2(415, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(416).Item(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_GC2X_R2(416, 5))
            ' cbChrgAltVolten is read through CheckState, and its scaled threshold goes to row
            ' 418.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(417).Item(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(418).Item(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_GC2X_R2(418, 5))
            ' The cbEngineSpeed index at row 419 is stored raw, so an empty selection saves -1.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(419).Item(3) = frmEngine.cbEngineSpeed.SelectedIndex
            ' udTeeth is scaled by row 420's factor.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(420).Item(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_GC2X_R2(420, 5))
            ' Rows 421 to 426 hold chUSShut followed by five scaled thresholds and delays.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(421).Item(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(422).Item(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_GC2X_R2(422, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(423).Item(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_GC2X_R2(423, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(424).Item(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_GC2X_R2(424, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(425).Item(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_GC2X_R2(425, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(426).Item(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_GC2X_R2(426, 5))
            ' Rows 427 to 435 are three groups, each a raw action index followed by a scaled
            ' threshold and delay.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(427).Item(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(428).Item(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_GC2X_R2(428, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(429).Item(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_GC2X_R2(429, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(430).Item(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(431).Item(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_GC2X_R2(431, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(432).Item(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_GC2X_R2(432, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(433).Item(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(434).Item(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_GC2X_R2(434, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(435).Item(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_GC2X_R2(435, 5))
            ' Rows 436 to 438 hold udPHTime, chPHTempEn and udPHTemp.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(436).Item(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_GC2X_R2(436, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(437).Item(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(438).Item(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_GC2X_R2(438, 5))
            'Setting Maint
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(439).Item(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' The hours value at row 440 is scaled by its own factor.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(440).Item(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_GC2X_R2(440, 5))
            ' The day, month and year of the due date are stored as three separate rows, each
            ' multiplied by its own factor. Each scaled part must stay within 65535.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(441).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_GC2X_R2(441, 5))
            ' Before scaling the day is 1 to 31 and the month 1 to 12.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(442).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_GC2X_R2(442, 5))
            ' The year is at most 9999 before scaling, so a factor of 1 always fits and a factor
            ' of 7 or more overflows.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(443).Item(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_GC2X_R2(443, 5))

            'Setting Gov
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(444).Item(3) = frmGovernor.cbGovActApp.SelectedIndex
            ' udActSpeed1 at row 445 is scaled by its own factor. The cbActDir1 index at row 446
            ' is stored raw.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(445).Item(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_GC2X_R2(445, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(446).Item(3) = frmGovernor.cbActDir1.SelectedIndex
            ' The selected item's text goes through GetIntegerFromString with 187 as the second
            ' argument. No selection makes ToString throw.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(447).Item(3) = GetIntegerFromString(frmGovernor.cbGoverningModepGen1.SelectedItem.ToString, 187)
            ' Rows 448 to 455 are eight scaled values, each using its own row's factor.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(448).Item(3) = Convert.ToUInt16(frmGovernor.udEcoRPMRecovery.Value * Parameter_array_GC2X_R2(448, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(449).Item(3) = Convert.ToUInt16(frmGovernor.udEcoLowVoltRec.Value * Parameter_array_GC2X_R2(449, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(450).Item(3) = Convert.ToUInt16(frmGovernor.udEcoLowLoadEntry.Value * Parameter_array_GC2X_R2(450, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(451).Item(3) = Convert.ToUInt16(frmGovernor.udEcoLowLoadExit.Value * Parameter_array_GC2X_R2(451, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(452).Item(3) = Convert.ToUInt16(frmGovernor.udEcoRecovTime.Value * Parameter_array_GC2X_R2(452, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(453).Item(3) = Convert.ToUInt16(frmGovernor.udEcoLowSatuVolt.Value * Parameter_array_GC2X_R2(453, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(454).Item(3) = Convert.ToUInt16(frmGovernor.udEcoStepUpRate.Value * Parameter_array_GC2X_R2(454, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(455).Item(3) = Convert.ToUInt16(frmGovernor.udEcoStepDownRate.Value * Parameter_array_GC2X_R2(455, 5))
            ' The governor curve has 11 points, i = 0 to 10, filling rows 456 to 477. All x values
            ' use row 456's factor and all y values use row 457's. Both conversions are unsigned,
            ' so negative entries fail the save.
            For i As Integer = 0 To 10
                ' x points sit at even rows 456 to 476. Double.Parse accepts decimals here and the
                ' product is rounded, so 1.25 with a factor of 100 saves 125.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(456 + i * 2).Item(3) = Convert.ToUInt16(Double.Parse(frmGovernor.tbRpmLoadx(i).Text) * Parameter_array_GC2X_R2(456, 5))
                ' y points sit at odd rows 457 to 477.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(457 + i * 2).Item(3) = Convert.ToUInt16(Double.Parse(frmGovernor.tbRpmLoady(i).Text) * Parameter_array_GC2X_R2(457, 5))
            Next

            ' Row 478 follows directly after the 11-point curve.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(478).Item(3) = GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString, 202)
            ' Row 479 holds udDroop1. Rows 480 to 487 and 488 to 495 are matching sets of eight
            ' values from the udGen and udEng controls.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(479).Item(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_GC2X_R2(479, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(480).Item(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_GC2X_R2(480, 5))
            ' Gains are stored as whole numbers after scaling, so 0.25 with a factor of 100 saves
            ' 25.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(481).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_GC2X_R2(481, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(482).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_GC2X_R2(482, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(483).Item(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_GC2X_R2(483, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(484).Item(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_GC2X_R2(484, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(485).Item(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_GC2X_R2(485, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(486).Item(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_GC2X_R2(486, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(487).Item(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_GC2X_R2(487, 5))
            ' The udEng set mirrors the udGen set row for row, eight rows later.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(488).Item(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_GC2X_R2(488, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(489).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_GC2X_R2(489, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(490).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_GC2X_R2(490, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(491).Item(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_GC2X_R2(491, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(492).Item(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_GC2X_R2(492, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(493).Item(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_GC2X_R2(493, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(494).Item(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_GC2X_R2(494, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(495).Item(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_GC2X_R2(495, 5))


            ' Rows 496 to 502 finish the governor values. Row 503 is not written here, and the
            ' names start at row 504.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(496).Item(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_GC2X_R2(496, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(497).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_GC2X_R2(497, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(498).Item(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_GC2X_R2(498, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(499).Item(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_GC2X_R2(499, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(500).Item(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_GC2X_R2(500, 5))
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(501).Item(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_GC2X_R2(501, 5))
            ' Row 502 is the last scaled value before the names.
            frmMain.FileSavingDataSet.Tables.Item(0).Rows(502).Item(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_GC2X_R2(502, 5))
            ' ReDim discards any names from an earlier run and allocates indexes 0 to 21. Only 0
            ' to 20 are filled and copied below, so index 21 stays Nothing.
            ReDim Aux_Inputs_Strings(21)
            ' Every slot starts as 20 spaces so that each saved name has the same fixed width.
            For CunT As Integer = 0 To 20
                ' Twenty spaces per slot set the fixed width that the Remove and Insert pairs
                ' below preserve.
                Aux_Inputs_Strings(CunT) = "                    "
            Next
            ' The padded slot is always 20 characters, so this yields 10 and the next line turns
            ' it into an insert offset of 0, which means names are written left-aligned. The "/"
            ' produces a Double that is converted back to Integer on assignment.
            StartPosition = ((Aux_Inputs_Strings(0).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Removing exactly as many spaces as the name has characters and then inserting the
            ' name keeps every entry at 20 characters. For example, "FUEL" becomes "FUEL" followed
            ' by 16 spaces. A name longer than 20 characters makes Remove throw, which ends the
            ' save with False. An empty name leaves the 20 spaces unchanged.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(StartPosition, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(StartPosition, DigitalInputs.tbDIAName.Text)
            ' The value is recomputed before each name, but every slot is still 20 spaces, so it
            ' comes out as 0 each time.
            StartPosition = ((Aux_Inputs_Strings(1).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 1 takes tbDIBName and is saved to row 505.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(StartPosition, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(StartPosition, DigitalInputs.tbDIBName.Text)
            StartPosition = ((Aux_Inputs_Strings(2).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 2 takes tbDICName and is saved to row 506.
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(StartPosition, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(StartPosition, DigitalInputs.tbDICName.Text)
            StartPosition = ((Aux_Inputs_Strings(3).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 3 takes tbDIDName and is saved to row 507.
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(StartPosition, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(StartPosition, DigitalInputs.tbDIDName.Text)
            StartPosition = ((Aux_Inputs_Strings(4).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 4 takes tbDIEName and is saved to row 508.
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(StartPosition, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(StartPosition, DigitalInputs.tbDIEName.Text)
            StartPosition = ((Aux_Inputs_Strings(5).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 5 takes tbDI2FName and is saved to row 509.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(StartPosition, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(StartPosition, DigitalInputs.tbDI2FName.Text)
            StartPosition = ((Aux_Inputs_Strings(6).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 6 takes tbDI2GName and is saved to row 510.
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(StartPosition, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(StartPosition, DigitalInputs.tbDI2GName.Text)
            StartPosition = ((Aux_Inputs_Strings(7).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 7 takes tbDI2HName and is saved to row 511.
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(StartPosition, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(StartPosition, DigitalInputs.tbDI2HName.Text)
            StartPosition = ((Aux_Inputs_Strings(8).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 8 takes tbDI2IName and is saved to row 512, the last digital input name.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(StartPosition, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(StartPosition, DigitalInputs.tbDI2IName.Text)
            StartPosition = ((Aux_Inputs_Strings(9).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 9 switches to the InputSensorCalib names with tbDIFName and is saved to row
            ' 513.
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(StartPosition, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(StartPosition, InputSensorCalib.tbDIFName.Text)
            StartPosition = ((Aux_Inputs_Strings(10).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 10 takes tbDIHName and is saved to row 514.
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Remove(StartPosition, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(10) = Aux_Inputs_Strings(10).ToString.Insert(StartPosition, InputSensorCalib.tbDIHName.Text)
            StartPosition = ((Aux_Inputs_Strings(11).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 11 takes tbEngTempDIName and is saved to row 515.
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Remove(StartPosition, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(11) = Aux_Inputs_Strings(11).ToString.Insert(StartPosition, InputSensorCalib.tbEngTempDIName.Text)
            StartPosition = ((Aux_Inputs_Strings(12).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 12 takes tbDIMName and is saved to row 516.
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Remove(StartPosition, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings(12) = Aux_Inputs_Strings(12).ToString.Insert(StartPosition, InputSensorCalib.tbDIMName.Text)
            StartPosition = ((Aux_Inputs_Strings(13).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 13 takes tbDINName and is saved to row 517.
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Remove(StartPosition, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings(13) = Aux_Inputs_Strings(13).ToString.Insert(StartPosition, InputSensorCalib.tbDINName.Text)
            StartPosition = ((Aux_Inputs_Strings(14).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 14 takes tbDIOName and is saved to row 518.
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Remove(StartPosition, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings(14) = Aux_Inputs_Strings(14).ToString.Insert(StartPosition, InputSensorCalib.tbDIOName.Text)
            StartPosition = ((Aux_Inputs_Strings(15).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 15 takes tbS4DigitalInputName and is saved to row 519.
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Remove(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings(15) = Aux_Inputs_Strings(15).ToString.Insert(StartPosition, InputSensorCalib.tbS4DigitalInputName.Text)
            StartPosition = ((Aux_Inputs_Strings(16).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 16 takes tbS1AuxiliaryName and is saved to row 520.
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Remove(StartPosition, InputSensorCalib.tbS1AuxiliaryName.Text.Length)
            Aux_Inputs_Strings(16) = Aux_Inputs_Strings(16).ToString.Insert(StartPosition, InputSensorCalib.tbS1AuxiliaryName.Text)
            StartPosition = ((Aux_Inputs_Strings(17).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 17 takes tbS2AuxName and is saved to row 521.
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Remove(StartPosition, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings(17) = Aux_Inputs_Strings(17).ToString.Insert(StartPosition, InputSensorCalib.tbS2AuxName.Text)
            StartPosition = ((Aux_Inputs_Strings(18).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 18 takes tbS3AuxSensorAlarmName and is saved to row 522.
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Remove(StartPosition, InputSensorCalib.tbS3AuxSensorAlarmName.Text.Length)
            Aux_Inputs_Strings(18) = Aux_Inputs_Strings(18).ToString.Insert(StartPosition, InputSensorCalib.tbS3AuxSensorAlarmName.Text)
            StartPosition = ((Aux_Inputs_Strings(19).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 19 takes tbS4AuxSensorAlarmName and is saved to row 523.
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Remove(StartPosition, InputSensorCalib.tbS4AuxSensorAlarmName.Text.Length)
            Aux_Inputs_Strings(19) = Aux_Inputs_Strings(19).ToString.Insert(StartPosition, InputSensorCalib.tbS4AuxSensorAlarmName.Text)
            StartPosition = ((Aux_Inputs_Strings(20).ToString.Length) / 2)
            StartPosition = 10 - StartPosition
            ' Slot 20 holds tbProfileId and is saved to row 524. A profile id longer than 20
            ' characters fails the save just like a long name.
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Remove(StartPosition, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(20) = Aux_Inputs_Strings(20).ToString.Insert(StartPosition, frmModule.tbProfileId.Text)
            ' Loop counter for the copy below. Its range of 0 to 20 is far inside UInt16.
            Dim ii As UInt16
            ' The names go to rows 504 to 524 (502 + 2 + ii), in the order built above. Indexes 0
            ' to 8 are the digital input names, 9 to 19 the sensor input names, and 20 the profile
            ' id.
            For ii = 0 To 20
                ' The sum is Integer, so the UInt16 counter adds no range limit here.
                frmMain.FileSavingDataSet.Tables.Item(0).Rows(502 + ii + 2).Item(3) = Aux_Inputs_Strings(ii)
            Next


        Catch ex As Exception

            ' Any exception ends up here. That includes a failed parse, an overflowing conversion,
            ' an empty list selection read through ToString, or an over-long name. Rows written
            ' before the failing statement keep their new values and later rows keep their old
            ' ones, so a False result leaves the table partly updated.
            Return False
        End Try

        ' Reached only when every row above was written without an exception.
        Return True
    End Function

End Module
