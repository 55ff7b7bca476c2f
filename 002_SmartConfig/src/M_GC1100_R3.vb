' Copies every setting on the configuration forms into the shared table Parameter_array_1_83, then
' builds nine fixed-width name strings in Aux_Inputs_Strings. Column 1 of each row receives the
' new value. Column 5 of a row holds a multiplier, which is applied to numeric entries before they
' are converted to 16-bit integers. Drop-down selections are turned into numbers through
' GetIntegerFromString. Once every row is written, column 1 is copied into column 0 for rows 0 to
' 294, and then the strings are rebuilt. Any exception stops the work and returns False. Rows
' already written keep their new values in that case.
#Region "FinaliseConfiguration_1_83"
Imports SmartConfig.myDefinitions
Imports SmartConfig.FileVersioning
Imports SmartConfig.modGC1200
Imports System.IO.Ports
Imports MichaelGeary.Utilities.Security
Imports System.Data.OleDb


Partial Module M_GC1100_R3

    ''' <summary>
    ''' Returns True only when every form value converts and all nine strings are built. Because the
    ''' whole body sits in one Try, the first bad entry stops everything after it. Examples are an
    ''' empty drop-down, non-numeric calibration text, or a scaled value outside the 16-bit range.
    ''' Column 0 and Aux_Inputs_Strings are then left untouched, while column 1 may already be
    ''' partly updated.
    ''' </summary>
    Public Function FinaliseConfiguration_1_83() As Boolean
        Try
            ' e is the counter for both loops below, and as a UInt16 it covers 0 to 294 without
            ' trouble. Ccheck holds the insert position used when building the name strings.
            Dim e As UInt16
            Dim Ccheck As Integer
            ' These are cleared to zero here, but each one is overwritten from the schedule
            ' controls before it is used.
            Dim TotalSchedDuration1, SchTime1, TotalSchedDuration2, SchTime2 As Integer
            TotalSchedDuration1 = 0
            SchTime1 = 0
            TotalSchedDuration2 = 0
            SchTime2 = 0

            'Control Panel screen parameters
            Parameter_array_1_83(0, 1) = 1

            ' GetIntegerFromString receives the text of the selected item and a second number that
            ' is fixed for each kind of list. If nothing is selected, SelectedItem is Nothing, and
            ' calling ToString on it throws, so the function returns False.
            Parameter_array_1_83(1, 1) = GetIntegerFromString(frmModule.cbPowerOnMode.SelectedItem.ToString, 193)
            ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate. That
            ' number is what the flag rows receive.
            Parameter_array_1_83(2, 1) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_1_83(3, 1) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_1_83(4, 1) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            Parameter_array_1_83(5, 1) = Convert.ToUInt16(frmModule.chAutoClearWarningEnable.CheckState)
            ' Contrast is stored through ToInt16, so it is signed, unlike the flag rows around it.
            ' Unlike the rows that carry a multiplier, its value is not scaled by column 5.
            Parameter_array_1_83(6, 1) = Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_1_83(7, 1) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            Parameter_array_1_83(8, 1) = GetIntegerFromString(frmModule.cbCommMode.SelectedItem.ToString, 182)
            ' Val reads the leading number in the text and yields 0 when the text does not start
            ' with a number, so a blank box gives 0 instead of an exception.
            Parameter_array_1_83(9, 1) = Val(frmModule.udMBSlave.Text)
            Parameter_array_1_83(10, 1) = GetIntegerFromString(frmModule.cbMBBaudrate.SelectedItem.ToString, 184)
            Parameter_array_1_83(11, 1) = GetIntegerFromString(frmModule.cbParityBit.SelectedItem.ToString, 198)
            Parameter_array_1_83(12, 1) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            ' Rows 13 and 19 hold the occurrence code for the two schedules. Both use list number
            ' 200, and the code decides what rows 14 and 20 mean.
            Parameter_array_1_83(13, 1) = GetIntegerFromString(frmModule.cbShedOccur1.SelectedItem.ToString, 200)
            ' When the occurrence code is 1, row 14 receives a weekday from the weekday list. For
            ' any other code it receives the number from the month-day control.
            If Parameter_array_1_83(13, 1) = 1 Then
                Parameter_array_1_83(14, 1) = GetIntegerFromString(frmModule.cbSchedulerWeekDay1.SelectedItem.ToString, 199)
            Else
                Parameter_array_1_83(14, 1) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If
            ' The start time is packed as HHMM in decimal. For example, 14:30 gives 14 * 100 + 30
            ' = 1430, and 00:05 gives 5.
            SchTime1 = ((frmModule.dtpSchedulerStartTime1.Value.Hour() * 100) + frmModule.dtpSchedulerStartTime1.Value.Minute())
            ' The duration is packed the same way, as hours * 100 + minutes. For example, 2 hours
            ' and 15 minutes gives 215, and 0 hours 45 minutes gives 45.
            TotalSchedDuration1 = (Convert.ToInt32((frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value))

            ' ToUInt16 throws when the packed value exceeds 65535. A duration of 700 hours gives
            ' 70000 and makes the function return False.
            Parameter_array_1_83(15, 1) = Convert.ToUInt16(SchTime1)
            Parameter_array_1_83(16, 1) = Convert.ToUInt16(TotalSchedDuration1)

            Parameter_array_1_83(17, 1) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)
            Parameter_array_1_83(18, 1) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            Parameter_array_1_83(19, 1) = GetIntegerFromString(frmModule.cbShedOccur2.SelectedItem.ToString, 200)
            ' The second schedule repeats the first exactly, using rows 18 to 23 and the controls
            ' ending in 2.
            If Parameter_array_1_83(19, 1) = 1 Then
                Parameter_array_1_83(20, 1) = GetIntegerFromString(frmModule.cbSchedulerWeekDay2.SelectedItem.ToString, 199)
            Else
                Parameter_array_1_83(20, 1) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If

            SchTime2 = ((frmModule.dtpSchedulerStartTime2.Value.Hour() * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute())
            TotalSchedDuration2 = (Convert.ToInt32((frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value))

            Parameter_array_1_83(21, 1) = Convert.ToUInt16(SchTime2)
            Parameter_array_1_83(22, 1) = Convert.ToUInt16(TotalSchedDuration2)

            Parameter_array_1_83(23, 1) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)
            Parameter_array_1_83(24, 1) = Convert.ToUInt16(frmModule.cbCyclicDGMode.CheckState)
            ' The control value is multiplied by the factor stored in column 5 of the same row.
            ' With 2.5 shown and a factor of 10, row 25 receives 25. Convert rounds any fraction
            ' to the nearest integer, taking the even one on a tie.
            Parameter_array_1_83(25, 1) = Convert.ToInt16(frmModule.udCyclicDGModeOff.Value * Parameter_array_1_83(25, 5))
            Parameter_array_1_83(26, 1) = Convert.ToInt16(frmModule.udCyclicDGModeOn.Value * Parameter_array_1_83(26, 5))

            '-----------------------------------------------------
            '------------------------DIGITAL INPUTS---------------
            '-----------------------------------------------------

            Parameter_array_1_83(27, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 7)
            ' Each digital input takes five rows: source, polarity, action, activation and delay.
            ' The list numbers repeat for every input block: 7 for source, 166 for polarity, 157
            ' for action and 55 for activation.
            Parameter_array_1_83(28, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_83(29, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 157)
            Parameter_array_1_83(30, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 55)
            ' The delay is the only scaled entry in the block, and it uses its own row's column 5
            ' factor.
            Parameter_array_1_83(31, 1) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_1_83(31, 5))

            ' Inputs B to E repeat the block at rows 32, 37, 42 and 47, five rows apart.
            Parameter_array_1_83(32, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 7)
            Parameter_array_1_83(33, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_83(34, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 157)
            Parameter_array_1_83(35, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 55)
            Parameter_array_1_83(36, 1) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_1_83(36, 5))

            Parameter_array_1_83(37, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 7)
            Parameter_array_1_83(38, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_83(39, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 157)
            Parameter_array_1_83(40, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 55)
            Parameter_array_1_83(41, 1) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_1_83(41, 5))

            Parameter_array_1_83(42, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 7)
            Parameter_array_1_83(43, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_83(44, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 157)
            Parameter_array_1_83(45, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 55)
            Parameter_array_1_83(46, 1) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_1_83(46, 5))

            Parameter_array_1_83(47, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 7)
            Parameter_array_1_83(48, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_83(49, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 157)
            Parameter_array_1_83(50, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 55)
            Parameter_array_1_83(51, 1) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_1_83(51, 5))

            ' The three analog sources are not stored next to each other. Row 52 starts the
            ' temperature group, row 83 the fuel-level group and row 117 the oil-pressure group,
            ' and each group continues after its source row.
            Parameter_array_1_83(52, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogHwtSource.SelectedItem.ToString, 70)
            Parameter_array_1_83(83, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogFLSSource.SelectedItem.ToString, 71)
            Parameter_array_1_83(117, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString, 72)

            ' The temperature sensor's digital settings fill rows 53 to 57 with the same five-row
            ' pattern and list numbers as the digital inputs.
            Parameter_array_1_83(53, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 7)
            Parameter_array_1_83(54, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_83(55, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIAction.SelectedItem.ToString, 157)
            Parameter_array_1_83(56, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIActivation.SelectedItem.ToString, 55)
            Parameter_array_1_83(57, 1) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_1_83(57, 5))

            ' This five-row block occupies rows 84 to 88, directly after the fuel-level source in
            ' row 83.
            Parameter_array_1_83(84, 1) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 7)
            Parameter_array_1_83(85, 1) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_83(86, 1) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, 157)
            Parameter_array_1_83(87, 1) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, 55)
            Parameter_array_1_83(88, 1) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_1_83(88, 5))

            ' This block fills rows 118 to 122, right after the oil-pressure source in row 117.
            Parameter_array_1_83(118, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 7)
            Parameter_array_1_83(119, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_83(120, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIAction.SelectedItem.ToString, 157)
            Parameter_array_1_83(121, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem.ToString, 55)
            Parameter_array_1_83(122, 1) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_1_83(122, 5))
            '-----------------------------------------------------
            '-----------------------SENSORS/ANALOG INPUTS---------
            '-----------------------------------------------------
            Parameter_array_1_83(58, 1) = Convert.ToUInt16(InputSensorCalib.chEngineTempShutdownEnable.CheckState)
            ' Each threshold is scaled by its own row's factor. The enable flag before it is
            ' stored unscaled as 0, 1 or 2.
            Parameter_array_1_83(59, 1) = Convert.ToUInt16(InputSensorCalib.udEngineTempShutdownThreshold.Value * Parameter_array_1_83(59, 5))
            Parameter_array_1_83(60, 1) = Convert.ToUInt16(InputSensorCalib.chEngineTempWarningEnable.CheckState)
            Parameter_array_1_83(61, 1) = Convert.ToUInt16(InputSensorCalib.udEngineTempWarningThreshold.Value * Parameter_array_1_83(61, 5))
            Parameter_array_1_83(62, 1) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)
            Parameter_array_1_83(89, 1) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            Parameter_array_1_83(90, 1) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_1_83(90, 5))
            Parameter_array_1_83(91, 1) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_1_83(92, 1) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_1_83(92, 5))
            Parameter_array_1_83(93, 1) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_1_83(94, 1) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_1_83(94, 5))
            Parameter_array_1_83(95, 1) = Convert.ToUInt16(InputSensorCalib.chFuelCktOpenAlarm.CheckState)
            ' The fuel-level reference is a list selection coded with list number 204, not a
            ' scaled value.
            Parameter_array_1_83(96, 1) = GetIntegerFromString(InputSensorCalib.cbFlsReference.SelectedItem.ToString, 204)
            Parameter_array_1_83(123, 1) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_1_83(124, 1) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_1_83(124, 5))
            Parameter_array_1_83(125, 1) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_1_83(126, 1) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_1_83(126, 5))
            Parameter_array_1_83(127, 1) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)



            ' Each of the three calibration curves has ten points stored as x, y pairs on
            ' consecutive rows. Oil pressure uses rows 128 to 147, temperature rows 63 to 82 and
            ' fuel level rows 97 to 116. For example, i = 3 writes oil-pressure x to row 134 and y
            ' to row 135.
            For i = 0 To 9
                ' Int32.Parse throws on blank or non-integer text such as "12.5", which makes the
                ' function return False.
                Parameter_array_1_83(128 + (i * 2), 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' Every y value in a curve is scaled by the factor of that curve's first y row
                ' (129, 64 or 98), not by its own row's factor.
                Parameter_array_1_83(129 + (i * 2), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_1_83(129, 5))
                Parameter_array_1_83(63 + (i * 2), 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbETx(i).Text))
                ' Only the temperature y values go through ToInt16, so they may be negative. A
                ' negative oil-pressure or fuel-level y makes ToUInt16 throw.
                Parameter_array_1_83(64 + (i * 2), 1) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) * Parameter_array_1_83(64, 5))
                Parameter_array_1_83(97 + (i * 2), 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(i).Text))
                Parameter_array_1_83(98 + (i * 2), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_1_83(98, 5))
            Next
            '-----------------------------------------------------
            '---------------DIGITAL OUTPUT SETUP------------------
            '-----------------------------------------------------
            Parameter_array_1_83(148, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 93)
            ' The six outputs A to F take one source row and one polarity row each, at rows 148 to
            ' 159. Every source uses list number 93 and every polarity uses 167.
            Parameter_array_1_83(149, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_1_83(150, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 93)
            Parameter_array_1_83(151, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_1_83(152, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 93)
            Parameter_array_1_83(153, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_1_83(154, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 93)
            Parameter_array_1_83(155, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_1_83(156, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 93)
            Parameter_array_1_83(157, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_1_83(158, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 93)
            Parameter_array_1_83(159, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            '-----------------------------------------------------
            '---------------------TIMERS --------------------------
            '-----------------------------------------------------
            Parameter_array_1_83(160, 1) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_1_83(160, 5))
            Parameter_array_1_83(161, 1) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_1_83(161, 5))
            Parameter_array_1_83(162, 1) = Convert.ToUInt16(frmTimers.udManStartDelay.Value * Parameter_array_1_83(162, 5))
            Parameter_array_1_83(163, 1) = Convert.ToUInt16(frmTimers.udAutoStartDelay.Value * Parameter_array_1_83(163, 5))
            Parameter_array_1_83(164, 1) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_1_83(164, 5))
            Parameter_array_1_83(165, 1) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_1_83(165, 5))
            Parameter_array_1_83(166, 1) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_1_83(166, 5))
            Parameter_array_1_83(167, 1) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_1_83(167, 5))
            Parameter_array_1_83(168, 1) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_1_83(168, 5))
            Parameter_array_1_83(169, 1) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_1_83(169, 5))
            Parameter_array_1_83(170, 1) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_1_83(170, 5))
            Parameter_array_1_83(171, 1) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_1_83(171, 5))
            Parameter_array_1_83(172, 1) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_1_83(172, 5))
            Parameter_array_1_83(173, 1) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_1_83(173, 5))
            Parameter_array_1_83(174, 1) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_1_83(174, 5))
            Parameter_array_1_83(175, 1) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_1_83(175, 5))
            Parameter_array_1_83(176, 1) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_1_83(176, 5))
            '-----------------------------------------------------
            '-----------------GENERATOR SETUP---------------------
            '-----------------------------------------------------
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                Parameter_array_1_83(177, 1) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_1_83(177, 1) = 0
            End If
            ' The pole count is halved and reduced by one. For example, 2 poles gives 0, 4 gives 1
            ' and 6 gives 2. The division yields a floating value before it is stored.
            Parameter_array_1_83(178, 1) = (((Convert.ToUInt16(frmGenerator.cbPoles.SelectedItem.ToString)) / 2) - 1)
            Parameter_array_1_83(179, 1) = GetIntegerFromString(frmGenerator.cbACSys.SelectedItem.ToString, 194)
            Parameter_array_1_83(180, 1) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_1_83(180, 5))
            Parameter_array_1_83(181, 1) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_1_83(181, 5))
            Parameter_array_1_83(182, 1) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_1_83(183, 1) = GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, 157)
            Parameter_array_1_83(184, 1) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            '-----------------------GEN Under Voltage----------------------
            Parameter_array_1_83(185, 1) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            Parameter_array_1_83(186, 1) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_1_83(186, 5))
            Parameter_array_1_83(187, 1) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ' The warning threshold is scaled with the factor from row 186, the shutdown row, and
            ' not with row 188's own factor. The same is done at rows 192, 196 and 200.
            Parameter_array_1_83(188, 1) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_1_83(186, 5))
            '---------------------GEN OverVoltage---------------------
            Parameter_array_1_83(189, 1) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_1_83(190, 1) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_1_83(190, 5))
            Parameter_array_1_83(191, 1) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            ' As with under-voltage, the warning value in row 192 reuses row 190's factor.
            Parameter_array_1_83(192, 1) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_1_83(190, 5))
            '-----------------------GEN Under Frequency---------------
            Parameter_array_1_83(193, 1) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_1_83(194, 1) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_1_83(194, 5))
            Parameter_array_1_83(195, 1) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_1_83(196, 1) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_1_83(194, 5))
            '-----------------------GEN OVER FREQ------------------
            Parameter_array_1_83(197, 1) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_1_83(198, 1) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_1_83(198, 5))
            Parameter_array_1_83(199, 1) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_1_83(200, 1) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_1_83(198, 5))
            '----------------- GEN SC----------------
            Parameter_array_1_83(201, 1) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_1_83(201, 5))
            '-----------------Generator OC-----------------
            Parameter_array_1_83(202, 1) = GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, 154)
            ' The over-current action uses list number 154, which is also used for the overload
            ' action in row 208.
            Parameter_array_1_83(203, 1) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_1_83(203, 5))
            Parameter_array_1_83(204, 1) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_1_83(204, 5))
            Parameter_array_1_83(205, 1) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_1_83(205, 5))
            Parameter_array_1_83(206, 1) = GetIntegerFromString(frmGenerator.cbCTLocation.SelectedItem.ToString, 169)


            Parameter_array_1_83(207, 1) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_1_83(207, 5))

            '-----------------------GEN Over Load---------------------
            Parameter_array_1_83(208, 1) = GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, 154)
            Parameter_array_1_83(209, 1) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_1_83(209, 5))
            Parameter_array_1_83(210, 1) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_1_83(210, 5))
            '-------------------UNBALANCE LOAD -----------
            Parameter_array_1_83(211, 1) = GetIntegerFromString(frmGenerator.cbLoadUnbalAction1.SelectedItem.ToString, 157)
            Parameter_array_1_83(212, 1) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_1_83(212, 5))
            Parameter_array_1_83(213, 1) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_1_83(213, 5))
            Parameter_array_1_83(214, 1) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            Parameter_array_1_83(215, 1) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_1_83(215, 5))

            '-----------------------------------------------------
            '-----------------MAINS SETUP---------------------
            '-----------------------------------------------------
            Parameter_array_1_83(216, 1) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' The mains system type uses list number 194, the same as the generator AC system in
            ' row 179.
            Parameter_array_1_83(217, 1) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 194)
            Parameter_array_1_83(218, 1) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_1_83(219, 1) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 157)
            Parameter_array_1_83(220, 1) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            ' In each mains trip and return pair, each row is scaled with its partner's factor.
            ' Row 221 uses row 222's factor and row 222 uses row 221's; the same applies to 224
            ' and 225, 227 and 228, and 230 and 231.
            Parameter_array_1_83(221, 1) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_1_83(222, 5))
            Parameter_array_1_83(222, 1) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_1_83(221, 5))
            Parameter_array_1_83(223, 1) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_1_83(224, 1) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_1_83(225, 5))
            Parameter_array_1_83(225, 1) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_1_83(224, 5))
            Parameter_array_1_83(226, 1) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_1_83(227, 1) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_1_83(228, 5))
            Parameter_array_1_83(228, 1) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_1_83(227, 5))
            Parameter_array_1_83(229, 1) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_1_83(230, 1) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_1_83(231, 5))
            Parameter_array_1_83(231, 1) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_1_83(230, 5))

            '-----------------------------------------------------
            '------------------- ENGINE SETUP---------------------
            '-----------------------------------------------------

            Parameter_array_1_83(232, 1) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_1_83(232, 5))
            Parameter_array_1_83(233, 1) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_1_83(234, 1) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_1_83(234, 5))
            Parameter_array_1_83(235, 1) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_1_83(236, 1) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_1_83(237, 1) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_1_83(238, 1) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_1_83(238, 5))
            Parameter_array_1_83(239, 1) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_1_83(239, 5))
            Parameter_array_1_83(240, 1) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_1_83(240, 5))
            Parameter_array_1_83(241, 1) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_1_83(242, 1) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_1_83(242, 5))
            ' Engine speed is a list selection coded with list number 175, unlike the numeric
            ' speed thresholds below it.
            Parameter_array_1_83(243, 1) = GetIntegerFromString(frmEngine.cbEngineSpeed.SelectedItem.ToString, 175)
            Parameter_array_1_83(244, 1) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_1_83(244, 5))
            Parameter_array_1_83(245, 1) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_1_83(246, 1) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_1_83(246, 5))
            Parameter_array_1_83(247, 1) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_1_83(247, 5))
            Parameter_array_1_83(248, 1) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_1_83(248, 5))
            Parameter_array_1_83(249, 1) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_1_83(249, 5))
            Parameter_array_1_83(250, 1) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_1_83(250, 5))
            Parameter_array_1_83(251, 1) = GetIntegerFromString(frmEngine.cbLowBatAction.SelectedItem.ToString, 157)
            Parameter_array_1_83(252, 1) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_1_83(252, 5))
            Parameter_array_1_83(253, 1) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_1_83(253, 5))
            Parameter_array_1_83(254, 1) = GetIntegerFromString(frmEngine.cbHighBatAction.SelectedItem.ToString, 157)
            Parameter_array_1_83(255, 1) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_1_83(255, 5))
            Parameter_array_1_83(256, 1) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_1_83(256, 5))
            ' The charging-alternator action uses list number 153, unlike the other actions in
            ' this section, which use 157.
            Parameter_array_1_83(257, 1) = GetIntegerFromString(frmEngine.cbCAAction.SelectedItem.ToString, 153)
            Parameter_array_1_83(258, 1) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_1_83(258, 5))
            Parameter_array_1_83(259, 1) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_1_83(259, 5))
            Parameter_array_1_83(260, 1) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_1_83(260, 5))
            Parameter_array_1_83(261, 1) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_1_83(262, 1) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_1_83(262, 5))

            '-----------------------------------------------------
            '------------------- MAINTENANCE SETUP---------------------
            '-----------------------------------------------------
            Parameter_array_1_83(263, 1) = GetIntegerFromString(frmMaintenance.cbMnanceAction.SelectedItem.ToString, 155)
            Parameter_array_1_83(264, 1) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_1_83(264, 5))
            'Due date of the scheduled maintenance is split into day, month and year
            Parameter_array_1_83(265, 1) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_1_83(265, 5))
            Parameter_array_1_83(266, 1) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_1_83(266, 5))
            Parameter_array_1_83(267, 1) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_1_83(267, 5))
            '-----------------------------------------------------


            For e = 0 To 294
                Parameter_array_1_83(e, 0) = Parameter_array_1_83(e, 1)
            Next e


            ' All nine slots are reset to 20 spaces, so each name is written into a clean field of
            ' that width.
            For e = 0 To 8
                Aux_Inputs_Strings(e) = "                    "
            Next e
            ' The length is 20, so this gives 10 and the next line gives 0. Every name is
            ' therefore placed at the start of the field.
            Ccheck = Aux_Inputs_Strings(0).ToString.Length() / 2
            Ccheck = 10 - Ccheck
            ' The spaces removed equal the name's length, so the string stays exactly 20
            ' characters long. For example, a 4-letter name leaves 16 trailing spaces. A name
            ' longer than 20 characters makes Remove throw, and the function returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(Ccheck, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(Ccheck, DigitalInputs.tbDIAName.Text)

            Ccheck = Aux_Inputs_Strings(1).ToString.Length() / 2
            Ccheck = 10 - Ccheck
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(Ccheck, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(Ccheck, DigitalInputs.tbDIBName.Text)

            Ccheck = Aux_Inputs_Strings(2).ToString.Length() / 2
            Ccheck = 10 - Ccheck
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(Ccheck, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(Ccheck, DigitalInputs.tbDICName.Text)

            Ccheck = Aux_Inputs_Strings(3).ToString.Length() / 2
            Ccheck = 10 - Ccheck
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(Ccheck, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(Ccheck, DigitalInputs.tbDIDName.Text)

            Ccheck = Aux_Inputs_Strings(4).ToString.Length() / 2
            Ccheck = 10 - Ccheck
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(Ccheck, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(Ccheck, DigitalInputs.tbDIEName.Text)

            Ccheck = Aux_Inputs_Strings(5).ToString.Length() / 2
            Ccheck = 10 - Ccheck
            ' Slots 5 to 7 take their names from the sensor form, not from the digital-input form
            ' used for slots 0 to 4.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(Ccheck, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(Ccheck, InputSensorCalib.tbDIFName.Text)

            Ccheck = Aux_Inputs_Strings(6).ToString.Length() / 2
            Ccheck = 10 - Ccheck
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(Ccheck, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(Ccheck, InputSensorCalib.tbEngTempDIName.Text)

            Ccheck = Aux_Inputs_Strings(7).ToString.Length() / 2
            Ccheck = 10 - Ccheck
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(Ccheck, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(Ccheck, InputSensorCalib.tbDIHName.Text)

            Ccheck = Aux_Inputs_Strings(8).ToString.Length() / 2
            Ccheck = 10 - Ccheck
            ' Slot 8 holds the profile id from the module form, padded the same way as the input
            ' names.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(Ccheck, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(Ccheck, frmModule.tbProfileId.Text)
            ' This is reached only after all rows, the column 0 copy and all nine strings are
            ' complete.
            Return True


        Catch MyException As Exception
            Return False
        End Try
    End Function

End Module
#End Region
