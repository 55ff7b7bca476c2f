' Copies a parameter table into the controls of several configuration forms, one row per setting.
' In each row, column 0 holds the stored value. For scaled settings, column 5 holds the divisor
' that turns the stored value into the number shown. List choices go into combo-box indexes or
' item text, flags go into check states, and calibration tables and name strings go into text
' boxes. The one function reads the module-level Parameter_array_GC711_R1, Aux_Inputs_Strings and
' temp_string_engine and writes into frmModule, DigitalInputs, InputSensorCalib, frmOutputs,
' frmtimers, frmGenerator, frmEngine, frmMaintenance and frmGovernor. It reports success as a
' Boolean instead of letting errors escape.
Imports System.Reflection
Imports System.Runtime.Serialization.Formatters.Binary
Imports SmartConfig.frmEngine
Partial Module M_GC711_R1
#Region "General"

    ''' <summary>
    ''' Returns True only when every assignment below completes; any exception from a conversion, a
    ''' division or a control rejecting a value lands in the Catch and gives False. Assignments run
    ''' top to bottom with no rollback, so after a failure the controls set before the failing line
    ''' keep their new values and all later ones keep their old values.
    ''' </summary>
    Function InitialiseControlsFromFile_GC711_R1() As Boolean
        Try

            '----------------------------------------------------------------------------------------------------------------------------------------------------------
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC711_R1(0, 0)
            ' The stored number reaches CheckState by implicit conversion, so 0 gives Unchecked, 1
            ' Checked and 2 Indeterminate, following the CheckState enumeration.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC711_R1(1, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC711_R1(2, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC711_R1(3, 0)
            ' Contrast is taken straight from column 0, without the column 5 divisor used by the
            ' thresholds further down.
            frmModule.udContrast.Value = Parameter_array_GC711_R1(4, 0)
            ' Row 5 closes the module block; the digital-input rows start at 6.
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC711_R1(5, 0)

            '----------------------------------------------------------------WMS for alarm Delay--------------------------------------------------------------------------------
            '----------------------------------------------------------------------For DI-------------------------------------------------------------------------------------
            '----------------------------------------------
            '------------------------------ Digital Inputs -------------------------------
            '-------------- Digital Inputs A -------------------
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R1(6, 0), 53)
            ' Each digital-input block takes five consecutive rows in the order source, polarity,
            ' action, activation, delay, so block A uses rows 6 to 10 and each later block starts
            ' 5 rows on: B at 11, C at 16, D at 21, E at 26. The source line above selects by item
            ' text built by GetStringFromInteger, not by index.
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_GC711_R1(7, 0)
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_GC711_R1(8, 0)
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_GC711_R1(9, 0)
            ' The delay is shown as stored, with no divisor.
            DigitalInputs.udDIADelay.Value = Parameter_array_GC711_R1(10, 0)
            '-------------- Digital Inputs B -------------------
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R1(11, 0), 53)
            ' Block B repeats block A's layout at rows 11 to 15.
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_GC711_R1(12, 0)
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_GC711_R1(13, 0)
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_GC711_R1(14, 0)
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC711_R1(15, 0)
            '-------------- Digital Inputs C -------------------
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R1(16, 0), 53)
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_GC711_R1(17, 0)
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_GC711_R1(18, 0)
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_GC711_R1(19, 0)
            DigitalInputs.udDICDelay.Value = Parameter_array_GC711_R1(20, 0)
            '-------------- Digital Inputs D -------------------
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R1(21, 0), 53)
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_GC711_R1(22, 0)
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_GC711_R1(23, 0)
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_GC711_R1(24, 0)
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC711_R1(25, 0)
            '-------------- Digital Inputs E -------------------
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R1(26, 0), 53)
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_GC711_R1(27, 0)
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_GC711_R1(28, 0)
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_GC711_R1(29, 0)
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC711_R1(30, 0)
            '----------------------------------------------
            '------------------------------ INPUTS - SENSORS A_IP + CALIBRATION + ALARMS-------------------------------

            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC711_R1(31, 0)
            'Frame Engine Temperature
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R1(32, 0), 53)
            ' The engine-temperature frame holds its settings in rows 31 to 41 and its calibration
            ' table in rows 42 to 61, which the loop further down fills. Fuel level uses the same
            ' shape at 62 to 76 and 77 to 96, resistive oil pressure at 97 to 107 and 108 to 127,
            ' and the current input at 128 to 138 and 139 to 158.
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC711_R1(33, 0)
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC711_R1(34, 0)
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC711_R1(35, 0)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC711_R1(36, 0)
            'This 4 is taken as in vice versa 
            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_GC711_R1(37, 0)
            ' Thresholds are stored as integers with a per-row divisor in column 5, and the value
            ' shown is column 0 divided by column 5, so a raw 950 with a divisor of 10 shows 95. A
            ' divisor of 0 cannot produce a usable Decimal, so loading stops with False.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Parameter_array_GC711_R1(38, 0) / Parameter_array_GC711_R1(38, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_GC711_R1(39, 0)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Parameter_array_GC711_R1(40, 0) / Parameter_array_GC711_R1(40, 5)
            ' Row 41 is the last settings row of the engine-temperature frame; rows 42 to 61
            ' belong to its table.
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC711_R1(41, 0)

            ''Frame FLS
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC711_R1(62, 0)
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R1(63, 0), 53)
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC711_R1(64, 0)
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC711_R1(65, 0)
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC711_R1(66, 0)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC711_R1(67, 0)
            'This 4 is taken as in vice versa 
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC711_R1(68, 0)
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_GC711_R1(69, 0) / Parameter_array_GC711_R1(69, 5)
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC711_R1(70, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_GC711_R1(71, 0) / Parameter_array_GC711_R1(71, 5)
            ' Fuel capacity and the theft threshold use the same column 0 over column 5 scaling as
            ' the alarm thresholds.
            InputSensorCalib.udFuelCap.Value = Parameter_array_GC711_R1(72, 0) / Parameter_array_GC711_R1(72, 5)
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC711_R1(73, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_GC711_R1(74, 0) / Parameter_array_GC711_R1(74, 5)
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC711_R1(75, 0)
            ' Row 76 ends the fuel frame; rows 77 to 96 hold its calibration pairs.
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC711_R1(76, 0)
            'Frame LOP RESISTIVE
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC711_R1(97, 0)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R1(98, 0), 53)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC711_R1(99, 0)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC711_R1(100, 0)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC711_R1(101, 0)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC711_R1(102, 0)
            'This 4 is taken as in vice versa 
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC711_R1(103, 0)
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_GC711_R1(104, 0) / Parameter_array_GC711_R1(104, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC711_R1(105, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_GC711_R1(106, 0) / Parameter_array_GC711_R1(106, 5)
            ' Row 107 ends the resistive oil-pressure settings; its table is rows 108 to 127.
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC711_R1(107, 0)
            'Frame LOP CURRENT
            InputSensorCalib.cbLOPCurrSelectn.SelectedIndex = Parameter_array_GC711_R1(128, 0)
            InputSensorCalib.cbDIOSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R1(129, 0), 53)
            InputSensorCalib.cbDIOPolarity.SelectedIndex = Parameter_array_GC711_R1(130, 0)
            InputSensorCalib.cbDIOAction.SelectedIndex = Parameter_array_GC711_R1(131, 0)
            InputSensorCalib.cbDIOActivation.SelectedIndex = Parameter_array_GC711_R1(132, 0)
            InputSensorCalib.udDIODelay.Value = Parameter_array_GC711_R1(133, 0)
            'This 4 is taken as in vice versa 
            InputSensorCalib.chLOPCurShtEn.CheckState = Parameter_array_GC711_R1(134, 0)
            InputSensorCalib.udLOPCurShtThresh.Value = Parameter_array_GC711_R1(135, 0) / Parameter_array_GC711_R1(135, 5)
            InputSensorCalib.chLOPCurWarnEn.CheckState = Parameter_array_GC711_R1(136, 0)
            InputSensorCalib.udLOPCurWarnThresh.Value = Parameter_array_GC711_R1(137, 0) / Parameter_array_GC711_R1(137, 5)
            ' Row 138 is the last settings row of the current-input frame; its table rows 139 to
            ' 158 are read only in the first branch below.
            InputSensorCalib.cbS3CircuitFaultAction.SelectedIndex = Parameter_array_GC711_R1(138, 0)
            ' Each pass fills entry Jj of three calibration tables. Each table stores ten pairs
            ' interleaved, with x at base + 2*Jj and y in the next row, so for Jj = 3 the
            ' resistive oil-pressure pair comes from rows 114 and 115, the engine-temperature pair
            ' from 48 and 49 and the fuel pair from 83 and 84.
            For Jj As Integer = 0 To 9
                ' x values are shown as stored.
                InputSensorCalib.tbLOPx(Jj).Text = Parameter_array_GC711_R1(108 + (2 * Jj), 0).ToString
                ' y values are divided by their own row's column 5 divisor, so a y of 250 with a
                ' divisor of 10 appears as 25.
                InputSensorCalib.tbLOPy(Jj).Text = (Parameter_array_GC711_R1(109 + (2 * Jj), 0) / Parameter_array_GC711_R1(109 + (2 * Jj), 5)).ToString
                InputSensorCalib.tbETx(Jj).Text = Parameter_array_GC711_R1(42 + (2 * Jj), 0).ToString
                InputSensorCalib.tbETy(Jj).Text = (Parameter_array_GC711_R1(43 + (2 * Jj), 0) / Parameter_array_GC711_R1(43 + (2 * Jj), 5)).ToString
                InputSensorCalib.tbFLSx(Jj).Text = Parameter_array_GC711_R1(77 + (2 * Jj), 0).ToString
                ' Each text-box group must hold at least ten entries, because Jj runs to 9 for all
                ' of them.
                InputSensorCalib.tbFLSy(Jj).Text = (Parameter_array_GC711_R1(78 + (2 * Jj), 0) / Parameter_array_GC711_R1(78 + (2 * Jj), 5)).ToString
            Next
            'Set values for CURRENT SELECTION
            If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "0-5V Sensor") Or (InputSensorCalib.cbLOPCurrSelectn.SelectedItem = "Lube Oil Pressure") Then
                For Jj As Integer = 0 To 9
                    ' Here x is divided by a fixed 10 instead of the column 5 divisor, so a stored
                    ' 45 shows as 4.5; the Double result reaches Text by implicit conversion.
                    InputSensorCalib.tbLOPCurrx(Jj).Text = Parameter_array_GC711_R1(139 + (2 * Jj), 0) / 10
                    ' y keeps the per-row column 5 divisor, so for Jj = 0 it comes from row 140.
                    InputSensorCalib.tbLOPCurry(Jj).Text = (Parameter_array_GC711_R1(140 + (2 * Jj), 0) / Parameter_array_GC711_R1(140 + (2 * Jj), 5)).ToString
                Next
            Else
                For Jj As Integer = 0 To 9
                    ' For any other selection the stored rows 139 to 158 are ignored, and all ten
                    ' points get the fixed pair 4 and 40.
                    InputSensorCalib.tbLOPCurrx(Jj).Text = 4
                    InputSensorCalib.tbLOPCurry(Jj).Text = 40
                Next
            End If
            '------------------------------ OUTPUT FORM ----------------------------------------------------------------------------
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R1(159, 0), 115)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R1(161, 0), 115)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R1(163, 0), 115)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R1(165, 0), 115)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R1(167, 0), 115)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC711_R1(169, 0), 115)

            ' Output A's polarity is row 160, next to its source in row 159; B to F continue in
            ' steps of two up to 170.
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC711_R1(160, 0)
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC711_R1(162, 0)
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC711_R1(164, 0)
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC711_R1(166, 0)
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC711_R1(168, 0)
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC711_R1(170, 0)

            '---------------------------------- Timers ------------------------------------------------
            frmtimers.udCrankTime.Value = Parameter_array_GC711_R1(171, 0) / Parameter_array_GC711_R1(171, 5)
            frmtimers.udCrankRest.Value = Parameter_array_GC711_R1(172, 0) / Parameter_array_GC711_R1(172, 5)
            frmtimers.udManStartDelay.Value = Parameter_array_GC711_R1(173, 0) / Parameter_array_GC711_R1(173, 5)
            frmtimers.udAutoStartDelay.Value = Parameter_array_GC711_R1(174, 0) / Parameter_array_GC711_R1(174, 5)
            frmtimers.udMonOn.Value = Parameter_array_GC711_R1(175, 0) / Parameter_array_GC711_R1(175, 5)
            frmtimers.udGenTrans.Value = Parameter_array_GC711_R1(176, 0) / Parameter_array_GC711_R1(176, 5)
            frmtimers.udCoolTime.Value = Parameter_array_GC711_R1(177, 0) / Parameter_array_GC711_R1(177, 5)
            frmtimers.udStopSol.Value = Parameter_array_GC711_R1(179, 0) / Parameter_array_GC711_R1(179, 5)
            frmtimers.udFailStop.Value = Parameter_array_GC711_R1(178, 0) / Parameter_array_GC711_R1(178, 5)
            frmtimers.udPowerSave.Value = Parameter_array_GC711_R1(180, 0) / Parameter_array_GC711_R1(180, 5)
            frmtimers.udPageDisplay.Value = Parameter_array_GC711_R1(181, 0) / Parameter_array_GC711_R1(181, 5)
            frmtimers.udDeepSleep.Value = Parameter_array_GC711_R1(182, 0) / Parameter_array_GC711_R1(182, 5)
            frmtimers.udAudAlarm.Value = Parameter_array_GC711_R1(183, 0) / Parameter_array_GC711_R1(183, 5)
            frmtimers.udTestMode.Value = Parameter_array_GC711_R1(184, 0) / Parameter_array_GC711_R1(184, 5)
            '---------------------------------- GENERATOR ---------------------------------------------
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC711_R1(185, 0))
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_GC711_R1(185, 0))
            ' Pole count and AC system are stored as list positions, so each stored value must lie
            ' within its list's item count.
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC711_R1(186, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC711_R1(187, 0)
            frmGenerator.udLoadVolt.Value = Parameter_array_GC711_R1(188, 0) / Parameter_array_GC711_R1(188, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_GC711_R1(189, 0) / Parameter_array_GC711_R1(189, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_GC711_R1(190, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC711_R1(191, 0)
            ' Generator protection rows 192 to 207 come in pairs of enable flag and scaled
            ' threshold. Undervoltage shutdown and warning are 192 to 195, overvoltage 196 to 199,
            ' underfrequency 200 to 203 and overfrequency 204 to 207, which is why the lines below
            ' jump between rows.
            frmGenerator.chUVShut.CheckState = Parameter_array_GC711_R1(192, 0)
            frmGenerator.udUVShutTh.Value = Parameter_array_GC711_R1(193, 0) / Parameter_array_GC711_R1(193, 5)
            'Undervoltage shutdown
            'take two more lines, so 196 and 197
            frmGenerator.chOVShut.CheckState = Parameter_array_GC711_R1(196, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_GC711_R1(197, 0) / Parameter_array_GC711_R1(197, 5)
            'Overvoltage shutdown
            frmGenerator.chUVWar.CheckState = Parameter_array_GC711_R1(194, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_GC711_R1(195, 0) / Parameter_array_GC711_R1(195, 5)
            'Undervoltage warning
            frmGenerator.chOVWar.CheckState = Parameter_array_GC711_R1(198, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_GC711_R1(199, 0) / Parameter_array_GC711_R1(199, 5)
            'Overvoltage warning
            frmGenerator.chUFShut.CheckState = Parameter_array_GC711_R1(200, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_GC711_R1(201, 0) / Parameter_array_GC711_R1(201, 5)
            'Under frequency shutdown
            'take two more lines, so 204 and 205
            frmGenerator.chOFShut.CheckState = Parameter_array_GC711_R1(204, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_GC711_R1(205, 0) / Parameter_array_GC711_R1(205, 5)
            'Over frequency shutdown
            frmGenerator.chUFWar.CheckState = Parameter_array_GC711_R1(202, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_GC711_R1(203, 0) / Parameter_array_GC711_R1(203, 5)
            'Under frequency warning
            frmGenerator.chOFWar.CheckState = Parameter_array_GC711_R1(206, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_GC711_R1(207, 0) / Parameter_array_GC711_R1(207, 5)
            'Over frequency warning
            '-------------------------------------ENGINE-------------------------------------------------------------------------------------------------------------
            frmEngine.udStartAttempts.Value = Parameter_array_GC711_R1(208, 0) / Parameter_array_GC711_R1(208, 5)
            frmEngine.chDisOil.CheckState = Parameter_array_GC711_R1(209, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_GC711_R1(210, 0) / Parameter_array_GC711_R1(210, 5)
            '*********************************************************most important
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_GC711_R1(211, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_GC711_R1(212, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_GC711_R1(213, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_GC711_R1(214, 0) / Parameter_array_GC711_R1(214, 5)
            frmEngine.udDisFreq.Value = Parameter_array_GC711_R1(215, 0) / Parameter_array_GC711_R1(215, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_GC711_R1(216, 0) / Parameter_array_GC711_R1(216, 5)
            ' Row 217 is a flag assigned through CheckState, and row 218 is its scaled threshold.
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_GC711_R1(217, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_GC711_R1(218, 0) / Parameter_array_GC711_R1(218, 5)
            '*********************************************************most important
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC711_R1(219, 0)
            frmEngine.udTeeth.Value = Parameter_array_GC711_R1(220, 0) / Parameter_array_GC711_R1(220, 5)
            frmEngine.udWpointFreq.Value = Parameter_array_GC711_R1(221, 0) / Parameter_array_GC711_R1(221, 5)

            ' Within rows 222 to 227, only row 222 is a flag; rows 223 to 227 all use the column 5
            ' divisor.
            frmEngine.chUSShut.CheckState = Parameter_array_GC711_R1(222, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_GC711_R1(223, 0) / Parameter_array_GC711_R1(223, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_GC711_R1(224, 0) / Parameter_array_GC711_R1(224, 5)
            frmEngine.udOSShutTh.Value = Parameter_array_GC711_R1(225, 0) / Parameter_array_GC711_R1(225, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_GC711_R1(226, 0) / Parameter_array_GC711_R1(226, 5)
            'Overspeed shutdown
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_GC711_R1(227, 0) / Parameter_array_GC711_R1(227, 5)
            ' Battery and charge supervision each use three rows in the order action index, scaled
            ' threshold, scaled delay: low battery at 228 to 230, high battery at 231 to 233 and
            ' charging alternator at 234 to 236.
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC711_R1(228, 0)
            frmEngine.udLowBatTh.Value = Parameter_array_GC711_R1(229, 0) / Parameter_array_GC711_R1(229, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_GC711_R1(230, 0) / Parameter_array_GC711_R1(230, 5)
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC711_R1(231, 0)
            frmEngine.udHighBatTh.Value = Parameter_array_GC711_R1(232, 0) / Parameter_array_GC711_R1(232, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_GC711_R1(233, 0) / Parameter_array_GC711_R1(233, 5)

            frmEngine.cbCAAction.SelectedIndex = Parameter_array_GC711_R1(234, 0)
            frmEngine.udCAFailTh.Value = Parameter_array_GC711_R1(235, 0) / Parameter_array_GC711_R1(235, 5)
            frmEngine.udCADelay.Value = Parameter_array_GC711_R1(236, 0) / Parameter_array_GC711_R1(236, 5)
            ' Rows 237 and 239 are taken without a divisor, unlike their scaled neighbours; row
            ' 238 is a flag.
            frmEngine.udPHTime.Value = Parameter_array_GC711_R1(237, 0)
            frmEngine.chPHTempEn.CheckState = Parameter_array_GC711_R1(238, 0)
            frmEngine.udPHTemp.Value = Parameter_array_GC711_R1(239, 0)

            '-------------------------------------------------------- Mnance ------------------------------------------------------------- 
            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_GC711_R1(240, 0)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_GC711_R1(241, 0) / Parameter_array_GC711_R1(241, 5)
            '------------------------------------------------------------------- governor---------------------------------------------------------
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_GC711_R1(242, 0)
            frmGovernor.udActSpeed1.Value = Parameter_array_GC711_R1(243, 0) / Parameter_array_GC711_R1(243, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_GC711_R1(244, 0)
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_GC711_R1(251, 0)
            frmGovernor.udCrankBoost1.Value = Parameter_array_GC711_R1(245, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_GC711_R1(246, 0) / Parameter_array_GC711_R1(246, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_GC711_R1(247, 0) / Parameter_array_GC711_R1(247, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_GC711_R1(248, 0) / Parameter_array_GC711_R1(248, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_GC711_R1(249, 0) / Parameter_array_GC711_R1(249, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_GC711_R1(250, 0) / Parameter_array_GC711_R1(250, 5)
            frmGovernor.udGenSetSpeed.Value = Parameter_array_GC711_R1(252, 0) / Parameter_array_GC711_R1(252, 5)
            ' PID gains are stored as integers and recovered with the column 5 divisor, so a
            ' stored 125 with a divisor of 100 sets a gain of 1.25.
            frmGovernor.udGenPIDKp.Value = Parameter_array_GC711_R1(253, 0) / Parameter_array_GC711_R1(253, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_GC711_R1(254, 0) / Parameter_array_GC711_R1(254, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_GC711_R1(255, 0) / Parameter_array_GC711_R1(255, 5)
            frmGovernor.udGenDither.Value = Parameter_array_GC711_R1(256, 0) / Parameter_array_GC711_R1(256, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_GC711_R1(257, 0) / Parameter_array_GC711_R1(257, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_GC711_R1(258, 0) / Parameter_array_GC711_R1(258, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_GC711_R1(259, 0) / Parameter_array_GC711_R1(259, 5)
            frmGovernor.udEngSetSpeed.Value = Parameter_array_GC711_R1(260, 0) / Parameter_array_GC711_R1(260, 5)

            ' The engine block, rows 260 to 267, repeats the generator block, rows 252 to 259, row
            ' for row.
            frmGovernor.udEngPIDKp.Value = Parameter_array_GC711_R1(261, 0) / Parameter_array_GC711_R1(261, 5)
            frmGovernor.udEngPIDKi.Value = Parameter_array_GC711_R1(262, 0) / Parameter_array_GC711_R1(262, 5)
            frmGovernor.udEngPIDKd.Value = Parameter_array_GC711_R1(263, 0) / Parameter_array_GC711_R1(263, 5)
            frmGovernor.udEngDither.Value = Parameter_array_GC711_R1(264, 0) / Parameter_array_GC711_R1(264, 5)
            frmGovernor.udEngGSTrigger.Value = Parameter_array_GC711_R1(265, 0) / Parameter_array_GC711_R1(265, 5)
            frmGovernor.udEngLoadFact.Value = Parameter_array_GC711_R1(266, 0) / Parameter_array_GC711_R1(266, 5)
            frmGovernor.udEngUnloadFact.Value = Parameter_array_GC711_R1(267, 0) / Parameter_array_GC711_R1(267, 5)
            ' Row 268 is the last scaled governor value; the serial-number characters start at row
            ' 269.
            frmGovernor.udRunSteps.Value = Parameter_array_GC711_R1(268, 0) / Parameter_array_GC711_R1(268, 5)
            '-------------------TEXT BOX FROM LCD---------------------------
            Dim char_engine As Char = ""

            ' The engine serial number is stored as twelve character codes in rows 269 to 280.
            ' Each code replaces the character at the same position in the module-level
            ' temp_string_engine, so that string must already hold at least twelve characters or
            ' Remove throws and loading returns False.
            For jj As Integer = 0 To 11
                ' Convert.ToChar treats the stored number as a UTF-16 code and throws if it is
                ' outside 0 to 65535.
                char_engine = Convert.ToChar(Parameter_array_GC711_R1(269 + jj, 0))        'REMOVE PREVIOUS CHARACTER
                ' Removing and then inserting at the same position swaps exactly one character and
                ' keeps the length. Characters past position 11 keep whatever they held before
                ' this call, and all of them reach the text box.
                temp_string_engine = temp_string_engine.Remove(jj, 1)
                temp_string_engine = temp_string_engine.Insert(jj, char_engine)
            Next
            ' Each '#' becomes a space and trailing spaces are trimmed, so "AB12########" displays
            ' as "AB12"; a '#' in the middle becomes a space that stays.
            If temp_string_engine.Contains("#") Then
                frmModule.tbEngineSerNum.Text = temp_string_engine.Replace("#", " ").TrimEnd()
            Else
                ' With no '#' present, only trailing spaces are removed.
                frmModule.tbEngineSerNum.Text = temp_string_engine.ToString.TrimEnd
            End If

            ''----------------------------------------aux name add-----------------------------------------------
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd
            ' Indexes 5 to 8 label inputs on InputSensorCalib whose settings rows were read
            ' earlier in this function.
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd
            InputSensorCalib.tbDIOName.Text = Aux_Inputs_Strings(8).ToString.TrimEnd
            ' Index 9 is not an input name; it fills the profile ID on frmModule.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString.TrimEnd

        Catch
            Return False
        End Try
        ' Reached only when the whole Try block ran without an exception.
        Return True
    End Function

#End Region

End Module
