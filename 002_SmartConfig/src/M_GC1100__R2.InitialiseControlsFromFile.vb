' Fills the controls of several configuration forms from a parameter set that must already be
' loaded into Parameter_array_1_82, frmMain.DataSet_string and Aux_Inputs_Strings. Each parameter
' is a row of Parameter_array_1_82: column 0 holds its stored integer, and for scaled quantities
' column 5 holds the divisor that turns it into the shown value. Coded choices pass through
' GetStringFromInteger to become combo-box text. Assignments run in a fixed order with no
' rollback, so a failure part-way leaves earlier controls updated and later ones untouched. The
' Boolean result is the caller's only sign of whether every step completed.
Partial Module M_GC1100__R2

    ''' <summary>
    ''' Returns True only when every assignment below runs without throwing, and False as soon as
    ''' any one throws; nothing is logged or shown on failure.
    ''' </summary>
    Public Function InitialiseControlsFromFile_1_82() As Boolean
        Try
            ' The profile id is first read from row 0, column 3 of the first string table. The
            ' assignment from Aux_Inputs_Strings(8) at the end replaces this text, but this read
            ' must still succeed (row and column present, cell convertible to String) or the
            ' method returns False.
            frmModule.tbProfileId.Text = CType(frmMain.DataSet_string.Tables(0).Rows(0)(3), String)
            ' Choice-type parameters pass their stored integer, with a second number, to
            ' GetStringFromInteger, and the returned text is selected in the combo box. The same
            ' second number is reused wherever the same kind of choice appears, for example 7 for
            ' every digital-input source and 166 for every input polarity.
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(Parameter_array_1_82(1, 0), 193)
            ' CheckState takes the stored integer directly as the enum, so 0 gives Unchecked, 1
            ' Checked and 2 Indeterminate; any other value makes the setter throw
            ' InvalidEnumArgumentException, which lands in the Catch.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_1_82(2, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_1_82(3, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_1_82(4, 0)
            ' Taken as a plain number; no column-5 divisor is applied here.
            frmModule.udContrast.Value = Parameter_array_1_82(5, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_1_82(6, 0)
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(Parameter_array_1_82(7, 0), 182)
            ' The slave address is shown through Text, as the integer's decimal string, rather
            ' than through Value.
            frmModule.udMBSlave.Text = Parameter_array_1_82(8, 0).ToString
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(Parameter_array_1_82(9, 0), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(Parameter_array_1_82(10, 0), 198)
            frmModule.cbSchedEnable1.CheckState = Parameter_array_1_82(11, 0)
            frmModule.cbShedOccur1.SelectedItem = GetStringFromInteger(Parameter_array_1_82(12, 0), 200)

            ' Slot 13 is read in two ways. When the occurrence combo now shows "Weekly", slot 13
            ' is a code turned into weekday text; for any other selection it is used as a plain
            ' day-of-month number. The test reads back the combo's selection, so it depends on the
            ' text GetStringFromInteger returned just above.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay1.SelectedItem = GetStringFromInteger(Parameter_array_1_82(13, 0), 199)
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_1_82(13, 0)
            End If

            Dim tmpHrs As Integer = 0
            Dim tmpMins As Integer = 0

            Dim dtfi As New System.Globalization.DateTimeFormatInfo()
            dtfi.TimeSeparator = ":"

            ' The start time is packed as hours * 100 + minutes: 1430 gives 1430 \ 100 = 14 hours
            ' and 1430 Mod 100 = 30 minutes. Integer division keeps the hour whole.
            Dim tpStart As Integer = Parameter_array_1_82(14, 0)
            tmpHrs = tpStart \ 100
            tmpMins = tpStart Mod 100

            ' Only the time of day matters; the date part is always today at midnight plus the two
            ' offsets.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(tmpHrs).AddMinutes(tmpMins)

            Dim tpDuration As Integer = 0
            tpDuration = Parameter_array_1_82(15, 0)
            ' The duration uses the same packing: 245 becomes 2 in the hours control and 45 in the
            ' minutes control.
            frmModule.udSchedDurationHrs1.Value = tpDuration \ 100
            frmModule.udSchedDurationMins1.Value = tpDuration Mod 100

            frmModule.chSchdLoadEn1.CheckState = Parameter_array_1_82(16, 0)
            ' The second schedule repeats the first block's layout in slots 17 to 22, including
            ' the weekly/monthly switch and the hour-minute packing.
            frmModule.cbSchedEnable2.CheckState = Parameter_array_1_82(17, 0)
            frmModule.cbShedOccur2.SelectedItem = GetStringFromInteger(Parameter_array_1_82(18, 0), 200)
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedItem = GetStringFromInteger(Parameter_array_1_82(19, 0), 199)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_1_82(19, 0)
            End If

            Dim tmpHrs2 As Integer = 0
            Dim tmpMins2 As Integer = 0

            Dim dtfi2 As New System.Globalization.DateTimeFormatInfo()
            dtfi2.TimeSeparator = ":"

            ' Same packing as the first schedule: 905 gives 9 hours and 5 minutes.
            Dim tpStart2 As Integer = Parameter_array_1_82(20, 0)
            tmpHrs2 = tpStart2 \ 100
            tmpMins2 = tpStart2 Mod 100

            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(tmpHrs2).AddMinutes(tmpMins2)

            ' tpDuration is reused from the first schedule and simply overwritten with slot 21.
            tpDuration = Parameter_array_1_82(21, 0)
            frmModule.udSchedDurationHrs2.Value = tpDuration \ 100
            frmModule.udSchedDurationMins2.Value = tpDuration Mod 100

            frmModule.chSchdLoadEn2.CheckState = Parameter_array_1_82(22, 0)

            ' Five auxiliary digital inputs follow. Each uses five consecutive slots (source,
            ' polarity, action, activation, delay) from 23 to 47, and a name from string-table
            ' rows 25, 31, 37, 43 and 49. To add or move an input, keep its five slots and its
            ' string row in step.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(23, 0), 7)
            DigitalInputs.tbDIAName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(25)(3), String)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_82(24, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_1_82(25, 0), 157)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_82(26, 0), 55)
            ' Delays are assigned unscaled.
            DigitalInputs.udDIADelay.Value = Parameter_array_1_82(27, 0)
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(28, 0), 7)
            DigitalInputs.tbDIBName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(31)(3), String)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_82(29, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_1_82(30, 0), 157)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_82(31, 0), 55)
            DigitalInputs.udDIBDelay.Value = Parameter_array_1_82(32, 0)
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(33, 0), 7)
            DigitalInputs.tbDICName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(37)(3), String)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_82(34, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_1_82(35, 0), 157)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_82(36, 0), 55)
            DigitalInputs.udDICDelay.Value = Parameter_array_1_82(37, 0)
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(38, 0), 7)
            DigitalInputs.tbDIDName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(43)(3), String)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_82(39, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_1_82(40, 0), 157)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_82(41, 0), 55)
            DigitalInputs.udDIDDelay.Value = Parameter_array_1_82(42, 0)
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(43, 0), 7)
            DigitalInputs.tbDIEName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(49)(3), String)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_82(44, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_1_82(45, 0), 157)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_82(46, 0), 55)
            DigitalInputs.udDIEDelay.Value = Parameter_array_1_82(47, 0)

            ' Sensor parameters are not stored contiguously: slots 48 to 56, 77 to 89 and 110 to
            ' 120 are interleaved in this block. The slot number, not the line order, ties each
            ' control to its parameter.
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(110, 0), 72)
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(48, 0), 70)
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(77, 0), 71)
            ' Same five-field input pattern, using slots 49 to 53 with its name from string row
            ' 56.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(49, 0), 7)
            InputSensorCalib.tbEngTempDIName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(56)(3), String)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_82(50, 0), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(Parameter_array_1_82(51, 0), 157)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_1_82(52, 0), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_1_82(53, 0)
            ' Same pattern again in slots 78 to 82, with its name from string row 86.
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(78, 0), 7)
            InputSensorCalib.tbDIHName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(86)(3), String)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_82(79, 0), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(Parameter_array_1_82(80, 0), 157)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_82(81, 0), 55)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_1_82(82, 0)

            ' Same pattern in slots 111 to 115, with its name from string row 120.
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(111, 0), 7)
            InputSensorCalib.tbDIFName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(120)(3), String)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_82(112, 0), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(Parameter_array_1_82(113, 0), 157)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_1_82(114, 0), 55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_1_82(115, 0)


            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(Parameter_array_1_82(54, 0), 157)
            ' Scaled value: column 0 divided by column 5 as doubles. With 850 stored and a divisor
            ' of 10, the control shows 85. Any value the control refuses throws, so execution
            ' jumps to the Catch and every later control stays as it was.
            InputSensorCalib.udTempThres.Value = CDbl(Parameter_array_1_82(55, 0)) / CDbl(Parameter_array_1_82(55, 5))
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = Parameter_array_1_82(56, 0)
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_1_82(83, 0)
            InputSensorCalib.udFuelShutThresh.Value = CDbl(Parameter_array_1_82(84, 0)) / CDbl(Parameter_array_1_82(84, 5))
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_1_82(85, 0)
            InputSensorCalib.udFuelNotThresh.Value = CDbl(Parameter_array_1_82(86, 0)) / CDbl(Parameter_array_1_82(86, 5))
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_1_82(87, 0)
            InputSensorCalib.udFuelTheftTh.Value = CDbl(Parameter_array_1_82(88, 0)) / CDbl(Parameter_array_1_82(88, 5))
            InputSensorCalib.chFuelCktOpenAlarm.CheckState = Parameter_array_1_82(89, 0)
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_1_82(116, 0)
            InputSensorCalib.udLOPShutDownThreshold.Value = CDbl(Parameter_array_1_82(117, 0)) / CDbl(Parameter_array_1_82(117, 5))
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_1_82(118, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = CDbl(Parameter_array_1_82(119, 0)) / CDbl(Parameter_array_1_82(119, 5))
            InputSensorCalib.chOilAlarm.CheckState = Parameter_array_1_82(120, 0)

            ' Three ten-point calibration curves share this loop, each point an x slot followed by
            ' its y slot. For point ko, oil pressure reads x from 121 + 2*ko and y from the next
            ' slot: ko = 0 uses 121/122, and ko = 9 uses 139/140. Engine temperature uses 57 to 76
            ' and fuel level 90 to 109, which is why the blocks above skip those ranges. Each
            ' textbox array must have at least ten elements.
            For ko As Integer = 0 To 9
                ' x is shown as the raw integer text. y is divided by its own row's column-5
                ' divisor, so only y carries decimals, formatted with the current culture's
                ' separator.
                InputSensorCalib.tbLOPx(ko).Text = Parameter_array_1_82((121 + (2 * ko)), 0).ToString
                InputSensorCalib.tbLOPy(ko).Text = (CDbl(Parameter_array_1_82(122 + (2 * ko), 0)) / CDbl(Parameter_array_1_82(122 + (2 * ko), 5))).ToString
                InputSensorCalib.tbETx(ko).Text = Parameter_array_1_82(57 + (2 * ko), 0).ToString
                InputSensorCalib.tbETy(ko).Text = (CDbl(Parameter_array_1_82(58 + (2 * ko), 0)) / CDbl(Parameter_array_1_82(58 + (2 * ko), 5))).ToString
                InputSensorCalib.tbFLSx(ko).Text = Parameter_array_1_82(90 + (2 * ko), 0).ToString
                InputSensorCalib.tbFLSy(ko).Text = (CDbl(Parameter_array_1_82(91 + (2 * ko), 0)) / CDbl(Parameter_array_1_82(91 + (2 * ko), 5))).ToString
            Next

            ' Six outputs occupy slot pairs 141/142 through 151/152: the odd slot is the source
            ' and the even slot the polarity.
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(141, 0), 93)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(143, 0), 93)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(145, 0), 93)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(147, 0), 93)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(149, 0), 93)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_1_82(151, 0), 93)
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(Parameter_array_1_82(142, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(Parameter_array_1_82(144, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(Parameter_array_1_82(146, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(Parameter_array_1_82(148, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(Parameter_array_1_82(150, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(Parameter_array_1_82(152, 0), 167)

            ' Timer slots 153 to 168 are each scaled by their own divisor. udStopSol reads 163 and
            ' udFailStop reads 162, so the control order differs from the slot order.
            frmTimers.udCrankTime.Value = CDbl(Parameter_array_1_82(153, 0)) / CDbl(Parameter_array_1_82(153, 5))
            frmTimers.udCrankRest.Value = CDbl(Parameter_array_1_82(154, 0)) / CDbl(Parameter_array_1_82(154, 5))
            frmTimers.udStartDelay.Value = CDbl(Parameter_array_1_82(155, 0)) / CDbl(Parameter_array_1_82(155, 5))
            frmTimers.udMonOn.Value = CDbl(Parameter_array_1_82(156, 0)) / CDbl(Parameter_array_1_82(156, 5))
            frmTimers.udMainsTrans.Value = CDbl(Parameter_array_1_82(157, 0)) / CDbl(Parameter_array_1_82(157, 5))
            frmTimers.udGenTrans.Value = CDbl(Parameter_array_1_82(158, 0)) / CDbl(Parameter_array_1_82(158, 5))
            frmTimers.udWarmUpDelay.Value = CDbl(Parameter_array_1_82(159, 0)) / CDbl(Parameter_array_1_82(159, 5))
            frmTimers.udReturnDelay.Value = CDbl(Parameter_array_1_82(160, 0)) / CDbl(Parameter_array_1_82(160, 5))
            frmTimers.udCoolTime.Value = CDbl(Parameter_array_1_82(161, 0)) / CDbl(Parameter_array_1_82(161, 5))
            frmTimers.udStopSol.Value = CDbl(Parameter_array_1_82(163, 0)) / CDbl(Parameter_array_1_82(163, 5))
            frmTimers.udFailStop.Value = CDbl(Parameter_array_1_82(162, 0)) / CDbl(Parameter_array_1_82(162, 5))
            frmTimers.udTransTime.Value = CDbl(Parameter_array_1_82(164, 0)) / CDbl(Parameter_array_1_82(164, 5))
            frmTimers.udPowerSave.Value = CDbl(Parameter_array_1_82(165, 0)) / CDbl(Parameter_array_1_82(165, 5))
            frmTimers.udPageDisplay.Value = CDbl(Parameter_array_1_82(166, 0)) / CDbl(Parameter_array_1_82(166, 5))
            frmTimers.udDeepSleep.Value = CDbl(Parameter_array_1_82(167, 0)) / CDbl(Parameter_array_1_82(167, 5))
            frmTimers.udAudAlarm.Value = CDbl(Parameter_array_1_82(168, 0)) / CDbl(Parameter_array_1_82(168, 5))

            ' Slot 169 drives a pair of radio buttons: any nonzero value checks Yes, zero checks
            ' No. Both are set explicitly, so they never disagree.
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_1_82(169, 0))
            frmGenerator.rbAltFitNo.Checked = Not (Convert.ToBoolean(Parameter_array_1_82(169, 0)))
            ' The stored value becomes a pole count as (value + 1) * 2, so 0 gives "2", 1 gives
            ' "4" and 2 gives "6". The string is selected, so it must match a list item exactly.
            frmGenerator.cbPoles.SelectedItem = Convert.ToString((Parameter_array_1_82(170, 0) + 1) * 2)
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(Parameter_array_1_82(171, 0), 194)
            frmGenerator.udLoadVolt.Value = CDbl(Parameter_array_1_82(172, 0)) / CDbl(Parameter_array_1_82(172, 5))
            frmGenerator.udLoadFreq.Value = CDbl(Parameter_array_1_82(173, 0)) / CDbl(Parameter_array_1_82(173, 5))
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_1_82(174, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_1_82(175, 0), 157)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_1_82(176, 0)
            frmGenerator.chUVShut.CheckState = Parameter_array_1_82(177, 0) 'Undervoltage shutdownenable
            frmGenerator.udUVShutTh.Value = CDbl(Parameter_array_1_82(178, 0)) / CDbl(Parameter_array_1_82(178, 5)) 'Undervoltage shutdown value
            ' Limits are grouped by slot, not by line. Under-voltage uses 177 to 180, over-voltage
            ' 181 to 184, under-frequency 185 to 188 and over-frequency 189 to 192. Each group is
            ' shutdown enable, shutdown threshold, warning enable, warning threshold.
            frmGenerator.chOVShut.CheckState = Parameter_array_1_82(181, 0)
            frmGenerator.udOVShutTh.Value = CDbl(Parameter_array_1_82(182, 0)) / CDbl(Parameter_array_1_82(182, 5))
            frmGenerator.chUVWar.CheckState = Parameter_array_1_82(179, 0)
            frmGenerator.udUVWarTh.Value = CDbl(Parameter_array_1_82(180, 0)) / CDbl(Parameter_array_1_82(180, 5))
            frmGenerator.chOVWar.CheckState = Parameter_array_1_82(183, 0)
            frmGenerator.udOVWarTh.Value = CDbl(Parameter_array_1_82(184, 0)) / CDbl(Parameter_array_1_82(184, 5))
            frmGenerator.chUFShut.CheckState = Parameter_array_1_82(185, 0)
            frmGenerator.udUFShutTh.Value = CDbl(Parameter_array_1_82(186, 0)) / CDbl(Parameter_array_1_82(186, 5))
            frmGenerator.chOFShut.CheckState = Parameter_array_1_82(189, 0)
            frmGenerator.udOFShutTh.Value = CDbl(Parameter_array_1_82(190, 0)) / CDbl(Parameter_array_1_82(190, 5))
            frmGenerator.chUFWar.CheckState = Parameter_array_1_82(187, 0)
            frmGenerator.udUFWarTh.Value = CDbl(Parameter_array_1_82(188, 0)) / CDbl(Parameter_array_1_82(188, 5))
            frmGenerator.chOFWar.CheckState = Parameter_array_1_82(191, 0)
            frmGenerator.udOFWarTh.Value = CDbl(Parameter_array_1_82(192, 0)) / CDbl(Parameter_array_1_82(192, 5))
            frmGenerator.udCTPri.Value = CDbl(Parameter_array_1_82(193, 0)) / CDbl(Parameter_array_1_82(193, 5))
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(Parameter_array_1_82(194, 0), 154)
            frmGenerator.udOCTh.Value = CDbl(Parameter_array_1_82(195, 0)) / CDbl(Parameter_array_1_82(195, 5))
            frmGenerator.udOCDelay.Value = CDbl(Parameter_array_1_82(196, 0)) / CDbl(Parameter_array_1_82(196, 5))
            frmGenerator.udCTCalibFac.Value = CDbl(Parameter_array_1_82(197, 0)) / CDbl(Parameter_array_1_82(197, 5))
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(Parameter_array_1_82(198, 0), 169)
            frmGenerator.udGenRate.Value = CDbl(Parameter_array_1_82(199, 0)) / CDbl(Parameter_array_1_82(199, 5))
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(Parameter_array_1_82(200, 0), 154)
            frmGenerator.udLoadMonTh.Value = CDbl(Parameter_array_1_82(201, 0)) / CDbl(Parameter_array_1_82(201, 5))
            frmGenerator.udOLDelay.Value = CDbl(Parameter_array_1_82(202, 0)) / CDbl(Parameter_array_1_82(202, 5))
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(Parameter_array_1_82(203, 0), 157)
            frmGenerator.udLoadUnbalTh1.Value = CDbl(Parameter_array_1_82(204, 0)) / CDbl(Parameter_array_1_82(204, 5))
            frmGenerator.udLoadUnbalDelay1.Value = CDbl(Parameter_array_1_82(205, 0)) / CDbl(Parameter_array_1_82(205, 5))
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_1_82(206, 0)
            frmGenerator.udExtOLTripThresh.Value = CDbl(Parameter_array_1_82(207, 0)) / CDbl(Parameter_array_1_82(207, 5))

            ' Mains settings occupy slots 208 to 223; each voltage or frequency limit is an enable
            ' followed by trip and return thresholds.
            frmMains.chMainsMonEn.CheckState = Parameter_array_1_82(208, 0)
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(Parameter_array_1_82(209, 0), 194)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_1_82(210, 0)
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_1_82(211, 0), 156)
            frmMains.chUVEnable.CheckState = Parameter_array_1_82(212, 0)
            frmMains.udUVTrip.Value = CDbl(Parameter_array_1_82(213, 0)) / CDbl(Parameter_array_1_82(213, 5))
            frmMains.udUVReturn.Value = CDbl(Parameter_array_1_82(214, 0)) / CDbl(Parameter_array_1_82(214, 5))
            frmMains.chOVEnable.CheckState = Parameter_array_1_82(215, 0)
            frmMains.udOVTrip.Value = CDbl(Parameter_array_1_82(216, 0)) / CDbl(Parameter_array_1_82(216, 5))
            frmMains.udOVReturn.Value = CDbl(Parameter_array_1_82(217, 0)) / CDbl(Parameter_array_1_82(217, 5))
            frmMains.chUFEnable.CheckState = Parameter_array_1_82(218, 0)
            frmMains.udUFTrip.Value = CDbl(Parameter_array_1_82(219, 0)) / CDbl(Parameter_array_1_82(219, 5))
            frmMains.udUFReturn.Value = CDbl(Parameter_array_1_82(220, 0)) / CDbl(Parameter_array_1_82(220, 5))
            frmMains.chOFEnable.CheckState = Parameter_array_1_82(221, 0)
            frmMains.udOFTrip.Value = CDbl(Parameter_array_1_82(222, 0)) / CDbl(Parameter_array_1_82(222, 5))
            frmMains.udOFReturn.Value = CDbl(Parameter_array_1_82(223, 0)) / CDbl(Parameter_array_1_82(223, 5))

            ' These lines omit CDbl, but Visual Basic's / always produces a Double, so they scale
            ' exactly like the CDbl lines; \ would truncate instead.
            frmEngine.udStartAttempts.Value = Parameter_array_1_82(224, 0) / Parameter_array_1_82(224, 5)
            frmEngine.chDisOil.CheckState = Parameter_array_1_82(225, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_1_82(226, 0) / Parameter_array_1_82(226, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_1_82(227, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_1_82(228, 0)
            ' Battery limits use two groups of three slots each (action, threshold, delay): 243 to
            ' 245 for low and 246 to 248 for high.
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_1_82(229, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_1_82(230, 0) / Parameter_array_1_82(230, 5)
            frmEngine.udDisFreq.Value = Parameter_array_1_82(231, 0) / Parameter_array_1_82(231, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_1_82(232, 0) / Parameter_array_1_82(232, 5)
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_1_82(233, 0)
            frmEngine.udChrgAltVoltThresh.Value = CDbl(Parameter_array_1_82(234, 0)) / CDbl(Parameter_array_1_82(234, 5))
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(Parameter_array_1_82(235, 0), 175)
            frmEngine.udTeeth.Value = Parameter_array_1_82(236, 0) / Parameter_array_1_82(236, 5)
            frmEngine.chUSShut.CheckState = Parameter_array_1_82(237, 0)
            frmEngine.udUSShutTh.Value = CDbl(Parameter_array_1_82(238, 0)) / CDbl(Parameter_array_1_82(238, 5))
            frmEngine.udUSShutDelay.Value = CDbl(Parameter_array_1_82(239, 0)) / CDbl(Parameter_array_1_82(239, 5))
            frmEngine.udOSShutTh.Value = CDbl(Parameter_array_1_82(240, 0)) / CDbl(Parameter_array_1_82(240, 5))
            frmEngine.udOSShutDelay.Value = CDbl(Parameter_array_1_82(241, 0)) / CDbl(Parameter_array_1_82(241, 5))
            frmEngine.udOvrSpdLmit2.Value = CDbl(Parameter_array_1_82(242, 0)) / CDbl(Parameter_array_1_82(242, 5))
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(Parameter_array_1_82(243, 0), 157)
            frmEngine.udLowBatTh.Value = CDbl(Parameter_array_1_82(244, 0)) / CDbl(Parameter_array_1_82(244, 5))
            frmEngine.udLowBatDelay.Value = CDbl(Parameter_array_1_82(245, 0)) / CDbl(Parameter_array_1_82(245, 5))
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(Parameter_array_1_82(246, 0), 157)
            frmEngine.udHighBatTh.Value = CDbl(Parameter_array_1_82(247, 0)) / CDbl(Parameter_array_1_82(247, 5))
            frmEngine.udHighBatDelay.Value = CDbl(Parameter_array_1_82(248, 0)) / CDbl(Parameter_array_1_82(248, 5))
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(Parameter_array_1_82(249, 0), 153)
            frmEngine.udCAFailTh.Value = CDbl(Parameter_array_1_82(250, 0)) / CDbl(Parameter_array_1_82(250, 5))
            frmEngine.udCADelay.Value = CDbl(Parameter_array_1_82(251, 0)) / CDbl(Parameter_array_1_82(251, 5))
            ' Slots 252 and 254 are shown unscaled; column 5 is not consulted for them.
            frmEngine.udPHTime.Value = CDbl(Parameter_array_1_82(252, 0))
            frmEngine.chPHTempEn.CheckState = Parameter_array_1_82(253, 0)
            frmEngine.udPHTemp.Value = CDbl(Parameter_array_1_82(254, 0))

            'maintenance, service due date
            Dim DateStr As String
            ' This format info fixes the date order as day, month, year with "/" separators, so
            ' parsing below follows this pattern rather than the machine's culture.
            Dim dtfiMn As New System.Globalization.DateTimeFormatInfo()
            dtfiMn.ShortDatePattern = "dd/MM/yyyy"
            dtfiMn.DateSeparator = "/"

            ' Day, month and year come from slots 257, 258 and 259, joined with "/". For example,
            ' parts 7 and 11 give "7/11/" followed by the year, read as day 7 of month 11. The
            ' string is parsed only after the next two controls are set. A month above 12 or a day
            ' past the month's end makes Convert.ToDateTime throw, returning False with those two
            ' already updated.
            DateStr = CStr(Parameter_array_1_82(257, 0)) + "/" + CStr(Parameter_array_1_82(258, 0)) + "/" + CStr(Parameter_array_1_82(259, 0))
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(Parameter_array_1_82(255, 0), 155)
            frmMaintenance.udMnanceHrsValue.Value = CDbl(Parameter_array_1_82(256, 0)) / CDbl(Parameter_array_1_82(256, 5))
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(DateStr, dtfiMn)

            'Governor
            frmGovernor.cbGovActApp.SelectedItem = GetStringFromInteger(Parameter_array_1_82(260, 0), 201)
            ' Governor parameters run from 260 to 286. Slots 268 and 270 are read out of line
            ' order, and 263 and 269 are used unscaled.
            frmGovernor.udActSpeed1.Value = CDbl(Parameter_array_1_82(261, 0)) / CDbl(Parameter_array_1_82(261, 5))
            frmGovernor.cbActDir1.SelectedItem = GetStringFromInteger(Parameter_array_1_82(262, 0), 171)
            frmGovernor.cbSetSpeedSel1.SelectedItem = GetStringFromInteger(Parameter_array_1_82(268, 0), 202)
            frmGovernor.udCrankBoost1.Value = Parameter_array_1_82(263, 0)
            frmGovernor.udInitLowSpdDelay.Value = CDbl(Parameter_array_1_82(264, 0)) / CDbl(Parameter_array_1_82(264, 5))
            frmGovernor.udInitLowSpd.Value = CDbl(Parameter_array_1_82(265, 0)) / CDbl(Parameter_array_1_82(265, 5))
            frmGovernor.udPidTrigSpd.Value = CDbl(Parameter_array_1_82(266, 0)) / CDbl(Parameter_array_1_82(266, 5))
            frmGovernor.udRampUpTime.Value = CDbl(Parameter_array_1_82(267, 0)) / CDbl(Parameter_array_1_82(267, 5))
            frmGovernor.udGenSetSpeed.Value = CDbl(Parameter_array_1_82(270, 0)) / CDbl(Parameter_array_1_82(270, 5))
            frmGovernor.udDroop1.Value = CDbl(Parameter_array_1_82(269, 0))
            ' PID gains are scaled like the other values: 125 stored with a divisor of 100 shows
            ' 1.25.
            frmGovernor.udGenPIDKp.Value = CDbl(Parameter_array_1_82(271, 0)) / CDbl(Parameter_array_1_82(271, 5))
            frmGovernor.udGenPIDKi.Value = CDbl(Parameter_array_1_82(272, 0)) / CDbl(Parameter_array_1_82(272, 5))
            frmGovernor.udGenPIDKd.Value = CDbl(Parameter_array_1_82(273, 0)) / CDbl(Parameter_array_1_82(273, 5))
            frmGovernor.udGenDither.Value = CDbl(Parameter_array_1_82(274, 0)) / CDbl(Parameter_array_1_82(274, 5))
            frmGovernor.udGenGSTrigger.Value = CDbl(Parameter_array_1_82(275, 0)) / CDbl(Parameter_array_1_82(275, 5))
            frmGovernor.udGenLoadFact.Value = CDbl(Parameter_array_1_82(276, 0)) / CDbl(Parameter_array_1_82(276, 5))
            frmGovernor.udGenUnloadFact.Value = CDbl(Parameter_array_1_82(277, 0)) / CDbl(Parameter_array_1_82(277, 5))
            ' The engine block in slots 278 to 285 mirrors the generator block in 270 to 277 one
            ' for one, from set speed through unload factor.
            frmGovernor.udEngSetSpeed.Value = CDbl(Parameter_array_1_82(278, 0)) / CDbl(Parameter_array_1_82(278, 5))
            frmGovernor.udEngPIDKp.Value = CDbl(Parameter_array_1_82(279, 0)) / CDbl(Parameter_array_1_82(279, 5))
            frmGovernor.udEngPIDKi.Value = CDbl(Parameter_array_1_82(280, 0)) / CDbl(Parameter_array_1_82(280, 5))
            frmGovernor.udEngPIDKd.Value = CDbl(Parameter_array_1_82(281, 0)) / CDbl(Parameter_array_1_82(281, 5))
            frmGovernor.udEngDither.Value = CDbl(Parameter_array_1_82(282, 0)) / CDbl(Parameter_array_1_82(282, 5))
            frmGovernor.udEngGSTrigger.Value = CDbl(Parameter_array_1_82(283, 0)) / CDbl(Parameter_array_1_82(283, 5))
            frmGovernor.udEngLoadFact.Value = CDbl(Parameter_array_1_82(284, 0)) / CDbl(Parameter_array_1_82(284, 5))
            frmGovernor.udEngUnloadFact.Value = CDbl(Parameter_array_1_82(285, 0)) / CDbl(Parameter_array_1_82(285, 5))

            'Run
            frmGovernor.udRunSteps.Value = CDbl(Parameter_array_1_82(286, 0)) / CDbl(Parameter_array_1_82(286, 5))

            ' The name fields set from the string table earlier are overwritten here, so these
            ' values are what finally shows. Indexes 0 to 4 feed the five digital inputs, 5 DIF, 6
            ' the engine temperature input, 7 DIH and 8 the profile id. TrimEnd(Nothing) strips
            ' trailing white-space, so "Fuel   " becomes "Fuel". A Nothing element makes ToString
            ' throw, returning False with everything above already set.
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd(Nothing)
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd(Nothing)
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd(Nothing)
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd(Nothing)
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd(Nothing)
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd(Nothing)
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd(Nothing)
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd(Nothing)
            ' This is the last assignment; it replaces the profile id read from the string table
            ' at the start.
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(8).ToString.TrimEnd(Nothing)


        Catch ex As Exception
            ' Any exception from a lookup, conversion or control setter ends here. It is discarded
            ' and no control is reset, so after False the forms can show a mix of new and previous
            ' values.
            Return False
        End Try

        ' Reached only when every assignment above completed without throwing.
        Return True


    End Function



End Module
