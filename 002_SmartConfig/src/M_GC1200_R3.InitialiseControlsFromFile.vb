' Copies one stored parameter set, laid out for the 1.23 table, from the shared array
' Parameter_array_1_23 into the controls of the module, input, output, timer, generator, mains,
' engine, maintenance and governor forms. Each row of the array is one parameter: column 0 holds
' the stored integer and, for scaled quantities, column 5 holds the divisor that turns it into the
' value the user sees. Coded settings pass through GetStringFromInteger with an enum list to
' become combo box text, check boxes take the integer directly as a CheckState, and names come
' first from frmMain's DataSet table and then from Aux_Inputs_Strings. The array and those string
' sources must be filled before the call, because the function only reads them and writes to the
' forms.
Partial Module M_GC1200_R3


#Region "Initialise Parameter Settings for 1.23"


    ' Initialises the windows form controls with the values in the controller.
    Function InitialiseControlsFromFile_1_23() As Boolean
        ' Every assignment sits in one Try block, so the first exception ends the whole load with
        ' False. Examples are a value outside a NumericUpDown's Minimum to Maximum range, a zero
        ' divisor giving a non-finite Double that cannot become a Decimal, or a date that will not
        ' parse. Controls already written keep their new values, and every later control keeps its
        ' old one.
        Try
            ' Load the parameters based on the equipment type
            frmModule.tbProfileId.Text = frmMain.DataSet_string.Tables(0).Rows(0).Item(3) ' Module Tab
            ' GetStringFromInteger looks the stored code up in the given enum list and returns its
            ' text, which is then selected in the combo box; every coded setting below follows
            ' this pattern.
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(Parameter_array_1_23(1, 0), Enum_power_up_mode)
            ' A CheckState is set straight from the integer, so by the enum's values 0 gives
            ' Unchecked, 1 Checked and 2 Indeterminate.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_1_23(2, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_1_23(3, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_1_23(4, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_1_23(5, 0)
            ' Contrast is stored unscaled, so the raw integer goes into the spinner without
            ' dividing by column 5.
            frmModule.udContrast.Value = Parameter_array_1_23(6, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_1_23(7, 0)
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(Parameter_array_1_23(8, 0), Enum_M_as_B_mode)
            ' The slave address is written through Text as a string rather than through Value.
            frmModule.udMBSlave.Text = Parameter_array_1_23(9, 0).ToString
            ' Baud rate and parity are stored as codes into their own lists, not as the raw
            ' settings.
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(Parameter_array_1_23(10, 0), Enum_baudrate_mode)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(Parameter_array_1_23(11, 0), Enum_parity_mode)
            ' Rows 12 to 17 describe the first scheduler and rows 18 to 23 the second, in the same
            ' order: enable, occurrence, day, start time, duration, load enable.
            frmModule.cbSchedEnable1.CheckState = Parameter_array_1_23(12, 0)
            frmModule.cbShedOccur1.SelectedItem = GetStringFromInteger(Parameter_array_1_23(13, 0), Enum_occurence_mode)

            ' Row 14 is shared: when the occurrence text is Weekly it holds a weekday code for the
            ' weekday combo, otherwise it is taken as a day of the month for the numeric control.
            ' The occurrence combo must be set first because this test reads its selection back.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay1.SelectedItem = GetStringFromInteger(Parameter_array_1_23(14, 0), Enum_weekday)
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_1_23(14, 0)
            End If
            Dim resultHrs As Integer = 0
            Dim resultMins As Integer = 0
            Dim culture = New System.Globalization.DateTimeFormatInfo()
            culture.TimeSeparator = ":"
            ' The start time is packed as hours times 100 plus minutes; for 1430, 1430 \ 100 gives
            ' 14 and, since \ binds tighter than Mod, (1430 \ 1) Mod 100 gives 30.
            Dim temp As Integer = Parameter_array_1_23(15, 0)
            resultHrs = temp \ 100
            resultMins = temp \ 1 Mod 100
            ' The time picker needs a full DateTime, so the decoded hours and minutes are added to
            ' today's midnight and the date part is simply today.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(resultHrs).AddMinutes(resultMins)
            Dim temp1 As Integer = 0
            ' The duration uses the same packing, so 230 splits into 2 hours in the hours spinner
            ' and 30 minutes in the minutes spinner.
            temp1 = Parameter_array_1_23(16, 0)

            frmModule.udSchedDurationHrs1.Value = temp1 \ 100
            frmModule.udSchedDurationMins1.Value = temp1 \ 1 Mod 100

            frmModule.chSchdLoadEn1.CheckState = Parameter_array_1_23(17, 0)

            frmModule.cbSchedEnable2.CheckState = Parameter_array_1_23(18, 0)
            ' Occurrence for the second scheduler comes from row 19 and must be set before the
            ' weekday test that follows.
            frmModule.cbShedOccur2.SelectedItem = GetStringFromInteger(Parameter_array_1_23(19, 0), Enum_occurence_mode)

            ' This comparison lower-cases both sides, so any casing of Weekly picks the weekday
            ' branch, whereas the first scheduler's test is an exact match. If SelectedItem is
            ' Nothing here, calling ToLower throws and the Catch returns False.
            If frmModule.cbShedOccur2.SelectedItem.ToLower = "Weekly".ToLower Then
                frmModule.cbSchedulerWeekDay2.SelectedItem = GetStringFromInteger(Parameter_array_1_23(20, 0), Enum_weekday)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_1_23(20, 0)
            End If
            Dim resultHrs_2 As Integer = 0
            Dim resultMins_2 As Integer = 0
            Dim culture_2 = New System.Globalization.DateTimeFormatInfo()
            culture_2.TimeSeparator = ":"
            ' Second scheduler start time, row 21, decoded the same way as row 15: 815 would give
            ' 8 hours and 15 minutes.
            Dim temp_2 As Integer = Parameter_array_1_23(21, 0)
            resultHrs_2 = temp_2 \ 100
            resultMins_2 = temp_2 \ 1 Mod 100
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(resultHrs_2).AddMinutes(resultMins_2)
            ' temp1 is reused for the second duration in row 22 and split the same way.
            temp1 = Parameter_array_1_23(22, 0)

            frmModule.udSchedDurationHrs2.Value = temp1 \ 100
            frmModule.udSchedDurationMins2.Value = temp1 \ 1 Mod 100

            frmModule.chSchdLoadEn2.CheckState = Parameter_array_1_23(23, 0)
            ' Rows 24 to 26 are the cyclic mode enable and its off and on values, copied without
            ' scaling.
            frmModule.cbCyclicDGMode.CheckState = Parameter_array_1_23(24, 0)
            frmModule.udCyclicDGModeOff.Value = Parameter_array_1_23(25, 0)
            frmModule.udCyclicDGModeOn.Value = Parameter_array_1_23(26, 0)
            ' Digital Inputs Tab Form
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(27, 0), Enum_digital_input_source)
            ' Each of inputs A to E takes five consecutive rows, source, polarity, action,
            ' activation and delay, starting at 27, 32, 37, 42 and 47. The names come from DataSet
            ' rows 29, 35, 41, 47 and 53 and are replaced at the end from Aux_Inputs_Strings(0) to
            ' (4).
            DigitalInputs.tbDIAName.Text = frmMain.DataSet_string.Tables(0).Rows(29).Item(3)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_23(28, 0), Enum_sensor_type)

            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_1_23(29, 0), Enum_fault_action)

            ' activation
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_23(30, 0), Enum_fault_activation)
            ' Input delays are copied without dividing by column 5.
            DigitalInputs.udDIADelay.Value = Parameter_array_1_23(31, 0)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(32, 0), Enum_digital_input_source)
            DigitalInputs.tbDIBName.Text = frmMain.DataSet_string.Tables(0).Rows(35).Item(3)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_23(33, 0), Enum_sensor_type)

            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_1_23(34, 0), Enum_fault_action)

            ' activation
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_23(35, 0), Enum_fault_activation)
            DigitalInputs.udDIBDelay.Value = Parameter_array_1_23(36, 0)
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(37, 0), Enum_digital_input_source)
            DigitalInputs.tbDICName.Text = frmMain.DataSet_string.Tables(0).Rows(41).Item(3)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_23(38, 0), Enum_sensor_type)

            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_1_23(39, 0), Enum_fault_action)

            ' activation
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_23(40, 0), Enum_fault_activation)
            DigitalInputs.udDICDelay.Value = Parameter_array_1_23(41, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(42, 0), Enum_digital_input_source)
            DigitalInputs.tbDIDName.Text = frmMain.DataSet_string.Tables(0).Rows(47).Item(3)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_23(43, 0), Enum_sensor_type)

            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_1_23(44, 0), Enum_fault_action)

            ' activation
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_23(45, 0), Enum_fault_activation)

            DigitalInputs.udDIDDelay.Value = Parameter_array_1_23(46, 0)
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(47, 0), Enum_digital_input_source)
            DigitalInputs.tbDIEName.Text = frmMain.DataSet_string.Tables(0).Rows(53).Item(3)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_23(48, 0), Enum_sensor_type)

            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_1_23(49, 0), Enum_fault_action)

            ' activation
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_23(50, 0), Enum_fault_activation)

            DigitalInputs.udDIEDelay.Value = Parameter_array_1_23(51, 0)


            ' Input/Sensor Calibration Tab Form------------------------------
            ' Engine Temp Configuration
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(117, 0), Enum_analog_sensor_type_lop)
            ' The three analog sources read different lists: row 117 uses
            ' Enum_analog_sensor_type_lop, row 52 Enum_analog_sensor_type and row 83
            ' Enum_analog_sensor_type_analog_only, so a code valid in one list may have no text in
            ' another.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(52, 0), Enum_analog_sensor_type)
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(83, 0), Enum_analog_sensor_type_analog_only)
            ' The digital input settings tied to these channels follow the same five-row layout as
            ' inputs A to E, at rows 53, 84 and 118, with names from DataSet rows 60, 92 and 127.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(53, 0), Enum_digital_input_source)
            InputSensorCalib.tbEngTempDIName.Text = frmMain.DataSet_string.Tables(0).Rows(60).Item(3)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_23(54, 0), Enum_sensor_type)

            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(Parameter_array_1_23(55, 0), Enum_fault_action)

            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_1_23(56, 0), Enum_fault_activation)

            ' As with inputs A to E, this delay is copied unscaled.
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_1_23(57, 0)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(84, 0), Enum_digital_input_source)
            InputSensorCalib.tbDIHName.Text = frmMain.DataSet_string.Tables(0).Rows(92).Item(3)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_23(85, 0), Enum_sensor_type)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(Parameter_array_1_23(86, 0), Enum_fault_action)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_23(87, 0), Enum_fault_activation)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_1_23(88, 0)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(118, 0), Enum_digital_input_source)
            InputSensorCalib.tbDIFName.Text = frmMain.DataSet_string.Tables(0).Rows(127).Item(3)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_23(119, 0), Enum_sensor_type)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(Parameter_array_1_23(120, 0), Enum_fault_action)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_1_23(121, 0), Enum_fault_activation)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_1_23(122, 0)


            ' Engine temp
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_1_23(58, 0) ' Engine temp Shutdown
            ' Scaled values divide column 0 by column 5 of the same row as a Double, and the
            ' result converts to the Decimal Value; a stored 850 with divisor 10 shows 85.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Parameter_array_1_23(59, 0) / Parameter_array_1_23(59, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_1_23(60, 0)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Parameter_array_1_23(61, 0) / Parameter_array_1_23(61, 5)

            ' HWT Sensor Fault Alarm-----------------------------
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = Parameter_array_1_23(62, 0) ' sensor cct open fault

            ' flsSetting
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_1_23(89, 0)
            ' Rows 89 to 95 alternate enable flags with scaled thresholds, and row 96 is a code
            ' into the yes/no list rather than a flag.
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_1_23(90, 0) / Parameter_array_1_23(90, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_1_23(91, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_1_23(92, 0) / Parameter_array_1_23(92, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_1_23(93, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_1_23(94, 0) / Parameter_array_1_23(94, 5)
            InputSensorCalib.chFuelCktOpenAlarm.CheckState = Parameter_array_1_23(95, 0)
            InputSensorCalib.cbFlsReference.SelectedItem = GetStringFromInteger(Parameter_array_1_23(96, 0), Enum_yes_no_logic)

            ' sensor shutdown-----
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_1_23(123, 0)
            ' Rows 123 to 127 repeat that flag and threshold pattern for the LOP controls, ending
            ' with the chOilAlarm flag.
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_1_23(124, 0) / Parameter_array_1_23(124, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_1_23(125, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_1_23(126, 0) / Parameter_array_1_23(126, 5)
            InputSensorCalib.chOilAlarm.CheckState = Parameter_array_1_23(127, 0) ' Pressure sensor Fault


            ' Each curve has ten points stored as x,y pairs on consecutive rows; x is shown raw
            ' and y is divided by its own row's column 5 before being turned into text.
            Dim ctr As Integer = 0
            ' loop to copy values for the different configurations
            For ctr = 0 To 9
                ' For ctr = 3 the LOP curve reads x from row 134 and y from row 135; its pairs
                ' cover rows 128 to 147.
                InputSensorCalib.tbLOPx(ctr).Text = Parameter_array_1_23(128 + (2 * ctr), 0).ToString
                InputSensorCalib.tbLOPy(ctr).Text = (Parameter_array_1_23(129 + (2 * ctr), 0) / Parameter_array_1_23(129 + (2 * ctr), 5)).ToString

                ' The ET curve's pairs cover rows 63 to 82, so ctr = 9 reads rows 81 and 82.
                InputSensorCalib.tbETx(ctr).Text = Parameter_array_1_23(63 + (2 * ctr), 0).ToString
                InputSensorCalib.tbETy(ctr).Text = (Parameter_array_1_23(64 + (2 * ctr), 0) / Parameter_array_1_23(64 + (2 * ctr), 5)).ToString

                ' The FLS curve's pairs cover rows 97 to 116.
                InputSensorCalib.tbFLSx(ctr).Text = Parameter_array_1_23(97 + (2 * ctr), 0).ToString
                InputSensorCalib.tbFLSy(ctr).Text = (Parameter_array_1_23(98 + (2 * ctr), 0) / Parameter_array_1_23(98 + (2 * ctr), 5)).ToString
            Next

            ' Digital Ouput Tab Params
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(148, 0), Enum_do_values)
            ' Output sources sit on the even rows 148 to 158, and each output's polarity is on the
            ' odd row just after its source, set in the block below.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(150, 0), Enum_do_values)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(152, 0), Enum_do_values)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(154, 0), Enum_do_values)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(156, 0), Enum_do_values)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_1_23(158, 0), Enum_do_values)

            ' Polarity uses Enum_level_sensor_type, a different list from the Enum_sensor_type
            ' used for the input polarities.
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(Parameter_array_1_23(149, 0), Enum_level_sensor_type)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(Parameter_array_1_23(151, 0), Enum_level_sensor_type)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(Parameter_array_1_23(153, 0), Enum_level_sensor_type)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(Parameter_array_1_23(155, 0), Enum_level_sensor_type)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(Parameter_array_1_23(157, 0), Enum_level_sensor_type)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(Parameter_array_1_23(159, 0), Enum_level_sensor_type)


            ' Timers Tab Form-------------------------------------
            frmTimers.udCrankTime.Value = Parameter_array_1_23(160, 0) / Parameter_array_1_23(160, 5)
            ' Every timer from row 160 to 176 is divided by its own divisor in column 5.
            frmTimers.udCrankRest.Value = Parameter_array_1_23(161, 0) / Parameter_array_1_23(161, 5)
            frmTimers.udManStartDelay.Value = Parameter_array_1_23(162, 0) / Parameter_array_1_23(162, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_1_23(163, 0) / Parameter_array_1_23(163, 5)
            frmTimers.udMonOn.Value = Parameter_array_1_23(164, 0) / Parameter_array_1_23(164, 5)

            frmTimers.udMainsTrans.Value = Parameter_array_1_23(165, 0) / Parameter_array_1_23(165, 5)
            frmTimers.udGenTrans.Value = Parameter_array_1_23(166, 0) / Parameter_array_1_23(166, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_1_23(167, 0) / Parameter_array_1_23(167, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_1_23(168, 0) / Parameter_array_1_23(168, 5)
            frmTimers.udCoolTime.Value = Parameter_array_1_23(169, 0) / Parameter_array_1_23(169, 5)

            ' Row 171 feeds udStopSol and row 170 feeds udFailStop, so here the rows are not read
            ' in the order the controls are set.
            frmTimers.udStopSol.Value = Parameter_array_1_23(171, 0) / Parameter_array_1_23(171, 5)
            frmTimers.udFailStop.Value = Parameter_array_1_23(170, 0) / Parameter_array_1_23(170, 5)
            frmTimers.udTransTime.Value = Parameter_array_1_23(172, 0) / Parameter_array_1_23(172, 5)
            frmTimers.udPowerSave.Value = Parameter_array_1_23(173, 0) / Parameter_array_1_23(173, 5)
            frmTimers.udPageDisplay.Value = Parameter_array_1_23(174, 0) / Parameter_array_1_23(174, 5)
            frmTimers.udDeepSleep.Value = Parameter_array_1_23(175, 0) / Parameter_array_1_23(175, 5)
            frmTimers.udAudAlarm.Value = Parameter_array_1_23(176, 0) / Parameter_array_1_23(176, 5)

            ' Generator (Bus) Tab Form----------------------------------
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_1_23(177, 0))
            ' Both radio buttons come from row 177, so exactly one ends up checked: any nonzero
            ' value selects Yes and zero selects No.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_1_23(177, 0))
            ' Row 178 stores an index that (n + 1) * 2 turns into the pole text, so 0 selects "2"
            ' and 1 selects "4"; the combo must hold those numbers as strings for the selection to
            ' match.
            frmGenerator.cbPoles.SelectedItem = Convert.ToString((Parameter_array_1_23(178, 0) + 1) * 2)

            ' The AC system code uses the same list as the mains system combo at row 217.
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(Parameter_array_1_23(179, 0), Enum_acsystem_1_phase_3_phase)

            frmGenerator.udLoadVolt.Value = Parameter_array_1_23(180, 0) / Parameter_array_1_23(180, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_1_23(181, 0) / Parameter_array_1_23(181, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_1_23(182, 0)

            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_1_23(183, 0), Enum_fault_action)

            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_1_23(184, 0)
            frmGenerator.chUVShut.CheckState = Parameter_array_1_23(185, 0)
            frmGenerator.udUVShutTh.Value = Parameter_array_1_23(186, 0) / Parameter_array_1_23(186, 5)
            ' Limits interleave by row: UVShut at 185/186, UVWar at 187/188, OVShut at 189/190 and
            ' OVWar at 191/192, each an enable flag followed by a scaled threshold; rows 193 to
            ' 200 repeat that for UF and OF.
            frmGenerator.chOVShut.CheckState = Parameter_array_1_23(189, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_1_23(190, 0) / Parameter_array_1_23(190, 5)
            frmGenerator.chUVWar.CheckState = Parameter_array_1_23(187, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_1_23(188, 0) / Parameter_array_1_23(188, 5)
            frmGenerator.chOVWar.CheckState = Parameter_array_1_23(191, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_1_23(192, 0) / Parameter_array_1_23(192, 5)
            frmGenerator.chUFShut.CheckState = Parameter_array_1_23(193, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_1_23(194, 0) / Parameter_array_1_23(194, 5)
            frmGenerator.chOFShut.CheckState = Parameter_array_1_23(197, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_1_23(198, 0) / Parameter_array_1_23(198, 5)
            frmGenerator.chUFWar.CheckState = Parameter_array_1_23(195, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_1_23(196, 0) / Parameter_array_1_23(196, 5)
            frmGenerator.chOFWar.CheckState = Parameter_array_1_23(199, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_1_23(200, 0) / Parameter_array_1_23(200, 5)

            ' overload

            frmGenerator.udCTPri.Value = Parameter_array_1_23(201, 0) / Parameter_array_1_23(201, 5)
            ' The OC and OL actions read Enum_warning_action, unlike the other actions in this
            ' tab, which read Enum_fault_action.
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(Parameter_array_1_23(202, 0), Enum_warning_action)
            ' udOCTh and udOCDelay at rows 203 and 204 pair with the OC action at 202, and the OL
            ' group uses rows 207 to 210.
            frmGenerator.udOCTh.Value = Parameter_array_1_23(203, 0) / Parameter_array_1_23(203, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_1_23(204, 0) / Parameter_array_1_23(204, 5)
            frmGenerator.udCTCalibFac.Value = Parameter_array_1_23(205, 0) / Parameter_array_1_23(205, 5)
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(Parameter_array_1_23(206, 0), Enum_OC_CT_location)
            frmGenerator.udGenRate.Value = Parameter_array_1_23(207, 0) / Parameter_array_1_23(207, 5)
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(Parameter_array_1_23(208, 0), Enum_warning_action)
            frmGenerator.udLoadMonTh.Value = Parameter_array_1_23(209, 0) / Parameter_array_1_23(209, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_1_23(210, 0) / Parameter_array_1_23(210, 5)

            ' Load Unbalance
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(Parameter_array_1_23(211, 0), Enum_fault_action)
            ' Rows 211 to 215 cover load unbalance and the external trip, with each threshold and
            ' delay scaled.
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_1_23(212, 0) / Parameter_array_1_23(212, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_1_23(213, 0) / Parameter_array_1_23(213, 5)
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_1_23(214, 0)
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_1_23(215, 0) / Parameter_array_1_23(215, 5)

            ' Mains Tab
            ' Mains Monitoring
            frmMains.chMainsMonEn.CheckState = Parameter_array_1_23(216, 0)
            ' Rows 216 to 231 fill the mains tab, and the phase rotation action at 219 uses
            ' Enum_mains_fault_action.
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(Parameter_array_1_23(217, 0), Enum_acsystem_1_phase_3_phase)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_1_23(218, 0)

            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_1_23(219, 0), Enum_mains_fault_action)

            frmMains.chUVEnable.CheckState = Parameter_array_1_23(220, 0)
            ' UV, OV, UF and OF each take three rows: enable, trip threshold and return threshold,
            ' with both thresholds scaled.
            frmMains.udUVTrip.Value = Parameter_array_1_23(221, 0) / Parameter_array_1_23(221, 5)
            frmMains.udUVReturn.Value = Parameter_array_1_23(222, 0) / Parameter_array_1_23(222, 5)
            frmMains.chOVEnable.CheckState = Parameter_array_1_23(223, 0)
            frmMains.udOVTrip.Value = Parameter_array_1_23(224, 0) / Parameter_array_1_23(224, 5)
            frmMains.udOVReturn.Value = Parameter_array_1_23(225, 0) / Parameter_array_1_23(225, 5)
            frmMains.chUFEnable.CheckState = Parameter_array_1_23(226, 0)
            frmMains.udUFTrip.Value = Parameter_array_1_23(227, 0) / Parameter_array_1_23(227, 5)
            frmMains.udUFReturn.Value = Parameter_array_1_23(228, 0) / Parameter_array_1_23(228, 5)
            frmMains.chOFEnable.CheckState = Parameter_array_1_23(229, 0)
            frmMains.udOFTrip.Value = Parameter_array_1_23(230, 0) / Parameter_array_1_23(230, 5)
            frmMains.udOFReturn.Value = Parameter_array_1_23(231, 0) / Parameter_array_1_23(231, 5)

            ' Engine Tab Form
            frmEngine.udStartAttempts.Value = Parameter_array_1_23(232, 0) / Parameter_array_1_23(232, 5)
            ' Rows 232 to 262 fill the engine tab, mixing enable flags, scaled thresholds and
            ' coded actions.
            frmEngine.chDisOil.CheckState = Parameter_array_1_23(233, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_1_23(234, 0) / Parameter_array_1_23(234, 5)

            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_1_23(235, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_1_23(236, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_1_23(237, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_1_23(238, 0) / Parameter_array_1_23(238, 5)

            frmEngine.udDisFreq.Value = Parameter_array_1_23(239, 0) / Parameter_array_1_23(239, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_1_23(240, 0) / Parameter_array_1_23(240, 5)

            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_1_23(241, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_1_23(242, 0) / Parameter_array_1_23(242, 5)

            ' Engine speed is a code into Enum_enginespeed, not a speed value.
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(Parameter_array_1_23(243, 0), Enum_enginespeed)

            frmEngine.udTeeth.Value = Parameter_array_1_23(244, 0) / Parameter_array_1_23(244, 5)

            ' Under Speed shutdown
            frmEngine.chUSShut.CheckState = Parameter_array_1_23(245, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_1_23(246, 0) / Parameter_array_1_23(246, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_1_23(247, 0) / Parameter_array_1_23(247, 5)

            ' over speed shutdown
            frmEngine.udOSShutTh.Value = Parameter_array_1_23(248, 0) / Parameter_array_1_23(248, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_1_23(249, 0) / Parameter_array_1_23(249, 5)
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_1_23(250, 0) / Parameter_array_1_23(250, 5)

            ' low voltage
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(Parameter_array_1_23(251, 0), Enum_fault_action)
            frmEngine.udLowBatTh.Value = Parameter_array_1_23(252, 0) / Parameter_array_1_23(252, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_1_23(253, 0) / Parameter_array_1_23(253, 5)

            ' high battery voltage
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(Parameter_array_1_23(254, 0), Enum_fault_action)
            frmEngine.udHighBatTh.Value = Parameter_array_1_23(255, 0) / Parameter_array_1_23(255, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_1_23(256, 0) / Parameter_array_1_23(256, 5)

            ' start
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(Parameter_array_1_23(257, 0), Enum_start_fail_action)

            ' Row 257 uses Enum_start_fail_action, while its threshold and delay at 258 and 259
            ' are scaled.
            frmEngine.udCAFailTh.Value = Parameter_array_1_23(258, 0) / Parameter_array_1_23(258, 5)
            frmEngine.udCADelay.Value = Parameter_array_1_23(259, 0) / Parameter_array_1_23(259, 5)


            ' Preheat
            frmEngine.udPHTime.Value = Parameter_array_1_23(260, 0)
            ' Rows 260 and 262 are copied unscaled, unlike the thresholds around them.
            frmEngine.chPHTempEn.CheckState = Parameter_array_1_23(261, 0)
            frmEngine.udPHTemp.Value = Parameter_array_1_23(262, 0)

            ' Maintenance tab
            Dim serDate As String
            ' The service date is kept as three rows, 265, 266 and 267, joined with slashes, and
            ' this format object sets a day-first pattern so Convert.ToDateTime reads the first
            ' number as the day.
            Dim format_2 = New System.Globalization.DateTimeFormatInfo()
            format_2.ShortDatePattern = "dd/MM/yyyy"
            format_2.DateSeparator = "/"
            serDate = (Parameter_array_1_23(265, 0)) & "/" & (Parameter_array_1_23(266, 0)) & "/" & (Parameter_array_1_23(267, 0))

            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(Parameter_array_1_23(263, 0), Enum_maintenance_action)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_1_23(264, 0) / Parameter_array_1_23(264, 5)

            ' A combination that is not a real calendar date, such as a day of 0, makes
            ' Convert.ToDateTime throw, and the Catch then returns False before any governor
            ' control is set.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(serDate, format_2)

            ' Governor Tab Form
            frmGovernor.cbGovActApp.SelectedItem = GetStringFromInteger(Parameter_array_1_23(268, 0), Enum_actapp)
            ' Rows 268 to 294 fill the governor tab.
            frmGovernor.udActSpeed1.Value = Parameter_array_1_23(269, 0) / Parameter_array_1_23(269, 5)
            frmGovernor.cbActDir1.SelectedItem = GetStringFromInteger(Parameter_array_1_23(270, 0), Enum_actdir)
            ' The set-speed selection comes from row 276 and udGenSetSpeed from 278, while row 277
            ' goes unscaled to udDroop1 further down, so the rows are not read in order.
            frmGovernor.cbSetSpeedSel1.SelectedItem = GetStringFromInteger(Parameter_array_1_23(276, 0), Enum_lowspeed)
            ' Row 271 is copied raw, without a divisor.
            frmGovernor.udCrankBoost1.Value = Parameter_array_1_23(271, 0)

            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_1_23(272, 0) / Parameter_array_1_23(272, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_1_23(273, 0) / Parameter_array_1_23(273, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_1_23(274, 0) / Parameter_array_1_23(274, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_1_23(275, 0) / Parameter_array_1_23(275, 5)
            frmGovernor.udGenSetSpeed.Value = Parameter_array_1_23(278, 0) / Parameter_array_1_23(278, 5)

            frmGovernor.udDroop1.Value = Parameter_array_1_23(277, 0)
            frmGovernor.udGenPIDKp.Value = Parameter_array_1_23(279, 0) / Parameter_array_1_23(279, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_1_23(280, 0) / Parameter_array_1_23(280, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_1_23(281, 0) / Parameter_array_1_23(281, 5)
            frmGovernor.udGenDither.Value = Parameter_array_1_23(282, 0) / Parameter_array_1_23(282, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_1_23(283, 0) / Parameter_array_1_23(283, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_1_23(284, 0) / Parameter_array_1_23(284, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_1_23(285, 0) / Parameter_array_1_23(285, 5)
            frmGovernor.udEngSetSpeed.Value = Parameter_array_1_23(286, 0) / Parameter_array_1_23(286, 5)
            frmGovernor.udEngPIDKp.Value = Parameter_array_1_23(287, 0) / Parameter_array_1_23(287, 5)
            frmGovernor.udEngPIDKi.Value = Parameter_array_1_23(288, 0) / Parameter_array_1_23(288, 5)
            frmGovernor.udEngPIDKd.Value = Parameter_array_1_23(289, 0) / Parameter_array_1_23(289, 5)
            frmGovernor.udEngDither.Value = Parameter_array_1_23(290, 0) / Parameter_array_1_23(290, 5)
            frmGovernor.udEngGSTrigger.Value = Parameter_array_1_23(291, 0) / Parameter_array_1_23(291, 5)
            frmGovernor.udEngLoadFact.Value = Parameter_array_1_23(292, 0) / Parameter_array_1_23(292, 5)
            frmGovernor.udEngUnloadFact.Value = Parameter_array_1_23(293, 0) / Parameter_array_1_23(293, 5)
            frmGovernor.udRunSteps.Value = Parameter_array_1_23(294, 0) / Parameter_array_1_23(294, 5)
            ' These name assignments run last and replace the DataSet names set earlier, so
            ' Aux_Inputs_Strings(0) to (8) decide what is shown; TrimEnd drops trailing
            ' whitespace.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            ' Indexes 5 to 7 go to the InputSensorCalib names tbDIFName, tbEngTempDIName and
            ' tbDIHName, the same fields first filled from DataSet rows 127, 60 and 92.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            ' Index 8 replaces the profile ID that was first taken from DataSet row 0.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(8).ToString.TrimEnd

        Catch ex As Exception
            ' Any exception in the block lands here, and the caller gets only the flag, not which
            ' control failed.
            Return False
        End Try
        ' True is reached only when every assignment above has completed.
        Return True
    End Function
#End Region



End Module
