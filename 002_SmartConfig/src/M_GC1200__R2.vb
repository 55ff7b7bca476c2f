' Reads every setting of this controller model from the configuration forms (frmModule,
' DigitalInputs, InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine,
' frmMaintenance, frmGovernor) into column 1 of Parameter_array_1_22, one row per setting from row
' 0 to row 286. Numeric settings are multiplied by a factor already held in column 5 of a row and
' converted to 16-bit integers. List selections go through GetIntegerFromString with a fixed
' number per kind of list, and check boxes go in as their CheckState. Once every row is filled,
' column 1 is copied into column 0, and nine 20-character label strings are then built in
' Aux_Inputs_Strings from the input names and the profile ID. Any exception along the way turns
' the result into False, so the column-5 factors must be in place before the call.
Imports SmartConfig.MyFunctions
Imports SmartConfig.myDefinitions

Partial Module M_GC1200__R2
    ' Output source texts of this model: they get no contents here, as in its sibling revisions.
    Friend Output_Source1_22() As String = CType(myDefinitions.Output_Source1_2.Clone(), String())


#Region "FinaliseConfiguration R2.22"
    ''' <summary>
    ''' Writes the rows in form order, not row order (see the analog section). If an exception is
    ''' thrown before the copy loop, column 1 is left partly rewritten while column 0 and
    ''' Aux_Inputs_Strings keep their earlier contents, so the Boolean result is the only sign of
    ''' which state the arrays are in.
    ''' </summary>
    Public Function FinaliseConfiguration_1_22() As Boolean
        ' Every failure below, whether a missing selection, unparsable text or an out-of-range
        ' conversion, ends in the Catch and returns False instead of propagating.
        Try
            ' UShort is wide enough for the 0 to 286 copy loop near the end.
            Dim i As UShort
            ' Schedule times are assembled in these Integers first and only narrowed to UInt16
            ' when they are stored.
            Dim SchedDuration1 As Integer = 0
            Dim SchedStartTime1 As Integer = 0
            Dim SchedDuration2 As Integer = 0
            Dim SchedStartTime2 As Integer = 0

            ' Row 0 is not read from any control; it is set to the constant 1 on every call.
            Parameter_array_1_22(0, 1) = 1
            ' Every list setting needs a selected item. With nothing selected, SelectedItem is
            ' Nothing, .ToString throws, and the function returns False. The second argument of
            ' GetIntegerFromString is a fixed number for each kind of list, and it recurs wherever
            ' that kind appears again (157 for most action lists, 3 for every input source list).
            Parameter_array_1_22(1, 1) = GetIntegerFromString(frmModule.cbPowerOnMode.SelectedItem.ToString, 193) 'Powermode
            ' CheckState converts to 0 for Unchecked, 1 for Checked and 2 for Indeterminate, so a
            ' three-state box can store 2.
            Parameter_array_1_22(2, 1) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState) 'lamp test
            Parameter_array_1_22(3, 1) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState) 'deep sleep enable
            Parameter_array_1_22(4, 1) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState) 'histogram
            ' Contrast uses the signed Convert.ToInt16, so a negative up-down value is stored
            ' rather than rejected.
            Parameter_array_1_22(5, 1) = Convert.ToInt16(frmModule.udContrast.Value) 'contrast
            Parameter_array_1_22(6, 1) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState) 'power save mode
            Parameter_array_1_22(7, 1) = GetIntegerFromString(frmModule.cbCommMode.SelectedItem.ToString, 182) 'comms mode
            ' Val never throws. It reads the leading numeric part of the text and yields 0 when
            ' there is none, so "12x" stores 12 and an empty box stores 0.
            Parameter_array_1_22(8, 1) = Val(frmModule.udMBSlave.Text) 'modbus slave id
            Parameter_array_1_22(9, 1) = GetIntegerFromString(frmModule.cbMBBaudrate.SelectedItem.ToString, 184) 'baud rate
            Parameter_array_1_22(10, 1) = GetIntegerFromString(frmModule.cbParityBit.SelectedItem.ToString, 198) 'parity bit
            '---- SCHDUKDLER 1-----
            Parameter_array_1_22(11, 1) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState) 'schedlur 1 enable
            ' The occurrence code decides how row 13 is read: code 1 takes it from the weekday
            ' list, and any other code takes it from the day-of-month up-down.
            Parameter_array_1_22(12, 1) = GetIntegerFromString(frmModule.cbShedOccur1.SelectedItem.ToString, 200) 'scheduler occurnc
            ' Because of this branch, row 13 holds a weekday list code or a day number depending
            ' on the value of row 12.
            If (Parameter_array_1_22(12, 1) = 1) Then
                Parameter_array_1_22(13, 1) = GetIntegerFromString(frmModule.cbSchedulerWeekDay1.SelectedItem.ToString, 199) 'scehedlure wk1
            Else
                Parameter_array_1_22(13, 1) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value) 'sched month
            End If
            ' The start time is packed as HHMM: 14:30 gives 14*100+30 = 1430. Its largest value,
            ' 2359, fits in UInt16. Only the hour and minute of the picker are used, and the date
            ' part is ignored.
            SchedStartTime1 = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' The duration is packed the same way, as hours*100+minutes, so 2 h 15 min gives 215.
            ' Anything past 65535, such as 656 hours, makes the UInt16 conversion below throw
            ' OverflowException, and the function returns False.
            SchedDuration1 = System.Convert.ToInt32(((frmModule.udSchedDurationHrs1.Value * 100) + frmModule.udSchedDurationMins1.Value))
            Parameter_array_1_22(14, 1) = System.Convert.ToUInt16(SchedStartTime1) 'sched start time
            Parameter_array_1_22(15, 1) = System.Convert.ToUInt16(SchedDuration1) 'sched duration
            ' This check box closes scheduler 1's six rows (11–16). Scheduler 2 uses the same
            ' layout six rows later.
            Parameter_array_1_22(16, 1) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState) 'condition load sched 1

            '---- SCHDUKDLER 2-----
            Parameter_array_1_22(17, 1) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState) 'schedlur 2 enable
            ' Scheduler 2 repeats scheduler 1 in rows 17–22, with the same list numbers, the same
            ' weekday/month-day switch and the same HHMM packing.
            Parameter_array_1_22(18, 1) = GetIntegerFromString(frmModule.cbShedOccur2.SelectedItem.ToString, 200) 'scheduler occurnc
            If (Parameter_array_1_22(18, 1) = 1) Then
                Parameter_array_1_22(19, 1) = GetIntegerFromString(frmModule.cbSchedulerWeekDay2.SelectedItem.ToString, 199) 'scehedlure wk2
            Else
                Parameter_array_1_22(19, 1) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value) 'sched month
            End If
            ' The same HHMM packing as scheduler 1: 06:05 gives 605.
            SchedStartTime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute
            SchedDuration2 = System.Convert.ToInt32(((frmModule.udSchedDurationHrs2.Value * 100) + frmModule.udSchedDurationMins2.Value))
            Parameter_array_1_22(20, 1) = System.Convert.ToUInt16(SchedStartTime2) 'sched start time
            Parameter_array_1_22(21, 1) = System.Convert.ToUInt16(SchedDuration2) 'sched duration
            Parameter_array_1_22(22, 1) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState) 'condition load sched 2

            '------------- DIGI IP----------------
            Parameter_array_1_22(23, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 3) 'diA source
            ' Each digital input A to E takes five consecutive rows: source, polarity, action,
            ' activation and delay. Input A starts at row 23, and each later input starts five
            ' rows further on (B at 28, C at 33, D at 38, E at 43).
            Parameter_array_1_22(24, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 166) 'dia polarity
            Parameter_array_1_22(25, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 157) 'dia actn
            Parameter_array_1_22(26, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 55) 'dia activation
            ' A delay is scaled by the factor in column 5 of its own row; for example, a value of
            ' 2.5 with a factor of 10 would store 25. Convert.ToUInt16 of a Decimal rounds to the
            ' nearest integer (ties to even) and throws OverflowException below 0 or above 65535.
            Parameter_array_1_22(27, 1) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_1_22(27, 5)) 'dia delay

            Parameter_array_1_22(28, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 3) 'diB source
            Parameter_array_1_22(29, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 166) 'dib polarity
            Parameter_array_1_22(30, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 157) 'dib actn
            Parameter_array_1_22(31, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 55) 'dib activation
            Parameter_array_1_22(32, 1) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_1_22(32, 5)) 'dib delay

            Parameter_array_1_22(33, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 3) 'dic source
            Parameter_array_1_22(34, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 166) 'dic polarity
            Parameter_array_1_22(35, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 157) 'dic actn
            Parameter_array_1_22(36, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 55) 'dic activation
            Parameter_array_1_22(37, 1) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_1_22(37, 5)) 'dic delay

            Parameter_array_1_22(38, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 3) 'did source
            Parameter_array_1_22(39, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 166) 'did polarity
            Parameter_array_1_22(40, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 157) 'did actn
            Parameter_array_1_22(41, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 55) 'did activation
            Parameter_array_1_22(42, 1) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_1_22(42, 5)) 'did delay

            Parameter_array_1_22(43, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 3) 'die source
            Parameter_array_1_22(44, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 166) 'die polarity
            Parameter_array_1_22(45, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 157) 'die actn
            Parameter_array_1_22(46, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 55) 'die activation
            Parameter_array_1_22(47, 1) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_1_22(47, 5)) 'die delay

            '------------------ANALOG--------------------
            Parameter_array_1_22(48, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogHwtSource.SelectedItem.ToString, 70) 'engine temp source
            ' Rows are grouped by sensor, not by screen position. Rows 48–76 belong to engine
            ' temperature (source, its digital-input rows, action/threshold/alarm, then its 20-row
            ' curve), 77–109 to fuel level, and 110–140 to oil pressure. That is why the three
            ' source rows (48, 77, 110) are far apart.
            Parameter_array_1_22(77, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogFLSSource.SelectedItem.ToString, 71) 'fuel level source
            Parameter_array_1_22(110, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString, 72) 'LOP source

            '------------ TEMP DI ------------
            Parameter_array_1_22(49, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 3) 'engine temp di source
            ' The sensor inputs that can act as digital inputs reuse the five-row pattern and list
            ' numbers of inputs A to E. Engine temperature sits in rows 49–53, input H in rows
            ' 78–82, and oil pressure in rows 111–115.
            Parameter_array_1_22(50, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIPolarity.SelectedItem.ToString, 166) 'engine temp di polarity
            Parameter_array_1_22(51, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIAction.SelectedItem.ToString, 157) 'engine temp di action
            Parameter_array_1_22(52, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIActivation.SelectedItem.ToString, 55) 'engine temp di activation
            ' Like the A to E delays, this delay is scaled by its own row's factor before the
            ' UInt16 conversion.
            Parameter_array_1_22(53, 1) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_1_22(53, 5)) 'engine temp di delay

            '------------ H DI ------------
            Parameter_array_1_22(78, 1) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 3) 'H source
            Parameter_array_1_22(79, 1) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, 166) 'H polarity
            Parameter_array_1_22(80, 1) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, 157) 'H action
            Parameter_array_1_22(81, 1) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, 55) 'H activation
            Parameter_array_1_22(82, 1) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_1_22(82, 5)) 'H delay

            '------------ LOP DI ------------
            Parameter_array_1_22(111, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 3) 'LOP di source
            Parameter_array_1_22(112, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem.ToString, 166) 'LOP di polarity
            Parameter_array_1_22(113, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIAction.SelectedItem.ToString, 157) 'LOP di action
            Parameter_array_1_22(114, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem.ToString, 55) 'LOP di activation
            Parameter_array_1_22(115, 1) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_1_22(115, 5)) 'LOP di delay

            '------------- ENG TEMP PLOT ----------
            Parameter_array_1_22(54, 1) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 157) 'temp action
            ' The temperature threshold is scaled by row 55's own factor, so any fractional part
            ' the up-down allows survives only as far as that factor scales it up.
            Parameter_array_1_22(55, 1) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * Parameter_array_1_22(55, 5)) 'temp threshold
            Parameter_array_1_22(56, 1) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState) 'warning alarm
            Parameter_array_1_22(83, 1) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState) 'fuel shut down enable
            ' The fuel rows alternate between an enable/alarm check box and its threshold: 83/84
            ' for shutdown, 85/86 for warning and 87/88 for theft, ending with the circuit-open
            ' alarm in row 89.
            Parameter_array_1_22(84, 1) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_1_22(84, 5)) 'fuel shut threshold 
            Parameter_array_1_22(85, 1) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState) 'warning enable 
            Parameter_array_1_22(86, 1) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_1_22(86, 5))
            Parameter_array_1_22(87, 1) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState) 'warning alarm
            Parameter_array_1_22(88, 1) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_1_22(88, 5)) 'FUEL THEFT THRESHOLD
            Parameter_array_1_22(89, 1) = Convert.ToUInt16(InputSensorCalib.chFuelCktOpenAlarm.CheckState) 'Fuel Circuit Open Alarm

            '-------------- LOP Plot -------------
            Parameter_array_1_22(116, 1) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState) ' lOP SHTD EN
            ' The oil-pressure rows follow the fuel pattern: the shutdown pair 116/117, the
            ' warning pair 118/119, then the alarm box in row 120, just before the oil-pressure
            ' curve starts at row 121.
            Parameter_array_1_22(117, 1) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_1_22(117, 5)) ' SHTD TH
            Parameter_array_1_22(118, 1) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState) 'warn en
            Parameter_array_1_22(119, 1) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_1_22(119, 5)) 'warn th
            Parameter_array_1_22(120, 1) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)

            ' Ten calibration points per sensor curve, each stored as an x row followed by its y
            ' row. Point k goes to rows 121+2k/122+2k (oil pressure), 57+2k/58+2k (engine
            ' temperature) and 90+2k/91+2k (fuel level), so k = 9 ends at rows 140, 76 and 109.
            For lIndex As Integer = 0 To 9
                'Low Oil Pressure Calibration
                Parameter_array_1_22(121 + (2 * lIndex), 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbLOPx(lIndex).Text))
                ' x values are parsed as whole numbers with Int32.Parse, so text such as "1.5" or
                ' an empty box throws FormatException and ends in False. y values are parsed with
                ' Double.Parse under the current culture. Every point's y is scaled by the factor
                ' of the curve's first y row (122, 58 or 91), not by each point's own row.
                Parameter_array_1_22(122 + (2 * lIndex), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(lIndex).Text) * Parameter_array_1_22(122, 5))

                'Engine Temperature Plot
                Parameter_array_1_22(57 + (2 * lIndex), 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbETx(lIndex).Text))
                ' Only the engine-temperature y values use the signed Convert.ToInt16, so those
                ' points may be negative down to -32768. The other curves' y values must land in
                ' 0–65535 after scaling.
                Parameter_array_1_22(58 + (2 * lIndex), 1) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(lIndex).Text) * Parameter_array_1_22(58, 5))

                'Fuel Level Sensor
                Parameter_array_1_22(90 + (2 * lIndex), 1) = Convert.ToUInt16(Int32.Parse(InputSensorCalib.tbFLSx(lIndex).Text))
                ' The fuel-level y values use row 91's factor for all ten points; with a factor of
                ' 10, a text of "37.5" stores 375.
                Parameter_array_1_22(91 + (2 * lIndex), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(lIndex).Text) * Parameter_array_1_22(91, 5))
            Next

            '---------- DIGIT OP ------------
            Parameter_array_1_22(141, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 93) 'doA source
            ' Outputs A to F alternate source and polarity rows from row 141 to row 152. Sources
            ' use list number 93 and polarities use 167.
            Parameter_array_1_22(142, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167) 'doa polarity
            Parameter_array_1_22(143, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 93) 'dob source
            Parameter_array_1_22(144, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167) 'dob polarity
            Parameter_array_1_22(145, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 93) 'doc SOURCE
            Parameter_array_1_22(146, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167) 'DOC polarity
            Parameter_array_1_22(147, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 93) 'DOd source
            Parameter_array_1_22(148, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167) 'dod polarity
            Parameter_array_1_22(149, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 93) 'DOE SOURCE
            Parameter_array_1_22(150, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167) ' DOE polarity
            Parameter_array_1_22(151, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 93) 'DOf source
            Parameter_array_1_22(152, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167) 'DOF polarity

            '--------- TIMERS -------------
            Parameter_array_1_22(153, 1) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_1_22(153, 5))
            ' Timer rows 153–168 each scale their up-down value by their own column-5 factor, and
            ' the order here follows the row numbers exactly.
            Parameter_array_1_22(154, 1) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_1_22(154, 5))
            Parameter_array_1_22(155, 1) = Convert.ToUInt16(frmTimers.udStartDelay.Value * Parameter_array_1_22(155, 5))
            Parameter_array_1_22(156, 1) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_1_22(156, 5))
            Parameter_array_1_22(157, 1) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_1_22(157, 5))
            Parameter_array_1_22(158, 1) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_1_22(158, 5))
            Parameter_array_1_22(159, 1) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_1_22(159, 5))
            Parameter_array_1_22(160, 1) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_1_22(160, 5))
            Parameter_array_1_22(161, 1) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_1_22(161, 5))
            Parameter_array_1_22(162, 1) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_1_22(162, 5))
            Parameter_array_1_22(163, 1) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_1_22(163, 5))
            Parameter_array_1_22(164, 1) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_1_22(164, 5))
            Parameter_array_1_22(165, 1) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_1_22(165, 5))
            Parameter_array_1_22(166, 1) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_1_22(166, 5))
            Parameter_array_1_22(167, 1) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_1_22(167, 5))
            ' Row 168 is the last timer. Row 169 starts the generator section with the alternator
            ' choice.
            Parameter_array_1_22(168, 1) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_1_22(168, 5))

            '-------- Gen measurement---------
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 169 is written only when exactly one of the two alternator radio buttons is
                ' checked. If both or neither are checked, neither branch runs and the row keeps
                ' whatever it held before this call.
                Parameter_array_1_22(169, 1) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_1_22(169, 1) = 0
            End If
            ' The pole count becomes (poles/2) - 1, so 2 poles store 0, 4 poles store 1 and 6
            ' poles store 2. The list text must parse as an unsigned number, or Convert.ToUInt16
            ' throws.
            Parameter_array_1_22(170, 1) = (Convert.ToUInt16(frmGenerator.cbPoles.SelectedItem.ToString) / 2) - 1 'pole
            ' The AC system list uses number 194, which the mains system list in row 209 also
            ' uses.
            Parameter_array_1_22(171, 1) = GetIntegerFromString(frmGenerator.cbACSys.SelectedItem.ToString, 194) 'ac system
            Parameter_array_1_22(172, 1) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_1_22(172, 5)) 'loa vLT
            Parameter_array_1_22(173, 1) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_1_22(173, 5)) 'load freq
            Parameter_array_1_22(174, 1) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState) 'alt phas r
            Parameter_array_1_22(175, 1) = GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, 157) 'dg rot act
            ' cbLMAutoLoadTfr is read through CheckState, so it behaves as a check box whatever
            ' its prefix suggests.
            Parameter_array_1_22(176, 1) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState) 'lm a load 
            '-------- voltage
            Parameter_array_1_22(177, 1) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState) 'uv 
            ' Each generator limit is a pair: an enable check box, then a threshold scaled before
            ' conversion.
            Parameter_array_1_22(178, 1) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_1_22(178, 5))
            Parameter_array_1_22(179, 1) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState) 'uv w
            ' This warning threshold is scaled with row 178's factor (the shutdown threshold's
            ' row), not with row 180's own. Over-voltage (row 184 via 182), under-frequency (188
            ' via 186) and over-frequency (192 via 190) follow the same pattern.
            Parameter_array_1_22(180, 1) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_1_22(178, 5))

            Parameter_array_1_22(181, 1) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState) 'ov 
            Parameter_array_1_22(182, 1) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_1_22(182, 5))
            Parameter_array_1_22(183, 1) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState) 'ov w
            ' As with the under-voltage pair, the warning value shares the shutdown row's factor,
            ' so one factor sets the scale of both over-voltage thresholds.
            Parameter_array_1_22(184, 1) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_1_22(182, 5))

            Parameter_array_1_22(185, 1) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState) 'uf 
            Parameter_array_1_22(186, 1) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_1_22(186, 5))
            Parameter_array_1_22(187, 1) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState) 'uf w
            Parameter_array_1_22(188, 1) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_1_22(186, 5))

            Parameter_array_1_22(189, 1) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState) 'of 
            Parameter_array_1_22(190, 1) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_1_22(190, 5))
            Parameter_array_1_22(191, 1) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState) 'of w
            Parameter_array_1_22(192, 1) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_1_22(190, 5))

            '------- current--------
            Parameter_array_1_22(193, 1) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_1_22(193, 5))
            ' Current and overload actions use list number 154, while most other action lists here
            ' use 157.
            Parameter_array_1_22(194, 1) = GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, 154) 'oc action
            Parameter_array_1_22(195, 1) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_1_22(195, 5)) ' oc th
            Parameter_array_1_22(196, 1) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_1_22(196, 5)) 'oc delay
            Parameter_array_1_22(197, 1) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_1_22(197, 5)) 'ct calib 
            ' The CT location list uses number 169.
            Parameter_array_1_22(198, 1) = GetIntegerFromString(frmGenerator.cbCTLocation.SelectedItem.ToString, 169) 'ct loc

            '------------- GEN POWR-----------
            Parameter_array_1_22(199, 1) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_1_22(199, 5)) 'gen rate
            ' The overload action shares list number 154 with the over-current action in row 194.
            Parameter_array_1_22(200, 1) = GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, 154) 'ol act
            Parameter_array_1_22(201, 1) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_1_22(201, 5)) 'load t
            Parameter_array_1_22(202, 1) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_1_22(202, 5)) 'ol delay

            '------- load unbaln----
            Parameter_array_1_22(203, 1) = GetIntegerFromString(frmGenerator.cbLoadUnbalAction1.SelectedItem.ToString, 157) 'unb act
            ' The load unbalance settings form one group of three: action (list 157), threshold
            ' and delay, each with its own factor.
            Parameter_array_1_22(204, 1) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_1_22(204, 5)) ' unb th
            Parameter_array_1_22(205, 1) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_1_22(205, 5)) 'unb delay


            '---- ext over load ---------
            Parameter_array_1_22(206, 1) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState) 'ext en
            ' The external overload trip is an enable/threshold pair; its threshold uses its own
            ' row's factor.
            Parameter_array_1_22(207, 1) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_1_22(207, 5))  ' th


            '----------------MAINS MEASUR---------
            Parameter_array_1_22(208, 1) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState) 'main em
            ' The mains rows start at 208: the monitor enable, the system list (194, as for the
            ' generator), phase reversal and its action.
            Parameter_array_1_22(209, 1) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 194) 'main sys
            ' cbMainsPhRevDetection is read as a check box through CheckState.
            Parameter_array_1_22(210, 1) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState) 'main ph rev
            Parameter_array_1_22(211, 1) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 157) 'main pha act

            '-----------------uvrc thresds--------------
            Parameter_array_1_22(212, 1) = Convert.ToUInt16(frmMains.chUVEnable.CheckState) 'uv 
            ' In each mains pair, the trip threshold takes the column-5 factor of its return row,
            ' and the return threshold takes the factor of its trip row: 213 with 214, 216 with
            ' 217, 219 with 220, and 222 with 223.
            Parameter_array_1_22(213, 1) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_1_22(214, 5)) ' uv trip
            Parameter_array_1_22(214, 1) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_1_22(213, 5)) ' uv return

            '-----------------ovrc thresds--------------
            Parameter_array_1_22(215, 1) = Convert.ToUInt16(frmMains.chOVEnable.CheckState) 'ov 
            ' The over-voltage pair crosses factors the same way as the under-voltage pair above.
            Parameter_array_1_22(216, 1) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_1_22(217, 5)) ' ov trip
            Parameter_array_1_22(217, 1) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_1_22(216, 5)) ' ov return

            '-----------------ufrc thresds--------------
            Parameter_array_1_22(218, 1) = Convert.ToUInt16(frmMains.chUFEnable.CheckState) 'uf 
            ' The under-frequency pair crosses factors the same way.
            Parameter_array_1_22(219, 1) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_1_22(220, 5)) ' uf trip
            Parameter_array_1_22(220, 1) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_1_22(219, 5)) ' uf return

            '-----------------ofrc thresds--------------
            Parameter_array_1_22(221, 1) = Convert.ToUInt16(frmMains.chOFEnable.CheckState) 'of 
            ' The over-frequency pair crosses factors the same way.
            Parameter_array_1_22(222, 1) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_1_22(223, 5)) ' of trip
            Parameter_array_1_22(223, 1) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_1_22(222, 5)) ' of return


            '---- ENGINE ---------------
            '------------ STARTING ---------
            Parameter_array_1_22(224, 1) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_1_22(224, 5))
            ' Even the start-attempt count is multiplied by its row's factor, so a factor of 1
            ' stores the count unchanged.
            Parameter_array_1_22(225, 1) = Convert.ToUInt16(frmEngine.chDisOil.CheckState) 'oil sen
            Parameter_array_1_22(226, 1) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_1_22(226, 5))
            Parameter_array_1_22(227, 1) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState) 'oil sw
            Parameter_array_1_22(228, 1) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_1_22(229, 1) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_1_22(230, 1) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_1_22(230, 5))
            Parameter_array_1_22(231, 1) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_1_22(231, 5))
            Parameter_array_1_22(232, 1) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_1_22(232, 5))
            ' cbChrgAltVolten is read through CheckState and acts as the enable for the threshold
            ' in row 234.
            Parameter_array_1_22(233, 1) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_1_22(234, 1) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_1_22(234, 5))
            '------------- SPEED --------------
            Parameter_array_1_22(235, 1) = GetIntegerFromString(frmEngine.cbEngineSpeed.SelectedItem.ToString, 175)
            ' The engine speed source list uses number 175. The teeth count in row 236 is scaled
            ' like any other numeric row.
            Parameter_array_1_22(236, 1) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_1_22(236, 5))

            '--------- overspeeds
            Parameter_array_1_22(237, 1) = Convert.ToUInt16(frmEngine.chUSShut.CheckState) '  us
            ' Under-speed has an enable box (row 237) plus threshold and delay. The over-speed
            ' rows 240–242 hold only thresholds and a delay, with no enable read here.
            Parameter_array_1_22(238, 1) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_1_22(238, 5))
            Parameter_array_1_22(239, 1) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_1_22(239, 5))
            Parameter_array_1_22(240, 1) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_1_22(240, 5))
            Parameter_array_1_22(241, 1) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_1_22(241, 5))
            Parameter_array_1_22(242, 1) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_1_22(242, 5))

            '--------- BATTERY---------
            '---- under --------
            Parameter_array_1_22(243, 1) = GetIntegerFromString(frmEngine.cbLowBatAction.SelectedItem.ToString, 157) 'low bat act
            ' The low-battery rows 243–245 are action (list 157), threshold and delay. The
            ' high-battery rows 246–248 repeat that layout.
            Parameter_array_1_22(244, 1) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_1_22(244, 5)) ' low bat th
            Parameter_array_1_22(245, 1) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_1_22(245, 5)) 'low bat delay
            'over
            Parameter_array_1_22(246, 1) = GetIntegerFromString(frmEngine.cbHighBatAction.SelectedItem.ToString, 157) 'high bat act
            Parameter_array_1_22(247, 1) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_1_22(247, 5)) ' high bat th
            Parameter_array_1_22(248, 1) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_1_22(248, 5)) 'high bat delay

            '------------ NO FAIL ------------
            Parameter_array_1_22(249, 1) = GetIntegerFromString(frmEngine.cbCAAction.SelectedItem.ToString, 153) 'ca act
            ' This action list uses number 153, which appears nowhere else in this function.
            Parameter_array_1_22(250, 1) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_1_22(250, 5)) ' ca th
            Parameter_array_1_22(251, 1) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_1_22(251, 5)) 'ca delay

            '-------------- PRE * Post HEATING--------
            Parameter_array_1_22(252, 1) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_1_22(252, 5)) ' ph time
            Parameter_array_1_22(253, 1) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState) ' ph temp en
            Parameter_array_1_22(254, 1) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_1_22(254, 5)) ' ph temp

            '----- MAINTENANCE
            Parameter_array_1_22(255, 1) = GetIntegerFromString(frmMaintenance.cbMnanceAction.SelectedItem.ToString, 155) ' Maintenance action
            ' The maintenance action list uses number 155. The hours value is scaled by row 256's
            ' factor.
            Parameter_array_1_22(256, 1) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_1_22(256, 5))
            ' The service due date is split into day, month and year rows, each multiplied by its
            ' own factor. A four-digit year leaves room only for small factors before the product
            ' passes 65535 and the conversion throws.
            Parameter_array_1_22(257, 1) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_1_22(257, 5))
            Parameter_array_1_22(258, 1) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_1_22(258, 5))
            Parameter_array_1_22(259, 1) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_1_22(259, 5))

            '----------- GOVERNOR ----------------
            '--------- COMMON SETTINGS--------------
            Parameter_array_1_22(260, 1) = GetIntegerFromString(frmGovernor.cbGovActApp.SelectedItem.ToString, 201)
            ' The governor rows run from 260 to 286. List numbers 201, 171 and 202 are used only
            ' by this section.
            Parameter_array_1_22(261, 1) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_1_22(261, 5))
            Parameter_array_1_22(262, 1) = GetIntegerFromString(frmGovernor.cbActDir1.SelectedItem.ToString, 171)
            Parameter_array_1_22(263, 1) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_1_22(263, 5))
            Parameter_array_1_22(264, 1) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_1_22(264, 5))
            Parameter_array_1_22(265, 1) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_1_22(265, 5))
            Parameter_array_1_22(266, 1) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_1_22(266, 5))
            Parameter_array_1_22(267, 1) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_1_22(267, 5))
            Parameter_array_1_22(268, 1) = GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString, 202)
            '-----generator pid
            Parameter_array_1_22(269, 1) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_1_22(269, 5)) ' droop
            Parameter_array_1_22(270, 1) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_1_22(270, 5)) ' set spd
            ' PID gains are stored as unsigned integers, so a fractional gain survives only if the
            ' row's factor scales it up. For example, Kp 0.25 with a factor of 100 stores 25, but
            ' with a factor of 1 it rounds to 0.
            Parameter_array_1_22(271, 1) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_1_22(271, 5)) 'kp
            Parameter_array_1_22(272, 1) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_1_22(272, 5)) 'ki
            Parameter_array_1_22(273, 1) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_1_22(273, 5)) 'kd
            Parameter_array_1_22(274, 1) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_1_22(274, 5)) 'dither
            Parameter_array_1_22(275, 1) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_1_22(275, 5)) 'gs trigger
            Parameter_array_1_22(276, 1) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_1_22(276, 5)) 'load factor
            Parameter_array_1_22(277, 1) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_1_22(277, 5)) 'unload factor
            '-----engine pid
            Parameter_array_1_22(278, 1) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_1_22(278, 5)) ' set spd
            ' The engine PID block repeats the generator PID block (rows 270–277) in rows 278–285,
            ' with the same scaling rule per row.
            Parameter_array_1_22(279, 1) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_1_22(279, 5)) 'kp
            Parameter_array_1_22(280, 1) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_1_22(280, 5)) 'ki
            Parameter_array_1_22(281, 1) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_1_22(281, 5)) 'kd
            Parameter_array_1_22(282, 1) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_1_22(282, 5)) 'dither
            Parameter_array_1_22(283, 1) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_1_22(283, 5)) 'gs trigger
            Parameter_array_1_22(284, 1) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_1_22(284, 5)) 'load factor
            Parameter_array_1_22(285, 1) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_1_22(285, 5)) 'unload factor
            ' Row 286 is the last setting row, which matches the upper bound of the copy loop
            ' below.
            Parameter_array_1_22(286, 1) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_1_22(286, 5))

            ' Reached only after all 287 rows (0–286) were filled without an exception, so column
            ' 0 is replaced as a whole or not at all, even though column 1 may have been partly
            ' rewritten by a failed call.
            For i = 0 To 286
                Parameter_array_1_22(i, 0) = Parameter_array_1_22(i, 1)
            Next

            '----------------Profile ID-------------------------
            'Profile ID Center Align
            For i = 0 To 8
                ' Sets up nine slots of 20 spaces each: 0–4 for inputs A to E, 5 for tbDIFName, 6
                ' for the engine temperature input, 7 for input H and 8 for the profile ID.
                Aux_Inputs_Strings(i) = "                    "
            Next

            ' Each slot is 20 characters at this point, so Length/2 is 10 and l1 = 10 - 10 = 0,
            ' which puts the text at index 0.
            Dim l1 As Integer = Aux_Inputs_Strings(0).ToString.Length / 2
            l1 = 10 - l1 ' For Center align
            ' Remove takes out as many spaces as the name has characters before Insert puts the
            ' name in, so the slot stays 20 long; for example, "Pump" gives "Pump" followed by 16
            ' spaces. A name longer than 20 characters makes Remove throw
            ' ArgumentOutOfRangeException, and the function returns False after column 0 has
            ' already been copied.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(l1, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(l1, DigitalInputs.tbDIAName.Text)

            Dim l2 As Integer = Aux_Inputs_Strings(1).ToString.Length / 2
            l2 = 10 - l2 ' For Center align
            ' Slots 1 to 8 repeat the same Remove-then-Insert steps with the name of the next
            ' input, so each also yields 0 as its start index.
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(l2, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(l2, DigitalInputs.tbDIBName.Text)

            Dim l3 As Integer = Aux_Inputs_Strings(2).ToString.Length / 2
            l3 = 10 - l3 ' For Center align
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(l3, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(l3, DigitalInputs.tbDICName.Text)

            Dim l4 As Integer = Aux_Inputs_Strings(3).ToString.Length / 2
            l4 = 10 - l4 ' For Center align
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(l4, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(l4, DigitalInputs.tbDIDName.Text)

            Dim l5 As Integer = Aux_Inputs_Strings(4).ToString.Length / 2
            l5 = 10 - l5 ' For Center align
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(l5, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(l5, DigitalInputs.tbDIEName.Text)

            Dim l6 As Integer = Aux_Inputs_Strings(5).ToString.Length / 2
            l6 = 10 - l6 ' For Center align
            ' Slot 5 takes its name from InputSensorCalib rather than DigitalInputs, like slots 6
            ' and 7.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(l6, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(l6, InputSensorCalib.tbDIFName.Text)

            Dim l7 As Integer = Aux_Inputs_Strings(6).ToString.Length / 2
            l7 = 10 - l7 ' For Center align
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(l7, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(l7, InputSensorCalib.tbEngTempDIName.Text)

            Dim l8 As Integer = Aux_Inputs_Strings(7).ToString.Length / 2
            l8 = 10 - l8 ' For Center align
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(l8, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(l8, InputSensorCalib.tbDIHName.Text)

            Dim l9 As Integer = Aux_Inputs_Strings(8).ToString.Length / 2
            l9 = 10 - l9 ' For Center align
            ' The profile ID in slot 8 follows the same 20-character rule as the input names.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(l9, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(l9, frmModule.tbProfileId.Text)

            ' True means every row, the column-0 copy and all nine label slots were written.
            Return True
        Catch ex As Exception
            ' Every exception type ends here, and the caller gets only False, with no sign of
            ' which control or conversion failed.
            Return False
        End Try
    End Function

#End Region

End Module
