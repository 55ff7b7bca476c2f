' Copies a loaded configuration into the on-screen editors. One function reads numbered entries of
' Parameter_array_1_83, rows of frmMain.DataSet_string and entries of Aux_Inputs_Strings, and
' writes them into controls on frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers,
' frmGenerator, frmMains, frmEngine and frmMaintenance. Column 0 of a parameter row holds the
' stored value, and column 5 holds a divisor that turns it into the displayed value. Enumerated
' codes go through GetStringFromInteger to get the text to select. All three sources must be
' filled before the call, and any exception stops the copying at that statement and becomes a
' False result.
Imports System.Globalization
Imports System.Runtime.InteropServices

Partial Module M_GC1100_R3

    ''' <summary>
    ''' Returns True once every statement has run, and False as soon as any read, conversion or
    ''' assignment throws. Controls written before the failing statement keep their new values, so a
    ''' False result can leave the forms partly updated. The function takes no arguments and works
    ''' only on module-level and form-level state.
    ''' </summary>
    Public Function InitialiseControlsFromFile_1_83() As Boolean
    

        Try
            ' Row 0, column 3 of the first string table fills the profile ID here. The same text
            ' box is overwritten at the end from Aux_Inputs_Strings(8), so on success that later
            ' value is what remains.
            frmModule.tbProfileId.Text = frmMain.DataSet_string.Tables(0).Rows(0).Item(3)

            'Module -----------------


            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(Parameter_array_1_83(1, 0), 193)
            ' The stored integer reaches CheckState through VB's implicit conversion to the
            ' CheckState enumeration: 0 is Unchecked, 1 Checked and 2 Indeterminate. Every
            ' checkbox assignment below follows the same pattern.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_1_83(2, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_1_83(3, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_1_83(4, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_1_83(5, 0)
            ' Contrast is copied unscaled, with no column-5 divisor. The digital-input delays and
            ' the preheat values further down are also copied unscaled.
            frmModule.udContrast.Value = Parameter_array_1_83(6, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_1_83(7, 0)
            ' Each enumerated setting passes its raw code to GetStringFromInteger together with a
            ' fixed second number. The same second number recurs wherever the same kind of choice
            ' appears, for example 7 for every input source and 166 for every input polarity.
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(Parameter_array_1_83(8, 0), 182)
            ' The slave address is written as text through ToString rather than through Value.
            frmModule.udMBSlave.Text = Parameter_array_1_83(9, 0).ToString
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(Parameter_array_1_83(10, 0), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(Parameter_array_1_83(11, 0), 198)
            frmModule.cbSchedEnable1.CheckState = Parameter_array_1_83(12, 0)
            ' This statement must run before the test below, because the weekly/monthly decision
            ' reads the combo box's selection rather than the raw code in entry 13.
            frmModule.cbShedOccur1.SelectedItem = GetStringFromInteger(Parameter_array_1_83(13, 0), 200)

            ' Entry 14 means different things depending on occurrence. When the looked-up text
            ' equals "Weekly", entry 14 is a weekday code and is translated to text. Otherwise it
            ' is treated as a day of the month and copied into the numeric control unchanged.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay1.SelectedItem = GetStringFromInteger(Parameter_array_1_83(14, 0), 199)
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_1_83(14, 0)
            End If

            Dim starthr As Integer
            Dim startmin As Integer
            starthr = 0
            startmin = 0

            Dim mnceDateFormat As New DateTimeFormatInfo

            mnceDateFormat.TimeSeparator = ":"
            Dim tI_Schdlr1 As Integer
            ' Entry 15 packs the start time as hours times 100 plus minutes.
            tI_Schdlr1 = Parameter_array_1_83(15, 0)

            'to get the HH from 1015 min
            starthr = tI_Schdlr1 \ 100
            ' Integer division gives the hours and Mod gives the minutes: 1015 \ 100 = 10 and 1015
            ' Mod 100 = 15, so the start is 10:15.
            startmin = tI_Schdlr1 Mod 100

            ' Today is midnight of the current date, so the picker shows today's date with the
            ' decoded time. Only the time part carries configuration.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(starthr).AddMinutes(startmin)

            Dim durationtime1 As Integer = 0
            ' The duration uses the same hours-times-100 packing, so 230 splits into 2 hours and
            ' 30 minutes.
            durationtime1 = Parameter_array_1_83(16, 0)

            frmModule.udSchedDurationHrs1.Value = durationtime1 \ 100
            frmModule.udSchedDurationMins1.Value = durationtime1 Mod 100

            frmModule.chSchdLoadEn1.CheckState = Parameter_array_1_83(17, 0)
            frmModule.cbSchedEnable2.CheckState = Parameter_array_1_83(18, 0)
            ' Scheduler 2 repeats scheduler 1's layout six entries later: enable 18, occurrence
            ' 19, weekday or month day 20, start 21, duration 22 and load enable 23.
            frmModule.cbShedOccur2.SelectedItem = GetStringFromInteger(Parameter_array_1_83(19, 0), 200)

            ' As for scheduler 1, the occurrence combo box must already hold its new selection
            ' before this test reads it.
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedItem = GetStringFromInteger(Parameter_array_1_83(20, 0), 199)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_1_83(20, 0)
            End If


            Dim tI_Schdlr2 As Integer

            Dim starthr2 As Integer = 0
            Dim startmin2 As Integer = 0
            Dim mnceDateFormat2 As New DateTimeFormatInfo

            mnceDateFormat2.TimeSeparator = ":"

            ' This start time is decoded exactly like scheduler 1's: 1730 gives 17 hours and 30
            ' minutes.
            tI_Schdlr2 = Parameter_array_1_83(21, 0)
            starthr2 = tI_Schdlr2 \ 100
            startmin2 = tI_Schdlr2 Mod 100

            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(starthr2).AddMinutes(startmin2)


            Dim durationtime2 As Integer
            durationtime2 = Parameter_array_1_83(22, 0)
            ' Same packed layout as the first duration: 45 gives 0 hours and 45 minutes.
            frmModule.udSchedDurationHrs2.Value = durationtime2 \ 100
            frmModule.udSchedDurationMins2.Value = durationtime2 Mod 100

            frmModule.chSchdLoadEn2.CheckState = Parameter_array_1_83(23, 0)
            frmModule.cbCyclicDGMode.CheckState = Parameter_array_1_83(24, 0)
            ' The cyclic mode's off and on times are copied unscaled.
            frmModule.udCyclicDGModeOff.Value = Parameter_array_1_83(25, 0)
            frmModule.udCyclicDGModeOn.Value = Parameter_array_1_83(26, 0)

      
            'Digital inputs

            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(27, 0), 7)
            ' Each digital input occupies five consecutive entries in the order source, polarity,
            ' action, activation, delay. A uses 27-31, B 32-36, C 37-41, D 42-46 and E 47-51. The
            ' name read from the string table here is replaced at the end from Aux_Inputs_Strings.
            DigitalInputs.tbDIAName.Text = frmMain.DataSet_string.Tables(0).Rows(29).Item(3)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_83(28, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_1_83(29, 0), 157)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_83(30, 0), 55)
            DigitalInputs.udDIADelay.Value = Parameter_array_1_83(31, 0)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(32, 0), 7)
            DigitalInputs.tbDIBName.Text = frmMain.DataSet_string.Tables(0).Rows(35).Item(3)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_83(33, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_1_83(34, 0), 157)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_83(35, 0), 55)
            DigitalInputs.udDIBDelay.Value = Parameter_array_1_83(36, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(37, 0), 7)
            DigitalInputs.tbDICName.Text = frmMain.DataSet_string.Tables(0).Rows(41).Item(3)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_83(38, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_1_83(39, 0), 157)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_83(40, 0), 55)
            DigitalInputs.udDICDelay.Value = Parameter_array_1_83(41, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(42, 0), 7)
            DigitalInputs.tbDIDName.Text = frmMain.DataSet_string.Tables(0).Rows(47).Item(3)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_83(43, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_1_83(44, 0), 157)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_83(45, 0), 55)
            DigitalInputs.udDIDDelay.Value = Parameter_array_1_83(46, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(47, 0), 7)
            DigitalInputs.tbDIEName.Text = frmMain.DataSet_string.Tables(0).Rows(53).Item(3)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_83(48, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_1_83(49, 0), 157)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_83(50, 0), 55)
            DigitalInputs.udDIEDelay.Value = Parameter_array_1_83(51, 0)

            'Input/Sensor Calibration
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(117, 0), 72)
            ' Sensor entries are not contiguous per sensor. The three analogue source selections
            ' come from 117, 52 and 83. The switch-input blocks sit elsewhere in the same
            ' five-entry layout: engine temperature 53-57, H 84-88, and LOP resistive 118-122.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(52, 0), 70)
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(83, 0), 71)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(53, 0), 7)
            InputSensorCalib.tbEngTempDIName.Text = frmMain.DataSet_string.Tables(0).Rows(60).Item(3)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_83(54, 0), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(Parameter_array_1_83(55, 0), 157)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_1_83(56, 0), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_1_83(57, 0)

            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(84, 0), 7)
            InputSensorCalib.tbDIHName.Text = frmMain.DataSet_string.Tables(0).Rows(92).Item(3)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_83(85, 0), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(Parameter_array_1_83(86, 0), 157)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_83(87, 0), 55)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_1_83(88, 0)

            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(118, 0), 7)
            InputSensorCalib.tbDIFName.Text = frmMain.DataSet_string.Tables(0).Rows(127).Item(3)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_83(119, 0), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(Parameter_array_1_83(120, 0), 157)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_1_83(121, 0), 55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_1_83(122, 0)

            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_1_83(58, 0)
            ' Each scaled setting divides column 0 by column 5. Because / gives a fractional
            ' result, a stored 955 with a divisor of 10 is shown as 95.5.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Parameter_array_1_83(59, 0) / Parameter_array_1_83(59, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_1_83(60, 0)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Parameter_array_1_83(61, 0) / Parameter_array_1_83(61, 5)
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = Parameter_array_1_83(62, 0)
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_1_83(89, 0)
            ' Fuel thresholds follow the same scaling: entries 90, 92 and 94 are each divided by
            ' their own column-5 value.
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_1_83(90, 0) / Parameter_array_1_83(90, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_1_83(91, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_1_83(92, 0) / Parameter_array_1_83(92, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_1_83(93, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_1_83(94, 0) / Parameter_array_1_83(94, 5)
            InputSensorCalib.chFuelCktOpenAlarm.CheckState = Parameter_array_1_83(95, 0)
            InputSensorCalib.cbFlsReference.SelectedItem = GetStringFromInteger(Parameter_array_1_83(96, 0), 204)

            ' LOP shutdown and warning thresholds live at 124 and 126, each with an enable flag
            ' just before it.
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_1_83(123, 0)
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_1_83(124, 0) / Parameter_array_1_83(124, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_1_83(125, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_1_83(126, 0) / Parameter_array_1_83(126, 5)
            InputSensorCalib.chOilAlarm.CheckState = Parameter_array_1_83(127, 0)


            ' Each of the three sensor curves has ten points, stored as interleaved X/Y pairs: X
            ' at base + 2*i and Y at base + 2*i + 1. Engine temperature uses 63-82, fuel level
            ' 97-116 and LOP 128-147. For example, i = 3 reads LOP 134/135, engine temperature
            ' 69/70 and fuel level 103/104.
            For iCntr = 0 To 9

                InputSensorCalib.tbLOPx(iCntr).Text = Parameter_array_1_83(128 + (2 * iCntr), 0).ToString
                ' Y values are divided by their own column-5 divisor before being turned into
                ' text, whereas X values are shown raw.
                InputSensorCalib.tbLOPy(iCntr).Text = (Parameter_array_1_83(129 + (2 * iCntr), 0) / Parameter_array_1_83(129 + (2 * iCntr), 5)).ToString


                InputSensorCalib.tbETx(iCntr).Text = Parameter_array_1_83(63 + (2 * iCntr), 0).ToString
                ' With an entry holding 450 and a divisor of 10, the engine-temperature Y box
                ' shows 45.
                InputSensorCalib.tbETy(iCntr).Text = (Parameter_array_1_83(64 + (2 * iCntr), 0) / Parameter_array_1_83(64 + (2 * iCntr), 5)).ToString

                InputSensorCalib.tbFLSx(iCntr).Text = Parameter_array_1_83(97 + (2 * iCntr), 0).ToString
                InputSensorCalib.tbFLSy(iCntr).Text = (Parameter_array_1_83(98 + (2 * iCntr), 0) / Parameter_array_1_83(98 + (2 * iCntr), 5)).ToString

            Next

            'Outputs
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(148, 0), 93)
            ' Each output uses two adjacent entries, source then polarity: A 148/149, B 150/151, C
            ' 152/153, D 154/155, E 156/157 and F 158/159. All six sources are set first, then all
            ' six polarities.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(150, 0), 93)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(152, 0), 93)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(154, 0), 93)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(156, 0), 93)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_1_83(158, 0), 93)
            ' Output polarities use lookup number 167, which is separate from the 166 used for
            ' input polarities.
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(Parameter_array_1_83(149, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(Parameter_array_1_83(151, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(Parameter_array_1_83(153, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(Parameter_array_1_83(155, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(Parameter_array_1_83(157, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(Parameter_array_1_83(159, 0), 167)


            'Timers
            frmTimers.udCrankTime.Value = Parameter_array_1_83(160, 0) / Parameter_array_1_83(160, 5)
            ' Every timer is scaled by its own column-5 divisor, using entries 160 through 176.
            frmTimers.udCrankRest.Value = Parameter_array_1_83(161, 0) / Parameter_array_1_83(161, 5)


            frmTimers.udManStartDelay.Value = Parameter_array_1_83(162, 0) / Parameter_array_1_83(162, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_1_83(163, 0) / Parameter_array_1_83(163, 5)

            frmTimers.udMonOn.Value = Parameter_array_1_83(164, 0) / Parameter_array_1_83(164, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_1_83(165, 0) / Parameter_array_1_83(165, 5)
            frmTimers.udGenTrans.Value = Parameter_array_1_83(166, 0) / Parameter_array_1_83(166, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_1_83(167, 0) / Parameter_array_1_83(167, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_1_83(168, 0) / Parameter_array_1_83(168, 5)

            frmTimers.udCoolTime.Value = Parameter_array_1_83(169, 0) / Parameter_array_1_83(169, 5)

            ' Entry 171 feeds the stop-solenoid timer and entry 170 the fail-to-stop timer, the
            ' reverse of the order in which they are written. Each statement is independent, so
            ' the order has no effect.
            frmTimers.udStopSol.Value = Parameter_array_1_83(171, 0) / Parameter_array_1_83(171, 5)

            frmTimers.udFailStop.Value = Parameter_array_1_83(170, 0) / Parameter_array_1_83(170, 5)


            frmTimers.udTransTime.Value = Parameter_array_1_83(172, 0) / Parameter_array_1_83(172, 5)

            frmTimers.udPowerSave.Value = Parameter_array_1_83(173, 0) / Parameter_array_1_83(173, 5)

            frmTimers.udPageDisplay.Value = Parameter_array_1_83(174, 0) / Parameter_array_1_83(174, 5)

            frmTimers.udDeepSleep.Value = Parameter_array_1_83(175, 0) / Parameter_array_1_83(175, 5)
            ' Entry 176 is the last timer entry; the generator settings continue from 177.
            frmTimers.udAudAlarm.Value = Parameter_array_1_83(176, 0) / Parameter_array_1_83(176, 5)

            'Generator

            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_1_83(177, 0))
            ' Both radio buttons are set explicitly from the same entry, so the pair always ends
            ' up consistent. Any non-zero value checks Yes and clears No, and zero does the
            ' reverse.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_1_83(177, 0))

            ' The pole count is derived rather than looked up: (code + 1) * 2 gives "2" for 0, "4"
            ' for 1 and "6" for 2. That text is then selected as the combo item.
            frmGenerator.cbPoles.SelectedItem = Convert.ToString((Parameter_array_1_83(178, 0) + 1) * 2)

            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(Parameter_array_1_83(179, 0), 194)

            frmGenerator.udLoadVolt.Value = Parameter_array_1_83(180, 0) / Parameter_array_1_83(180, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_1_83(181, 0) / Parameter_array_1_83(181, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_1_83(182, 0)
            ' The generator phase-rotation action shares lookup number 157 with the input actions.
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_1_83(183, 0), 157)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_1_83(184, 0)

            'Under Voltage
            frmGenerator.chUVShut.CheckState = Parameter_array_1_83(185, 0)
            ' Voltage and frequency limits are stored as enable/threshold pairs in the order
            ' under-shutdown, under-warning, over-shutdown, over-warning. Voltage uses 185-192 and
            ' frequency 193-200. The statements are grouped shutdown-first, so the indices jump
            ' around.
            frmGenerator.udUVShutTh.Value = Parameter_array_1_83(186, 0) / Parameter_array_1_83(186, 5)
            'OverVoltage
            frmGenerator.chOVShut.CheckState = Parameter_array_1_83(189, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_1_83(190, 0) / Parameter_array_1_83(190, 5)

            'Under Voltage
            frmGenerator.chUVWar.CheckState = Parameter_array_1_83(187, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_1_83(188, 0) / Parameter_array_1_83(188, 5)
            'OverVoltage
            frmGenerator.chOVWar.CheckState = Parameter_array_1_83(191, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_1_83(192, 0) / Parameter_array_1_83(192, 5)

            'Under Frequency
            frmGenerator.chUFShut.CheckState = Parameter_array_1_83(193, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_1_83(194, 0) / Parameter_array_1_83(194, 5)
            'OverFrequency
            frmGenerator.chOFShut.CheckState = Parameter_array_1_83(197, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_1_83(198, 0) / Parameter_array_1_83(198, 5)
            'Under Frequency
            frmGenerator.chUFWar.CheckState = Parameter_array_1_83(195, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_1_83(196, 0) / Parameter_array_1_83(196, 5)
            'OverFrequency
            frmGenerator.chOFWar.CheckState = Parameter_array_1_83(199, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_1_83(200, 0) / Parameter_array_1_83(200, 5)


            'Overcurrent
            frmGenerator.udCTPri.Value = Parameter_array_1_83(201, 0) / Parameter_array_1_83(201, 5)
            ' Overcurrent and overload actions use lookup number 154 rather than the 157 used by
            ' most other action selections.
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(Parameter_array_1_83(202, 0), 154)
            frmGenerator.udOCTh.Value = Parameter_array_1_83(203, 0) / Parameter_array_1_83(203, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_1_83(204, 0) / Parameter_array_1_83(204, 5)
            frmGenerator.udCTCalibFac.Value = Parameter_array_1_83(205, 0) / Parameter_array_1_83(205, 5)
            ' The CT location takes its text from lookup number 169.
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(Parameter_array_1_83(206, 0), 169)


            'Over Load
            frmGenerator.udGenRate.Value = Parameter_array_1_83(207, 0) / Parameter_array_1_83(207, 5)
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(Parameter_array_1_83(208, 0), 154)
            frmGenerator.udLoadMonTh.Value = Parameter_array_1_83(209, 0) / Parameter_array_1_83(209, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_1_83(210, 0) / Parameter_array_1_83(210, 5)


            'Load Unbal
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(Parameter_array_1_83(211, 0), 157)
            ' Load unbalance keeps action, threshold and delay in three consecutive entries, 211
            ' to 213.
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_1_83(212, 0) / Parameter_array_1_83(212, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_1_83(213, 0) / Parameter_array_1_83(213, 5)

            'Digital Input OverLoad
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_1_83(214, 0)
            ' The external overload trip has an enable flag at 214 and a scaled threshold at 215.
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_1_83(215, 0) / Parameter_array_1_83(215, 5)

            'Mains
            frmMains.chMainsMonEn.CheckState = Parameter_array_1_83(216, 0)
            ' The mains AC system shares lookup 194 with the generator's AC system selection. The
            ' mains phase-rotation action below uses 156.
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(Parameter_array_1_83(217, 0), 194)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_1_83(218, 0)
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_1_83(219, 0), 156)

            'UV
            frmMains.chUVEnable.CheckState = Parameter_array_1_83(220, 0)
            ' Each mains limit is an enable flag followed by trip and return thresholds, three
            ' entries per limit from 220 to 231: under-voltage, over-voltage, under-frequency,
            ' then over-frequency.
            frmMains.udUVTrip.Value = Parameter_array_1_83(221, 0) / Parameter_array_1_83(221, 5)
            frmMains.udUVReturn.Value = Parameter_array_1_83(222, 0) / Parameter_array_1_83(222, 5)

            'OV
            frmMains.chOVEnable.CheckState = Parameter_array_1_83(223, 0)
            frmMains.udOVTrip.Value = Parameter_array_1_83(224, 0) / Parameter_array_1_83(224, 5)
            frmMains.udOVReturn.Value = Parameter_array_1_83(225, 0) / Parameter_array_1_83(225, 5)

            'UF
            frmMains.chUFEnable.CheckState = Parameter_array_1_83(226, 0)
            frmMains.udUFTrip.Value = Parameter_array_1_83(227, 0) / Parameter_array_1_83(227, 5)
            frmMains.udUFReturn.Value = Parameter_array_1_83(228, 0) / Parameter_array_1_83(228, 5)


            'OF
            frmMains.chOFEnable.CheckState = Parameter_array_1_83(229, 0)
            frmMains.udOFTrip.Value = Parameter_array_1_83(230, 0) / Parameter_array_1_83(230, 5)
            frmMains.udOFReturn.Value = Parameter_array_1_83(231, 0) / Parameter_array_1_83(231, 5)

            'Engine
            frmEngine.udStartAttempts.Value = Parameter_array_1_83(232, 0) / Parameter_array_1_83(232, 5)
            ' The start attempts count is scaled like a threshold, so a divisor of 1 keeps it
            ' unchanged.
            frmEngine.chDisOil.CheckState = Parameter_array_1_83(233, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_1_83(234, 0) / Parameter_array_1_83(234, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_1_83(235, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_1_83(236, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_1_83(237, 0)
            ' The pressure transition time and the disconnect frequency and speed, entries
            ' 238-240, are each scaled by their own divisor.
            frmEngine.udPresTranTime.Value = Parameter_array_1_83(238, 0) / Parameter_array_1_83(238, 5)
            frmEngine.udDisFreq.Value = Parameter_array_1_83(239, 0) / Parameter_array_1_83(239, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_1_83(240, 0) / Parameter_array_1_83(240, 5)

            'Charge Alt Failure
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_1_83(241, 0)
            ' Charge alternator failure is an enable at 241 plus a scaled voltage threshold at
            ' 242.
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_1_83(242, 0) / Parameter_array_1_83(242, 5)

            'Speed
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(Parameter_array_1_83(243, 0), 175)
            ' The speed source uses lookup 175, and the teeth count is scaled like any threshold.
            frmEngine.udTeeth.Value = Parameter_array_1_83(244, 0) / Parameter_array_1_83(244, 5)
            'Under Speed
            frmEngine.chUSShut.CheckState = Parameter_array_1_83(245, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_1_83(246, 0) / Parameter_array_1_83(246, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_1_83(247, 0) / Parameter_array_1_83(247, 5)
            'Overspeed 
            frmEngine.udOSShutTh.Value = Parameter_array_1_83(248, 0) / Parameter_array_1_83(248, 5)
            ' Overspeed has no enable flag here, only a threshold at 248 and a delay at 249. The
            ' second overspeed limit follows at 250.
            frmEngine.udOSShutDelay.Value = Parameter_array_1_83(249, 0) / Parameter_array_1_83(249, 5)
            'Over speed limit
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_1_83(250, 0) / Parameter_array_1_83(250, 5)
            'Low Bat
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(Parameter_array_1_83(251, 0), 157)
            ' Low and high battery each store action, threshold and delay in three consecutive
            ' entries: 251-253 and 254-256.
            frmEngine.udLowBatTh.Value = Parameter_array_1_83(252, 0) / Parameter_array_1_83(252, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_1_83(253, 0) / Parameter_array_1_83(253, 5)
            'High Bat
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(Parameter_array_1_83(254, 0), 157)
            frmEngine.udHighBatTh.Value = Parameter_array_1_83(255, 0) / Parameter_array_1_83(255, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_1_83(256, 0) / Parameter_array_1_83(256, 5)

            'Crank Failure in Auto Mode
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(Parameter_array_1_83(257, 0), 153)
            ' The crank-failure action uses its own lookup number, 153, with threshold and delay
            ' at 258 and 259.
            frmEngine.udCAFailTh.Value = Parameter_array_1_83(258, 0) / Parameter_array_1_83(258, 5)
            frmEngine.udCADelay.Value = Parameter_array_1_83(259, 0) / Parameter_array_1_83(259, 5)

            ' Preheat time and temperature are taken raw, unlike the scaled entries around them.
            ' The enable flag between them at 261 is a checkbox state.
            frmEngine.udPHTime.Value = Parameter_array_1_83(260, 0)
            frmEngine.chPHTempEn.CheckState = Parameter_array_1_83(261, 0)
            frmEngine.udPHTemp.Value = Parameter_array_1_83(262, 0)


            'Maintenance

            Dim tI_date As String
            Dim DateFormat As New System.Globalization.DateTimeFormatInfo

            ' The provider fixes day-month-year order for parsing the service due date below.
            DateFormat.ShortDatePattern = "dd/MM/yyyy"
            DateFormat.DateSeparator = "/"
            ' Entries 265, 266 and 267 are joined as day, month and year separated by "/". Parts
            ' are written without zero padding, which date parsing with this provider still reads.
            tI_date = Parameter_array_1_83(265, 0) & "/" & Parameter_array_1_83(266, 0) & "/" & Parameter_array_1_83(267, 0)

            ' The maintenance action uses lookup 155, and the hours value at 264 is scaled by its
            ' divisor.
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(Parameter_array_1_83(263, 0), 155)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_1_83(264, 0) / Parameter_array_1_83(264, 5)

            ' Parsing follows the provider's dd/MM/yyyy order, so the first part is the day and
            ' the second the month. A combination that is not a real date throws, which ends the
            ' function with False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(tI_date, DateFormat)

            ' The final texts come from Aux_Inputs_Strings, replacing the string-table names set
            ' earlier. Entries 0-4 map to digital inputs A-E. Trailing whitespace is removed.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()

            ' Entry 5 feeds the F (LOP resistive) input name, entry 6 the engine-temperature input
            ' name, and entry 7 the H input name.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()

            ' Entry 8 replaces the profile ID set at the start, so Aux_Inputs_Strings needs at
            ' least nine entries for the function to reach its True return.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()


            ' CBool(1) is True, signalling that every control was filled.
            Return CBool(1)

        Catch ex As Exception
            ' Every exception type is caught and its details are dropped. The caller learns only
            ' that loading stopped, not where or why.
            Return CBool(0)
        End Try

    End Function

End Module
