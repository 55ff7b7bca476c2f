' Copies a stored parameter set from Parameter_array_GC1200_R6, plus the name strings in
' Aux_Inputs_Strings32, into the controls of the configuration forms, one tab at a time: module
' and schedules, digital inputs, sensor inputs and curves, outputs, timers, generator, mains,
' engine, maintenance and governor. In each array row, column 0 holds the raw stored value, and
' for scaled settings column 5 holds the divisor that gives the value the control shows.
' Enumerated values become combo indexes or check states. Integer source codes pass through
' GetStringFromInteger so that combo items are picked by their text. Packed values such as HHMM
' times and day, month and year parts are split or joined first. Both arrays must be filled before
' the call, and Option Strict Off is what allows the many implicit conversions from array values
' to CheckState, Decimal and String.
Option Strict Off
Option Explicit On

Partial Module M_GC1200_R6

    ''' <summary>
    ''' Returns True only after every assignment has run. Any exception along the way ends the load
    ''' early and returns False, and the controls already set keep their new values while the rest
    ''' keep whatever they showed before.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC1200_R6() As Boolean
        ' Loop counter for the ten calibration points of each sensor curve further down.
        Dim i As Integer
        Try
            ' The outer With targets frmModule, but the inner With blocks switch the target to
            ' other forms, and the maintenance and name assignments near the end name their forms
            ' explicitly.
            With frmModule
                'Module tab controls from array
                .cbPowerOnMode.SelectedIndex = Parameter_array_GC1200_R6(0, 0)
                ' The raw integer converts implicitly to CheckState, so 0 gives Unchecked, 1 gives
                ' Checked and 2 gives Indeterminate; a value outside the enumeration makes the
                ' assignment throw.
                .chPowerOnLampTest.CheckState = Parameter_array_GC1200_R6(1, 0)
                .chDeepSleepEn.CheckState = Parameter_array_GC1200_R6(2, 0)
                .chHistogramEn.CheckState = Parameter_array_GC1200_R6(3, 0)
                .chAutoClearWarningEnable.CheckState = Parameter_array_GC1200_R6(4, 0)
                .cbLanguage.SelectedIndex = Parameter_array_GC1200_R6(5, 0)
                ' Contrast is taken unscaled, with no divisor from column 5, and must fall inside
                ' the up-down control's Minimum and Maximum or the setter throws.
                .udContrast.Value = Parameter_array_GC1200_R6(6, 0)
                .chPowerSaveMode.CheckState = Parameter_array_GC1200_R6(7, 0)
                .cbCommMode.SelectedIndex = Parameter_array_GC1200_R6(8, 0)
                ' Slave address is written through Text as a string instead of through Value, and
                ' it is not scaled.
                .udMBSlave.Text = Parameter_array_GC1200_R6(9, 0).ToString
                .cbMBBaudrate.SelectedIndex = Parameter_array_GC1200_R6(10, 0)
                .cbParityBit.SelectedIndex = Parameter_array_GC1200_R6(11, 0)
                ' The row for the first schedule's enable comes from the constant
                ' NumberOfAuxiliaryStings1X, not from a literal like its neighbours, so changing
                ' that constant moves which row this checkbox reads.
                .cbSchedEnable1.CheckState = Parameter_array_GC1200_R6(NumberOfAuxiliaryStings1X, 0)
                ' The occurrence must be selected before the test below, because the If reads the
                ' item text that this index picks.
                .cbShedOccur1.SelectedIndex = Parameter_array_GC1200_R6(13, 0)
                ' Row 14 means different things depending on the occurrence: for Weekly it is a
                ' weekday list index, for Daily it is ignored and the month day is forced to 1,
                ' and for any other occurrence it is the day of the month. Only one of the two day
                ' controls is written in each case.
                If (.cbShedOccur1.SelectedItem = "Weekly") Then
                    .cbSchedulerWeekDay1.SelectedIndex = Parameter_array_GC1200_R6(14, 0)
                ElseIf .cbShedOccur1.SelectedItem = "Daily" Then
                    ' Daily does not use a day value, so 1 is written as a neutral value and row
                    ' 14 is not read.
                    .udSchedulerMonthDay1.Value = 1
                Else
                    .udSchedulerMonthDay1.Value = Parameter_array_GC1200_R6(14, 0)
                End If

                Dim Start_time1_hour As Integer = 0
                Dim Start_time1_min As Integer = 0
                Dim Time1Objects As New System.Globalization.DateTimeFormatInfo
                Time1Objects.TimeSeparator = ":"
                ' The start time is packed as HHMM in one integer. For example, 1430 gives hour
                ' 1430 \ 100 = 14 and minute 1430 Mod 100 = 30.
                Dim Time1 As Integer = Parameter_array_GC1200_R6(15, 0)
                Start_time1_hour = (Time1 \ 100)
                Start_time1_min = (Time1 Mod 100)
                ' The time is added to today's date so the picker shows 14:30 on the current day;
                ' only the time part comes from the array.
                .dtpSchedulerStartTime1.Value = Today.AddHours(Start_time1_hour).AddMinutes(Start_time1_min)

                Dim Duration1 As Integer = 0
                ' Duration uses the same hundreds packing as the start time. For example, 230
                ' becomes 2 hours and 30 minutes.
                Duration1 = Parameter_array_GC1200_R6(16, 0)
                .udSchedDurationHrs1.Value = Duration1 \ 100                'Dividing according to scaling pos.
                .udSchedDurationMins1.Value = Duration1 Mod 100

                .chSchdLoadEn1.CheckState = Parameter_array_GC1200_R6(17, 0)

                ' The second schedule repeats the first block's layout six rows later, at rows 18
                ' to 23.
                .cbSchedEnable2.CheckState = Parameter_array_GC1200_R6(18, 0)
                .cbShedOccur2.SelectedIndex = Parameter_array_GC1200_R6(19, 0)
                ' Same occurrence rule as schedule 1: row 20 is a weekday index for Weekly,
                ' ignored for Daily, and a month day otherwise.
                If (.cbShedOccur2.SelectedItem = "Weekly") Then
                    .cbSchedulerWeekDay2.SelectedIndex = Parameter_array_GC1200_R6(20, 0)
                ElseIf .cbShedOccur2.SelectedItem = "Daily" Then
                    .udSchedulerMonthDay2.Value = 1
                Else
                    .udSchedulerMonthDay2.Value = Parameter_array_GC1200_R6(20, 0)
                End If

                Dim Start_time2_hour As Integer = 0
                Dim Start_time2_min As Integer = 0
                Dim Time2Objects As New System.Globalization.DateTimeFormatInfo
                Time2Objects.TimeSeparator = ":"
                ' Start time 2 is unpacked from HHMM the same way. For example, 905 gives 9:05.
                Dim Time2 As Integer = Parameter_array_GC1200_R6(21, 0)
                Start_time2_hour = (Time2 \ 100)
                Start_time2_min = (Time2 Mod 100)
                .dtpSchedulerStartTime2.Value = Today.AddHours(Start_time2_hour).AddMinutes(Start_time2_min)

                ' Duration1 is reused here to hold the second schedule's packed duration.
                Duration1 = Parameter_array_GC1200_R6(22, 0)
                .udSchedDurationHrs2.Value = Duration1 \ 100                'Dividing according to scaling pos.
                .udSchedDurationMins2.Value = Duration1 Mod 100

                .chSchdLoadEn2.CheckState = Parameter_array_GC1200_R6(23, 0)

                .cbCyclicDGMode.CheckState = Parameter_array_GC1200_R6(24, 0)
                ' The cyclic off and on times are unscaled raw values.
                .udCyclicDGModeOff.Value = Parameter_array_GC1200_R6(25, 0)
                .udCyclicDGModeOn.Value = Parameter_array_GC1200_R6(26, 0)

                'Digital inputs control from array
                With DigitalInputs
                    ' Each digital input uses five consecutive rows: source, polarity, action,
                    ' activation and delay. Input A uses rows 27 to 31, and B to E follow at 32,
                    ' 37, 42 and 47. The source is stored as a numeric code and converted to item
                    ' text with GetStringFromInteger, passing 14 for every input source. If that
                    ' text matches no list item, the combo's current selection stays as it was.
                    .cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1200_R6(27, 0), 14)
                    .cbDIAPolarity.SelectedIndex = Parameter_array_GC1200_R6(28, 0)
                    .cbDIAAction.SelectedIndex = Parameter_array_GC1200_R6(29, 0)
                    .cbDIAActiv.SelectedIndex = Parameter_array_GC1200_R6(30, 0)
                    ' Delays are written without a divisor.
                    .udDIADelay.Value = Parameter_array_GC1200_R6(31, 0)

                    .cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1200_R6(32, 0), 14)
                    .cbDIBPolarity.SelectedIndex = Parameter_array_GC1200_R6(33, 0)
                    .cbDIBAction.SelectedIndex = Parameter_array_GC1200_R6(34, 0)
                    .cbDIBActiv.SelectedIndex = Parameter_array_GC1200_R6(35, 0)
                    .udDIBDelay.Value = Parameter_array_GC1200_R6(36, 0)

                    .cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1200_R6(37, 0), 14)
                    .cbDICPolarity.SelectedIndex = Parameter_array_GC1200_R6(38, 0)
                    .cbDICAction.SelectedIndex = Parameter_array_GC1200_R6(39, 0)
                    .cbDICActiv.SelectedIndex = Parameter_array_GC1200_R6(40, 0)
                    .udDICDelay.Value = Parameter_array_GC1200_R6(41, 0)

                    .cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1200_R6(42, 0), 14)
                    .cbDIDPolarity.SelectedIndex = Parameter_array_GC1200_R6(43, 0)
                    .cbDIDAction.SelectedIndex = Parameter_array_GC1200_R6(44, 0)
                    .cbDIDActiv.SelectedIndex = Parameter_array_GC1200_R6(45, 0)
                    .udDIDDelay.Value = Parameter_array_GC1200_R6(46, 0)

                    .cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1200_R6(47, 0), 14)
                    .cbDIEPolarity.SelectedIndex = Parameter_array_GC1200_R6(48, 0)
                    .cbDIEAction.SelectedIndex = Parameter_array_GC1200_R6(49, 0)
                    .cbDIEActiv.SelectedIndex = Parameter_array_GC1200_R6(50, 0)
                    .udDIEDelay.Value = Parameter_array_GC1200_R6(51, 0)
                End With

                'Input sensor and calib controls from array
                With InputSensorCalib
                    ' The analog source rows are not adjacent; they sit at the head of the LOP
                    ' block (118), after the digital inputs (52) and at the head of the FLS block
                    ' (83).
                    .cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC1200_R6(118, 0)
                    .cbAnalogHwtSource.SelectedIndex = Parameter_array_GC1200_R6(52, 0)
                    .cbAnalogFLSSource.SelectedIndex = Parameter_array_GC1200_R6(83, 0)

                    ' The digital-input settings of the sensor channels use the same five-row
                    ' pattern as inputs A to E. The engine temperature channel uses rows 53 to 57.
                    .cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1200_R6(53, 0), 14)
                    .cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC1200_R6(54, 0)
                    .cbEngineTempDIAction.SelectedIndex = Parameter_array_GC1200_R6(55, 0)
                    .cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC1200_R6(56, 0)
                    .udEngineTempDIDelay.Value = Parameter_array_GC1200_R6(57, 0)

                    ' Input H uses rows 84 to 88, just after the FLS source row 83.
                    .cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1200_R6(84, 0), 14)
                    .cbDIHPolarity.SelectedIndex = Parameter_array_GC1200_R6(85, 0)
                    .cbDIHAction.SelectedIndex = Parameter_array_GC1200_R6(86, 0)
                    .cbDIHActiv.SelectedIndex = Parameter_array_GC1200_R6(87, 0)
                    .udDIHDelay.Value = Parameter_array_GC1200_R6(88, 0)

                    ' The S4 block starts at row 149 with its sensor selection, followed by its
                    ' five digital-input rows at 150 to 154.
                    .cbS4SensorSelection.SelectedIndex = Parameter_array_GC1200_R6(149, 0)
                    .cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1200_R6(150, 0), 14)
                    .cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC1200_R6(151, 0)
                    .cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC1200_R6(152, 0)
                    .cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC1200_R6(153, 0)
                    .udS4DigitalInputDelay.Value = Parameter_array_GC1200_R6(154, 0)

                    ' The resistive LOP channel uses rows 119 to 123, right after its analog
                    ' source row 118.
                    .cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1200_R6(119, 0), 14)
                    .cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC1200_R6(120, 0)
                    .cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC1200_R6(121, 0)
                    .cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC1200_R6(122, 0)
                    .udLOPResistiveDIDelay.Value = Parameter_array_GC1200_R6(123, 0)

                    .chEngineTempShutdownEnable.CheckState = Parameter_array_GC1200_R6(58, 0)
                    ' A scaled value is the raw value in column 0 divided by the divisor in column
                    ' 5. For example, a raw 950 with divisor 10 shows 95. A quotient outside the
                    ' control's range, or a zero divisor, makes the conversion or the setter
                    ' throw, and the function returns False.
                    .udEngineTempShutdownThreshold.Value = Parameter_array_GC1200_R6(59, 0) _
                                                           / Parameter_array_GC1200_R6(59, 5)
                    .chEngineTempWarningEnable.CheckState = Parameter_array_GC1200_R6(60, 0)
                    .udEngineTempWarningThreshold.Value = Parameter_array_GC1200_R6(61, 0) _
                                                          / Parameter_array_GC1200_R6(61, 5)
                    ' Each sensor's settings follow in order: shutdown enable and threshold,
                    ' warning enable and threshold, then the circuit-fault action.
                    .cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC1200_R6(62, 0)

                    ' The FLS group runs from rows 89 to 97. Capacity and theft threshold are
                    ' scaled like the level thresholds, and the last two rows are list indexes.
                    .chFlsShutdownEnable.CheckState = Parameter_array_GC1200_R6(89, 0)
                    .udFuelShutThresh.Value = Parameter_array_GC1200_R6(90, 0) _
                                              / Parameter_array_GC1200_R6(90, 5)
                    .chFlsWarningEnable.CheckState = Parameter_array_GC1200_R6(91, 0)
                    .udFuelNotThresh.Value = Parameter_array_GC1200_R6(92, 0) _
                                             / Parameter_array_GC1200_R6(92, 5)
                    .udFuelCap.Value = Parameter_array_GC1200_R6(93, 0) _
                                       / Parameter_array_GC1200_R6(93, 5)
                    .chFuelTheftAlarm.CheckState = Parameter_array_GC1200_R6(94, 0)
                    .udFuelTheftTh.Value = Parameter_array_GC1200_R6(95, 0) _
                                           / Parameter_array_GC1200_R6(95, 5)
                    .cbFuelAction.SelectedIndex = Parameter_array_GC1200_R6(96, 0)
                    .cbFlsReference.SelectedIndex = Parameter_array_GC1200_R6(97, 0)

                    ' The resistive LOP thresholds are rows 124 to 128, ahead of its curve points
                    ' at 129 to 148.
                    .chLOPShutDownEnable.CheckState = Parameter_array_GC1200_R6(124, 0)
                    .udLOPShutDownThreshold.Value = Parameter_array_GC1200_R6(125, 0) _
                                                    / Parameter_array_GC1200_R6(125, 5)
                    .chLOPLevelWarningEnable.CheckState = Parameter_array_GC1200_R6(126, 0)
                    .udLOPWarningThreshold.Value = Parameter_array_GC1200_R6(127, 0) _
                                                   / Parameter_array_GC1200_R6(127, 5)
                    .cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC1200_R6(128, 0)

                    .chS4ShutdownEnable.CheckState = Parameter_array_GC1200_R6(155, 0)
                    ' The S4 thresholds take their raw values from rows 156 and 158, but their
                    ' divisors from column 5 of rows 125 and 127.
                    .udS4ShutdownThreshold.Value = Parameter_array_GC1200_R6(156, 0) _
                                                    / Parameter_array_GC1200_R6(125, 5)
                    .chS4WarningEnable.CheckState = Parameter_array_GC1200_R6(157, 0)
                    .udS4WarningThreshold.Value = Parameter_array_GC1200_R6(158, 0) _
                                                   / Parameter_array_GC1200_R6(127, 5)
                    ' The S4 fault action at row 159 is followed directly by the S4 curve points,
                    ' which start at row 160.
                    .cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC1200_R6(159, 0)

                    'LOP x-y points assignment.... 
                    For i = 0 To 9
                        ' Each curve stores ten x,y pairs interleaved, so the x value is at base +
                        ' 2i and the y value at base + 2i + 1. For LOP, point 3 reads x from row
                        ' 135 and y from row 136. The LOP x values are unscaled, and the LOP y
                        ' values are divided by their own column 5.
                        .tbLOPx(i).Text = Parameter_array_GC1200_R6(129 + (2 * i), 0).ToString      'Skip two elements
                        .tbLOPy(i).Text = (Parameter_array_GC1200_R6(130 + (2 * i), 0) _
                                       / Parameter_array_GC1200_R6(130 + (2 * i), 5)).ToString
                        'ET x-y points assignment....
                        .tbETx(i).Text = Parameter_array_GC1200_R6(63 + (2 * i), 0).ToString      'Skip two elements
                        ' Engine temperature y values are shown as the raw value minus 273, with
                        ' no divisor, so a raw 373 appears as 100. The ET curve occupies rows 63
                        ' to 82.
                        .tbETy(i).Text = (Parameter_array_GC1200_R6(64 + (2 * i), 0) - 273)
                        'FLS x-y points assignment.... 
                        .tbFLSx(i).Text = Parameter_array_GC1200_R6(98 + (2 * i), 0).ToString      'Skip two elements
                        ' FLS points occupy rows 98 to 117. As with LOP, x is shown raw and only y
                        ' is scaled.
                        .tbFLSy(i).Text = (Parameter_array_GC1200_R6(99 + (2 * i), 0) _
                                       / Parameter_array_GC1200_R6(99 + (2 * i), 5)).ToString

                        ' S4 points occupy rows 160 to 179, and unlike the other curves both x and
                        ' y are divided by their own column 5.
                        .tbS4x(i).Text = (Parameter_array_GC1200_R6(160 + (2 * i), 0) _
                                       / Parameter_array_GC1200_R6(160 + (2 * i), 5)).ToString
                        .tbS4y(i).Text = (Parameter_array_GC1200_R6(161 + (2 * i), 0) _
                                       / Parameter_array_GC1200_R6(161 + (2 * i), 5)).ToString
                    Next i
                End With

                'Outputs control from array
                With frmOutputs
                    'Snedning the string from firmware code to set
                    'combobox with the string itself
                    .cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1200_R6(180, 0), 102)
                    ' Outputs A to F use row pairs from 180 upward, with the source on the even
                    ' row and the polarity on the odd row after it. Sources are converted through
                    ' GetStringFromInteger with 102 rather than the 14 used for inputs. All six
                    ' sources are set before all six polarities.
                    .cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1200_R6(182, 0), 102)
                    .cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1200_R6(184, 0), 102)
                    .cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1200_R6(186, 0), 102)
                    .cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1200_R6(188, 0), 102)
                    .cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1200_R6(190, 0), 102)

                    ' Each polarity is the odd row just after its output's source row. For
                    ' example, output A's source is row 180 and its polarity is row 181.
                    .cbDOAPol.SelectedIndex = Parameter_array_GC1200_R6(181, 0)
                    .cbDOBPol.SelectedIndex = Parameter_array_GC1200_R6(183, 0)
                    .cbDOCPol.SelectedIndex = Parameter_array_GC1200_R6(185, 0)
                    .cbDODPol.SelectedIndex = Parameter_array_GC1200_R6(187, 0)
                    .cbDOEPol.SelectedIndex = Parameter_array_GC1200_R6(189, 0)
                    .cbDOFPol.SelectedIndex = Parameter_array_GC1200_R6(191, 0)
                End With

                'Timers tab assignment
                With frmTimers
                    ' Every timer from row 192 to row 209 is divided by its own column 5 divisor.
                    .udCrankTime.Value = Parameter_array_GC1200_R6(192, 0) _
                                         / Parameter_array_GC1200_R6(192, 5)
                    .udCrankRest.Value = Parameter_array_GC1200_R6(193, 0) _
                                         / Parameter_array_GC1200_R6(193, 5)
                    .udManStartDelay.Value = Parameter_array_GC1200_R6(194, 0) _
                                             / Parameter_array_GC1200_R6(194, 5)
                    .udAutoStartDelay.Value = Parameter_array_GC1200_R6(195, 0) _
                                              / Parameter_array_GC1200_R6(195, 5)
                    .udMonOn.Value = Parameter_array_GC1200_R6(196, 0) _
                                     / Parameter_array_GC1200_R6(196, 5)
                    .udMainsTrans.Value = Parameter_array_GC1200_R6(197, 0) _
                                          / Parameter_array_GC1200_R6(197, 5)
                    .udGenTrans.Value = Parameter_array_GC1200_R6(198, 0) _
                                        / Parameter_array_GC1200_R6(198, 5)
                    .udWarmUpDelay.Value = Parameter_array_GC1200_R6(199, 0) _
                                           / Parameter_array_GC1200_R6(199, 5)
                    .udReturnDelay.Value = Parameter_array_GC1200_R6(200, 0) _
                                           / Parameter_array_GC1200_R6(200, 5)
                    .udCoolTime.Value = Parameter_array_GC1200_R6(201, 0) _
                                        / Parameter_array_GC1200_R6(201, 5)
                    ' The stop solenoid control reads row 203 and the fail-to-stop control reads
                    ' row 202, so the row order here does not follow the order of the controls.
                    .udStopSol.Value = Parameter_array_GC1200_R6(203, 0) _
                                       / Parameter_array_GC1200_R6(203, 5)
                    .udFailStop.Value = Parameter_array_GC1200_R6(202, 0) _
                                        / Parameter_array_GC1200_R6(202, 5)
                    .udTransTime.Value = Parameter_array_GC1200_R6(204, 0) _
                                         / Parameter_array_GC1200_R6(204, 5)
                    .udPowerSave.Value = Parameter_array_GC1200_R6(205, 0) _
                                         / Parameter_array_GC1200_R6(205, 5)
                    .udPageDisplay.Value = Parameter_array_GC1200_R6(206, 0) _
                                           / Parameter_array_GC1200_R6(206, 5)
                    .udDeepSleep.Value = Parameter_array_GC1200_R6(207, 0) _
                                         / Parameter_array_GC1200_R6(207, 5)
                    .udAudAlarm.Value = Parameter_array_GC1200_R6(208, 0) _
                                        / Parameter_array_GC1200_R6(208, 5)
                    .udTestMode.Value = Parameter_array_GC1200_R6(209, 0) _
                                        / Parameter_array_GC1200_R6(209, 5)
                End With

                'Generator tab assignment
                With frmGenerator
                    ' Both radio buttons are driven from the same row, so the pair always agrees.
                    ' Any nonzero value checks Yes and zero checks No.
                    .rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC1200_R6(210, 0))
                    .rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_GC1200_R6(210, 0))

                    .cbPoles.SelectedIndex = Parameter_array_GC1200_R6(211, 0)
                    .cbACSys.SelectedIndex = Parameter_array_GC1200_R6(212, 0)
                    ' The rated voltage and frequency at rows 213 and 214 are scaled, while the
                    ' pole count and AC system above them are list indexes.
                    .udLoadVolt.Value = Parameter_array_GC1200_R6(213, 0) _
                                        / Parameter_array_GC1200_R6(213, 5)
                    .udLoadFreq.Value = Parameter_array_GC1200_R6(214, 0) _
                                        / Parameter_array_GC1200_R6(214, 5)
                    .chAltPhRevDetection.CheckState = Parameter_array_GC1200_R6(215, 0)
                    .cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC1200_R6(216, 0)
                    .cbLMAutoLoadTfr.CheckState = Parameter_array_GC1200_R6(217, 0)

                    ' The voltage protection rows interleave by kind: undervoltage shutdown
                    ' 218-219, undervoltage warning 220-221, overvoltage shutdown 222-223,
                    ' overvoltage warning 224-225. The controls are assigned shutdowns first, so
                    ' the row numbers jump around.
                    .chUVShut.CheckState = Parameter_array_GC1200_R6(218, 0)
                    .udUVShutTh.Value = Parameter_array_GC1200_R6(219, 0) _
                                        / Parameter_array_GC1200_R6(219, 5)
                    .chOVShut.CheckState = Parameter_array_GC1200_R6(222, 0)
                    .udOVShutTh.Value = Parameter_array_GC1200_R6(223, 0) _
                                        / Parameter_array_GC1200_R6(223, 5)

                    .chUVWar.CheckState = Parameter_array_GC1200_R6(220, 0)
                    .udUVWarTh.Value = Parameter_array_GC1200_R6(221, 0) _
                                       / Parameter_array_GC1200_R6(221, 5)
                    .chOVWar.CheckState = Parameter_array_GC1200_R6(224, 0)
                    .udOVWarTh.Value = Parameter_array_GC1200_R6(225, 0) _
                                       / Parameter_array_GC1200_R6(225, 5)

                    ' Frequency protection uses the same interleaving: underfrequency shutdown
                    ' 226-227, underfrequency warning 228-229, overfrequency shutdown 230-231,
                    ' overfrequency warning 232-233.
                    .chUFShut.CheckState = Parameter_array_GC1200_R6(226, 0)
                    .udUFShutTh.Value = Parameter_array_GC1200_R6(227, 0) _
                                        / Parameter_array_GC1200_R6(227, 5)
                    .chOFShut.CheckState = Parameter_array_GC1200_R6(230, 0)
                    .udOFShutTh.Value = Parameter_array_GC1200_R6(231, 0) _
                                        / Parameter_array_GC1200_R6(231, 5)

                    .chUFWar.CheckState = Parameter_array_GC1200_R6(228, 0)
                    .udUFWarTh.Value = Parameter_array_GC1200_R6(229, 0) _
                                       / Parameter_array_GC1200_R6(229, 5)
                    .chOFWar.CheckState = Parameter_array_GC1200_R6(232, 0)
                    .udOFWarTh.Value = Parameter_array_GC1200_R6(233, 0) _
                                       / Parameter_array_GC1200_R6(233, 5)

                    ' The current rows 234 to 248 mix scaled values with action and location
                    ' indexes; only the rows that are divided use column 5.
                    .udCTPri.Value = Parameter_array_GC1200_R6(234, 0) _
                                     / Parameter_array_GC1200_R6(234, 5)
                    .cbOCAction.SelectedIndex = Parameter_array_GC1200_R6(235, 0)
                    .udOCTh.Value = Parameter_array_GC1200_R6(236, 0) _
                                    / Parameter_array_GC1200_R6(236, 5)
                    .udOCDelay.Value = Parameter_array_GC1200_R6(237, 0) _
                                       / Parameter_array_GC1200_R6(237, 5)
                    .udCTCalibFac.Value = Parameter_array_GC1200_R6(238, 0) _
                                          / Parameter_array_GC1200_R6(238, 5)

                    .cbCTLocation.SelectedIndex = Parameter_array_GC1200_R6(239, 0)
                    .udGenRate.Value = Parameter_array_GC1200_R6(240, 0) _
                                       / Parameter_array_GC1200_R6(240, 5)
                    .cbOLAction.SelectedIndex = Parameter_array_GC1200_R6(241, 0)
                    .udLoadMonTh.Value = Parameter_array_GC1200_R6(242, 0) _
                                         / Parameter_array_GC1200_R6(242, 5)
                    .udOLDelay.Value = Parameter_array_GC1200_R6(243, 0) _
                                       / Parameter_array_GC1200_R6(243, 5)

                    ' Load unbalance uses three rows: action at 244, threshold at 245 and delay at
                    ' 246.
                    .cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC1200_R6(244, 0)
                    .udLoadUnbalTh1.Value = Parameter_array_GC1200_R6(245, 0) _
                                            / Parameter_array_GC1200_R6(245, 5)
                    .udLoadUnbalDelay1.Value = Parameter_array_GC1200_R6(246, 0) _
                                               / Parameter_array_GC1200_R6(246, 5)

                    .chExtOLTripEn.CheckState = Parameter_array_GC1200_R6(247, 0)
                    .udExtOLTripThresh.Value = Parameter_array_GC1200_R6(248, 0) _
                                               / Parameter_array_GC1200_R6(248, 5)
                End With

                With frmMains
                    ' Mains settings occupy rows 249 to 265. After the system and phase-rotation
                    ' rows, each protection uses an enable row followed by a trip row and a return
                    ' row, and both of those are scaled.
                    .chMainsMonEn.CheckState = Parameter_array_GC1200_R6(249, 0)
                    .cbMainsSys11.SelectedIndex = Parameter_array_GC1200_R6(250, 0)
                    .cbMainsPhRevDetection.CheckState = Parameter_array_GC1200_R6(251, 0)
                    .cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC1200_R6(252, 0)
                    .chMainsPartialHealthyDetect.CheckState = Parameter_array_GC1200_R6(253, 0)

                    .chUVEnable.CheckState = Parameter_array_GC1200_R6(254, 0)
                    .udUVTrip.Value = Parameter_array_GC1200_R6(255, 0) _
                                      / Parameter_array_GC1200_R6(255, 5)
                    .udUVReturn.Value = Parameter_array_GC1200_R6(256, 0) _
                                        / Parameter_array_GC1200_R6(256, 5)

                    .chOVEnable.CheckState = Parameter_array_GC1200_R6(257, 0)
                    .udOVTrip.Value = Parameter_array_GC1200_R6(258, 0) _
                                      / Parameter_array_GC1200_R6(258, 5)
                    .udOVReturn.Value = Parameter_array_GC1200_R6(259, 0) _
                                        / Parameter_array_GC1200_R6(259, 5)

                    .chUFEnable.CheckState = Parameter_array_GC1200_R6(260, 0)
                    .udUFTrip.Value = Parameter_array_GC1200_R6(261, 0) _
                                      / Parameter_array_GC1200_R6(261, 5)
                    .udUFReturn.Value = Parameter_array_GC1200_R6(262, 0) _
                                        / Parameter_array_GC1200_R6(262, 5)

                    .chOFEnable.CheckState = Parameter_array_GC1200_R6(263, 0)
                    .udOFTrip.Value = Parameter_array_GC1200_R6(264, 0) _
                                      / Parameter_array_GC1200_R6(264, 5)
                    .udOFReturn.Value = Parameter_array_GC1200_R6(265, 0) _
                                        / Parameter_array_GC1200_R6(265, 5)
                End With

                'Engine tab assignment
                With frmEngine
                    ' Engine settings occupy rows 266 to 297. Even the start-attempt count is
                    ' divided by its column 5.
                    .udStartAttempts.Value = Parameter_array_GC1200_R6(266, 0) _
                                             / Parameter_array_GC1200_R6(266, 5)

                    .chDisOil.CheckState = Parameter_array_GC1200_R6(267, 0)
                    .udDisOilTh.Value = Parameter_array_GC1200_R6(268, 0) _
                                        / Parameter_array_GC1200_R6(268, 5)
                    .chPresMonStartSwitch.CheckState = Parameter_array_GC1200_R6(269, 0)
                    .chPresMonStartSensor.CheckState = Parameter_array_GC1200_R6(270, 0)
                    .chDisOilSwitch.CheckState = Parameter_array_GC1200_R6(271, 0)
                    .udPresTranTime.Value = Parameter_array_GC1200_R6(272, 0) _
                                            / Parameter_array_GC1200_R6(272, 5)

                    .udDisFreq.Value = Parameter_array_GC1200_R6(273, 0) _
                                       / Parameter_array_GC1200_R6(273, 5)
                    .udDisSpeed.Value = Parameter_array_GC1200_R6(274, 0) _
                                        / Parameter_array_GC1200_R6(274, 5)
                    .cbChrgAltVolten.CheckState = Parameter_array_GC1200_R6(275, 0)
                    .udChrgAltVoltThresh.Value = Parameter_array_GC1200_R6(276, 0) _
                                                 / Parameter_array_GC1200_R6(276, 5)
                    ' The engine speed source at row 277 is a list index, while the tooth count
                    ' and frequency at rows 278 and 279 are scaled.
                    .cbEngineSpeed.SelectedIndex = Parameter_array_GC1200_R6(277, 0)
                    .udTeeth.Value = Parameter_array_GC1200_R6(278, 0) _
                                     / Parameter_array_GC1200_R6(278, 5)
                    .udWpointFreq.Value = Parameter_array_GC1200_R6(279, 0) _
                                          / Parameter_array_GC1200_R6(279, 5)
                    .chUSShut.CheckState = Parameter_array_GC1200_R6(280, 0)
                    .udUSShutTh.Value = Parameter_array_GC1200_R6(281, 0) _
                                        / Parameter_array_GC1200_R6(281, 5)
                    .udUSShutDelay.Value = Parameter_array_GC1200_R6(282, 0) _
                                           / Parameter_array_GC1200_R6(282, 5)
                    ' The overspeed threshold and delay have no enable checkbox here, unlike the
                    ' underspeed ones.
                    .udOSShutTh.Value = Parameter_array_GC1200_R6(283, 0) _
                                        / Parameter_array_GC1200_R6(283, 5)
                    .udOSShutDelay.Value = Parameter_array_GC1200_R6(284, 0) _
                                           / Parameter_array_GC1200_R6(284, 5)
                    .udOvrSpdLmit2.Value = Parameter_array_GC1200_R6(285, 0) _
                                           / Parameter_array_GC1200_R6(285, 5)

                    .cbLowBatAction.SelectedIndex = Parameter_array_GC1200_R6(286, 0)
                    .udLowBatTh.Value = Parameter_array_GC1200_R6(287, 0) _
                                        / Parameter_array_GC1200_R6(287, 5)
                    .udLowBatDelay.Value = Parameter_array_GC1200_R6(288, 0) _
                                           / Parameter_array_GC1200_R6(288, 5)
                    .cbHighBatAction.SelectedIndex = Parameter_array_GC1200_R6(289, 0)
                    .udHighBatTh.Value = Parameter_array_GC1200_R6(290, 0) _
                                         / Parameter_array_GC1200_R6(290, 5)
                    .udHighBatDelay.Value = Parameter_array_GC1200_R6(291, 0) _
                                            / Parameter_array_GC1200_R6(291, 5)
                    ' The charging-alternator fault uses an action, a threshold and a delay,
                    ' following the same pattern as the low and high battery groups above it.
                    .cbCAAction.SelectedIndex = Parameter_array_GC1200_R6(292, 0)
                    .udCAFailTh.Value = Parameter_array_GC1200_R6(293, 0) _
                                        / Parameter_array_GC1200_R6(293, 5)
                    .udCADelay.Value = Parameter_array_GC1200_R6(294, 0) _
                                       / Parameter_array_GC1200_R6(294, 5)

                    ' The two preheat values at rows 295 and 297 are written unscaled, with no
                    ' column 5 divisor.
                    .udPHTime.Value = Parameter_array_GC1200_R6(295, 0)
                    .chPHTempEn.CheckState = Parameter_array_GC1200_R6(296, 0)
                    .udPHTemp.Value = Parameter_array_GC1200_R6(297, 0)
                End With

                ' A fresh DateTimeFormatInfo with a day-first short date pattern makes the
                ' due-date string below parse the same way whatever culture the machine uses.
                Dim dueDateFormat As System.Globalization.DateTimeFormatInfo
                dueDateFormat = New System.Globalization.DateTimeFormatInfo()
                dueDateFormat.ShortDatePattern = "dd/MM/yyyy"
                dueDateFormat.DateSeparator = "/"
                ' The due date is stored as separate day, month and year rows (300, 301 and 302)
                ' and joined into a day/month/year string. For example, 5, 3 and a year give
                ' 5/3/year, which parses as 5 March. Single-digit parts have no leading zero.
                Dim dueDateString As String = CStr(Parameter_array_GC1200_R6(300, 0)) + "/" _
                                              + CStr(Parameter_array_GC1200_R6(301, 0)) + "/" _
                                              + CStr(Parameter_array_GC1200_R6(302, 0))

                'Maintenance tab assignment

                'Tab pages ###############################################################
                'Maintenance page
                '#########################################################################
                frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_GC1200_R6(298, 0)
                ' The maintenance hours are scaled by the divisor in column 5 of row 299.
                frmMaintenance.udMnanceHrsValue.Value = (Parameter_array_GC1200_R6(299, 0) _
                                                        / Parameter_array_GC1200_R6(299, 5))
                ' A day and month that form no real date, such as 31 and 2, make the parse throw,
                ' and the function returns False after the other maintenance fields are already
                ' set.
                frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(dueDateString, dueDateFormat)

                'Governor and speed control tab assignment
                With frmGovernor
                    ' Governor settings occupy rows 303 to 330. The set-speed selection at row 312
                    ' is assigned before the rows 306 to 311 that precede it in the array.
                    .cbGovActApp.SelectedIndex = Parameter_array_GC1200_R6(303, 0)
                    .udActSpeed1.Value = Parameter_array_GC1200_R6(304, 0) _
                                         / Parameter_array_GC1200_R6(304, 5)
                    .cbActDir1.SelectedIndex = Parameter_array_GC1200_R6(305, 0)

                    .cbSetSpeedSel1.SelectedIndex = Parameter_array_GC1200_R6(312, 0)
                    ' Crank boost at row 306 is written raw, and so is droop at row 313 further
                    ' down; all the other governor values are divided by column 5.
                    .udCrankBoost1.Value = Parameter_array_GC1200_R6(306, 0)
                    .udInitLowSpdDelay.Value = Parameter_array_GC1200_R6(307, 0) _
                                               / Parameter_array_GC1200_R6(307, 5)
                    .udInitLowSpd.Value = Parameter_array_GC1200_R6(308, 0) _
                                          / Parameter_array_GC1200_R6(308, 5)
                    .udPidTrigSpd.Value = Parameter_array_GC1200_R6(309, 0) _
                                          / Parameter_array_GC1200_R6(309, 5)
                    .udRampUpTime.Value = Parameter_array_GC1200_R6(310, 0) _
                                          / Parameter_array_GC1200_R6(310, 5)
                    .udPIDOnTime.Value = Parameter_array_GC1200_R6(311, 0) _
                                         / Parameter_array_GC1200_R6(311, 5)
                    ' The generator speed loop reads its set speed from row 314, then Kp, Ki, Kd,
                    ' dither, trigger and load and unload factors from rows 315 to 321.
                    .udGenSetSpeed.Value = Parameter_array_GC1200_R6(314, 0) _
                                           / Parameter_array_GC1200_R6(314, 5)
                    .udDroop1.Value = Parameter_array_GC1200_R6(313, 0)
                    .udGenPIDKp.Value = Parameter_array_GC1200_R6(315, 0) _
                                        / Parameter_array_GC1200_R6(315, 5)
                    .udGenPIDKi.Value = Parameter_array_GC1200_R6(316, 0) _
                                        / Parameter_array_GC1200_R6(316, 5)
                    .udGenPIDKd.Value = Parameter_array_GC1200_R6(317, 0) _
                                        / Parameter_array_GC1200_R6(317, 5)
                    .udGenDither.Value = Parameter_array_GC1200_R6(318, 0) _
                                         / Parameter_array_GC1200_R6(318, 5)
                    .udGenGSTrigger.Value = Parameter_array_GC1200_R6(319, 0) _
                                            / Parameter_array_GC1200_R6(319, 5)
                    .udGenLoadFact.Value = Parameter_array_GC1200_R6(320, 0) _
                                           / Parameter_array_GC1200_R6(320, 5)
                    .udGenUnloadFact.Value = Parameter_array_GC1200_R6(321, 0) _
                                             / Parameter_array_GC1200_R6(321, 5)
                    ' The engine speed loop mirrors the generator loop eight rows later, at rows
                    ' 322 to 329.
                    .udEngSetSpeed.Value = Parameter_array_GC1200_R6(322, 0) _
                                           / Parameter_array_GC1200_R6(322, 5)
                    .udEngPIDKp.Value = Parameter_array_GC1200_R6(323, 0) _
                                        / Parameter_array_GC1200_R6(323, 5)
                    .udEngPIDKi.Value = Parameter_array_GC1200_R6(324, 0) _
                                        / Parameter_array_GC1200_R6(324, 5)
                    .udEngPIDKd.Value = Parameter_array_GC1200_R6(325, 0) _
                                        / Parameter_array_GC1200_R6(325, 5)
                    .udEngDither.Value = Parameter_array_GC1200_R6(326, 0) _
                                         / Parameter_array_GC1200_R6(326, 5)
                    .udEngGSTrigger.Value = Parameter_array_GC1200_R6(327, 0) _
                                            / Parameter_array_GC1200_R6(327, 5)
                    .udEngLoadFact.Value = Parameter_array_GC1200_R6(328, 0) _
                                           / Parameter_array_GC1200_R6(328, 5)
                    .udEngUnloadFact.Value = Parameter_array_GC1200_R6(329, 0) _
                                             / Parameter_array_GC1200_R6(329, 5)
                    .udRunSteps.Value = Parameter_array_GC1200_R6(330, 0) _
                                        / Parameter_array_GC1200_R6(330, 5)
                End With

                ' The input names come from Aux_Inputs_Strings32 in a fixed order: entries 0 to 4
                ' go to inputs A to E, entries 5 to 8 go to the sensor-channel inputs, and entry 9
                ' goes to the profile id. TrimEnd strips trailing white space from each stored
                ' string. An element that is Nothing makes ToString throw, which returns False.
                DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd       'Trimming
                DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd
                DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd
                DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd
                DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd
                InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd
                InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd
                InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd
                InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd
                ' The profile id is the tenth string in the names array, not a parameter row.
                frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd
            End With
            ' True is reached only when every row and string above loaded without an exception.
            Return True
        Catch ex As Exception
            ' The exception is discarded, so callers see only False and cannot tell which control
            ' failed to load.
            Return False
        End Try
    End Function

End Module
