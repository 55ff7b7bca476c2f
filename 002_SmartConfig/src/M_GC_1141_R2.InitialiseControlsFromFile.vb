' Loads configuration values from Parameter_array_1_92 and two string sources into the controls of
' several forms once a file has been read. Each parameter row holds its raw integer in column 0.
' Numeric settings shown as decimals divide that raw value by column 5 of the same row. Enumerated
' settings go through GetStringFromInteger into combo box text, and flags go straight into
' CheckState. The arrays must already be filled; the function only reads them and writes control
' properties. Name texts are written twice, first from frmMain.DataSet_string and then at the end
' from Aux_Inputs_Strings, so the second source wins whenever the method runs to completion.
Imports System.IO
Imports System.IO.Ports
Imports System.Security.Permissions
Imports System.IO.Directory
Imports System.Reflection
Imports System.Globalization

Partial Module M_GC_1141_R2

#Region "Initialisation after read from file"

    ''' <summary>
    ''' Returns True only when every control assignment below completes. The single Try covers the
    ''' whole body, so the first exception from any conversion, lookup or control setter jumps to
    ''' the Catch and returns False. Controls already written are not undone, so a caller seeing
    ''' False cannot tell how far the load got.
    ''' </summary>
    Function InitialiseControlsFromFile_1_92() As Boolean

        Try
            ' The profile id comes from column 3 of row 0 in the first table of
            ' frmMain.DataSet_string. The last statement of this method writes this text box again
            ' from Aux_Inputs_Strings(8), so this value stays visible only if the method fails
            ' before the end.
            frmModule.tbProfileId.Text = CType(frmMain.DataSet_string.Tables(0).Rows(0).Item(3), String)

            ' Enumerated settings pass the raw integer to GetStringFromInteger, and its second
            ' argument picks the string set. The returned text goes to SelectedItem so the combo
            ' shows the matching entry. Controls of one kind reuse the same set, for example 7 for
            ' every input source, 166 for every input polarity and 55 for every activation.
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(Parameter_array_1_92(1, 0), 193)
            ' Flags are assigned straight to CheckState through the implicit integer-to-enum
            ' conversion: 0 gives Unchecked, 1 gives Checked and 2 gives Indeterminate.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_1_92(2, 0)
            frmModule.chDeepSleepEn.CheckState = Parameter_array_1_92(3, 0)
            frmModule.chHistogramEn.CheckState = Parameter_array_1_92(4, 0)
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_1_92(5, 0)
            ' Some numeric settings, like this one, use column 0 as is, without the column 5
            ' divisor that most numeric settings further down apply.
            frmModule.udContrast.Value = Parameter_array_1_92(6, 0)
            frmModule.chPowerSaveMode.CheckState = Parameter_array_1_92(7, 0)

            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(Parameter_array_1_92(8, 0), 182)
            ' The slave address goes in through Text as a string, not through Value.
            frmModule.udMBSlave.Text = Parameter_array_1_92(9, 0).ToString
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(Parameter_array_1_92(10, 0), 184)
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(Parameter_array_1_92(11, 0), 198)

            ' Each schedule takes six consecutive parameter rows in the same order: enable,
            ' occurrence, day, start time, duration and load enable. The first schedule uses rows
            ' 12 to 17 and the second uses rows 18 to 23.
            frmModule.cbSchedEnable1.CheckState = Parameter_array_1_92(12, 0)
            ' The occurrence combo must be set before the check below, because the If reads its
            ' SelectedItem to decide how parameter row 14 is read.
            frmModule.cbShedOccur1.SelectedItem = GetStringFromInteger(Parameter_array_1_92(13, 0), 200)
            ' Parameter row 14 is shared between two meanings. When occurrence is exactly
            ' "Weekly", it is a weekday code mapped through string set 199. For any other
            ' occurrence text, including an empty selection, it goes unchanged into the month-day
            ' control.
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay1.SelectedItem = GetStringFromInteger(Parameter_array_1_92(14, 0), 199)
            Else
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_1_92(14, 0)
            End If
            Dim hoursval1 As Integer = 0
            Dim minutesval1 As Integer = 0
            Dim mydatetimeformatinfo1 As New DateTimeFormatInfo()
            mydatetimeformatinfo1.TimeSeparator = ":"

            ' The start time is stored as one integer in HHMM form. Integer division by 100 gives
            ' the hours and Mod 100 gives the minutes, so 1730 becomes 17 and 30.
            Dim timeme1 As Integer = Parameter_array_1_92(15, 0)
            hoursval1 = (timeme1 \ 100)
            minutesval1 = (timeme1 Mod 100)
            ' The picker gets today's date at midnight plus the decoded hours and minutes, and
            ' only the time part carries the setting. A minutes part of 60 or more is still added
            ' and rolls into the next hour instead of being rejected; for example, 1275 gives
            ' 12:00 plus 75 minutes, which is 13:15.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(hoursval1).AddMinutes(minutesval1)

            Dim hoursminutes1 As Integer = 0
            ' The duration uses the same HHMM split as the start time but fills separate hour and
            ' minute controls, so 245 gives 2 hours and 45 minutes.
            hoursminutes1 = Parameter_array_1_92(16, 0)
            frmModule.udSchedDurationHrs1.Value = (hoursminutes1 \ 100)
            frmModule.udSchedDurationMins1.Value = (hoursminutes1 Mod 100)
            frmModule.chSchdLoadEn1.CheckState = Parameter_array_1_92(17, 0)

            frmModule.cbSchedEnable2.CheckState = Parameter_array_1_92(18, 0)
            frmModule.cbShedOccur2.SelectedItem = GetStringFromInteger(Parameter_array_1_92(19, 0), 200)
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                frmModule.cbSchedulerWeekDay2.SelectedItem = GetStringFromInteger(Parameter_array_1_92(20, 0), 199)
            Else
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_1_92(20, 0)
            End If
            Dim hoursval2 As Integer = 0
            Dim minutesval2 As Integer = 0
            Dim mydatetimeformatinfo2 As New DateTimeFormatInfo()
            mydatetimeformatinfo2.TimeSeparator = ":"

            ' The second schedule repeats the first one's decoding with parameter rows 21 and 22.
            Dim timeme2 As Integer = Parameter_array_1_92(21, 0)
            hoursval2 = (timeme2 \ 100)
            minutesval2 = (timeme2 Mod 100)
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(hoursval2).AddMinutes(minutesval2)

            ' The hoursminutes1 variable is reused here for the second schedule's duration,
            ' replacing the first schedule's value, which has already been written out.
            hoursminutes1 = Parameter_array_1_92(22, 0)
            frmModule.udSchedDurationHrs2.Value = (hoursminutes1 \ 100)
            frmModule.udSchedDurationMins2.Value = (hoursminutes1 Mod 100)
            frmModule.chSchdLoadEn2.CheckState = Parameter_array_1_92(23, 0)


            ' Parameter rows 24 to 26 hold the cyclic mode flag and its off and on values, all
            ' written unscaled.
            frmModule.cbCyclicDGMode.CheckState = Parameter_array_1_92(24, 0)
            frmModule.udCyclicDGModeOff.Value = Parameter_array_1_92(25, 0)
            frmModule.udCyclicDGModeOn.Value = Parameter_array_1_92(26, 0)

            ' Digital inputs A to E each take five consecutive parameter rows starting at 27:
            ' source, polarity, action, activation and delay. Input B therefore starts at 32 and
            ' input E at 47. Their names come instead from column 3 of DataSet_string rows 29, 35,
            ' 41, 47 and 53, which are numbered separately from the parameter rows.
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(27, 0), 7)
            ' The end of this method writes this name again from Aux_Inputs_Strings, which
            ' overrides the value set here.
            DigitalInputs.tbDIAName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(29).Item(3), String)
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_92(28, 0), 166)
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_1_92(29, 0), 157)
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_92(30, 0), 55)
            DigitalInputs.udDIADelay.Value = Parameter_array_1_92(31, 0)

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(32, 0), 7)
            DigitalInputs.tbDIBName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(35).Item(3), String)
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_92(33, 0), 166)
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_1_92(34, 0), 157)
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_92(35, 0), 55)
            DigitalInputs.udDIBDelay.Value = Parameter_array_1_92(36, 0)

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(37, 0), 7)
            DigitalInputs.tbDICName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(41).Item(3), String)
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_92(38, 0), 166)
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_1_92(39, 0), 157)
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_92(40, 0), 55)
            DigitalInputs.udDICDelay.Value = Parameter_array_1_92(41, 0)

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(42, 0), 7)
            DigitalInputs.tbDIDName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(47).Item(3), String)
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_92(43, 0), 166)
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_1_92(44, 0), 157)
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_92(45, 0), 55)
            DigitalInputs.udDIDDelay.Value = Parameter_array_1_92(46, 0)

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(47, 0), 7)
            DigitalInputs.tbDIEName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(53).Item(3), String)
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_92(48, 0), 166)
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_1_92(49, 0), 157)
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_92(50, 0), 55)
            DigitalInputs.udDIEDelay.Value = Parameter_array_1_92(51, 0)

            ''''''''''''''''''''''''''''''''''''''''''''''''''
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(117, 0), 72)
            ' Parameter rows do not follow the order of the controls. The analog source selectors
            ' here and just above read rows 117, 52 and 83, and the sensor blocks below draw on
            ' rows 52 to 62, 83 to 96 and 117 to 127. Each assignment must therefore keep its
            ' explicit row number rather than follow a running counter.
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(52, 0), 70)
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(83, 0), 71)

            ' The three input blocks on this form use the same five-row layout as inputs A to E,
            ' at parameter rows 53 to 57, 84 to 88 and 118 to 122.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(53, 0), 7)
            InputSensorCalib.tbEngTempDIName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(60).Item(3), String)
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_92(54, 0), 166)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(Parameter_array_1_92(55, 0), 157)
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_1_92(56, 0), 55)
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_1_92(57, 0)

            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(84, 0), 7)
            InputSensorCalib.tbDIHName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(92).Item(3), String)
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_92(85, 0), 166)
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(Parameter_array_1_92(86, 0), 157)
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_92(87, 0), 55)
            InputSensorCalib.udDIHDelay.Value = Parameter_array_1_92(88, 0)

            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(118, 0), 7)
            InputSensorCalib.tbDIFName.Text = CType(frmMain.DataSet_string.Tables(0).Rows(127).Item(3), String)
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_92(119, 0), 166)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(Parameter_array_1_92(120, 0), 157)
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_1_92(121, 0), 55)
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_1_92(122, 0)

            ''''''''''''''''''''''''''''''''''''''''''''''''''


            InputSensorCalib.chEngineTempShutdownEnable.CheckState = Parameter_array_1_92(58, 0)
            ' Scaled settings divide the raw value in column 0 by column 5 of the same row, so a
            ' raw 950 with 10 in column 5 shows 95. The / operator gives a fractional result, so a
            ' raw value that is not a multiple of the divisor keeps its decimals. If a control's
            ' setter throws for a value it does not accept, the Catch ends the load with False.
            InputSensorCalib.udEngineTempShutdownThreshold.Value = Parameter_array_1_92(59, 0) / Parameter_array_1_92(59, 5)
            InputSensorCalib.chEngineTempWarningEnable.CheckState = Parameter_array_1_92(60, 0)
            InputSensorCalib.udEngineTempWarningThreshold.Value = Parameter_array_1_92(61, 0) / Parameter_array_1_92(61, 5)

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = Parameter_array_1_92(62, 0)

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_1_92(89, 0)
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_1_92(90, 0) / Parameter_array_1_92(90, 5)

            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_1_92(91, 0)
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_1_92(92, 0) / Parameter_array_1_92(92, 5)

            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_1_92(93, 0)
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_1_92(94, 0) / Parameter_array_1_92(94, 5)

            InputSensorCalib.chFuelCktOpenAlarm.CheckState = Parameter_array_1_92(95, 0)
            ' The reference selection uses string set 204, which appears nowhere else in this
            ' method.
            InputSensorCalib.cbFlsReference.SelectedItem = GetStringFromInteger(Parameter_array_1_92(96, 0), 204)


            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_1_92(123, 0)
            ' These threshold pairs follow the same pattern as the engine temperature and fuel
            ' blocks: a flag in one row and its scaled threshold in the next.
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_1_92(124, 0) / Parameter_array_1_92(124, 5)
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_1_92(125, 0)
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_1_92(126, 0) / Parameter_array_1_92(126, 5)


            InputSensorCalib.chOilAlarm.CheckState = Parameter_array_1_92(127, 0)

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            For i = 0 To 9
                ' Each of the three calibration curves has ten points stored as alternating rows.
                ' The x value at base + 2*i is shown raw, and the y value at the next row is
                ' divided by its column 5. For i = 3, the LOP curve reads x from 134 and y from
                ' 135. The LOP curve spans rows 128 to 147, ET spans 63 to 82 and FLS spans 97 to
                ' 116, filling the gaps between the other blocks. Each text box array needs at
                ' least ten elements.
                InputSensorCalib.tbLOPx(i).Text = (Parameter_array_1_92(128 + 2 * i, 0)).ToString
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array_1_92(129 + 2 * i, 0) / Parameter_array_1_92(129 + 2 * i, 5)).ToString

                InputSensorCalib.tbETx(i).Text = (Parameter_array_1_92(63 + 2 * i, 0)).ToString
                InputSensorCalib.tbETy(i).Text = (Parameter_array_1_92(64 + 2 * i, 0) / Parameter_array_1_92(64 + 2 * i, 5)).ToString

                InputSensorCalib.tbFLSx(i).Text = (Parameter_array_1_92(97 + 2 * i, 0)).ToString
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array_1_92(98 + 2 * i, 0) / Parameter_array_1_92(98 + 2 * i, 5)).ToString
            Next

            ''''''''''''''''''''''''''''''''''''''''''''''''
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(148, 0), 93)
            ' Outputs A to F interleave their rows: the source is at even rows 148 to 158 and the
            ' polarity at the following odd row, so output D uses 154 and 155.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(150, 0), 93)
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(152, 0), 93)
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(154, 0), 93)
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(156, 0), 93)
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_1_92(158, 0), 93)

            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(Parameter_array_1_92(149, 0), 167)
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(Parameter_array_1_92(151, 0), 167)
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(Parameter_array_1_92(153, 0), 167)
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(Parameter_array_1_92(155, 0), 167)
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(Parameter_array_1_92(157, 0), 167)
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(Parameter_array_1_92(159, 0), 167)



            ' Timer settings take parameter rows 160 to 176, each divided by its own column 5.
            frmTimers.udCrankTime.Value = Parameter_array_1_92(160, 0) / Parameter_array_1_92(160, 5)
            frmTimers.udCrankRest.Value = Parameter_array_1_92(161, 0) / Parameter_array_1_92(161, 5)
            frmTimers.udManStartDelay.Value = Parameter_array_1_92(162, 0) / Parameter_array_1_92(162, 5)
            frmTimers.udAutoStartDelay.Value = Parameter_array_1_92(163, 0) / Parameter_array_1_92(163, 5)
            frmTimers.udMonOn.Value = Parameter_array_1_92(164, 0) / Parameter_array_1_92(164, 5)
            frmTimers.udMainsTrans.Value = Parameter_array_1_92(165, 0) / Parameter_array_1_92(165, 5)
            frmTimers.udGenTrans.Value = Parameter_array_1_92(166, 0) / Parameter_array_1_92(166, 5)
            frmTimers.udWarmUpDelay.Value = Parameter_array_1_92(167, 0) / Parameter_array_1_92(167, 5)
            frmTimers.udReturnDelay.Value = Parameter_array_1_92(168, 0) / Parameter_array_1_92(168, 5)
            frmTimers.udCoolTime.Value = Parameter_array_1_92(169, 0) / Parameter_array_1_92(169, 5)
            ' Row 171 feeds the stop solenoid control and row 170 the fail-stop control, so these
            ' two lines run against row order. Keep the row-to-control pairing when reordering
            ' anything here.
            frmTimers.udStopSol.Value = Parameter_array_1_92(171, 0) / Parameter_array_1_92(171, 5)
            frmTimers.udFailStop.Value = Parameter_array_1_92(170, 0) / Parameter_array_1_92(170, 5)
            frmTimers.udTransTime.Value = Parameter_array_1_92(172, 0) / Parameter_array_1_92(172, 5)
            frmTimers.udPowerSave.Value = Parameter_array_1_92(173, 0) / Parameter_array_1_92(173, 5)
            frmTimers.udPageDisplay.Value = Parameter_array_1_92(174, 0) / Parameter_array_1_92(174, 5)
            frmTimers.udDeepSleep.Value = Parameter_array_1_92(175, 0) / Parameter_array_1_92(175, 5)
            frmTimers.udAudAlarm.Value = Parameter_array_1_92(176, 0) / Parameter_array_1_92(176, 5)


            ' Parameter row 177 drives a pair of radio buttons. Convert.ToBoolean treats any
            ' nonzero value as True, and the No button always gets the opposite value, so exactly
            ' one of the two ends up checked.
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_1_92(177, 0))
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_1_92(177, 0))
            ' The pole count is stored as an index: (raw + 1) * 2 turns 0 into "2", 1 into "4" and
            ' 2 into "6". The string must match an item text in the combo's list.
            frmGenerator.cbPoles.SelectedItem = Convert.ToString(((Parameter_array_1_92(178, 0) + 1) * 2))
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(Parameter_array_1_92(179, 0), 194)
            frmGenerator.udLoadVolt.Value = Parameter_array_1_92(180, 0) / Parameter_array_1_92(180, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_1_92(181, 0) / Parameter_array_1_92(181, 5)

            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_1_92(182, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_1_92(183, 0), 157)

            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_1_92(184, 0)
            ' Voltage limits are stored as under-shutdown, under-warning, over-shutdown,
            ' over-warning in rows 185 to 192, and frequency limits follow the same order in rows
            ' 193 to 200. The controls are filled shutdowns first, so the row numbers jump back
            ' and forth here.
            frmGenerator.chUVShut.CheckState = Parameter_array_1_92(185, 0)
            frmGenerator.udUVShutTh.Value = Parameter_array_1_92(186, 0) / Parameter_array_1_92(186, 5)
            frmGenerator.chOVShut.CheckState = Parameter_array_1_92(189, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_1_92(190, 0) / Parameter_array_1_92(190, 5)
            frmGenerator.chUVWar.CheckState = Parameter_array_1_92(187, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_1_92(188, 0) / Parameter_array_1_92(188, 5)
            frmGenerator.chOVWar.CheckState = Parameter_array_1_92(191, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_1_92(192, 0) / Parameter_array_1_92(192, 5)
            frmGenerator.chUFShut.CheckState = Parameter_array_1_92(193, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_1_92(194, 0) / Parameter_array_1_92(194, 5)
            frmGenerator.chOFShut.CheckState = Parameter_array_1_92(197, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_1_92(198, 0) / Parameter_array_1_92(198, 5)
            frmGenerator.chUFWar.CheckState = Parameter_array_1_92(195, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_1_92(196, 0) / Parameter_array_1_92(196, 5)
            frmGenerator.chOFWar.CheckState = Parameter_array_1_92(199, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_1_92(200, 0) / Parameter_array_1_92(200, 5)
            frmGenerator.udCTPri.Value = Parameter_array_1_92(201, 0) / Parameter_array_1_92(201, 5)
            ' Over-current and overload actions share string set 154, while most other fault
            ' actions in this method use 157.
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(Parameter_array_1_92(202, 0), 154)

            frmGenerator.udOCTh.Value = Parameter_array_1_92(203, 0) / Parameter_array_1_92(203, 5)
            frmGenerator.udOCDelay.Value = Parameter_array_1_92(204, 0) / Parameter_array_1_92(204, 5)
            frmGenerator.udCTCalibFac.Value = Parameter_array_1_92(205, 0) / Parameter_array_1_92(205, 5)
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(Parameter_array_1_92(206, 0), 169)
            frmGenerator.udGenRate.Value = Parameter_array_1_92(207, 0) / Parameter_array_1_92(207, 5)
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(Parameter_array_1_92(208, 0), 154)
            frmGenerator.udLoadMonTh.Value = Parameter_array_1_92(209, 0) / Parameter_array_1_92(209, 5)

            frmGenerator.udOLDelay.Value = Parameter_array_1_92(210, 0) / Parameter_array_1_92(210, 5)
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(Parameter_array_1_92(211, 0), 157)
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_1_92(212, 0) / Parameter_array_1_92(212, 5)
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_1_92(213, 0) / Parameter_array_1_92(213, 5)
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_1_92(214, 0)
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_1_92(215, 0) / Parameter_array_1_92(215, 5)

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '                            MAINS

            frmMains.chMainsMonEn.CheckState = Parameter_array_1_92(216, 0)
            ' Mains settings take parameter rows 216 to 231. The system selector shares string set
            ' 194 with the generator's selector, but its phase rotation action uses set 156
            ' instead of the generator's 157. Each voltage and frequency limit has a scaled trip
            ' value followed by a scaled return value.
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(Parameter_array_1_92(217, 0), 194)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_1_92(218, 0)
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_1_92(219, 0), 156)
            frmMains.chUVEnable.CheckState = Parameter_array_1_92(220, 0)
            frmMains.udUVTrip.Value = Parameter_array_1_92(221, 0) / Parameter_array_1_92(221, 5)
            frmMains.udUVReturn.Value = Parameter_array_1_92(222, 0) / Parameter_array_1_92(222, 5)
            frmMains.chOVEnable.CheckState = Parameter_array_1_92(223, 0)
            frmMains.udOVTrip.Value = Parameter_array_1_92(224, 0) / Parameter_array_1_92(224, 5)
            frmMains.udOVReturn.Value = Parameter_array_1_92(225, 0) / Parameter_array_1_92(225, 5)
            frmMains.chUFEnable.CheckState = Parameter_array_1_92(226, 0)
            frmMains.udUFTrip.Value = Parameter_array_1_92(227, 0) / Parameter_array_1_92(227, 5)
            frmMains.udUFReturn.Value = Parameter_array_1_92(228, 0) / Parameter_array_1_92(228, 5)
            frmMains.chOFEnable.CheckState = Parameter_array_1_92(229, 0)
            frmMains.udOFTrip.Value = Parameter_array_1_92(230, 0) / Parameter_array_1_92(230, 5)
            frmMains.udOFReturn.Value = Parameter_array_1_92(231, 0) / Parameter_array_1_92(231, 5)

            '''''''''''''''''''''''''''''''''''''''''''''''

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '                   ENGINE
            frmEngine.udStartAttempts.Value = Parameter_array_1_92(232, 0) / Parameter_array_1_92(232, 5)
            ' Engine settings occupy parameter rows 232 to 262 with no gaps, starting with the
            ' start-attempt count just above.
            frmEngine.chDisOil.CheckState = Parameter_array_1_92(233, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_1_92(234, 0) / Parameter_array_1_92(234, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_1_92(235, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_1_92(236, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_1_92(237, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_1_92(238, 0) / Parameter_array_1_92(238, 5)
            frmEngine.udDisFreq.Value = Parameter_array_1_92(239, 0) / Parameter_array_1_92(239, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_1_92(240, 0) / Parameter_array_1_92(240, 5)
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_1_92(241, 0)
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_1_92(242, 0) / Parameter_array_1_92(242, 5)

            '''''''''''''''''''''''''''''''''''''''''''''''
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(Parameter_array_1_92(243, 0), 175)
            '''''''''''''''''''''''''''''''''''''''''''''''

            frmEngine.udTeeth.Value = Parameter_array_1_92(244, 0) / Parameter_array_1_92(244, 5)

            frmEngine.chUSShut.CheckState = Parameter_array_1_92(245, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_1_92(246, 0) / Parameter_array_1_92(246, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_1_92(247, 0) / Parameter_array_1_92(247, 5)
            frmEngine.udOSShutTh.Value = Parameter_array_1_92(248, 0) / Parameter_array_1_92(248, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_1_92(249, 0) / Parameter_array_1_92(249, 5)
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_1_92(250, 0) / Parameter_array_1_92(250, 5)
            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(Parameter_array_1_92(251, 0), 157)
            frmEngine.udLowBatTh.Value = Parameter_array_1_92(252, 0) / Parameter_array_1_92(252, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_1_92(253, 0) / Parameter_array_1_92(253, 5)
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(Parameter_array_1_92(254, 0), 157)
            frmEngine.udHighBatTh.Value = Parameter_array_1_92(255, 0) / Parameter_array_1_92(255, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_1_92(256, 0) / Parameter_array_1_92(256, 5)
            '''''''''''''''''''''''''''''''''''''''''''''''''''

            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(Parameter_array_1_92(257, 0), 153)
            ' The action just above uses string set 153, which no other control in this method
            ' uses.
            frmEngine.udCAFailTh.Value = Parameter_array_1_92(258, 0) / Parameter_array_1_92(258, 5)
            frmEngine.udCADelay.Value = Parameter_array_1_92(259, 0) / Parameter_array_1_92(259, 5)

            ''''''''''''''''''''''''''''''''''''''''''''''''''
            frmEngine.udPHTime.Value = Parameter_array_1_92(260, 0)
            ' udPHTime and udPHTemp, at rows 260 and 262, take their raw values without the column
            ' 5 divisor used by the neighbouring engine settings.
            frmEngine.chPHTempEn.CheckState = Parameter_array_1_92(261, 0)
            frmEngine.udPHTemp.Value = Parameter_array_1_92(262, 0)
            ''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim dueDateText As String
            ' The due date is rebuilt by joining rows 265, 266 and 267 with "/" and parsing the
            ' text with the dd/MM/yyyy pattern, so those rows are read as day, month and year. A
            ' combination that is not a real date makes Convert.ToDateTime throw. That happens
            ' after the maintenance action and hours have already been written, and the load then
            ' ends with False.
            Dim mydatetimeformatinfo As New DateTimeFormatInfo()
            mydatetimeformatinfo.ShortDatePattern = "dd/MM/yyyy"
            mydatetimeformatinfo.DateSeparator = "/"
            dueDateText = Parameter_array_1_92(265, 0) & "/" & Parameter_array_1_92(266, 0) & "/" & Parameter_array_1_92(267, 0)

            '''''''''''''''''''''''''''''''''''''''''''''''''''
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(Parameter_array_1_92(263, 0), 155)
            ' The maintenance action uses string set 155, and the hours value is divided by its
            ' column 5 like the other scaled settings.
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_1_92(264, 0) / Parameter_array_1_92(264, 5)
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(dueDateText, mydatetimeformatinfo)
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString.TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString.TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString.TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString.TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString.TrimEnd()
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString.TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString.TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString.TrimEnd()
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(8).ToString.TrimEnd()

        Catch
            ' Every exception is absorbed here without a message or log, and controls set before
            ' the failure keep their new values.
            Return False
        End Try
        ' Reached only when no statement in the Try threw.
        Return True
    End Function

#End Region


End Module
