Partial Module M_GC1100_R6

#Region "Functions"


    ''' <summary>
    ''' Copies one saved parameter set into the settings screens. Each value is read from column 3
    ''' of table 0 at a fixed row, so the row number is the parameter's position in the file. Most
    ''' values are divided by column 5 of Parameter_array_GC1100_R6 at that same row before they are
    ''' shown. Returns True only if every assignment below succeeds.
    ''' </summary>
    Public Function InitControlsFromXML_GC1100_R6() As Boolean
        ' Every step sits inside one Try. Any of these aborts the load and returns False: a
        ' missing row, a SelectedIndex outside the item list, a NumericUpDown value outside its
        ' Minimum/Maximum, or a failed conversion. Controls already filled before the failure keep
        ' their new values, and nothing is rolled back.
        Try
            'Module Settings
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)
            ' CheckState takes the cell value as the enum: 0 is Unchecked, 1 is Checked and 2 is
            ' Indeterminate. Any other value throws, which ends the load.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            ' The cells arrive as Object, and each assignment converts the cell to the property's
            ' type at run time. This implicit narrowing compiles only with Option Strict Off. The
            ' same late-bound conversion feeds every SelectedIndex and CheckState in this
            ' function, and a cell such as DBNull that cannot convert throws.
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            ' SelectedIndex treats the stored number as a list position, so a saved file keeps its
            ' meaning only while the combo items stay in the same order. A stored -1 clears the
            ' selection without error. Anything below -1, or at or above the item count, throws.
            frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)
            ' Convert.ToUInt16 rounds half to even and throws on a negative or too large result.
            ' With a divisor of 10, a stored 125 becomes 12.5 and then 12.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)) / Parameter_array_GC1100_R6(6, 5))
            ' Setting SelectedIndex, CheckState or Value raises the control's change event when
            ' the value actually changes. Any handler attached to these controls therefore runs in
            ' the middle of the load, while controls further down this function still hold their
            ' earlier values.
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)
            ' This value is divided by its scale entry and rounded to a whole number by
            ' Convert.ToUInt16, then written through Text rather than Value. With a divisor of 1,
            ' a stored 17 shows as 17.
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)) / Parameter_array_GC1100_R6(9, 5))
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(NumberOfAuxiliaryStings1X).Item(3)
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)

            'Scheduler
            frmModule.cbSchedEnable1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)
            ' The occurrence must be set before the branch below, because the branch reads
            ' SelectedItem, which is the item at this index. A stored -1 leaves SelectedItem as
            ' Nothing, which compares as an empty string, so none of the three branches runs and
            ' row 14 is not read.
            frmModule.cbShedOccur1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)
            ' The row at offset 14 has two meanings, picked by the item text just set from row 13.
            ' For Weekly it is a weekday index, and for Monthly it is a scaled day of month. Daily
            ' ignores it and forces the day to 1. The match is on exact item text, so renaming
            ' these combo items changes which branch runs.
            If frmModule.cbShedOccur1.SelectedItem = "Daily" Then
                ' Only the month-day control is written for Daily. The weekday combo keeps
                ' whatever it held before the load.
                frmModule.udSchedulerMonthDay1.Value = 1
            ElseIf frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                ' For Weekly the month-day control is left alone, and the weekday index is not
                ' scaled.
                frmModule.cbSchedulerWeekDay1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)
            ElseIf frmModule.cbShedOccur1.SelectedItem = "Monthly" Then
                ' Convert.ToUInt32 rounds the scaled day to a whole number, so with a divisor of 1
                ' a stored 15 gives day 15. If the item text matches none of the three names,
                ' neither the weekday nor the month-day control changes.
                frmModule.udSchedulerMonthDay1.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)) / Parameter_array_GC1100_R6(14, 5))
            End If
            ' SchedulerStartTime, tempHrs and tempMins are reused for the second scheduler, and
            ' each is overwritten there before it is read.
            Dim SchedulerStartTime As UInt32
            Dim tempHrs, tempMins As Integer
            ' The start time is stored as HHMM in one number and is not divided by the scale
            ' column. A stored 1430 gives 14 hours and 30 minutes. Convert.ToUInt32 throws on a
            ' negative value.
            SchedulerStartTime = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)))
            ' Integer division by 100 takes the hours and Mod 100 the minutes, so the minute part
            ' can run from 0 to 99 and the hours are not capped at 23. A stored 2530 gives 25
            ' hours, which lands at 01:30 on the following day.
            tempHrs = SchedulerStartTime \ 100
            tempMins = SchedulerStartTime Mod 100
            Dim df As New System.Globalization.DateTimeFormatInfo()
            df.TimeSeparator = ":"
            ' The hours and minutes are added to the current date as offsets and are not validated
            ' as a time. A stored 1275 therefore shows as 13:15, because 75 minutes carries into
            ' the next hour.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(tempHrs).AddMinutes(tempMins)
            ' Duration is likewise reused by the second scheduler below.
            Dim Duration As UInt32
            ' The duration uses the same HHMM packing as the start time. A stored 230 means 2 h 30
            ' min. Either part above its control's Maximum throws and ends the load.
            Duration = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)))
            ' Both parts come from an unsigned number, so neither can be negative. A stored
            ' duration of 6553600 or more gives an hour part above 65535, which Convert.ToUInt16
            ' rejects before the control's Maximum is even checked.
            frmModule.udSchedDurationHrs1.Value = Convert.ToUInt16(Duration \ 100)
            frmModule.udSchedDurationMins1.Value = Convert.ToUInt16(Duration Mod 100)
            ' Row 17 closes the first scheduler's six rows: enable, occurrence, day, start time,
            ' duration and load enable.
            frmModule.chSchdLoadEn1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)

            ' The second scheduler repeats the first one's layout six rows further on, in rows 18
            ' to 23.
            frmModule.cbSchedEnable2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)
            ' The same rule applies here: a stored -1 at row 19 skips all three branches and
            ' leaves row 20 unread.
            frmModule.cbShedOccur2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)
            If frmModule.cbShedOccur2.SelectedItem = "Daily" Then
                frmModule.udSchedulerMonthDay2.Value = 1
            ElseIf frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)
            ElseIf frmModule.cbShedOccur2.SelectedItem = "Monthly" Then
                frmModule.udSchedulerMonthDay2.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)) / Parameter_array_GC1100_R6(20, 5))
            End If
            ' Row 21 is split exactly like row 15. A stored 0 gives 0 hours and 0 minutes, which
            ' is midnight of the current day.
            SchedulerStartTime = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)))
            tempHrs = SchedulerStartTime \ 100
            tempMins = SchedulerStartTime Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(tempHrs).AddMinutes(tempMins)
            ' Row 22 uses the packing of row 16, so a stored 45 means 0 hours and 45 minutes.
            Duration = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)))
            frmModule.udSchedDurationHrs2.Value = Convert.ToUInt16(Duration \ 100)
            frmModule.udSchedDurationMins2.Value = Convert.ToUInt16(Duration Mod 100)
            frmModule.chSchdLoadEn2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)

            'Cyclic DG Mode
            frmModule.cbCyclicDGMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)
            ' Rows 25 and 26 are each divided by their own scale entry before Convert.ToUInt16
            ' rounds half to even. With a divisor of 10, a stored 35 becomes 3.5 and rounds up to
            ' 4, while 25 becomes 2.5 and rounds down to 2.
            frmModule.udCyclicDGModeOff.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)) / Parameter_array_GC1100_R6(25, 5))
            frmModule.udCyclicDGModeOn.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)) / Parameter_array_GC1100_R6(26, 5))

            'Digital Inputs
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3), 14)
            ' Each digital input takes five consecutive rows in the order source, polarity,
            ' action, activation and delay. Input A starts at row 27 and each later input starts
            ' five rows on, so input C begins at 37 and input E at 47.
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)
            ' The cell is an Object, so the division is resolved at run time. The Double result is
            ' then converted to the Decimal that NumericUpDown.Value needs.
            DigitalInputs.udDIADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) / Parameter_array_GC1100_R6(31, 5))
            ' The source is chosen by item text, not by position. The string that
            ' GetStringFromInteger returns for the stored number and 14 is matched against the
            ' combo's items, so the item wording must agree with that string.
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3), 14)
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)
            ' Delays keep their fraction. With a divisor of 10, a stored 25 gives 2.5, which
            ' reaches the control as the Decimal 2.5. A zero in the scale column gives an infinite
            ' or undefined quotient that cannot become a Decimal, so the assignment throws and the
            ' load ends.
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) / Parameter_array_GC1100_R6(36, 5))
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3), 14)
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)
            DigitalInputs.udDICDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) / Parameter_array_GC1100_R6(41, 5))
            ' Input D uses rows 42 to 46, and its name is taken later from slot 3, row 335.
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3), 14)
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) / Parameter_array_GC1100_R6(46, 5))
            ' Input E uses rows 47 to 51, and its name is taken later from slot 4, row 336.
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3), 14)
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) / Parameter_array_GC1100_R6(51, 5))

            'Anlg Inputs
            'LOP
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3)
            ' Each sensor group here puts a one-row source selector in front of the five-row
            ' digital input layout. For LOP that is row 118, followed by rows 119 to 123. The
            ' groups are read in screen order rather than file order, with temperature at 52, FLS
            ' at 83 and S4 at 149 coming next.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3), 14)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3)
            ' Like the digital input delays, this one is divided by the scale entry of its own
            ' row, 123.
            InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) / Parameter_array_GC1100_R6(123, 5))

            'Temp
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)
            ' The source text is looked up with the same second argument, 14, that the five
            ' digital inputs use.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3), 14)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) / Parameter_array_GC1100_R6(57, 5))

            'FLS
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3)
            ' The FLS group uses rows 83 to 88, and its name comes later from slot 7, row 339.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3), 14)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3)
            InputSensorCalib.udDIHDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) / Parameter_array_GC1100_R6(88, 5))

            'S4 Sensor
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3)
            ' S4 uses rows 149 to 159 for input and alarm settings, and its curve follows at 160.
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3), 14)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3)
            ' This delay is assigned unscaled, unlike the other input delays.
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3)
            ' Row 155 is the shutdown enable and row 157 the warning enable, each followed on the
            ' next row by its threshold.
            InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3)
            InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) / Parameter_array_GC1100_R6(125, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3)
            InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) / Parameter_array_GC1100_R6(127, 5)
            ' Row 159 closes the S4 block with a circuit fault action stored as a list position.
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3)

            'Temp Char
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3)
            ' The temperature threshold rows 58 to 62 sit straight after the temperature input
            ' rows 52 to 57, in the same enable, threshold, action order used for FLS and LOP.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) / Parameter_array_GC1100_R6(59, 5))
            ' Rows 60 and 61 repeat the enable and threshold pair of rows 58 and 59.
            InputSensorCalib.chEngineTempWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) / Parameter_array_GC1100_R6(61, 5))
            ' Row 62 is the temperature circuit fault action, stored as a list position, and the
            ' temperature curve begins at 63.
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3)

            'FLS Char
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3)
            ' The FLS characteristic uses rows 89 to 97: shutdown enable and threshold, warning
            ' enable and threshold, capacity, theft alarm and its threshold, then two list
            ' positions for action and reference.
            InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) / Parameter_array_GC1100_R6(90, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) / Parameter_array_GC1100_R6(92, 5))
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3) / Parameter_array_GC1100_R6(93, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) / Parameter_array_GC1100_R6(95, 5))
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3)
            InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3)

            'LOP Char
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3)
            ' The LOP characteristic uses rows 124 to 128 in enable, threshold, enable, threshold,
            ' action order.
            InputSensorCalib.udLOPShutDownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3) / Parameter_array_GC1100_R6(125, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) / Parameter_array_GC1100_R6(127, 5))
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3)

            'ET Characteristics
            For Pointer As Integer = 0 To 9
                ' Each pass fills point Pointer on three curves at once. A point's x value sits at
                ' an even offset from its curve's base row and its y value on the following row,
                ' so point 9 of the LOP curve reads rows 147 and 148. The x value is rounded to a
                ' whole number and is not scaled.
                InputSensorCalib.tbLOPx(Pointer).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(129 + 2 * Pointer).Item(3)))
                ' The y value is divided by the scale entry of its own row and shown as a Double
                ' in text, so a fraction survives. With a divisor of 10, a stored 37 shows as 3.7,
                ' written with the current culture's decimal separator. Text has no Minimum or
                ' Maximum, so no range check happens here.
                InputSensorCalib.tbLOPy(Pointer).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(130 + 2 * Pointer).Item(3)) / Parameter_array_GC1100_R6(130 + 2 * Pointer, 5))
                ' The temperature curve sits at rows 63 to 82, right after the temperature alarm
                ' rows that end at 62.
                InputSensorCalib.tbETx(Pointer).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(63 + 2 * Pointer).Item(3)))
                InputSensorCalib.tbETy(Pointer).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(64 + 2 * Pointer).Item(3)) / Parameter_array_GC1100_R6(64 + 2 * Pointer, 5))
                ' The FLS curve sits at rows 98 to 117, right after the FLS settings that end at
                ' 97. Each of the six text box arrays must hold at least ten boxes, or the pass
                ' with Pointer 9 throws.
                InputSensorCalib.tbFLSx(Pointer).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(98 + 2 * Pointer).Item(3)))
                InputSensorCalib.tbFLSy(Pointer).Text = (Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(99 + 2 * Pointer).Item(3)) / Parameter_array_GC1100_R6(99 + 2 * Pointer, 5))
            Next
            ' The S4 curve uses rows 160 to 179, and how it is read depends on the sensor chosen
            ' at row 149. A selection matching neither text leaves those rows unread and fills
            ' every point with fixed values.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                ' For the 4-20 mA choice, both coordinates of every point are divided by their own
                ' rows' scale entries.
                For Pointer As Integer = 0 To 9
                    ' ToString formats the late-bound quotient with the current culture before it
                    ' reaches the text box.
                    InputSensorCalib.tbS4x(Pointer).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(160 + 2 * Pointer).Item(3) / Parameter_array_GC1100_R6(160 + 2 * Pointer, 5)).ToString()
                    InputSensorCalib.tbS4y(Pointer).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(161 + 2 * Pointer).Item(3) / Parameter_array_GC1100_R6(161 + 2 * Pointer, 5)).ToString()

                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                For Pointer As Integer = 0 To 9
                    InputSensorCalib.tbS4x(Pointer).Text = frmMain.FileSavingDataSet.Tables(0).Rows(160 + 2 * Pointer).Item(3) / NumberOfAuxiliaryStings1X
                    ' The y value here is handled exactly as in the 4-20 mA branch.
                    InputSensorCalib.tbS4y(Pointer).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(161 + 2 * Pointer).Item(3) / Parameter_array_GC1100_R6(161 + 2 * Pointer, 5)).ToString()
                Next
            Else
                For Pointer As Integer = 0 To 9
                    InputSensorCalib.tbS4x(Pointer).Text = 4
                    InputSensorCalib.tbS4y(Pointer).Text = NumberOfAuxiliaryStings1X

                Next
            End If
            'Outputs
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3), 101)
            ' Each output's source and polarity sit on adjacent rows, source first, so output A
            ' uses 180 and 181 and output F uses 190 and 191. Sources are matched by item text
            ' using the second argument 101, where the inputs use 14.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3), 101)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3), 101)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3), 101)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3), 101)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3), 101)
            ' The six polarities come from the odd rows 181 to 191 and are set only after all six
            ' sources.
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3)


            'Timers
            frmTimers.udCrankTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / Parameter_array_GC1100_R6(192, 5))
            ' The timers fill rows 192 to 209 as one unbroken run, and each is divided by the
            ' scale entry of its own row. With a divisor of 1, a stored 10 loads as 10.
            frmTimers.udCrankRest.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_array_GC1100_R6(193, 5))
            frmTimers.udManStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) / Parameter_array_GC1100_R6(194, 5))
            frmTimers.udAutoStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_array_GC1100_R6(195, 5))
            frmTimers.udMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) / Parameter_array_GC1100_R6(196, 5))
            frmTimers.udMainsTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_array_GC1100_R6(197, 5))
            frmTimers.udGenTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) / Parameter_array_GC1100_R6(198, 5))
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / Parameter_array_GC1100_R6(199, 5))
            frmTimers.udReturnDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / Parameter_array_GC1100_R6(200, 5))
            frmTimers.udCoolTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_array_GC1100_R6(201, 5))
            ' The stop solenoid comes from row 203 and fail-to-stop from row 202. Only the
            ' row-to-control mapping matters, not the statement order.
            frmTimers.udStopSol.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) / Parameter_array_GC1100_R6(203, 5))
            frmTimers.udFailStop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / Parameter_array_GC1100_R6(202, 5))
            frmTimers.udTransTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) / Parameter_array_GC1100_R6(204, 5))
            frmTimers.udPowerSave.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) / Parameter_array_GC1100_R6(205, 5))
            frmTimers.udPageDisplay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / Parameter_array_GC1100_R6(206, 5))
            frmTimers.udDeepSleep.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / Parameter_array_GC1100_R6(207, 5))
            frmTimers.udAudAlarm.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / Parameter_array_GC1100_R6(208, 5))
            ' Row 209 ends the timer run, and the generator block begins at row 210.
            frmTimers.udTestMode.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / Parameter_array_GC1100_R6(209, 5))

            'Generator

            If frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 1 Then
                ' Only a stored 1 picks the first button, and 0, 2 or any other number picks the
                ' second. Both buttons are written in each branch, so the pair ends with exactly
                ' one of them checked.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If
            ' The pole count and AC system are stored as list positions, so they depend on the
            ' combo item order.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3)
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3)
            ' The load voltage and frequency at rows 213 and 214 are each scaled by their own
            ' rows' entries. With a divisor of 10, a stored 2300 loads as 230.
            frmGenerator.udLoadVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) / Parameter_array_GC1100_R6(213, 5))
            frmGenerator.udLoadFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / Parameter_array_GC1100_R6(214, 5))
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3)
            ' Row 216 is another list position, and row 217 a checkbox state.
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3)
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3)

            ' The under/over voltage and frequency groups each use four rows: shutdown enable,
            ' shutdown threshold, warning enable and warning threshold.
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)
            frmGenerator.udUVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / Parameter_array_GC1100_R6(219, 5))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3)
            frmGenerator.udUVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) / Parameter_array_GC1100_R6(221, 5))

            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3)
            frmGenerator.udOVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) / Parameter_array_GC1100_R6(223, 5))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3)
            frmGenerator.udOVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) / Parameter_array_GC1100_R6(225, 5))

            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3)
            frmGenerator.udUFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) / Parameter_array_GC1100_R6(227, 5))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3)
            frmGenerator.udUFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) / Parameter_array_GC1100_R6(229, 5))

            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3)
            frmGenerator.udOFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / Parameter_array_GC1100_R6(231, 5))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3)
            frmGenerator.udOFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / Parameter_array_GC1100_R6(233, 5))

            ' The current transformer and overcurrent values use rows 234 to 237, and the
            ' calibration, rating and overload values use rows 238 to 243.
            frmGenerator.udCTPri.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) / Parameter_array_GC1100_R6(234, 5))
            ' Row 235 is an action position placed between the primary value and the threshold.
            ' This group therefore reads primary, action, threshold and delay from four
            ' consecutive rows.
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3)
            frmGenerator.udOCTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) / Parameter_array_GC1100_R6(236, 5))
            frmGenerator.udOCDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / Parameter_array_GC1100_R6(237, 5))

            ' Rows 238 to 243 mix numbers and list positions in the order factor, location,
            ' rating, action, threshold and delay.
            frmGenerator.udCTCalibFac.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) / Parameter_array_GC1100_R6(238, 5))
            frmGenerator.cbCTLocation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3)
            frmGenerator.udGenRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) / Parameter_array_GC1100_R6(240, 5))
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3)
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) / Parameter_array_GC1100_R6(242, 5))
            frmGenerator.udOLDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / Parameter_array_GC1100_R6(243, 5))

            ' The load unbalance group at rows 244 to 246 uses the action, threshold and delay
            ' order of the overcurrent group.
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)
            frmGenerator.udLoadUnbalTh1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) / Parameter_array_GC1100_R6(245, 5))
            frmGenerator.udLoadUnbalDelay1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) / Parameter_array_GC1100_R6(246, 5))

            ' Rows 247 and 248 end the generator block, and the mains block begins at row 249.
            frmGenerator.chExtOLTripEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3)
            frmGenerator.udExtOLTripThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / Parameter_array_GC1100_R6(248, 5))

            'Mains
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3)
            ' Rows 250 and 252 are list positions and rows 251 and 253 checkbox states. After the
            ' enable at 249, the first five mains rows therefore alternate between the two kinds.
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3)
            frmMains.chMainsPartialHealthyDetect.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3)

            ' Each mains limit takes three rows: enable, trip level and return level.
            ' Under-voltage starts at 254 and each later limit three rows on, so over-frequency
            ' takes rows 263 to 265.
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3)
            ' Trip and return are scaled separately, and nothing here compares them, so a return
            ' level on the wrong side of its trip level loads without complaint.
            frmMains.udUVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / Parameter_array_GC1100_R6(255, 5))
            frmMains.udUVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / Parameter_array_GC1100_R6(256, 5))

            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3)
            frmMains.udOVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / Parameter_array_GC1100_R6(258, 5))
            frmMains.udOVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / Parameter_array_GC1100_R6(259, 5))

            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3)
            frmMains.udUFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / Parameter_array_GC1100_R6(261, 5))
            frmMains.udUFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / Parameter_array_GC1100_R6(262, 5))

            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3)
            frmMains.udOFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) / Parameter_array_GC1100_R6(264, 5))
            frmMains.udOFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / Parameter_array_GC1100_R6(265, 5))

            'Engine
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3))

            ' The engine block uses rows 266 to 297.
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3)
            ' Row 267 is an enable and row 268 its threshold. The start attempts at row 266 are
            ' the only engine value read without the scale column.
            frmEngine.udDisOilTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / Parameter_array_GC1100_R6(268, 5))
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3)
            ' Rows 269 to 271 are three separate checkboxes, and the time at row 272 is scaled
            ' like the thresholds.
            frmEngine.udPresTranTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) / Parameter_array_GC1100_R6(272, 5))

            frmEngine.udDisFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) / Parameter_array_GC1100_R6(273, 5))
            frmEngine.udDisSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / Parameter_array_GC1100_R6(274, 5))

            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3)
            frmEngine.udChrgAltVoltThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) / Parameter_array_GC1100_R6(276, 5))

            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3)
            frmEngine.udTeeth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) / Parameter_array_GC1100_R6(278, 5))
            frmEngine.udWpointFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) / Parameter_array_GC1100_R6(279, 5))

            ' Under-speed has an enable at row 280, while the over-speed threshold and delay at
            ' rows 283 and 284 follow with no enable row of their own.
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3)
            frmEngine.udUSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / Parameter_array_GC1100_R6(281, 5))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) / Parameter_array_GC1100_R6(282, 5))

            frmEngine.udOSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / Parameter_array_GC1100_R6(283, 5))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / Parameter_array_GC1100_R6(284, 5))

            frmEngine.udOvrSpdLmit2.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) / Parameter_array_GC1100_R6(285, 5))

            ' Each battery group reads action, threshold and delay: low battery from rows 286 to
            ' 288 and high battery from rows 289 to 291.
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3)
            frmEngine.udLowBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) / Parameter_array_GC1100_R6(287, 5))
            frmEngine.udLowBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) / Parameter_array_GC1100_R6(288, 5))
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3)
            frmEngine.udHighBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) / Parameter_array_GC1100_R6(290, 5))
            frmEngine.udHighBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) / Parameter_array_GC1100_R6(291, 5))

            ' Rows 292 to 294 follow the same action, threshold and delay order.
            frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3)
            frmEngine.udCAFailTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) / Parameter_array_GC1100_R6(293, 5))
            frmEngine.udCADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) / Parameter_array_GC1100_R6(294, 5))

            ' Rows 295 to 297 close the engine block with a scaled time, a checkbox and another
            ' scaled value.
            frmEngine.udPHTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) / Parameter_array_GC1100_R6(295, 5))
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3)
            frmEngine.udPHTemp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) / Parameter_array_GC1100_R6(297, 5))

            'Maintenance
            Dim df2 As New System.Globalization.DateTimeFormatInfo()
            ' The service due date is stored as three scaled numbers in rows 300 to 302. They are
            ' joined as text and parsed day first with this pattern. Day 5 and month 3 give
            ' "5/3/…", which reads as 5 March. A fractional value or an impossible day such as 31
            ' in month 2 fails to parse and ends the load.
            df2.ShortDatePattern = "dd/MM/yyyy"
            df2.DateSeparator = "/"
            Dim dayN, monthN, yearN As Double
            Dim StringDate As String
            ' Each part is divided by its own scale entry before the parts are joined. With
            ' divisors of 1, stored values 7 and 9 for day and month give text starting 7/9/,
            ' which parses as 7 September.
            dayN = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) / Parameter_array_GC1100_R6(300, 5))
            monthN = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) / Parameter_array_GC1100_R6(301, 5))
            yearN = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) / Parameter_array_GC1100_R6(302, 5))
            ' The & operator turns each Double into text with the current culture. Whole numbers
            ' become plain digits, so the parser sees only digits and slashes.
            StringDate = dayN & "/" & monthN & "/" & yearN
            ' Parsing goes through df2, so the day-first order holds whatever the user's regional
            ' settings are. The parsed date must also lie within the picker's MinDate and MaxDate,
            ' or the assignment throws.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(StringDate, df2)
            ' The action and hours use rows 298 and 299, which come before the date rows in the
            ' file.
            frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3)
            ' Rows 298 and 299 are read only after the date, so a date that fails to parse stops
            ' the load before these two controls change.
            frmMaintenance.udMnanceHrsValue.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) / Parameter_array_GC1100_R6(299, 5))

            ' The governor uses rows 303 to 330. Set-speed selection is row 312, between the PID
            ' timing rows and the droop row.
            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3)

            frmGovernor.udActSpeed1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) / Parameter_array_GC1100_R6(304, 5))
            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3)
            ' Because row 312 is read here out of row order, a failure in rows 306 to 311 happens
            ' after the set-speed selection has already changed.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3)

            ' Crank boost is taken unscaled.
            frmGovernor.udCrankBoost1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3))
            frmGovernor.udInitLowSpdDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) / Parameter_array_GC1100_R6(307, 5))
            frmGovernor.udInitLowSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) / Parameter_array_GC1100_R6(308, 5))
            frmGovernor.udPidTrigSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) / Parameter_array_GC1100_R6(309, 5))
            frmGovernor.udRampUpTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) / Parameter_array_GC1100_R6(310, 5))
            frmGovernor.udPIDOnTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) / Parameter_array_GC1100_R6(311, 5))

            frmGovernor.udDroop1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) / Parameter_array_GC1100_R6(313, 5))
            ' Rows 314 to 321 and rows 322 to 329 share one eight-value layout: set speed, Kp, Ki,
            ' Kd, dither, GS trigger, load factor and unload factor. The second group is the first
            ' shifted by eight rows, so Ki is 316 in one and 324 in the other.
            frmGovernor.udGenSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) / Parameter_array_GC1100_R6(314, 5))
            ' Gains keep their fraction. With a divisor of 100, a stored 125 loads as 1.25, if the
            ' control's limits allow it.
            frmGovernor.udGenPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) / Parameter_array_GC1100_R6(315, 5))
            frmGovernor.udGenPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) / Parameter_array_GC1100_R6(316, 5))
            frmGovernor.udGenPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) / Parameter_array_GC1100_R6(317, 5))
            frmGovernor.udGenDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) / Parameter_array_GC1100_R6(318, 5))
            frmGovernor.udGenGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) / Parameter_array_GC1100_R6(319, 5))
            frmGovernor.udGenLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) / Parameter_array_GC1100_R6(320, 5))
            frmGovernor.udGenUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) / Parameter_array_GC1100_R6(321, 5))
            frmGovernor.udEngSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) / Parameter_array_GC1100_R6(322, 5))
            frmGovernor.udEngPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) / Parameter_array_GC1100_R6(323, 5))
            frmGovernor.udEngPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) / Parameter_array_GC1100_R6(324, 5))
            frmGovernor.udEngPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) / Parameter_array_GC1100_R6(325, 5))
            frmGovernor.udEngDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) / Parameter_array_GC1100_R6(326, 5))
            frmGovernor.udEngGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) / Parameter_array_GC1100_R6(327, 5))
            frmGovernor.udEngLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) / Parameter_array_GC1100_R6(328, 5))
            frmGovernor.udEngUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / Parameter_array_GC1100_R6(329, 5))
            ' Row 330 ends the governor block, and the names begin at row 332.
            frmGovernor.udRunSteps.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) / Parameter_array_GC1100_R6(330, 5))

            ' Each of the ten name slots is reset to exactly 32 spaces before use. This stops a
            ' previous file's name from surviving, and it gives Remove and Insert a fixed-width
            ' buffer.
            For Ind As Integer = 0 To 9
                ' The literal holds 32 spaces. The 16 used below is half of that width, so the two
                ' must change together.
                Aux_Inputs_Strings32(Ind) = "                                "
            Next
            ' TempString and Pos are reused for all ten slots and overwritten before each read.
            Dim TempString As String
            Dim Pos As Integer
            ' An empty cell gives an empty string, DBNull included, since its ToString is empty.
            ' Pos is then 16, Remove and Insert change nothing, and the slot stays 32 spaces,
            ' which TrimEnd later turns into an empty name.
            TempString = frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3).ToString()
            ' Pos is the start column that centres the name in 32 characters. Dividing with /
            ' gives a Double, which the Integer assignment rounds half to even. A length of 5
            ' gives 2.5, then 2, so Pos is 14. A length of 7 gives 3.5, then 4, so Pos is 12.
            Pos = TempString.Length / 2
            ' For a ten-character name, 10 / 2 is 5, so Pos is 11. The name fills positions 11 to
            ' 20, counted from 0, leaving 11 spaces after it.
            Pos = 16 - Pos
            ' Remove followed by Insert of the same length keeps the slot at 32 characters. A name
            ' longer than 32 characters makes Remove run past the end and throw, which ends the
            ' load.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString().Remove(Pos, TempString.Length)
            ' Insert puts the name into the gap Remove opened, so the slot keeps 32 characters:
            ' Pos spaces, the name, then the remaining spaces.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString().Insert(Pos, TempString)

            ' Rows 332 to 341 hold the ten names in slot order. Each one is centred the same way
            ' as slot 0.
            TempString = frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3).ToString()
            ' A 32-character name gives Pos 0 and fills the slot exactly. A 31-character name
            ' gives 15.5, rounded to 16, so Pos is also 0 and one trailing space remains.
            Pos = TempString.Length / 2
            Pos = 16 - Pos
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString().Remove(Pos, TempString.Length)
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString().Insert(Pos, TempString)

            ' Slot 2, from row 334, becomes the name of digital input C.
            TempString = frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3).ToString()
            Pos = TempString.Length / 2
            Pos = 16 - Pos
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString().Remove(Pos, TempString.Length)
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString().Insert(Pos, TempString)

            TempString = frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3).ToString()
            Pos = TempString.Length / 2
            Pos = 16 - Pos
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString().Remove(Pos, TempString.Length)
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString().Insert(Pos, TempString)

            TempString = frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3).ToString()
            Pos = TempString.Length / 2
            Pos = 16 - Pos
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString().Remove(Pos, TempString.Length)
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString().Insert(Pos, TempString)

            ' Slot 5, from row 337, becomes tbDIFName on the sensor screen.
            TempString = frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3).ToString()
            Pos = TempString.Length / 2
            Pos = 16 - Pos
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString().Remove(Pos, TempString.Length)
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString().Insert(Pos, TempString)

            TempString = frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3).ToString()
            Pos = TempString.Length / 2
            Pos = 16 - Pos
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString().Remove(Pos, TempString.Length)
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString().Insert(Pos, TempString)

            TempString = frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3).ToString()
            Pos = TempString.Length / 2
            Pos = 16 - Pos
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString().Remove(Pos, TempString.Length)
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString().Insert(Pos, TempString)

            ' Slot 8, from row 340, becomes the S4 input's name.
            TempString = frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3).ToString()
            Pos = TempString.Length / 2
            Pos = 16 - Pos
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString().Remove(Pos, TempString.Length)
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString().Insert(Pos, TempString)

            ' Slot 9 uses the same centring, so the profile ID also gets leading spaces when it
            ' has 30 characters or fewer.
            TempString = frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3).ToString()
            Pos = TempString.Length / 2
            Pos = 16 - Pos
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString().Remove(Pos, TempString.Length)
            ' If any name throws, every later slot keeps the 32 spaces from the reset loop. The
            ' array is declared outside this function, so those blanks remain after the call
            ' returns even though the load failed.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString().Insert(Pos, TempString)


            ' TrimEnd strips only the right padding. The leading spaces added by centring stay in
            ' the text box, so "PUMP" shows as 14 spaces followed by "PUMP".
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd
            ' These text boxes are written only after all ten slots are built, so a failure while
            ' building any slot leaves every name box with its earlier text.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd
            ' Slots 5 to 8 name the inputs on the sensor screen rather than the digital input
            ' screen.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd
            ' Slot 6 fills the engine temperature input's name and slot 7 the FLS group's name.
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd
            ' Slot 9, row 341, fills the profile ID rather than an input name.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd

            ' This is reached only when every row above was read and accepted by its control.
            Return True
        Catch ex As Exception
            ' The exception is discarded without a message. The caller sees only False, and the
            ' screens may hold a mix of new and old values.
            Return False
        End Try
    End Function


#End Region

End Module
