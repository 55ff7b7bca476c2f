' Collects the settings entered across the configuration forms into column 1 of the shared
' Parameter_array_1_8 table, one row per device parameter. It then mirrors rows 0 to 324 into
' column 0 and rebuilds the nine fixed-width name strings in Aux_Inputs_Strings. Before numeric
' entries are converted to 16-bit integers, each is multiplied by a per-row factor read from
' column 5 of the same table. List selections are passed through GetIntegerFromString. Column 5
' must hold its factors before FinaliseConfiguration_1_8 runs, and every list read here needs a
' selection, because any exception is caught once, reported with a message box and turned into a
' False result.
Partial Module M_GC1100_R1
    ' The below procedures are applicable from software version 1.08
    Friend Function FinaliseConfiguration_1_8() As Boolean
        ' One Try covers every read, so the first failure stops all the remaining assignments.
        ' Failures include a list with no selection, text that cannot be parsed, a scaled value
        ' outside the 16-bit range, or a name too long for its slot. Rows already written in
        ' column 1 keep their new values, and the rest keep their old ones.
        Try
            ' Loop counter for the column copy and the string reset near the end; UInt16 covers
            ' the 0 to 324 range used there.
            Dim loopV As UInt16
            ' These four locals are shared by both scheduler blocks, so each block recomputes them
            ' before storing its own values.
            Dim startHr As Integer = 0
            Dim startmin As Integer = 0
            Dim durationHr As Integer = 0
            Dim durationMin As Integer = 0


            ' Row 0 of column 1 is set to 1 on every call, independent of any form control.
            Parameter_array_1_8(0, 1) = 1


            ' When a list has no selection, SelectedItem is Nothing and calling ToString on it
            ' throws, which sends control to the Catch block; this holds for every
            ' GetIntegerFromString call below. Lists of the same kind share the same second
            ' argument, for example 7 for every input source list and 166 for every input polarity
            ' list.
            Parameter_array_1_8(1, 1) = GetIntegerFromString(frmModule.cbPowerOnMode.SelectedItem.ToString, 193)
            ' CheckState converts to 0 for unchecked, 1 for checked and 2 for indeterminate, so
            ' each check-box row holds one of those three values.
            Parameter_array_1_8(2, 1) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_1_8(3, 1) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_1_8(4, 1) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            ' Contrast goes through the signed Convert.ToInt16, unlike the unsigned conversions
            ' used for the other numeric rows.
            Parameter_array_1_8(5, 1) = Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_1_8(6, 1) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            Parameter_array_1_8(7, 1) = GetIntegerFromString(frmModule.cbCommMode.SelectedItem.ToString, 182)
            ' Val reads the leading number from the text and yields 0 when the text does not start
            ' with a digit.
            Parameter_array_1_8(8, 1) = Val(frmModule.udMBSlave.Text)
            Parameter_array_1_8(9, 1) = GetIntegerFromString(frmModule.cbMBBaudrate.SelectedItem.ToString, 184)
            Parameter_array_1_8(10, 1) = GetIntegerFromString(frmModule.cbParityBit.SelectedItem.ToString, 198)

            ' Each phone number fills 13 consecutive rows, one digit per row: server 286 to 298,
            ' dealer 299 to 311, owner 312 to 324. Val on a single character gives that digit's
            ' value, or 0 for a space or other non-digit. If the text is shorter than 13
            ' characters, ElementAt throws and the method returns False.
            For i As Integer = 0 To 12
                Parameter_array_1_8(286 + i, 1) = Val(frmModule.mtServerPhInt.Text.ElementAt(i))
            Next
            For i As Integer = 0 To 12
                Parameter_array_1_8(299 + i, 1) = Val(frmModule.mtDealerPhInt.Text.ElementAt(i))
            Next
            For i As Integer = 0 To 12
                Parameter_array_1_8(312 + i, 1) = Val(frmModule.mtOwnerPhInt.Text.ElementAt(i))
            Next

            ' Scheduler 1 occupies rows 11 to 16 and scheduler 2 rows 17 to 22, in the same order:
            ' enable, occurrence, day, start, duration, load flag.
            Parameter_array_1_8(11, 1) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            Parameter_array_1_8(12, 1) = GetIntegerFromString(frmModule.cbShedOccur1.SelectedItem.ToString, 200)
            ' An occurrence value of 1 takes the day from the weekday list; any other value stores
            ' the month-day number instead, so what row 13 means depends on row 12.
            If Parameter_array_1_8(12, 1) = 1 Then
                Parameter_array_1_8(13, 1) = GetIntegerFromString(frmModule.cbSchedulerWeekDay1.SelectedItem.ToString, 199)
            Else
                Parameter_array_1_8(13, 1) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If
            ' Start time is packed as hour times 100 plus minute, so 14:30 becomes 1430 and 00:05
            ' becomes 5.
            startHr =
                (frmModule.dtpSchedulerStartTime1.Value.Hour()*100)
            startmin = startHr + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' Duration uses the same packing: 2 hours 15 minutes gives 2 * 100 + 15 = 215. The
            ' controls return Decimal, so Convert.ToInt32 rounds any fractional part.
            durationHr = Convert.ToInt32(frmModule.udSchedDurationHrs1.Value*100 + frmModule.udSchedDurationMins1.Value)
            Parameter_array_1_8(14, 1) = Convert.ToUInt16(startmin)
            Parameter_array_1_8(15, 1) = Convert.ToUInt16(durationHr)
            Parameter_array_1_8(16, 1) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)

            Parameter_array_1_8(17, 1) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            Parameter_array_1_8(18, 1) = GetIntegerFromString(frmModule.cbShedOccur2.SelectedItem.ToString, 200)
            ' Same rule as scheduler 1: an occurrence of 1 reads the weekday list, and anything
            ' else reads the month-day control.
            If Parameter_array_1_8(18, 1) = 1 Then
                Parameter_array_1_8(19, 1) = GetIntegerFromString(frmModule.cbSchedulerWeekDay2.SelectedItem.ToString, 199)
            Else
                Parameter_array_1_8(19, 1) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If
            startHr =
                (frmModule.dtpSchedulerStartTime2.Value.Hour()*100)
            startmin = startHr + frmModule.dtpSchedulerStartTime2.Value.Minute
            ' Packed like the first scheduler's duration; 0 hours 45 minutes gives 45.
            durationMin = Convert.ToInt32(frmModule.udSchedDurationHrs2.Value*100 + frmModule.udSchedDurationMins2.Value)
            Parameter_array_1_8(20, 1) = Convert.ToUInt16(startmin)
            Parameter_array_1_8(21, 1) = Convert.ToUInt16(durationMin)
            Parameter_array_1_8(22, 1) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)

            ' Digital inputs A to E each use five consecutive rows (source, polarity, action,
            ' activation, delay), starting at rows 23, 28, 33, 38 and 43.
            Parameter_array_1_8(23, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 7)
            Parameter_array_1_8(24, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_8(25, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 157)
            Parameter_array_1_8(26, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 55)
            ' The delay is multiplied by the factor in column 5 of its own row. Convert.ToUInt16
            ' of a Decimal rounds to the nearest whole number, ties to even, and throws when the
            ' result is below 0 or above 65535. With a factor of 10, for example, 2.5 becomes 25.
            ' Every scaled row below follows this pattern.
            Parameter_array_1_8(27, 1) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value*Parameter_array_1_8(27, 5))


            Parameter_array_1_8(28, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 7)
            Parameter_array_1_8(29, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_8(30, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 157)
            Parameter_array_1_8(31, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 55)
            Parameter_array_1_8(32, 1) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value*Parameter_array_1_8(32, 5))

            Parameter_array_1_8(33, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 7)
            Parameter_array_1_8(34, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_8(35, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 157)
            Parameter_array_1_8(36, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 55)
            Parameter_array_1_8(37, 1) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value*Parameter_array_1_8(37, 5))

            Parameter_array_1_8(38, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 7)
            Parameter_array_1_8(39, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_8(40, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 157)
            Parameter_array_1_8(41, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 55)
            Parameter_array_1_8(42, 1) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value*Parameter_array_1_8(42, 5))

            Parameter_array_1_8(43, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 7)
            Parameter_array_1_8(44, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_8(45, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 157)
            Parameter_array_1_8(46, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 55)
            Parameter_array_1_8(47, 1) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value*Parameter_array_1_8(47, 5))

            ' The three analog sensors keep their source selections apart from their other
            ' settings, at rows 48, 77 and 110.
            Parameter_array_1_8(48, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogHwtSource.SelectedItem.ToString,
                                                              70)
            Parameter_array_1_8(77, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogFLSSource.SelectedItem.ToString, 71)
            Parameter_array_1_8(110, 1) = GetIntegerFromString(
                InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString, 72)

            ' The engine temperature, H and LOP resistive digital-input groups repeat the five-row
            ' layout of inputs A to E, starting at rows 49, 78 and 111.
            Parameter_array_1_8(49, 1) = GetIntegerFromString(
                InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 7)
            Parameter_array_1_8(50, 1) = GetIntegerFromString(
                InputSensorCalib.cbEngineTempDIPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_8(51, 1) = GetIntegerFromString(
                InputSensorCalib.cbEngineTempDIAction.SelectedItem.ToString, 157)
            Parameter_array_1_8(52, 1) = GetIntegerFromString(
                InputSensorCalib.cbEngineTempDIActivation.SelectedItem.ToString, 55)
            Parameter_array_1_8(53, 1) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value*Parameter_array_1_8(53, 5))

            Parameter_array_1_8(78, 1) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 7)
            Parameter_array_1_8(79, 1) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_8(80, 1) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, 157)
            Parameter_array_1_8(81, 1) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, 55)
            Parameter_array_1_8(82, 1) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value*Parameter_array_1_8(82, 5))

            Parameter_array_1_8(111, 1) = GetIntegerFromString(
                InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 7)
            Parameter_array_1_8(112, 1) = GetIntegerFromString(
                InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_8(113, 1) = GetIntegerFromString(
                InputSensorCalib.cbLOPResistiveDIAction.SelectedItem.ToString, 157)
            Parameter_array_1_8(114, 1) = GetIntegerFromString(
                InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem.ToString, 55)
            Parameter_array_1_8(115, 1) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value*
                                                           Parameter_array_1_8(115, 5))

            ' Thresholds for temperature, fuel level and oil pressure are scaled by their own
            ' row's factor, while the enable flags beside them store raw CheckState values.
            Parameter_array_1_8(54, 1) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 157)
            Parameter_array_1_8(55, 1) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value*Parameter_array_1_8(55, 5))
            Parameter_array_1_8(56, 1) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)
            Parameter_array_1_8(83, 1) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            Parameter_array_1_8(84, 1) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value*Parameter_array_1_8(84, 5))
            Parameter_array_1_8(85, 1) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_1_8(86, 1) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value*Parameter_array_1_8(86, 5))
            Parameter_array_1_8(87, 1) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_1_8(88, 1) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value*Parameter_array_1_8(88, 5))
            Parameter_array_1_8(89, 1) = Convert.ToUInt16(InputSensorCalib.chFuelCktOpenAlarm.CheckState)

            ' Oil pressure alarm settings fill rows 116 to 120, directly before its curve at row
            ' 121.
            Parameter_array_1_8(116, 1) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_1_8(117, 1) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value*
                                                           Parameter_array_1_8(117, 5))
            Parameter_array_1_8(118, 1) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_1_8(119, 1) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value*Parameter_array_1_8(119, 5))
            Parameter_array_1_8(120, 1) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)

            ' Each sensor curve has ten points stored as interleaved x,y pairs: oil pressure in
            ' rows 121 to 140, engine temperature in 57 to 76, and fuel level in 90 to 109. For
            ' point i, x lands at base + 2i and y at base + 2i + 1; for i = 3 the oil pressure
            ' pair is rows 127 and 128.
            For i As Integer = 0 To 9
                ' X values are parsed as whole numbers without scaling. Integer.Parse throws on
                ' empty text, non-numeric text and decimals, and the Catch block then returns
                ' False.
                Parameter_array_1_8(121 + 2*i, 1) = Convert.ToUInt16((Integer.Parse(InputSensorCalib.tbLOPx(i).Text)))
                ' Every y value takes its factor from the first y row of its curve (122, 58 or
                ' 91), not from its own row. Double.Parse follows the current culture's decimal
                ' separator.
                Parameter_array_1_8(122 + 2*i, 1) = Convert.ToUInt16((Double.Parse(InputSensorCalib.tbLOPy(i).Text)*
                                                                      Parameter_array_1_8(122, 5)))
                Parameter_array_1_8(57 + 2*i, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ' Temperature y values use the signed Convert.ToInt16, so negative points down to
                ' -32768 are accepted; the other two curves use unsigned conversion and throw on
                ' negatives.
                Parameter_array_1_8(58 + 2*i, 1) = Convert.ToInt16((Double.Parse(InputSensorCalib.tbETy(i).Text)*
                                                                    Parameter_array_1_8(58, 5)))
                Parameter_array_1_8(90 + 2*i, 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                Parameter_array_1_8(91 + 2*i, 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text)*
                                                                    Parameter_array_1_8(91, 5))
            Next

            ' Digital outputs A to F each take a source row and a polarity row, alternating from
            ' row 141 to row 152.
            Parameter_array_1_8(141, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 92)
            Parameter_array_1_8(142, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_1_8(143, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 92)
            Parameter_array_1_8(144, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_1_8(145, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 92)
            Parameter_array_1_8(146, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_1_8(147, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 92)
            Parameter_array_1_8(148, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_1_8(149, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 92)
            Parameter_array_1_8(150, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_1_8(151, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 92)
            Parameter_array_1_8(152, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)

            ' Timer values fill rows 153 to 168 in the order shown, each multiplied by its own
            ' row's factor.
            Parameter_array_1_8(153, 1) = Convert.ToUInt16(frmTimers.udCrankTime.Value*Parameter_array_1_8(153, 5))
            Parameter_array_1_8(154, 1) = Convert.ToUInt16(frmTimers.udCrankRest.Value*Parameter_array_1_8(154, 5))
            Parameter_array_1_8(155, 1) = Convert.ToUInt16(frmTimers.udStartDelay.Value*Parameter_array_1_8(155, 5))
            Parameter_array_1_8(156, 1) = Convert.ToUInt16(frmTimers.udMonOn.Value*Parameter_array_1_8(156, 5))
            Parameter_array_1_8(157, 1) = Convert.ToUInt16(frmTimers.udMainsTrans.Value*Parameter_array_1_8(157, 5))
            Parameter_array_1_8(158, 1) = Convert.ToUInt16(frmTimers.udGenTrans.Value*Parameter_array_1_8(158, 5))
            Parameter_array_1_8(159, 1) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value*Parameter_array_1_8(159, 5))
            Parameter_array_1_8(160, 1) = Convert.ToUInt16(frmTimers.udReturnDelay.Value*Parameter_array_1_8(160, 5))
            Parameter_array_1_8(161, 1) = Convert.ToUInt16(frmTimers.udCoolTime.Value*Parameter_array_1_8(161, 5))
            Parameter_array_1_8(162, 1) = Convert.ToUInt16(frmTimers.udFailStop.Value*Parameter_array_1_8(162, 5))
            Parameter_array_1_8(163, 1) = Convert.ToUInt16(frmTimers.udStopSol.Value*Parameter_array_1_8(163, 5))
            Parameter_array_1_8(164, 1) = Convert.ToUInt16(frmTimers.udTransTime.Value*Parameter_array_1_8(164, 5))
            Parameter_array_1_8(165, 1) = Convert.ToUInt16(frmTimers.udPowerSave.Value*Parameter_array_1_8(165, 5))
            Parameter_array_1_8(166, 1) = Convert.ToUInt16(frmTimers.udPageDisplay.Value*Parameter_array_1_8(166, 5))
            Parameter_array_1_8(167, 1) = Convert.ToUInt16(frmTimers.udDeepSleep.Value*Parameter_array_1_8(167, 5))
            Parameter_array_1_8(168, 1) = Convert.ToUInt16(frmTimers.udAudAlarm.Value*Parameter_array_1_8(168, 5))
            ' Row 169 changes only when exactly one of the two radio buttons is checked; if both
            ' or neither are checked, it keeps the value it already had.
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                Parameter_array_1_8(169, 1) = 1
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_1_8(169, 1) = 0
            End If

            ' The pole count is halved and reduced by one: 2 poles give 0, 4 give 1, and 6 give 2.
            ' The "/" operator works in Double, so the result is converted again when it is
            ' assigned.
            Parameter_array_1_8(170, 1) = (Convert.ToUInt16(frmGenerator.cbPoles.SelectedItem.ToString)/2 - 1)

            Parameter_array_1_8(171, 1) = GetIntegerFromString(frmGenerator.cbACSys.SelectedItem.ToString, 194)

            Parameter_array_1_8(172, 1) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value*Parameter_array_1_8(172, 5))
            Parameter_array_1_8(173, 1) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value*Parameter_array_1_8(173, 5))

            Parameter_array_1_8(174, 1) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_1_8(175, 1) = GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, 157)

            Parameter_array_1_8(176, 1) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            Parameter_array_1_8(177, 1) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            ' Each voltage pair stores an enable flag and a threshold. The warning threshold uses
            ' the factor of the matching shutdown row: row 180 is scaled by row 178's factor, and
            ' row 184 by row 182's.
            Parameter_array_1_8(178, 1) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value*Parameter_array_1_8(178, 5))
            Parameter_array_1_8(179, 1) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            Parameter_array_1_8(180, 1) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value*Parameter_array_1_8(178, 5))
            Parameter_array_1_8(181, 1) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_1_8(182, 1) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value*Parameter_array_1_8(182, 5))
            Parameter_array_1_8(183, 1) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_1_8(184, 1) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value*Parameter_array_1_8(182, 5))

            ' Frequency limits follow the same pattern: rows 188 and 192 reuse the factors of rows
            ' 186 and 190.
            Parameter_array_1_8(185, 1) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_1_8(186, 1) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value*Parameter_array_1_8(186, 5))
            Parameter_array_1_8(187, 1) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_1_8(188, 1) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value*Parameter_array_1_8(186, 5))

            Parameter_array_1_8(189, 1) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_1_8(190, 1) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value*Parameter_array_1_8(190, 5))
            ' Rows 193 to 195 are written before 191 and 192. Each assignment reads only its own
            ' controls and column 5, so this order does not change the result.
            Parameter_array_1_8(193, 1) = Convert.ToUInt16(frmGenerator.udCTPri.Value*Parameter_array_1_8(193, 5))
            Parameter_array_1_8(194, 1) = GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, 154)
            Parameter_array_1_8(195, 1) = Convert.ToUInt16(frmGenerator.udOCTh.Value*Parameter_array_1_8(195, 5))

            Parameter_array_1_8(191, 1) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_1_8(192, 1) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value*Parameter_array_1_8(190, 5))
            Parameter_array_1_8(196, 1) = Convert.ToUInt16(frmGenerator.udOCDelay.Value*Parameter_array_1_8(196, 5))

            Parameter_array_1_8(197, 1) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value*Parameter_array_1_8(197, 5))
            Parameter_array_1_8(198, 1) = Convert.ToUInt16(frmGenerator.udGenRate.Value*Parameter_array_1_8(198, 5))

            ' The overload action list uses 154 as its second argument, the same as the
            ' overcurrent action list at row 194.
            Parameter_array_1_8(199, 1) = GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, 154)
            Parameter_array_1_8(200, 1) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value*Parameter_array_1_8(200, 5))
            Parameter_array_1_8(201, 1) = Convert.ToUInt16(frmGenerator.udOLDelay.Value*Parameter_array_1_8(201, 5))

            ' Load unbalance takes three rows: the action selection, then a threshold and a delay,
            ' each scaled by its own row's factor.
            Parameter_array_1_8(202, 1) = GetIntegerFromString(
                frmGenerator.cbLoadUnbalAction1.SelectedItem.ToString, 157)
            Parameter_array_1_8(203, 1) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value*Parameter_array_1_8(203, 5))
            Parameter_array_1_8(204, 1) =
                Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value*Parameter_array_1_8(204, 5))

            Parameter_array_1_8(205, 1) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            Parameter_array_1_8(206, 1) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value*Parameter_array_1_8(206, 5))

            ' Mains monitoring fills rows 207 to 222. It stores an enable flag, the system type,
            ' and phase-rotation detection and action. It then stores four enable/trip/return
            ' groups, for under- and over-voltage and under- and over-frequency.
            Parameter_array_1_8(207, 1) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            Parameter_array_1_8(208, 1) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 194)
            Parameter_array_1_8(209, 1) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_1_8(210, 1) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 157)
            Parameter_array_1_8(211, 1) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            ' The trip and return rows take their factors from each other's row: 212 uses the
            ' factor at 213, and 213 uses the factor at 212. The OV, UF and OF groups below are
            ' arranged the same way.
            Parameter_array_1_8(212, 1) = Convert.ToUInt16(frmMains.udUVTrip.Value*Parameter_array_1_8(213, 5))
            Parameter_array_1_8(213, 1) = Convert.ToUInt16(frmMains.udUVReturn.Value*Parameter_array_1_8(212, 5))

            Parameter_array_1_8(214, 1) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_1_8(215, 1) = Convert.ToUInt16(frmMains.udOVTrip.Value*Parameter_array_1_8(216, 5))
            Parameter_array_1_8(216, 1) = Convert.ToUInt16(frmMains.udOVReturn.Value*Parameter_array_1_8(215, 5))

            Parameter_array_1_8(217, 1) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_1_8(218, 1) = Convert.ToUInt16(frmMains.udUFTrip.Value*Parameter_array_1_8(219, 5))
            Parameter_array_1_8(219, 1) = Convert.ToUInt16(frmMains.udUFReturn.Value*Parameter_array_1_8(218, 5))

            Parameter_array_1_8(220, 1) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_1_8(221, 1) = Convert.ToUInt16(frmMains.udOFTrip.Value*Parameter_array_1_8(222, 5))
            Parameter_array_1_8(222, 1) = Convert.ToUInt16(frmMains.udOFReturn.Value*Parameter_array_1_8(221, 5))

            ' Engine settings fill rows 223 to 253, each numeric value scaled by its own row's
            ' factor.
            Parameter_array_1_8(223, 1) = Convert.ToUInt16(frmEngine.udStartAttempts.Value*Parameter_array_1_8(223, 5))

            Parameter_array_1_8(224, 1) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_1_8(225, 1) = Convert.ToUInt16(frmEngine.udDisOilTh.Value*Parameter_array_1_8(225, 5))
            Parameter_array_1_8(226, 1) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_1_8(227, 1) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_1_8(228, 1) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_1_8(229, 1) = Convert.ToUInt16(frmEngine.udPresTranTime.Value*Parameter_array_1_8(229, 5))
            Parameter_array_1_8(230, 1) = Convert.ToUInt16(frmEngine.udDisFreq.Value*Parameter_array_1_8(230, 5))
            Parameter_array_1_8(231, 1) = Convert.ToUInt16(frmEngine.udDisSpeed.Value*Parameter_array_1_8(231, 5))

            Parameter_array_1_8(232, 1) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_1_8(233, 1) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value*Parameter_array_1_8(233, 5))
            ' Engine speed is a list selection, unlike the neighbouring numeric rows.
            Parameter_array_1_8(234, 1) = GetIntegerFromString(frmEngine.cbEngineSpeed.SelectedItem.ToString, 175)

            Parameter_array_1_8(235, 1) = Convert.ToUInt16(frmEngine.udTeeth.Value*Parameter_array_1_8(235, 5))
            Parameter_array_1_8(236, 1) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)

            Parameter_array_1_8(237, 1) = Convert.ToUInt16(frmEngine.udUSShutTh.Value*Parameter_array_1_8(237, 5))
            Parameter_array_1_8(238, 1) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value*Parameter_array_1_8(238, 5))
            Parameter_array_1_8(239, 1) = Convert.ToUInt16(frmEngine.udOSShutTh.Value*Parameter_array_1_8(239, 5))
            Parameter_array_1_8(240, 1) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value*Parameter_array_1_8(240, 5))
            Parameter_array_1_8(241, 1) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value*Parameter_array_1_8(241, 5))

            Parameter_array_1_8(242, 1) = GetIntegerFromString(frmEngine.cbLowBatAction.SelectedItem.ToString, 157)
            Parameter_array_1_8(243, 1) = Convert.ToUInt16(frmEngine.udLowBatTh.Value*Parameter_array_1_8(243, 5))
            Parameter_array_1_8(244, 1) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value*Parameter_array_1_8(244, 5))

            Parameter_array_1_8(245, 1) = GetIntegerFromString(frmEngine.cbHighBatAction.SelectedItem.ToString, 157)
            Parameter_array_1_8(246, 1) = Convert.ToUInt16(frmEngine.udHighBatTh.Value*Parameter_array_1_8(246, 5))
            Parameter_array_1_8(247, 1) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value*Parameter_array_1_8(247, 5))

            ' The cbCAAction list passes 153 as its second argument, whereas the battery action
            ' lists above pass 157.
            Parameter_array_1_8(248, 1) = GetIntegerFromString(frmEngine.cbCAAction.SelectedItem.ToString, 153)
            Parameter_array_1_8(249, 1) = Convert.ToUInt16(frmEngine.udCAFailTh.Value*Parameter_array_1_8(249, 5))
            Parameter_array_1_8(250, 1) = Convert.ToUInt16(frmEngine.udCADelay.Value*Parameter_array_1_8(250, 5))
            Parameter_array_1_8(251, 1) = Convert.ToUInt16(frmEngine.udPHTime.Value*Parameter_array_1_8(251, 5))
            Parameter_array_1_8(252, 1) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_1_8(253, 1) = Convert.ToUInt16(frmEngine.udPHTemp.Value*Parameter_array_1_8(253, 5))

            ' Maintenance takes rows 254 to 258: the action, the hours, and then the due date
            ' split into day, month and year.
            Parameter_array_1_8(254, 1) = GetIntegerFromString(frmMaintenance.cbMnanceAction.SelectedItem.ToString, 155)
            Parameter_array_1_8(255, 1) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value*Parameter_array_1_8(255, 5))
            Parameter_array_1_8(256, 1) =
                Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day*Parameter_array_1_8(256, 5))
            Parameter_array_1_8(257, 1) =
                Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month*Parameter_array_1_8(257, 5))
            ' The year times its factor must stay within 0 to 65535; otherwise Convert.ToUInt16
            ' throws and the method returns False.
            Parameter_array_1_8(258, 1) =
                Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year*Parameter_array_1_8(258, 5))


            ' Column 0 is updated only after every form read above has succeeded, so a failure
            ' earlier leaves column 0 as it was. Row 324, the last owner phone digit, is the
            ' highest row written.
            For loopV = 0 To 324
                Parameter_array_1_8(loopV, 0) = Parameter_array_1_8(loopV, 1)
            Next

            ' All nine slots are reset to blanks first, so names from an earlier call do not
            ' remain.
            For loopV = 0 To 8
                Aux_Inputs_Strings(loopV) = "                    "
            Next

            Dim startColumn As Integer
            ' startColumn is 20/2 = 10 and then 10 - 10 = 0, so each name starts at column 0. The
            ' name replaces the same number of leading spaces, keeping the string 20 characters
            ' wide. For example, an 8-character name is followed by 12 spaces.
            startColumn = (Aux_Inputs_Strings(0).ToString.Length)/2
            startColumn = 10 - startColumn
            ' Remove deletes as many spaces as the name has characters, and Insert puts the name
            ' in their place. An empty name leaves the slot all spaces. A name longer than 20
            ' characters makes Remove throw, and the method returns False even though column 0 has
            ' already been copied.
            Aux_Inputs_Strings(0) = (Aux_Inputs_Strings(0).ToString.Remove(startColumn, DigitalInputs.tbDIAName.Text.Length))
            Aux_Inputs_Strings(0) = (Aux_Inputs_Strings(0).ToString.Insert(startColumn, DigitalInputs.tbDIAName.Text))
            startColumn = (Aux_Inputs_Strings(1).ToString.Length)/2
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(1) = (Aux_Inputs_Strings(1).ToString.Remove(startColumn, DigitalInputs.tbDIBName.Text.Length))
            Aux_Inputs_Strings(1) = (Aux_Inputs_Strings(1).ToString.Insert(startColumn, DigitalInputs.tbDIBName.Text))
            startColumn = (Aux_Inputs_Strings(2).ToString.Length)/2
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(2) = (Aux_Inputs_Strings(2).ToString.Remove(startColumn, DigitalInputs.tbDICName.Text.Length))
            Aux_Inputs_Strings(2) = (Aux_Inputs_Strings(2).ToString.Insert(startColumn, DigitalInputs.tbDICName.Text))
            startColumn = (Aux_Inputs_Strings(3).ToString.Length)/2
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(3) = (Aux_Inputs_Strings(3).ToString.Remove(startColumn, DigitalInputs.tbDIDName.Text.Length))
            Aux_Inputs_Strings(3) = (Aux_Inputs_Strings(3).ToString.Insert(startColumn, DigitalInputs.tbDIDName.Text))
            startColumn = (Aux_Inputs_Strings(4).ToString.Length)/2
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(4) = (Aux_Inputs_Strings(4).ToString.Remove(startColumn, DigitalInputs.tbDIEName.Text.Length))
            Aux_Inputs_Strings(4) = (Aux_Inputs_Strings(4).ToString.Insert(startColumn, DigitalInputs.tbDIEName.Text))

            ' Slots 5 to 7 take their names from InputSensorCalib and slot 8 takes the profile ID
            ' from frmModule, with the same layout as slots 0 to 4.
            startColumn = (Aux_Inputs_Strings(5).ToString.Length)/2
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(5) = (Aux_Inputs_Strings(5).ToString.Remove(startColumn, InputSensorCalib.tbDIFName.Text.Length))
            Aux_Inputs_Strings(5) = (Aux_Inputs_Strings(5).ToString.Insert(startColumn, InputSensorCalib.tbDIFName.Text))
            startColumn = (Aux_Inputs_Strings(6).ToString.Length)/2
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(6) = (Aux_Inputs_Strings(6).ToString.Remove(startColumn, InputSensorCalib.tbEngTempDIName.Text.Length))
            Aux_Inputs_Strings(6) = (Aux_Inputs_Strings(6).ToString.Insert(startColumn, InputSensorCalib.tbEngTempDIName.Text))
            startColumn = (Aux_Inputs_Strings(7).ToString.Length)/2
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(7) = (Aux_Inputs_Strings(7).ToString.Remove(startColumn, InputSensorCalib.tbDIHName.Text.Length))
            Aux_Inputs_Strings(7) = (Aux_Inputs_Strings(7).ToString.Insert(startColumn, InputSensorCalib.tbDIHName.Text))
            startColumn = (Aux_Inputs_Strings(8).ToString.Length)/2
            startColumn = 10 - startColumn
            Aux_Inputs_Strings(8) = (Aux_Inputs_Strings(8).ToString.Remove(startColumn, frmModule.tbProfileId.Text.Length))
            Aux_Inputs_Strings(8) = (Aux_Inputs_Strings(8).ToString.Insert(startColumn, frmModule.tbProfileId.Text))

        Catch ex As Exception
            ' Every failure in the Try block ends here with the same message, whatever its cause;
            ' the exception details are not shown.
            MsgBox("Error in reading some files. Please reinstall the software.")
            Return False
        End Try

        ' Only the normal path reaches this line. The Catch path shows the message box and
        ' returns False.
        Return True
    End Function
End Module
