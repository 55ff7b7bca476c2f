' Loads a stored parameter set into the controls of the configuration forms, one form section
' after another. Values come from Parameter_array_GC500_R2 and names from Aux_Inputs_Strings. Each
' array row is one parameter. Column 0 holds its stored integer and column 5 holds a divisor that
' turns it into the displayed unit, while rows used for list choices, check states and raw counts
' skip the divisor. Some controls are set first and then read back to decide how later rows are
' read, so the order of assignments matters. Any exception stops the copy at that point and the
' function reports False, leaving the controls already set with their new values.
Partial Module M_GC500__R2

    ''' <summary>
    ''' Copies each parameter into its control and returns True, or returns False at the first
    ''' assignment that throws. The array rows are used as they stand, so they must be filled before
    ''' this call; nothing here checks their count or ranges.
    ''' </summary>
    Function InitialiseControlsFromFile_GC500_R2() As Boolean
        ' A single Try covers the whole copy, so one bad value ends the load at that control
        ' rather than skipping just that control. A bad value is, for example, an index past a
        ' combo's item count or a number outside an up-down's Minimum..Maximum.
        Try

            'Data Controls           
            With frmModule
                '************************************************************
                'MODULE 
                '************************************************************
                .cbPowerOnMode.SelectedIndex = Parameter_array_GC500_R2(0, 0)
                .chPowerOnLampTest.CheckState = Parameter_array_GC500_R2(1, 0)
                .chDeepSleepEn.CheckState = Parameter_array_GC500_R2(2, 0)
                .chHistogramEn.CheckState = Parameter_array_GC500_R2(3, 0)
                .chAutoClearWarningEnable.CheckState = Parameter_array_GC500_R2(4, 0)
                .cbLanguage.SelectedIndex = Parameter_array_GC500_R2(5, 0)
                .udContrast.Value = Parameter_array_GC500_R2(6, 0)
                .chPowerSaveMode.CheckState = Parameter_array_GC500_R2(7, 0)
                .cbCommMode.SelectedIndex = Parameter_array_GC500_R2(8, 0)
                ' The slave address goes in through Text rather than Value. This line therefore
                ' does not throw on an out-of-range number as a direct Value assignment would; the
                ' up-down validates its text later.
                .udMBSlave.Text = Parameter_array_GC500_R2(9, 0).ToString
                .cbMBBaudrate.SelectedIndex = Parameter_array_GC500_R2(10, 0)
                .cbParityBit.SelectedIndex = Parameter_array_GC500_R2(11, 0)
                .cbSchedEnable1.CheckState = Parameter_array_GC500_R2(12, 0)
                ' This must be set before the test below, because the occurrence choice decides
                ' how row 14 is read.
                .cbShedOccur1.SelectedIndex = Parameter_array_GC500_R2(13, 0)

                ' Row 14 is a weekday list index when the occurrence is "Weekly" and a day of the
                ' month otherwise, so one stored number serves both schedule types. The test
                ' compares the item's text, so renaming that list entry changes which branch runs.
                If .cbShedOccur1.SelectedItem = "Weekly" Then
                    .cbSchedulerWeekDay1.SelectedIndex = Parameter_array_GC500_R2(14, 0)
                Else
                    .udSchedulerMonthDay1.Value = Parameter_array_GC500_R2(14, 0)
                End If

                Dim Temp As Integer = 0
                Dim Temp1 As Integer = 0
                Dim Dtf As New System.Globalization.DateTimeFormatInfo()
                Dtf.TimeSeparator = ":"

                'partioning hrs and mins
                Dim Time As Integer = Parameter_array_GC500_R2(15, 0)
                ' The start time is packed as hours*100+minutes. A stored 1430 splits into Temp 14
                ' and Temp1 30, so the picker shows 14:30.
                Temp = Time \ 100
                Temp1 = Time Mod 100
                ' The value is built from Today (midnight) plus the offsets, so the date part is
                ' the current day. Minutes above 59 roll into the next hour: 1075 gives 10 hours
                ' plus 75 minutes, i.e. 11:15.
                .dtpSchedulerStartTime1.Value = (Today.AddHours(Temp)).AddMinutes(Temp1)

                Dim ScheduleDuration As Integer = 0
                ScheduleDuration = Parameter_array_GC500_R2(16, 0)
                ' The duration uses the same hhmm packing, so a stored 230 splits into 2 hours and
                ' 30 minutes across the two up-downs.
                .udSchedDurationHrs1.Value = (ScheduleDuration \ 100)
                .udSchedDurationMins1.Value = (ScheduleDuration Mod 100)
                .chSchdLoadEn1.CheckState = Parameter_array_GC500_R2(17, 0)
                ' Rows 18 to 23 repeat the layout of rows 12 to 17 for the second schedule, six
                ' rows further on.
                .cbSchedEnable2.CheckState = Parameter_array_GC500_R2(18, 0)
                .cbShedOccur2.SelectedIndex = Parameter_array_GC500_R2(19, 0)

                ' As with schedule 1, the occurrence from row 19 must already be set here, since
                ' it decides whether row 20 is a weekday index or a month day.
                If .cbShedOccur2.SelectedItem = "Weekly" Then
                    .cbSchedulerWeekDay2.SelectedIndex = Parameter_array_GC500_R2(20, 0)
                Else
                    .udSchedulerMonthDay2.Value = Parameter_array_GC500_R2(20, 0)
                End If

                Dim Temp2 As Integer = 0
                Dim Temp3 As Integer = 0
                Dim Dtf1 As New System.Globalization.DateTimeFormatInfo()
                Dtf1.TimeSeparator = ":"

                'partioning hrs and mins
                Dim Time1 As Integer = Parameter_array_GC500_R2(21, 0)
                ' Row 21 is the second start time, split into hours and minutes exactly as row 15
                ' was.
                Temp2 = Time1 \ 100
                Temp3 = Time1 Mod 100
                .dtpSchedulerStartTime2.Value = (Today.AddHours(Temp2)).AddMinutes(Temp3)
                ' ScheduleDuration is reused for the second schedule's duration in row 22, packed
                ' the same way.
                ScheduleDuration = Parameter_array_GC500_R2(22, 0)
                .udSchedDurationHrs2.Value = (ScheduleDuration \ 100)
                .udSchedDurationMins2.Value = (ScheduleDuration Mod 100)
                .chSchdLoadEn2.CheckState = Parameter_array_GC500_R2(23, 0)
                ' Rows 24 to 26 hold the cyclic mode flag and its off and on times, read as raw
                ' numbers with no column-5 divisor.
                .cbCyclicDGMode.CheckState = Parameter_array_GC500_R2(24, 0)
                .udCyclicDGModeOff.Value = Parameter_array_GC500_R2(25, 0)
                .udCyclicDGModeOn.Value = Parameter_array_GC500_R2(26, 0)

                '************************************************************
                'DIGITIAL INPUTS MODULE
                '************************************************************
                With DigitalInputs
                    ' Digital inputs A to E take five consecutive rows each, starting at 27:
                    ' source, polarity, action, activation, delay. The source is chosen through
                    ' SelectedItem with the string GetStringFromInteger returns for the row and
                    ' 15. The combo therefore selects the entry equal to that string rather than
                    ' using the row as an index.
                    .cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R2(27, 0), 15)
                    .cbDIAPolarity.SelectedIndex = Parameter_array_GC500_R2(28, 0)
                    .cbDIAAction.SelectedIndex = Parameter_array_GC500_R2(29, 0)
                    .cbDIAActiv.SelectedIndex = Parameter_array_GC500_R2(30, 0)
                    ' The delay is shown as the raw stored value, unscaled.
                    .udDIADelay.Value = Parameter_array_GC500_R2(31, 0)

                    ' Input B uses rows 32 to 36, which are input A's rows plus 5. Inputs C, D and
                    ' E continue this step of 5.
                    .cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R2(32, 0), 15)
                    .cbDIBPolarity.SelectedIndex = Parameter_array_GC500_R2(33, 0)
                    .cbDIBAction.SelectedIndex = Parameter_array_GC500_R2(34, 0)
                    .cbDIBActiv.SelectedIndex = Parameter_array_GC500_R2(35, 0)
                    .udDIBDelay.Value = Parameter_array_GC500_R2(36, 0)

                    .cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R2(37, 0), 15)
                    .cbDICPolarity.SelectedIndex = Parameter_array_GC500_R2(38, 0)
                    .cbDICAction.SelectedIndex = Parameter_array_GC500_R2(39, 0)
                    .cbDICActiv.SelectedIndex = Parameter_array_GC500_R2(40, 0)
                    .udDICDelay.Value = Parameter_array_GC500_R2(41, 0)

                    .cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R2(42, 0), 15)
                    .cbDIDPolarity.SelectedIndex = Parameter_array_GC500_R2(43, 0)
                    .cbDIDAction.SelectedIndex = Parameter_array_GC500_R2(44, 0)
                    .cbDIDActiv.SelectedIndex = Parameter_array_GC500_R2(45, 0)
                    .udDIDDelay.Value = Parameter_array_GC500_R2(46, 0)

                    ' Input E ends at row 51. The next row, 52, belongs to the sensor page.
                    .cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R2(47, 0), 15)
                    .cbDIEPolarity.SelectedIndex = Parameter_array_GC500_R2(48, 0)
                    .cbDIEAction.SelectedIndex = Parameter_array_GC500_R2(49, 0)
                    .cbDIEActiv.SelectedIndex = Parameter_array_GC500_R2(50, 0)
                    .udDIEDelay.Value = Parameter_array_GC500_R2(51, 0)
                End With

                '************************************************************
                'INPUT SENSOR CALIB MODULE
                '************************************************************
                With InputSensorCalib
                    ' The three analog source rows are scattered (118, 52, 83). Each sits at the
                    ' start of its own sensor's block, not in one group.
                    .cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC500_R2(118, 0)
                    .cbAnalogHwtSource.SelectedIndex = Parameter_array_GC500_R2(52, 0)
                    .cbAnalogFLSSource.SelectedIndex = Parameter_array_GC500_R2(83, 0)

                    'CB FOR DI ENGINE TEMPERATURE
                    .cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R2(53, 0), 15)
                    .cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC500_R2(54, 0)
                    .cbEngineTempDIAction.SelectedIndex = Parameter_array_GC500_R2(55, 0)
                    .cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC500_R2(56, 0)
                    .udEngineTempDIDelay.Value = Parameter_array_GC500_R2(57, 0)

                    'CB FOR DI HWT
                    .cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R2(84, 0), 15)
                    .cbDIHPolarity.SelectedIndex = Parameter_array_GC500_R2(85, 0)
                    .cbDIHAction.SelectedIndex = Parameter_array_GC500_R2(86, 0)
                    .cbDIHActiv.SelectedIndex = Parameter_array_GC500_R2(87, 0)
                    .udDIHDelay.Value = Parameter_array_GC500_R2(88, 0)

                    'CB FOR S4 DIGITAL INPUTS
                    .cbS4SensorSelection.SelectedIndex = Parameter_array_GC500_R2(149, 0)
                    .cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R2(150, 0), 15)
                    .cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC500_R2(151, 0)
                    .cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC500_R2(152, 0)
                    .cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC500_R2(153, 0)
                    .udS4DigitalInputDelay.Value = Parameter_array_GC500_R2(154, 0)

                    'CB FOR LOP RESISTIVE DIGITAL INPUTS
                    .cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R2(119, 0), 15)
                    .cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC500_R2(120, 0)
                    .cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC500_R2(121, 0)
                    .cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC500_R2(122, 0)
                    .udLOPResistiveDIDelay.Value = Parameter_array_GC500_R2(123, 0)

                    'CB FOR ENGINE TEMPERATURE
                    .chEngineTempShutdownEnable.CheckState = Parameter_array_GC500_R2(58, 0)
                    ' Each threshold divides the stored integer by its row's column-5 scale, so a
                    ' stored 950 with scale 10 shows 95. The quotient is converted implicitly for
                    ' the up-down's Value, and a result outside Minimum..Maximum throws.
                    .udEngineTempShutdownThreshold.Value = Parameter_array_GC500_R2(59, 0) / Parameter_array_GC500_R2(59, 5)
                    .chEngineTempWarningEnable.CheckState = Parameter_array_GC500_R2(60, 0)
                    .udEngineTempWarningThreshold.Value = Parameter_array_GC500_R2(61, 0) / Parameter_array_GC500_R2(61, 5)

                    ' The circuit fault action in row 62 closes the engine-temperature block. The
                    ' next rows, 63 onward, hold its curve.
                    .cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC500_R2(62, 0)

                    'CB FOR FLS
                    .chFlsShutdownEnable.CheckState = Parameter_array_GC500_R2(89, 0)
                    ' The FLS settings run from row 89 to row 97. Capacity and theft threshold are
                    ' scaled like the shutdown and warning thresholds.
                    .udFuelShutThresh.Value = Parameter_array_GC500_R2(90, 0) / Parameter_array_GC500_R2(90, 5)
                    .chFlsWarningEnable.CheckState = Parameter_array_GC500_R2(91, 0)
                    .udFuelNotThresh.Value = Parameter_array_GC500_R2(92, 0) / Parameter_array_GC500_R2(92, 5)
                    .udFuelCap.Value = Parameter_array_GC500_R2(93, 0) / Parameter_array_GC500_R2(93, 5)
                    .chFuelTheftAlarm.CheckState = Parameter_array_GC500_R2(94, 0)
                    .udFuelTheftTh.Value = Parameter_array_GC500_R2(95, 0) / Parameter_array_GC500_R2(95, 5)
                    .cbFuelAction.SelectedIndex = Parameter_array_GC500_R2(96, 0)
                    .cbFlsReference.SelectedIndex = Parameter_array_GC500_R2(97, 0)

                    ' The LOP resistive limits run from row 124 to row 128. Rows 125 and 127 are
                    ' also used for the S4 thresholds below.
                    .chLOPShutDownEnable.CheckState = Parameter_array_GC500_R2(124, 0)
                    .udLOPShutDownThreshold.Value = Parameter_array_GC500_R2(125, 0) / Parameter_array_GC500_R2(125, 5)
                    .chLOPLevelWarningEnable.CheckState = Parameter_array_GC500_R2(126, 0)
                    .udLOPWarningThreshold.Value = Parameter_array_GC500_R2(127, 0) / Parameter_array_GC500_R2(127, 5)
                    .cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC500_R2(128, 0)

                    'S4 Sensor(4-20 ma LOP SENSOR) HER
                    .chS4ShutdownEnable.CheckState = Parameter_array_GC500_R2(155, 0)
                    ' The S4 shutdown and warning thresholds are divided by the scales of rows 125
                    ' and 127, the LOP resistive threshold rows, rather than by those of rows 156
                    ' and 158. Changing those LOP scales therefore changes how the S4 values
                    ' appear.
                    .udS4ShutdownThreshold.Value = Parameter_array_GC500_R2(156, 0) / Parameter_array_GC500_R2(125, 5)
                    .chS4WarningEnable.CheckState = Parameter_array_GC500_R2(157, 0)
                    .udS4WarningThreshold.Value = Parameter_array_GC500_R2(158, 0) / Parameter_array_GC500_R2(127, 5)
                    .cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC500_R2(159, 0)
                    'LOP Resistive, Engine Temperature and FLS Sensor Coordinates
                    For i = 0 To 9
                        .tbLOPx(i).Text = Parameter_array_GC500_R2((129 + (2 * i)), 0).ToString
                        .tbLOPy(i).Text = (Parameter_array_GC500_R2((130 + (2 * i)), 0) / Parameter_array_GC500_R2((130 + (2 * i)), 5)).ToString
                        ' The engine temperature curve spans rows 63 to 82. Row 83, right after
                        ' it, is the FLS source read earlier.
                        .tbETx(i).Text = Parameter_array_GC500_R2((63 + (2 * i)), 0).ToString
                        .tbETy(i).Text = (Parameter_array_GC500_R2((64 + (2 * i)), 0) / Parameter_array_GC500_R2((64 + (2 * i)), 5)).ToString
                        ' The FLS curve spans rows 98 to 117, ending just before row 118, the LOP
                        ' source.
                        .tbFLSx(i).Text = Parameter_array_GC500_R2((98 + (2 * i)), 0).ToString
                        .tbFLSy(i).Text = (Parameter_array_GC500_R2((99 + (2 * i)), 0) / Parameter_array_GC500_R2((99 + (2 * i)), 5)).ToString
                    Next

                    ' The S4 curve in rows 160 to 179 is read according to the sensor type chosen
                    ' from row 149. The test compares item text, so renaming the list entries
                    ' changes which branch runs.
                    If .cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then

                        For i = 0 To 9
                            ' For the 4-20 mA sensor, both x and y are divided by the scale in
                            ' their own rows, with the same two-rows-per-point layout starting at
                            ' 160.
                            .tbS4x(i).Text = (Parameter_array_GC500_R2((160 + (2 * i)), 0) / Parameter_array_GC500_R2((160 + (2 * i)), 5)).ToString
                            .tbS4y(i).Text = (Parameter_array_GC500_R2((161 + (2 * i)), 0) / Parameter_array_GC500_R2((161 + (2 * i)), 5)).ToString
                        Next

                    ElseIf .cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                        For i = 0 To 9
                            ' For the 0-5V sensor, x uses a fixed divisor of 10 instead of column
                            ' 5, so a stored 25 shows 2.5. The quotient reaches Text through
                            ' implicit conversion.
                            .tbS4x(i).Text = Parameter_array_GC500_R2((160 + (2 * i)), 0) / 10
                            .tbS4y(i).Text = (Parameter_array_GC500_R2((161 + (2 * i)), 0) / Parameter_array_GC500_R2((161 + (2 * i)), 5)).ToString
                        Next
                    Else
                        ' Any other selection ignores rows 160 to 179 and writes the same pair of
                        ' numbers into all ten points.
                        For i = 0 To 9
                            .tbS4x(i).Text = 4     'mA MIN
                            .tbS4y(i).Text = 10    'mA MAX
                        Next
                    End If

                End With

                '************************************************************
                'OUTPUTS MODULE
                '************************************************************

                With frmOutputs
                    ' Digital outputs A to F interleave their rows. The source is on even rows 180
                    ' to 190 and the polarity on the odd row after each. The source is chosen by
                    ' item text, with 101 passed to GetStringFromInteger where the inputs pass 15.
                    .cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R2(180, 0), 101)
                    .cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R2(182, 0), 101)
                    .cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R2(184, 0), 101)
                    .cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R2(186, 0), 101)
                    .cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R2(188, 0), 101)
                    .cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R2(190, 0), 101)

                    ' Polarity rows are odd: output A uses 181, and each following output adds 2,
                    ' up to 191.
                    .cbDOAPol.SelectedIndex = Parameter_array_GC500_R2(181, 0)
                    .cbDOBPol.SelectedIndex = Parameter_array_GC500_R2(183, 0)
                    .cbDOCPol.SelectedIndex = Parameter_array_GC500_R2(185, 0)
                    .cbDODPol.SelectedIndex = Parameter_array_GC500_R2(187, 0)
                    .cbDOEPol.SelectedIndex = Parameter_array_GC500_R2(189, 0)
                    .cbDOFPol.SelectedIndex = Parameter_array_GC500_R2(191, 0)
                End With

                '************************************************************
                'TIMERS MODULE
                '************************************************************

                With frmTimers
                    ' Timer rows 192 to 209 are all divided by their column-5 scale. For example,
                    ' a crank time stored as 50 with scale 10 shows 5.
                    .udCrankTime.Value = Parameter_array_GC500_R2(192, 0) / Parameter_array_GC500_R2(192, 5)
                    .udCrankRest.Value = Parameter_array_GC500_R2(193, 0) / Parameter_array_GC500_R2(193, 5)
                    .udManStartDelay.Value = Parameter_array_GC500_R2(194, 0) / Parameter_array_GC500_R2(194, 5)
                    .udAutoStartDelay.Value = Parameter_array_GC500_R2(195, 0) / Parameter_array_GC500_R2(195, 5)
                    .udMonOn.Value = Parameter_array_GC500_R2(196, 0) / Parameter_array_GC500_R2(196, 5)
                    .udMainsTrans.Value = Parameter_array_GC500_R2(197, 0) / Parameter_array_GC500_R2(197, 5)
                    .udGenTrans.Value = Parameter_array_GC500_R2(198, 0) / Parameter_array_GC500_R2(198, 5)
                    .udWarmUpDelay.Value = Parameter_array_GC500_R2(199, 0) / Parameter_array_GC500_R2(199, 5)
                    .udReturnDelay.Value = Parameter_array_GC500_R2(200, 0) / Parameter_array_GC500_R2(200, 5)
                    .udCoolTime.Value = Parameter_array_GC500_R2(201, 0) / Parameter_array_GC500_R2(201, 5)
                    ' Row 203 feeds udStopSol and row 202 feeds udFailStop, the reverse of the row
                    ' order. Keep this pairing when editing the list.
                    .udStopSol.Value = Parameter_array_GC500_R2(203, 0) / Parameter_array_GC500_R2(203, 5) 'GC500-R2
                    .udFailStop.Value = Parameter_array_GC500_R2(202, 0) / Parameter_array_GC500_R2(202, 5) 'GC500-R2
                    .udTransTime.Value = Parameter_array_GC500_R2(204, 0) / Parameter_array_GC500_R2(204, 5) 'GC500-R2
                    .udPowerSave.Value = Parameter_array_GC500_R2(205, 0) / Parameter_array_GC500_R2(205, 5) 'GC500-R2
                    .udPageDisplay.Value = Parameter_array_GC500_R2(206, 0) / Parameter_array_GC500_R2(206, 5) 'GC500-R2
                    .udDeepSleep.Value = Parameter_array_GC500_R2(207, 0) / Parameter_array_GC500_R2(207, 5) 'GC500-R2
                    .udAudAlarm.Value = Parameter_array_GC500_R2(208, 0) / Parameter_array_GC500_R2(208, 5) 'GC500-R2
                    .udTestMode.Value = Parameter_array_GC500_R2(209, 0) / Parameter_array_GC500_R2(209, 5) 'GC500-R2
                End With

                '************************************************************
                'GENERATOR MODULE
                '************************************************************

                With frmGenerator
                    ' Row 210 drives a radio pair. For a numeric value, Convert.ToBoolean treats
                    ' anything non-zero as True, so 1 checks Yes and 0 checks No.
                    .rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC500_R2(210, 0))
                    ' Setting one radio button's Checked to False does not check its partner, so
                    ' No is set explicitly from the same row.
                    .rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_GC500_R2(210, 0))

                    ' Pole count, AC system and the load nominals come from rows 211 to 217. The
                    ' list choices are used as indexes and the voltage and frequency are scaled.
                    .cbPoles.SelectedIndex = Parameter_array_GC500_R2(211, 0)
                    .cbACSys.SelectedIndex = Parameter_array_GC500_R2(212, 0)
                    .udLoadVolt.Value = Parameter_array_GC500_R2(213, 0) / Parameter_array_GC500_R2(213, 5)
                    .udLoadFreq.Value = Parameter_array_GC500_R2(214, 0) / Parameter_array_GC500_R2(214, 5)
                    .chAltPhRevDetection.CheckState = Parameter_array_GC500_R2(215, 0)
                    .cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC500_R2(216, 0)
                    .cbLMAutoLoadTfr.CheckState = Parameter_array_GC500_R2(217, 0)

                    'Under Voltage Shutdown Parameter
                    .chUVShut.CheckState = Parameter_array_GC500_R2(218, 0)
                    .udUVShutTh.Value = Parameter_array_GC500_R2(219, 0) / Parameter_array_GC500_R2(219, 5)

                    'Over Voltage Shutdown Parameter
                    .chOVShut.CheckState = Parameter_array_GC500_R2(222, 0)
                    .udOVShutTh.Value = Parameter_array_GC500_R2(223, 0) / Parameter_array_GC500_R2(223, 5)

                    'Under Voltage warning Parameter
                    .chUVWar.CheckState = Parameter_array_GC500_R2(220, 0)
                    .udUVWarTh.Value = Parameter_array_GC500_R2(221, 0) / Parameter_array_GC500_R2(221, 5)

                    'Over Voltage Warning Parameter
                    .chOVWar.CheckState = Parameter_array_GC500_R2(224, 0)
                    .udOVWarTh.Value = Parameter_array_GC500_R2(225, 0) / Parameter_array_GC500_R2(225, 5)

                    'Under Frequency Shutdown Parameter
                    .chUFShut.CheckState = Parameter_array_GC500_R2(226, 0)
                    .udUFShutTh.Value = Parameter_array_GC500_R2(227, 0) / Parameter_array_GC500_R2(227, 5)

                    'Over Frequency Shutdown Parameter
                    .chOFShut.CheckState = Parameter_array_GC500_R2(230, 0)
                    .udOFShutTh.Value = Parameter_array_GC500_R2(231, 0) / Parameter_array_GC500_R2(231, 5)

                    'Under Frequency Warning Parameter
                    .chUFWar.CheckState = Parameter_array_GC500_R2(228, 0)
                    .udUFWarTh.Value = Parameter_array_GC500_R2(229, 0) / Parameter_array_GC500_R2(229, 5)

                    'Over Frequency Warning Parameter
                    .chOFWar.CheckState = Parameter_array_GC500_R2(232, 0)
                    .udOFWarTh.Value = Parameter_array_GC500_R2(233, 0) / Parameter_array_GC500_R2(233, 5)

                    ' Current, load and unbalance settings use rows 234 to 248. Actions are list
                    ' indexes and the thresholds and delays are scaled.
                    .udCTPri.Value = Parameter_array_GC500_R2(234, 0) / Parameter_array_GC500_R2(234, 5)
                    .cbOCAction.SelectedIndex = Parameter_array_GC500_R2(235, 0)
                    .udOCTh.Value = Parameter_array_GC500_R2(236, 0) / Parameter_array_GC500_R2(236, 5)
                    .udOCDelay.Value = Parameter_array_GC500_R2(237, 0) / Parameter_array_GC500_R2(237, 5)
                    .udCTCalibFac.Value = Parameter_array_GC500_R2(238, 0) / Parameter_array_GC500_R2(238, 5)
                    .cbCTLocation.SelectedIndex = Parameter_array_GC500_R2(239, 0)
                    .udGenRate.Value = Parameter_array_GC500_R2(240, 0) / Parameter_array_GC500_R2(240, 5)
                    .cbOLAction.SelectedIndex = Parameter_array_GC500_R2(241, 0)
                    .udLoadMonTh.Value = Parameter_array_GC500_R2(242, 0) / Parameter_array_GC500_R2(242, 5)
                    .udOLDelay.Value = Parameter_array_GC500_R2(243, 0) / Parameter_array_GC500_R2(243, 5)

                    ' Rows 244 to 246 give the unbalance action, threshold and delay, in that
                    ' order.
                    .cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC500_R2(244, 0)
                    .udLoadUnbalTh1.Value = Parameter_array_GC500_R2(245, 0) / Parameter_array_GC500_R2(245, 5)
                    .udLoadUnbalDelay1.Value = Parameter_array_GC500_R2(246, 0) / Parameter_array_GC500_R2(246, 5)

                    .chExtOLTripEn.CheckState = Parameter_array_GC500_R2(247, 0)
                    .udExtOLTripThresh.Value = Parameter_array_GC500_R2(248, 0) / Parameter_array_GC500_R2(248, 5)

                End With

                '************************************************************
                'MAINS MODULE
                '************************************************************

                With frmMains

                    ' Mains rows run from 249 to 265. After the five general settings, each of UV,
                    ' OV, UF and OF takes three rows: enable, trip, then return level.
                    .chMainsMonEn.CheckState = Parameter_array_GC500_R2(249, 0)
                    .cbMainsSys11.SelectedIndex = Parameter_array_GC500_R2(250, 0)
                    .cbMainsPhRevDetection.CheckState = Parameter_array_GC500_R2(251, 0)
                    .cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC500_R2(252, 0)
                    .chMainsPartialHealthyDetect.CheckState = Parameter_array_GC500_R2(253, 0)

                    .chUVEnable.CheckState = Parameter_array_GC500_R2(254, 0)
                    .udUVTrip.Value = Parameter_array_GC500_R2(255, 0) / Parameter_array_GC500_R2(255, 5)
                    .udUVReturn.Value = Parameter_array_GC500_R2(256, 0) / Parameter_array_GC500_R2(256, 5)

                    .chOVEnable.CheckState = Parameter_array_GC500_R2(257, 0)
                    .udOVTrip.Value = Parameter_array_GC500_R2(258, 0) / Parameter_array_GC500_R2(258, 5)
                    .udOVReturn.Value = Parameter_array_GC500_R2(259, 0) / Parameter_array_GC500_R2(259, 5)

                    .chUFEnable.CheckState = Parameter_array_GC500_R2(260, 0)
                    .udUFTrip.Value = Parameter_array_GC500_R2(261, 0) / Parameter_array_GC500_R2(261, 5)
                    .udUFReturn.Value = Parameter_array_GC500_R2(262, 0) / Parameter_array_GC500_R2(262, 5)

                    .chOFEnable.CheckState = Parameter_array_GC500_R2(263, 0)
                    .udOFTrip.Value = Parameter_array_GC500_R2(264, 0) / Parameter_array_GC500_R2(264, 5)
                    .udOFReturn.Value = Parameter_array_GC500_R2(265, 0) / Parameter_array_GC500_R2(265, 5)

                End With

                '************************************************************
                'ENGINE MODULE
                '************************************************************

                With frmEngine

                    ' Engine rows run from 266 to 297. Even the start attempt count goes through
                    ' the column-5 divisor.
                    .udStartAttempts.Value = Parameter_array_GC500_R2(266, 0) / Parameter_array_GC500_R2(266, 5)
                    .chDisOil.CheckState = Parameter_array_GC500_R2(267, 0)
                    .udDisOilTh.Value = Parameter_array_GC500_R2(268, 0) / Parameter_array_GC500_R2(268, 5)
                    .chPresMonStartSwitch.CheckState = Parameter_array_GC500_R2(269, 0)
                    .chPresMonStartSensor.CheckState = Parameter_array_GC500_R2(270, 0)
                    .chDisOilSwitch.CheckState = Parameter_array_GC500_R2(271, 0)
                    .udPresTranTime.Value = Parameter_array_GC500_R2(272, 0) / Parameter_array_GC500_R2(272, 5)

                    .udDisFreq.Value = Parameter_array_GC500_R2(273, 0) / Parameter_array_GC500_R2(273, 5)
                    .udDisSpeed.Value = Parameter_array_GC500_R2(274, 0) / Parameter_array_GC500_R2(274, 5)
                    .cbChrgAltVolten.CheckState = Parameter_array_GC500_R2(275, 0)
                    .udChrgAltVoltThresh.Value = Parameter_array_GC500_R2(276, 0) / Parameter_array_GC500_R2(276, 5)
                    .cbEngineSpeed.SelectedIndex = Parameter_array_GC500_R2(277, 0)
                    .udTeeth.Value = Parameter_array_GC500_R2(278, 0) / Parameter_array_GC500_R2(278, 5)
                    .udWpointFreq.Value = Parameter_array_GC500_R2(279, 0) / Parameter_array_GC500_R2(279, 5)

                    'Under Speed Parameter
                    .chUSShut.CheckState = Parameter_array_GC500_R2(280, 0)
                    .udUSShutTh.Value = Parameter_array_GC500_R2(281, 0) / Parameter_array_GC500_R2(281, 5)
                    .udUSShutDelay.Value = Parameter_array_GC500_R2(282, 0) / Parameter_array_GC500_R2(282, 5)

                    'Over Speed Parameter
                    .udOSShutTh.Value = Parameter_array_GC500_R2(283, 0) / Parameter_array_GC500_R2(283, 5)
                    .udOSShutDelay.Value = Parameter_array_GC500_R2(284, 0) / Parameter_array_GC500_R2(284, 5)
                    .udOvrSpdLmit2.Value = Parameter_array_GC500_R2(285, 0) / Parameter_array_GC500_R2(285, 5)

                    ' Low battery, high battery and charge alternator each take three rows
                    ' (action, threshold, delay), from 286 to 294.
                    .cbLowBatAction.SelectedIndex = Parameter_array_GC500_R2(286, 0)
                    .udLowBatTh.Value = Parameter_array_GC500_R2(287, 0) / Parameter_array_GC500_R2(287, 5)
                    .udLowBatDelay.Value = Parameter_array_GC500_R2(288, 0) / Parameter_array_GC500_R2(288, 5)

                    .cbHighBatAction.SelectedIndex = Parameter_array_GC500_R2(289, 0)
                    .udHighBatTh.Value = Parameter_array_GC500_R2(290, 0) / Parameter_array_GC500_R2(290, 5)
                    .udHighBatDelay.Value = Parameter_array_GC500_R2(291, 0) / Parameter_array_GC500_R2(291, 5)

                    .cbCAAction.SelectedIndex = Parameter_array_GC500_R2(292, 0)
                    .udCAFailTh.Value = Parameter_array_GC500_R2(293, 0) / Parameter_array_GC500_R2(293, 5)
                    .udCADelay.Value = Parameter_array_GC500_R2(294, 0) / Parameter_array_GC500_R2(294, 5)

                    ' Rows 295 and 297 are shown raw, unlike the scaled thresholds around them.
                    .udPHTime.Value = Parameter_array_GC500_R2(295, 0)
                    .chPHTempEn.CheckState = Parameter_array_GC500_R2(296, 0)
                    .udPHTemp.Value = Parameter_array_GC500_R2(297, 0)
                End With

                '************************************************************
                'MAINTENANCE MODULE
                '************************************************************

                With frmMaintenance

                    ' These format settings make Convert.ToDateTime read the joined string in
                    ' day/month/year order.
                    Dim Dtf2 As New System.Globalization.DateTimeFormatInfo()
                    Dtf2.ShortDatePattern = "dd/MM/yyyy"
                    Dtf2.DateSeparator = "/"

                    ' Rows 300, 301 and 302 are joined as day/month/year, so stored 7 and 3 in the
                    ' first two rows give the 7th of the 3rd month. An impossible combination,
                    ' such as month 13 or a zero day, makes the parse throw and the function
                    ' return False.
                    Dim MaintenanceDate As String = Parameter_array_GC500_R2(300, 0) & "/" & Parameter_array_GC500_R2(301, 0) & "/" & Parameter_array_GC500_R2(302, 0)

                    .cbMnanceAction.SelectedIndex = Parameter_array_GC500_R2(298, 0)
                    .udMnanceHrsValue.Value = Parameter_array_GC500_R2(299, 0) / Parameter_array_GC500_R2(299, 5)

                    ' The date is parsed after rows 298 and 299 are applied, so those two controls
                    ' keep their new values even when the date fails.
                    .dpMnanceSerDueDate.Value = Convert.ToDateTime(MaintenanceDate, Dtf2)
                End With

                '************************************************************
                'GOVERNOR MODULE
                '************************************************************

                With frmGovernor
                    ' Governor rows run from 303 to 330. Speed, timing and PID values are scaled,
                    ' and action and direction choices are list indexes.
                    .cbGovActApp.SelectedIndex = Parameter_array_GC500_R2(303, 0)
                    .udActSpeed1.Value = Parameter_array_GC500_R2(304, 0) / Parameter_array_GC500_R2(304, 5)
                    .cbActDir1.SelectedIndex = Parameter_array_GC500_R2(305, 0)
                    ' Row 312 is read out of sequence here, and rows 306 to 311 follow it.
                    .cbSetSpeedSel1.SelectedIndex = Parameter_array_GC500_R2(312, 0)
                    ' Crank boost (row 306), like droop (row 313), is stored raw with no divisor.
                    .udCrankBoost1.Value = Parameter_array_GC500_R2(306, 0)
                    .udInitLowSpdDelay.Value = Parameter_array_GC500_R2(307, 0) / Parameter_array_GC500_R2(307, 5)
                    .udInitLowSpd.Value = Parameter_array_GC500_R2(308, 0) / Parameter_array_GC500_R2(308, 5)
                    .udPidTrigSpd.Value = Parameter_array_GC500_R2(309, 0) / Parameter_array_GC500_R2(309, 5)
                    .udRampUpTime.Value = Parameter_array_GC500_R2(310, 0) / Parameter_array_GC500_R2(310, 5)
                    .udPIDOnTime.Value = Parameter_array_GC500_R2(311, 0) / Parameter_array_GC500_R2(311, 5)

                    .udGenSetSpeed.Value = Parameter_array_GC500_R2(314, 0) / Parameter_array_GC500_R2(314, 5)
                    .udDroop1.Value = Parameter_array_GC500_R2(313, 0)
                    .udGenPIDKp.Value = Parameter_array_GC500_R2(315, 0) / Parameter_array_GC500_R2(315, 5)
                    .udGenPIDKi.Value = Parameter_array_GC500_R2(316, 0) / Parameter_array_GC500_R2(316, 5)
                    .udGenPIDKd.Value = Parameter_array_GC500_R2(317, 0) / Parameter_array_GC500_R2(317, 5)
                    .udGenDither.Value = Parameter_array_GC500_R2(318, 0) / Parameter_array_GC500_R2(318, 5)
                    .udGenGSTrigger.Value = Parameter_array_GC500_R2(319, 0) / Parameter_array_GC500_R2(319, 5)
                    .udGenLoadFact.Value = Parameter_array_GC500_R2(320, 0) / Parameter_array_GC500_R2(320, 5)
                    .udGenUnloadFact.Value = Parameter_array_GC500_R2(321, 0) / Parameter_array_GC500_R2(321, 5)

                    ' The engine block in rows 322 to 329 mirrors the generator block in rows 314
                    ' to 321 field for field, eight rows later. Row 330 then gives the run steps.
                    .udEngSetSpeed.Value = Parameter_array_GC500_R2(322, 0) / Parameter_array_GC500_R2(322, 5)
                    .udEngPIDKp.Value = Parameter_array_GC500_R2(323, 0) / Parameter_array_GC500_R2(323, 5)
                    .udEngPIDKi.Value = Parameter_array_GC500_R2(324, 0) / Parameter_array_GC500_R2(324, 5)
                    .udEngPIDKd.Value = Parameter_array_GC500_R2(325, 0) / Parameter_array_GC500_R2(325, 5)
                    .udEngDither.Value = Parameter_array_GC500_R2(326, 0) / Parameter_array_GC500_R2(326, 5)
                    .udEngGSTrigger.Value = Parameter_array_GC500_R2(327, 0) / Parameter_array_GC500_R2(327, 5)
                    .udEngLoadFact.Value = Parameter_array_GC500_R2(328, 0) / Parameter_array_GC500_R2(328, 5)
                    .udEngUnloadFact.Value = Parameter_array_GC500_R2(329, 0) / Parameter_array_GC500_R2(329, 5)
                    .udRunSteps.Value = Parameter_array_GC500_R2(330, 0) / Parameter_array_GC500_R2(330, 5)
                End With

                ' Input names come from Aux_Inputs_Strings, one entry per input: A to E first,
                ' then the sensor-page inputs. TrimEnd drops trailing whitespace so each box holds
                ' only the name. An entry that is Nothing throws on ToString, ending the load with
                ' False.
                DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
                DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
                DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
                DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
                DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()

                ' Entries 5 to 8 fill tbDIFName, the engine temperature input, the HWT input and
                ' the S4 input, in that order.
                InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
                InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
                InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
                InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()

                ' Entry 9 is the profile ID and is written back to the module page.
                frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd()

            End With
        Catch Excep As Exception
            ' The exception is discarded, and callers see only False. Controls set before the
            ' failure keep their loaded values, so the forms can hold a mix of old and new
            ' settings.
            Return False
        End Try

        ' This is reached only when every assignment above succeeded.
        Return True

    End Function

End Module
