' Copies one stored parameter set onto the controls of the module, input, sensor, output, timer,
' generator, mains, engine, maintenance and governor forms. The values come from
' Parameter_array_1_22, Aux_Inputs_Strings and frmMain.DataSet_string. Column 0 of each array row
' holds the stored value, and for most numeric fields column 5 holds a divisor that turns the
' stored integer into the value shown. Coded values are turned into combo box text by
' GetStringFromInteger. Data only flows from the arrays to the forms, so the arrays must be filled
' before this runs, and nothing is written back.
Partial Module M_GC1200__R2

    ''' <summary>
    ''' Sets the controls one after another inside a single Try. If any statement throws, the method
    ''' returns False at that point. Controls assigned before the failing statement keep their new
    ''' values, and the ones after it keep whatever they held before. True is returned only when
    ''' every assignment has run.
    ''' </summary>
    Public Function InitialiseControlsFromFile_1_22() As Boolean

        Try

            ' Needs table 0 of DataSet_string to have row 0, or the whole load fails here. The
            ' value is only provisional, because the profile id box is assigned again from
            ' Aux_Inputs_Strings(8) at the end.
            frmModule.tbProfileId.Text = frmMain.DataSet_string.Tables.Item(0).Rows(0).Item(3)
            ' Every GetStringFromInteger call passes the stored code and a second number, and the
            ' returned text is chosen as the combo item. Each combo box must therefore contain
            ' that exact text for the selection to match.
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(Parameter_array_1_22(1, 0), 193)
            ' An integer assigned to CheckState follows the enum values: 0 is unchecked, 1 is
            ' checked and 2 is indeterminate. Any other stored number throws and ends the load
            ' with False.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_1_22(2, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_1_22(3, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_1_22(4, 0)
            ' Contrast is shown as the raw stored integer with no column 5 scaling. It must lie
            ' inside the up-down control's Minimum..Maximum range or the assignment throws.
            frmModule.udContrast.Value = Parameter_array_1_22(5, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_1_22(6, 0)
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(Parameter_array_1_22(7, 0), 182)

            ' The slave address goes in through Text as the decimal string of the stored value,
            ' not through Value.
            frmModule.udMBSlave.Text = Parameter_array_1_22(8, 0).ToString

            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(Parameter_array_1_22(9, 0), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(Parameter_array_1_22(10, 0), 198)

            frmModule.cbSchedEnable1.CheckState = Parameter_array_1_22(11, 0)
            ' The occurrence must be selected before field 13 is read, because the branch below
            ' tests this selection to decide how field 13 is read.
            frmModule.cbShedOccur1.SelectedItem = GetStringFromInteger(Parameter_array_1_22(12, 0), 200)
            ' When the occurrence is "Weekly", field 13 is a code turned into a weekday name. For
            ' any other selection the same field is used directly as a day-of-month number.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay1.SelectedItem = GetStringFromInteger(Parameter_array_1_22(13, 0), 199) ' WEEK DAY
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_1_22(13, 0) ' MONTH DAY
            End If
            'Put your time from back end to your front end control, NO MATTER manual or AUTO
            Dim TimeHrs1 As Integer = 0
            Dim TimeMin1 As Integer = 0
            Dim myTimeFormat1 As New System.Globalization.DateTimeFormatInfo
            myTimeFormat1.TimeSeparator = ":"

            ' The start time is packed as hours times 100 plus minutes. For example, 1430 gives
            ' 1430 \ 100 = 14 hours and 1430 Mod 100 = 30 minutes.
            Dim SchedulerStartTime1 = Parameter_array_1_22(14, 0)
            TimeHrs1 = SchedulerStartTime1 \ 100
            TimeMin1 = SchedulerStartTime1 Mod 100
            ' Only the time of day matters in this picker, so the hours and minutes are added to
            ' midnight of the current date. For example, 1430 shows as 14:30 today.
            frmModule.dtpSchedulerStartTime1.Value = Today().AddHours(TimeHrs1).AddMinutes(TimeMin1)

            Dim HrsPart1 As Integer = 0
            Dim MinPart1 As Integer = 0
            HrsPart1 = 0
            MinPart1 = 0

            ' The duration uses the same hours*100+minutes packing. For example, 130 becomes 1
            ' hour in the hours box and 30 in the minutes box.
            Dim Schedu1DurationHrsMins = Parameter_array_1_22(15, 0)

            HrsPart1 = Schedu1DurationHrsMins \ 100

            MinPart1 = Schedu1DurationHrsMins Mod 100

            ' Each part must fit its up-down control's range, or the assignment throws and the
            ' load stops.
            frmModule.udSchedDurationHrs1.Value = HrsPart1
            frmModule.udSchedDurationMins1.Value = MinPart1
            frmModule.chSchdLoadEn1.CheckState = Parameter_array_1_22(16, 0)

            ' Schedule 2 is laid out field for field like schedule 1, six indices further on
            ' (17–22 instead of 11–16).
            frmModule.cbSchedEnable2.CheckState = Parameter_array_1_22(17, 0)
            frmModule.cbShedOccur2.SelectedItem = GetStringFromInteger(Parameter_array_1_22(18, 0), 200)
            ' As for schedule 1, the occurrence chosen on the line above decides whether field 19
            ' is a weekday code or a month day.
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedItem = GetStringFromInteger(Parameter_array_1_22(19, 0), 199)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_1_22(19, 0)
            End If
            'Put your time FROM BACK END to your front end control, NO MATTER manual or AUTO
            Dim TimeHrs2 As Integer = 0
            Dim TimeMin2 As Integer = 0
            Dim myTimeFormat2 As New System.Globalization.DateTimeFormatInfo
            myTimeFormat2.TimeSeparator = ":"

            ' Decoded like schedule 1: for example, 0915 stored as 915 gives 9 hours and 15
            ' minutes.
            Dim SchedulerStartTime2 = Parameter_array_1_22(20, 0)

            TimeHrs2 = SchedulerStartTime2 \ 100
            TimeMin2 = SchedulerStartTime2 Mod 100

            frmModule.dtpSchedulerStartTime2.Value = Today().AddHours(TimeHrs2).AddMinutes(TimeMin2)

            Dim Schedu2DurationHrsMins = Parameter_array_1_22(21, 0)

            ' Integer division and Mod split the packed duration. For example, 245 gives 2 hours
            ' and 45 minutes.
            Dim HrsPart2 As Integer = Schedu2DurationHrsMins \ 100
            Dim MinPart2 As Integer = Schedu2DurationHrsMins Mod 100

            frmModule.udSchedDurationHrs2.Value = HrsPart2
            frmModule.udSchedDurationMins2.Value = MinPart2
            frmModule.chSchdLoadEn2.CheckState = Parameter_array_1_22(22, 0)


            ' #################################################################################
            ' DI A-E
            ' #################################################################################


            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(23, 0), 3)
            ' Each digital input uses five consecutive array fields (23–27 for A, 28–32 for B, and
            ' so on), while its name row steps by six (25, 31, 37, 43, 49). Later in this method,
            ' all five names are replaced from Aux_Inputs_Strings. These rows still have to exist,
            ' or the load fails.
            DigitalInputs.tbDIAName.Text = frmMain.DataSet_string.Tables(0).Rows(25).Item(3)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_22(24, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_1_22(25, 0), 157)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_22(26, 0), 55)
            ' The delay is assigned unscaled, as are the other input delays below.
            DigitalInputs.udDIADelay.Value = Parameter_array_1_22(27, 0)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(28, 0), 3)
            DigitalInputs.tbDIBName.Text = frmMain.DataSet_string.Tables(0).Rows(31).Item(3)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_22(29, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_1_22(30, 0), 157)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_22(31, 0), 55)
            DigitalInputs.udDIBDelay.Value = Parameter_array_1_22(32, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(33, 0), 3)
            DigitalInputs.tbDICName.Text = frmMain.DataSet_string.Tables(0).Rows(37).Item(3)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_22(34, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_1_22(35, 0), 157)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_22(36, 0), 55)
            DigitalInputs.udDICDelay.Value = Parameter_array_1_22(37, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(38, 0), 3)
            DigitalInputs.tbDIDName.Text = frmMain.DataSet_string.Tables(0).Rows(43).Item(3)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_22(39, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_1_22(40, 0), 157)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_22(41, 0), 55)
            DigitalInputs.udDIDDelay.Value = Parameter_array_1_22(42, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(43, 0), 3)
            DigitalInputs.tbDIEName.Text = frmMain.DataSet_string.Tables(0).Rows(49).Item(3)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_22(44, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_1_22(45, 0), 157)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_22(46, 0), 55)
            DigitalInputs.udDIEDelay.Value = Parameter_array_1_22(47, 0)

            ' #################################################################################
            ' ENGINE TEMP
            ' #################################################################################

            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(110, 0), 72)

            ' The source selections are read out of index order: 110 was read just above, then 48
            ' and 77 here. The mapping from field to control depends on the index, not on the
            ' order of the statements.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(48, 0), 70)
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(77, 0), 71)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(49, 0), 3)

            ' This name is replaced later by Aux_Inputs_Strings(6). Row 56 only has to exist.
            InputSensorCalib.tbEngTempDIName.Text = frmMain.DataSet_string.Tables(0).Rows(56).Item(3)

            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_22(50, 0), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(Parameter_array_1_22(51, 0), 157)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_1_22(52, 0), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_1_22(53, 0)


            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(78, 0), 3)

            ' This name is replaced later by Aux_Inputs_Strings(7). Row 86 only has to exist.
            InputSensorCalib.tbDIHName.Text = frmMain.DataSet_string.Tables(0).Rows(86).Item(3)

            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_22(79, 0), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(Parameter_array_1_22(80, 0), 157)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_22(81, 0), 55)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_1_22(82, 0)

            ' #################################################################################
            ' OIL PRESSURE
            ' #################################################################################
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(111, 0), 3)
            ' This name is replaced later by Aux_Inputs_Strings(5). Row 120 only has to exist.
            InputSensorCalib.tbDIFName.Text = frmMain.DataSet_string.Tables(0).Rows(120).Item(3)

            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_22(112, 0), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(Parameter_array_1_22(113, 0), 157)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_1_22(114, 0), 55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_1_22(115, 0)

            '#################################################################################
            ' THRESHOLDS
            ' #################################################################################
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(Parameter_array_1_22(54, 0), 157)

            ' Scaled fields divide the stored value by its column 5 divisor. For example, a stored
            ' 955 with a divisor of 10 shows as 95.5. A divisor of 0 gives an infinite or NaN
            ' Double, which cannot become a Decimal, so the assignment throws.
            InputSensorCalib.udTempThres.Value = Parameter_array_1_22(55, 0) / Parameter_array_1_22(55, 5)
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = Parameter_array_1_22(56, 0)


            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_1_22(83, 0)

            ' Fuel thresholds sit at even indices 84, 86 and 88, each right after its enable flag
            ' at 83, 85 and 87.
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_1_22(84, 0) / Parameter_array_1_22(84, 5)

            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_1_22(85, 0)

            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_1_22(86, 0) / Parameter_array_1_22(86, 5)

            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_1_22(87, 0)

            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_1_22(88, 0) / Parameter_array_1_22(88, 5)

            InputSensorCalib.chFuelCktOpenAlarm.CheckState = Parameter_array_1_22(89, 0)

            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_1_22(116, 0)
            ' Oil pressure shutdown and warning follow the same enable-then-threshold pattern at
            ' 116/117 and 118/119.
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_1_22(117, 0) / Parameter_array_1_22(117, 5)

            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_1_22(118, 0)

            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_1_22(119, 0) / Parameter_array_1_22(119, 5)

            InputSensorCalib.chOilAlarm.CheckState = Parameter_array_1_22(120, 0)
            ' #################################################################################
            ' SENSOR CURVES
            ' #################################################################################
            For i = 0 To 9
                ' tbLOPx and the other curve collections are indexed 0..9, matching the loop
                ' bounds. A collection with fewer than ten boxes throws here.
                InputSensorCalib.tbLOPx(i).Text = Parameter_array_1_22(121 + (2 * i), 0).ToString
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array_1_22(122 + (2 * i), 0) / Parameter_array_1_22(122 + (2 * i), 5)).ToString

                InputSensorCalib.tbETx(i).Text = Parameter_array_1_22(57 + (2 * i), 0).ToString
                InputSensorCalib.tbETy(i).Text = (Parameter_array_1_22(58 + (2 * i), 0) / Parameter_array_1_22(58 + (2 * i), 5)).ToString

                InputSensorCalib.tbFLSx(i).Text = Parameter_array_1_22(90 + (2 * i), 0).ToString
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array_1_22(91 + (2 * i), 0) / Parameter_array_1_22(91 + (2 * i), 5)).ToString
            Next i

            ' #################################################################################
            ' DIGITAL OUTPUT A-F 141 - 152
            ' #################################################################################

            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(141, 0), 93)
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(143, 0), 93)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(145, 0), 93)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(147, 0), 93)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(149, 0), 93)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_1_22(151, 0), 93)

            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(Parameter_array_1_22(142, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(Parameter_array_1_22(144, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(Parameter_array_1_22(146, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(Parameter_array_1_22(148, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(Parameter_array_1_22(150, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(Parameter_array_1_22(152, 0), 167)

            ' #################################################################################
            ' GROUP TIMERS 153 - 168
            ' #################################################################################

            frmTimers.udCrankTime.Value = Parameter_array_1_22(153, 0) / Parameter_array_1_22(153, 5)
            frmTimers.udCrankRest.Value = Parameter_array_1_22(154, 0) / Parameter_array_1_22(154, 5)
            frmTimers.udStartDelay.Value = Parameter_array_1_22(155, 0) / Parameter_array_1_22(155, 5)
            frmTimers.udMonOn.Value = Parameter_array_1_22(156, 0) / Parameter_array_1_22(156, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_1_22(157, 0) / Parameter_array_1_22(157, 5)
            frmTimers.udGenTrans.Value = Parameter_array_1_22(158, 0) / Parameter_array_1_22(158, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_1_22(159, 0) / Parameter_array_1_22(159, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_1_22(160, 0) / Parameter_array_1_22(160, 5)
            frmTimers.udCoolTime.Value = Parameter_array_1_22(161, 0) / Parameter_array_1_22(161, 5)
            ' Stop solenoid reads 163 and fail-to-stop reads 162. Index order and statement order
            ' differ here, so keep the index with its control when reordering.
            frmTimers.udStopSol.Value = Parameter_array_1_22(163, 0) / Parameter_array_1_22(163, 5)
            frmTimers.udFailStop.Value = Parameter_array_1_22(162, 0) / Parameter_array_1_22(162, 5)
            frmTimers.udTransTime.Value = Parameter_array_1_22(164, 0) / Parameter_array_1_22(164, 5)
            frmTimers.udPowerSave.Value = Parameter_array_1_22(165, 0) / Parameter_array_1_22(165, 5)
            frmTimers.udPageDisplay.Value = Parameter_array_1_22(166, 0) / Parameter_array_1_22(166, 5)
            frmTimers.udDeepSleep.Value = Parameter_array_1_22(167, 0) / Parameter_array_1_22(167, 5)
            frmTimers.udAudAlarm.Value = Parameter_array_1_22(168, 0) / Parameter_array_1_22(168, 5)


            ' #################################################################################
            ' GROUP GENERATOR 169 - 207
            ' #################################################################################

            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_1_22(169, 0))
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_1_22(169, 0))

            ' The pole count is stored as an index starting at 0. For example, 0 becomes "2", 1
            ' becomes "4" and 2 becomes "6", and that text must match a combo item.
            frmGenerator.cbPoles.SelectedItem = Convert.ToString((Parameter_array_1_22(170, 0) + 1) * 2)

            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(Parameter_array_1_22(171, 0), 194)
            frmGenerator.udLoadVolt.Value = Parameter_array_1_22(172, 0) / Parameter_array_1_22(172, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_1_22(173, 0) / Parameter_array_1_22(173, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_1_22(174, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_1_22(175, 0), 157)
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_1_22(176, 0)
            ' Voltage and frequency limits are stored in blocks of enable/threshold pairs:
            ' under-voltage shutdown 177/178, under-voltage warning 179/180, over-voltage shutdown
            ' 181/182 and over-voltage warning 183/184. Frequency uses the same layout at 185–192.
            ' The statements here pair shutdown lines before warning lines, so they do not follow
            ' index order.
            frmGenerator.chUVShut.CheckState = Parameter_array_1_22(177, 0)
            frmGenerator.udUVShutTh.Value = Parameter_array_1_22(178, 0) / Parameter_array_1_22(178, 5)
            frmGenerator.chOVShut.CheckState = Parameter_array_1_22(181, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_1_22(182, 0) / Parameter_array_1_22(182, 5)
            frmGenerator.chUVWar.CheckState = Parameter_array_1_22(179, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_1_22(180, 0) / Parameter_array_1_22(180, 5)
            frmGenerator.chOVWar.CheckState = Parameter_array_1_22(183, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_1_22(184, 0) / Parameter_array_1_22(184, 5)
            frmGenerator.chUFShut.CheckState = Parameter_array_1_22(185, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_1_22(186, 0) / Parameter_array_1_22(186, 5)
            frmGenerator.chOFShut.CheckState = Parameter_array_1_22(189, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_1_22(190, 0) / Parameter_array_1_22(190, 5)
            frmGenerator.chUFWar.CheckState = Parameter_array_1_22(187, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_1_22(188, 0) / Parameter_array_1_22(188, 5)
            frmGenerator.chOFWar.CheckState = Parameter_array_1_22(191, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_1_22(192, 0) / Parameter_array_1_22(192, 5)
            frmGenerator.udCTPri.Value = Parameter_array_1_22(193, 0) / Parameter_array_1_22(193, 5)
            ' Overcurrent and overload share the second GetStringFromInteger argument 154. The
            ' other action combos in this group pass 157.
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(Parameter_array_1_22(194, 0), 154)
            frmGenerator.udOCTh.Value = Parameter_array_1_22(195, 0) / Parameter_array_1_22(195, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_1_22(196, 0) / Parameter_array_1_22(196, 5)
            frmGenerator.udCTCalibFac.Value = Parameter_array_1_22(197, 0) / Parameter_array_1_22(197, 5)
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(Parameter_array_1_22(198, 0), 169)
            frmGenerator.udGenRate.Value = Parameter_array_1_22(199, 0) / Parameter_array_1_22(199, 5)
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(Parameter_array_1_22(200, 0), 154)
            frmGenerator.udLoadMonTh.Value = Parameter_array_1_22(201, 0) / Parameter_array_1_22(201, 5)
            frmGenerator.udOLDelay.Value = Parameter_array_1_22(202, 0) / Parameter_array_1_22(202, 5)
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(Parameter_array_1_22(203, 0), 157)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_1_22(204, 0) / Parameter_array_1_22(204, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_1_22(205, 0) / Parameter_array_1_22(205, 5)
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_1_22(206, 0)
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_1_22(207, 0) / Parameter_array_1_22(207, 5)

            ' #################################################################################
            ' GROUP MAINS 208 - 223
            ' #################################################################################

            frmMains.chMainsMonEn.CheckState = Parameter_array_1_22(208, 0)
            ' The mains system uses the same second argument, 194, as the generator AC system,
            ' while its phase rotation action passes 156.
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(Parameter_array_1_22(209, 0), 194)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_1_22(210, 0)
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_1_22(211, 0), 156)
            frmMains.chUVEnable.CheckState = Parameter_array_1_22(212, 0)
            ' Each mains check has an enable flag followed by a scaled trip value and a scaled
            ' return value. For example, under-voltage uses 212, 213 and 214.
            frmMains.udUVTrip.Value = Parameter_array_1_22(213, 0) / Parameter_array_1_22(213, 5)
            frmMains.udUVReturn.Value = Parameter_array_1_22(214, 0) / Parameter_array_1_22(214, 5)
            frmMains.chOVEnable.CheckState = Parameter_array_1_22(215, 0)
            frmMains.udOVTrip.Value = Parameter_array_1_22(216, 0) / Parameter_array_1_22(216, 5)
            frmMains.udOVReturn.Value = Parameter_array_1_22(217, 0) / Parameter_array_1_22(217, 5)
            frmMains.chUFEnable.CheckState = Parameter_array_1_22(218, 0)
            frmMains.udUFTrip.Value = Parameter_array_1_22(219, 0) / Parameter_array_1_22(219, 5)
            frmMains.udUFReturn.Value = Parameter_array_1_22(220, 0) / Parameter_array_1_22(220, 5)
            frmMains.chOFEnable.CheckState = Parameter_array_1_22(221, 0)
            frmMains.udOFTrip.Value = Parameter_array_1_22(222, 0) / Parameter_array_1_22(222, 5)
            frmMains.udOFReturn.Value = Parameter_array_1_22(223, 0) / Parameter_array_1_22(223, 5)

            ' #################################################################################
            ' GROUP ENGINE 224 - 254
            ' #################################################################################

            frmEngine.udStartAttempts.Value = Parameter_array_1_22(224, 0) / Parameter_array_1_22(224, 5)
            frmEngine.chDisOil.CheckState = Parameter_array_1_22(225, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_1_22(226, 0) / Parameter_array_1_22(226, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_1_22(227, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_1_22(228, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_1_22(229, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_1_22(230, 0) / Parameter_array_1_22(230, 5)
            frmEngine.udDisFreq.Value = Parameter_array_1_22(231, 0) / Parameter_array_1_22(231, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_1_22(232, 0) / Parameter_array_1_22(232, 5)
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_1_22(233, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_1_22(234, 0) / Parameter_array_1_22(234, 5)
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(Parameter_array_1_22(235, 0), 175)
            frmEngine.udTeeth.Value = Parameter_array_1_22(236, 0) / Parameter_array_1_22(236, 5)
            frmEngine.chUSShut.CheckState = Parameter_array_1_22(237, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_1_22(238, 0) / Parameter_array_1_22(238, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_1_22(239, 0) / Parameter_array_1_22(239, 5)
            frmEngine.udOSShutTh.Value = Parameter_array_1_22(240, 0) / Parameter_array_1_22(240, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_1_22(241, 0) / Parameter_array_1_22(241, 5)
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_1_22(242, 0) / Parameter_array_1_22(242, 5)
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(Parameter_array_1_22(243, 0), 157)
            frmEngine.udLowBatTh.Value = Parameter_array_1_22(244, 0) / Parameter_array_1_22(244, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_1_22(245, 0) / Parameter_array_1_22(245, 5)
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(Parameter_array_1_22(246, 0), 157)
            frmEngine.udHighBatTh.Value = Parameter_array_1_22(247, 0) / Parameter_array_1_22(247, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_1_22(248, 0) / Parameter_array_1_22(248, 5)
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(Parameter_array_1_22(249, 0), 153)
            frmEngine.udCAFailTh.Value = Parameter_array_1_22(250, 0) / Parameter_array_1_22(250, 5)
            frmEngine.udCADelay.Value = Parameter_array_1_22(251, 0) / Parameter_array_1_22(251, 5)
            ' The preheat time and the preheat temperature are shown unscaled. Only these two
            ' fields in the engine group skip the divisor.
            frmEngine.udPHTime.Value = Parameter_array_1_22(252, 0)
            frmEngine.chPHTempEn.CheckState = Parameter_array_1_22(253, 0)
            frmEngine.udPHTemp.Value = Parameter_array_1_22(254, 0)

            ' #################################################################################
            ' GROUP MAINTENANCE 255 - 259
            ' #################################################################################

            Dim myMnanceFormatian As New System.Globalization.DateTimeFormatInfo
            ' The pattern puts day before month when the joined string is parsed. Fields 257, 258
            ' and 259 are therefore read as day, month and year, in that order.
            myMnanceFormatian.ShortDatePattern = "dd/MM/yyyy"
            myMnanceFormatian.DateSeparator = "/"

            ' The three stored numbers are joined with "/" into one date string. Single-digit days
            ' or months are not zero-padded.
            Dim MnanceValue = Parameter_array_1_22(257, 0) & "/" & Parameter_array_1_22(258, 0) & "/" & Parameter_array_1_22(259, 0)

            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(Parameter_array_1_22(255, 0), 155)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_1_22(256, 0) / Parameter_array_1_22(256, 5)
            ' An impossible combination, such as a month above 12, makes ToDateTime throw, and the
            ' load ends with False.
            frmMaintenance.dpMnanceSerDueDate.Value = System.Convert.ToDateTime(MnanceValue, myMnanceFormatian)

            ' The governor fields are not in index order either. Set-speed selection reads 268,
            ' droop reads 269 and the generator set speed reads 270, and they appear between
            ' fields 267 and 271.
            frmGovernor.cbGovActApp.SelectedItem = GetStringFromInteger(Parameter_array_1_22(260, 0), 201)
            frmGovernor.udActSpeed1.Value = Parameter_array_1_22(261, 0) / Parameter_array_1_22(261, 5)
            frmGovernor.cbActDir1.SelectedItem = GetStringFromInteger(Parameter_array_1_22(262, 0), 171)
            frmGovernor.cbSetSpeedSel1.SelectedItem = GetStringFromInteger(Parameter_array_1_22(268, 0), 202)
            ' Crank boost and droop are assigned unscaled, unlike the other governor values.
            frmGovernor.udCrankBoost1.Value = Parameter_array_1_22(263, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_1_22(264, 0) / Parameter_array_1_22(264, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_1_22(265, 0) / Parameter_array_1_22(265, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_1_22(266, 0) / Parameter_array_1_22(266, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_1_22(267, 0) / Parameter_array_1_22(267, 5)
            frmGovernor.udGenSetSpeed.Value = Parameter_array_1_22(270, 0) / Parameter_array_1_22(270, 5)
            frmGovernor.udDroop1.Value = Parameter_array_1_22(269, 0)
            frmGovernor.udGenPIDKp.Value = Parameter_array_1_22(271, 0) / Parameter_array_1_22(271, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_1_22(272, 0) / Parameter_array_1_22(272, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_1_22(273, 0) / Parameter_array_1_22(273, 5)
            frmGovernor.udGenDither.Value = Parameter_array_1_22(274, 0) / Parameter_array_1_22(274, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_1_22(275, 0) / Parameter_array_1_22(275, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_1_22(276, 0) / Parameter_array_1_22(276, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_1_22(277, 0) / Parameter_array_1_22(277, 5)
            frmGovernor.udEngSetSpeed.Value = Parameter_array_1_22(278, 0) / Parameter_array_1_22(278, 5)
            frmGovernor.udEngPIDKp.Value = Parameter_array_1_22(279, 0) / Parameter_array_1_22(279, 5)
            frmGovernor.udEngPIDKi.Value = Parameter_array_1_22(280, 0) / Parameter_array_1_22(280, 5)
            frmGovernor.udEngPIDKd.Value = Parameter_array_1_22(281, 0) / Parameter_array_1_22(281, 5)
            frmGovernor.udEngDither.Value = Parameter_array_1_22(282, 0) / Parameter_array_1_22(282, 5)
            frmGovernor.udEngGSTrigger.Value = Parameter_array_1_22(283, 0) / Parameter_array_1_22(283, 5)
            frmGovernor.udEngLoadFact.Value = Parameter_array_1_22(284, 0) / Parameter_array_1_22(284, 5)
            frmGovernor.udEngUnloadFact.Value = Parameter_array_1_22(285, 0) / Parameter_array_1_22(285, 5)
            frmGovernor.udRunSteps.Value = Parameter_array_1_22(286, 0) / Parameter_array_1_22(286, 5)


            ' ================================================================================================================================================
            ' DiA - DiE
            ' ================================================================================================================================================

            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()

            ' ================================================================================================================================================
            ' Oil Pressure Resistive (Type 6)
            ' ================================================================================================================================================

            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()

            ' ================================================================================================================================================
            ' Engine Temperature Digital
            ' ================================================================================================================================================

            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()

            ' ================================================================================================================================================
            ' Digital Input H
            ' ================================================================================================================================================

            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()

            ' ================================================================================================================================================
            ' READ DISPLAY SETTINGS
            ' ================================================================================================================================================

            frmModule.tbProfileId.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()

        Catch ex As Exception
            ' Any failure above lands here, including a missing row, a bad cast, an out-of-range
            ' control value or an unparsable date. The caller learns only that the load stopped,
            ' not where.
            Return False
        End Try

        ' Reached only when every control assignment above completed without an exception.
        Return True

    End Function
End Module
