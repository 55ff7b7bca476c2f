' Loads one saved configuration into the editing forms. Each value is read from column 3 of a
' fixed row number in the first table of frmMain.FileSavingDataSet, and is written into a control
' on frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains,
' frmEngine, frmMaintenance or frmGovernor. Most numeric rows are divided by
' Parameter_array_1_24(row, 5) before display, so a row number here must match the first index
' used for that row in the array. List choices go straight into SelectedIndex and flags straight
' into CheckState. Text rows 297 to 305 are centred in the shared Aux_Inputs_Strings buffer and
' then trimmed into the name boxes, all inside one Try whose Boolean result reports success.
Partial Module M_1200_R4

    ''' <summary>
    ''' Expects FileSavingDataSet to be loaded already, with at least 306 rows (the highest index
    ''' read is 305) and the value in column 3 of each row. It returns True only when every
    ''' assignment below succeeds, and False on the first one that throws.
    ''' </summary>
    Public Function InitControlsFromXML_1_24() As Boolean
        ' Any exception jumps to the Catch. This includes a missing row, a list index past the end
        ' of a combo, a number outside a NumericUpDown's Minimum..Maximum, or text that won't
        ' convert. Controls set before the failure keep their new values and later ones keep their
        ' old values, so a False result can leave the forms partly loaded.
        Try

            ' Rows 0 to 11 hold the general module settings. A stored list choice becomes
            ' SelectedIndex unchanged, so the item order in each combo must match the numbering
            ' used when the file was saved.
            frmModule.cbPowerOnMode.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3))
            ' A stored flag is cast straight to CheckState, where 0 is Unchecked, 1 is Checked and
            ' 2 is Indeterminate. Any other number is not a valid CheckState, so the control
            ' rejects it and the load ends through the Catch.
            frmModule.chPowerOnLampTest.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3))
            frmModule.chDeepSleepEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3))
            frmModule.chHistogramEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3))
            frmModule.chAutoClearWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3))
            frmModule.cbLanguage.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3))
            ' The stored raw number is divided by its scale and rounded to UInt16 with
            ' round-half-to-even. For example, 125 with a scale of 10 gives 12.5, which rounds to
            ' 12, while 135 gives 13.5, which rounds to 14. A negative quotient overflows UInt16
            ' and the load returns False.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)) / Parameter_array_1_24(6, 5))
            frmModule.chPowerSaveMode.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3))
            frmModule.cbCommMode.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3))
            ' The slave address is assigned as text, so the up-down control parses the number from
            ' its Text rather than from Value.
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)) / Parameter_array_1_24(9, 5))
            frmModule.cbMBBaudrate.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3))
            frmModule.cbParityBit.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3))
            ' Scheduler 1 uses rows 12 to 17. Row 14 is shared: it holds either a week day or a
            ' month day, depending on the occurrence chosen from row 13.
            frmModule.cbSchedEnable1.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3))
            frmModule.cbShedOccur1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3))
            ' The branch tests the item text that the index from row 13 has just selected. For
            ' "Daily", or for any text other than the three listed, row 14 is not read and the
            ' week-day and month-day controls keep their previous values.
            If frmModule.cbShedOccur1.SelectedItem = "Daily" Then
            ElseIf frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                ' For a weekly schedule, row 14 is a list position in the week-day combo and is
                ' used without scaling.
                frmModule.cbSchedulerWeekDay1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3))
            ElseIf frmModule.cbShedOccur1.SelectedItem = "Monthly" Then
                ' For a monthly schedule, row 14 is scaled like other numbers and rounded to
                ' UInt32 before it goes into the month-day up-down.
                frmModule.udSchedulerMonthDay1.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)) / Parameter_array_1_24(14, 5))
            End If
            ' The start time is packed as hours times 100 plus minutes. For example, 1530 splits
            ' into 15 and 30 and shows as 15:30 on the current day. Minutes are not limited to 59:
            ' 1075 gives 10:00 plus 75 minutes, which is 11:15. Hours of 24 or more move the value
            ' onto a later day.
            Dim startTime1 As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)))
            Dim sch_start_hr1 As Integer = CInt(startTime1 \ 100)
            Dim sch_Start_min1 As Integer = CInt(startTime1 Mod 100)
            Dim format1 As New Globalization.DateTimeFormatInfo
            format1.TimeSeparator = ":"
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(sch_start_hr1).AddMinutes(sch_Start_min1)
            ' The duration uses the same packing as the start time, so 230 gives 2 hours and 30
            ' minutes. Each part must then fit the limits of its own up-down control.
            Dim duration1 As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)))
            frmModule.udSchedDurationHrs1.Value = Convert.ToUInt16(duration1 \ 100)
            frmModule.udSchedDurationMins1.Value = Convert.ToUInt16(duration1 Mod 100)
            frmModule.chSchdLoadEn1.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3))

            'scheduler 2
            frmModule.cbSchedEnable2.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3))
            ' Scheduler 2 repeats the scheduler 1 layout six rows later. Rows 18 to 23 hold
            ' enable, occurrence, the shared week-day or month-day row 20, start time, duration
            ' and load enable.
            frmModule.cbShedOccur2.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3))
            If frmModule.cbShedOccur2.SelectedItem = "Daily" Then
            ElseIf frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3))
            ElseIf frmModule.cbShedOccur2.SelectedItem = "Monthly" Then
                frmModule.udSchedulerMonthDay2.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)) / Parameter_array_1_24(20, 5))
            End If
            Dim startTime2 As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)))
            Dim sch_start_hr2 As Integer = CInt(startTime2 \ 100)
            Dim sch_Start_min2 As Integer = CInt(startTime2 Mod 100)
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(sch_start_hr2).AddMinutes(sch_Start_min2)
            Dim duration2 As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)))
            frmModule.udSchedDurationHrs2.Value = Convert.ToUInt16(duration2 \ 100)
            frmModule.udSchedDurationMins2.Value = Convert.ToUInt16(duration2 Mod 100)
            frmModule.chSchdLoadEn2.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3))
            ' Rows 24 to 26 hold the cyclic mode flag and its off and on times, each scaled and
            ' rounded to UInt16 like the contrast.
            frmModule.cbCyclicDGMode.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3))
            frmModule.udCyclicDGModeOff.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)) / Parameter_array_1_24(25, 5))
            frmModule.udCyclicDGModeOn.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)) / Parameter_array_1_24(26, 5))

            ' Digital inputs A to E each take five consecutive rows in this order: source,
            ' polarity, action, activation and delay. A uses rows 27 to 31 and E uses rows 47 to
            ' 51. The source number goes through GetStringFromInteger with 3 and is chosen by item
            ' text rather than position, so the returned string must equal an entry in the list.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3)), 3)
            DigitalInputs.cbDIAPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3))
            DigitalInputs.cbDIAAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3))
            DigitalInputs.cbDIAActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3))
            DigitalInputs.udDIADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) / Parameter_array_1_24(31, 5))

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3)), 3)
            DigitalInputs.cbDIBPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3))
            DigitalInputs.cbDIBAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3))
            DigitalInputs.cbDIBActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3))
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) / Parameter_array_1_24(36, 5))

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3)), 3)
            DigitalInputs.cbDICPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3))
            DigitalInputs.cbDICAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3))
            DigitalInputs.cbDICActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3))
            DigitalInputs.udDICDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) / Parameter_array_1_24(41, 5))

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3)), 3)
            DigitalInputs.cbDIDPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3))
            DigitalInputs.cbDIDAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3))
            DigitalInputs.cbDIDActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3))
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) / Parameter_array_1_24(46, 5))

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3)), 3)
            DigitalInputs.cbDIEPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3))
            DigitalInputs.cbDIEAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3))
            DigitalInputs.cbDIEActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3))
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) / Parameter_array_1_24(51, 5))

            ' Three sensor groups use the same shape as a digital input, with one extra source
            ' index first. LOP uses rows 118 to 123, engine temperature uses rows 52 to 57 and FLS
            ' uses rows 83 to 88. The rows are read out of numeric order, but each assignment
            ' depends only on its own row.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3))
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3)), 3)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3))
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3))
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3))
            InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) / Parameter_array_1_24(123, 5))

            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3))
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3)), 3)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3))
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3))
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3))
            InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) / Parameter_array_1_24(57, 5))

            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3))
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3)), 3)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3))
            InputSensorCalib.cbDIHAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3))
            InputSensorCalib.cbDIHActiv.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3))
            InputSensorCalib.udDIHDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) / Parameter_array_1_24(88, 5))

            ' The protection settings for each sensor follow: engine temperature in rows 58 to 62,
            ' FLS in rows 89 to 97 and LOP in rows 124 to 128. Each group has shutdown and warning
            ' flags, each followed by a scaled threshold.
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3))
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) / Parameter_array_1_24(59, 5))
            InputSensorCalib.chEngineTempWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3))
            InputSensorCalib.udEngineTempWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) / Parameter_array_1_24(61, 5))
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3))
            InputSensorCalib.chFlsShutdownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3))
            InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) / Parameter_array_1_24(90, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3))
            InputSensorCalib.udFuelNotThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) / Parameter_array_1_24(92, 5))
            ' This line has no Convert call. The Object divided by the Double scale gives a Double
            ' through late binding, and that Double is converted implicitly to the up-down's
            ' Value.
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3) / Parameter_array_1_24(93, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3))
            InputSensorCalib.udFuelTheftTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) / Parameter_array_1_24(95, 5))
            InputSensorCalib.cbFuelAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3))
            InputSensorCalib.cbFlsReference.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3))
            InputSensorCalib.chLOPShutDownEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3))
            InputSensorCalib.udLOPShutDownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3) / Parameter_array_1_24(125, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3))
            InputSensorCalib.udLOPWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) / Parameter_array_1_24(127, 5))
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3))

            ' Each calibration table has 10 points stored as adjacent x and y rows. For LOP, point
            ' i uses rows 129+2i and 130+2i, so i = 0 reads rows 129 and 130 and i = 9 reads rows
            ' 147 and 148. Engine temperature uses rows 63 to 82 and FLS uses rows 98 to 117.
            For index As Integer = 0 To 9
                ' X values are shown unscaled and rounded to UInt16 with round-half-to-even. Y
                ' values are divided by the scale of their own row. Both are written as text.
                InputSensorCalib.tbLOPx(index).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(129 + 2 * index).Item(3)))
                InputSensorCalib.tbLOPy(index).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(130 + 2 * index).Item(3)) / Parameter_array_1_24(130 + 2 * index, 5)
                InputSensorCalib.tbETx(index).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(63 + 2 * index).Item(3)))
                InputSensorCalib.tbETy(index).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(64 + 2 * index).Item(3)) / Parameter_array_1_24(64 + 2 * index, 5)
                InputSensorCalib.tbFLSx(index).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(98 + 2 * index).Item(3)))
                InputSensorCalib.tbFLSy(index).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(99 + 2 * index).Item(3)) / Parameter_array_1_24(99 + 2 * index, 5)
            Next

            'OUTPUTS
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3)), 94)
            ' Outputs A to F (A is on the line above) use interleaved rows. The source is at row
            ' 149+2k and the polarity at row 150+2k, for k = 0 (A) to 5 (F), so F reads rows 159
            ' and 160. Sources pass through GetStringFromInteger with 94 and are matched by item
            ' text. Polarities are list positions.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3)), 94)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3)), 94)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3)), 94)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3)), 94)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(CInt(frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3)), 94)
            frmOutputs.cbDOAPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3))
            frmOutputs.cbDOBPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3))
            frmOutputs.cbDOCPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3))
            frmOutputs.cbDODPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3))
            frmOutputs.cbDOEPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3))
            frmOutputs.cbDOFPol.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(160).Item(3))

            'TIMERS
            frmTimers.udCrankTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(161).Item(3) / Parameter_array_1_24(161, 5))
            ' The timers read rows 161 to 177, and each one is divided by the scale of its own
            ' row. For example, a stored 150 with a scale of 10 shows as 15.
            frmTimers.udCrankRest.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(162).Item(3) / Parameter_array_1_24(162, 5))
            frmTimers.udManStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(163).Item(3) / Parameter_array_1_24(163, 5))
            frmTimers.udAutoStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(164).Item(3) / Parameter_array_1_24(164, 5))
            frmTimers.udMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(165).Item(3) / Parameter_array_1_24(165, 5))
            frmTimers.udMainsTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(166).Item(3) / Parameter_array_1_24(166, 5))
            frmTimers.udGenTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(167).Item(3) / Parameter_array_1_24(167, 5))
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(168).Item(3) / Parameter_array_1_24(168, 5))
            frmTimers.udReturnDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(169).Item(3) / Parameter_array_1_24(169, 5))
            frmTimers.udCoolTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(170).Item(3) / Parameter_array_1_24(170, 5))
            ' Stop-solenoid time reads row 172 and fail-to-stop time reads row 171, the reverse of
            ' their order on the form. Any change to the row layout must keep each control paired
            ' with its own row.
            frmTimers.udStopSol.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(172).Item(3) / Parameter_array_1_24(172, 5))
            frmTimers.udFailStop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(171).Item(3) / Parameter_array_1_24(171, 5))
            frmTimers.udTransTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(173).Item(3) / Parameter_array_1_24(173, 5))
            frmTimers.udPowerSave.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(174).Item(3) / Parameter_array_1_24(174, 5))
            frmTimers.udPageDisplay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(175).Item(3) / Parameter_array_1_24(175, 5))
            frmTimers.udDeepSleep.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(176).Item(3) / Parameter_array_1_24(176, 5))
            frmTimers.udAudAlarm.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(177).Item(3) / Parameter_array_1_24(177, 5))

            'PROTECTIONS
            'GENERATOR
            If frmMain.FileSavingDataSet.Tables(0).Rows(178).Item(3) = 1 Then
                ' Row 178 equal to 1 selects Yes. Any other number, including 0, selects No. Both
                ' radio buttons are set explicitly, so the pair always ends with exactly one
                ' checked.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If

            ' Rows 179 to 185 hold the generator's pole count, AC system, rated load voltage and
            ' frequency, phase-rotation check with its action, and the auto-transfer flag.
            frmGenerator.cbPoles.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(179).Item(3))
            frmGenerator.cbACSys.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3))
            frmGenerator.udLoadVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3) / Parameter_array_1_24(181, 5))
            frmGenerator.udLoadFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3) / Parameter_array_1_24(182, 5))
            frmGenerator.chAltPhRevDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3))
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3))
            frmGenerator.cbLMAutoLoadTfr.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3))

            ' The voltage and frequency protections come in flag-and-threshold row pairs.
            ' Under-voltage shutdown uses rows 186 and 187 and its warning uses rows 188 and 189;
            ' over-voltage uses rows 190 to 193, under-frequency rows 194 to 197 and
            ' over-frequency rows 198 to 201. As an example, a stored 2300 with a scale of 10
            ' shows as 230.
            frmGenerator.chUVShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3))
            frmGenerator.udUVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3) / Parameter_array_1_24(187, 5))
            frmGenerator.chUVWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3))
            frmGenerator.udUVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3) / Parameter_array_1_24(189, 5))
            frmGenerator.chOVShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3))
            frmGenerator.udOVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3) / Parameter_array_1_24(191, 5))
            frmGenerator.chOVWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3))
            frmGenerator.udOVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_array_1_24(193, 5))
            frmGenerator.chUFShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3))
            frmGenerator.udUFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_array_1_24(195, 5))
            frmGenerator.chUFWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3))
            frmGenerator.udUFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_array_1_24(197, 5))
            frmGenerator.chOFShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3))
            frmGenerator.udOFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / Parameter_array_1_24(199, 5))
            frmGenerator.chOFWar.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3))
            frmGenerator.udOFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_array_1_24(201, 5))
            frmGenerator.udCTPri.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / Parameter_array_1_24(202, 5))

            ' Overcurrent uses rows 203 to 205 for action, threshold and delay, followed by the CT
            ' factor, CT location and generator rating in rows 206 to 208. Overload uses rows 209
            ' to 211, load unbalance rows 212 to 214 and external overload trip rows 215 and 216.
            frmGenerator.cbOCAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3))
            frmGenerator.udOCTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) / Parameter_array_1_24(204, 5))
            frmGenerator.udOCDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) / Parameter_array_1_24(205, 5))
            frmGenerator.udCTCalibFac.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / Parameter_array_1_24(206, 5))
            frmGenerator.cbCTLocation.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3))
            frmGenerator.udGenRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / Parameter_array_1_24(208, 5))

            frmGenerator.cbOLAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3))
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) / Parameter_array_1_24(210, 5))
            frmGenerator.udOLDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3) / Parameter_array_1_24(211, 5))

            frmGenerator.cbLoadUnbalAction1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3))
            frmGenerator.udLoadUnbalTh1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) / Parameter_array_1_24(213, 5))
            frmGenerator.udLoadUnbalDelay1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / Parameter_array_1_24(214, 5))

            frmGenerator.chExtOLTripEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3))
            frmGenerator.udExtOLTripThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3) / Parameter_array_1_24(216, 5))

            'MAINS
            frmMains.chMainsMonEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3))
            ' The mains settings use rows 217 to 232. After the monitoring, system and
            ' phase-rotation rows, each of the four limits has an enable flag, a trip level and a
            ' return level, each level scaled separately.
            frmMains.cbMainsSys11.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3))
            frmMains.cbMainsPhRevDetection.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3))
            frmMains.cbMainsPhaseRotAct.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3))
            frmMains.chUVEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3))
            frmMains.udUVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3) / Parameter_array_1_24(222, 5))
            frmMains.udUVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) / Parameter_array_1_24(223, 5))
            frmMains.chOVEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3))
            frmMains.udOVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) / Parameter_array_1_24(225, 5))
            frmMains.udOVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3) / Parameter_array_1_24(226, 5))
            frmMains.chUFEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3))
            frmMains.udUFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3) / Parameter_array_1_24(228, 5))
            frmMains.udUFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) / Parameter_array_1_24(229, 5))
            frmMains.chOFEnable.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3))
            frmMains.udOFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / Parameter_array_1_24(231, 5))
            frmMains.udOFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3) / Parameter_array_1_24(232, 5))

            'ENGINE
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3))
            ' The engine section starts at row 233. Start attempts are the only value in this
            ' group shown without dividing by a scale. Rows 234 to 241 cover the oil-pressure and
            ' disconnect settings.
            frmEngine.chDisOil.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3))
            frmEngine.udDisOilTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3) / Parameter_array_1_24(235, 5))

            frmEngine.chPresMonStartSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3))
            frmEngine.chPresMonStartSensor.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3))
            frmEngine.chDisOilSwitch.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3))
            frmEngine.udPresTranTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3) / Parameter_array_1_24(239, 5))
            frmEngine.udDisFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) / Parameter_array_1_24(240, 5))
            frmEngine.udDisSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3) / Parameter_array_1_24(241, 5))

            frmEngine.cbChrgAltVolten.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3))
            frmEngine.udChrgAltVoltThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / Parameter_array_1_24(243, 5))

            ' Row 244 selects the speed source as a list position. Rows 245 to 251 hold the tooth
            ' count and the under-speed and over-speed thresholds and delays.
            frmEngine.cbEngineSpeed.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3))
            frmEngine.udTeeth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) / Parameter_array_1_24(245, 5))
            frmEngine.chUSShut.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3))
            frmEngine.udUSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3) / Parameter_array_1_24(247, 5))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / Parameter_array_1_24(248, 5))
            frmEngine.udOSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3) / Parameter_array_1_24(249, 5))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3) / Parameter_array_1_24(250, 5))
            frmEngine.udOvrSpdLmit2.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3) / Parameter_array_1_24(251, 5))

            ' Low battery, high battery and the charge alternator each use an action, threshold
            ' and delay triple in rows 252 to 260. The preheat time, flag and temperature follow
            ' in rows 261 to 263.
            frmEngine.cbLowBatAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3))
            frmEngine.udLowBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3) / Parameter_array_1_24(253, 5))
            frmEngine.udLowBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3) / Parameter_array_1_24(254, 5))

            frmEngine.cbHighBatAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3))
            frmEngine.udHighBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / Parameter_array_1_24(256, 5))
            frmEngine.udHighBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3) / Parameter_array_1_24(257, 5))

            frmEngine.cbCAAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3))
            frmEngine.udCAFailTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / Parameter_array_1_24(259, 5))
            frmEngine.udCADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3) / Parameter_array_1_24(260, 5))

            frmEngine.udPHTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / Parameter_array_1_24(261, 5))
            frmEngine.chPHTempEn.CheckState = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3))
            frmEngine.udPHTemp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3) / Parameter_array_1_24(263, 5))
            'MAINTENANCE
            Dim format As New Globalization.DateTimeFormatInfo
            ' This format gives day-first parsing with "/" as the separator. It is used only to
            ' read the service due date that is built below.
            format.ShortDatePattern = "dd/MM/yyyy"
            format.DateSeparator = "/"

            ' The due date is stored as three scaled numbers in rows 266 to 268 and joined with
            ' "/". For example, day 5 and month 3 give "5/3/" followed by the year, which parses
            ' day first. A part that is not a whole number prints with a fraction, cannot be
            ' parsed, and makes the load return False.
            Dim date_day As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3) / Parameter_array_1_24(266, 5))
            Dim date_month As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3) / Parameter_array_1_24(267, 5))
            Dim date_year As Double = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / Parameter_array_1_24(268, 5))
            Dim date_string As String = date_day & "/" & date_month & "/" & date_year
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(date_string, format)
            ' Rows 264 and 265 hold the maintenance action and hour count. They are read after the
            ' date rows because the date is built first.
            frmMaintenance.cbMnanceAction.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3))
            frmMaintenance.udMnanceHrsValue.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / Parameter_array_1_24(265, 5))

            'GOVERNOR
            frmGovernor.cbGovActApp.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3))
            ' The governor settings use rows 269 to 295. Set-speed selection reads row 277 out of
            ' sequence, and crank boost in row 272 is shown without scaling.
            frmGovernor.udActSpeed1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3) / Parameter_array_1_24(270, 5))
            frmGovernor.cbActDir1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3))
            frmGovernor.cbSetSpeedSel1.SelectedIndex = CInt(frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3))
            frmGovernor.udCrankBoost1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3))
            frmGovernor.udInitLowSpdDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) / Parameter_array_1_24(273, 5))
            frmGovernor.udInitLowSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / Parameter_array_1_24(274, 5))
            frmGovernor.udPidTrigSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3) / Parameter_array_1_24(275, 5))
            frmGovernor.udRampUpTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) / Parameter_array_1_24(276, 5))
            ' The generator set (rows 279 to 286) and the engine set (rows 287 to 294) use the
            ' same eight-row order: set speed, Kp, Ki, Kd, dither, trigger, load factor and unload
            ' factor. For example, a stored 150 with a scale of 100 shows as 1.5.
            frmGovernor.udDroop1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) / Parameter_array_1_24(278, 5))
            frmGovernor.udGenSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) / Parameter_array_1_24(279, 5))
            frmGovernor.udGenPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3) / Parameter_array_1_24(280, 5))
            frmGovernor.udGenPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / Parameter_array_1_24(281, 5))
            frmGovernor.udGenPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) / Parameter_array_1_24(282, 5))
            frmGovernor.udGenDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / Parameter_array_1_24(283, 5))
            frmGovernor.udGenGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / Parameter_array_1_24(284, 5))
            frmGovernor.udGenLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) / Parameter_array_1_24(285, 5))
            frmGovernor.udGenUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3) / Parameter_array_1_24(286, 5))
            frmGovernor.udEngSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) / Parameter_array_1_24(287, 5))
            frmGovernor.udEngPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) / Parameter_array_1_24(288, 5))
            frmGovernor.udEngPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3) / Parameter_array_1_24(289, 5))
            frmGovernor.udEngPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) / Parameter_array_1_24(290, 5))
            frmGovernor.udEngDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) / Parameter_array_1_24(291, 5))
            frmGovernor.udEngGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3) / Parameter_array_1_24(292, 5))
            frmGovernor.udEngLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) / Parameter_array_1_24(293, 5))
            frmGovernor.udEngUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) / Parameter_array_1_24(294, 5))
            frmGovernor.udRunSteps.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) / Parameter_array_1_24(295, 5))

            ' Each of the nine name slots is reset to 20 spaces. This gives the centring below a
            ' fixed-width buffer and clears any name left from an earlier load.
            For i As Integer = 0 To 8
                Aux_Inputs_Strings(i) = "                    "
            Next
            ' Write load in identifier strings
            Dim aux_strToShow As String
            Dim aux_len As Integer

            ' A name of length L is centred in the 20-space buffer starting at 10 - CInt(L / 2). L
            ' spaces are removed there and the name is inserted, which keeps the length at 20. For
            ' L = 5, CInt(2.5) is 2, so the buffer holds 8 spaces, the name, then 7 spaces. An
            ' empty name leaves only spaces. A name of 21 or more characters makes Remove run past
            ' the end and the load returns False.
            aux_strToShow = frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3).ToString
            aux_len = CInt(aux_strToShow.Length / 2)
            aux_len = 10 - aux_len
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(aux_len, aux_strToShow.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(aux_len, aux_strToShow)

            ' Rows 298 to 305 go through the same centring into slots 1 to 8 in order.
            aux_strToShow = frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3).ToString
            aux_len = CInt(aux_strToShow.Length / 2)
            aux_len = 10 - aux_len
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(aux_len, aux_strToShow.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(aux_len, aux_strToShow)

            aux_strToShow = frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3).ToString
            aux_len = CInt(aux_strToShow.Length / 2)
            aux_len = 10 - aux_len
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(aux_len, aux_strToShow.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(aux_len, aux_strToShow)

            aux_strToShow = frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3).ToString
            aux_len = CInt(aux_strToShow.Length / 2)
            aux_len = 10 - aux_len
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(aux_len, aux_strToShow.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(aux_len, aux_strToShow)

            aux_strToShow = frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3).ToString
            aux_len = CInt(aux_strToShow.Length / 2)
            aux_len = 10 - aux_len
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(aux_len, aux_strToShow.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(aux_len, aux_strToShow)

            aux_strToShow = frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3).ToString
            aux_len = CInt(aux_strToShow.Length / 2)
            aux_len = 10 - aux_len
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(aux_len, aux_strToShow.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(aux_len, aux_strToShow)

            aux_strToShow = frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3).ToString
            aux_len = CInt(aux_strToShow.Length / 2)
            aux_len = 10 - aux_len
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(aux_len, aux_strToShow.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(aux_len, aux_strToShow)

            aux_strToShow = frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3).ToString
            aux_len = CInt(aux_strToShow.Length / 2)
            aux_len = 10 - aux_len
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(aux_len, aux_strToShow.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(aux_len, aux_strToShow)

            aux_strToShow = frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3).ToString
            aux_len = CInt(aux_strToShow.Length / 2)
            aux_len = 10 - aux_len
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(aux_len, aux_strToShow.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(aux_len, aux_strToShow)

            'get generator aux input names
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            ' TrimEnd removes only the trailing padding, so the leading spaces from centring stay
            ' in each box; a 5-character name shows after 8 spaces. Slots 0 to 4 fill digital
            ' inputs A to E, with A on the line above. Slots 5 to 7 fill the three
            ' InputSensorCalib name boxes.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()

            ' Slot 8 becomes the profile id with the same padding rules as the input names.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()


            ' This line is reached only when every row above was read and accepted by its control.
            Return True
        Catch ex As Exception
            ' The exception is discarded and nothing is rolled back. The caller learns only that
            ' loading failed, and the forms keep whatever values were set before the failure.
            Return False
        End Try

    End Function
End Module
