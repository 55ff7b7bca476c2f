' Copies one saved GC500 R3 configuration from the first table of frmMain.FileSavingDataSet into
' the controls of several settings forms. Each setting sits at a fixed row and is read from column
' 3, so the table's row layout is the contract between this loader and whatever filled the table.
' Most numeric values are divided by column 5 of the matching Parameter_array_GC500_R3 row before
' they are shown. Combo selections must be set before the branches that test them, because those
' branches decide which rows are read. The function returns True when every step succeeds and
' False on the first exception, and it leaves the module-level Aux_Inputs_Strings32 array holding
' the padded input names.
Imports System.IO.Ports
Imports System.Math
Partial Module M_GC500__R3
    ''' <summary>
    ''' Works in one pass from top to bottom, with no validation before any assignment. The Boolean
    ''' result is the only sign of failure, so the caller has to check it. Controls set before a
    ''' failing step keep their new values; nothing is rolled back.
    ''' </summary>
    Public Function InitControlsFromXML_GC500_R3() As Boolean
        ' Any exception inside ends the load at that step. Examples are a missing row, a value
        ' that cannot be converted, an index outside a combo's item list, or a NumericUpDown Value
        ' outside its Minimum and Maximum. In each case the function returns False.
        Try
            'Module Identfications
            frmModule.cbPowerOnMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(0).Item(3)
            ' The stored integer is assigned straight to CheckState through the CheckState enum
            ' values: 0 is Unchecked, 1 is Checked and 2 is Indeterminate. Any other number still
            ' reaches the property, which then rejects it and raises an exception.
            frmModule.chPowerOnLampTest.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(1).Item(3)
            frmModule.chDeepSleepEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(2).Item(3)
            frmModule.chHistogramEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(3).Item(3)
            frmModule.chAutoClearWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(4).Item(3)
            frmModule.cbLanguage.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(5).Item(3)
            ' The raw value is divided by its scale factor, and Convert.ToUInt16 rounds the result
            ' to the nearest integer, with halves going to even. For example, a stored 125 with a
            ' factor of 10 gives 12.5, which becomes 12. A negative result, or one above 65535,
            ' raises an exception.
            frmModule.udContrast.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(6).Item(3)) / Parameter_array_GC500_R3(6, 5))
            frmModule.chPowerSaveMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(7).Item(3)
            frmModule.cbCommMode.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(8).Item(3)
            ' This line sets Text instead of Value, so no Minimum or Maximum check happens at this
            ' point. The control validates the text only when it later parses it.
            frmModule.udMBSlave.Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(9).Item(3)) / Parameter_array_GC500_R3(9, 5))
            frmModule.cbMBBaudrate.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(10).Item(3)
            frmModule.cbParityBit.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(11).Item(3)


            'Scheduler  #1
            frmModule.cbSchedEnable1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(12).Item(3)
            ' This selection has to be set before the If below, because that test reads
            ' SelectedItem to decide how row 14 is read.
            frmModule.cbShedOccur1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(13).Item(3)

            ' Row 14 holds two kinds of value, a weekday index or a month day, depending on the
            ' occurrence chosen. An item other than the three names tested here sets neither
            ' control.
            If frmModule.cbShedOccur1.SelectedItem = "Daily" Then

                ' With Daily, row 14 is not read at all, and the month-day control is forced to 1.
                ' The weekday combo keeps whatever it showed before.
                frmModule.udSchedulerMonthDay1.Value = 1

            ElseIf frmModule.cbShedOccur1.SelectedItem = "Weekly" Then

                ' With Weekly, row 14 is used as a raw combo index with no scaling.
                frmModule.cbSchedulerWeekDay1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)

            ElseIf frmModule.cbShedOccur1.SelectedItem = "Monthly" Then

                ' With Monthly, row 14 is scaled like other numeric settings and rounded by
                ' Convert.ToUInt32 before it becomes the day number.
                frmModule.udSchedulerMonthDay1.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(14).Item(3)) / Parameter_array_GC500_R3(14, 5))

            End If

            ' The start time is stored as one number of the form hours × 100 + minutes. It is read
            ' without any scale factor.
            Dim schedulerStartTime1Temp As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(15).Item(3)))
            ' Integer division by 100 gives the hours and Mod 100 gives the minutes. For example,
            ' 1430 splits into 14 hours and 30 minutes.
            Dim schedulerStartHrs1 As Integer = schedulerStartTime1Temp \ 100
            Dim schedulerStartMins1 As Integer = schedulerStartTime1Temp Mod 100
            Dim myDateTimeFormatInfo As New System.Globalization.DateTimeFormatInfo
            myDateTimeFormatInfo.TimeSeparator = ":"

            ' The time is built on today's date by adding the hours and minutes. Only the
            ' time-of-day part carries meaning, and minutes above 59 would roll over into the next
            ' hour.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(schedulerStartHrs1).AddMinutes(schedulerStartMins1)

            ' The duration uses the same hours × 100 + minutes layout as the start time. For
            ' example, 230 gives 2 hours and 30 minutes in the two up-down controls.
            Dim schedDurationtime1Temp As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(16).Item(3)))
            frmModule.udSchedDurationHrs1.Value = Convert.ToUInt16(schedDurationtime1Temp \ 100)
            frmModule.udSchedDurationMins1.Value = Convert.ToUInt16(schedDurationtime1Temp Mod 100)
            frmModule.chSchdLoadEn1.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(17).Item(3)

            'Scheduler  #2
            frmModule.cbSchedEnable2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(18).Item(3)
            ' Scheduler 2 repeats scheduler 1 at rows 18 to 23. Its occurrence row, 19, must be
            ' set before the test below.
            frmModule.cbShedOccur2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(19).Item(3)

            ' Row 20 plays the same double role for scheduler 2 that row 14 plays for scheduler 1.
            If frmModule.cbShedOccur2.SelectedItem = "Daily" Then

                frmModule.udSchedulerMonthDay2.Value = 1

            ElseIf frmModule.cbShedOccur2.SelectedItem = "Weekly" Then

                frmModule.cbSchedulerWeekDay2.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)

            ElseIf frmModule.cbShedOccur2.SelectedItem = "Monthly" Then

                frmModule.udSchedulerMonthDay2.Value = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(20).Item(3)) / Parameter_array_GC500_R3(20, 5))

            End If

            ' This start time is decoded with the same hours × 100 + minutes split as scheduler 1,
            ' so 0815 would give 8:15.
            Dim schedulerStartTime2Temp As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(21).Item(3)))
            Dim schedulerStartHrs2 As Integer = schedulerStartTime2Temp \ 100
            Dim schedulerStartMins2 As Integer = schedulerStartTime2Temp Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(schedulerStartHrs2).AddMinutes(schedulerStartMins2)

            ' The hours × 100 + minutes split is applied to the duration as well, so 45 gives 0
            ' hours and 45 minutes.
            Dim schedDurationtime2Temp As UInt32 = Convert.ToUInt32(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(22).Item(3)))
            frmModule.udSchedDurationHrs2.Value = Convert.ToUInt16(schedDurationtime2Temp \ 100)
            frmModule.udSchedDurationMins2.Value = Convert.ToUInt16(schedDurationtime2Temp Mod 100)

            frmModule.chSchdLoadEn2.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(23).Item(3)
            ' Rows 24 to 26 hold the cyclic mode flag and its two scaled time values.
            frmModule.cbCyclicDGMode.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(24).Item(3)
            frmModule.udCyclicDGModeOff.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(25).Item(3)) / Parameter_array_GC500_R3(25, 5))
            frmModule.udCyclicDGModeOn.Value = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(26).Item(3)) / Parameter_array_GC500_R3(26, 5))

            'Inputs/Outputs('''''''''
            'Digital Input A

            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(27).Item(3), 16)
            ' Each digital input, A to E, takes five consecutive rows: source, polarity, action,
            ' activation and delay. Input A uses rows 27 to 31. Polarity, action and activation
            ' are stored directly as combo indexes.
            DigitalInputs.cbDIAPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(28).Item(3)
            DigitalInputs.cbDIAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(29).Item(3)
            DigitalInputs.cbDIAActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(30).Item(3)
            DigitalInputs.udDIADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(31).Item(3) / Parameter_array_GC500_R3(31, 5))

            'Digital Input B
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(32).Item(3), 16)
            ' Input B occupies rows 32 to 36, with the same five-row layout as input A.
            DigitalInputs.cbDIBPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(33).Item(3)
            DigitalInputs.cbDIBAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(34).Item(3)
            DigitalInputs.cbDIBActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(35).Item(3)
            DigitalInputs.udDIBDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(36).Item(3) / Parameter_array_GC500_R3(36, 5))

            'Digital Input C
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(37).Item(3), 16)
            ' Input C occupies rows 37 to 41.
            DigitalInputs.cbDICPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(38).Item(3)
            DigitalInputs.cbDICAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(39).Item(3)
            DigitalInputs.cbDICActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(40).Item(3)
            DigitalInputs.udDICDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(41).Item(3) / Parameter_array_GC500_R3(41, 5))

            'Digital Input D
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(42).Item(3), 16)
            ' Input D occupies rows 42 to 46.
            DigitalInputs.cbDIDPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(43).Item(3)
            DigitalInputs.cbDIDAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(44).Item(3)
            DigitalInputs.cbDIDActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(45).Item(3)
            DigitalInputs.udDIDDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(46).Item(3) / Parameter_array_GC500_R3(46, 5))

            'Digital Input E
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(47).Item(3), 16)
            ' Input E occupies rows 47 to 51.
            DigitalInputs.cbDIEPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(48).Item(3)
            DigitalInputs.cbDIEAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(49).Item(3)
            DigitalInputs.cbDIEActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(50).Item(3)
            DigitalInputs.udDIEDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(51).Item(3) / Parameter_array_GC500_R3(51, 5))

            'LOP
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(118).Item(3)
            ' These are rows 118 to 123. They are read ahead of lower-numbered rows, which works
            ' because every setting is fetched by explicit row index and not in sequence.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(119).Item(3), 16)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(120).Item(3)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(121).Item(3)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(122).Item(3)
            ' The delay is scaled with the factor of its own row, 123, following the same pattern
            ' as the other inputs.
            InputSensorCalib.udLOPResistiveDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(123).Item(3) / Parameter_array_GC500_R3(123, 5))

            'Head Water Temperature Protection
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(52).Item(3)
            ' The engine-temperature input uses rows 52 to 57: an analog source index, followed by
            ' the same five-field digital layout.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(53).Item(3), 16)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(54).Item(3)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(55).Item(3)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(56).Item(3)
            InputSensorCalib.udEngineTempDIDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(57).Item(3) / Parameter_array_GC500_R3(57, 5))

            'Fuel Level
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(83).Item(3)
            ' The fuel-level input uses rows 83 to 88 in the same way: an analog source index,
            ' then the five digital fields.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(84).Item(3), 16)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(85).Item(3)
            InputSensorCalib.cbDIHAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(86).Item(3)
            InputSensorCalib.cbDIHActiv.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(87).Item(3)
            InputSensorCalib.udDIHDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(88).Item(3) / Parameter_array_GC500_R3(88, 5))


            'S4 Sensor
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(149).Item(3)
            ' Row 149, set just above, selects the S4 sensor type. That selection also decides
            ' which branch fills the S4 calibration table further down, so it must be set before
            ' that branch runs.
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(150).Item(3), 16)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(151).Item(3)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(152).Item(3)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(153).Item(3)
            ' This delay is assigned with no scale factor, unlike the delays of the other inputs.
            InputSensorCalib.udS4DigitalInputDelay.Value = frmMain.FileSavingDataSet.Tables(0).Rows(154).Item(3)
            InputSensorCalib.chS4ShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(155).Item(3)
            InputSensorCalib.udS4ShutdownThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(156).Item(3) / Parameter_array_GC500_R3(125, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(157).Item(3)
            InputSensorCalib.udS4WarningThreshold.Value = frmMain.FileSavingDataSet.Tables(0).Rows(158).Item(3) / Parameter_array_GC500_R3(127, 5)
            ' The S4 settings run from row 149 to row 159. Rows 160 to 179 are left for its
            ' calibration pairs.
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(159).Item(3)

            'Engine Temperature
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(58).Item(3)
            ' The engine-temperature thresholds sit at rows 58 to 62, directly before that
            ' sensor's calibration pairs.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(59).Item(3) / Parameter_array_GC500_R3(59, 5))
            InputSensorCalib.chEngineTempWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(60).Item(3)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(61).Item(3) / Parameter_array_GC500_R3(61, 5))
            ' This circuit-fault action is a plain combo index from row 62.
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(62).Item(3)

            'Fuel Level Sensor
            InputSensorCalib.chFlsShutdownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(89).Item(3)
            ' The fuel settings run from row 89 to row 97: shutdown, warning, capacity, theft
            ' alarm, action and reference.
            InputSensorCalib.udFuelShutThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(90).Item(3) / Parameter_array_GC500_R3(90, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(91).Item(3)
            InputSensorCalib.udFuelNotThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(92).Item(3) / Parameter_array_GC500_R3(92, 5))
            InputSensorCalib.udFuelCap.Value = frmMain.FileSavingDataSet.Tables(0).Rows(93).Item(3) / Parameter_array_GC500_R3(93, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(94).Item(3)
            InputSensorCalib.udFuelTheftTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(95).Item(3) / Parameter_array_GC500_R3(95, 5))
            InputSensorCalib.cbFuelAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(96).Item(3)
            InputSensorCalib.cbFlsReference.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(97).Item(3)

            'Lube Oil Pressue
            InputSensorCalib.chLOPShutDownEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(124).Item(3)
            ' These are the oil-pressure shutdown and warning settings at rows 124 to 128, read
            ' after the sensor source rows 118 to 123.
            InputSensorCalib.udLOPShutDownThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(125).Item(3) / Parameter_array_GC500_R3(125, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(126).Item(3)
            InputSensorCalib.udLOPWarningThreshold.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(127).Item(3) / Parameter_array_GC500_R3(127, 5))
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(128).Item(3)

            'Calibration of resistive inputs
            For Index As Integer = 0 To 9
                ' Each curve is stored as ten alternating x,y row pairs. The oil-pressure curve
                ' starts at row 129, the engine-temperature curve at row 63 and the fuel-level
                ' curve at row 98. For example, Index 3 reads rows 135 and 136 for oil pressure.
                InputSensorCalib.tbLOPx(Index).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(129 + Index * 2).Item(3)))
                ' The y value is divided by the scale factor of its own row. The x value on the
                ' line above is only rounded to UInt16. Both are shown as text.
                InputSensorCalib.tbLOPy(Index).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(130 + Index * 2).Item(3)) / Parameter_array_GC500_R3(130 + Index * 2, 5)
                ' The engine-temperature pairs cover rows 63 to 82, so the last pair (Index 9) is
                ' rows 81 and 82.
                InputSensorCalib.tbETx(Index).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(63 + Index * 2).Item(3)))
                InputSensorCalib.tbETy(Index).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(64 + Index * 2).Item(3)) / Parameter_array_GC500_R3(64 + Index * 2, 5)
                ' The fuel-level pairs cover rows 98 to 117, so the last pair (Index 9) is rows
                ' 116 and 117.
                InputSensorCalib.tbFLSx(Index).Text = Convert.ToUInt16(Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(98 + Index * 2).Item(3)))
                InputSensorCalib.tbFLSy(Index).Text = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(99 + Index * 2).Item(3)) / Parameter_array_GC500_R3(99 + Index * 2, 5)
            Next

            ' The branch depends on the exact item text, so renaming a combo item changes which
            ' path runs here. The S4 pairs use rows 160 to 179.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                For Index As Integer = 0 To 9
                    ' In this mode both x and y are divided by the scale factor of their own row,
                    ' and the quotient is turned into text. Index 0 uses rows 160 and 161.
                    InputSensorCalib.tbS4x(Index).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(160 + Index * 2).Item(3) / Parameter_array_GC500_R3(160 + Index * 2, 5)).ToString
                    InputSensorCalib.tbS4y(Index).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(161 + Index * 2).Item(3) / Parameter_array_GC500_R3(161 + Index * 2, 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For Index As Integer = 0 To 9
                    ' In this mode x is divided by a fixed 10, not by the table's factor. For
                    ' example, a stored 25 shows as "2.5".
                    InputSensorCalib.tbS4x(Index).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(160 + Index * 2).Item(3) / 10)
                    InputSensorCalib.tbS4y(Index).Text = (frmMain.FileSavingDataSet.Tables(0).Rows(161 + Index * 2).Item(3) / Parameter_array_GC500_R3(161 + Index * 2, 5)).ToString
                Next
            Else
                ' For any other sensor type, the stored rows are ignored. All ten points are
                ' filled with the constants 4 and 10.
                For Index As Integer = 0 To 9
                    InputSensorCalib.tbS4x(Index).Text = 4
                    InputSensorCalib.tbS4y(Index).Text = 10
                Next
            End If

            'Relay Outputs
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(180).Item(3), 119)
            ' The output sources sit at even rows from 180 to 190, and each one is paired with its
            ' polarity in the next odd row. The sources are chosen by item text from
            ' GetStringFromInteger, not by index.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(182).Item(3), 119)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(184).Item(3), 119)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(186).Item(3), 119)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(188).Item(3), 119)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(frmMain.FileSavingDataSet.Tables(0).Rows(190).Item(3), 119)

            ' The polarities are the odd rows from 181 to 191, each set directly as a combo index.
            frmOutputs.cbDOAPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(181).Item(3)
            frmOutputs.cbDOBPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(183).Item(3)
            frmOutputs.cbDOCPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(185).Item(3)
            frmOutputs.cbDODPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(187).Item(3)
            frmOutputs.cbDOEPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(189).Item(3)
            frmOutputs.cbDOFPol.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(191).Item(3)

            'Timers('''''''''''''''''''''
            frmTimers.udCrankTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(192).Item(3) / Parameter_array_GC500_R3(192, 5))
            ' The timers use rows 192 to 209, and every one is scaled by its own row's factor.
            ' udCrankTime, just above, is row 192.
            frmTimers.udCrankRest.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(193).Item(3) / Parameter_array_GC500_R3(193, 5))
            frmTimers.udManStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(194).Item(3) / Parameter_array_GC500_R3(194, 5))
            frmTimers.udAutoStartDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(195).Item(3) / Parameter_array_GC500_R3(195, 5))
            frmTimers.udMonOn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(196).Item(3) / Parameter_array_GC500_R3(196, 5))
            frmTimers.udMainsTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(197).Item(3) / Parameter_array_GC500_R3(197, 5))
            frmTimers.udGenTrans.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(198).Item(3) / Parameter_array_GC500_R3(198, 5))
            frmTimers.udWarmUpDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(199).Item(3) / Parameter_array_GC500_R3(199, 5))
            frmTimers.udReturnDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(200).Item(3) / Parameter_array_GC500_R3(200, 5))
            frmTimers.udCoolTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(201).Item(3) / Parameter_array_GC500_R3(201, 5))
            ' The stop and fail-stop timers read rows 203 and 202 in that order, so this pair does
            ' not follow the control order.
            frmTimers.udStopSol.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(203).Item(3) / Parameter_array_GC500_R3(203, 5))
            frmTimers.udFailStop.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(202).Item(3) / Parameter_array_GC500_R3(202, 5))
            frmTimers.udTransTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(204).Item(3) / Parameter_array_GC500_R3(204, 5))
            frmTimers.udPowerSave.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(205).Item(3) / Parameter_array_GC500_R3(205, 5))
            frmTimers.udPageDisplay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(206).Item(3) / Parameter_array_GC500_R3(206, 5))
            frmTimers.udDeepSleep.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(207).Item(3) / Parameter_array_GC500_R3(207, 5))
            frmTimers.udAudAlarm.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(208).Item(3) / Parameter_array_GC500_R3(208, 5))
            frmTimers.udTestMode.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(209).Item(3) / Parameter_array_GC500_R3(209, 5))


            'Generator('''''''''''''''''''''''''''''''''
            If frmMain.FileSavingDataSet.Tables(0).Rows(210).Item(3) = 1 Then
                ' Only a stored 1 selects Yes. Any other value, including 2 or a negative number,
                ' selects No. Both radio buttons are set explicitly so that they never disagree.
                frmGenerator.rbAltFitYes.Checked = True
                frmGenerator.rbAltFitNo.Checked = False
            Else
                frmGenerator.rbAltFitYes.Checked = False
                frmGenerator.rbAltFitNo.Checked = True
            End If


            ' The generator settings continue from row 211 to row 248, mixing combo indexes, check
            ' states and scaled numbers.
            frmGenerator.cbPoles.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(211).Item(3)
            frmGenerator.cbACSys.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(212).Item(3)
            ' Voltage and frequency are scaled numbers. For example, a stored 2300 with a factor
            ' of 10 would show as 230.
            frmGenerator.udLoadVolt.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(213).Item(3) / Parameter_array_GC500_R3(213, 5))
            frmGenerator.udLoadFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(214).Item(3) / Parameter_array_GC500_R3(214, 5))
            frmGenerator.chAltPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(215).Item(3)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(216).Item(3)
            frmGenerator.cbLMAutoLoadTfr.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(217).Item(3)
            frmGenerator.chUVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(218).Item(3)
            ' Each protection has an enable flag followed by its scaled threshold. Rows 218 to 233
            ' alternate between the two across under-voltage, over-voltage, under-frequency and
            ' over-frequency.
            frmGenerator.udUVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(219).Item(3) / Parameter_array_GC500_R3(219, 5))
            frmGenerator.chUVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(220).Item(3)
            frmGenerator.udUVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(221).Item(3) / Parameter_array_GC500_R3(221, 5))
            frmGenerator.chOVShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(222).Item(3)
            frmGenerator.udOVShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(223).Item(3) / Parameter_array_GC500_R3(223, 5))
            frmGenerator.chOVWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(224).Item(3)
            frmGenerator.udOVWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(225).Item(3) / Parameter_array_GC500_R3(225, 5))
            frmGenerator.chUFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(226).Item(3)
            frmGenerator.udUFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(227).Item(3) / Parameter_array_GC500_R3(227, 5))
            frmGenerator.chUFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(228).Item(3)
            frmGenerator.udUFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(229).Item(3) / Parameter_array_GC500_R3(229, 5))
            frmGenerator.chOFShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(230).Item(3)
            frmGenerator.udOFShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(231).Item(3) / Parameter_array_GC500_R3(231, 5))
            frmGenerator.chOFWar.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(232).Item(3)
            frmGenerator.udOFWarTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(233).Item(3) / Parameter_array_GC500_R3(233, 5))
            ' Rows 234 to 248 cover current-transformer, overload, unbalance and external-trip
            ' settings. They are all either scaled values or direct indexes.
            frmGenerator.udCTPri.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(234).Item(3) / Parameter_array_GC500_R3(234, 5))
            frmGenerator.cbOCAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(235).Item(3)
            frmGenerator.udOCTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(236).Item(3) / Parameter_array_GC500_R3(236, 5))
            frmGenerator.udOCDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(237).Item(3) / Parameter_array_GC500_R3(237, 5))
            frmGenerator.udCTCalibFac.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(238).Item(3) / Parameter_array_GC500_R3(238, 5))
            frmGenerator.cbCTLocation.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(239).Item(3)
            frmGenerator.udGenRate.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(240).Item(3) / Parameter_array_GC500_R3(240, 5))
            frmGenerator.cbOLAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(241).Item(3)
            frmGenerator.udLoadMonTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(242).Item(3) / Parameter_array_GC500_R3(242, 5))
            frmGenerator.udOLDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(243).Item(3) / Parameter_array_GC500_R3(243, 5))
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(244).Item(3)
            frmGenerator.udLoadUnbalTh1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(245).Item(3) / Parameter_array_GC500_R3(245, 5))
            frmGenerator.udLoadUnbalDelay1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(246).Item(3) / Parameter_array_GC500_R3(246, 5))
            frmGenerator.chExtOLTripEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(247).Item(3)
            frmGenerator.udExtOLTripThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(248).Item(3) / Parameter_array_GC500_R3(248, 5))


            'Mains('''''''''''
            frmMains.chMainsMonEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(249).Item(3)
            ' The mains settings use rows 249 to 265. Each voltage and frequency limit has a trip
            ' threshold and a return threshold in consecutive rows.
            frmMains.cbMainsSys11.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(250).Item(3)
            frmMains.cbMainsPhRevDetection.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(251).Item(3)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(252).Item(3)
            frmMains.chMainsPartialHealthyDetect.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(253).Item(3)
            frmMains.chUVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(254).Item(3)
            ' Trip and return are separate rows, 255 and 256 here, and each is scaled by its own
            ' row's factor.
            frmMains.udUVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(255).Item(3) / Parameter_array_GC500_R3(255, 5))
            frmMains.udUVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(256).Item(3) / Parameter_array_GC500_R3(256, 5))
            frmMains.chOVEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(257).Item(3)
            frmMains.udOVTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(258).Item(3) / Parameter_array_GC500_R3(258, 5))
            frmMains.udOVReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(259).Item(3) / Parameter_array_GC500_R3(259, 5))
            frmMains.chUFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(260).Item(3)
            frmMains.udUFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(261).Item(3) / Parameter_array_GC500_R3(261, 5))
            frmMains.udUFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(262).Item(3) / Parameter_array_GC500_R3(262, 5))
            frmMains.chOFEnable.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(263).Item(3)
            frmMains.udOFTrip.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(264).Item(3) / Parameter_array_GC500_R3(264, 5))
            frmMains.udOFReturn.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(265).Item(3) / Parameter_array_GC500_R3(265, 5))

            'Engine('''''''''''''''''
            frmEngine.udStartAttempts.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(266).Item(3))
            ' The engine settings occupy rows 266 to 297. The start-attempts count just above, row
            ' 266, is taken without a scale factor.
            frmEngine.chDisOil.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(267).Item(3)
            frmEngine.udDisOilTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(268).Item(3) / Parameter_array_GC500_R3(268, 5))
            frmEngine.chPresMonStartSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(269).Item(3)
            frmEngine.chPresMonStartSensor.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(270).Item(3)
            frmEngine.chDisOilSwitch.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(271).Item(3)
            frmEngine.udPresTranTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(272).Item(3) / Parameter_array_GC500_R3(272, 5))
            frmEngine.udDisFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(273).Item(3) / Parameter_array_GC500_R3(273, 5))
            frmEngine.udDisSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(274).Item(3) / Parameter_array_GC500_R3(274, 5))
            frmEngine.cbChrgAltVolten.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(275).Item(3)
            frmEngine.udChrgAltVoltThresh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(276).Item(3) / Parameter_array_GC500_R3(276, 5))
            ' The speed source is a combo index. The teeth count and frequency that follow are
            ' scaled numbers.
            frmEngine.cbEngineSpeed.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(277).Item(3)
            frmEngine.udTeeth.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(278).Item(3) / Parameter_array_GC500_R3(278, 5))
            frmEngine.udWpointFreq.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(279).Item(3) / Parameter_array_GC500_R3(279, 5))
            frmEngine.chUSShut.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(280).Item(3)
            frmEngine.udUSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(281).Item(3) / Parameter_array_GC500_R3(281, 5))
            frmEngine.udUSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(282).Item(3) / Parameter_array_GC500_R3(282, 5))
            frmEngine.udOSShutTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(283).Item(3) / Parameter_array_GC500_R3(283, 5))
            frmEngine.udOSShutDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(284).Item(3) / Parameter_array_GC500_R3(284, 5))
            frmEngine.udOvrSpdLmit2.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(285).Item(3) / Parameter_array_GC500_R3(285, 5))
            ' The low-battery, high-battery and charge-alternator groups each have three rows:
            ' action index, scaled threshold and scaled delay.
            frmEngine.cbLowBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(286).Item(3)
            frmEngine.udLowBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(287).Item(3) / Parameter_array_GC500_R3(287, 5))
            frmEngine.udLowBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(288).Item(3) / Parameter_array_GC500_R3(288, 5))
            frmEngine.cbHighBatAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(289).Item(3)
            frmEngine.udHighBatTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(290).Item(3) / Parameter_array_GC500_R3(290, 5))
            frmEngine.udHighBatDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(291).Item(3) / Parameter_array_GC500_R3(291, 5))
            frmEngine.cbCAAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(292).Item(3)
            frmEngine.udCAFailTh.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(293).Item(3) / Parameter_array_GC500_R3(293, 5))
            frmEngine.udCADelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(294).Item(3) / Parameter_array_GC500_R3(294, 5))
            frmEngine.udPHTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(295).Item(3) / Parameter_array_GC500_R3(295, 5))
            frmEngine.chPHTempEn.CheckState = frmMain.FileSavingDataSet.Tables(0).Rows(296).Item(3)
            frmEngine.udPHTemp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(297).Item(3) / Parameter_array_GC500_R3(297, 5))

            'Maintenance('''''''''''''''''
            Dim myDateTimeFormatInfoDp As New System.Globalization.DateTimeFormatInfo
            ' The pattern sets day before month, so a date string built below as day/month/year
            ' parses in that order whatever the system culture is.
            myDateTimeFormatInfoDp.ShortDatePattern = "dd/MM/yyyy"
            myDateTimeFormatInfoDp.DateSeparator = "/"
            Dim dateTempDay As New Double
            Dim dateTempMonth As New Double
            Dim dateTempYear As New Double

            ' The day, month and year are stored separately in rows 300 to 302, and each is scaled
            ' by its own factor.
            dateTempDay = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(300).Item(3) / Parameter_array_GC500_R3(300, 5))
            dateTempMonth = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(301).Item(3) / Parameter_array_GC500_R3(301, 5))
            dateTempYear = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(302).Item(3) / Parameter_array_GC500_R3(302, 5))

            ' Doubles are joined with "/". A day of 5 and a month of 3 give "5/3/" followed by the
            ' year. A fractional part would add extra characters, and the parse would then fail.
            Dim dateString As String = dateTempDay & "/" & dateTempMonth & "/" & dateTempYear

            ' Parsing with the day-first format gives a DateTime, which is then range-checked by
            ' the picker. An invalid day, such as 31 in a 30-day month, throws, and the function
            ' returns False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(dateString, myDateTimeFormatInfoDp)

            ' Rows 298 and 299 are read after rows 300 to 302. The order has no effect, because
            ' each read uses an explicit index.
            frmMaintenance.cbMnanceAction.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(298).Item(3)
            frmMaintenance.udMnanceHrsValue.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(299).Item(3) / Parameter_array_GC500_R3(299, 5))

            'Governor('''''''''

            frmGovernor.cbGovActApp.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(303).Item(3)
            ' The governor settings use rows 303 to 330. Row 312 is read for the set-speed
            ' selector between rows 305 and 306.
            frmGovernor.udActSpeed1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(304).Item(3) / Parameter_array_GC500_R3(304, 5))
            frmGovernor.cbActDir1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(305).Item(3)
            frmGovernor.cbSetSpeedSel1.SelectedIndex = frmMain.FileSavingDataSet.Tables(0).Rows(312).Item(3)
            ' The crank boost value is taken from row 306 with no scale factor.
            frmGovernor.udCrankBoost1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(306).Item(3))
            frmGovernor.udInitLowSpdDelay.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(307).Item(3) / Parameter_array_GC500_R3(307, 5))
            frmGovernor.udInitLowSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(308).Item(3) / Parameter_array_GC500_R3(308, 5))
            frmGovernor.udPidTrigSpd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(309).Item(3) / Parameter_array_GC500_R3(309, 5))
            frmGovernor.udRampUpTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(310).Item(3) / Parameter_array_GC500_R3(310, 5))
            frmGovernor.udPIDOnTime.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(311).Item(3) / Parameter_array_GC500_R3(311, 5))
            frmGovernor.udDroop1.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(313).Item(3) / Parameter_array_GC500_R3(313, 5))


            ' Rows 314 to 321 and rows 322 to 329 form two parallel sets of set speed, PID gains,
            ' dither, trigger and load and unload factors.
            frmGovernor.udGenSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(314).Item(3) / Parameter_array_GC500_R3(314, 5))
            frmGovernor.udGenPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(315).Item(3) / Parameter_array_GC500_R3(315, 5))
            frmGovernor.udGenPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(316).Item(3) / Parameter_array_GC500_R3(316, 5))
            frmGovernor.udGenPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(317).Item(3) / Parameter_array_GC500_R3(317, 5))
            frmGovernor.udGenDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(318).Item(3) / Parameter_array_GC500_R3(318, 5))
            frmGovernor.udGenGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(319).Item(3) / Parameter_array_GC500_R3(319, 5))
            frmGovernor.udGenLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(320).Item(3) / Parameter_array_GC500_R3(320, 5))
            frmGovernor.udGenUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(321).Item(3) / Parameter_array_GC500_R3(321, 5))
            frmGovernor.udEngSetSpeed.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(322).Item(3) / Parameter_array_GC500_R3(322, 5))
            frmGovernor.udEngPIDKp.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(323).Item(3) / Parameter_array_GC500_R3(323, 5))
            frmGovernor.udEngPIDKi.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(324).Item(3) / Parameter_array_GC500_R3(324, 5))
            frmGovernor.udEngPIDKd.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(325).Item(3) / Parameter_array_GC500_R3(325, 5))
            frmGovernor.udEngDither.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(326).Item(3) / Parameter_array_GC500_R3(326, 5))
            frmGovernor.udEngGSTrigger.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(327).Item(3) / Parameter_array_GC500_R3(327, 5))
            frmGovernor.udEngLoadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(328).Item(3) / Parameter_array_GC500_R3(328, 5))
            frmGovernor.udEngUnloadFact.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(329).Item(3) / Parameter_array_GC500_R3(329, 5))
            ' Row 330 is the last numeric setting. Rows 332 to 341 hold the text names.
            frmGovernor.udRunSteps.Value = Convert.ToDouble(frmMain.FileSavingDataSet.Tables(0).Rows(330).Item(3) / Parameter_array_GC500_R3(330, 5))

            ' All ten entries of the shared array are reset to blanks first. Without this, a
            ' longer name from an earlier load could leave characters behind.
            For index As Integer = 0 To 9  'Initialize item using loop
                Aux_Inputs_Strings32(index) = "                                "   ' Size is 32 char
            Next

            ' The name is centred in the 32-character slot. Its start is 16 minus half its length.
            Dim tempDIAStrValue As String = frmMain.FileSavingDataSet.Tables(0).Rows(332).Item(3).ToString
            ' Assigning Length / 2 to an Integer rounds halves to even. A length of 5 gives 2.5,
            ' which becomes 2, so the start is 14. A length of 7 gives 3.5, which becomes 4, so
            ' the start is 12.
            Dim StartPosition As Integer = tempDIAStrValue.Length / 2
            StartPosition = 16 - StartPosition
            ' Remove and then Insert keeps the slot at exactly 32 characters. A name longer than
            ' 32 pushes the range past the end, so Remove throws and the function returns False.
            ' An empty name leaves the slot blank.
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Remove(StartPosition, tempDIAStrValue.Length)   'DIA name
            Aux_Inputs_Strings32(0) = Aux_Inputs_Strings32(0).ToString.Insert(StartPosition, tempDIAStrValue)

            tempDIAStrValue = frmMain.FileSavingDataSet.Tables(0).Rows(333).Item(3).ToString
            StartPosition = tempDIAStrValue.Length / 2
            StartPosition = 16 - StartPosition
            ' The name from row 333 is centred into slot 1 the same way.
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Remove(StartPosition, tempDIAStrValue.Length)   'DIB name
            Aux_Inputs_Strings32(1) = Aux_Inputs_Strings32(1).ToString.Insert(StartPosition, tempDIAStrValue)

            tempDIAStrValue = frmMain.FileSavingDataSet.Tables(0).Rows(334).Item(3).ToString
            StartPosition = tempDIAStrValue.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Remove(StartPosition, tempDIAStrValue.Length)   'DIC name
            Aux_Inputs_Strings32(2) = Aux_Inputs_Strings32(2).ToString.Insert(StartPosition, tempDIAStrValue)

            tempDIAStrValue = frmMain.FileSavingDataSet.Tables(0).Rows(335).Item(3).ToString
            StartPosition = tempDIAStrValue.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Remove(StartPosition, tempDIAStrValue.Length)   'DID name
            Aux_Inputs_Strings32(3) = Aux_Inputs_Strings32(3).ToString.Insert(StartPosition, tempDIAStrValue)

            tempDIAStrValue = frmMain.FileSavingDataSet.Tables(0).Rows(336).Item(3).ToString
            StartPosition = tempDIAStrValue.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Remove(StartPosition, tempDIAStrValue.Length)   'DIE name
            Aux_Inputs_Strings32(4) = Aux_Inputs_Strings32(4).ToString.Insert(StartPosition, tempDIAStrValue)

            tempDIAStrValue = frmMain.FileSavingDataSet.Tables(0).Rows(337).Item(3).ToString
            StartPosition = tempDIAStrValue.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Remove(StartPosition, tempDIAStrValue.Length)   'DIF name
            Aux_Inputs_Strings32(5) = Aux_Inputs_Strings32(5).ToString.Insert(StartPosition, tempDIAStrValue)

            tempDIAStrValue = frmMain.FileSavingDataSet.Tables(0).Rows(338).Item(3).ToString
            StartPosition = tempDIAStrValue.Length / 2
            StartPosition = 16 - StartPosition
            ' Slot 6 takes row 338, which is shown later as the engine-temperature input name.
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Remove(StartPosition, tempDIAStrValue.Length)   'Dig_temp name
            Aux_Inputs_Strings32(6) = Aux_Inputs_Strings32(6).ToString.Insert(StartPosition, tempDIAStrValue)

            tempDIAStrValue = frmMain.FileSavingDataSet.Tables(0).Rows(339).Item(3).ToString
            StartPosition = tempDIAStrValue.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Remove(StartPosition, tempDIAStrValue.Length)   'DIH name
            Aux_Inputs_Strings32(7) = Aux_Inputs_Strings32(7).ToString.Insert(StartPosition, tempDIAStrValue)

            tempDIAStrValue = frmMain.FileSavingDataSet.Tables(0).Rows(340).Item(3).ToString
            StartPosition = tempDIAStrValue.Length / 2
            StartPosition = 16 - StartPosition
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Remove(StartPosition, tempDIAStrValue.Length)   'DII name
            Aux_Inputs_Strings32(8) = Aux_Inputs_Strings32(8).ToString.Insert(StartPosition, tempDIAStrValue)

            tempDIAStrValue = frmMain.FileSavingDataSet.Tables(0).Rows(341).Item(3).ToString
            StartPosition = tempDIAStrValue.Length / 2
            StartPosition = 16 - StartPosition
            ' Slot 9 takes row 341, which is shown later in the module form rather than as an
            ' input name.
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Remove(StartPosition, tempDIAStrValue.Length)   'Profile ID
            Aux_Inputs_Strings32(9) = Aux_Inputs_Strings32(9).ToString.Insert(StartPosition, tempDIAStrValue)

            ' TrimEnd removes only the trailing blanks. The leading blanks added by centring stay
            ' in the text box. For example, a five-letter name appears after 14 spaces.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd
            ' Slots 5 to 8 go to the sensor-calibration form, and slots 0 to 4 go to the
            ' digital-inputs form above.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd

            ' The profile ID keeps the same leading padding as the input names.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd

            ' True is returned only after every assignment above has completed.
            Return True
        Catch ex As Exception
            ' Any failure is reduced to False, and the exception details are discarded.
            Return False
        End Try

    End Function

End Module
