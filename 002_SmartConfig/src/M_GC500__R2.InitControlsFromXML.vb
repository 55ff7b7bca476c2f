Partial Module M_GC500__R2

    ''' <summary>
    ''' Copies the saved parameter table into the setting screens. Each row of table 0 is one
    ''' parameter whose index matches the first index of Parameter_array_GC500_R2, and column 3
    ''' holds its stored raw value. Entry (n, 5) is the divisor that turns the raw value into the
    ''' number shown. Returns True only when every control was set. Any exception returns False.
    ''' Controls written before the failing line keep their new values, and those after it keep
    ''' their old ones.
    ''' </summary>
    Function InitControlsFromXML_GC500_R2() As Boolean
        ' The highest row read is 341, so table 0 needs at least 342 rows. A shorter table throws
        ' at the first missing row, after every earlier control has been set. A DBNull in column 3
        ' also throws wherever it is converted to a number, a list position or a check state. Rows
        ' 332 to 341 are the exception, because their values only pass through ToString.
        Try
            ' INITIALISATION OF CONTROLS FROM PARAMETERS RECEIVED FROM GENERATOR CONTROLLER
            '--------------------------------------------------------------------------------------------
            ' Page: Module Setup
            '--------------------------------------------------------------------------------------------
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)
            ' An integer assigned to CheckState maps 0 to Unchecked, 1 to Checked and 2 to
            ' Indeterminate. Any other value throws.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            ' Item(3) is typed Object, so these assignments convert at run time. A stored number,
            ' or numeric text such as "1", becomes the check state, and text that is not a number
            ' throws.
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            ' SelectedIndex accepts -1, which clears the selection, or a position from 0 to one
            ' less than the item count. Any other stored number throws. Because the stored number
            ' is a list position, reordering the items of any of these lists changes what an
            ' existing file selects.
            frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)
            ' The scaled value is rounded to the nearest whole number with halves going to even,
            ' so 2.5 becomes 2. A negative result or one above 65535 throws. Setting Value also
            ' throws when the number lies outside the control's Minimum and Maximum, as it does
            ' for every up-down below.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)) / Parameter_array_GC500_R2(6, 5))
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)
            ' Only this line writes the Text property instead of Value, so the number reaches the
            ' control as text through the Text setter. The UInt16 conversion still rounds halves
            ' to even and throws below 0 or above 65535.
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)) / Parameter_array_GC500_R2(9, 5))
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3)
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)
            ' Schedule 1 occupies rows 12 to 17 and schedule 2 rows 18 to 23, in the same order:
            ' enable, occurrence, day, start time, duration, load enable. Any schedule 2 row is
            ' therefore the matching schedule 1 row plus 6.
            frmModule.cbSchedEnable1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)
            ' The occurrence must be selected before the branch below, which reads SelectedItem to
            ' decide how row 14 is used.
            frmModule.cbShedOccur1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)
            ' Row 14 is a weekday list position when the schedule is weekly and a scaled day of
            ' the month when it is monthly. For daily it is not read, so both day controls keep
            ' whatever they held. The texts compared here must match the list entries exactly, or
            ' no branch applies.
            If frmModule.cbShedOccur1.SelectedItem = "Daily" Then
            ElseIf frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                ' The weekday position is set without a divisor, and udSchedulerMonthDay1 keeps
                ' its previous value. If row 13 held -1, the occurrence is cleared and
                ' SelectedItem is Nothing. That equals none of the three texts, so neither day
                ' control changes.
                frmModule.cbSchedulerWeekDay1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)
            ElseIf frmModule.cbShedOccur1.SelectedItem = "Monthly" Then
                ' This uses ToUInt32 rather than ToUInt16, so before the up-down range applies,
                ' the only limits are 0 and 4294967295. A stored 15 with an entry of 1 gives day
                ' 15. A zero entry makes the quotient infinite or NaN, and the conversion throws.
                frmModule.udSchedulerMonthDay1.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)) / Parameter_array_GC500_R2(14, 5))
            End If
            ' The start time is stored as hours times 100 plus minutes: 1730 gives 17 hours and 30
            ' minutes. The conversion rounds to a whole number and throws on a negative value.
            Dim timeSctring1 As UInteger = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(15)(3)))
            ' Integer division drops the remainder and Mod keeps it. 905 gives 9 and 5, shown as
            ' 09:05. A stored value below 100 is minutes only, so 45 gives 0 and 45. CInt cannot
            ' overflow here, because the hour part is at most 42949672.
            Dim hours1 As Integer = CInt(timeSctring1 \ 100)
            Dim minutes1 As Integer = CInt(timeSctring1 Mod 100)
            Dim Conversion1 As New Globalization.DateTimeFormatInfo
            Conversion1.TimeSeparator = ":"
            ' Only the time of day matters; the date part is today's. Minutes above 59 roll into
            ' the hour, so 1275 shows 13:15, and 24 hours or more move into the next day.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(hours1).AddMinutes(minutes1)
            ' The duration uses the same packing: 230 is 2 hours 30 minutes.
            Dim schedulerLength1 As UInteger = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(16)(3)))
            ' Minutes are always 0 to 99 here. The hour part throws above 65535, and either part
            ' throws when outside its up-down range.
            frmModule.udSchedDurationHrs1.Value = Convert.ToUInt16(schedulerLength1 \ 100)
            ' No carry into the hours happens here, unlike the start time. A stored 290 gives 2
            ' and 90, and the 90 goes to the minutes control unchanged.
            frmModule.udSchedDurationMins1.Value = Convert.ToUInt16(schedulerLength1 Mod 100)
            frmModule.chSchdLoadEn1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)
            frmModule.cbSchedEnable2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)
            ' This is set before the schedule 2 branch below for the same reason that row 13 is
            ' set before the first branch.
            frmModule.cbShedOccur2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)
            ' Same rules as schedule 1. Row 20 holds the weekday or day of month, and rows 21 and
            ' 22 hold the packed start time and duration.
            If frmModule.cbShedOccur2.SelectedItem = "Daily" Then
            ElseIf frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                ' Row 20 is used as a weekday position, and udSchedulerMonthDay2 is left
                ' unchanged.
                frmModule.cbSchedulerWeekDay2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)
            ElseIf frmModule.cbShedOccur2.SelectedItem = "Monthly" Then
                ' The divisor is entry 20, schedule 2's own day entry, not entry 14. Rounding and
                ' limits are the same as for schedule 1's monthly day.
                frmModule.udSchedulerMonthDay2.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)) / Parameter_array_GC500_R2(20, 5))
            End If
            ' Rows 21 and 22 are read for every occurrence, including daily. A bad start time or
            ' duration therefore fails the load even when the day row was skipped, and the same
            ' holds for rows 15 and 16.
            Dim timeSctring2 As UInteger = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(21)(3)))
            Dim hours2 As Integer = CInt(timeSctring2 \ 100)
            Dim minutes2 As Integer = CInt(timeSctring2 Mod 100)
            ' The time is built from today at midnight plus the two parts, so a given packed value
            ' gives the same time of day on any date. 2400 shows 00:00 on the next day.
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(hours2).AddMinutes(minutes2)
            Dim schedulerLength2 As UInteger = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(22)(3)))
            frmModule.udSchedDurationHrs2.Value = Convert.ToUInt16(schedulerLength2 \ 100)
            ' As in schedule 1, a minutes part from 60 to 99 passes through unchanged.
            frmModule.udSchedDurationMins2.Value = Convert.ToUInt16(schedulerLength2 Mod 100)
            frmModule.chSchdLoadEn2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)
            ' Rows 24 to 26 set the cyclic mode: first the enable as a check state, then the off
            ' value from row 25 and the on value from row 26, each divided by its own entry.
            frmModule.cbCyclicDGMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)
            ' Rounded and range-checked in the same way as the contrast value.
            frmModule.udCyclicDGModeOff.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)) / Parameter_array_GC500_R2(25, 5))
            frmModule.udCyclicDGModeOn.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)) / Parameter_array_GC500_R2(26, 5))

            '--------------------------------------------------------------------------------------------
            ' Page: Digital Inputs
            '--------------------------------------------------------------------------------------------
            DigitalInputs.cbDIASource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3), 15)
            ' Inputs A to E each use five consecutive rows in the order source, polarity, action,
            ' activation, delay. Input n, for n = 0 to 4, starts at row 27 + 5n, so input E ends
            ' at row 51. The source is chosen by item through MyFunctions.GetStringFromInteger,
            ' and the other three lists by position.
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)
            DigitalInputs.udDIADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) / Parameter_array_GC500_R2(31, 5))
            DigitalInputs.cbDIBSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3), 15)
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)
            ' Input B's delay is row 36, scaled by entry 36. Inputs C, D and E below keep their
            ' delays at rows 41, 46 and 51.
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) / Parameter_array_GC500_R2(36, 5))
            DigitalInputs.cbDICSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3), 15)
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)
            DigitalInputs.udDICDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) / Parameter_array_GC500_R2(41, 5))
            DigitalInputs.cbDIDSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3), 15)
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) / Parameter_array_GC500_R2(46, 5))
            DigitalInputs.cbDIESource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3), 15)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)
            ' Row 51 is the last row on the digital input page. Rows from 52 belong to the sensor
            ' page, which reads them group by group.
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) / Parameter_array_GC500_R2(51, 5))
            '--------------------------------------------------------------------------------------------
            ' Page: Input Sensors Calibration
            '--------------------------------------------------------------------------------------------
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3)
            ' The sensor page is not filled in row order. LOP resistive rows 118 to 123 come
            ' first, then engine temperature rows 52 to 57, fuel level rows 83 to 88 and all S4
            ' rows from 149 to 159. The threshold rows of engine temperature, fuel and LOP follow
            ' after that.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3), 15)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) / Parameter_array_GC500_R2(123, 5))
            ' Row 52 selects the engine temperature analog source by position. Rows 53 to 57 hold
            ' its digital-input settings in the same five-row order as the inputs on the digital
            ' page.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3), 15)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) / Parameter_array_GC500_R2(57, 5))
            ' Fuel level uses the same six-row layout at rows 83 to 88, and its digital-input
            ' controls carry the DIH names.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3)
            InputSensorCalib.cbDIHSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3), 15)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3)
            ' Row 88 is scaled by entry 88. The fuel rows after it, up to 97, are read later with
            ' the fuel thresholds.
            InputSensorCalib.udDIHDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) / Parameter_array_GC500_R2(88, 5))
            ' The S4 selection is set before the curve block below, which reads SelectedItem to
            ' decide how rows 160 to 179 are interpreted.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3)
            ' These are the S4 digital-input settings, rows 150 to 153, in the same order as the
            ' other groups. The delay follows at row 154.
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3), 15)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3)
            ' Assigned without a divisor, so the stored number is the value shown.
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3)
            ' Rows 155 to 158 are two enable-and-threshold pairs, shutdown first and then warning.
            InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3)
            ' This threshold and the S4 warning threshold below take their divisors from entries
            ' 125 and 127, the LOP shutdown and warning thresholds, not from 156 and 158. Changing
            ' the scale of 125 or 127 changes these too.
            InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) / Parameter_array_GC500_R2(125, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3)
            InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) / Parameter_array_GC500_R2(127, 5)
            ' Row 159 is the last S4 setting. The S4 curve rows 160 to 179 are read at the end of
            ' this page.
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3)
            ' Engine temperature resumes here with rows 58 to 62: shutdown enable and threshold,
            ' warning enable and threshold, then the circuit fault action by position.
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3)
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) / Parameter_array_GC500_R2(59, 5))
            InputSensorCalib.chEngineTempWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) / Parameter_array_GC500_R2(61, 5))
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3)
            ' The remaining fuel level rows, 89 to 97, are read in order.
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3)
            InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) / Parameter_array_GC500_R2(90, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) / Parameter_array_GC500_R2(92, 5))
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3) / Parameter_array_GC500_R2(93, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) / Parameter_array_GC500_R2(95, 5))
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3)
            InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3)
            ' The LOP thresholds are rows 124 to 128, each scaled by its own entry. Entries 125
            ' and 127 used here also scaled the S4 thresholds read earlier.
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3)
            InputSensorCalib.udLOPShutDownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3) / Parameter_array_GC500_R2(125, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) / Parameter_array_GC500_R2(127, 5))
            ' The LOP block ends at row 128, and its curve points begin at row 129.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3)
            ' Each curve has 10 points stored as pairs, with x at the even offset and y in the
            ' next row; for i = 3 the LOP point is rows 135 and 136. X is rounded to a whole
            ' number without scaling and must lie between 0 and 65535. Y is divided by its own
            ' row's entry.
            For i As Integer = 0 To 9 Step 1
                ' The rounded x value is written as text, so a fractional stored x loses its
                ' fraction on screen.
                InputSensorCalib.tbLOPx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(129 + 2 * i).Item(3)))
                ' Y is divided as a Double, not rounded, and turned into text in the current
                ' culture. A stored 35 with entry 10 shows "3.5", or "3,5" where a comma is the
                ' decimal separator. One loop fills all three curves, so a point that throws at
                ' index i leaves that and every later point of all three curves unchanged.
                InputSensorCalib.tbLOPy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(130 + 2 * i).Item(3)) / Parameter_array_GC500_R2(130 + 2 * i, 5)
                ' Engine temperature points lie at rows 63 to 82. For i = 9, x is row 81 and y is
                ' row 82, just before the fuel level block at row 83.
                InputSensorCalib.tbETx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(63 + 2 * i).Item(3)))
                InputSensorCalib.tbETy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(64 + 2 * i).Item(3)) / Parameter_array_GC500_R2(64 + 2 * i, 5)
                ' Fuel level points lie at rows 98 to 117, and i = 9 reads rows 116 and 117, just
                ' before row 118. The LOP points likewise end at row 148, just before row 149.
                InputSensorCalib.tbFLSx(i).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(98 + 2 * i).Item(3)))
                InputSensorCalib.tbFLSy(i).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(99 + 2 * i).Item(3)) / Parameter_array_GC500_R2(99 + 2 * i, 5)
            Next
            ' For the 4-20 mA sensor both axes are scaled by their entries. For the 0-5 V sensor x
            ' is divided by a fixed 10, so a stored 25 shows as 2.5. Any other selection ignores
            ' the stored rows and fills every point with 4 and 10.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                ' Rows 160 to 179 hold the S4 points, with x at 160 + 2i and y at 161 + 2i. In
                ' this branch neither axis is rounded. The texts come from ToString on the
                ' quotient, so they follow the current culture.
                For i As Integer = 0 To 9 Step 1
                    InputSensorCalib.tbS4x(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(160 + 2 * i).Item(3) / Parameter_array_GC500_R2(160 + 2 * i, 5)).ToString
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(161 + 2 * i).Item(3) / Parameter_array_GC500_R2(161 + 2 * i, 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                ' This branch runs when row 149 selected the 0-5 V item. Y is scaled by its entry
                ' exactly as in the 4-20 mA branch.
                For i As Integer = 0 To 9 Step 1
                    ' X ignores entry 160 + 2i and is divided by 10 directly. The quotient is a
                    ' Double, converted to text on assignment.
                    InputSensorCalib.tbS4x(i).Text = frmMain.FileSavingDataSet.Tables(0).Rows(160 + 2 * i).Item(3) / 10
                    InputSensorCalib.tbS4y(i).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(161 + 2 * i).Item(3) / Parameter_array_GC500_R2(161 + 2 * i, 5)).ToString
                Next
            Else
                ' This branch also runs when no S4 item is selected, because SelectedItem is then
                ' Nothing and equals neither text.
                For i As Integer = 0 To 9 Step 1
                    InputSensorCalib.tbS4x(i).Text = 4
                    InputSensorCalib.tbS4y(i).Text = 10
                Next
            End If

            '--------------------------------------------------------------------------------------------
            ' Page: Digital Outputs
            '--------------------------------------------------------------------------------------------
            frmOutputs.cbDOASource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3), 101)
            ' Outputs A to F take two rows each: source at 180 + 2n and polarity at 181 + 2n, for
            ' n = 0 to 5. Sources are matched by item through MyFunctions.GetStringFromInteger,
            ' called with 101 where the inputs pass 15.
            frmOutputs.cbDOBSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3), 101)
            frmOutputs.cbDOCSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3), 101)
            frmOutputs.cbDODSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3), 101)
            frmOutputs.cbDOESource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3), 101)
            frmOutputs.cbDOFSource.SelectedItem = MyFunctions.GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3), 101)

            ' Polarities come from rows 181 to 191, one row after the matching source above.
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3)
            '--------------------------------------------------------------------------------------------
            ' Page: Timers
            '--------------------------------------------------------------------------------------------
            frmTimers.udCrankTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / Parameter_array_GC500_R2(192, 5))
            ' Timers fill rows 192 to 209, each divided by its own entry and not rounded. For
            ' example, if row 192 held 150 and entry 192 were 10, the crank time would show 15.
            frmTimers.udCrankRest.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_array_GC500_R2(193, 5))
            frmTimers.udManStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) / Parameter_array_GC500_R2(194, 5))
            frmTimers.udAutoStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_array_GC500_R2(195, 5))
            frmTimers.udMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) / Parameter_array_GC500_R2(196, 5))
            frmTimers.udMainsTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_array_GC500_R2(197, 5))
            frmTimers.udGenTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) / Parameter_array_GC500_R2(198, 5))
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / Parameter_array_GC500_R2(199, 5))
            frmTimers.udReturnDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / Parameter_array_GC500_R2(200, 5))
            frmTimers.udCoolTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_array_GC500_R2(201, 5))
            ' The stop solenoid time is row 203 and the fail-to-stop time is row 202, so these two
            ' lines are not in row order.
            frmTimers.udStopSol.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) / Parameter_array_GC500_R2(203, 5))
            frmTimers.udFailStop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / Parameter_array_GC500_R2(202, 5))
            ' From row 204 the reads return to row order.
            frmTimers.udTransTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) / Parameter_array_GC500_R2(204, 5))
            frmTimers.udPowerSave.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) / Parameter_array_GC500_R2(205, 5))
            frmTimers.udPageDisplay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / Parameter_array_GC500_R2(206, 5))
            frmTimers.udDeepSleep.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / Parameter_array_GC500_R2(207, 5))
            frmTimers.udAudAlarm.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / Parameter_array_GC500_R2(208, 5))
            ' Row 209 is the last timer row, and the generator page starts at row 210.
            frmTimers.udTestMode.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / Parameter_array_GC500_R2(209, 5))
            '--------------------------------------------------------------------------------------------
            ' Page: Generator
            '--------------------------------------------------------------------------------------------
            If frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 1 Then
                ' Only a value that equals 1 checks Yes; 0, 2 or any other number checks No. Both
                ' buttons are written in each branch, so the result does not depend on how the
                ' pair is grouped.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            ' Rows 211 to 248 fill the rest of the generator page in row order. List positions and
            ' check states are taken unscaled.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3)
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3)
            ' Rows 213 and 214 are scaled and unrounded, like the timers.
            frmGenerator.udLoadVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) / Parameter_array_GC500_R2(213, 5))
            frmGenerator.udLoadFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / Parameter_array_GC500_R2(214, 5))
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3)
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3)
            ' Rows 218 to 233 form four groups of four rows, UV, OV, UF and OF. Each group is a
            ' shutdown enable and threshold, followed by a warning enable and threshold.
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)
            frmGenerator.udUVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / Parameter_array_GC500_R2(219, 5))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3)
            frmGenerator.udUVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) / Parameter_array_GC500_R2(221, 5))
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3)
            frmGenerator.udOVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) / Parameter_array_GC500_R2(223, 5))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3)
            frmGenerator.udOVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) / Parameter_array_GC500_R2(225, 5))
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3)
            frmGenerator.udUFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) / Parameter_array_GC500_R2(227, 5))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3)
            frmGenerator.udUFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) / Parameter_array_GC500_R2(229, 5))
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3)
            frmGenerator.udOFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / Parameter_array_GC500_R2(231, 5))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3)
            frmGenerator.udOFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / Parameter_array_GC500_R2(233, 5))
            frmGenerator.udCTPri.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) / Parameter_array_GC500_R2(234, 5))
            ' Rows 235 to 237 are an action by position, a threshold and a delay. The same triple
            ' layout repeats at rows 241 to 243 and rows 244 to 246.
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3)
            frmGenerator.udOCTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) / Parameter_array_GC500_R2(236, 5))
            frmGenerator.udOCDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / Parameter_array_GC500_R2(237, 5))
            frmGenerator.udCTCalibFac.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) / Parameter_array_GC500_R2(238, 5))
            frmGenerator.cbCTLocation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3)
            frmGenerator.udGenRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) / Parameter_array_GC500_R2(240, 5))
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3)
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) / Parameter_array_GC500_R2(242, 5))
            frmGenerator.udOLDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / Parameter_array_GC500_R2(243, 5))
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)
            frmGenerator.udLoadUnbalTh1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) / Parameter_array_GC500_R2(245, 5))
            frmGenerator.udLoadUnbalDelay1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) / Parameter_array_GC500_R2(246, 5))
            ' Rows 247 and 248 close the generator page.
            frmGenerator.chExtOLTripEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3)
            frmGenerator.udExtOLTripThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / Parameter_array_GC500_R2(248, 5))
            '--------------------------------------------------------------------------------------------
            ' Page: Mains
            '--------------------------------------------------------------------------------------------
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3)
            ' The mains page uses rows 249 to 265, read in order.
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3)
            frmMains.chMainsPartialHealthyDetect.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3)
            ' From row 254, UV, OV, UF and OF each take three rows: enable, trip, return. Group k
            ' therefore starts at row 254 + 3k. The parentheses around Item(3) make no difference
            ' to the conversion.
            frmMains.chUVEnable.CheckState = (frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3))
            frmMains.udUVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / Parameter_array_GC500_R2(255, 5))
            frmMains.udUVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / Parameter_array_GC500_R2(256, 5))
            frmMains.chOVEnable.CheckState = (frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3))
            frmMains.udOVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / Parameter_array_GC500_R2(258, 5))
            frmMains.udOVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / Parameter_array_GC500_R2(259, 5))
            frmMains.chUFEnable.CheckState = (frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3))
            frmMains.udUFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / Parameter_array_GC500_R2(261, 5))
            frmMains.udUFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / Parameter_array_GC500_R2(262, 5))
            frmMains.chOFEnable.CheckState = (frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3))
            frmMains.udOFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) / Parameter_array_GC500_R2(264, 5))
            frmMains.udOFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / Parameter_array_GC500_R2(265, 5))

            '--------------------------------------------------------------------------------------------
            ' Page: Engine
            '--------------------------------------------------------------------------------------------
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3))
            ' Row 266, read on the line above, is the only up-down on this page taken without a
            ' divisor. From row 267 each numeric row is divided by its own entry, in row order up
            ' to 297.
            frmEngine.chDisOil.CheckState = (frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3))
            frmEngine.udDisOilTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / Parameter_array_GC500_R2(268, 5))
            frmEngine.chPresMonStartSwitch.CheckState = (frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3))
            frmEngine.chPresMonStartSensor.CheckState = (frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3))
            frmEngine.chDisOilSwitch.CheckState = (frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3))
            frmEngine.udPresTranTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) / Parameter_array_GC500_R2(272, 5))
            frmEngine.udDisFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) / Parameter_array_GC500_R2(273, 5))
            frmEngine.udDisSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / Parameter_array_GC500_R2(274, 5))
            frmEngine.cbChrgAltVolten.CheckState = (frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3))
            frmEngine.udChrgAltVoltThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) / Parameter_array_GC500_R2(276, 5))
            ' Row 277 is a list position. The two values after it are scaled.
            frmEngine.cbEngineSpeed.SelectedIndex = (frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3))
            frmEngine.udTeeth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) / Parameter_array_GC500_R2(278, 5))
            frmEngine.udWpointFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) / Parameter_array_GC500_R2(279, 5))
            frmEngine.chUSShut.CheckState = (frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3))
            frmEngine.udUSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / Parameter_array_GC500_R2(281, 5))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) / Parameter_array_GC500_R2(282, 5))
            frmEngine.udOSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / Parameter_array_GC500_R2(283, 5))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / Parameter_array_GC500_R2(284, 5))
            frmEngine.udOvrSpdLmit2.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) / Parameter_array_GC500_R2(285, 5))
            ' Rows 286 to 294 are three action, threshold and delay triples, for the LowBat,
            ' HighBat and CA groups. Each action is taken by position.
            frmEngine.cbLowBatAction.SelectedIndex = (frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3))
            frmEngine.udLowBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) / Parameter_array_GC500_R2(287, 5))
            frmEngine.udLowBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) / Parameter_array_GC500_R2(288, 5))
            frmEngine.cbHighBatAction.SelectedIndex = (frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3))
            frmEngine.udHighBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) / Parameter_array_GC500_R2(290, 5))
            frmEngine.udHighBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) / Parameter_array_GC500_R2(291, 5))
            frmEngine.cbCAAction.SelectedIndex = (frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3))
            frmEngine.udCAFailTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) / Parameter_array_GC500_R2(293, 5))
            frmEngine.udCADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) / Parameter_array_GC500_R2(294, 5))
            ' Rows 295 to 297 close the engine page. Row 296 is a check state between two scaled
            ' values.
            frmEngine.udPHTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) / Parameter_array_GC500_R2(295, 5))
            frmEngine.chPHTempEn.CheckState = (frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3))
            frmEngine.udPHTemp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) / Parameter_array_GC500_R2(297, 5))
            '--------------------------------------------------------------------------------------------
            ' Page: Maintenance
            '--------------------------------------------------------------------------------------------
            Dim cult As New Globalization.DateTimeFormatInfo
            ' Setting ShortDatePattern to day first makes Convert.ToDateTime read the first number
            ' as the day and the second as the month, whatever the machine's own date order. Parts
            ' 5 and 3 therefore mean day 5 of month 3.
            cult.ShortDatePattern = "dd/MM/yyyy"
            ' This separator matches the slashes used to join the three parts below.
            cult.DateSeparator = "/"
            ' Day, month and year come from rows 300, 301 and 302, each divided by its own entry.
            ' They are read before rows 298 and 299.
            Dim days1 As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) / Parameter_array_GC500_R2(300, 5))
            Dim months1 As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) / Parameter_array_GC500_R2(301, 5))
            Dim years1 As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) / Parameter_array_GC500_R2(302, 5))
            ' CStr formats with the current culture. A part that is not a whole number after
            ' scaling carries a decimal separator into the date text, which the day/month/year
            ' pattern does not describe.
            Dim DateString1 As String = CStr(days1) & "/" & CStr(months1) & "/" & CStr(years1)
            ' An impossible date, such as day 31 in a 30-day month, throws here. Rows 298 and 299
            ' are read after this line, so they are then left unset along with every later page.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(DateString1, cult)
            frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3)
            ' Row 299 completes the maintenance page, and row 303 starts the governor page.
            frmMaintenance.udMnanceHrsValue.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) / Parameter_array_GC500_R2(299, 5))
            '--------------------------------------------------------------------------------------------
            ' Page: Governor
            '--------------------------------------------------------------------------------------------
            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3)
            ' Row 304 is scaled by its entry, while rows 303 and 305 are list positions.
            frmGovernor.udActSpeed1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) / Parameter_array_GC500_R2(304, 5))
            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3)
            ' Set speed selection is row 312, read ahead of rows 306 to 311.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3)
            ' Crank boost is taken unscaled.
            frmGovernor.udCrankBoost1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3))
            ' Rows 307 to 311 continue in order, each scaled by its own entry, after the unscaled
            ' row 306.
            frmGovernor.udInitLowSpdDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) / Parameter_array_GC500_R2(307, 5))
            frmGovernor.udInitLowSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) / Parameter_array_GC500_R2(308, 5))
            frmGovernor.udPidTrigSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) / Parameter_array_GC500_R2(309, 5))
            frmGovernor.udRampUpTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) / Parameter_array_GC500_R2(310, 5))
            frmGovernor.udPIDOnTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) / Parameter_array_GC500_R2(311, 5))
            ' Row 313 comes straight after row 311 because row 312 was read earlier.
            frmGovernor.udDroop1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) / Parameter_array_GC500_R2(313, 5))
            ' Rows 314 to 321 and rows 322 to 329 are two groups of eight in the same order: set
            ' speed, Kp, Ki, Kd, dither, GS trigger, load factor, unload factor. Each engine row
            ' is its generator row plus 8.
            frmGovernor.udGenSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) / Parameter_array_GC500_R2(314, 5))
            frmGovernor.udGenPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) / Parameter_array_GC500_R2(315, 5))
            frmGovernor.udGenPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) / Parameter_array_GC500_R2(316, 5))
            frmGovernor.udGenPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) / Parameter_array_GC500_R2(317, 5))
            frmGovernor.udGenDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) / Parameter_array_GC500_R2(318, 5))
            frmGovernor.udGenGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) / Parameter_array_GC500_R2(319, 5))
            frmGovernor.udGenLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) / Parameter_array_GC500_R2(320, 5))
            frmGovernor.udGenUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) / Parameter_array_GC500_R2(321, 5))
            frmGovernor.udEngSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) / Parameter_array_GC500_R2(322, 5))
            frmGovernor.udEngPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) / Parameter_array_GC500_R2(323, 5))
            frmGovernor.udEngPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) / Parameter_array_GC500_R2(324, 5))
            frmGovernor.udEngPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) / Parameter_array_GC500_R2(325, 5))
            frmGovernor.udEngDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) / Parameter_array_GC500_R2(326, 5))
            frmGovernor.udEngGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) / Parameter_array_GC500_R2(327, 5))
            frmGovernor.udEngLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) / Parameter_array_GC500_R2(328, 5))
            frmGovernor.udEngUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / Parameter_array_GC500_R2(329, 5))
            ' Row 330 is the last numeric governor row. Row 331 is not read in this function, and
            ' the names start at row 332.
            frmGovernor.udRunSteps.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) / Parameter_array_GC500_R2(330, 5))
            '--------------------------------------------------------------------------------------------
            ' Page: Module Setup, Digital Inputs and Input and Sensors Calibration
            '--------------------------------------------------------------------------------------------
            For i As Integer = 0 To 9 Step 1
                ' Aux_Inputs_Strings is state held outside this function. Each slot is reset to
                ' exactly 20 spaces first, so the centring below starts from a blank field and
                ' keeps nothing from a previous load. The Remove calls depend on this length.
                Aux_Inputs_Strings(i) = "                    "
            Next
            Dim Auxstring As String
            Dim TempInt As Integer
            ' ToString turns the stored item into text, and a DBNull item gives an empty text, so
            ' a missing name leaves the field blank instead of failing. Row 332 + n feeds slot n.
            Auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3).ToString
            ' Centres each name in a 20-character field of spaces. The start is 10 minus half the
            ' name length, and CInt rounds halves to even. "FUEL" (4 characters) starts at 8,
            ' leaving 8 spaces on each side. A 5-character name also starts at 8, because 2.5
            ' rounds to 2, and is followed by 7 spaces. A 7-character name starts at 6, because
            ' 3.5 rounds to 4. An empty name leaves all 20 spaces.
            TempInt = CInt(Auxstring.Length / 2)
            ' Ten is the middle of the 20-character field. A 20-character name gives 10 - 10 = 0
            ' and fills the field exactly. A 1-character name rounds 0.5 to 0 and starts at 10,
            ' with 10 spaces before it and 9 after.
            TempInt = 10 - TempInt
            ' Remove takes out exactly as many spaces as Insert puts back, so the field stays 20
            ' long. A name of 21 or more characters makes Remove run past the end of the field and
            ' throw, which ends the whole load with False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(TempInt, Auxstring.Length)
            ' Insert puts the name back exactly where the removed spaces were. The length returns
            ' to 20, and the number of spaces before the name equals TempInt.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(TempInt, Auxstring)
            ' The same four steps repeat for rows 333 to 341 into slots 1 to 9. Each slot depends
            ' only on its own row.
            Auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3).ToString
            TempInt = CInt(Auxstring.Length / 2)
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(TempInt, Auxstring.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(TempInt, Auxstring)
            Auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3).ToString
            TempInt = CInt(Auxstring.Length / 2)
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(TempInt, Auxstring.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(TempInt, Auxstring)
            Auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3).ToString
            TempInt = CInt(Auxstring.Length / 2)
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(TempInt, Auxstring.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(TempInt, Auxstring)
            Auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3).ToString
            TempInt = CInt(Auxstring.Length / 2)
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(TempInt, Auxstring.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(TempInt, Auxstring)
            Auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3).ToString
            TempInt = CInt(Auxstring.Length / 2)
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(TempInt, Auxstring.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(TempInt, Auxstring)
            Auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3).ToString
            TempInt = CInt(Auxstring.Length / 2)
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(TempInt, Auxstring.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(TempInt, Auxstring)
            Auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3).ToString
            TempInt = CInt(Auxstring.Length / 2)
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(TempInt, Auxstring.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(TempInt, Auxstring)
            Auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3).ToString
            TempInt = CInt(Auxstring.Length / 2)
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(TempInt, Auxstring.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(TempInt, Auxstring)
            Auxstring = frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3).ToString
            TempInt = CInt(Auxstring.Length / 2)
            TempInt = 10 - TempInt
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Remove(TempInt, Auxstring.Length)
            Aux_Inputs_Strings(9) = Aux_Inputs_Strings(9).ToString.Insert(TempInt, Auxstring)


            ' TrimEnd drops only the trailing pad, so the leading spaces from the centring stay in
            ' the text shown. An empty name becomes an empty text.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            ' The text boxes are written only after all ten slots are built. A failure while
            ' centring any name therefore leaves every name box unchanged, although the earlier
            ' slots of Aux_Inputs_Strings already hold their new text. Slots 0 to 4 go to the
            ' DigitalInputs page.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()
            ' Slots 5 to 8 go to tbDIFName, tbEngTempDIName, tbDIHName and tbS4DigitalInputName on
            ' the sensor page. They come from rows 337 to 340.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()
            ' The tenth name row, 341, is the profile id on the module page, not an input name.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd()

            ' Reached only when every parameter above was applied without an exception.
            Return True
        Catch ex As Exception
            ' The exception is discarded, so the caller learns only that the load failed, not
            ' which parameter caused it.
            Return False
        End Try
    End Function
End Module
