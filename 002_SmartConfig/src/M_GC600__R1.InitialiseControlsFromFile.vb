' Copies settings held in the shared arrays Parameter_array_GC600_R1 and Aux_Inputs_Strings32 onto
' the controls of the configuration forms, from frmModule through frmGovernor. Each row of the
' parameter array is one setting. Column 0 holds its stored integer, and for fractional settings
' column 5 holds the divisor that turns it into the displayed value. Lists are set by index, or
' for signal sources by matching the text GetStringFromInteger returns. Check boxes are set by
' casting to CheckState, and times, durations and a service date are unpacked from packed
' integers. The arrays must be filled before the call, and a failure part-way returns False with
' the controls written so far left changed.
Imports System.Globalization

Partial Module M_GC600__R1

    ''' <summary>
    ''' Returns True only if every assignment completes. The first exception stops the copy, so
    ''' controls earlier in the body keep their new values, later ones keep their old values, and
    ''' the caller gets False.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC600_R1() As Boolean

        ' Any setter here can throw. SelectedIndex outside -1 to Items.Count-1, a
        ' NumericUpDown.Value outside its Minimum to Maximum, or a CheckState other than 0, 1 or 2
        ' each raise an exception, which goes to the Catch below.
        Try
            ' Assigning these properties raises the controls' change events, such as
            ' SelectedIndexChanged, CheckStateChanged and ValueChanged, so any handlers wired to
            ' them run during this load in the order the assignments appear.
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC600_R1(0, 0)
            ' CType to CheckState does no range check of its own. A stored 0, 1 or 2 becomes
            ' Unchecked, Checked or Indeterminate, and any other number is rejected by the
            ' CheckState setter.
            frmModule.chPowerOnLampTest.CheckState = CType(Parameter_array_GC600_R1(1, 0), CheckState)
            frmModule.chDeepSleepEn.CheckState = CType(Parameter_array_GC600_R1(2, 0), CheckState)
            frmModule.chHistogramEn.CheckState = CType(Parameter_array_GC600_R1(3, 0), CheckState)
            frmModule.chAutoClearWarningEnable.CheckState = CType(Parameter_array_GC600_R1(4, 0), CheckState)
            frmModule.cbLanguage.SelectedIndex = Parameter_array_GC600_R1(5, 0)
            frmModule.udContrast.Value = Parameter_array_GC600_R1(6, 0)
            frmModule.chPowerSaveMode.CheckState = CType(Parameter_array_GC600_R1(7, 0), CheckState)
            frmModule.cbCommMode.SelectedIndex = Parameter_array_GC600_R1(8, 0)
            ' The slave number is written through Text as a string rather than through Value, e.g.
            ' a stored 7 becomes the edit text "7".
            frmModule.udMBSlave.Text = Parameter_array_GC600_R1(9, 0).ToString
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_GC600_R1(NumberOfAuxiliaryStings, 0)
            frmModule.cbParityBit.SelectedIndex = Parameter_array_GC600_R1(11, 0)

            frmModule.cbSchedEnable1.CheckState = CType(Parameter_array_GC600_R1(12, 0), CheckState)
            ' The occurrence index must be applied before the test on the next line, because that
            ' test reads the item this index selects.
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_GC600_R1(13, 0)
            ' Row 14 has two meanings. When the selected occurrence item is the text "Weekly" it
            ' is a week-day list index, otherwise it is a day-of-month value. The test compares
            ' item text, so renaming that list item changes which branch runs.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_GC600_R1(14, 0)
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_GC600_R1(14, 0)
            End If

            Dim hours_val As Integer = 0
            Dim min_val As Integer = 0
            Dim nfi1 As New DateTimeFormatInfo
            nfi1.TimeSeparator = ":"
            Dim tmp_integer As Integer = Parameter_array_GC600_R1(15, 0)
            ' The start time is packed as hours times 100 plus minutes, e.g. 1430 splits into 14
            ' and 30.
            hours_val = tmp_integer \ 100
            min_val = tmp_integer Mod 100
            ' The result is today's date plus the offset. Minutes of 60 or more roll over, e.g.
            ' 1075 gives 10 hours plus 75 minutes, which is 11:15. Hours of 24 or more move the
            ' value to a later day.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(hours_val).AddMinutes(min_val)

            Dim duration As Integer = 0

            ' The duration uses the same packing, e.g. 230 gives 2 hours and 30 minutes. Each part
            ' goes to its own up-down, so each part must fit that control's range.
            duration = Parameter_array_GC600_R1(16, 0)
            frmModule.udSchedDurationHrs1.Value = duration \ 100
            frmModule.udSchedDurationMins1.Value = duration Mod 100

            frmModule.chSchdLoadEn1.CheckState = CType(Parameter_array_GC600_R1(17, 0), CheckState)

            ' The second schedule uses rows 18 to 23 in the same order and with the same rules as
            ' the first schedule's rows 12 to 17.
            frmModule.cbSchedEnable2.CheckState = CType(Parameter_array_GC600_R1(18, 0), CheckState)
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_GC600_R1(19, 0)
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_GC600_R1(20, 0)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_GC600_R1(20, 0)
            End If

            Dim hours_val_2 As Integer = 0
            Dim min_val_2 As Integer = 0

            Dim nfi2 As New DateTimeFormatInfo
            nfi2.TimeSeparator = ":"

            ' tmp_integer is reused here and split the same way as row 15.
            tmp_integer = Parameter_array_GC600_R1(21, 0)
            hours_val_2 = tmp_integer \ 100
            min_val_2 = tmp_integer Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(hours_val_2).AddMinutes(min_val_2)

            Dim duration_2 As Integer = 0

            duration_2 = Parameter_array_GC600_R1(22, 0)
            frmModule.udSchedDurationHrs2.Value = duration_2 \ 100
            frmModule.udSchedDurationMins2.Value = duration_2 Mod 100

            frmModule.chSchdLoadEn2.CheckState = CType(Parameter_array_GC600_R1(23, 0), CheckState)

            ' Cyclic mode reads rows 24 to 26. The two times are stored without a divisor, so they
            ' are applied as they are.
            frmModule.cbCyclicDGMode.CheckState = CType(Parameter_array_GC600_R1(24, 0), CheckState)
            frmModule.udCyclicDGModeOff.Value = Parameter_array_GC600_R1(25, 0)
            frmModule.udCyclicDGModeOn.Value = Parameter_array_GC600_R1(26, 0)

            ' Digital inputs A to E each take five consecutive rows: source, polarity, action,
            ' activation and delay. A starts at row 27, B at 32, and E at 47. Only the source is
            ' selected by item text from GetStringFromInteger, so it takes effect only if the list
            ' holds exactly that string. The other three lists are set by index.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC600_R1(27, 0), 17)
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_GC600_R1(28, 0)
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_GC600_R1(29, 0)
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_GC600_R1(30, 0)
            DigitalInputs.udDIADelay.Value = Parameter_array_GC600_R1(31, 0)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC600_R1(32, 0), 17)
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_GC600_R1(33, 0)
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_GC600_R1(34, 0)
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_GC600_R1(35, 0)
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC600_R1(36, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC600_R1(37, 0), 17)
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_GC600_R1(38, 0)
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_GC600_R1(39, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_GC600_R1(40, 0)
            DigitalInputs.udDICDelay.Value = Parameter_array_GC600_R1(41, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC600_R1(42, 0), 17)
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_GC600_R1(43, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_GC600_R1(44, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_GC600_R1(45, 0)
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC600_R1(46, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC600_R1(47, 0), 17)
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_GC600_R1(48, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_GC600_R1(49, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_GC600_R1(50, 0)
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC600_R1(51, 0)

            ' The sensor-source rows are not sequential. Row 118 feeds the LOP resistive source,
            ' row 52 the hwt source and row 83 the FLS source, because sensor groups are
            ' interleaved in the table.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC600_R1(118, 0)

            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC600_R1(52, 0)
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC600_R1(83, 0)

            ' The engine-temperature digital input follows the same five-row pattern as inputs A
            ' to E, at rows 53 to 57. The same pattern holds for DIH at rows 84 to 88, S4 at 150
            ' to 154, and the LOP resistive input at 119 to 123.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC600_R1(53, 0), 17)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC600_R1(54, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC600_R1(55, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC600_R1(56, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC600_R1(57, 0)

            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC600_R1(84, 0), 17)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC600_R1(85, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC600_R1(86, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC600_R1(87, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC600_R1(88, 0)


            ' Row 149 selects the S4 sensor type, ahead of its digital-input rows starting at 150.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_GC600_R1(149, 0)

            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_GC600_R1(150, 0), 17)
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC600_R1(151, 0)
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC600_R1(152, 0)
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC600_R1(153, 0)
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_GC600_R1(154, 0)

            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC600_R1(119, 0), 17)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC600_R1(120, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC600_R1(121, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC600_R1(122, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC600_R1(123, 0)

            InputSensorCalib.chEngineTempShutdownEnable.CheckState = CType(Parameter_array_GC600_R1(58, 0), CheckState)
            ' Scaled values divide column 0 by column 5, e.g. a raw 955 with divisor 10 gives
            ' 95.5. The conversion to Decimal is what NumericUpDown.Value takes. A zero divisor
            ' makes the line throw, either in the division or in the conversion, and ends the load
            ' through the Catch.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = CType(Parameter_array_GC600_R1(59, 0) / Parameter_array_GC600_R1(59, 5), Decimal)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = CType(Parameter_array_GC600_R1(60, 0), CheckState)
            InputSensorCalib.udEngineTempWarningThreshold.Value = CType(Parameter_array_GC600_R1(61, 0) / Parameter_array_GC600_R1(61, 5), Decimal)
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC600_R1(62, 0)

            ' Fuel settings run from row 89 to row 97. They are enable and threshold pairs for
            ' shutdown, warning and theft, plus capacity, action and reference, with each
            ' threshold divided by its own column 5.
            InputSensorCalib.chFlsShutdownEnable.CheckState = CType(Parameter_array_GC600_R1(89, 0), CheckState)
            InputSensorCalib.udFuelShutThresh.Value = CType(Parameter_array_GC600_R1(90, 0) / Parameter_array_GC600_R1(90, 5), Decimal)
            InputSensorCalib.chFlsWarningEnable.CheckState = CType(Parameter_array_GC600_R1(91, 0), CheckState)
            InputSensorCalib.udFuelNotThresh.Value = CType(Parameter_array_GC600_R1(92, 0) / Parameter_array_GC600_R1(92, 5), Decimal)
            InputSensorCalib.udFuelCap.Value = CType(Parameter_array_GC600_R1(93, 0) / Parameter_array_GC600_R1(93, 5), Decimal)
            InputSensorCalib.chFuelTheftAlarm.CheckState = CType(Parameter_array_GC600_R1(94, 0), CheckState)
            InputSensorCalib.udFuelTheftTh.Value = CType(Parameter_array_GC600_R1(95, 0) / Parameter_array_GC600_R1(95, 5), Decimal)
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC600_R1(96, 0)
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC600_R1(97, 0)
            ' The LOP shutdown and warning settings use rows 124 to 128 with the same
            ' enable-then-threshold layout as the fuel settings.
            InputSensorCalib.chLOPShutDownEnable.CheckState = CType(Parameter_array_GC600_R1(124, 0), CheckState)
            InputSensorCalib.udLOPShutDownThreshold.Value = CType(Parameter_array_GC600_R1(125, 0) / Parameter_array_GC600_R1(125, 5), Decimal)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = CType(Parameter_array_GC600_R1(126, 0), CheckState)
            InputSensorCalib.udLOPWarningThreshold.Value = CType(Parameter_array_GC600_R1(127, 0) / Parameter_array_GC600_R1(127, 5), Decimal)
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC600_R1(128, 0)

            InputSensorCalib.chS4ShutdownEnable.CheckState = CType(Parameter_array_GC600_R1(155, 0), CheckState)
            InputSensorCalib.udS4ShutdownThreshold.Value = CType(Parameter_array_GC600_R1(156, 0) / Parameter_array_GC600_R1(125, 5), Decimal)
            InputSensorCalib.chS4WarningEnable.CheckState = CType(Parameter_array_GC600_R1(157, 0), CheckState)
            InputSensorCalib.udS4WarningThreshold.Value = CType(Parameter_array_GC600_R1(158, 0) / Parameter_array_GC600_R1(127, 5), Decimal)
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC600_R1(159, 0)

            ' Each of the four curves has ten points stored as alternating x and y rows. LOP uses
            ' rows 129 to 148, ET 63 to 82, FLS 98 to 117 and S4 160 to 179. For example, row 9 of
            ' the loop reads LOP rows 147 and 148. Each text-box array needs at least ten entries.
            For row As Integer = 0 To 9
                ' The LOP, ET and FLS x values are shown raw. Their y values, and both S4
                ' coordinates, are divided by that row's column 5.
                InputSensorCalib.tbLOPx(row).Text = Parameter_array_GC600_R1(129 + 2 * row, 0).ToString
                InputSensorCalib.tbLOPy(row).Text = (Parameter_array_GC600_R1(130 + 2 * row, 0) / Parameter_array_GC600_R1(130 + 2 * row, 5)).ToString

                InputSensorCalib.tbETx(row).Text = Parameter_array_GC600_R1(63 + 2 * row, 0).ToString
                ' The ET y value is not scaled. Instead 273 is subtracted from the stored number,
                ' so 373 shows as 100. The numeric result is converted implicitly to text for the
                ' box.
                InputSensorCalib.tbETy(row).Text = Parameter_array_GC600_R1(64 + 2 * row, 0) - 273


                InputSensorCalib.tbFLSx(row).Text = Parameter_array_GC600_R1(98 + 2 * row, 0).ToString
                InputSensorCalib.tbFLSy(row).Text = (Parameter_array_GC600_R1(99 + 2 * row, 0) / Parameter_array_GC600_R1(99 + 2 * row, 5)).ToString

                InputSensorCalib.tbS4x(row).Text = (Parameter_array_GC600_R1(160 + 2 * row, 0) / Parameter_array_GC600_R1(160 + 2 * row, 5)).ToString
                InputSensorCalib.tbS4y(row).Text = (Parameter_array_GC600_R1(161 + 2 * row, 0) / Parameter_array_GC600_R1(161 + 2 * row, 5)).ToString
            Next

            ' Outputs A to F store the source on even rows 180 to 190 and the polarity on odd rows
            ' 181 to 191, so output n (counting A as 0) uses rows 180+2n and 181+2n. Each source
            ' is matched by the text GetStringFromInteger returns for that row's value with 120.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC600_R1(180, 0), 120)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC600_R1(182, 0), 120)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC600_R1(184, 0), 120)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC600_R1(186, 0), 120)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC600_R1(188, 0), 120)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC600_R1(190, 0), 120)

            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC600_R1(181, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC600_R1(183, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC600_R1(185, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC600_R1(187, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC600_R1(189, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC600_R1(191, 0)

            ' The timer settings use rows 192 to 209, each divided by its own column 5.
            frmTimers.udCrankTime.Value = CType(Parameter_array_GC600_R1(192, 0) / Parameter_array_GC600_R1(192, 5), Decimal)
            frmTimers.udCrankRest.Value = CType(Parameter_array_GC600_R1(193, 0) / Parameter_array_GC600_R1(193, 5), Decimal)
            frmTimers.udManStartDelay.Value = CType(Parameter_array_GC600_R1(194, 0) / Parameter_array_GC600_R1(194, 5), Decimal)
            frmTimers.udAutoStartDelay.Value = CType(Parameter_array_GC600_R1(195, 0) / Parameter_array_GC600_R1(195, 5), Decimal)
            frmTimers.udMonOn.Value = CType(Parameter_array_GC600_R1(196, 0) / Parameter_array_GC600_R1(196, 5), Decimal)
            frmTimers.udMainsTrans.Value = CType(Parameter_array_GC600_R1(197, 0) / Parameter_array_GC600_R1(197, 5), Decimal)
            frmTimers.udGenTrans.Value = CType(Parameter_array_GC600_R1(198, 0) / Parameter_array_GC600_R1(198, 5), Decimal)
            frmTimers.udWarmUpDelay.Value = CType(Parameter_array_GC600_R1(199, 0) / Parameter_array_GC600_R1(199, 5), Decimal)
            frmTimers.udReturnDelay.Value = CType(Parameter_array_GC600_R1(200, 0) / Parameter_array_GC600_R1(200, 5), Decimal)
            frmTimers.udCoolTime.Value = CType(Parameter_array_GC600_R1(201, 0) / Parameter_array_GC600_R1(201, 5), Decimal)
            ' The stop-solenoid control reads row 203 and the fail-to-stop control reads row 202,
            ' so here the row order differs from the control order.
            frmTimers.udStopSol.Value = CType(Parameter_array_GC600_R1(203, 0) / Parameter_array_GC600_R1(203, 5), Decimal)
            frmTimers.udFailStop.Value = CType(Parameter_array_GC600_R1(202, 0) / Parameter_array_GC600_R1(202, 5), Decimal)
            frmTimers.udTransTime.Value = CType(Parameter_array_GC600_R1(204, 0) / Parameter_array_GC600_R1(204, 5), Decimal)
            frmTimers.udPowerSave.Value = CType(Parameter_array_GC600_R1(205, 0) / Parameter_array_GC600_R1(205, 5), Decimal)
            frmTimers.udPageDisplay.Value = CType(Parameter_array_GC600_R1(206, 0) / Parameter_array_GC600_R1(206, 5), Decimal)
            frmTimers.udDeepSleep.Value = CType(Parameter_array_GC600_R1(207, 0) / Parameter_array_GC600_R1(207, 5), Decimal)
            frmTimers.udAudAlarm.Value = CType(Parameter_array_GC600_R1(208, 0) / Parameter_array_GC600_R1(208, 5), Decimal)
            frmTimers.udTestMode.Value = CType(Parameter_array_GC600_R1(209, 0) / Parameter_array_GC600_R1(209, 5), Decimal)

            ' Convert.ToBoolean on a number is True for any nonzero value. A stored 0 selects No,
            ' and 1 or 2 select Yes. Setting both buttons leaves exactly one checked, whichever
            ' was checked before.
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC600_R1(210, 0))
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_GC600_R1(210, 0))


            ' The poles, AC system, load voltage and frequency, phase-rotation and auto-transfer
            ' settings come from rows 211 to 217.
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC600_R1(211, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC600_R1(212, 0)
            frmGenerator.udLoadVolt.Value = CType(Parameter_array_GC600_R1(213, 0) / Parameter_array_GC600_R1(213, 5), Decimal)
            frmGenerator.udLoadFreq.Value = CType(Parameter_array_GC600_R1(214, 0) / Parameter_array_GC600_R1(214, 5), Decimal)
            frmGenerator.chAltPhRevDetection.CheckState = CType(Parameter_array_GC600_R1(215, 0), CheckState)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC600_R1(216, 0)
            frmGenerator.cbLMAutoLoadTfr.CheckState = CType(Parameter_array_GC600_R1(217, 0), CheckState)


            ' Voltage and frequency limits are stored as enable and threshold pairs, with shutdown
            ' and warning interleaved. UV shutdown uses rows 218 and 219, UV warning 220 and 221,
            ' OV shutdown 222 and 223, OV warning 224 and 225, and the frequency limits repeat
            ' this at rows 226 to 233. The controls are written in a different order from the
            ' rows.
            frmGenerator.chUVShut.CheckState = CType(Parameter_array_GC600_R1(218, 0), CheckState)
            frmGenerator.udUVShutTh.Value = CType(Parameter_array_GC600_R1(219, 0) / Parameter_array_GC600_R1(219, 5), Decimal)
            frmGenerator.chOVShut.CheckState = CType(Parameter_array_GC600_R1(222, 0), CheckState)
            frmGenerator.udOVShutTh.Value = CType(Parameter_array_GC600_R1(223, 0) / Parameter_array_GC600_R1(223, 5), Decimal)
            frmGenerator.chUVWar.CheckState = CType(Parameter_array_GC600_R1(220, 0), CheckState)
            frmGenerator.udUVWarTh.Value = CType(Parameter_array_GC600_R1(221, 0) / Parameter_array_GC600_R1(221, 5), Decimal)
            frmGenerator.chOVWar.CheckState = CType(Parameter_array_GC600_R1(224, 0), CheckState)
            frmGenerator.udOVWarTh.Value = CType(Parameter_array_GC600_R1(225, 0) / Parameter_array_GC600_R1(225, 5), Decimal)
            frmGenerator.chUFShut.CheckState = CType(Parameter_array_GC600_R1(226, 0), CheckState)
            frmGenerator.udUFShutTh.Value = CType(Parameter_array_GC600_R1(227, 0) / Parameter_array_GC600_R1(227, 5), Decimal)
            frmGenerator.chOFShut.CheckState = CType(Parameter_array_GC600_R1(230, 0), CheckState)
            frmGenerator.udOFShutTh.Value = CType(Parameter_array_GC600_R1(231, 0) / Parameter_array_GC600_R1(231, 5), Decimal)
            frmGenerator.chUFWar.CheckState = CType(Parameter_array_GC600_R1(228, 0), CheckState)
            frmGenerator.udUFWarTh.Value = CType(Parameter_array_GC600_R1(229, 0) / Parameter_array_GC600_R1(229, 5), Decimal)
            frmGenerator.chOFWar.CheckState = CType(Parameter_array_GC600_R1(232, 0), CheckState)
            frmGenerator.udOFWarTh.Value = CType(Parameter_array_GC600_R1(233, 0) / Parameter_array_GC600_R1(233, 5), Decimal)

            ' The CT and overcurrent settings use rows 234 to 239. The action and location are
            ' list indexes, and the rest are scaled by column 5.
            frmGenerator.udCTPri.Value = CType(Parameter_array_GC600_R1(234, 0) / Parameter_array_GC600_R1(234, 5), Decimal)
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_GC600_R1(235, 0)
            frmGenerator.udOCTh.Value = CType(Parameter_array_GC600_R1(236, 0) / Parameter_array_GC600_R1(236, 5), Decimal)
            frmGenerator.udOCDelay.Value = CType(Parameter_array_GC600_R1(237, 0) / Parameter_array_GC600_R1(237, 5), Decimal)
            frmGenerator.udCTCalibFac.Value = CType(Parameter_array_GC600_R1(238, 0) / Parameter_array_GC600_R1(238, 5), Decimal)
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_GC600_R1(239, 0)

            ' Generator rating, overload, load unbalance and external overload trip use rows 240
            ' to 248.
            frmGenerator.udGenRate.Value = CType(Parameter_array_GC600_R1(240, 0) / Parameter_array_GC600_R1(240, 5), Decimal)
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_GC600_R1(241, 0)
            frmGenerator.udLoadMonTh.Value = CType(Parameter_array_GC600_R1(242, 0) / Parameter_array_GC600_R1(242, 5), Decimal)
            frmGenerator.udOLDelay.Value = CType(Parameter_array_GC600_R1(243, 0) / Parameter_array_GC600_R1(243, 5), Decimal)
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC600_R1(244, 0)
            frmGenerator.udLoadUnbalTh1.Value = CType(Parameter_array_GC600_R1(245, 0) / Parameter_array_GC600_R1(245, 5), Decimal)
            frmGenerator.udLoadUnbalDelay1.Value = CType(Parameter_array_GC600_R1(246, 0) / Parameter_array_GC600_R1(246, 5), Decimal)

            frmGenerator.chExtOLTripEn.CheckState = CType(Parameter_array_GC600_R1(247, 0), CheckState)
            frmGenerator.udExtOLTripThresh.Value = CType(Parameter_array_GC600_R1(248, 0) / Parameter_array_GC600_R1(248, 5), Decimal)

            ' Mains monitoring uses rows 249 to 253. It is followed by four groups of enable, trip
            ' and return at rows 254 to 265, in the order UV, OV, UF, OF.
            frmMains.chMainsMonEn.CheckState = CType(Parameter_array_GC600_R1(249, 0), CheckState)
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_GC600_R1(250, 0)
            frmMains.cbMainsPhRevDetection.CheckState = CType(Parameter_array_GC600_R1(251, 0), CheckState)
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC600_R1(252, 0)
            frmMains.chMainsPartialHealthyDetect.CheckState = CType(Parameter_array_GC600_R1(253, 0), CheckState)

            frmMains.chUVEnable.CheckState = CType(Parameter_array_GC600_R1(254, 0), CheckState)
            frmMains.udUVTrip.Value = CType(Parameter_array_GC600_R1(255, 0) / Parameter_array_GC600_R1(255, 5), Decimal)
            frmMains.udUVReturn.Value = CType(Parameter_array_GC600_R1(256, 0) / Parameter_array_GC600_R1(256, 5), Decimal)
            frmMains.chOVEnable.CheckState = CType(Parameter_array_GC600_R1(257, 0), CheckState)
            frmMains.udOVTrip.Value = CType(Parameter_array_GC600_R1(258, 0) / Parameter_array_GC600_R1(258, 5), Decimal)
            frmMains.udOVReturn.Value = CType(Parameter_array_GC600_R1(259, 0) / Parameter_array_GC600_R1(259, 5), Decimal)
            frmMains.chUFEnable.CheckState = CType(Parameter_array_GC600_R1(260, 0), CheckState)
            frmMains.udUFTrip.Value = CType(Parameter_array_GC600_R1(261, 0) / Parameter_array_GC600_R1(261, 5), Decimal)
            frmMains.udUFReturn.Value = CType(Parameter_array_GC600_R1(262, 0) / Parameter_array_GC600_R1(262, 5), Decimal)
            frmMains.chOFEnable.CheckState = CType(Parameter_array_GC600_R1(263, 0), CheckState)
            frmMains.udOFTrip.Value = CType(Parameter_array_GC600_R1(264, 0) / Parameter_array_GC600_R1(264, 5), Decimal)
            frmMains.udOFReturn.Value = CType(Parameter_array_GC600_R1(265, 0) / Parameter_array_GC600_R1(265, 5), Decimal)

            ' Engine settings run from row 266 to row 297. Even the start-attempt count is divided
            ' by its column 5.
            frmEngine.udStartAttempts.Value = CType(Parameter_array_GC600_R1(266, 0) / Parameter_array_GC600_R1(266, 5), Decimal)
            frmEngine.chDisOil.CheckState = CType(Parameter_array_GC600_R1(267, 0), CheckState)
            frmEngine.udDisOilTh.Value = CType(Parameter_array_GC600_R1(268, 0) / Parameter_array_GC600_R1(268, 5), Decimal)
            frmEngine.chPresMonStartSwitch.CheckState = CType(Parameter_array_GC600_R1(269, 0), CheckState)
            frmEngine.chPresMonStartSensor.CheckState = CType(Parameter_array_GC600_R1(270, 0), CheckState)
            frmEngine.chDisOilSwitch.CheckState = CType(Parameter_array_GC600_R1(271, 0), CheckState)
            frmEngine.udPresTranTime.Value = CType(Parameter_array_GC600_R1(272, 0) / Parameter_array_GC600_R1(272, 5), Decimal)
            frmEngine.udDisFreq.Value = CType(Parameter_array_GC600_R1(273, 0) / Parameter_array_GC600_R1(273, 5), Decimal)
            frmEngine.udDisSpeed.Value = CType(Parameter_array_GC600_R1(274, 0) / Parameter_array_GC600_R1(274, 5), Decimal)
            frmEngine.cbChrgAltVolten.CheckState = CType(Parameter_array_GC600_R1(275, 0), CheckState)
            frmEngine.udChrgAltVoltThresh.Value = CType(Parameter_array_GC600_R1(276, 0) / Parameter_array_GC600_R1(276, 5), Decimal)
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC600_R1(277, 0)
            frmEngine.udTeeth.Value = CType(Parameter_array_GC600_R1(278, 0) / Parameter_array_GC600_R1(278, 5), Decimal)
            frmEngine.udWpointFreq.Value = CType(Parameter_array_GC600_R1(279, 0) / Parameter_array_GC600_R1(279, 5), Decimal)
            frmEngine.chUSShut.CheckState = CType(Parameter_array_GC600_R1(280, 0), CheckState)
            frmEngine.udUSShutTh.Value = CType(Parameter_array_GC600_R1(281, 0) / Parameter_array_GC600_R1(281, 5), Decimal)
            frmEngine.udUSShutDelay.Value = CType(Parameter_array_GC600_R1(282, 0) / Parameter_array_GC600_R1(282, 5), Decimal)
            frmEngine.udOSShutTh.Value = CType(Parameter_array_GC600_R1(283, 0) / Parameter_array_GC600_R1(283, 5), Decimal)
            frmEngine.udOSShutDelay.Value = CType(Parameter_array_GC600_R1(284, 0) / Parameter_array_GC600_R1(284, 5), Decimal)
            frmEngine.udOvrSpdLmit2.Value = CType(Parameter_array_GC600_R1(285, 0) / Parameter_array_GC600_R1(285, 5), Decimal)

            ' The low-battery, high-battery and charge-alternator groups each store action,
            ' threshold and delay in three rows: 286 to 288, 289 to 291 and 292 to 294.
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC600_R1(286, 0)
            frmEngine.udLowBatTh.Value = CType(Parameter_array_GC600_R1(287, 0) / Parameter_array_GC600_R1(287, 5), Decimal)
            frmEngine.udLowBatDelay.Value = CType(Parameter_array_GC600_R1(288, 0) / Parameter_array_GC600_R1(288, 5), Decimal)
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC600_R1(289, 0)
            frmEngine.udHighBatTh.Value = CType(Parameter_array_GC600_R1(290, 0) / Parameter_array_GC600_R1(290, 5), Decimal)
            frmEngine.udHighBatDelay.Value = CType(Parameter_array_GC600_R1(291, 0) / Parameter_array_GC600_R1(291, 5), Decimal)

            frmEngine.cbCAAction.SelectedIndex = Parameter_array_GC600_R1(292, 0)
            frmEngine.udCAFailTh.Value = CType(Parameter_array_GC600_R1(293, 0) / Parameter_array_GC600_R1(293, 5), Decimal)
            frmEngine.udCADelay.Value = CType(Parameter_array_GC600_R1(294, 0) / Parameter_array_GC600_R1(294, 5), Decimal)
            ' Rows 295 and 297 are applied with no divisor, unlike most engine values.
            frmEngine.udPHTime.Value = Parameter_array_GC600_R1(295, 0)
            frmEngine.chPHTempEn.CheckState = CType(Parameter_array_GC600_R1(296, 0), CheckState)
            frmEngine.udPHTemp.Value = Parameter_array_GC600_R1(297, 0)

            Dim nfiMnC As New DateTimeFormatInfo
            nfiMnC.ShortDatePattern = "dd/MM/yyyy"
            nfiMnC.DateSeparator = "/"

            ' The day, month and year from rows 300, 301 and 302 are joined with "/", e.g. 5, 3
            ' and a year give "5/3/" followed by the year. That string is read below as the 5th
            ' day of month 3. An impossible day for the month makes Convert.ToDateTime throw,
            ' which returns False.
            Dim DateString As String = Parameter_array_GC600_R1(300, 0) & "/" & Parameter_array_GC600_R1(301, 0) & "/" & Parameter_array_GC600_R1(302, 0)

            ' Rows 298 and 299 are read after the date string is built. This order has no effect,
            ' because none of these lines changes the array.
            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_GC600_R1(298, 0)
            frmMaintenance.udMnanceHrsValue.Value = CType(Parameter_array_GC600_R1(299, 0) / Parameter_array_GC600_R1(299, 5), Decimal)
            ' The nfiMnC pattern and separator are passed to Convert.ToDateTime, so the
            ' day-then-month order does not depend on the machine's culture.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(DateString, nfiMnC)

            ' Governor settings run from row 303 to row 330. Row 312, the set-speed selection, is
            ' read out of sequence next to row 305.
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_GC600_R1(303, 0)
            frmGovernor.udActSpeed1.Value = CType(Parameter_array_GC600_R1(304, 0) / Parameter_array_GC600_R1(304, 5), Decimal)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_GC600_R1(305, 0)
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_GC600_R1(312, 0)

            ' Crank boost from row 306 and droop from row 313 are converted directly, with no
            ' column 5 divisor.
            frmGovernor.udCrankBoost1.Value = CType(Parameter_array_GC600_R1(306, 0), Decimal)
            frmGovernor.udInitLowSpdDelay.Value = CType(Parameter_array_GC600_R1(307, 0) / Parameter_array_GC600_R1(307, 5), Decimal)
            frmGovernor.udInitLowSpd.Value = CType(Parameter_array_GC600_R1(308, 0) / Parameter_array_GC600_R1(308, 5), Decimal)
            frmGovernor.udPidTrigSpd.Value = CType(Parameter_array_GC600_R1(309, 0) / Parameter_array_GC600_R1(309, 5), Decimal)
            frmGovernor.udRampUpTime.Value = CType(Parameter_array_GC600_R1(310, 0) / Parameter_array_GC600_R1(310, 5), Decimal)
            frmGovernor.udPIDOnTime.Value = CType(Parameter_array_GC600_R1(311, 0) / Parameter_array_GC600_R1(311, 5), Decimal)

            ' Row 314 is written before row 313, and rows 314 to 321 hold the generator set speed,
            ' PID gains, dither, trigger and load factors.
            frmGovernor.udGenSetSpeed.Value = CType(Parameter_array_GC600_R1(314, 0) / Parameter_array_GC600_R1(314, 5), Decimal)
            frmGovernor.udDroop1.Value = CType(Parameter_array_GC600_R1(313, 0), Decimal)
            frmGovernor.udGenPIDKp.Value = CType(Parameter_array_GC600_R1(315, 0) / Parameter_array_GC600_R1(315, 5), Decimal)
            frmGovernor.udGenPIDKi.Value = CType(Parameter_array_GC600_R1(316, 0) / Parameter_array_GC600_R1(316, 5), Decimal)
            frmGovernor.udGenPIDKd.Value = CType(Parameter_array_GC600_R1(317, 0) / Parameter_array_GC600_R1(317, 5), Decimal)
            frmGovernor.udGenDither.Value = CType(Parameter_array_GC600_R1(318, 0) / Parameter_array_GC600_R1(318, 5), Decimal)
            frmGovernor.udGenGSTrigger.Value = CType(Parameter_array_GC600_R1(319, 0) / Parameter_array_GC600_R1(319, 5), Decimal)
            frmGovernor.udGenLoadFact.Value = CType(Parameter_array_GC600_R1(320, 0) / Parameter_array_GC600_R1(320, 5), Decimal)
            frmGovernor.udGenUnloadFact.Value = CType(Parameter_array_GC600_R1(321, 0) / Parameter_array_GC600_R1(321, 5), Decimal)

            ' The engine block repeats the generator block eight rows later, at rows 322 to 329,
            ' each with its own divisor.
            frmGovernor.udEngSetSpeed.Value = CType(Parameter_array_GC600_R1(322, 0) / Parameter_array_GC600_R1(322, 5), Decimal)
            frmGovernor.udEngPIDKp.Value = CType(Parameter_array_GC600_R1(323, 0) / Parameter_array_GC600_R1(323, 5), Decimal)
            frmGovernor.udEngPIDKi.Value = CType(Parameter_array_GC600_R1(324, 0) / Parameter_array_GC600_R1(324, 5), Decimal)
            frmGovernor.udEngPIDKd.Value = CType(Parameter_array_GC600_R1(325, 0) / Parameter_array_GC600_R1(325, 5), Decimal)
            frmGovernor.udEngDither.Value = CType(Parameter_array_GC600_R1(326, 0) / Parameter_array_GC600_R1(326, 5), Decimal)
            frmGovernor.udEngGSTrigger.Value = CType(Parameter_array_GC600_R1(327, 0) / Parameter_array_GC600_R1(327, 5), Decimal)
            frmGovernor.udEngLoadFact.Value = CType(Parameter_array_GC600_R1(328, 0) / Parameter_array_GC600_R1(328, 5), Decimal)
            frmGovernor.udEngUnloadFact.Value = CType(Parameter_array_GC600_R1(329, 0) / Parameter_array_GC600_R1(329, 5), Decimal)

            frmGovernor.udRunSteps.Value = CType(Parameter_array_GC600_R1(330, 0) / Parameter_array_GC600_R1(330, 5), Decimal)

            ' Entries 0 to 4 of Aux_Inputs_Strings32 name inputs A to E, 5 to 8 name the inputs on
            ' InputSensorCalib, and 9 is the profile id. TrimEnd strips trailing whitespace so
            ' padded names display without it.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd


            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd


        Catch ex As Exception
            ' The exception itself is discarded, so the caller learns only that some assignment
            ' failed, not which one. Controls already set are not restored.
            Return False
        End Try
        ' This line is reached only after every control above has been assigned.
        Return True
    End Function

End Module
