Partial Module M_SGC421__R3


    ''' <summary>
    ''' Copies every on-screen setting into column 3 of FileSavingDataSet.Tables(0), one row per
    ''' parameter, so the row numbers used below are the fixed layout of the saved file. Returns
    ''' True once all rows and the auxiliary name strings are written. Returns False on the first
    ''' exception of any kind; rows written before that point keep their new values and later rows
    ''' keep whatever they held before.
    ''' </summary>
    Function FinaliseXmlConfig_SGC421_R3() As Boolean
        ' Every row index below assumes FileSavingDataSet.Tables(0) already has at least 552 rows,
        ' 0 to 551, and that Parameter_array_SGC421_R3 can be indexed up to 529 in its first
        ' dimension and 5 in its second. If either is shorter, the first out-of-range index throws
        ' and the Catch returns False. Beyond the table, two module-level values change as side
        ' effects: NightModeStartTime and Aux_Inputs_Strings32. They keep whatever was assigned
        ' before any failure.
        Try
            ' Loop counter for the auxiliary name strings at the end; 0 to 20 fits easily in
            ' UInt16.
            Dim i As UInt16

            ' Device names are compared exactly, including the revision in brackets. When none
            ' matches, the table keeps its current name and the values below are still written.
            If frmMain.ProductProperties.DeviceName = "SGC421 (R3.0)" Then
                ' Only the table name depends on the device. Every row assignment after the If is
                ' the same for all four names, so one row layout serves every device listed here.
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC421_R3"
            ElseIf frmMain.ProductProperties.DeviceName = "SGC420 (R3.0)" Then
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC420_R3"
            ElseIf frmMain.ProductProperties.DeviceName = "SGC410 (R2.0)" Then
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC410_R2"
            ElseIf frmMain.ProductProperties.DeviceName = "SGC410 (R3.0)" Then
                frmMain.FileSavingDataSet.Tables(0).TableName = "ParameterSet_SGC410_R3"
            End If


            ' SelectedIndex is -1 when nothing is selected, and that -1 is passed to the row as
            ' is. Combo-box rows throughout store the list position, so reordering a list's items
            ' changes what the saved numbers mean.
            frmMain.FileSavingDataSet.Tables(0).Rows(0)(3) = frmModule.cbPowerOnMode.SelectedIndex
            ' Converting CheckState gives 0 for unchecked, 1 for checked and 2 for indeterminate,
            ' so a three-state check box can store 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(1)(3) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            ' Rows 1 to 4 are four consecutive check boxes from the module screen, each stored as
            ' its CheckState number. For example, a ticked deep-sleep box stores 1 in row 2.
            frmMain.FileSavingDataSet.Tables(0).Rows(2)(3) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(3)(3) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(4)(3) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            ' The language is stored as its list position. If the third language in the list is
            ' chosen, row 5 holds 2, and -1 goes in when nothing is chosen.
            frmMain.FileSavingDataSet.Tables(0).Rows(5)(3) = frmModule.cbLanguage.SelectedIndex
            ' Contrast and the cyclic and night-mode durations below go through Int16, so they may
            ' be negative and must lie within -32768 to 32767. Most other values go through UInt16
            ' and must lie within 0 to 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(6)(3) = Convert.ToInt16(frmModule.udContrast.Value)
            ' After the signed contrast in row 6, row 7 goes back to the unsigned CheckState form
            ' used by the other enable flags.
            frmMain.FileSavingDataSet.Tables(0).Rows(7)(3) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ' The communication mode, baud rate and parity in rows 8, 10 and 11 are all list
            ' positions. Row 9 between them is the slave address, taken from the up-down text.
            frmMain.FileSavingDataSet.Tables(0).Rows(8)(3) = frmModule.cbCommMode.SelectedIndex

            ' Val never throws: it reads leading digits and stops at the first character it cannot
            ' use, so "12ab" becomes 12 and blank text becomes 0.
            frmMain.FileSavingDataSet.Tables(0).Rows(9)(3) = Val(frmModule.udMBSlave.Text)
            ' For example, picking the first baud rate entry stores 0. The saved number therefore
            ' follows the order of the list items, not the rate itself.
            frmMain.FileSavingDataSet.Tables(0).Rows(10)(3) = frmModule.cbMBBaudrate.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(11)(3) = frmModule.cbParityBit.SelectedIndex

            ' Rows 12 to 15 form one group: an enable flag followed by three scaled values. Each
            ' scaled value uses the factor stored against its own row number.
            frmMain.FileSavingDataSet.Tables(0).Rows(12)(3) = Convert.ToUInt16(frmModule.chBtsEn.CheckState)
            ' Each scaled setting is the control value times the factor in column 5 of
            ' Parameter_array_SGC421_R3. Convert.ToUInt16 on a Decimal rounds to the nearest whole
            ' number, with halves going to the even neighbour. With a factor of 10, 12.34 gives
            ' 123.4, stored as 123, and 12.25 gives 122.5, stored as 122. A negative result or one
            ' above 65535 throws OverflowException, which ends the whole function with False.
            frmMain.FileSavingDataSet.Tables(0).Rows(13)(3) = Convert.ToUInt16(frmModule.udBtsTh.Value * Parameter_array_SGC421_R3(13, 5))
            ' The delay follows the same multiply-then-round path. With a factor of 1, a delay of
            ' 7.5 becomes 8 and a delay of 6.5 becomes 6, because halves go to the even neighbour.
            frmMain.FileSavingDataSet.Tables(0).Rows(14)(3) = Convert.ToUInt16(frmModule.udBtsDelay.Value * Parameter_array_SGC421_R3(14, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(15)(3) = Convert.ToUInt16(frmModule.udBtsDGDuratn.Value * Parameter_array_SGC421_R3(15, 5))
            ' This control is read through CheckState, so the row holds 0, 1 or 2 like the other
            ' flags, not a list position.
            frmMain.FileSavingDataSet.Tables(0).Rows(16)(3) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' Because this goes through Int16, the scaled result must lie between -32768 and
            ' 32767. With a factor of 10, for example, the largest value that fits is 3276.7.
            frmMain.FileSavingDataSet.Tables(0).Rows(17)(3) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_SGC421_R3(17, 5))
            ' The on duration follows the same Int16 path and the same range rule as the off
            ' duration just before it, using its own row's factor.
            frmMain.FileSavingDataSet.Tables(0).Rows(18)(3) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_SGC421_R3(18, 5))

            ' Schedule 1 covers rows 19 and 20, a day field, and rows 22 to 24. Row 20 must be
            ' written before the If below, because the If reads it back from the table.
            frmMain.FileSavingDataSet.Tables(0).Rows(19)(3) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            ' Occurrence type of schedule 1; the following If reads it back from the row to decide
            ' what the day field holds.
            frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = frmModule.cbShedOccur1.SelectedIndex
            ' The day field depends on the occurrence type: 0 stores 0, 1 stores the weekday list
            ' position, and any other type stores the day of the month from the up-down control.
            If frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = 0 Then
                ' All three branches write the same row, the one whose index is
                ' NumberOfAuxiliaryStings. Whatever the occurrence type, exactly one value lands
                ' there.
                frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings)(3) = 0
            ElseIf frmMain.FileSavingDataSet.Tables(0).Rows(20)(3) = 1 Then
                ' The weekday goes in as a raw list position. With no weekday selected, -1 is
                ' stored without any error.
                frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings)(3) = frmModule.cbSchedulerWeekDay1.SelectedIndex
            Else
                ' The month day passes through Convert.ToUInt16, so a fractional up-down value is
                ' rounded and a negative one throws.
                frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings)(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If

            ' Integer locals hold the packed time before conversion. The packing arithmetic itself
            ' cannot overflow here, and only the later UInt16 conversion enforces the 0 to 65535
            ' limit.
            Dim starttime As Integer
            ' Assigning the Decimal result of the hour and minute arithmetic to this Integer
            ' rounds it to a whole number before it is stored.
            Dim durationtime As Integer
            ' Start times are packed as hours times 100 plus minutes, so 14:30 is stored as 1430;
            ' the largest value, 2359, fits in UInt16.
            starttime = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' The duration uses the same packing, so 2 hours 15 minutes becomes 215. Hours above
            ' 655 push the result past 65535, and the UInt16 conversion below then throws.
            durationtime = frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value
            ' Hour is 0 to 23 and Minute is 0 to 59, so the packed start time always lies between
            ' 0 and 2359. For example, 00:05 becomes 5 and midnight becomes 0, and neither can
            ' fail here.
            frmMain.FileSavingDataSet.Tables(0).Rows(22)(3) = Convert.ToUInt16(starttime)
            ' This is the point where an oversized duration fails. For example, 700 hours gives
            ' 70000, which is above 65535, so the save stops with False and every later row keeps
            ' its old value.
            frmMain.FileSavingDataSet.Tables(0).Rows(23)(3) = Convert.ToUInt16(durationtime)
            ' The load-enable flag closes schedule 1 at row 24. Schedule 2 then starts at row 25.
            frmMain.FileSavingDataSet.Tables(0).Rows(24)(3) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)

            ' Schedule 2 repeats the schedule 1 layout six rows further on, in rows 25 to 30.
            frmMain.FileSavingDataSet.Tables(0).Rows(25)(3) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            ' The occurrence type for schedule 2 goes to row 26. The If below reads it back from
            ' the table in the same way as for schedule 1.
            frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) = frmModule.cbShedOccur2.SelectedIndex
            ' Same rule as schedule 1: type 0 stores 0, type 1 the weekday position, other types
            ' the day of the month.
            If frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) = 0 Then
                ' For occurrence type 0 the day field in row 27 is forced to 0, whatever the
                ' weekday and month-day controls show.
                frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) = 0
            ElseIf frmMain.FileSavingDataSet.Tables(0).Rows(26)(3) = 1 Then
                ' For type 1, the weekday position is stored without conversion, so -1 is possible
                ' here as well.
                frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) = frmModule.cbSchedulerWeekDay2.SelectedIndex
            Else
                ' Any type other than 0 and 1 falls to this branch. That includes -1 when no
                ' occurrence is selected, and it then stores the month day.
                frmMain.FileSavingDataSet.Tables(0).Rows(27)(3) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If

            ' Schedule 2 has its own locals but uses the same packing as schedule 1. For example,
            ' 06:45 becomes 645.
            Dim starttime2 As Integer
            Dim durationtime2 As Integer
            ' Hours times 100 plus minutes, taken from the second time picker. Its Hour and Minute
            ' limits keep the result between 0 and 2359.
            starttime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute
            ' With 1 hour and 30 minutes this gives 130. As for schedule 1, a result above 65535
            ' only fails at the UInt16 conversion below.
            durationtime2 = frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value

            ' The start time is always within UInt16, so this conversion cannot throw.
            frmMain.FileSavingDataSet.Tables(0).Rows(28)(3) = Convert.ToUInt16(starttime2)
            ' This duration conversion is the only step in schedule 2 that can overflow.
            frmMain.FileSavingDataSet.Tables(0).Rows(29)(3) = Convert.ToUInt16(durationtime2)

            ' The load-enable flag for schedule 2 fills row 30, the last row of its six-row block.
            frmMain.FileSavingDataSet.Tables(0).Rows(30)(3) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)
            ' The night-mode enable flag is stored in row 31, just before the night-mode start
            ' time it goes with.
            frmMain.FileSavingDataSet.Tables(0).Rows(31)(3) = Convert.ToUInt16(frmModule.chNightModeEnable.CheckState)

            ' NightModeStartTime is not declared in this function, so the value set here outlives
            ' the call as well as being stored. It uses the same packing, so 22:00 becomes 2200.
            NightModeStartTime = frmModule.dpNIghtModeStartTime.Value.Hour * 100 + frmModule.dpNIghtModeStartTime.Value.Minute
            ' The packed night start time is at most 2359, so this conversion only depends on the
            ' value assigned just above.
            frmMain.FileSavingDataSet.Tables(0).Rows(32)(3) = Convert.ToUInt16(NightModeStartTime)
            ' The night-mode off duration is signed. It is scaled by the factor of row 33, and the
            ' product must fit in -32768 to 32767.
            frmMain.FileSavingDataSet.Tables(0).Rows(33)(3) = Convert.ToInt16(frmModule.udNIghtModeOffDuration.Value * Parameter_array_SGC421_R3(33, 5))


            '=============================DI A=============================
            frmMain.FileSavingDataSet.Tables(0).Rows(34)(3) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 48)
            ' Digital inputs A to E each take five rows: source, polarity, action, activation,
            ' delay. Block n therefore starts at 34 + 5·n, giving A 34, B 39, C 44, D 49 and E 54.
            ' The source is taken from the item text, and the next three are list positions.
            frmMain.FileSavingDataSet.Tables(0).Rows(35)(3) = DigitalInputs.cbDIAPolarity.SelectedIndex
            ' Action and activation follow the same rule as polarity. An unselected list stores -1
            ' instead of stopping the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(36)(3) = DigitalInputs.cbDIAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(37)(3) = DigitalInputs.cbDIAActiv.SelectedIndex
            ' The delay ends the DI A block at row 38. A scaled value below 0 or above 65535
            ' throws and ends the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(38)(3) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_SGC421_R3(31, 5))

            '=============================DI B=============================
            frmMain.FileSavingDataSet.Tables(0).Rows(39)(3) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 48)
            ' DI B starts at row 39, five rows after DI A, with the same field order.
            frmMain.FileSavingDataSet.Tables(0).Rows(40)(3) = DigitalInputs.cbDIBPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(41)(3) = DigitalInputs.cbDIBAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(42)(3) = DigitalInputs.cbDIBActiv.SelectedIndex
            ' The DI B delay fills row 43, the last of its five rows.
            frmMain.FileSavingDataSet.Tables(0).Rows(43)(3) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_SGC421_R3(36, 5))

            '=============================DI C=============================
            frmMain.FileSavingDataSet.Tables(0).Rows(44)(3) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 48)
            ' The DI C block covers rows 44 to 48.
            frmMain.FileSavingDataSet.Tables(0).Rows(45)(3) = DigitalInputs.cbDICPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(46)(3) = DigitalInputs.cbDICAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(47)(3) = DigitalInputs.cbDICActiv.SelectedIndex
            ' The DI C delay goes through the same scale-and-round path into row 48.
            frmMain.FileSavingDataSet.Tables(0).Rows(48)(3) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_SGC421_R3(41, 5))

            '=============================DI D=============================
            frmMain.FileSavingDataSet.Tables(0).Rows(49)(3) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 48)
            ' The DI D block covers rows 49 to 53.
            frmMain.FileSavingDataSet.Tables(0).Rows(50)(3) = DigitalInputs.cbDIDPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(51)(3) = DigitalInputs.cbDIDAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(52)(3) = DigitalInputs.cbDIDActiv.SelectedIndex
            ' The DI D delay is the fifth field of the block, in row 53.
            frmMain.FileSavingDataSet.Tables(0).Rows(53)(3) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_SGC421_R3(46, 5))
            '=============================DI E=============================
            frmMain.FileSavingDataSet.Tables(0).Rows(54)(3) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 48)
            ' The DI E block covers rows 54 to 58. The DI 2 blocks then continue the five-row
            ' stride from 59.
            frmMain.FileSavingDataSet.Tables(0).Rows(55)(3) = DigitalInputs.cbDIEPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(56)(3) = DigitalInputs.cbDIEAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(57)(3) = DigitalInputs.cbDIEActiv.SelectedIndex
            ' The DI E delay fills row 58, the end of the first group of inputs.
            frmMain.FileSavingDataSet.Tables(0).Rows(58)(3) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_SGC421_R3(51, 5))

            '=============================DI 2 F=============================
            frmMain.FileSavingDataSet.Tables(0).Rows(59)(3) = GetIntegerFromString(DigitalInputs.cbDI2FSource.SelectedItem.ToString, 48)
            ' These four inputs wrap the list positions in Convert.ToUInt16, so a SelectedIndex of
            ' -1 throws here and the function returns False. The plain assignments above pass -1
            ' to the row instead.
            frmMain.FileSavingDataSet.Tables(0).Rows(60)(3) = Convert.ToUInt16(DigitalInputs.cbDI2FPolarity.SelectedIndex)
            ' The DI 2 blocks keep the five-row stride: F 59, G 64, H 69 and I 74, ending at row
            ' 78. The first sensor block starts at 79.
            frmMain.FileSavingDataSet.Tables(0).Rows(61)(3) = Convert.ToUInt16(DigitalInputs.cbDI2FAction.SelectedIndex)
            ' Activation is converted to UInt16 like polarity and action, so each of these lists
            ' must have a selection or the save fails.
            frmMain.FileSavingDataSet.Tables(0).Rows(62)(3) = Convert.ToUInt16(DigitalInputs.cbDI2FActiv.SelectedIndex)
            ' Unlike DI A to E, each DI 2 delay is scaled by the factor of the row it is written
            ' to, here 63.
            frmMain.FileSavingDataSet.Tables(0).Rows(63)(3) = Convert.ToUInt16(DigitalInputs.udDI2FDelay.Value * Parameter_array_SGC421_R3(63, 5))
            '=============================DI 2 G=============================
            frmMain.FileSavingDataSet.Tables(0).Rows(64)(3) = GetIntegerFromString(DigitalInputs.cbDI2GSource.SelectedItem.ToString, 48)
            ' DI 2 G has the same layout as DI 2 F, in rows 64 to 68.
            frmMain.FileSavingDataSet.Tables(0).Rows(65)(3) = Convert.ToUInt16(DigitalInputs.cbDI2GPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(66)(3) = Convert.ToUInt16(DigitalInputs.cbDI2GAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(67)(3) = Convert.ToUInt16(DigitalInputs.cbDI2GActiv.SelectedIndex)
            ' The DI 2 G delay uses the factor of row 68.
            frmMain.FileSavingDataSet.Tables(0).Rows(68)(3) = Convert.ToUInt16(DigitalInputs.udDI2GDelay.Value * Parameter_array_SGC421_R3(68, 5))
            '=============================DI 2 H=============================
            frmMain.FileSavingDataSet.Tables(0).Rows(69)(3) = GetIntegerFromString(DigitalInputs.cbDI2HSource.SelectedItem.ToString, 48)
            ' DI 2 H covers rows 69 to 73.
            frmMain.FileSavingDataSet.Tables(0).Rows(70)(3) = Convert.ToUInt16(DigitalInputs.cbDI2HPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(71)(3) = Convert.ToUInt16(DigitalInputs.cbDI2HAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(72)(3) = Convert.ToUInt16(DigitalInputs.cbDI2HActiv.SelectedIndex)
            ' The DI 2 H delay uses the factor of row 73.
            frmMain.FileSavingDataSet.Tables(0).Rows(73)(3) = Convert.ToUInt16(DigitalInputs.udDI2HDelay.Value * Parameter_array_SGC421_R3(73, 5))
            '=============================DI 2 I=============================
            frmMain.FileSavingDataSet.Tables(0).Rows(74)(3) = GetIntegerFromString(DigitalInputs.cbDI2ISource.SelectedItem.ToString, 48)
            frmMain.FileSavingDataSet.Tables(0).Rows(75)(3) = Convert.ToUInt16(DigitalInputs.cbDI2IPolarity.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(76)(3) = Convert.ToUInt16(DigitalInputs.cbDI2IAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(77)(3) = Convert.ToUInt16(DigitalInputs.cbDI2IActiv.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(78)(3) = Convert.ToUInt16(DigitalInputs.udDI2IDelay.Value * Parameter_array_SGC421_R3(78, 5))

            '=============================LOP=============================
            frmMain.FileSavingDataSet.Tables(0).Rows(79)(3) = InputSensorCalib.cbAnalogLOPResSource.SelectedIndex
            ' SelectedItem is Nothing when the list has no selection, and calling ToString on it
            ' throws NullReferenceException. Every source list read this way therefore needs a
            ' selected item, or the save returns False. The value comes from the item text via
            ' GetIntegerFromString, not from its position in the list.
            frmMain.FileSavingDataSet.Tables(0).Rows(80)(3) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 48)
            ' Sensor blocks each own a contiguous row range: resistive LOP 79 to 105, FLS 106 to
            ' 140, engine temperature 141 to 167, S1 168 to 203, S2 204 to 235, LOP current 236 to
            ' 267 and S4 268 to 299.
            frmMain.FileSavingDataSet.Tables(0).Rows(81)(3) = InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex
            ' The LOP resistive input fields take rows 81 to 84 in the same order as the DI
            ' blocks: polarity, action, activation, delay. Its source is in row 80.
            frmMain.FileSavingDataSet.Tables(0).Rows(82)(3) = InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex
            ' Activation is stored as a raw list position, so -1 is possible.
            frmMain.FileSavingDataSet.Tables(0).Rows(83)(3) = InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex
            ' The delay is scaled by the factor of its own row, 84.
            frmMain.FileSavingDataSet.Tables(0).Rows(84)(3) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_SGC421_R3(84, 5))
            ' Rows 86 to 105, the resistive LOP curve, are filled in the shared loop after the S4
            ' block.
            frmMain.FileSavingDataSet.Tables(0).Rows(85)(3) = InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex

            '=============================FLS=============================
            frmMain.FileSavingDataSet.Tables(0).Rows(106)(3) = InputSensorCalib.cbAnalogFLSSource.SelectedIndex
            ' The FLS block begins with the sensor selection in row 106. It is followed by a
            ' digital-input group in rows 107 to 111 that uses the cbDIH controls.
            frmMain.FileSavingDataSet.Tables(0).Rows(107)(3) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 48)
            frmMain.FileSavingDataSet.Tables(0).Rows(108)(3) = InputSensorCalib.cbDIHPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(109)(3) = InputSensorCalib.cbDIHAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(110)(3) = InputSensorCalib.cbDIHActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(111)(3) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_SGC421_R3(111, 5))
            ' This flag is read through CheckState and stored as 0, 1 or 2 in row 112, the first
            ' of the FLS enable and threshold pairs.
            frmMain.FileSavingDataSet.Tables(0).Rows(112)(3) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            ' Rows 112 to 115 alternate an enable flag and its scaled threshold: shutdown, then
            ' warning.
            frmMain.FileSavingDataSet.Tables(0).Rows(113)(3) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_SGC421_R3(113, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(114)(3) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(115)(3) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_SGC421_R3(115, 5))
            ' The fuel capacity is scaled by the factor of row 116. A capacity whose scaled value
            ' exceeds 65535 throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(116)(3) = Convert.ToUInt16(InputSensorCalib.udFuelCap.Value * Parameter_array_SGC421_R3(116, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(117)(3) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            ' The theft threshold in row 118 follows its enable flag in row 117.
            frmMain.FileSavingDataSet.Tables(0).Rows(118)(3) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_SGC421_R3(118, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(119)(3) = InputSensorCalib.cbFuelAction.SelectedIndex
            ' The FLS reference in row 120 ends the fixed FLS fields. Rows 121 to 140 hold the FLS
            ' curve, written in the shared loop near the end.
            frmMain.FileSavingDataSet.Tables(0).Rows(120)(3) = InputSensorCalib.cbFlsReference.SelectedIndex

            '=============================ET=============================
            frmMain.FileSavingDataSet.Tables(0).Rows(141)(3) = InputSensorCalib.cbAnalogHwtSource.SelectedIndex
            ' The engine temperature block has the sensor selection in row 141 and the
            ' digital-input group in rows 142 to 146. The fault action is in row 147, and its
            ' curve starts at 148.
            frmMain.FileSavingDataSet.Tables(0).Rows(142)(3) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 48)
            frmMain.FileSavingDataSet.Tables(0).Rows(143)(3) = InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(144)(3) = InputSensorCalib.cbEngineTempDIAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(145)(3) = InputSensorCalib.cbEngineTempDIActivation.SelectedIndex
            ' The digital-input delay for engine temperature uses the factor of row 146.
            frmMain.FileSavingDataSet.Tables(0).Rows(146)(3) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_SGC421_R3(146, 5))
            ' The circuit fault action in row 147 is the last fixed field before the engine
            ' temperature curve.
            frmMain.FileSavingDataSet.Tables(0).Rows(147)(3) = InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex

            '=============================S1 Aux Sensor================
            frmMain.FileSavingDataSet.Tables(0).Rows(168)(3) = InputSensorCalib.cbS1SensorSelection.SelectedIndex
            ' S1 stores its sensor selection in row 168, then its digital-input group in rows 169
            ' to 173, then thresholds from 174.
            frmMain.FileSavingDataSet.Tables(0).Rows(169)(3) = GetIntegerFromString(InputSensorCalib.cbDIMSource.SelectedItem.ToString, 48)
            frmMain.FileSavingDataSet.Tables(0).Rows(170)(3) = InputSensorCalib.cbDIMPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(171)(3) = InputSensorCalib.cbDIMAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(172)(3) = InputSensorCalib.cbDIMActiv.SelectedIndex
            ' The S1 digital-input delay is scaled by the factor of row 173.
            frmMain.FileSavingDataSet.Tables(0).Rows(173)(3) = Convert.ToUInt16(InputSensorCalib.udDIMDelay.Value * Parameter_array_SGC421_R3(173, 5))
            ' The threshold type in row 174 is a list position. It is followed by shutdown and
            ' warning enable and threshold pairs in rows 175 to 178.
            frmMain.FileSavingDataSet.Tables(0).Rows(174)(3) = InputSensorCalib.cbS1AuxThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(175)(3) = Convert.ToUInt16(InputSensorCalib.chS1AuxShutdownEnable.CheckState)
            ' The shutdown threshold is scaled by the factor of row 176.
            frmMain.FileSavingDataSet.Tables(0).Rows(176)(3) = Convert.ToUInt16(InputSensorCalib.udS1AuxShutdownThreshold.Value * Parameter_array_SGC421_R3(176, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(177)(3) = Convert.ToUInt16(InputSensorCalib.chS1AuxWarningEnable.CheckState)
            ' The warning threshold is scaled by the factor of row 178. Row 179 is skipped at this
            ' point.
            frmMain.FileSavingDataSet.Tables(0).Rows(178)(3) = Convert.ToUInt16(InputSensorCalib.udS1AuxWarningThreshold.Value * Parameter_array_SGC421_R3(178, 5))
            ' Row 179, the S1 circuit fault action, is written in the If below because its source
            ' control depends on the sensor type.
            frmMain.FileSavingDataSet.Tables(0).Rows(180)(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterHighThreshold.Value * Parameter_array_SGC421_R3(180, 5))
            ' The shelter thresholds and timings fill rows 180 to 183, each with the factor of its
            ' own row. They are written whatever S1 sensor type is selected.
            frmMain.FileSavingDataSet.Tables(0).Rows(181)(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterLowThreshold.Value * Parameter_array_SGC421_R3(181, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(182)(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterMonitoringDelay.Value * Parameter_array_SGC421_R3(182, 5))
            ' The DG run duration in row 183 is the last fixed S1 field before the calibration
            ' pairs.
            frmMain.FileSavingDataSet.Tables(0).Rows(183)(3) = Convert.ToUInt16(InputSensorCalib.udS1ShelterDGRunDuration.Value * Parameter_array_SGC421_R3(183, 5))

            ' SelectedItem is compared with the item text, so these strings must match the list
            ' entries exactly. For the two named types the ten calibration points are stored as
            ' pairs, x in row 184 + 2·idx and y in row 185 + 2·idx, filling rows 184 to 203. For
            ' any other type those rows keep their earlier values.
            If InputSensorCalib.cbS1SensorSelection.SelectedItem = "S1 Sensor" Then
                ' The named S1 sensor type stores the same fault-action control as the fallback
                ' Else branch. Only the shelter type reads a different control.
                frmMain.FileSavingDataSet.Tables(0).Rows(179)(3) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
                ' idx counts the ten calibration points. Point idx goes to rows 184 + 2·idx and
                ' 185 + 2·idx, so idx 9 writes rows 202 and 203.
                Dim idx As Integer
                For idx = 0 To 9 Step +1

                    ' Integer.Parse accepts only whole numbers, so an x entry like "1.5" or an
                    ' empty box throws FormatException and the save returns False. A negative x
                    ' fails the UInt16 conversion.
                    frmMain.FileSavingDataSet.Tables(0).Rows(184 + 2 * idx)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(idx).Text))
                    ' y is stored in tenths as a signed value, so 3.4 becomes 34 and -12.5 becomes
                    ' -125.
                    frmMain.FileSavingDataSet.Tables(0).Rows(185 + 2 * idx)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(idx).Text) * 10)
                Next
            ElseIf InputSensorCalib.cbS1SensorSelection.SelectedItem = "Shelter Temperature Sensor" Then
                ' For the shelter type, row 179 takes its value from the shelter fault-action list
                ' instead of cbS1AuxCircuitFaultAction.
                frmMain.FileSavingDataSet.Tables(0).Rows(179)(3) = InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex
                Dim idx As Integer
                For idx = 0 To 9 Step +1
                    ' Shelter x values follow the same whole-number rule as the other S1 type, so
                    ' a decimal or empty entry throws FormatException.
                    frmMain.FileSavingDataSet.Tables(0).Rows(184 + 2 * idx)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS1x(idx).Text))
                    ' The shelter temperature curve adds 273 instead of scaling, so -40 becomes
                    ' 233 and 25 becomes 298. Double.Parse follows the current culture's decimal
                    ' separator.
                    frmMain.FileSavingDataSet.Tables(0).Rows(185 + 2 * idx)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS1y(idx).Text) + 273)
                Next
            Else
                ' Without a named sensor type only the fault action is saved.
                frmMain.FileSavingDataSet.Tables(0).Rows(179)(3) = InputSensorCalib.cbS1AuxCircuitFaultAction.SelectedIndex
            End If

            '=============================S2 Aux Sensor================
            frmMain.FileSavingDataSet.Tables(0).Rows(204)(3) = InputSensorCalib.cbS2SensorSelection.SelectedIndex
            ' S2 repeats the S1 opening layout. The selection is in row 204 and the digital-input
            ' group in rows 205 to 209.
            frmMain.FileSavingDataSet.Tables(0).Rows(205)(3) = GetIntegerFromString(InputSensorCalib.cbDINSource.SelectedItem.ToString, 48)
            frmMain.FileSavingDataSet.Tables(0).Rows(206)(3) = InputSensorCalib.cbDINPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(207)(3) = InputSensorCalib.cbDINAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(208)(3) = InputSensorCalib.cbDINActiv.SelectedIndex
            ' The S2 digital-input delay uses the factor of row 209.
            frmMain.FileSavingDataSet.Tables(0).Rows(209)(3) = Convert.ToUInt16(InputSensorCalib.udDINDelay.Value * Parameter_array_SGC421_R3(209, 5))
            ' The threshold type in row 210 comes before the two enable and threshold pairs in
            ' rows 211 to 214.
            frmMain.FileSavingDataSet.Tables(0).Rows(210)(3) = InputSensorCalib.cbS2ThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(211)(3) = Convert.ToUInt16(InputSensorCalib.chS2ShutdownEnable.CheckState)
            ' The shutdown threshold is scaled by the factor of row 212.
            frmMain.FileSavingDataSet.Tables(0).Rows(212)(3) = Convert.ToUInt16(InputSensorCalib.udS2ShutdownThreshold.Value * Parameter_array_SGC421_R3(212, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(213)(3) = Convert.ToUInt16(InputSensorCalib.chS2WarningEnable.CheckState)
            ' The warning threshold is scaled by the factor of row 214.
            frmMain.FileSavingDataSet.Tables(0).Rows(214)(3) = Convert.ToUInt16(InputSensorCalib.udS2WarningThreshold.Value * Parameter_array_SGC421_R3(214, 5))
            ' The S2 fault action in row 215 is the last fixed field. Rows 216 to 235 are filled
            ' by the shared curve loop.
            frmMain.FileSavingDataSet.Tables(0).Rows(215)(3) = InputSensorCalib.cbS2CircuitFaultAction.SelectedIndex

            '=============================LOP Current Sensor================
            frmMain.FileSavingDataSet.Tables(0).Rows(236)(3) = InputSensorCalib.cbLOPCurrSelectn.SelectedIndex
            ' The LOP current block has the selection in row 236, the digital-input group in rows
            ' 237 to 241, and the threshold fields in rows 242 to 247.
            frmMain.FileSavingDataSet.Tables(0).Rows(237)(3) = GetIntegerFromString(InputSensorCalib.cbDIOSource.SelectedItem.ToString, 48)
            frmMain.FileSavingDataSet.Tables(0).Rows(238)(3) = InputSensorCalib.cbDIOPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(239)(3) = InputSensorCalib.cbDIOAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(240)(3) = InputSensorCalib.cbDIOActivation.SelectedIndex
            ' The delay is scaled by the factor of row 241.
            frmMain.FileSavingDataSet.Tables(0).Rows(241)(3) = Convert.ToUInt16(InputSensorCalib.udDIODelay.Value * Parameter_array_SGC421_R3(241, 5))
            ' The threshold type for this block comes from the cbS3 list and is stored as a list
            ' position.
            frmMain.FileSavingDataSet.Tables(0).Rows(242)(3) = InputSensorCalib.cbS3ThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(243)(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurShtEn.CheckState)
            ' The shutdown threshold is scaled by the factor of row 244.
            frmMain.FileSavingDataSet.Tables(0).Rows(244)(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurShtThresh.Value * Parameter_array_SGC421_R3(244, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(245)(3) = Convert.ToUInt16(InputSensorCalib.chLOPCurWarnEn.CheckState)
            ' The warning threshold is scaled by the factor of row 246.
            frmMain.FileSavingDataSet.Tables(0).Rows(246)(3) = Convert.ToUInt16(InputSensorCalib.udLOPCurWarnThresh.Value * Parameter_array_SGC421_R3(246, 5))
            ' The fault action in row 247 closes the fixed fields. Whether rows 248 to 267 change
            ' depends on the selection checked next.
            frmMain.FileSavingDataSet.Tables(0).Rows(247)(3) = InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex

            ' Three sensor types share the whole-number x layout. The curve goes to rows 248 to
            ' 267, with x in 248 + 2·idx and y in 249 + 2·idx, and every y is scaled by the factor
            ' of row 249.
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "S3 Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "4-20mA Sensor" Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
                ' Each pass writes one x and one y. For example, idx 4 writes rows 256 and 257.
                Dim idx As Integer
                For idx = 0 To 9 Step +1
                    ' x must parse as a whole number and not be negative, so "4" works but "4.0"
                    ' throws FormatException.
                    frmMain.FileSavingDataSet.Tables(0).Rows(248 + 2 * idx)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPCurrx(idx).Text))
                    ' Every y is multiplied by the same factor. With a factor of 10, 2.35 gives
                    ' 23.5, which is stored as 24 because halves go to the even neighbour.
                    frmMain.FileSavingDataSet.Tables(0).Rows(249 + 2 * idx)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(idx).Text) * Parameter_array_SGC421_R3(249, 5))
                Next
            ElseIf InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor" Then
                ' The 0-5V branch reuses the same row pairs as the other sensor types but stores x
                ' differently.
                Dim idx As Integer
                For idx = 0 To 9 Step +1
                    ' For the 0-5V sensor, x may have one decimal place and is stored in tenths,
                    ' so 2.5 becomes 25. Any selection outside the listed four leaves rows 248 to
                    ' 267 unchanged.
                    frmMain.FileSavingDataSet.Tables(0).Rows(248 + 2 * idx)(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPCurrx(idx).Text) * 10)
                    ' y is handled the same way as in the other LOP current branch, using the
                    ' factor of row 249.
                    frmMain.FileSavingDataSet.Tables(0).Rows(249 + 2 * idx)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbLOPCurry(idx).Text) * Parameter_array_SGC421_R3(249, 5))
                Next
            End If
            '=============================S4 Sensor================
            frmMain.FileSavingDataSet.Tables(0).Rows(268)(3) = InputSensorCalib.cbS4SensorSelection.SelectedIndex
            ' S4 begins with the selection in row 268 and then a digital-input group in rows 269
            ' to 273.
            frmMain.FileSavingDataSet.Tables(0).Rows(269)(3) = GetIntegerFromString(InputSensorCalib.cbS4DigitalInputSource.SelectedItem.ToString, 48)
            frmMain.FileSavingDataSet.Tables(0).Rows(270)(3) = InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(271)(3) = InputSensorCalib.cbS4DigitalInputAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(272)(3) = InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex
            ' The S4 delay is multiplied by the factor indexed at row 241.
            frmMain.FileSavingDataSet.Tables(0).Rows(273)(3) = Convert.ToUInt16(InputSensorCalib.udS4DigitalInputDelay.Value * Parameter_array_SGC421_R3(241, 5))
            ' The threshold type and the two enable and threshold pairs fill rows 274 to 278.
            frmMain.FileSavingDataSet.Tables(0).Rows(274)(3) = InputSensorCalib.cbS4ThresholdType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(275)(3) = Convert.ToUInt16(InputSensorCalib.chS4ShutdownEnable.CheckState)
            ' The shutdown threshold is scaled by the factor of row 276.
            frmMain.FileSavingDataSet.Tables(0).Rows(276)(3) = Convert.ToUInt16(InputSensorCalib.udS4ShutdownThreshold.Value * Parameter_array_SGC421_R3(276, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(277)(3) = Convert.ToUInt16(InputSensorCalib.chS4WarningEnable.CheckState)
            ' The warning threshold is scaled by the factor of row 278.
            frmMain.FileSavingDataSet.Tables(0).Rows(278)(3) = Convert.ToUInt16(InputSensorCalib.udS4WarningThreshold.Value * Parameter_array_SGC421_R3(278, 5))
            ' The S4 fault action in row 279 comes just before the S4 curve rows 280 to 299.
            frmMain.FileSavingDataSet.Tables(0).Rows(279)(3) = InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex

            ' Same layout as the LOP current curve, in rows 280 to 299, with y scaled by the
            ' factor of row 281.
            If (InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor" Or InputSensorCalib.cbS4SensorSelection.SelectedItem = "4-20mA Sensor") Then
                ' Each S4 point idx writes rows 280 + 2·idx and 281 + 2·idx, so the last point
                ' writes 298 and 299.
                Dim idx As Integer
                For idx = 0 To 9 Step +1
                    ' x must be a non-negative whole number, as with the other whole-number
                    ' curves.
                    frmMain.FileSavingDataSet.Tables(0).Rows(280 + 2 * idx)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS4x(idx).Text))
                    ' y is signed, and its scaled value must fit in Int16.
                    frmMain.FileSavingDataSet.Tables(0).Rows(281 + 2 * idx)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(idx).Text) * Parameter_array_SGC421_R3(281, 5))
                Next
            ElseIf (InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor") Then
                ' In the 0-5V branch, an x of 4.5 is stored as 45.
                Dim idx As Integer
                For idx = 0 To 9 Step +1
                    ' 0-5V x values are stored in tenths here too.
                    frmMain.FileSavingDataSet.Tables(0).Rows(280 + 2 * idx)(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbS4x(idx).Text) * 10)
                    ' y uses the same factor of row 281 in both S4 branches.
                    frmMain.FileSavingDataSet.Tables(0).Rows(281 + 2 * idx)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS4y(idx).Text) * Parameter_array_SGC421_R3(281, 5))
                Next
            End If

            ' These four curves are written on every save, whatever sensor type is chosen: LOP
            ' resistive in rows 86 to 105, FLS 121 to 140, engine temperature 148 to 167 and S2
            ' 216 to 235. Each loop step writes one x/y pair of each.
            Dim j As Integer
            ' If any entry fails, the earlier points of all four curves keep their new values
            ' while the later points keep their old ones. For example, when j is 3 the loop writes
            ' rows 154/155, 127/128, 92/93 and 222/223.
            For j = 0 To 9 Step +1
                ' The engine temperature x values are whole numbers and must not be negative.
                frmMain.FileSavingDataSet.Tables(0).Rows(148 + 2 * j)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(j).Text))
                ' Engine temperature y is offset by 273 like the shelter curve, so 90 becomes 363.
                frmMain.FileSavingDataSet.Tables(0).Rows(149 + 2 * j)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(j).Text) + 273)

                ' The FLS x for point j goes to row 121 + 2·j, so the ten points fill rows 121 to
                ' 139 on the odd rows.
                frmMain.FileSavingDataSet.Tables(0).Rows(121 + 2 * j)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(j).Text))
                ' FLS and resistive LOP y values go through UInt16, so a negative y throws. S2 y
                ' goes through Int16 and may be negative.
                frmMain.FileSavingDataSet.Tables(0).Rows(122 + 2 * j)(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(j).Text) * Parameter_array_SGC421_R3(122, 5))

                ' The resistive LOP x values fill the even rows 86 to 104, and their y values fill
                ' the odd rows 87 to 105.
                frmMain.FileSavingDataSet.Tables(0).Rows(86 + 2 * j)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(j).Text))
                ' Every resistive LOP y is scaled by the factor of row 87, whichever point it
                ' belongs to.
                frmMain.FileSavingDataSet.Tables(0).Rows(87 + 2 * j)(3) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(j).Text) * Parameter_array_SGC421_R3(87, 5))

                ' The S2 x values fill the even rows 216 to 234.
                frmMain.FileSavingDataSet.Tables(0).Rows(216 + 2 * j)(3) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbS2x(j).Text))
                ' The S2 y values use Int16 and the factor of row 217. With a factor of 10, -4.2
                ' is stored as -42.
                frmMain.FileSavingDataSet.Tables(0).Rows(217 + 2 * j)(3) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbS2y(j).Text) * Parameter_array_SGC421_R3(217, 5))
            Next
            '==================================================================
            '=================================Outputs============================
            '==================================================================
            '=============================D0 A=============================
            frmMain.FileSavingDataSet.Tables(0).Rows(300)(3) = GetIntegerFromString(CType(frmOutputs.cbDOASource.SelectedItem, String), 145)
            ' Outputs take two rows each, source then polarity, from row 300 to 317. Both values
            ' come from the item text via GetIntegerFromString, so each list needs a selected
            ' item.
            frmMain.FileSavingDataSet.Tables(0).Rows(301)(3) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            ' Output n stores its source at row 300 + 2·n and its polarity at 301 + 2·n, so output
            ' B is in rows 302 and 303. Row 300 uses CType instead of ToString. CType does not
            ' throw on Nothing, so with no selection there Nothing is passed to
            ' GetIntegerFromString.
            frmMain.FileSavingDataSet.Tables(0).Rows(302)(3) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 145)
            ' All polarity lists pass 167 to GetIntegerFromString, and all source lists pass 145.
            frmMain.FileSavingDataSet.Tables(0).Rows(303)(3) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(304)(3) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 145)
            frmMain.FileSavingDataSet.Tables(0).Rows(305)(3) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(306)(3) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 145)
            frmMain.FileSavingDataSet.Tables(0).Rows(307)(3) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            ' Output E uses rows 308 and 309.
            frmMain.FileSavingDataSet.Tables(0).Rows(308)(3) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 145)
            frmMain.FileSavingDataSet.Tables(0).Rows(309)(3) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(310)(3) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 145)
            frmMain.FileSavingDataSet.Tables(0).Rows(311)(3) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' Output G uses rows 312 and 313. The two Pfc outputs follow in rows 314 to 317.
            frmMain.FileSavingDataSet.Tables(0).Rows(312)(3) = GetIntegerFromString(frmOutputs.cbDOGSource.SelectedItem.ToString, 145)
            frmMain.FileSavingDataSet.Tables(0).Rows(313)(3) = GetIntegerFromString(frmOutputs.cbDOGPol.SelectedItem.ToString, 167)
            frmMain.FileSavingDataSet.Tables(0).Rows(314)(3) = GetIntegerFromString(frmOutputs.cbDOPfcASource.SelectedItem.ToString, 145)
            frmMain.FileSavingDataSet.Tables(0).Rows(315)(3) = GetIntegerFromString(frmOutputs.cbDOPfcAPol.SelectedItem.ToString, 167)
            ' The second Pfc output takes the final output pair, rows 316 and 317. The timer rows
            ' start at 318.
            frmMain.FileSavingDataSet.Tables(0).Rows(316)(3) = GetIntegerFromString(frmOutputs.cbDOPfcBSource.SelectedItem.ToString, 145)
            frmMain.FileSavingDataSet.Tables(0).Rows(317)(3) = GetIntegerFromString(frmOutputs.cbDOPfcBPol.SelectedItem.ToString, 167)

            '==================================================================
            '=================================Timers============================
            '==================================================================
            frmMain.FileSavingDataSet.Tables(0).Rows(318)(3) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_SGC421_R3(318, 5))
            ' The timers fill rows 318 to 330, one per row, each scaled by the factor of its own
            ' row. A timer of 0 always stores 0.
            frmMain.FileSavingDataSet.Tables(0).Rows(319)(3) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_SGC421_R3(319, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(320)(3) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_SGC421_R3(320, 5))
            ' With a factor of 1, an auto-start delay of 30 is stored as 30. With a factor of 10
            ' it would be 300.
            frmMain.FileSavingDataSet.Tables(0).Rows(321)(3) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_SGC421_R3(321, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(322)(3) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_SGC421_R3(322, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(323)(3) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_SGC421_R3(323, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(324)(3) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_SGC421_R3(324, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(325)(3) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_SGC421_R3(325, 5))
            ' The return delay in row 326 follows the warm-up delay in row 325.
            frmMain.FileSavingDataSet.Tables(0).Rows(326)(3) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_SGC421_R3(326, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(327)(3) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_SGC421_R3(327, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(328)(3) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_SGC421_R3(328, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(329)(3) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_SGC421_R3(329, 5))
            ' The transfer time in row 330 is the last engine timer. The maintenance timers occupy
            ' rows 331 to 336.
            frmMain.FileSavingDataSet.Tables(0).Rows(330)(3) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_SGC421_R3(330, 5))

            'maintenance module timers
            frmMain.FileSavingDataSet.Tables(0).Rows(331)(3) = Convert.ToUInt16(frmTimers.ud1ModuleTimers.Value * Parameter_array_SGC421_R3(331, 5))
            ' Each maintenance timer is scaled by the factor of its own row. Any scaled value
            ' above 65535 throws and ends the save.
            frmMain.FileSavingDataSet.Tables(0).Rows(332)(3) = Convert.ToUInt16(frmTimers.ud2ModuleTimers.Value * Parameter_array_SGC421_R3(332, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(333)(3) = Convert.ToUInt16(frmTimers.ud3ModuleTimers.Value * Parameter_array_SGC421_R3(333, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(334)(3) = Convert.ToUInt16(frmTimers.ud4ModuleTimers.Value * Parameter_array_SGC421_R3(334, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(335)(3) = Convert.ToUInt16(frmTimers.ud5ModuleTimers.Value * Parameter_array_SGC421_R3(335, 5))
            ' The sixth maintenance timer fills row 336. Row 337 is set from the radio buttons
            ' that follow.
            frmMain.FileSavingDataSet.Tables(0).Rows(336)(3) = Convert.ToUInt16(frmTimers.ud6ModuleTimers.Value * Parameter_array_SGC421_R3(336, 5))

            '==================================================================
            '=================================Generator============================
            '==================================================================

            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 337 is written only when exactly one of the two buttons is checked; with
                ' neither checked it keeps its previous value.
                frmMain.FileSavingDataSet.Tables(0).Rows(337)(3) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                ' When both buttons report checked, neither branch runs and row 337 is left as it
                ' was.
                frmMain.FileSavingDataSet.Tables(0).Rows(337)(3) = 0
            End If
            ' The pole count and AC system are converted to UInt16, so with no selection these
            ' rows throw instead of storing -1.
            frmMain.FileSavingDataSet.Tables(0).Rows(338)(3) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(339)(3) = Convert.ToUInt16(frmGenerator.cbACSys.SelectedIndex)
            ' The nominal load voltage and frequency are scaled by the factors of rows 340 and
            ' 341.
            frmMain.FileSavingDataSet.Tables(0).Rows(340)(3) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_SGC421_R3(340, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(341)(3) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_SGC421_R3(341, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(342)(3) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            ' The phase-rotation action is stored as a raw list position, so -1 is possible here,
            ' unlike rows 338 and 339.
            frmMain.FileSavingDataSet.Tables(0).Rows(343)(3) = frmGenerator.cbDGPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(344)(3) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            ' The waveform detection flag is stored as 0, 1 or 2 in row 345.
            frmMain.FileSavingDataSet.Tables(0).Rows(345)(3) = Convert.ToUInt16(frmGenerator.chAltWaveDetection.CheckState)

            ' Rows 346 to 361 hold eight enable and threshold pairs: under-voltage shutdown and
            ' warning, over-voltage, under-frequency, then over-frequency, each as a shutdown pair
            ' then a warning pair.
            frmMain.FileSavingDataSet.Tables(0).Rows(346)(3) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' Each threshold is scaled by the factor of its own row. For example, with a factor of
            ' 1, a threshold of 180.5 is stored as 180.
            frmMain.FileSavingDataSet.Tables(0).Rows(347)(3) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_SGC421_R3(347, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(348)(3) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(349)(3) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_SGC421_R3(349, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(350)(3) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            ' The over-voltage shutdown threshold is stored in row 351.
            frmMain.FileSavingDataSet.Tables(0).Rows(351)(3) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_SGC421_R3(351, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(352)(3) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(353)(3) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_SGC421_R3(353, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(354)(3) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            ' The under-frequency shutdown threshold is stored in row 355.
            frmMain.FileSavingDataSet.Tables(0).Rows(355)(3) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_SGC421_R3(355, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(356)(3) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(357)(3) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_SGC421_R3(357, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(358)(3) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            ' The over-frequency shutdown threshold is stored in row 359.
            frmMain.FileSavingDataSet.Tables(0).Rows(359)(3) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_SGC421_R3(359, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(360)(3) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            ' The over-frequency warning threshold in row 361 closes the voltage and frequency
            ' pairs.
            frmMain.FileSavingDataSet.Tables(0).Rows(361)(3) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_SGC421_R3(361, 5))
            ' The CT primary value is scaled by the factor of row 362. A scaled value above 65535
            ' fails.
            frmMain.FileSavingDataSet.Tables(0).Rows(362)(3) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_SGC421_R3(362, 5))
            ' The over-current action, threshold and delay fill rows 363 to 365. The action is a
            ' raw list position.
            frmMain.FileSavingDataSet.Tables(0).Rows(363)(3) = frmGenerator.cbOCAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(364)(3) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_SGC421_R3(364, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(365)(3) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_SGC421_R3(365, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(366)(3) = frmGenerator.cbCTLocation.SelectedIndex
            ' The fan earth-current block uses rows 367 to 373. Its list positions here are
            ' converted, so an empty selection throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(367)(3) = Convert.ToUInt16(frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(368)(3) = Convert.ToUInt16(frmGenerator.udFanCtRatio.Value * Parameter_array_SGC421_R3(368, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(369)(3) = Convert.ToUInt16(frmGenerator.cbFanHighAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(370)(3) = Convert.ToUInt16(frmGenerator.udFanHighThreshold.Value * Parameter_array_SGC421_R3(370, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(372)(3) = Convert.ToUInt16(frmGenerator.cbFanLowAction.SelectedIndex)
            frmMain.FileSavingDataSet.Tables(0).Rows(373)(3) = Convert.ToUInt16(frmGenerator.udFanLowThreshold.Value * Parameter_array_SGC421_R3(373, 5))
            ' Row 371 is written after rows 372 and 373. Each row is assigned independently, so
            ' this order has no effect.
            frmMain.FileSavingDataSet.Tables(0).Rows(371)(3) = Convert.ToUInt16(frmGenerator.udFanCurrDelay.Value * Parameter_array_SGC421_R3(371, 5))
            ' The generator rating in row 374 is followed by the overload action, threshold and
            ' delay in rows 375 to 377.
            frmMain.FileSavingDataSet.Tables(0).Rows(374)(3) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_SGC421_R3(374, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(375)(3) = frmGenerator.cbOLAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(376)(3) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_SGC421_R3(376, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(377)(3) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_SGC421_R3(377, 5))
            ' The load unbalance action, threshold and delay fill rows 378 to 380.
            frmMain.FileSavingDataSet.Tables(0).Rows(378)(3) = frmGenerator.cbLoadUnbalAction1.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(379)(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_SGC421_R3(379, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(380)(3) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_SGC421_R3(380, 5))
            ' The external overload trip enable and threshold close the generator section in rows
            ' 381 and 382.
            frmMain.FileSavingDataSet.Tables(0).Rows(381)(3) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(382)(3) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_SGC421_R3(382, 5))

            '==================================================================
            '=================================Mains=====================
            '==================================================================
            frmMain.FileSavingDataSet.Tables(0).Rows(383)(3) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' The mains monitoring enable is in row 383. The mains system and phase-rotation
            ' action are raw list positions in rows 384 and 386.
            frmMain.FileSavingDataSet.Tables(0).Rows(384)(3) = frmMains.cbMainsSys11.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(385)(3) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(386)(3) = frmMains.cbMainsPhaseRotAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(387)(3) = Convert.ToUInt16(frmMains.chMainsPartialHealthyDetect.CheckState)

            ' Each mains limit takes three consecutive rows: enable, trip, return. Under-voltage
            ' uses rows 388 to 390, over-voltage 391 to 393, under-frequency 394 to 396 and
            ' over-frequency 397 to 399.
            frmMain.FileSavingDataSet.Tables(0).Rows(388)(3) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            ' Each trip and return value is multiplied by a factor indexed at a neighbouring row
            ' of the same group. The rounding and range rules are the same as for every other
            ' scaled value.
            frmMain.FileSavingDataSet.Tables(0).Rows(389)(3) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_SGC421_R3(390, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(390)(3) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_SGC421_R3(389, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(391)(3) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(392)(3) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_SGC421_R3(393, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(393)(3) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_SGC421_R3(392, 5))

            ' The under-frequency enable flag in row 394 begins the third mains group.
            frmMain.FileSavingDataSet.Tables(0).Rows(394)(3) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(395)(3) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_SGC421_R3(396, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(396)(3) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_SGC421_R3(395, 5))

            ' The over-frequency group ends the mains rows at 399. The engine settings begin at
            ' 400.
            frmMain.FileSavingDataSet.Tables(0).Rows(397)(3) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(398)(3) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_SGC421_R3(399, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(399)(3) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_SGC421_R3(398, 5))
            '==================================================================
            frmMain.FileSavingDataSet.Tables(0).Rows(400)(3) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_SGC421_R3(400, 5))
            ' The engine rows start with the start attempts in row 400. They then mix check-box
            ' flags and scaled thresholds up to row 465.
            frmMain.FileSavingDataSet.Tables(0).Rows(401)(3) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(402)(3) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_SGC421_R3(402, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(403)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(404)(3) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(405)(3) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(406)(3) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_SGC421_R3(406, 5))
            ' The disconnect frequency and speed are scaled by the factors of rows 407 and 408.
            frmMain.FileSavingDataSet.Tables(0).Rows(407)(3) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_SGC421_R3(407, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(408)(3) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_SGC421_R3(408, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(409)(3) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(410)(3) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_SGC421_R3(410, 5))
            ' The engine speed source is stored as a raw list position in row 411.
            frmMain.FileSavingDataSet.Tables(0).Rows(411)(3) = frmEngine.cbEngineSpeed.SelectedIndex
            ' The number of teeth is scaled by the factor of row 412. A scaled value above 65535
            ' throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(412)(3) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_SGC421_R3(412, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(413)(3) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(414)(3) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_SGC421_R3(414, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(415)(3) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_SGC421_R3(415, 5))
            ' The over-speed threshold and delay fill rows 416 and 417, right after the
            ' under-speed enable, threshold and delay in rows 413 to 415.
            frmMain.FileSavingDataSet.Tables(0).Rows(416)(3) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_SGC421_R3(416, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(417)(3) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_SGC421_R3(417, 5))

            frmMain.FileSavingDataSet.Tables(0).Rows(418)(3) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_SGC421_R3(418, 5))
            ' The low and high battery settings each take an action, a threshold and a delay: rows
            ' 419 to 421 and 422 to 424.
            frmMain.FileSavingDataSet.Tables(0).Rows(419)(3) = frmEngine.cbLowBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(420)(3) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_SGC421_R3(420, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(421)(3) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_SGC421_R3(421, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(422)(3) = frmEngine.cbHighBatAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(423)(3) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_SGC421_R3(423, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(424)(3) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_SGC421_R3(424, 5))
            ' The charging-alternator action, threshold and delay fill rows 425 to 427.
            frmMain.FileSavingDataSet.Tables(0).Rows(425)(3) = frmEngine.cbCAAction.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(426)(3) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_SGC421_R3(426, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(427)(3) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_SGC421_R3(427, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(428)(3) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_SGC421_R3(428, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(429)(3) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(430)(3) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_SGC421_R3(430, 5))
            ' The engine type in row 431 is a list position. It is followed by check-box flags in
            ' rows 432 to 437.
            frmMain.FileSavingDataSet.Tables(0).Rows(431)(3) = frmEngine.cbEngNewEngType.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(432)(3) = Convert.ToUInt16(frmEngine.chEngNewLOP.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(433)(3) = Convert.ToUInt16(frmEngine.chEngNewCoolTemp.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(434)(3) = Convert.ToUInt16(frmEngine.chEngNewEngSpeed.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(435)(3) = Convert.ToUInt16(frmEngine.chEngNewRunHrs.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(436)(3) = Convert.ToUInt16(frmEngine.chEngNewBattVolt.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(437)(3) = Convert.ToUInt16(frmEngine.chEngNewSpeed.CheckState)
            ' The requested speed in row 438 is the only scaled value among these flags.
            frmMain.FileSavingDataSet.Tables(0).Rows(438)(3) = Convert.ToUInt16(frmEngine.udEngNewEngReqSpeed.Value * Parameter_array_SGC421_R3(438, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(439)(3) = Convert.ToUInt16(frmEngine.chEngNewStartStop.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(440)(3) = Convert.ToUInt16(frmEngine.chEngNewPreheat.CheckState)
            ' Both addresses are scaled by the factors of their own rows, 441 and 442.
            frmMain.FileSavingDataSet.Tables(0).Rows(441)(3) = Convert.ToUInt16(frmEngine.udEngNewEngSGCAddress.Value * Parameter_array_SGC421_R3(441, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(442)(3) = Convert.ToUInt16(frmEngine.udEngNewEngECUAddress.Value * Parameter_array_SGC421_R3(442, 5))
            ' The communication-fail, amber, red, malfunction and protect groups each store an
            ' action, an activation and a delay, in rows 443 to 457.
            frmMain.FileSavingDataSet.Tables(0).Rows(443)(3) = frmEngine.cbEngNewComFailAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(444)(3) = frmEngine.cbEngNewComFailActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(445)(3) = Convert.ToUInt16(frmEngine.udEngNewComFailActivDelay.Value * Parameter_array_SGC421_R3(445, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(446)(3) = frmEngine.cbEngNewAmberAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(447)(3) = frmEngine.cbEngNewAmberActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(448)(3) = Convert.ToUInt16(frmEngine.udEngNewAmberDelay.Value * Parameter_array_SGC421_R3(448, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(449)(3) = frmEngine.cbEngNewRedAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(450)(3) = frmEngine.cbEngNewRedActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(451)(3) = Convert.ToUInt16(frmEngine.udEngNewRedDelay.Value * Parameter_array_SGC421_R3(451, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(452)(3) = frmEngine.cbEngNewMalfunAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(453)(3) = frmEngine.cbEngNewMalfunActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(454)(3) = Convert.ToUInt16(frmEngine.udEngNewMalfunDelay.Value * Parameter_array_SGC421_R3(454, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(455)(3) = frmEngine.cbEngNewProtectAct.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(456)(3) = frmEngine.cbEngNewProtectActiv.SelectedIndex
            frmMain.FileSavingDataSet.Tables(0).Rows(457)(3) = Convert.ToUInt16(frmEngine.udEngNewProtectDelay.Value * Parameter_array_SGC421_R3(457, 5))
            ' The low and high level settings occupy rows 458 to 465 as shutdown and warning
            ' enable and threshold pairs.
            frmMain.FileSavingDataSet.Tables(0).Rows(458)(3) = Convert.ToUInt16(frmEngine.chEngLowLvlShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(459)(3) = Convert.ToUInt16(frmEngine.udEngLowLvlShutThresh.Value * Parameter_array_SGC421_R3(459, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(460)(3) = Convert.ToUInt16(frmEngine.chEngLowLvlWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(461)(3) = Convert.ToUInt16(frmEngine.udEngLowLvlWarThresh.Value * Parameter_array_SGC421_R3(461, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(462)(3) = Convert.ToUInt16(frmEngine.chEngHighLvlShut.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(463)(3) = Convert.ToUInt16(frmEngine.udEngHighLvlShutThresh.Value * Parameter_array_SGC421_R3(463, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(464)(3) = Convert.ToUInt16(frmEngine.chEngHighLvlWar.CheckState)
            frmMain.FileSavingDataSet.Tables(0).Rows(465)(3) = Convert.ToUInt16(frmEngine.udEngHighLvlWarThresh.Value * Parameter_array_SGC421_R3(465, 5))
            '==========Maintenance MOdule=================
            frmMain.FileSavingDataSet.Tables(0).Rows(466)(3) = frmMaintenance.cbMnanceAction.SelectedIndex
            ' The maintenance hours value is scaled by the factor of row 467. The action list
            ' position in row 466 precedes it.
            frmMain.FileSavingDataSet.Tables(0).Rows(467)(3) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_SGC421_R3(467, 5))
            ' The service due date is split into day, month and year rows, each multiplied by its
            ' own factor. The full year is stored, so year times its factor must stay within
            ' 65535.
            frmMain.FileSavingDataSet.Tables(0).Rows(468)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_SGC421_R3(468, 5))
            ' The month is 1 to 12 before it is multiplied by the factor of row 469.
            frmMain.FileSavingDataSet.Tables(0).Rows(469)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_SGC421_R3(469, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(470)(3) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_SGC421_R3(470, 5))
            'Governor

            frmMain.FileSavingDataSet.Tables(0).Rows(471)(3) = frmGovernor.cbGovActApp.SelectedIndex
            ' The governor rows start at 471 with the actuator application list position. They run
            ' to 529.
            frmMain.FileSavingDataSet.Tables(0).Rows(472)(3) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_SGC421_R3(472, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(473)(3) = frmGovernor.cbActDir1.SelectedIndex
            ' The governing mode is read from its item text, with 187 passed to
            ' GetIntegerFromString.
            frmMain.FileSavingDataSet.Tables(0).Rows(474)(3) = GetIntegerFromString(frmGovernor.cbGoverningModepGen1.SelectedItem.ToString, 187)
            ' The economy settings fill rows 475 to 482, each scaled by the factor of its own row.
            frmMain.FileSavingDataSet.Tables(0).Rows(475)(3) = Convert.ToUInt16(frmGovernor.udEcoRPMRecovery.Value * Parameter_array_SGC421_R3(475, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(476)(3) = Convert.ToUInt16(frmGovernor.udEcoLowVoltRec.Value * Parameter_array_SGC421_R3(476, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(477)(3) = Convert.ToUInt16(frmGovernor.udEcoLowLoadEntry.Value * Parameter_array_SGC421_R3(477, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(478)(3) = Convert.ToUInt16(frmGovernor.udEcoLowLoadExit.Value * Parameter_array_SGC421_R3(478, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(479)(3) = Convert.ToUInt16(frmGovernor.udEcoRecovTime.Value * Parameter_array_SGC421_R3(479, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(480)(3) = Convert.ToUInt16(frmGovernor.udEcoLowSatuVolt.Value * Parameter_array_SGC421_R3(480, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(481)(3) = Convert.ToUInt16(frmGovernor.udEcoStepUpRate.Value * Parameter_array_SGC421_R3(481, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(482)(3) = Convert.ToUInt16(frmGovernor.udEcoStepDownRate.Value * Parameter_array_SGC421_R3(482, 5))
            ' k indexes the eleven points of the RPM-load curve in the loop that follows.
            Dim k As Integer
            ' Eleven points, k from 0 to 10, fill rows 483 to 504; every x uses the factor of row
            ' 483 and every y the factor of row 484. Row 505 follows immediately, so adding a
            ' point would overwrite it.
            For k = 0 To 10
                ' x must not be negative. For example, with a factor of 1, 1500.4 is stored as
                ' 1500.
                frmMain.FileSavingDataSet.Tables(0).Rows(483 + 2 * k)(3) = Convert.ToUInt16(Double.Parse(frmGovernor.tbRpmLoadx(k).Text) * Parameter_array_SGC421_R3(483, 5))
                ' The load y value is also unsigned, so a negative entry throws OverflowException.
                frmMain.FileSavingDataSet.Tables(0).Rows(484 + 2 * k)(3) = Convert.ToUInt16(Double.Parse(frmGovernor.tbRpmLoady(k).Text) * Parameter_array_SGC421_R3(484, 5))
            Next
            ' Set-speed selection is read from the item text, so it needs a selected item like the
            ' other source lists.
            frmMain.FileSavingDataSet.Tables(0).Rows(505)(3) = GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString, 202)
            ' Droop and the generator PID settings fill rows 506 to 514, each with the factor of
            ' its own row.
            frmMain.FileSavingDataSet.Tables(0).Rows(506)(3) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_SGC421_R3(506, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(507)(3) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_SGC421_R3(507, 5))
            ' The PID gains go through UInt16, so with a factor of 100 a gain of 1.25 becomes 125,
            ' and any negative gain throws.
            frmMain.FileSavingDataSet.Tables(0).Rows(508)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_SGC421_R3(508, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(509)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_SGC421_R3(509, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(510)(3) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_SGC421_R3(510, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(511)(3) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_SGC421_R3(511, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(512)(3) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_SGC421_R3(512, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(513)(3) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_SGC421_R3(513, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(514)(3) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_SGC421_R3(514, 5))

            ' The engine speed-control settings in rows 515 to 522 mirror the generator ones in
            ' rows 507 to 514.
            frmMain.FileSavingDataSet.Tables(0).Rows(515)(3) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_SGC421_R3(515, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(516)(3) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_SGC421_R3(516, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(517)(3) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_SGC421_R3(517, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(518)(3) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_SGC421_R3(518, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(519)(3) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_SGC421_R3(519, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(520)(3) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_SGC421_R3(520, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(521)(3) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_SGC421_R3(521, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(522)(3) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_SGC421_R3(522, 5))
            ' The crank boost and start-up timings fill rows 523 to 529. Row 529 is the last
            ' numeric row.
            frmMain.FileSavingDataSet.Tables(0).Rows(523)(3) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_SGC421_R3(523, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(524)(3) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_SGC421_R3(524, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(525)(3) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_SGC421_R3(525, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(526)(3) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_SGC421_R3(526, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(527)(3) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_SGC421_R3(527, 5))
            frmMain.FileSavingDataSet.Tables(0).Rows(528)(3) = Convert.ToUInt16(frmGovernor.udPIDOnTime.Value * Parameter_array_SGC421_R3(528, 5))
            ' Row 529 is the highest Parameter_array_SGC421_R3 index this function reads.
            frmMain.FileSavingDataSet.Tables(0).Rows(529)(3) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_SGC421_R3(529, 5))
            '==================================================================
            '=================================Dropdown strings=================
            '==================================================================

            'Axillary Inputs
            Dim len As Integer
            ' ReDim creates 22 elements, 0 to 21, and discards earlier contents. Only 0 to 20 are
            ' filled and saved; element 21 stays Nothing.
            ReDim Aux_Inputs_Strings32(21)
            ' i is the UInt16 declared at the top, so this loop and the final copy loop both count
            ' from 0 to 20.
            For i = 0 To 20
                ' Every entry starts as the same blank string, so each name is laid over a
                ' fixed-width field.
                Aux_Inputs_Strings32(i) = "                                "
            Next

            '=====DIA
            len = Aux_Inputs_Strings32(0).ToString.Length / 2

            ' The offset comes from the blank field's length alone, not from the name, so every
            ' name starts at the same position; with a 32-character blank it is 16 - 16 = 0.
            ' Remove followed by Insert of the same length keeps the field width unchanged. A name
            ' longer than the room after the offset makes Remove throw
            ' ArgumentOutOfRangeException, and the save returns False. An empty name leaves the
            ' field blank.
            len = 16 - len
            ' For example, with a DI A name of "Fuel", Remove(0, 4) leaves 28 blanks and Insert
            ' puts "Fuel" in front, giving a 32-character entry again.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(len, DigitalInputs.tbDIAName.Text.Length)
            ' The name text is inserted unchanged, so spaces inside it are kept.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(len, DigitalInputs.tbDIAName.Text)

            '=====DIB
            len = Aux_Inputs_Strings32(1).ToString.Length / 2

            ' The / operator gives a Double, 16 for a 32-character blank. Storing it in the
            ' Integer len turns it back into 16 before this subtraction.
            len = 16 - len
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(len, DigitalInputs.tbDIBName.Text.Length)
            ' DI B follows the same remove-then-insert steps on slot 1.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(len, DigitalInputs.tbDIBName.Text)

            '=====DIC
            len = Aux_Inputs_Strings32(2).ToString.Length / 2

            len = 16 - len
            ' A name of exactly 32 characters replaces every blank. One more character makes
            ' Remove throw.
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(len, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(len, DigitalInputs.tbDICName.Text)

            '=====DID
            len = Aux_Inputs_Strings32(3).ToString.Length / 2

            len = 16 - len
            ' Slot 3 holds the DI D name.
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(len, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(len, DigitalInputs.tbDIDName.Text)

            '=====DIE
            len = Aux_Inputs_Strings32(4).ToString.Length / 2

            len = 16 - len
            ' Slot 4 holds the DI E name.
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(len, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(len, DigitalInputs.tbDIEName.Text)

            '=====DI2F
            len = Aux_Inputs_Strings32(5).ToString.Length / 2

            len = 16 - len
            ' Slots 5 to 8 hold the four DI 2 names in the order F, G, H, I.
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(len, DigitalInputs.tbDI2FName.Text.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(len, DigitalInputs.tbDI2FName.Text)

            '=====DI2G
            len = Aux_Inputs_Strings32(6).ToString.Length / 2

            len = 16 - len
            ' Slot 6 holds the DI 2 G name.
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(len, DigitalInputs.tbDI2GName.Text.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(len, DigitalInputs.tbDI2GName.Text)

            '=====DI2H
            len = Aux_Inputs_Strings32(7).ToString.Length / 2

            len = 16 - len
            ' Slot 7 holds the DI 2 H name.
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(len, DigitalInputs.tbDI2HName.Text.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(len, DigitalInputs.tbDI2HName.Text)

            '=====DI2I
            len = Aux_Inputs_Strings32(8).ToString.Length / 2

            len = 16 - len
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(len, DigitalInputs.tbDI2IName.Text.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(len, DigitalInputs.tbDI2IName.Text)

            '========LOP resistive DI
            len = Aux_Inputs_Strings32(9).ToString.Length / 2
            ' Slots 9 onward hold names from the sensor screen. The slot number decides the saved
            ' row, so inserting a name here shifts every later row.
            len = 16 - len
            ' The resistive LOP input name goes in slot 9, so it is saved in row 540.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(len, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(len, InputSensorCalib.tbDIFName.Text)

            '========FLS DI
            len = Aux_Inputs_Strings32(10).ToString.Length / 2
            len = 16 - len
            ' The FLS input name goes in slot 10, so it is saved in row 541.
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).ToString.Remove(len, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings32(10) = Aux_Inputs_Strings32(10).ToString.Insert(len, InputSensorCalib.tbDIHName.Text)

            '========Temp DI
            len = Aux_Inputs_Strings32(11).ToString.Length / 2
            len = 16 - len
            ' The engine temperature input name goes in slot 11, so it is saved in row 542.
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).ToString.Remove(len, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings32(11) = Aux_Inputs_Strings32(11).ToString.Insert(len, InputSensorCalib.tbEngTempDIName.Text)
            '===============================================================
            'S1 Aux
            len = Aux_Inputs_Strings32(12).ToString.Length / 2

            len = 16 - len
            ' The S1 input name goes in slot 12, saved in row 543.
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).ToString.Remove(len, InputSensorCalib.tbDIMName.Text.Length)
            Aux_Inputs_Strings32(12) = Aux_Inputs_Strings32(12).ToString.Insert(len, InputSensorCalib.tbDIMName.Text)

            'S2 Aux
            len = Aux_Inputs_Strings32(13).ToString.Length / 2

            len = 16 - len
            ' The S2 input name goes in slot 13, saved in row 544.
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).ToString.Remove(len, InputSensorCalib.tbDINName.Text.Length)
            Aux_Inputs_Strings32(13) = Aux_Inputs_Strings32(13).ToString.Insert(len, InputSensorCalib.tbDINName.Text)

            'LOP Current Aux
            len = Aux_Inputs_Strings32(14).ToString.Length / 2
            len = 16 - len
            ' The LOP current input name goes in slot 14, saved in row 545.
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).ToString.Remove(len, InputSensorCalib.tbDIOName.Text.Length)
            Aux_Inputs_Strings32(14) = Aux_Inputs_Strings32(14).ToString.Insert(len, InputSensorCalib.tbDIOName.Text)

            'S4 Digital Input Active value Name
            len = Aux_Inputs_Strings32(15).ToString.Length / 2

            len = 16 - len
            ' The S4 input name goes in slot 15, saved in row 546.
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).ToString.Remove(len, InputSensorCalib.tbS4DigitalInputName.Text.Length)
            Aux_Inputs_Strings32(15) = Aux_Inputs_Strings32(15).ToString.Insert(len, InputSensorCalib.tbS4DigitalInputName.Text)

            'S1 Auxiliary Name and IN y value Name

            len = Aux_Inputs_Strings32(16).ToString.Length / 2
            len = 16 - len
            ' Slots 16 to 19 hold the four auxiliary sensor names, S1 to S4, saved in rows 547 to
            ' 550.
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).ToString.Remove(len, InputSensorCalib.tbS1AuxiliaryName.Text.Length)
            Aux_Inputs_Strings32(16) = Aux_Inputs_Strings32(16).ToString.Insert(len, InputSensorCalib.tbS1AuxiliaryName.Text)

            'S2 Auxiliary Name and IN y value Name
            len = Aux_Inputs_Strings32(17).ToString.Length / 2
            len = 16 - len
            ' The S2 auxiliary name goes in slot 17.
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).ToString.Remove(len, InputSensorCalib.tbS2AuxName.Text.Length)
            Aux_Inputs_Strings32(17) = Aux_Inputs_Strings32(17).ToString.Insert(len, InputSensorCalib.tbS2AuxName.Text)

            'S3 Auxiliary Name and IN y value Name
            len = Aux_Inputs_Strings32(18).ToString.Length / 2

            len = 16 - len
            ' The S3 auxiliary alarm name goes in slot 18.
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).ToString.Remove(len, InputSensorCalib.tbS3AuxSensorAlarmName.Text.Length)
            Aux_Inputs_Strings32(18) = Aux_Inputs_Strings32(18).ToString.Insert(len, InputSensorCalib.tbS3AuxSensorAlarmName.Text)

            'S4 Auxiliary Name and IN y value Name
            len = Aux_Inputs_Strings32(19).ToString.Length / 2
            len = 16 - len
            ' The S4 auxiliary alarm name goes in slot 19.
            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).ToString.Remove(len, InputSensorCalib.tbS4AuxSensorAlarmName.Text.Length)
            Aux_Inputs_Strings32(19) = Aux_Inputs_Strings32(19).ToString.Insert(len, InputSensorCalib.tbS4AuxSensorAlarmName.Text)

            'Module- Profile ID name
            len = Aux_Inputs_Strings32(20).ToString.Length / 2

            ' As in every slot, len is 0 here, so the profile ID starts at the first character of
            ' its field.
            len = 16 - len
            ' The profile ID uses the same fixed-width field as the input names, in the last slot,
            ' 20.
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).ToString.Remove(len, frmModule.tbProfileId.Text.Length)
            ' A profile ID longer than 32 characters makes the Remove just before this throw, so
            ' the save returns False before any name reaches the table.
            Aux_Inputs_Strings32(20) = Aux_Inputs_Strings32(20).ToString.Insert(len, frmModule.tbProfileId.Text)


            ' The names are copied only after all 21 slots are built. A failure while building any
            ' name therefore leaves rows 531 to 551 untouched.
            For i = 0 To 20 Step +1
                ' Slot i goes to row 531 + i, so the 21 names fill rows 531 to 551, and row 530 is
                ' not written here. Column 3 of these rows receives text rather than numbers.
                frmMain.FileSavingDataSet.Tables(0).Rows(529 + (i + 2))(3) = Aux_Inputs_Strings32(i)
            Next
            ' This is reached only after every row assignment and all 21 name rows have succeeded.
            Return True
        Catch ex As Exception
            ' Every failure, whether a parse error, an overflow, a missing selection or a bad row
            ' index, ends here with False and no message; the caller only sees the Boolean.
            Return False
        End Try
    End Function

End Module
