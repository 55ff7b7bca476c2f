' Gathers the settings entered on the module, input, output, timer, generator, mains, engine,
' maintenance and governor forms into column 1 of the shared Parameter_array_1_9 table. It then
' copies that column into column 0 and builds nine 20-character name strings in
' Aux_Inputs_Strings. List selections go through GetIntegerFromString with a per-list number,
' check boxes become their CheckState value, and numeric entries are multiplied by the per-row
' factor held in column 5, so column 5 must be filled before this runs. Rows are written in form
' order, not row order, and some blocks are split across distant rows. Any exception stops the
' work and the function returns False. Rows written before the failure keep their new column 1
' values, but column 0 and the strings stay as they were.
Partial Module M_GC1141__R1
    ''' <summary>
    ''' Returns True only when every control read, parse, conversion and string edit succeeds. A
    ''' missing list selection (SelectedItem is Nothing), unparsable text, or a converted value
    ''' outside the target integer range raises an exception that the Catch turns into False.
    ''' </summary>
    Public Function FinaliseConfiguration_1_9() As Boolean
        Try

            ' UInt16 loop counter shared by the column copy loop and the string reset loop; both
            ' upper bounds, 286 and 8, fit its range.
            Dim index As UInt16
            ' Scheduler 1 start time packed as hours*100+minutes, so 14:35 becomes 1435.
            Dim iStartTimeHrs_Min1 As Integer = 0
            ' Scheduler 1 duration packed the same way from the hour and minute spinners, so 2 h
            ' 30 min becomes 230.
            Dim iSchedulerDuration1 As Integer = 0

            ' Same packing of start time and duration for scheduler 2.
            Dim iStartTimeHrs_Min2 As Integer = 0
            Dim iSchedulerDuration2 As Integer = 0

            ' Row 0 is set to the constant 1 rather than read from a control, and like every row
            ' it reaches column 0 only through the copy loop near the end.
            Parameter_array_1_9(0, 1) = 1
            ' GetIntegerFromString turns the selected list text into the stored number. The second
            ' argument changes with the kind of list and is repeated wherever the same list
            ' appears, for example 157 for many of the action lists below.
            Parameter_array_1_9(1, 1) = GetIntegerFromString(frmModule.cbPowerOnMode.SelectedItem.ToString(), 193)
            ' Convert.ToUInt16 of a CheckState stores 0 for Unchecked, 1 for Checked and 2 for
            ' Indeterminate; every check box in this function is stored this way.
            Parameter_array_1_9(2, 1) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_1_9(3, 1) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_1_9(4, 1) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            ' Contrast goes through Convert.ToInt16 with no column 5 factor, so it is kept in the
            ' signed range -32768 to 32767, unlike most numeric rows.
            Parameter_array_1_9(5, 1) = Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_1_9(6, 1) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)
            ' Rows 7 to 10 hold the communication settings. The slave number at row 8 is read from
            ' the spinner's Text rather than its Value.
            Parameter_array_1_9(7, 1) = GetIntegerFromString(frmModule.cbCommMode.SelectedItem.ToString(), 182)

            ' Val reads leading digits and ignores the rest, so "12x" gives 12 and non-numeric
            ' text gives 0 instead of throwing; CInt then rounds any fractional result.
            Parameter_array_1_9(8, 1) = CInt(Val(frmModule.udMBSlave.Text))
            Parameter_array_1_9(9, 1) = GetIntegerFromString(frmModule.cbMBBaudrate.SelectedItem.ToString(), 184)
            Parameter_array_1_9(10, 1) = GetIntegerFromString(frmModule.cbParityBit.SelectedItem.ToString(), 198)


            ' Rows 11 to 16 hold scheduler 1, and rows 17 to 22 hold scheduler 2 in the same
            ' order: enable, occurrence, day, start, duration and load enable.
            Parameter_array_1_9(11, 1) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            Parameter_array_1_9(12, 1) = GetIntegerFromString(frmModule.cbShedOccur1.SelectedItem.ToString(), 200)
            ' Occurrence 1 stores a weekday list selection in row 13, and any other occurrence
            ' stores the month-day spinner number instead. Row 13 therefore carries one of two
            ' encodings, chosen by row 12.
            If Parameter_array_1_9(12, 1) = 1 Then
                Parameter_array_1_9(13, 1) = GetIntegerFromString(frmModule.cbSchedulerWeekDay1.SelectedItem.ToString(), 199)
            Else
                Parameter_array_1_9(13, 1) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If
            ' Hour*100+minute keeps the time readable in decimal, so 07:05 becomes 705. The
            ' largest possible value, 2359, fits easily in UInt16.
            iStartTimeHrs_Min1 = (frmModule.dtpSchedulerStartTime1.Value.Hour * 100) + frmModule.dtpSchedulerStartTime1.Value.Minute
            ' The spinner values are Decimal, and the sum is narrowed to Integer on assignment; 1
            ' h 45 min becomes 145.
            iSchedulerDuration1 = frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value
            ' Convert.ToUInt16 throws OverflowException for a negative value or one above 65535,
            ' which ends the function with False.
            Parameter_array_1_9(14, 1) = Convert.ToUInt16(iStartTimeHrs_Min1)
            Parameter_array_1_9(15, 1) = Convert.ToUInt16(iSchedulerDuration1)
            Parameter_array_1_9(16, 1) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)


            Parameter_array_1_9(17, 1) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            Parameter_array_1_9(18, 1) = GetIntegerFromString(frmModule.cbShedOccur2.SelectedItem.ToString(), 200)
            ' Same weekday-or-month-day choice as scheduler 1, this time driven by row 18.
            If Parameter_array_1_9(18, 1) = 1 Then
                Parameter_array_1_9(19, 1) = GetIntegerFromString(frmModule.cbSchedulerWeekDay2.SelectedItem.ToString(), 199)
            Else
                Parameter_array_1_9(19, 1) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If


            iStartTimeHrs_Min2 = (frmModule.dtpSchedulerStartTime2.Value.Hour * 100) + frmModule.dtpSchedulerStartTime2.Value.Minute
            iSchedulerDuration2 = frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value
            Parameter_array_1_9(20, 1) = Convert.ToUInt16(iStartTimeHrs_Min2)
            Parameter_array_1_9(21, 1) = Convert.ToUInt16(iSchedulerDuration2)
            Parameter_array_1_9(22, 1) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)

            'Digital Inputs settings
            Parameter_array_1_9(23, 1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString(), 7)
            Parameter_array_1_9(24, 1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString(), 166)
            Parameter_array_1_9(25, 1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString(), 157)
            Parameter_array_1_9(26, 1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString(), 55)
            ' The delay spinner value is multiplied by this row's column 5 factor.
            ' Convert.ToUInt16 rounds the Decimal product to the nearest integer, with halves
            ' going to the even neighbour: 2.5 with a factor of 1 gives 2, and with a factor of 10
            ' gives 25. The product must stay within 0 to 65535.
            Parameter_array_1_9(27, 1) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_1_9(27, 5))

            ' Inputs A to E each use five consecutive rows (source, polarity, action, activation,
            ' delay): A is 23-27, B 28-32, C 33-37, D 38-42 and E 43-47.
            Parameter_array_1_9(28, 1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString(), 7)
            Parameter_array_1_9(29, 1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString(), 166)
            Parameter_array_1_9(30, 1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString(), 157)
            Parameter_array_1_9(31, 1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString(), 55)
            Parameter_array_1_9(32, 1) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_1_9(32, 5))

            Parameter_array_1_9(33, 1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString(), 7)
            Parameter_array_1_9(34, 1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString(), 166)
            Parameter_array_1_9(35, 1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString(), 157)
            Parameter_array_1_9(36, 1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString(), 55)
            Parameter_array_1_9(37, 1) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_1_9(37, 5))

            Parameter_array_1_9(38, 1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString(), 7)
            Parameter_array_1_9(39, 1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString(), 166)
            Parameter_array_1_9(40, 1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString(), 157)
            Parameter_array_1_9(41, 1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString(), 55)
            Parameter_array_1_9(42, 1) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_1_9(42, 5))

            Parameter_array_1_9(43, 1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString(), 7)
            Parameter_array_1_9(44, 1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString(), 166)
            Parameter_array_1_9(45, 1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString(), 157)
            Parameter_array_1_9(46, 1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString(), 55)
            Parameter_array_1_9(47, 1) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_1_9(47, 5))

            ' The three analog source selections go to rows 48, 77 and 110, the first row of the
            ' Hwt, FLS and LOPRes blocks, each with its own list number (70, 71, 72).
            Parameter_array_1_9(48, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogHwtSource.SelectedItem.ToString(), 70)
            Parameter_array_1_9(77, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogFLSSource.SelectedItem.ToString(), 71)
            Parameter_array_1_9(110, 1) = GetIntegerFromString(InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString(), 72)
            ' The digital-input alternatives of those three sensors reuse the five-row layout of
            ' inputs A to E, landing in rows 49-53, 78-82 and 111-115.
            Parameter_array_1_9(49, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString(), 7)
            Parameter_array_1_9(50, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIPolarity.SelectedItem.ToString(), 166)
            Parameter_array_1_9(51, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIAction.SelectedItem.ToString(), 157)
            Parameter_array_1_9(52, 1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIActivation.SelectedItem.ToString(), 55)
            Parameter_array_1_9(53, 1) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_1_9(53, 5))
            Parameter_array_1_9(78, 1) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString(), 7)
            Parameter_array_1_9(79, 1) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString(), 166)
            Parameter_array_1_9(80, 1) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString(), 157)
            Parameter_array_1_9(81, 1) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString(), 55)
            Parameter_array_1_9(82, 1) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_1_9(82, 5))
            Parameter_array_1_9(111, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString(), 7)
            Parameter_array_1_9(112, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem.ToString(), 166)
            Parameter_array_1_9(113, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIAction.SelectedItem.ToString(), 157)
            Parameter_array_1_9(114, 1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem.ToString(), 55)
            Parameter_array_1_9(115, 1) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_1_9(115, 5))

            ' Rows 54-56 complete the Hwt block, 83-89 the FLS block and 116-120 the LOP block.
            ' Each threshold is scaled by its own row's column 5 factor, like the delays.
            Parameter_array_1_9(54, 1) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString(), 157)
            Parameter_array_1_9(55, 1) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * Parameter_array_1_9(55, 5))
            Parameter_array_1_9(56, 1) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState)
            Parameter_array_1_9(83, 1) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState)
            Parameter_array_1_9(84, 1) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_1_9(84, 5))
            Parameter_array_1_9(85, 1) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState)
            Parameter_array_1_9(86, 1) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_1_9(86, 5))
            Parameter_array_1_9(87, 1) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState)
            Parameter_array_1_9(88, 1) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_1_9(88, 5))
            Parameter_array_1_9(89, 1) = Convert.ToUInt16(InputSensorCalib.chFuelCktOpenAlarm.CheckState)

            Parameter_array_1_9(116, 1) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_1_9(117, 1) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_1_9(117, 5))
            Parameter_array_1_9(118, 1) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_1_9(119, 1) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_1_9(119, 5))
            Parameter_array_1_9(120, 1) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)

            ' Each of the three ten-point calibration curves interleaves X and Y rows. LOP uses
            ' 121-140, the ET curve 57-76 and FLS 90-109, so point 3 of the LOP curve lands in
            ' rows 127 and 128.
            For iPoint As Integer = 0 To 9
                ' X values must be whole numbers in the current culture's format; Integer.Parse
                ' throws on "1.5" or on empty text, which makes the function return False.
                Parameter_array_1_9(121 + (2 * iPoint), 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(iPoint).Text))   ' X LOP
                ' Every Y point of a curve is multiplied by the factor of that curve's first Y row
                ' (122 here), and Double.Parse reads the text with the current culture.
                Parameter_array_1_9(122 + (2 * iPoint), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(iPoint).Text) * Parameter_array_1_9(122, 5))   ' Y LOP
                Parameter_array_1_9(57 + (2 * iPoint), 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(iPoint).Text))    'X Engine Temp
                ' Temperature Y values go through Convert.ToInt16, so negative readings are kept;
                ' -10.5 with a factor of 1 gives -10 after rounding half to even.
                Parameter_array_1_9(58 + (2 * iPoint), 1) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(iPoint).Text) * Parameter_array_1_9(58, 5))    'Y Temp
                Parameter_array_1_9(90 + (2 * iPoint), 1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(iPoint).Text))    ' X Fuel
                Parameter_array_1_9(91 + (2 * iPoint), 1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(iPoint).Text) * Parameter_array_1_9(91, 5))   ' Y Fuel Level
            Next iPoint

            ' Six digital outputs A to F each take a source row and a polarity row, from A at
            ' 141-142 through F at 151-152.
            Parameter_array_1_9(141, 1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString(), 93)
            Parameter_array_1_9(142, 1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString(), 167)
            Parameter_array_1_9(143, 1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString(), 93)
            Parameter_array_1_9(144, 1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString(), 167)
            Parameter_array_1_9(145, 1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString(), 93)
            Parameter_array_1_9(146, 1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString(), 167)
            Parameter_array_1_9(147, 1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString(), 93)
            Parameter_array_1_9(148, 1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString(), 167)
            Parameter_array_1_9(149, 1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString(), 93)
            Parameter_array_1_9(150, 1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString(), 167)
            Parameter_array_1_9(151, 1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString(), 93)
            Parameter_array_1_9(152, 1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString(), 167)
            ' Rows 153 to 168 hold the timer spinners, each scaled by its own row's factor and
            ' limited to 0 to 65535 after scaling.
            Parameter_array_1_9(153, 1) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_1_9(153, 5))
            Parameter_array_1_9(154, 1) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_1_9(154, 5))
            Parameter_array_1_9(155, 1) = Convert.ToUInt16(frmTimers.udStartDelay.Value * Parameter_array_1_9(155, 5))
            Parameter_array_1_9(156, 1) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_1_9(156, 5))
            Parameter_array_1_9(157, 1) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_1_9(157, 5))
            Parameter_array_1_9(158, 1) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_1_9(158, 5))
            Parameter_array_1_9(159, 1) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_1_9(159, 5))
            Parameter_array_1_9(160, 1) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_1_9(160, 5))
            Parameter_array_1_9(161, 1) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_1_9(161, 5))
            Parameter_array_1_9(162, 1) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_1_9(162, 5))
            Parameter_array_1_9(163, 1) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_1_9(163, 5))
            Parameter_array_1_9(164, 1) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_1_9(164, 5))
            Parameter_array_1_9(165, 1) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_1_9(165, 5))
            Parameter_array_1_9(166, 1) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_1_9(166, 5))
            Parameter_array_1_9(167, 1) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_1_9(167, 5))
            Parameter_array_1_9(168, 1) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_1_9(168, 5))
            ' If both radio buttons are checked or neither is, neither branch runs and row 169
            ' keeps whatever value it already held.
            If (frmGenerator.rbAltFitYes.Checked = True) And (frmGenerator.rbAltFitNo.Checked = False) Then
                Parameter_array_1_9(169, 1) = 1
            ElseIf (frmGenerator.rbAltFitNo.Checked = True) And (frmGenerator.rbAltFitYes.Checked = False) Then
                Parameter_array_1_9(169, 1) = 0
            End If
            ' The pole count is stored as poles/2-1, so 4 poles gives 1 and 2 poles gives 0. The
            ' list text is parsed by Convert.ToUInt16, so it must be a plain non-negative whole
            ' number.
            Parameter_array_1_9(170, 1) = Convert.ToUInt16(frmGenerator.cbPoles.SelectedItem.ToString) / 2 - 1
            Parameter_array_1_9(171, 1) = GetIntegerFromString(frmGenerator.cbACSys.SelectedItem.ToString(), 194)

            ' Generator rows 172-207 pair enable check boxes with scaled thresholds and, for some
            ' checks, an action list and a scaled delay.
            Parameter_array_1_9(172, 1) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_1_9(172, 5))
            Parameter_array_1_9(173, 1) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_1_9(173, 5))
            Parameter_array_1_9(174, 1) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)
            Parameter_array_1_9(175, 1) = GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString(), 157)
            Parameter_array_1_9(176, 1) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)

            Parameter_array_1_9(177, 1) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            Parameter_array_1_9(178, 1) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_1_9(178, 5))
            Parameter_array_1_9(179, 1) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            Parameter_array_1_9(180, 1) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_1_9(178, 5))

            Parameter_array_1_9(181, 1) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_1_9(182, 1) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_1_9(182, 5))
            Parameter_array_1_9(183, 1) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_1_9(184, 1) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_1_9(182, 5))

            Parameter_array_1_9(185, 1) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_1_9(186, 1) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_1_9(186, 5))
            Parameter_array_1_9(187, 1) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_1_9(188, 1) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_1_9(186, 5))

            Parameter_array_1_9(189, 1) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_1_9(190, 1) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_1_9(190, 5))
            Parameter_array_1_9(191, 1) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_1_9(192, 1) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_1_9(190, 5))
            Parameter_array_1_9(193, 1) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_1_9(193, 5))
            ' The overcurrent and overload action lists use list number 154 rather than the 157
            ' used by other action lists.
            Parameter_array_1_9(194, 1) = GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString(), 154)
            Parameter_array_1_9(195, 1) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_1_9(195, 5))
            Parameter_array_1_9(196, 1) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_1_9(196, 5))
            Parameter_array_1_9(197, 1) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_1_9(197, 5))

            Parameter_array_1_9(198, 1) = GetIntegerFromString(frmGenerator.cbCTLocation.SelectedItem.ToString(), 169)
            Parameter_array_1_9(199, 1) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_1_9(199, 5))
            Parameter_array_1_9(200, 1) = GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString(), 154)
            Parameter_array_1_9(201, 1) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_1_9(201, 5))
            Parameter_array_1_9(202, 1) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_1_9(202, 5))
            Parameter_array_1_9(203, 1) = GetIntegerFromString(frmGenerator.cbLoadUnbalAction1.SelectedItem.ToString(), 157)
            Parameter_array_1_9(204, 1) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_1_9(204, 5))
            Parameter_array_1_9(205, 1) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_1_9(205, 5))

            Parameter_array_1_9(206, 1) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState)
            Parameter_array_1_9(207, 1) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_1_9(207, 5))

            ' Mains settings occupy rows 208 to 223, where each protection has an enable row
            ' followed by two scaled rows.
            Parameter_array_1_9(208, 1) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            Parameter_array_1_9(209, 1) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString(), 194)

            Parameter_array_1_9(210, 1) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_1_9(211, 1) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString(), 157)

            Parameter_array_1_9(212, 1) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            Parameter_array_1_9(213, 1) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_1_9(214, 5))
            Parameter_array_1_9(214, 1) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_1_9(213, 5))

            Parameter_array_1_9(215, 1) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_1_9(216, 1) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_1_9(217, 5))
            Parameter_array_1_9(217, 1) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_1_9(216, 5))


            Parameter_array_1_9(218, 1) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_1_9(219, 1) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_1_9(220, 5))
            Parameter_array_1_9(220, 1) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_1_9(219, 5))

            Parameter_array_1_9(221, 1) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_1_9(222, 1) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_1_9(223, 5))
            Parameter_array_1_9(223, 1) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_1_9(222, 5))

            Parameter_array_1_9(224, 1) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_1_9(224, 5))
            Parameter_array_1_9(225, 1) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_1_9(226, 1) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_1_9(226, 5))
            Parameter_array_1_9(227, 1) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_1_9(228, 1) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_1_9(229, 1) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_1_9(230, 1) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_1_9(230, 5))
            Parameter_array_1_9(231, 1) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_1_9(231, 5))
            Parameter_array_1_9(232, 1) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_1_9(232, 5))

            Parameter_array_1_9(233, 1) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_1_9(234, 1) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_1_9(234, 5))
            ' The engine speed list uses number 175, and the teeth count at row 236 is scaled like
            ' any spinner.
            Parameter_array_1_9(235, 1) = GetIntegerFromString(frmEngine.cbEngineSpeed.SelectedItem.ToString(), 175)
            Parameter_array_1_9(236, 1) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_1_9(236, 5))

            Parameter_array_1_9(237, 1) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_1_9(238, 1) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_1_9(238, 5))
            Parameter_array_1_9(239, 1) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_1_9(239, 5))
            Parameter_array_1_9(240, 1) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_1_9(240, 5))
            Parameter_array_1_9(241, 1) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_1_9(241, 5))
            Parameter_array_1_9(242, 1) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_1_9(242, 5))

            Parameter_array_1_9(243, 1) = GetIntegerFromString(frmEngine.cbLowBatAction.SelectedItem.ToString(), 157)
            Parameter_array_1_9(244, 1) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_1_9(244, 5))
            Parameter_array_1_9(245, 1) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_1_9(245, 5))
            Parameter_array_1_9(246, 1) = GetIntegerFromString(frmEngine.cbHighBatAction.SelectedItem.ToString(), 157)
            Parameter_array_1_9(247, 1) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_1_9(247, 5))
            Parameter_array_1_9(248, 1) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_1_9(248, 5))

            ' cbCAAction uses list number 153, which differs from the 157 used by the battery
            ' actions just above.
            Parameter_array_1_9(249, 1) = GetIntegerFromString(frmEngine.cbCAAction.SelectedItem.ToString(), 153)
            Parameter_array_1_9(250, 1) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_1_9(250, 5))
            Parameter_array_1_9(251, 1) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_1_9(251, 5))
            Parameter_array_1_9(252, 1) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_1_9(252, 5))
            Parameter_array_1_9(253, 1) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_1_9(254, 1) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_1_9(254, 5))

            ' Maintenance rows 255-259 store the due date as separate day, month and year rows,
            ' each multiplied by its factor. The year product must stay at or below 65535,
            ' otherwise the conversion overflows and the function returns False.
            Parameter_array_1_9(255, 1) = GetIntegerFromString(frmMaintenance.cbMnanceAction.SelectedItem.ToString(), 155)
            Parameter_array_1_9(256, 1) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_1_9(256, 5))
            Parameter_array_1_9(257, 1) = Convert.ToUInt16((frmMaintenance.dpMnanceSerDueDate.Value.Day) * Parameter_array_1_9(257, 5))
            Parameter_array_1_9(258, 1) = Convert.ToUInt16((frmMaintenance.dpMnanceSerDueDate.Value.Month) * Parameter_array_1_9(258, 5))
            Parameter_array_1_9(259, 1) = Convert.ToUInt16((frmMaintenance.dpMnanceSerDueDate.Value.Year) * Parameter_array_1_9(259, 5))

            ' Governor settings fill rows 260 to 286, with three list selections (rows 260, 262
            ' and 268) among scaled spinner values.
            Parameter_array_1_9(260, 1) = GetIntegerFromString(frmGovernor.cbGovActApp.SelectedItem.ToString(), 201)
            Parameter_array_1_9(261, 1) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_1_9(261, 5))

            Parameter_array_1_9(262, 1) = GetIntegerFromString(frmGovernor.cbActDir1.SelectedItem.ToString(), 171)
            Parameter_array_1_9(263, 1) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_1_9(263, 5))
            Parameter_array_1_9(264, 1) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_1_9(264, 5))
            Parameter_array_1_9(265, 1) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_1_9(265, 5))
            Parameter_array_1_9(266, 1) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_1_9(266, 5))
            Parameter_array_1_9(267, 1) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_1_9(267, 5))
            Parameter_array_1_9(268, 1) = GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString(), 202)
            Parameter_array_1_9(269, 1) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_1_9(269, 5))
            Parameter_array_1_9(270, 1) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_1_9(270, 5))
            ' Fractional settings such as PID gains reach the table as integers only through the
            ' column 5 factor; a Kp of 0.35 with a factor of 100 would be stored as 35.
            Parameter_array_1_9(271, 1) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_1_9(271, 5))
            Parameter_array_1_9(272, 1) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_1_9(272, 5))
            Parameter_array_1_9(273, 1) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_1_9(273, 5))
            Parameter_array_1_9(274, 1) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_1_9(274, 5))
            Parameter_array_1_9(275, 1) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_1_9(275, 5))
            Parameter_array_1_9(276, 1) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_1_9(276, 5))
            Parameter_array_1_9(277, 1) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_1_9(277, 5))
            Parameter_array_1_9(278, 1) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_1_9(278, 5))

            Parameter_array_1_9(279, 1) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_1_9(279, 5))
            Parameter_array_1_9(280, 1) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_1_9(280, 5))
            Parameter_array_1_9(281, 1) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_1_9(281, 5))
            Parameter_array_1_9(282, 1) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_1_9(282, 5))
            Parameter_array_1_9(283, 1) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_1_9(283, 5))
            Parameter_array_1_9(284, 1) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_1_9(284, 5))
            Parameter_array_1_9(285, 1) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_1_9(285, 5))
            Parameter_array_1_9(286, 1) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_1_9(286, 5))

            ' Column 0 receives a copy of column 1 for rows 0 to 286 only after every row above
            ' has been written, so an earlier exception leaves column 0 untouched. Row 169 is
            ' copied even when neither radio branch updated it.
            For index = 0 To 286
                Parameter_array_1_9(index, 0) = Parameter_array_1_9(index, 1)
            Next index

            ' Position at which each name is written into its padded string.
            Dim iLCDStringPos As Integer

            ' All nine strings are reset to 20 spaces before any name is placed, so a longer name
            ' from an earlier call cannot leave characters behind.
            For index = 0 To 8
                Aux_Inputs_Strings(index) = "                    "
            Next index

            ' After the reset the length is always 20, so CInt(20/2) is 10 and the next line gives
            ' position 0. Each name therefore starts at the left edge.
            iLCDStringPos = CInt((Aux_Inputs_Strings(0).ToString.Length) / 2)
            iLCDStringPos = 10 - iLCDStringPos
            ' Removing as many spaces as the name has characters and then inserting the name keeps
            ' the string at exactly 20 characters; a 7-character name leaves 13 trailing spaces. A
            ' name longer than 20 makes Remove throw ArgumentOutOfRangeException, and the function
            ' returns False.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(iLCDStringPos, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(iLCDStringPos, DigitalInputs.tbDIAName.Text)

            ' Same steps for input B; slots 0 to 4 take the names of inputs A to E in order.
            iLCDStringPos = CInt((Aux_Inputs_Strings(1).ToString.Length) / 2)
            iLCDStringPos = 10 - iLCDStringPos
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(iLCDStringPos, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(iLCDStringPos, DigitalInputs.tbDIBName.Text)

            iLCDStringPos = CInt((Aux_Inputs_Strings(2).ToString.Length) / 2)
            iLCDStringPos = 10 - iLCDStringPos
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(iLCDStringPos, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(iLCDStringPos, DigitalInputs.tbDICName.Text)

            iLCDStringPos = CInt((Aux_Inputs_Strings(3).ToString.Length) / 2)
            iLCDStringPos = 10 - iLCDStringPos
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(iLCDStringPos, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(iLCDStringPos, DigitalInputs.tbDIDName.Text)

            iLCDStringPos = CInt((Aux_Inputs_Strings(4).ToString.Length) / 2)
            iLCDStringPos = 10 - iLCDStringPos
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(iLCDStringPos, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(iLCDStringPos, DigitalInputs.tbDIEName.Text)

            iLCDStringPos = CInt((Aux_Inputs_Strings(5).ToString.Length) / 2)
            iLCDStringPos = 10 - iLCDStringPos
            ' Slots 5 to 7 take the three names entered on InputSensorCalib: tbDIFName,
            ' tbEngTempDIName and tbDIHName.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(iLCDStringPos, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(iLCDStringPos, InputSensorCalib.tbDIFName.Text)

            iLCDStringPos = CInt((Aux_Inputs_Strings(6).ToString.Length) / 2)
            iLCDStringPos = 10 - iLCDStringPos
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(iLCDStringPos, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(iLCDStringPos, InputSensorCalib.tbEngTempDIName.Text)

            iLCDStringPos = CInt((Aux_Inputs_Strings(7).ToString.Length) / 2)
            iLCDStringPos = 10 - iLCDStringPos
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(iLCDStringPos, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(iLCDStringPos, InputSensorCalib.tbDIHName.Text)

            iLCDStringPos = CInt((Aux_Inputs_Strings(8).ToString.Length) / 2)
            iLCDStringPos = 10 - iLCDStringPos
            ' Slot 8 holds the tbProfileId text, formatted the same way as the input names.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(iLCDStringPos, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(iLCDStringPos, frmModule.tbProfileId.Text)

            ' True means both the table columns and all nine strings are complete.
            Return True
        Catch ex As Exception
            ' The exception details are discarded, so the caller only learns that some step
            ' failed, not which one.
            Return False
        End Try


    End Function
End Module
