' Copies a GC1100 R6 parameter table, already loaded in memory, into the controls of the
' configuration forms so the user can view and edit the settings. Parameter_array_GC1100_R6 is
' indexed by parameter row. Column 0 holds the stored integer, and for scaled quantities column 5
' holds the divisor that turns it into the value shown in a numeric control. Flags and choices go
' straight into CheckState or SelectedIndex, source selectors go through GetStringFromInteger, and
' scheduler times are split out of packed hour-and-minute numbers. Both the table and
' Aux_Inputs_Strings32 must be filled before this runs, and success is reported only if every
' assignment completes.
Partial Module M_GC1100_R6
    ''' <summary>
    ''' Returns True once every control has been written and False as soon as any assignment throws.
    ''' Nothing is rolled back, so after False the controls set before the failing line hold file
    ''' values and the rest keep what they showed before. Likely throws are a SelectedIndex beyond a
    ''' combo's item count, a numeric value outside a control's Minimum/Maximum, or a date that
    ''' cannot be parsed.
    ''' </summary>
    Function InitialiseControlsFromFile_GC1100_R6() As Boolean
        Try

#Region "frmModule"

            ' Rows 0 to 11 are unscaled: each stored integer is used directly as a list position
            ' or check state, so the item order in each combo box must match the numbering used in
            ' the table.
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC1100_R6(0, 0)
            ' An integer assigned to CheckState maps 0 to Unchecked, 1 to Checked and 2 to
            ' Indeterminate. The check box rejects any other number, and that rejection lands in
            ' the Catch.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC1100_R6(1, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC1100_R6(2, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_GC1100_R6(3, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC1100_R6(4, 0)
            frmModule.cbLanguage.SelectedIndex = Parameter_array_GC1100_R6(5, 0)
            ' Contrast is taken as the raw integer with no divisor, so the stored number must lie
            ' within the up-down control's own range.
            frmModule.udContrast.Value = Parameter_array_GC1100_R6(6, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC1100_R6(7, 0)

            frmModule.cbCommMode.SelectedIndex = Parameter_array_GC1100_R6(8, 0)
            frmModule.udMBSlave.Text = Parameter_array_GC1100_R6(9, 0).ToString
            ' The baud-rate row is addressed through NumberOfAuxiliaryStings1X instead of a
            ' literal index, so changing that value changes which table row feeds this combo.
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_GC1100_R6(NumberOfAuxiliaryStings1X, 0)
            frmModule.cbParityBit.SelectedIndex = Parameter_array_GC1100_R6(11, 0)

            ' Scheduler 1 --> This is expected to be different to the firmware due to how we deal with setting undefined items within Smartconfig
            frmModule.cbSchedEnable1.CheckState = Parameter_array_GC1100_R6(12, 0)
            ' The occurrence index has to be applied before the test below, because the branch
            ' reads back SelectedItem and compares its display text, not the stored number.
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_GC1100_R6(13, 0)
            ' Each branch writes only one day control. Weekly sets the weekday combo and leaves
            ' the month-day control as it was, while the other branches leave the weekday combo
            ' untouched. Any item text other than "Weekly" or "Daily" falls to the monthly branch,
            ' where row 14 is read as a day of the month.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_GC1100_R6(14, 0)
            ElseIf frmModule.cbShedOccur1.SelectedItem = "Daily" Then
                frmModule.udSchedulerMonthDay1.Value = 1 ' Force to 1 so no error when monthly selected
            Else ' Monthly
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_GC1100_R6(14, 0)
            End If
            Dim StartHour As Integer = 0
            Dim StartMins As Integer = 0
            Dim Timeprovider As New System.Globalization.DateTimeFormatInfo
            Timeprovider.TimeSeparator = ":"

            ' The start time is packed as hours × 100 + minutes. For example, 1430 gives 1430 \
            ' 100 = 14 hours and 1430 Mod 100 = 30 minutes, so the picker is set to 14:30 on the
            ' date returned by Today.
            Dim TempVal As Integer = Parameter_array_GC1100_R6(15, 0)
            StartHour = TempVal \ 100
            StartMins = TempVal Mod 100
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(StartHour).AddMinutes(StartMins)

            Dim SchedulerDurHrs As Integer = 0
            ' The duration uses the same packing: 230 splits into 2 hours and 30 minutes. A
            ' minutes part above the minutes control's Maximum throws here, and the load ends with
            ' False.
            SchedulerDurHrs = Parameter_array_GC1100_R6(16, 0)
            frmModule.udSchedDurationHrs1.Value = (SchedulerDurHrs \ 100)
            frmModule.udSchedDurationMins1.Value = (SchedulerDurHrs Mod 100)
            frmModule.chSchdLoadEn1.CheckState = Parameter_array_GC1100_R6(17, 0)

            ' Scheduler 2
            frmModule.cbSchedEnable2.CheckState = Parameter_array_GC1100_R6(18, 0)
            ' Scheduler 2 repeats the scheduler 1 steps six rows further on (rows 18 to 23 instead
            ' of 12 to 17), with the same branching on the occurrence item text.
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_GC1100_R6(19, 0)
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_GC1100_R6(20, 0)
            ElseIf frmModule.cbShedOccur2.SelectedItem = "Daily" Then
                frmModule.udSchedulerMonthDay2.Value = 1
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_GC1100_R6(20, 0)
            End If

            StartHour = 0
            StartMins = 0
            Timeprovider = New System.Globalization.DateTimeFormatInfo
            Timeprovider.TimeSeparator = ":"

            ' Same HHMM decoding as scheduler 1: a stored 905 gives 905 \ 100 = 9 hours and 905
            ' Mod 100 = 5 minutes.
            TempVal = Parameter_array_GC1100_R6(21, 0)
            StartHour = TempVal \ 100
            StartMins = TempVal Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(StartHour).AddMinutes(StartMins)

            SchedulerDurHrs = Parameter_array_GC1100_R6(22, 0)
            frmModule.udSchedDurationHrs2.Value = (SchedulerDurHrs \ 100)
            frmModule.udSchedDurationMins2.Value = (SchedulerDurHrs Mod 100)
            frmModule.chSchdLoadEn2.CheckState = Parameter_array_GC1100_R6(23, 0)


            ' Rows 24 to 26 hold the cyclic mode flag followed by its off and on durations, all
            ' used unscaled.
            frmModule.cbCyclicDGMode.CheckState = Parameter_array_GC1100_R6(24, 0)
            frmModule.udCyclicDGModeOff.Value = Parameter_array_GC1100_R6(25, 0)
            frmModule.udCyclicDGModeOn.Value = Parameter_array_GC1100_R6(26, 0)

#End Region

#Region "DigitalInputs"
            '10
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1100_R6(27, 0), 14)
            ' Each general input uses five consecutive rows: source, polarity, action, activation
            ' and delay. Input A starts at row 27 and each following input starts 5 rows later, so
            ' B is at 32 and E at 47. Only the source on the line above is chosen by the item
            ' GetStringFromInteger returns; the other four are list positions.
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_GC1100_R6(28, 0)
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_GC1100_R6(29, 0)
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_GC1100_R6(30, 0)
            ' Input delays are unscaled, so the stored integer becomes the control value directly.
            DigitalInputs.udDIADelay.Value = Parameter_array_GC1100_R6(31, 0)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1100_R6(32, 0), 14)
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_GC1100_R6(33, 0)
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_GC1100_R6(34, 0)
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_GC1100_R6(35, 0)
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC1100_R6(36, 0)

            '12
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1100_R6(37, 0), 14)
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_GC1100_R6(38, 0)
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_GC1100_R6(39, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_GC1100_R6(40, 0)
            DigitalInputs.udDICDelay.Value = Parameter_array_GC1100_R6(41, 0)

            '13
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1100_R6(42, 0), 14)
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_GC1100_R6(43, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_GC1100_R6(44, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_GC1100_R6(45, 0)
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC1100_R6(46, 0)

            '14
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1100_R6(47, 0), 14)
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_GC1100_R6(48, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_GC1100_R6(49, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_GC1100_R6(50, 0)
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC1100_R6(51, 0)
#End Region

#Region "InputSensorCalib"
            '15
            ' Oil Press / Engine Temp is the Analog Sensor 1
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC1100_R6(118, 0)
            ' The three analog source selectors read rows that are far apart: 118 above, 52 here
            ' and 83 for fuel level. The table order therefore does not follow the order in which
            ' the form shows them.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC1100_R6(52, 0)
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC1100_R6(83, 0)

            '16
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1100_R6(53, 0), 14)
            ' The engine-temperature digital input uses the same five-row layout as the general
            ' inputs, at rows 53 to 57. The HWT, S4 and resistive oil pressure inputs below use
            ' rows 84–88, 150–154 and 119–123.
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC1100_R6(54, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC1100_R6(55, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC1100_R6(56, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC1100_R6(57, 0)

            ' HWT DI
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1100_R6(84, 0), 14)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC1100_R6(85, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC1100_R6(86, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC1100_R6(87, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC1100_R6(88, 0)

            '66
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_GC1100_R6(149, 0)

            '67
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1100_R6(150, 0), 14)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC1100_R6(151, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC1100_R6(152, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC1100_R6(153, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_GC1100_R6(154, 0)

            '68
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1100_R6(119, 0), 14)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC1100_R6(120, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC1100_R6(121, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC1100_R6(122, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC1100_R6(123, 0)

            '17
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_GC1100_R6(58, 0)
            ' Scaled values divide column 0 by column 5 as Doubles, so a stored 950 with divisor
            ' 10 shows 95. A zero divisor produces an infinite or NaN Double, and converting that
            ' to the control's Decimal Value throws, which ends the load with False.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = CDbl(Parameter_array_GC1100_R6(59, 0)) / CDbl(Parameter_array_GC1100_R6(59, 5))

            '18
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_GC1100_R6(60, 0)
            InputSensorCalib.udEngineTempWarningThreshold.Value = CDbl(Parameter_array_GC1100_R6(61, 0)) / CDbl(Parameter_array_GC1100_R6(61, 5))

            '19
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC1100_R6(62, 0)

            '60
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC1100_R6(89, 0)
            InputSensorCalib.udFuelShutThresh.Value = CDbl(Parameter_array_GC1100_R6(90, 0)) / CDbl(Parameter_array_GC1100_R6(90, 5))

            '61
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC1100_R6(91, 0)
            ' The fuel warning threshold, capacity and theft threshold at rows 92, 93 and 95 each
            ' carry their own divisor.
            InputSensorCalib.udFuelNotThresh.Value = CDbl(Parameter_array_GC1100_R6(92, 0)) / CDbl(Parameter_array_GC1100_R6(92, 5))

            '62
            InputSensorCalib.udFuelCap.Value = CDbl(Parameter_array_GC1100_R6(93, 0)) / CDbl(Parameter_array_GC1100_R6(93, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC1100_R6(94, 0)
            InputSensorCalib.udFuelTheftTh.Value = CDbl(Parameter_array_GC1100_R6(95, 0)) / CDbl(Parameter_array_GC1100_R6(95, 5))

            '63
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC1100_R6(96, 0)
            ' The fuel action and reference are plain list positions from rows 96 and 97.
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC1100_R6(97, 0)


            '69
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC1100_R6(124, 0)
            ' The oil pressure shutdown and warning thresholds sit at rows 125 and 127, each with
            ' an enable flag in the row just before it.
            InputSensorCalib.udLOPShutDownThreshold.Value = CDbl(Parameter_array_GC1100_R6(125, 0)) / CDbl(Parameter_array_GC1100_R6(125, 5))

            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC1100_R6(126, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = CDbl(Parameter_array_GC1100_R6(127, 0)) / CDbl(Parameter_array_GC1100_R6(127, 5))

            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC1100_R6(128, 0)

            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_GC1100_R6(155, 0)
            ' The S4 thresholds read their raw values from rows 156 and 158 but take their
            ' divisors from rows 125 and 127. Any change to the divisor stored with the
            ' oil-pressure threshold rows therefore also changes how these S4 values appear.
            InputSensorCalib.udS4ShutdownThreshold.Value = CDbl(Parameter_array_GC1100_R6(156, 0)) / CDbl(Parameter_array_GC1100_R6(125, 5))

            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_GC1100_R6(157, 0)
            InputSensorCalib.udS4WarningThreshold.Value = CDbl(Parameter_array_GC1100_R6(158, 0)) / CDbl(Parameter_array_GC1100_R6(127, 5))
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC1100_R6(159, 0)

            '20 21 22 23 24 25 26 27 28 29
            '30 31 32 33 34 35 36 37 38 39
            For m = 0 To 9
                ' Three ten-point curves are loaded together. Point m has x at row base+2m and y
                ' at row base+2m+1, with bases 129 for oil pressure, 63 for engine temperature and
                ' 98 for fuel level. For m = 3 the reads are rows 135/136, 69/70 and 104/105. x is
                ' shown as the raw integer and y is scaled by its own divisor. ToString on the
                ' Double follows the current culture's decimal separator.
                InputSensorCalib.tbLOPx(m).Text = Parameter_array_GC1100_R6(129 + 2 * m, 0).ToString
                InputSensorCalib.tbLOPy(m).Text = (CDbl(Parameter_array_GC1100_R6(130 + 2 * m, 0)) / CDbl(Parameter_array_GC1100_R6(130 + 2 * m, 5))).ToString
                InputSensorCalib.tbETx(m).Text = Parameter_array_GC1100_R6(63 + 2 * m, 0).ToString
                InputSensorCalib.tbETy(m).Text = (CDbl(Parameter_array_GC1100_R6(64 + 2 * m, 0)) / CDbl(Parameter_array_GC1100_R6(64 + 2 * m, 5))).ToString
                InputSensorCalib.tbFLSx(m).Text = Parameter_array_GC1100_R6(98 + 2 * m, 0).ToString
                InputSensorCalib.tbFLSy(m).Text = (CDbl(Parameter_array_GC1100_R6(99 + 2 * m, 0)) / CDbl(Parameter_array_GC1100_R6(99 + 2 * m, 5))).ToString
            Next

            ' How the S4 curve rows 160 to 179 are read depends on the sensor type set from row
            ' 149. That type is matched on the combo's item text, so the selection earlier in this
            ' section must already be applied.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then

                For m = 0 To 9
                    ' In 4-20 mA mode both axes are scaled, each by the divisor stored with its
                    ' own row.
                    InputSensorCalib.tbS4x(m).Text = (CDbl(Parameter_array_GC1100_R6(160 + 2 * m, 0)) / CDbl(Parameter_array_GC1100_R6(160 + 2 * m, 5))).ToString
                    InputSensorCalib.tbS4y(m).Text = (CDbl(Parameter_array_GC1100_R6(161 + 2 * m, 0)) / CDbl(Parameter_array_GC1100_R6(161 + 2 * m, 5))).ToString
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                For m = 0 To 9
                    ' In 0-5 V mode x ignores column 5 and is divided by a fixed 10, so a stored
                    ' 25 shows as 2.5. The y axis still uses its own divisor.
                    InputSensorCalib.tbS4x(m).Text = CStr(Parameter_array_GC1100_R6(160 + 2 * m, 0) / 10)
                    InputSensorCalib.tbS4y(m).Text = (CDbl(Parameter_array_GC1100_R6(161 + 2 * m, 0)) / CDbl(Parameter_array_GC1100_R6(161 + 2 * m, 5))).ToString
                Next
            Else
                ' For any other sensor selection the stored S4 rows are not read at all. Every
                ' point gets a fixed x of 4 and a y of NumberOfAuxiliaryStings1X, both converted
                ' implicitly to text.
                For m = 0 To 9
                    InputSensorCalib.tbS4x(m).Text = 4
                    InputSensorCalib.tbS4y(m).Text = NumberOfAuxiliaryStings1X
                Next
            End If
#End Region

#Region "frmDigitalOutputs"
            ' Each output owns a pair of rows: its source at an even row from 180 to 190 and its
            ' polarity at the odd row after it. Sources pass 101 as the second argument to
            ' GetStringFromInteger, where the inputs pass 14.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1100_R6(180, 0), 101)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1100_R6(182, 0), 101)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1100_R6(184, 0), 101)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1100_R6(186, 0), 101)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1100_R6(188, 0), 101)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1100_R6(190, 0), 101)

            ' Polarities are list positions, so output A reads row 181, B reads 183 and so on up
            ' to F at 191.
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC1100_R6(181, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC1100_R6(183, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC1100_R6(185, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC1100_R6(187, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC1100_R6(189, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC1100_R6(191, 0)

#End Region

#Region "frmTimers"
            ' The timer rows 192 to 209 are each scaled by their own divisor. For example, a
            ' stored 150 over a divisor of 10 gives 15.
            frmTimers.udCrankTime.Value = CDbl(Parameter_array_GC1100_R6(192, 0)) / CDbl(Parameter_array_GC1100_R6(192, 5))
            frmTimers.udCrankRest.Value = CDbl(Parameter_array_GC1100_R6(193, 0)) / CDbl(Parameter_array_GC1100_R6(193, 5))
            frmTimers.udManStartDelay.Value = CDbl(Parameter_array_GC1100_R6(194, 0)) / CDbl(Parameter_array_GC1100_R6(194, 5))
            frmTimers.udAutoStartDelay.Value = CDbl(Parameter_array_GC1100_R6(195, 0)) / CDbl(Parameter_array_GC1100_R6(195, 5))
            frmTimers.udMonOn.Value = CDbl(Parameter_array_GC1100_R6(196, 0)) / CDbl(Parameter_array_GC1100_R6(196, 5))
            frmTimers.udMainsTrans.Value = CDbl(Parameter_array_GC1100_R6(197, 0)) / CDbl(Parameter_array_GC1100_R6(197, 5))
            frmTimers.udGenTrans.Value = CDbl(Parameter_array_GC1100_R6(198, 0)) / CDbl(Parameter_array_GC1100_R6(198, 5))
            frmTimers.udWarmUpDelay.Value = CDbl(Parameter_array_GC1100_R6(199, 0)) / CDbl(Parameter_array_GC1100_R6(199, 5))
            frmTimers.udReturnDelay.Value = CDbl(Parameter_array_GC1100_R6(200, 0)) / CDbl(Parameter_array_GC1100_R6(200, 5))
            frmTimers.udCoolTime.Value = CDbl(Parameter_array_GC1100_R6(201, 0)) / CDbl(Parameter_array_GC1100_R6(201, 5))
            ' Rows 202 and 203 are read in crossed order relative to the surrounding lines: the
            ' stop solenoid time comes from 203 and the fail-to-stop time from 202.
            frmTimers.udStopSol.Value = CDbl(Parameter_array_GC1100_R6(203, 0)) / CDbl(Parameter_array_GC1100_R6(203, 5))
            frmTimers.udFailStop.Value = CDbl(Parameter_array_GC1100_R6(202, 0)) / CDbl(Parameter_array_GC1100_R6(202, 5))
            frmTimers.udTransTime.Value = CDbl(Parameter_array_GC1100_R6(204, 0)) / CDbl(Parameter_array_GC1100_R6(204, 5))
            frmTimers.udPowerSave.Value = CDbl(Parameter_array_GC1100_R6(205, 0)) / CDbl(Parameter_array_GC1100_R6(205, 5))
            frmTimers.udPageDisplay.Value = CDbl(Parameter_array_GC1100_R6(206, 0)) / CDbl(Parameter_array_GC1100_R6(206, 5))
            frmTimers.udDeepSleep.Value = CDbl(Parameter_array_GC1100_R6(207, 0)) / CDbl(Parameter_array_GC1100_R6(207, 5))
            frmTimers.udAudAlarm.Value = CDbl(Parameter_array_GC1100_R6(208, 0)) / CDbl(Parameter_array_GC1100_R6(208, 5))
            frmTimers.udTestMode.Value = CDbl(Parameter_array_GC1100_R6(209, 0)) / CDbl(Parameter_array_GC1100_R6(209, 5))
#End Region

#Region "frmGenerator"
            ' Convert.ToBoolean gives True for any nonzero integer. Both radio buttons are driven
            ' from the one row, so they always end in opposite states.
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC1100_R6(210, 0))
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_GC1100_R6(210, 0))
            ' Poles, AC system and phase-rotation action are list positions; only voltage and
            ' frequency below are scaled.
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC1100_R6(211, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC1100_R6(212, 0)
            frmGenerator.udLoadVolt.Value = CDbl(Parameter_array_GC1100_R6(213, 0)) / CDbl(Parameter_array_GC1100_R6(213, 5))
            frmGenerator.udLoadFreq.Value = CDbl(Parameter_array_GC1100_R6(214, 0)) / CDbl(Parameter_array_GC1100_R6(214, 5))
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_GC1100_R6(215, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC1100_R6(216, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_GC1100_R6(217, 0)

            ' The voltage protection rows run in enable-then-threshold pairs: under-voltage
            ' shutdown 218/219, under-voltage warning 220/221, over-voltage shutdown 222/223 and
            ' over-voltage warning 224/225. These lines set them in a different order from the
            ' table.
            frmGenerator.chUVShut.CheckState = Parameter_array_GC1100_R6(218, 0)
            frmGenerator.udUVShutTh.Value = CDbl(Parameter_array_GC1100_R6(219, 0)) / CDbl(Parameter_array_GC1100_R6(219, 5))
            frmGenerator.chOVShut.CheckState = Parameter_array_GC1100_R6(222, 0)
            frmGenerator.udOVShutTh.Value = CDbl(Parameter_array_GC1100_R6(223, 0)) / CDbl(Parameter_array_GC1100_R6(223, 5))
            frmGenerator.chUVWar.CheckState = Parameter_array_GC1100_R6(220, 0)
            frmGenerator.udUVWarTh.Value = CDbl(Parameter_array_GC1100_R6(221, 0)) / CDbl(Parameter_array_GC1100_R6(221, 5))
            frmGenerator.chOVWar.CheckState = Parameter_array_GC1100_R6(224, 0)
            frmGenerator.udOVWarTh.Value = CDbl(Parameter_array_GC1100_R6(225, 0)) / CDbl(Parameter_array_GC1100_R6(225, 5))

            ' Frequency protection uses the same four-pair layout at rows 226 to 233:
            ' under-frequency shutdown, under-frequency warning, over-frequency shutdown and
            ' over-frequency warning.
            frmGenerator.chUFShut.CheckState = Parameter_array_GC1100_R6(226, 0)
            frmGenerator.udUFShutTh.Value = CDbl(Parameter_array_GC1100_R6(227, 0)) / CDbl(Parameter_array_GC1100_R6(227, 5))
            frmGenerator.chOFShut.CheckState = Parameter_array_GC1100_R6(230, 0)
            frmGenerator.udOFShutTh.Value = CDbl(Parameter_array_GC1100_R6(231, 0)) / CDbl(Parameter_array_GC1100_R6(231, 5))
            frmGenerator.chUFWar.CheckState = Parameter_array_GC1100_R6(228, 0)
            frmGenerator.udUFWarTh.Value = CDbl(Parameter_array_GC1100_R6(229, 0)) / CDbl(Parameter_array_GC1100_R6(229, 5))
            frmGenerator.chOFWar.CheckState = Parameter_array_GC1100_R6(232, 0)
            frmGenerator.udOFWarTh.Value = CDbl(Parameter_array_GC1100_R6(233, 0)) / CDbl(Parameter_array_GC1100_R6(233, 5))

            ' The current transformer and over-current block covers rows 234 to 239. The action
            ' and CT location are list positions; the primary, threshold, delay and calibration
            ' factor are scaled.
            frmGenerator.udCTPri.Value = CDbl(Parameter_array_GC1100_R6(234, 0)) / CDbl(Parameter_array_GC1100_R6(234, 5))
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_GC1100_R6(235, 0)
            frmGenerator.udOCTh.Value = CDbl(Parameter_array_GC1100_R6(236, 0)) / CDbl(Parameter_array_GC1100_R6(236, 5))
            frmGenerator.udOCDelay.Value = CDbl(Parameter_array_GC1100_R6(237, 0)) / CDbl(Parameter_array_GC1100_R6(237, 5))
            frmGenerator.udCTCalibFac.Value = CDbl(Parameter_array_GC1100_R6(238, 0)) / CDbl(Parameter_array_GC1100_R6(238, 5))
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_GC1100_R6(239, 0)

            ' The rating and overload block uses rows 240 to 243 and the unbalance block uses rows
            ' 244 to 246. Each is an action list position followed by scaled threshold and delay
            ' values.
            frmGenerator.udGenRate.Value = CDbl(Parameter_array_GC1100_R6(240, 0)) / CDbl(Parameter_array_GC1100_R6(240, 5))
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_GC1100_R6(241, 0)
            frmGenerator.udLoadMonTh.Value = CDbl(Parameter_array_GC1100_R6(242, 0)) / CDbl(Parameter_array_GC1100_R6(242, 5))
            frmGenerator.udOLDelay.Value = CDbl(Parameter_array_GC1100_R6(243, 0)) / CDbl(Parameter_array_GC1100_R6(243, 5))

            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC1100_R6(244, 0)
            frmGenerator.udLoadUnbalTh1.Value = CDbl(Parameter_array_GC1100_R6(245, 0)) / CDbl(Parameter_array_GC1100_R6(245, 5))
            frmGenerator.udLoadUnbalDelay1.Value = CDbl(Parameter_array_GC1100_R6(246, 0)) / CDbl(Parameter_array_GC1100_R6(246, 5))

            ' The external overload trip is an enable flag at row 247 with its scaled threshold at
            ' row 248.
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_GC1100_R6(247, 0)
            frmGenerator.udExtOLTripThresh.Value = CDbl(Parameter_array_GC1100_R6(248, 0)) / CDbl(Parameter_array_GC1100_R6(248, 5))
#End Region

#Region "frmMains"
            ' After the monitor enable and system type, each of UV, OV, UF and OF has an enable
            ' followed by a trip threshold and a return threshold. For example, UV uses rows 254,
            ' 255 and 256, and every threshold is scaled.
            frmMains.chMainsMonEn.CheckState = Parameter_array_GC1100_R6(249, 0)
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_GC1100_R6(250, 0)

            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_GC1100_R6(251, 0)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC1100_R6(252, 0)
            frmMains.chMainsPartialHealthyDetect.CheckState = Parameter_array_GC1100_R6(253, 0)
            frmMains.chUVEnable.CheckState = Parameter_array_GC1100_R6(254, 0)
            frmMains.udUVTrip.Value = CDbl(Parameter_array_GC1100_R6(255, 0)) / CDbl(Parameter_array_GC1100_R6(255, 5))
            frmMains.udUVReturn.Value = CDbl(Parameter_array_GC1100_R6(256, 0)) / CDbl(Parameter_array_GC1100_R6(256, 5))
            frmMains.chOVEnable.CheckState = Parameter_array_GC1100_R6(257, 0)
            frmMains.udOVTrip.Value = CDbl(Parameter_array_GC1100_R6(258, 0)) / CDbl(Parameter_array_GC1100_R6(258, 5))
            frmMains.udOVReturn.Value = CDbl(Parameter_array_GC1100_R6(259, 0)) / CDbl(Parameter_array_GC1100_R6(259, 5))
            frmMains.chUFEnable.CheckState = Parameter_array_GC1100_R6(260, 0)
            frmMains.udUFTrip.Value = CDbl(Parameter_array_GC1100_R6(261, 0)) / CDbl(Parameter_array_GC1100_R6(261, 5))
            frmMains.udUFReturn.Value = CDbl(Parameter_array_GC1100_R6(262, 0)) / CDbl(Parameter_array_GC1100_R6(262, 5))
            frmMains.chOFEnable.CheckState = Parameter_array_GC1100_R6(263, 0)
            frmMains.udOFTrip.Value = CDbl(Parameter_array_GC1100_R6(264, 0)) / CDbl(Parameter_array_GC1100_R6(264, 5))
            frmMains.udOFReturn.Value = CDbl(Parameter_array_GC1100_R6(265, 0)) / CDbl(Parameter_array_GC1100_R6(265, 5))


#End Region

#Region "frmEngine"

            ' The start-attempt count goes through the same divisor scaling as the measured
            ' values, so its divisor has to be 1 for the count to appear unchanged.
            frmEngine.udStartAttempts.Value = (CDbl(Parameter_array_GC1100_R6(266, 0)) / CDbl(Parameter_array_GC1100_R6(266, 5)))
            frmEngine.chDisOil.CheckState = Parameter_array_GC1100_R6(267, 0)
            frmEngine.udDisOilTh.Value = CDbl(Parameter_array_GC1100_R6(268, 0)) / CDbl(Parameter_array_GC1100_R6(268, 5))
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_GC1100_R6(269, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_GC1100_R6(270, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_GC1100_R6(271, 0)

            frmEngine.udPresTranTime.Value = CDbl(Parameter_array_GC1100_R6(272, 0)) / CDbl(Parameter_array_GC1100_R6(272, 5))
            frmEngine.udDisFreq.Value = CDbl(Parameter_array_GC1100_R6(273, 0)) / CDbl(Parameter_array_GC1100_R6(273, 5))
            frmEngine.udDisSpeed.Value = CDbl(Parameter_array_GC1100_R6(274, 0)) / CDbl(Parameter_array_GC1100_R6(274, 5))
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_GC1100_R6(275, 0)
            frmEngine.udChrgAltVoltThresh.Value = CDbl(Parameter_array_GC1100_R6(276, 0)) / CDbl(Parameter_array_GC1100_R6(276, 5))
            ' The speed source is a list position, while the flywheel teeth count and the
            ' frequency value after it are scaled.
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC1100_R6(277, 0)
            frmEngine.udTeeth.Value = CDbl(Parameter_array_GC1100_R6(278, 0)) / CDbl(Parameter_array_GC1100_R6(278, 5))
            frmEngine.udWpointFreq.Value = CDbl(Parameter_array_GC1100_R6(279, 0)) / CDbl(Parameter_array_GC1100_R6(279, 5))


            ' Only under-speed has an enable flag here. The under-speed and over-speed thresholds
            ' and delays, plus the second over-speed limit, are all scaled values from rows 281 to
            ' 285.
            frmEngine.chUSShut.CheckState = Parameter_array_GC1100_R6(280, 0)

            frmEngine.udUSShutTh.Value = CDbl(Parameter_array_GC1100_R6(281, 0)) / CDbl(Parameter_array_GC1100_R6(281, 5))
            frmEngine.udUSShutDelay.Value = CDbl(Parameter_array_GC1100_R6(282, 0)) / CDbl(Parameter_array_GC1100_R6(282, 5))
            frmEngine.udOSShutTh.Value = CDbl(Parameter_array_GC1100_R6(283, 0)) / CDbl(Parameter_array_GC1100_R6(283, 5))
            frmEngine.udOSShutDelay.Value = CDbl(Parameter_array_GC1100_R6(284, 0)) / CDbl(Parameter_array_GC1100_R6(284, 5))
            frmEngine.udOvrSpdLmit2.Value = CDbl(Parameter_array_GC1100_R6(285, 0)) / CDbl(Parameter_array_GC1100_R6(285, 5))

            '286 / 287 / 288
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC1100_R6(286, 0)
            frmEngine.udLowBatTh.Value = CDbl(Parameter_array_GC1100_R6(287, 0)) / CDbl(Parameter_array_GC1100_R6(287, 5))
            frmEngine.udLowBatDelay.Value = CDbl(Parameter_array_GC1100_R6(288, 0)) / CDbl(Parameter_array_GC1100_R6(288, 5))

            ' High battery (rows 289 to 291) and charge alternator (rows 292 to 294) follow the
            ' same action, threshold, delay layout as low battery.
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC1100_R6(289, 0)
            frmEngine.udHighBatTh.Value = CDbl(Parameter_array_GC1100_R6(290, 0)) / CDbl(Parameter_array_GC1100_R6(290, 5))
            frmEngine.udHighBatDelay.Value = CDbl(Parameter_array_GC1100_R6(291, 0)) / CDbl(Parameter_array_GC1100_R6(291, 5))

            frmEngine.cbCAAction.SelectedIndex = Parameter_array_GC1100_R6(292, 0)
            frmEngine.udCAFailTh.Value = CDbl(Parameter_array_GC1100_R6(293, 0)) / CDbl(Parameter_array_GC1100_R6(293, 5))
            frmEngine.udCADelay.Value = CDbl(Parameter_array_GC1100_R6(294, 0)) / CDbl(Parameter_array_GC1100_R6(294, 5))

            ' The pre-heat time and temperature are raw integers with no divisor, unlike most
            ' numeric values in this section.
            frmEngine.udPHTime.Value = Parameter_array_GC1100_R6(295, 0) ' pre-heat
            frmEngine.chPHTempEn.CheckState = Parameter_array_GC1100_R6(296, 0)
            frmEngine.udPHTemp.Value = Parameter_array_GC1100_R6(297, 0)


#End Region

#Region "frmMaintenance"
            ' Maintenance
            Dim TempDate As New System.Globalization.DateTimeFormatInfo
            ' The day-first short date pattern makes the parse below read the first number as the
            ' day and the second as the month.
            TempDate.ShortDatePattern = "dd/MM/yyyy"
            TempDate.DateSeparator = "/"

            ' The service due date is stored as three separate integers: day in row 300, month in
            ' row 301 and year in row 302, joined with "/" separators.
            Dim DateString As String = Parameter_array_GC1100_R6(300, 0) & "/" & Parameter_array_GC1100_R6(301, 0) & "/" & Parameter_array_GC1100_R6(302, 0)

            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_GC1100_R6(298, 0)
            ' VB's "/" on two integers already yields a Double, so this scales the same way as the
            ' CDbl lines elsewhere.
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_GC1100_R6(299, 0) / Parameter_array_GC1100_R6(299, 5)
            ' A combination that is not a real calendar date, such as day 0, makes the conversion
            ' throw. The function then returns False, with everything above already written.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(DateString, TempDate)

#End Region

#Region "frmGovernor"
            ' ANGULAR ACTUATOR
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_GC1100_R6(303, 0)

            ' The actuator application at row 303 and direction at 305 are list positions; the
            ' actuator speed is scaled.
            frmGovernor.udActSpeed1.Value = CDbl(Parameter_array_GC1100_R6(304, 0)) / CDbl(Parameter_array_GC1100_R6(304, 5))
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_GC1100_R6(305, 0)

            ' The set-speed selection reads row 312, out of sequence with its neighbours.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_GC1100_R6(312, 0)

            ' Crank boost here and droop at row 313 are written raw, without a divisor.
            frmGovernor.udCrankBoost1.Value = Parameter_array_GC1100_R6(306, 0)

            ' The initial low-speed delay and speed, PID trigger speed, ramp-up time and PID on
            ' time come from rows 307 to 311, each scaled by its own divisor.
            frmGovernor.udInitLowSpdDelay.Value = CDbl(Parameter_array_GC1100_R6(307, 0)) / CDbl(Parameter_array_GC1100_R6(307, 5))
            frmGovernor.udInitLowSpd.Value = CDbl(Parameter_array_GC1100_R6(308, 0)) / CDbl(Parameter_array_GC1100_R6(308, 5))
            frmGovernor.udPidTrigSpd.Value = CDbl(Parameter_array_GC1100_R6(309, 0)) / CDbl(Parameter_array_GC1100_R6(309, 5))
            frmGovernor.udRampUpTime.Value = CDbl(Parameter_array_GC1100_R6(310, 0)) / CDbl(Parameter_array_GC1100_R6(310, 5))
            frmGovernor.udPIDOnTime.Value = CDbl(Parameter_array_GC1100_R6(311, 0)) / CDbl(Parameter_array_GC1100_R6(311, 5))

            ' The generator-side set speed, PID gains, dither and gearshift factors run from row
            ' 314 to 321. The engine-side group from row 322 mirrors this same order.
            frmGovernor.udGenSetSpeed.Value = CDbl(Parameter_array_GC1100_R6(314, 0)) / CDbl(Parameter_array_GC1100_R6(314, 5))
            ' DROOP
            frmGovernor.udDroop1.Value = Parameter_array_GC1100_R6(313, 0)
            ' PID PARAMETERS
            frmGovernor.udGenPIDKp.Value = CDbl(Parameter_array_GC1100_R6(315, 0)) / CDbl(Parameter_array_GC1100_R6(315, 5))
            frmGovernor.udGenPIDKi.Value = CDbl(Parameter_array_GC1100_R6(316, 0)) / CDbl(Parameter_array_GC1100_R6(316, 5))
            frmGovernor.udGenPIDKd.Value = CDbl(Parameter_array_GC1100_R6(317, 0)) / CDbl(Parameter_array_GC1100_R6(317, 5))
            frmGovernor.udGenDither.Value = CDbl(Parameter_array_GC1100_R6(318, 0)) / CDbl(Parameter_array_GC1100_R6(318, 5))

            ' GEARSHIFT LOAD FACTORS
            frmGovernor.udGenGSTrigger.Value = CDbl(Parameter_array_GC1100_R6(319, 0)) / CDbl(Parameter_array_GC1100_R6(319, 5))
            frmGovernor.udGenLoadFact.Value = CDbl(Parameter_array_GC1100_R6(320, 0)) / CDbl(Parameter_array_GC1100_R6(320, 5))
            frmGovernor.udGenUnloadFact.Value = CDbl(Parameter_array_GC1100_R6(321, 0)) / CDbl(Parameter_array_GC1100_R6(321, 5))

            frmGovernor.udEngSetSpeed.Value = CDbl(Parameter_array_GC1100_R6(322, 0)) / CDbl(Parameter_array_GC1100_R6(322, 5))
            ' PID PARAMETERS
            frmGovernor.udEngPIDKp.Value = CDbl(Parameter_array_GC1100_R6(323, 0)) / CDbl(Parameter_array_GC1100_R6(323, 5))
            frmGovernor.udEngPIDKi.Value = CDbl(Parameter_array_GC1100_R6(324, 0)) / CDbl(Parameter_array_GC1100_R6(324, 5))
            frmGovernor.udEngPIDKd.Value = CDbl(Parameter_array_GC1100_R6(325, 0)) / CDbl(Parameter_array_GC1100_R6(325, 5))
            frmGovernor.udEngDither.Value = CDbl(Parameter_array_GC1100_R6(326, 0)) / CDbl(Parameter_array_GC1100_R6(326, 5))

            ' GEARSHIFT LOAD FACTORS
            frmGovernor.udEngGSTrigger.Value = CDbl(Parameter_array_GC1100_R6(327, 0)) / CDbl(Parameter_array_GC1100_R6(327, 5))
            frmGovernor.udEngLoadFact.Value = CDbl(Parameter_array_GC1100_R6(328, 0)) / CDbl(Parameter_array_GC1100_R6(328, 5))
            frmGovernor.udEngUnloadFact.Value = CDbl(Parameter_array_GC1100_R6(329, 0)) / CDbl(Parameter_array_GC1100_R6(329, 5))
            ' The run steps value at row 330 is the last table row read.
            frmGovernor.udRunSteps.Value = CDbl(Parameter_array_GC1100_R6(330, 0)) / CDbl(Parameter_array_GC1100_R6(330, 5))

#End Region


            'replace custom names

            ' Importing Names
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd()
            ' Custom names come from Aux_Inputs_Strings32 by position: 0 to 4 for the five general
            ' inputs, 5 to 8 for the inputs on the sensor form and 9 for the profile id. TrimEnd
            ' strips trailing white-space before display.
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd()

            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd()

            ' Entry 9 of the string list is shown as the profile identifier on the module form.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd()

        Catch ex As Exception
            ' The exception itself is discarded, so the caller only learns that loading stopped,
            ' not which control or row caused it.
            Return False
        End Try
        ' Reached only when every assignment in the Try block completed without throwing.
        Return True
    End Function

End Module
