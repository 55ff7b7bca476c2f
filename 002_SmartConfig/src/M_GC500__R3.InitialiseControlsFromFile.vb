' Copies a loaded parameter set from the shared table Parameter_array_GC500_R3 and the name list
' Aux_Inputs_Strings32 into the controls of the module, digital input, sensor, output, timer,
' generator, mains, engine, maintenance and governor forms. In each table row, column 0 holds the
' stored value. For scaled quantities, column 5 holds the divisor that turns that value into the
' displayed unit. A few settings are unpacked from hours*100+minutes integers or rebuilt into a
' date. The table and name list must be filled before the call, and the function only writes to
' controls, never back to the table. It returns True when every assignment succeeds and False as
' soon as any one throws.
Imports System.IO.File
Imports System.Globalization
Imports System.Management
Imports System.Windows.Forms

Partial Module M_GC500__R3

    ''' <summary>
    ''' Nothing is rolled back. If a step fails partway, controls set before it keep their new
    ''' values and later ones keep their old values. Any change handlers on these controls run as
    ''' each statement sets them, in the order written below.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC500_R3() As Boolean

        Try
            ' Enum-like settings go straight into SelectedIndex. A stored value outside the list's
            ' item range therefore throws ArgumentOutOfRangeException, and the load ends with
            ' False.
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC500_R3(0, 0)
            ' CheckState takes the stored integer as the enum value (0 Unchecked, 1 Checked, 2
            ' Indeterminate); any other number is rejected by the control and ends the load.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC500_R3(1, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC500_R3(2, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_GC500_R3(3, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC500_R3(4, 0)
            frmModule.cbLanguage.SelectedIndex = Parameter_array_GC500_R3(5, 0)
            ' NumericUpDown.Value throws when given a number outside the control's
            ' Minimum..Maximum. The designer limits of each spinner therefore also act as the
            ' accepted range of its stored value.
            frmModule.udContrast.Value = Parameter_array_GC500_R3(6, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC500_R3(7, 0)


            frmModule.cbCommMode.SelectedIndex = Parameter_array_GC500_R3(8, 0)
            ' The slave address is handed to the spinner as text rather than through Value.
            frmModule.udMBSlave.Text = Parameter_array_GC500_R3(9, 0).ToString
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_GC500_R3(10, 0)
            frmModule.cbParityBit.SelectedIndex = Parameter_array_GC500_R3(11, 0)
            frmModule.cbSchedEnable1.CheckState = Parameter_array_GC500_R3(12, 0)
            ' The occurrence index must be set before the branch below, because the branch reads
            ' the item text that this index selects.
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_GC500_R3(13, 0)
            ' Row 14 is shared. For a weekly schedule it is the weekday index, and for any
            ' occurrence other than weekly or daily it is the day of the month. For daily it is
            ' ignored and the day field is pinned to 1. With no item selected, both comparisons
            ' fail and the Else branch applies.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_GC500_R3(14, 0)
            ElseIf frmModule.cbShedOccur1.SelectedItem = "Daily" Then
                frmModule.udSchedulerMonthDay1.Value = 1
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_GC500_R3(14, 0)
            End If




            Dim hrs As Integer = 0
            Dim mins As Integer = 0
            Dim timeFormat As New System.Globalization.DateTimeFormatInfo()
            timeFormat.TimeSeparator = ":"

            ' Start time is stored as hours*100+minutes. For example, 1430 gives 14 hours and 30
            ' minutes, so the picker shows today at 14:30; only the time-of-day part carries
            ' meaning.
            Dim packedTime As Integer = Parameter_array_GC500_R3(15, 0)
            hrs = packedTime \ 100
            mins = packedTime Mod 100

            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(hrs).AddMinutes(mins)

            Dim scheduleValue As Integer = 0
            ' Duration uses the same packing: a stored 230 puts 2 in the hours spinner and 30 in
            ' the minutes spinner.
            scheduleValue = Parameter_array_GC500_R3(16, 0)
            frmModule.udSchedDurationHrs1.Value = scheduleValue \ 100
            frmModule.udSchedDurationMins1.Value = scheduleValue Mod 100
            frmModule.chSchdLoadEn1.CheckState = Parameter_array_GC500_R3(17, 0)
            ' Schedule 2 repeats the schedule 1 layout six rows later: enable 18, occurrence 19,
            ' day 20, start time 21, duration 22, load enable 23.
            frmModule.cbSchedEnable2.CheckState = Parameter_array_GC500_R3(18, 0)
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_GC500_R3(19, 0)
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_GC500_R3(20, 0)
            ElseIf frmModule.cbShedOccur2.SelectedItem = "Daily" Then
                frmModule.udSchedulerMonthDay2.Value = 1
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_GC500_R3(20, 0)
            End If

            Dim hrs2 As Integer = 0
            Dim mins2 As Integer = 0
            Dim timeFormat2 As New System.Globalization.DateTimeFormatInfo()
            timeFormat2.TimeSeparator = ":"

            ' Unpacked exactly like schedule 1's start time, e.g. 905 becomes 9 hours and 5
            ' minutes.
            Dim packedTime2 As Integer = Parameter_array_GC500_R3(21, 0)
            hrs2 = packedTime2 \ 100
            mins2 = packedTime2 Mod 100

            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(hrs2).AddMinutes(mins2)

            scheduleValue = Parameter_array_GC500_R3(22, 0)
            frmModule.udSchedDurationHrs2.Value = scheduleValue \ 100
            frmModule.udSchedDurationMins2.Value = scheduleValue Mod 100
            frmModule.chSchdLoadEn2.CheckState = Parameter_array_GC500_R3(23, 0)

            ' The cyclic mode flag and its off and on durations (rows 24 to 26) go in unscaled.
            frmModule.cbCyclicDGMode.CheckState = Parameter_array_GC500_R3(24, 0)
            frmModule.udCyclicDGModeOff.Value = Parameter_array_GC500_R3(25, 0)
            frmModule.udCyclicDGModeOn.Value = Parameter_array_GC500_R3(26, 0)


            '#Region "Binary Sensors"


            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R3(27, 0), 16)
            ' Input A occupies rows 27 to 31. The source on the line above is chosen by item text
            ' returned from GetStringFromInteger, not by index; polarity, action, activation and
            ' the unscaled delay follow. Inputs B to E repeat this five-row block starting at 32,
            ' 37, 42 and 47.
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_GC500_R3(28, 0)
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_GC500_R3(29, 0)
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_GC500_R3(30, 0)
            DigitalInputs.udDIADelay.Value = Parameter_array_GC500_R3(31, 0)


            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R3(32, 0), 16)
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_GC500_R3(33, 0)
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_GC500_R3(34, 0)
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_GC500_R3(35, 0)
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC500_R3(36, 0)


            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R3(37, 0), 16)
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_GC500_R3(38, 0)
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_GC500_R3(39, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_GC500_R3(40, 0)
            DigitalInputs.udDICDelay.Value = Parameter_array_GC500_R3(41, 0)


            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R3(42, 0), 16)
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_GC500_R3(43, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_GC500_R3(44, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_GC500_R3(45, 0)
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC500_R3(46, 0)


            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R3(47, 0), 16)
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_GC500_R3(48, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_GC500_R3(49, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_GC500_R3(50, 0)
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC500_R3(51, 0)

            ' The three analog source selectors are read out of row order: resistive LOP from 118,
            ' temperature from 52, fuel level from 83.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC500_R3(118, 0)
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC500_R3(52, 0)
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC500_R3(83, 0)

            ' The same five-row digital block (source by text, then polarity, action, activation,
            ' delay) serves the temperature input at 53 to 57, input H at 84 to 88, the S4 input
            ' at 150 to 154 and the resistive LOP input at 119 to 123.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R3(53, 0), 16)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC500_R3(54, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC500_R3(55, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC500_R3(56, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC500_R3(57, 0)

            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R3(84, 0), 16)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC500_R3(85, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC500_R3(86, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC500_R3(87, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC500_R3(88, 0)


            ' The S4 sensor type is set here, well before the S4 calibration table, because that
            ' table's branch reads the text of this selection.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_GC500_R3(149, 0)

            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R3(150, 0), 16)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC500_R3(151, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC500_R3(152, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC500_R3(153, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_GC500_R3(154, 0)

            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R3(119, 0), 16)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC500_R3(120, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC500_R3(121, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC500_R3(122, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC500_R3(123, 0)


            '#End Region

            '#Region "Analog Sensors"
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_GC500_R3(58, 0)
            ' Scaled values are the stored value divided by the same row's column-5 divisor; 950
            ' with divisor 10 shows as 95. The quotient is converted implicitly to the spinner's
            ' Decimal Value. A zero divisor makes this conversion or division throw, so the load
            ' returns False.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Parameter_array_GC500_R3(59, 0) / Parameter_array_GC500_R3(59, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_GC500_R3(60, 0)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Parameter_array_GC500_R3(61, 0) / Parameter_array_GC500_R3(61, 5)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC500_R3(62, 0)

            ' Fuel level rows 89 to 97: shutdown and warning enables with their thresholds, tank
            ' capacity, theft alarm and theft threshold, all scaled, followed by the action and
            ' reference indexes.
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC500_R3(89, 0)
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_GC500_R3(90, 0) / Parameter_array_GC500_R3(90, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC500_R3(91, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_GC500_R3(92, 0) / Parameter_array_GC500_R3(92, 5)
            InputSensorCalib.udFuelCap.Value = Parameter_array_GC500_R3(93, 0) / Parameter_array_GC500_R3(93, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC500_R3(94, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_GC500_R3(95, 0) / Parameter_array_GC500_R3(95, 5)
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC500_R3(96, 0)
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC500_R3(97, 0)

            ' Resistive LOP limits follow the same enable/threshold pattern in rows 124 to 128,
            ' with the circuit fault action last.
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC500_R3(124, 0)
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_GC500_R3(125, 0) / Parameter_array_GC500_R3(125, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC500_R3(126, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_GC500_R3(127, 0) / Parameter_array_GC500_R3(127, 5)
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC500_R3(128, 0)

            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_GC500_R3(155, 0)
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_GC500_R3(156, 0) / Parameter_array_GC500_R3(125, 5)
            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_GC500_R3(157, 0)
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_GC500_R3(158, 0) / Parameter_array_GC500_R3(127, 5)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC500_R3(159, 0)


            ' Three ten-point calibration curves are filled in one pass, each point taking two
            ' adjacent rows. The x value sits at the first row and is shown raw; the y value sits
            ' at the next row and is divided by that row's own divisor. For i = 3, LOP uses rows
            ' 135 and 136, temperature 69 and 70, and fuel level 104 and 105. The y text follows
            ' the current culture's number formatting.
            For i As Integer = 0 To 9
                InputSensorCalib.tbLOPx(i).Text = Parameter_array_GC500_R3(129 + 2 * i, 0).ToString
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array_GC500_R3(130 + 2 * i, 0) / Parameter_array_GC500_R3(130 + 2 * i, 5)).ToString
                InputSensorCalib.tbETx(i).Text = Parameter_array_GC500_R3(63 + 2 * i, 0).ToString
                InputSensorCalib.tbETy(i).Text = (Parameter_array_GC500_R3(64 + 2 * i, 0) / Parameter_array_GC500_R3(64 + 2 * i, 5)).ToString
                InputSensorCalib.tbFLSx(i).Text = Parameter_array_GC500_R3(98 + 2 * i, 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array_GC500_R3(99 + 2 * i, 0) / Parameter_array_GC500_R3(99 + 2 * i, 5)).ToString
            Next

            ' The S4 table in rows 160 to 179 is read according to the sensor type text chosen
            ' from row 149. For the 4-20 mA sensor, both x and y are divided by their own rows'
            ' divisors.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = (Parameter_array_GC500_R3(160 + 2 * i, 0) / Parameter_array_GC500_R3(160 + 2 * i, 5)).ToString
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_GC500_R3(161 + 2 * i, 0) / Parameter_array_GC500_R3(161 + 2 * i, 5)).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                For i As Integer = 0 To 9
                    ' For the 0-5 V sensor, x is the stored value divided by a fixed 10 rather
                    ' than a table divisor, so 25 shows as 2.5; y still uses its row divisor.
                    InputSensorCalib.tbS4x(i).Text = Parameter_array_GC500_R3(160 + 2 * i, 0) / 10
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_GC500_R3(161 + 2 * i, 0) / Parameter_array_GC500_R3(161 + 2 * i, 5)).ToString
                Next
            Else
                ' Any other sensor selection, including none, ignores rows 160 to 179 and fills
                ' all ten points with x 4 and y 10.
                For i As Integer = 0 To 9
                    InputSensorCalib.tbS4x(i).Text = 4
                    InputSensorCalib.tbS4y(i).Text = 10
                Next
            End If


            '#Region "Binary OutPuts"

            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R3(180, 0), &H77)
            ' Outputs A to F are interleaved in pairs. Each source sits at an even row from 180 to
            ' 190, is selected by text from GetStringFromInteger with &H77 as its second argument,
            ' and is followed by its polarity at the next odd row. Output C, for example, uses 184
            ' and 185.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R3(182, 0), &H77)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R3(184, 0), &H77)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R3(186, 0), &H77)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R3(188, 0), &H77)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC500_R3(190, 0), &H77)

            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC500_R3(181, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC500_R3(183, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC500_R3(185, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC500_R3(187, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC500_R3(189, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC500_R3(191, 0)
            '#End Region

            '#Region "Timers"

            frmTimers.udCrankTime.Value = Parameter_array_GC500_R3(192, 0) / Parameter_array_GC500_R3(192, 5)
            ' Timer rows 192 to 209 are each divided by their own divisor. Row 202 feeds the
            ' fail-to-stop spinner and row 203 the stop-solenoid spinner, despite the statement
            ' order.
            frmTimers.udCrankRest.Value = Parameter_array_GC500_R3(193, 0) / Parameter_array_GC500_R3(193, 5)
            frmTimers.udManStartDelay.Value = Parameter_array_GC500_R3(194, 0) / Parameter_array_GC500_R3(194, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_GC500_R3(195, 0) / Parameter_array_GC500_R3(195, 5)
            frmTimers.udMonOn.Value = Parameter_array_GC500_R3(196, 0) / Parameter_array_GC500_R3(196, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_GC500_R3(197, 0) / Parameter_array_GC500_R3(197, 5)
            frmTimers.udGenTrans.Value = Parameter_array_GC500_R3(198, 0) / Parameter_array_GC500_R3(198, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_GC500_R3(199, 0) / Parameter_array_GC500_R3(199, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_GC500_R3(200, 0) / Parameter_array_GC500_R3(200, 5)
            frmTimers.udCoolTime.Value = Parameter_array_GC500_R3(201, 0) / Parameter_array_GC500_R3(201, 5)

            frmTimers.udStopSol.Value = Parameter_array_GC500_R3(203, 0) / Parameter_array_GC500_R3(203, 5)


            frmTimers.udFailStop.Value = Parameter_array_GC500_R3(202, 0) / Parameter_array_GC500_R3(202, 5)
            frmTimers.udTransTime.Value = Parameter_array_GC500_R3(204, 0) / Parameter_array_GC500_R3(204, 5)
            frmTimers.udPowerSave.Value = Parameter_array_GC500_R3(205, 0) / Parameter_array_GC500_R3(205, 5)
            frmTimers.udPageDisplay.Value = Parameter_array_GC500_R3(206, 0) / Parameter_array_GC500_R3(206, 5)
            frmTimers.udDeepSleep.Value = Parameter_array_GC500_R3(207, 0) / Parameter_array_GC500_R3(207, 5)
            frmTimers.udAudAlarm.Value = Parameter_array_GC500_R3(208, 0) / Parameter_array_GC500_R3(208, 5)
            frmTimers.udTestMode.Value = Parameter_array_GC500_R3(209, 0) / Parameter_array_GC500_R3(209, 5)
            '#End Region

            '#Region "Generator"

            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC500_R3(210, 0))
            ' The alternator-fitted flag drives two radio buttons. Any non-zero value checks Yes
            ' and zero checks No, and No is always set to the opposite of Yes so both buttons
            ' agree.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_GC500_R3(210, 0))
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC500_R3(211, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC500_R3(212, 0)
            frmGenerator.udLoadVolt.Value = Parameter_array_GC500_R3(213, 0) / Parameter_array_GC500_R3(213, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_GC500_R3(214, 0) / Parameter_array_GC500_R3(214, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_GC500_R3(215, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC500_R3(216, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_GC500_R3(217, 0)

            ' Voltage and frequency limits are read in shutdown/warning pairs out of row order.
            ' Under-voltage shutdown is 218 to 219, under-voltage warning 220 to 221, over-voltage
            ' shutdown 222 to 223 and over-voltage warning 224 to 225; frequency follows the same
            ' scheme at 226 to 233.
            frmGenerator.chUVShut.CheckState = Parameter_array_GC500_R3(218, 0)
            frmGenerator.udUVShutTh.Value = Parameter_array_GC500_R3(219, 0) / Parameter_array_GC500_R3(219, 5)

            frmGenerator.chOVShut.CheckState = Parameter_array_GC500_R3(222, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_GC500_R3(223, 0) / Parameter_array_GC500_R3(223, 5)

            frmGenerator.chUVWar.CheckState = Parameter_array_GC500_R3(220, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_GC500_R3(221, 0) / Parameter_array_GC500_R3(221, 5)

            frmGenerator.chOVWar.CheckState = Parameter_array_GC500_R3(224, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_GC500_R3(225, 0) / Parameter_array_GC500_R3(225, 5)

            frmGenerator.chUFShut.CheckState = Parameter_array_GC500_R3(226, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_GC500_R3(227, 0) / Parameter_array_GC500_R3(227, 5)

            frmGenerator.chOFShut.CheckState = Parameter_array_GC500_R3(230, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_GC500_R3(231, 0) / Parameter_array_GC500_R3(231, 5)

            frmGenerator.chUFWar.CheckState = Parameter_array_GC500_R3(228, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_GC500_R3(229, 0) / Parameter_array_GC500_R3(229, 5)

            frmGenerator.chOFWar.CheckState = Parameter_array_GC500_R3(232, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_GC500_R3(233, 0) / Parameter_array_GC500_R3(233, 5)

            ' Current protections run in row order: CT primary 234, over-current action, threshold
            ' and delay 235 to 237, CT factor and location 238 to 239, rating 240, overload 241 to
            ' 243, unbalance 244 to 246.
            frmGenerator.udCTPri.Value = Parameter_array_GC500_R3(234, 0) / Parameter_array_GC500_R3(234, 5)
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_GC500_R3(235, 0)
            frmGenerator.udOCTh.Value = Parameter_array_GC500_R3(236, 0) / Parameter_array_GC500_R3(236, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_GC500_R3(237, 0) / Parameter_array_GC500_R3(237, 5)

            frmGenerator.udCTCalibFac.Value = Parameter_array_GC500_R3(238, 0) / Parameter_array_GC500_R3(238, 5)
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_GC500_R3(239, 0)
            frmGenerator.udGenRate.Value = Parameter_array_GC500_R3(240, 0) / Parameter_array_GC500_R3(240, 5)
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_GC500_R3(241, 0)
            frmGenerator.udLoadMonTh.Value = Parameter_array_GC500_R3(242, 0) / Parameter_array_GC500_R3(242, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_GC500_R3(243, 0) / Parameter_array_GC500_R3(243, 5)

            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC500_R3(244, 0)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_GC500_R3(245, 0) / Parameter_array_GC500_R3(245, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_GC500_R3(246, 0) / Parameter_array_GC500_R3(246, 5)


            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_GC500_R3(247, 0)
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_GC500_R3(248, 0) / Parameter_array_GC500_R3(248, 5)

            '#End Region

            '#Region "Mains Monitoring"

            frmMains.chMainsMonEn.CheckState = Parameter_array_GC500_R3(249, 0)
            ' After the general mains rows 249 to 253, each mains limit uses three rows: an enable
            ' flag, then trip and return levels. Under-voltage starts at 254 and over-frequency
            ' ends at 265.
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_GC500_R3(250, 0)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_GC500_R3(251, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC500_R3(252, 0)
            frmMains.chMainsPartialHealthyDetect.CheckState = Parameter_array_GC500_R3(253, 0)
            frmMains.chUVEnable.CheckState = Parameter_array_GC500_R3(254, 0)
            frmMains.udUVTrip.Value = Parameter_array_GC500_R3(255, 0) / Parameter_array_GC500_R3(255, 5)
            frmMains.udUVReturn.Value = Parameter_array_GC500_R3(256, 0) / Parameter_array_GC500_R3(256, 5)
            frmMains.chOVEnable.CheckState = Parameter_array_GC500_R3(257, 0)
            frmMains.udOVTrip.Value = Parameter_array_GC500_R3(258, 0) / Parameter_array_GC500_R3(258, 5)
            frmMains.udOVReturn.Value = Parameter_array_GC500_R3(259, 0) / Parameter_array_GC500_R3(259, 5)
            frmMains.chUFEnable.CheckState = Parameter_array_GC500_R3(260, 0)
            frmMains.udUFTrip.Value = Parameter_array_GC500_R3(261, 0) / Parameter_array_GC500_R3(261, 5)
            frmMains.udUFReturn.Value = Parameter_array_GC500_R3(262, 0) / Parameter_array_GC500_R3(262, 5)
            frmMains.chOFEnable.CheckState = Parameter_array_GC500_R3(263, 0)
            frmMains.udOFTrip.Value = Parameter_array_GC500_R3(264, 0) / Parameter_array_GC500_R3(264, 5)
            frmMains.udOFReturn.Value = Parameter_array_GC500_R3(265, 0) / Parameter_array_GC500_R3(265, 5)

            '#End Region

            '#Region "Engine"

            frmEngine.udStartAttempts.Value = Parameter_array_GC500_R3(266, 0) / Parameter_array_GC500_R3(266, 5)
            frmEngine.chDisOil.CheckState = Parameter_array_GC500_R3(267, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_GC500_R3(268, 0) / Parameter_array_GC500_R3(268, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_GC500_R3(269, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_GC500_R3(270, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_GC500_R3(271, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_GC500_R3(272, 0) / Parameter_array_GC500_R3(272, 5)
            frmEngine.udDisFreq.Value = Parameter_array_GC500_R3(273, 0) / Parameter_array_GC500_R3(273, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_GC500_R3(274, 0) / Parameter_array_GC500_R3(274, 5)
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_GC500_R3(275, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_GC500_R3(276, 0) / Parameter_array_GC500_R3(276, 5)
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC500_R3(277, 0)
            frmEngine.udTeeth.Value = Parameter_array_GC500_R3(278, 0) / Parameter_array_GC500_R3(278, 5)

            frmEngine.udWpointFreq.Value = Parameter_array_GC500_R3(279, 0) / Parameter_array_GC500_R3(279, 5)

            ' Under-speed has an enable, threshold and delay, while over-speed at rows 283 to 285
            ' is loaded without an enable flag.
            frmEngine.chUSShut.CheckState = Parameter_array_GC500_R3(280, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_GC500_R3(281, 0) / Parameter_array_GC500_R3(281, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_GC500_R3(282, 0) / Parameter_array_GC500_R3(282, 5)

            frmEngine.udOSShutTh.Value = Parameter_array_GC500_R3(283, 0) / Parameter_array_GC500_R3(283, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_GC500_R3(284, 0) / Parameter_array_GC500_R3(284, 5)

            frmEngine.udOvrSpdLmit2.Value = Parameter_array_GC500_R3(285, 0) / Parameter_array_GC500_R3(285, 5)
            ' Low battery, high battery and charge-alternator faults each take an action index,
            ' threshold and delay: rows 286 to 288, 289 to 291 and 292 to 294.
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC500_R3(286, 0)
            frmEngine.udLowBatTh.Value = Parameter_array_GC500_R3(287, 0) / Parameter_array_GC500_R3(287, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_GC500_R3(288, 0) / Parameter_array_GC500_R3(288, 5)
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC500_R3(289, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_GC500_R3(290, 0) / Parameter_array_GC500_R3(290, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_GC500_R3(291, 0) / Parameter_array_GC500_R3(291, 5)
            frmEngine.cbCAAction.SelectedIndex = Parameter_array_GC500_R3(292, 0)
            frmEngine.udCAFailTh.Value = Parameter_array_GC500_R3(293, 0) / Parameter_array_GC500_R3(293, 5)
            frmEngine.udCADelay.Value = Parameter_array_GC500_R3(294, 0) / Parameter_array_GC500_R3(294, 5)

            ' Rows 295 and 297 go in unscaled, without a divisor, and row 296 is the temperature
            ' enable flag between them.
            frmEngine.udPHTime.Value = Parameter_array_GC500_R3(295, 0)
            frmEngine.chPHTempEn.CheckState = Parameter_array_GC500_R3(296, 0)
            frmEngine.udPHTemp.Value = Parameter_array_GC500_R3(297, 0)

            '#End Region

            '#Region "Maintenance"

            Dim thecultureDt As New System.Globalization.DateTimeFormatInfo() With {.ShortDatePattern = "dd/MM/yyyy", .DateSeparator = "/"}
            ' The service due date is stored in three rows and rebuilt as text
            ' row300/row301/row302. It is parsed with a day/month/year pattern, so row 300 is the
            ' day, 301 the month and 302 the year; day 5 and month 3 read as 5 March. An
            ' impossible date makes Convert.ToDateTime throw, and the load returns False.
            Dim thedateString As String = Parameter_array_GC500_R3(300, 0) & "/" & Parameter_array_GC500_R3(301, 0) & "/" & Parameter_array_GC500_R3(302, 0)

            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_GC500_R3(298, 0)

            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_GC500_R3(299, 0) / Parameter_array_GC500_R3(299, 5)
            ' The date picker also throws if the parsed date falls outside its MinDate..MaxDate.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(thedateString, thecultureDt)


            '#End Region

            '#Region "Governor-Generator"

            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_GC500_R3(303, 0)

            frmGovernor.udActSpeed1.Value = Parameter_array_GC500_R3(304, 0) / Parameter_array_GC500_R3(304, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_GC500_R3(305, 0)
            ' Set-speed selection is read from row 312, out of order, and crank boost at row 306
            ' goes in unscaled.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_GC500_R3(312, 0)
            frmGovernor.udCrankBoost1.Value = Parameter_array_GC500_R3(306, 0)

            '#Region "Governor- Proportional Inegral Derivative"
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_GC500_R3(307, 0) / Parameter_array_GC500_R3(307, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_GC500_R3(308, 0) / Parameter_array_GC500_R3(308, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_GC500_R3(309, 0) / Parameter_array_GC500_R3(309, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_GC500_R3(310, 0) / Parameter_array_GC500_R3(310, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_GC500_R3(311, 0) / Parameter_array_GC500_R3(311, 5)

            frmGovernor.udGenSetSpeed.Value = Parameter_array_GC500_R3(314, 0) / Parameter_array_GC500_R3(314, 5)
            ' Droop at row 313 is unscaled, while the set speed loaded just before it from row 314
            ' uses its divisor.
            frmGovernor.udDroop1.Value = Parameter_array_GC500_R3(313, 0)

            ' Two parameter sets follow the same order: set speed, Kp, Ki, Kd, dither, trigger,
            ' load factor and unload factor. The generator set occupies rows 314 to 321, the
            ' engine set rows 322 to 329, and row 330 is the run steps value.
            frmGovernor.udGenPIDKp.Value = Parameter_array_GC500_R3(315, 0) / Parameter_array_GC500_R3(315, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_GC500_R3(316, 0) / Parameter_array_GC500_R3(316, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_GC500_R3(317, 0) / Parameter_array_GC500_R3(317, 5)
            frmGovernor.udGenDither.Value = Parameter_array_GC500_R3(318, 0) / Parameter_array_GC500_R3(318, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_GC500_R3(319, 0) / Parameter_array_GC500_R3(319, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_GC500_R3(320, 0) / Parameter_array_GC500_R3(320, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_GC500_R3(321, 0) / Parameter_array_GC500_R3(321, 5)

            frmGovernor.udEngSetSpeed.Value = Parameter_array_GC500_R3(322, 0) / Parameter_array_GC500_R3(322, 5)
            frmGovernor.udEngPIDKp.Value = Parameter_array_GC500_R3(323, 0) / Parameter_array_GC500_R3(323, 5)
            frmGovernor.udEngPIDKi.Value = Parameter_array_GC500_R3(324, 0) / Parameter_array_GC500_R3(324, 5)
            frmGovernor.udEngPIDKd.Value = Parameter_array_GC500_R3(325, 0) / Parameter_array_GC500_R3(325, 5)
            frmGovernor.udEngDither.Value = Parameter_array_GC500_R3(326, 0) / Parameter_array_GC500_R3(326, 5)
            frmGovernor.udEngGSTrigger.Value = Parameter_array_GC500_R3(327, 0) / Parameter_array_GC500_R3(327, 5)
            frmGovernor.udEngLoadFact.Value = Parameter_array_GC500_R3(328, 0) / Parameter_array_GC500_R3(328, 5)
            frmGovernor.udEngUnloadFact.Value = Parameter_array_GC500_R3(329, 0) / Parameter_array_GC500_R3(329, 5)

            frmGovernor.udRunSteps.Value = Parameter_array_GC500_R3(330, 0) / Parameter_array_GC500_R3(330, 5)


            '#End Region

            '#Region "Aux. String Parameters"
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd()
            ' Names come from Aux_Inputs_Strings32 positions 0 to 8 with trailing white space
            ' removed. Inputs A to E go to the digital-input form, while F, engine temperature, H
            ' and S4 go to the sensor form. Position 9 is the module's profile id. A Nothing entry
            ' makes ToString throw.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd()
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd()
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd()


            '#End Region


        Catch
            ' The bare Catch takes every exception, including range and format errors from the
            ' assignments above. The caller receives only False, with no detail of which setting
            ' failed.
            Return False
        End Try

        ' Reached only after every assignment above has completed.
        Return True
    End Function

End Module
