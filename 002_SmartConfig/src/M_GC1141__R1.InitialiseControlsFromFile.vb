' Copies loaded configuration values into the controls of the module, digital input, sensor
' calibration, output, timer, generator, mains, engine, maintenance and governor screens. Numeric
' settings come from Parameter_array_1_9, where column 0 holds the stored integer and column 5
' holds the divisor that turns it into the displayed value. Enumerated settings go through
' GetStringFromInteger with a lookup table, and the resulting text becomes the combo box
' selection. Input names and the profile ID are first copied from column 3 of
' frmMain.DataSet_string, then overwritten at the end from myDefinitions.Aux_Inputs_Strings. All
' of this runs in one Try block: the first failing assignment stops the load and returns False,
' leaving earlier controls changed and later ones untouched, while True means every assignment
' completed.
Imports System.Globalization
Partial Module M_GC1141__R1

#Region "INITIALISE CONTROLS"

    '********************************************************************************'
    'Description: This function initialise the controls from the file(.dse) data     '
    '                                                                                '
    'Routine Calls: None                                                             '
    '                                                                                '
    'Document Ref: 1189DT 057, GC-1141/2 User Manual                                 '
    '                                                                                '
    '********************************************************************************'
    Public Function InitialiseControlsFromFile_1_9() As Boolean
        ' Loop counter for the ten calibration points filled together near the end of the
        ' function. Each pass handles one x/y pair for each of the three sensor curves.
        Dim iCount As Integer 'To loop through the arrays

        'Try
        Try
            'Assigning the Read From File Values to the Controls: System Parameters
            'Assigning the values to General Tab Controls
            'Assigning the Profile ID Value to the control
            'parameter 3
            frmModule.tbProfileId.Text = CStr(frmMain.DataSet_string.Tables(0).Rows(0).Item(3))

            'parameter 1
            frmModule.cbPowerOnMode.SelectedItem = GetStringFromInteger(Parameter_array_1_9(1, 0), PowerOnMode)

            'parameter 2
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_1_9(2, 0)

            'parameter 3
            frmModule.chDeepSleepEn.CheckState = Parameter_array_1_9(3, 0)

            'parameter 4
            frmModule.chHistogramEn.CheckState = Parameter_array_1_9(4, 0)

            'parameter 5
            frmModule.udContrast.Value = Parameter_array_1_9(5, 0)

            'parameter 6
            frmModule.chPowerSaveMode.CheckState = Parameter_array_1_9(6, 0)

            'parameter 7
            frmModule.cbCommMode.SelectedItem = GetStringFromInteger(Parameter_array_1_9(7, 0), CommMode)

            'parameter 8
            frmModule.udMBSlave.Text = Parameter_array_1_9(8, 0).ToString()

            'parameter 9
            frmModule.cbMBBaudrate.SelectedItem = GetStringFromInteger(Parameter_array_1_9(9, 0), Baudrate)

            'parameter 10
            frmModule.cbParityBit.SelectedItem = GetStringFromInteger(Parameter_array_1_9(10, 0), ParityBit)

            'parameter 11
            frmModule.cbSchedEnable1.CheckState = Parameter_array_1_9(11, 0)

            'parameter 12
            'Adding the read value of scheduler occurance
            frmModule.cbShedOccur1.SelectedItem = GetStringFromInteger(Parameter_array_1_9(12, 0), ScheduleOccurrence)

            'parameter 13
            If frmModule.cbShedOccur1.SelectedItem = "Weekly" Then
                ' Weekly occurrence: parameter 13 is a weekday code, turned into a day name
                ' through the WeekDay table. The test above reads the combo box set on the
                ' previous statement, so the occurrence must be assigned before this branch or the
                ' value lands in the wrong control.
                frmModule.cbSchedulerWeekDay1.SelectedItem = GetStringFromInteger(Parameter_array_1_9(13, 0), WeekDay)
            Else
                ' Any other occurrence treats the same stored number as a day of the month, so 15
                ' puts 15 in the up-down. A value outside that control's Minimum..Maximum range
                ' makes the assignment throw, and the Catch turns that into a False return.
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_1_9(13, 0)
            End If

            'parameter 14
            Dim iHours1 As Integer = 0
            ' Parameter 14 packs the start time as hours*100+minutes, so the two parts are
            ' separated below with integer division and remainder.
            Dim iMins1 As Integer = 0
            Dim DTFormat1 As New System.Globalization.DateTimeFormatInfo()
            DTFormat1.TimeSeparator = ":"
            Dim iTime1 As Integer = Parameter_array_1_9(14, 0)
            ' Integer division drops the minutes: 1430 \ 100 = 14.
            iHours1 = iTime1 \ 100
            ' The remainder keeps the minutes: 1430 Mod 100 = 30.
            iMins1 = iTime1 Mod 100
            ' Only the time of day carries information; the date part comes from Today, so 1430
            ' shows as 14:30 on the current date. Minutes above 59 are not rejected but roll over:
            ' 1075 gives 10 hours plus 75 minutes, which displays as 11:15.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(iHours1).AddMinutes(iMins1)

            'parameter 15
            Dim iDur As Integer = 0
            ' The duration uses the same hours*100+minutes packing as the start time. iDur is
            ' reused for scheduler 2's duration further down.
            iDur = Parameter_array_1_9(15, 0)

            ' Whole hours: 230 \ 100 = 2.
            frmModule.udSchedDurationHrs1.Value = iDur \ 100
            ' Leftover minutes: 230 Mod 100 = 30, so 230 shows as 2 h 30 min. Each up-down still
            ' enforces its own range and throws if its part falls outside it, which ends the load
            ' with False.
            frmModule.udSchedDurationMins1.Value = iDur Mod 100

            'parameter 16
            frmModule.chSchdLoadEn1.CheckState = Parameter_array_1_9(16, 0)

            'parameter 17
            frmModule.cbSchedEnable2.CheckState = Parameter_array_1_9(17, 0)

            'parameter 18
            'Adding the read value of scheduler occurance
            frmModule.cbShedOccur2.SelectedItem = GetStringFromInteger(Parameter_array_1_9(18, 0), ScheduleOccurrence)

            'parameter 19
            If frmModule.cbShedOccur2.SelectedItem = "Weekly" Then
                ' The second scheduler mirrors the first. A Weekly selection in cbShedOccur2, set
                ' just above, routes parameter 19 to the weekday combo box, so the occurrence must
                ' again be assigned first.
                frmModule.cbSchedulerWeekDay2.SelectedItem = GetStringFromInteger(Parameter_array_1_9(19, 0), WeekDay)
            Else
                ' Any other occurrence reads parameter 19 as a day of the month, subject to the
                ' up-down's range.
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_1_9(19, 0)
            End If

            'parameter 20
            Dim iHours2 As Integer = 0
            ' Parameter 20 is scheduler 2's start time, packed and split exactly like parameter
            ' 14, so 905 gives 9 h and 5 min.
            Dim iMins2 As Integer = 0
            Dim DTFormat2 As New System.Globalization.DateTimeFormatInfo()
            DTFormat2.TimeSeparator = ":"
            Dim iTime2 As Integer = Parameter_array_1_9(20, 0)
            iHours2 = iTime2 \ 100
            iMins2 = iTime2 Mod 100
            ' As for scheduler 1, the time is placed on today's date and oversized minutes roll
            ' into the next hour.
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(iHours2).AddMinutes(iMins2)

            'parameter 21
            iDur = Parameter_array_1_9(21, 0)
            ' Parameter 21 reuses iDur with the same packing, so 45 becomes 0 h and 45 min.
            frmModule.udSchedDurationHrs2.Value = iDur \ 100
            frmModule.udSchedDurationMins2.Value = iDur Mod 100

            'parameter 22
            frmModule.chSchdLoadEn2.CheckState = Parameter_array_1_9(22, 0)

            'Assigning the values to Digital Inputs Tab Controls
            'parameter 23
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(23, 0), Source)

            'parameter 28,29,30,31,32
            DigitalInputs.tbDIAName.Text = CStr(frmMain.DataSet_string.Tables(0).Rows(28).Item(3))

            'parameter 24
            DigitalInputs.cbDIAPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_9(24, 0), Polarity)

            'parameter 25
            DigitalInputs.cbDIAAction.SelectedItem = GetStringFromInteger(Parameter_array_1_9(25, 0), Action)

            'parameter 26
            DigitalInputs.cbDIAActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_9(26, 0), Activation)

            'parameter 27
            DigitalInputs.udDIADelay.Value = Parameter_array_1_9(27, 0)

            'parameter 28
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(28, 0), Source)

            'parameter 33-37-41-45-49
            DigitalInputs.tbDIBName.Text = CStr(frmMain.DataSet_string.Tables(0).Rows(34).Item(3))

            'parameter 29
            DigitalInputs.cbDIBPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_9(29, 0), Polarity)

            'parameter 30
            DigitalInputs.cbDIBAction.SelectedItem = GetStringFromInteger(Parameter_array_1_9(30, 0), Action)

            'parameter 31
            DigitalInputs.cbDIBActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_9(31, 0), Activation)

            'parameter 32
            DigitalInputs.udDIBDelay.Value = Parameter_array_1_9(32, 0)

            'parameter 33
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(33, 0), Source)

            'value 34
            DigitalInputs.tbDICName.Text = CStr(frmMain.DataSet_string.Tables(0).Rows(40).Item(3))

            'parameter 34
            DigitalInputs.cbDICPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_9(34, 0), Polarity)

            'parameter 35
            DigitalInputs.cbDICAction.SelectedItem = GetStringFromInteger(Parameter_array_1_9(35, 0), Action)

            'parameter 36
            DigitalInputs.cbDICActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_9(36, 0), Activation)

            'parameter 37
            DigitalInputs.udDICDelay.Value = Parameter_array_1_9(37, 0)

            'parameter 38
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(38, 0), Source)

            'value 39
            DigitalInputs.tbDIDName.Text = CStr(frmMain.DataSet_string.Tables(0).Rows(46).Item(3))

            'parameter 39
            DigitalInputs.cbDIDPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_9(39, 0), Polarity)

            'parameter 40
            DigitalInputs.cbDIDAction.SelectedItem = GetStringFromInteger(Parameter_array_1_9(40, 0), Action)

            'parameter 41
            DigitalInputs.cbDIDActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_9(41, 0), Activation)

            'parameter 42
            DigitalInputs.udDIDDelay.Value = Parameter_array_1_9(42, 0)

            'parameter 43
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(43, 0), Source)

            'value 44
            DigitalInputs.tbDIEName.Text = CStr(frmMain.DataSet_string.Tables(0).Rows(52).Item(3))

            'parameter 44
            DigitalInputs.cbDIEPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_9(44, 0), Polarity)

            'parameter 45
            DigitalInputs.cbDIEAction.SelectedItem = GetStringFromInteger(Parameter_array_1_9(45, 0), Action)

            'parameter 46
            DigitalInputs.cbDIEActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_9(46, 0), Activation)

            'parameter 47
            DigitalInputs.udDIEDelay.Value = Parameter_array_1_9(47, 0)

            'Assigning the values to Input Sensor Calibration Tab Controls
            'parameter 110
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(110, 0), AnalogLOPResistiveSource)

            'parameter 48
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(48, 0), AnalogHwtSource)

            'parameter 77
            InputSensorCalib.cbAnalogFLSSource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(77, 0), AnalogFuelSource)

            'parameter 49
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(49, 0), Source)

            'value 59
            InputSensorCalib.tbEngTempDIName.Text = CStr(frmMain.DataSet_string.Tables(0).Rows(59).Item(3))

            'parameter 50
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_9(50, 0), Polarity)

            'parameter 51
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = GetStringFromInteger(Parameter_array_1_9(51, 0), Action)

            'parameter 52
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_1_9(52, 0), Activation)

            'parameter 53
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_1_9(53, 0)
            'parameter 77
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(78, 0), Source)

            'value 89
            InputSensorCalib.tbDIHName.Text = CStr(frmMain.DataSet_string.Tables(0).Rows(89).Item(3))

            'parameter 78
            InputSensorCalib.cbDIHPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_9(79, 0), Polarity)

            'parameter 79
            InputSensorCalib.cbDIHAction.SelectedItem = GetStringFromInteger(Parameter_array_1_9(80, 0), Action)

            'parameter 80
            InputSensorCalib.cbDIHActiv.SelectedItem = GetStringFromInteger(Parameter_array_1_9(81, 0), Activation)

            'parameter 81
            InputSensorCalib.udDIHDelay.Value = Parameter_array_1_9(82, 0)

            'parameter 111
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(111, 0), Source)

            'value 123
            InputSensorCalib.tbDIFName.Text = CStr(frmMain.DataSet_string.Tables(0).Rows(123).Item(3))

            'parameter 112
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = GetStringFromInteger(Parameter_array_1_9(112, 0), Polarity)

            'parameter 113
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = GetStringFromInteger(Parameter_array_1_9(113, 0), Action)

            'parameter 114
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = GetStringFromInteger(Parameter_array_1_9(114, 0), Activation)

            'parameter 115
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_1_9(115, 0)

            'parameter 54
            InputSensorCalib.cbTempAction.SelectedItem = GetStringFromInteger(Parameter_array_1_9(54, 0), Action)

            'parameter 56
            InputSensorCalib.udTempThres.Value = Parameter_array_1_9(55, 0) / Parameter_array_1_9(55, 5)

            'parameter 57
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState = Parameter_array_1_9(56, 0)

            'parameter 84
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_1_9(83, 0)

            'parameter 85
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_1_9(84, 0) / Parameter_array_1_9(84, 5)

            'parameter 86
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_1_9(85, 0)

            'parameter 87
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_1_9(86, 0) / Parameter_array_1_9(86, 5)

            'parameter 88
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_1_9(87, 0)

            'parameter 89
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_1_9(88, 0) / Parameter_array_1_9(88, 5)

            'parameter 90
            InputSensorCalib.chFuelCktOpenAlarm.CheckState = Parameter_array_1_9(89, 0)

            'parameter 116
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_1_9(116, 0)

            'parameter 117
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_1_9(117, 0) / Parameter_array_1_9(117, 5)

            'parameter 118
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_1_9(118, 0)

            'parameter 119
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_1_9(119, 0) / Parameter_array_1_9(119, 5)

            'parameter 120
            InputSensorCalib.chOilAlarm.CheckState = Parameter_array_1_9(120, 0)

            ' Fills three ten-point calibration tables in one pass. Each table stores its points
            ' as interleaved x,y pairs, so point n sits at start+2n for x and start+2n+1 for y:
            ' lube oil pressure starts at 121, engine temperature at 57 and fuel level at 90. For
            ' iCount = 3 the loop reads 127/128, 63/64 and 96/97. The last pass reads 139/140,
            ' 75/76 and 108/109, stopping just before parameters 141, 77 and 110, which are used
            ' elsewhere.
            For iCount = 0 To 9
                ' x values are shown as raw integers with no divisor. tbLOPx is indexed like an
                ' array of text boxes, so it needs at least ten entries; a missing index throws
                ' and the function returns False.
                InputSensorCalib.tbLOPx(iCount).Text = Parameter_array_1_9(121 + (2 * iCount), 0).ToString

                ' y values are divided by their column-5 divisor, so 250 with divisor 10 shows as
                ' 25. The quotient is turned into text with ToString, so it follows the current
                ' culture's number format, and no up-down range check applies.
                InputSensorCalib.tbLOPy(iCount).Text = (Parameter_array_1_9(122 + (2 * iCount), 0) / Parameter_array_1_9(122 + (2 * iCount), 5)).ToString
                ' Engine temperature curve: raw x values start at 57, using the same interleaved
                ' layout as the pressure curve.
                InputSensorCalib.tbETx(iCount).Text = Parameter_array_1_9(57 + (2 * iCount), 0).ToString

                ' Scaled y values start at 58; each entry uses its own divisor in column 5, not a
                ' shared one.
                InputSensorCalib.tbETy(iCount).Text = (Parameter_array_1_9(58 + (2 * iCount), 0) / Parameter_array_1_9(58 + (2 * iCount), 5)).ToString
                ' Fuel level curve: raw x values start at 90.
                InputSensorCalib.tbFLSx(iCount).Text = Parameter_array_1_9(90 + (2 * iCount), 0).ToString

                ' Scaled y values start at 91 and end at 109 on the tenth pass.
                InputSensorCalib.tbFLSy(iCount).Text = (Parameter_array_1_9(91 + (2 * iCount), 0) / Parameter_array_1_9(91 + (2 * iCount), 5)).ToString
            Next

            'Assigning the values to Digital Outputs Tab Controls
            'parameter 141
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(141, 0), OutputsDOSource)

            'parameter 143
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(143, 0), OutputsDOSource)

            'parameter 145
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(145, 0), OutputsDOSource)

            'parameter 147
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(147, 0), OutputsDOSource)

            'parameter 149
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(149, 0), OutputsDOSource)

            'parameter 151
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_1_9(151, 0), OutputsDOSource)

            'parameter 142
            frmOutputs.cbDOAPol.SelectedItem = GetStringFromInteger(Parameter_array_1_9(142, 0), OutputsDOPolarity)

            'parameter 144
            frmOutputs.cbDOBPol.SelectedItem = GetStringFromInteger(Parameter_array_1_9(144, 0), OutputsDOPolarity)

            'parameter 146
            frmOutputs.cbDOCPol.SelectedItem = GetStringFromInteger(Parameter_array_1_9(146, 0), OutputsDOPolarity)

            'parameter 148
            frmOutputs.cbDODPol.SelectedItem = GetStringFromInteger(Parameter_array_1_9(148, 0), OutputsDOPolarity)

            'parameter 150
            frmOutputs.cbDOEPol.SelectedItem = GetStringFromInteger(Parameter_array_1_9(150, 0), OutputsDOPolarity)

            'parameter 152
            frmOutputs.cbDOFPol.SelectedItem = GetStringFromInteger(Parameter_array_1_9(152, 0), OutputsDOPolarity)

            'Assigning the values to Timers Tab Controls
            'parameter 153
            frmTimers.udCrankTime.Value = Parameter_array_1_9(153, 0) / Parameter_array_1_9(153, 5)

            'parameter 154
            frmTimers.udCrankRest.Value = Parameter_array_1_9(154, 0) / Parameter_array_1_9(154, 5)

            'parameter 155
            frmTimers.udStartDelay.Value = Parameter_array_1_9(155, 0) / Parameter_array_1_9(155, 5)

            'parameter 156
            frmTimers.udMonOn.Value = Parameter_array_1_9(156, 0) / Parameter_array_1_9(156, 5)

            'parameter 157
            frmTimers.udMainsTrans.Value = Parameter_array_1_9(157, 0) / Parameter_array_1_9(157, 5)

            'parameter 158
            frmTimers.udGenTrans.Value = Parameter_array_1_9(158, 0) / Parameter_array_1_9(158, 5)

            'parameter 159
            frmTimers.udWarmUpDelay.Value = Parameter_array_1_9(159, 0) / Parameter_array_1_9(159, 5)

            'parameter 160
            frmTimers.udReturnDelay.Value = Parameter_array_1_9(160, 0) / Parameter_array_1_9(160, 5)

            'parameter 161
            frmTimers.udCoolTime.Value = Parameter_array_1_9(161, 0) / Parameter_array_1_9(161, 5)

            'parameter 163
            frmTimers.udStopSol.Value = Parameter_array_1_9(163, 0) / Parameter_array_1_9(163, 5)

            'parameter 162
            frmTimers.udFailStop.Value = Parameter_array_1_9(162, 0) / Parameter_array_1_9(162, 5)

            'parameter 164
            frmTimers.udTransTime.Value = Parameter_array_1_9(164, 0) / Parameter_array_1_9(164, 5)

            ' Parameters 165 to 168 continue the timer block. Each stored integer is divided by
            ' its column-5 divisor, so 300 with divisor 10 sets 30. The quotient is converted to
            ' the up-down's Decimal Value; a zero divisor or a result outside the control's range
            ' makes the assignment throw, ending the load with False.
            frmTimers.udPowerSave.Value = Parameter_array_1_9(165, 0) / Parameter_array_1_9(165, 5)
            ' Same scaling for parameter 166.
            frmTimers.udPageDisplay.Value = Parameter_array_1_9(166, 0) / Parameter_array_1_9(166, 5)
            ' Same scaling for parameter 167.
            frmTimers.udDeepSleep.Value = Parameter_array_1_9(167, 0) / Parameter_array_1_9(167, 5)
            ' Parameter 168 is the last timer setting; the generator screen values follow.
            frmTimers.udAudAlarm.Value = Parameter_array_1_9(168, 0) / Parameter_array_1_9(168, 5)


            'Assigning the values to Generator Tab Controls
            'parameter 169
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_1_9(169, 0))
            ' The Yes/No radio pair is set as opposites from the same parameter 169. Any nonzero
            ' value checks Yes and clears No; zero does the reverse.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_1_9(169, 0))

            'parameter 170
            frmGenerator.cbPoles.SelectedItem = Convert.ToString((Parameter_array_1_9(170, 0) + 1) * 2)

            'parameter 171
            frmGenerator.cbACSys.SelectedItem = GetStringFromInteger(Parameter_array_1_9(171, 0), ACSystem)

            'parameter 172
            frmGenerator.udLoadVolt.Value = Parameter_array_1_9(172, 0) / Parameter_array_1_9(172, 5)

            'parameter 173
            frmGenerator.udLoadFreq.Value = Parameter_array_1_9(173, 0) / Parameter_array_1_9(173, 5)

            'parameter 174
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_1_9(174, 0)

            'parameter 175
            frmGenerator.cbDGPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_1_9(175, 0), Action)

            'parameter 176
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_1_9(176, 0)

            'parameter 177
            frmGenerator.chUVShut.CheckState = Parameter_array_1_9(177, 0)

            'parameter 178
            frmGenerator.udUVShutTh.Value = Parameter_array_1_9(178, 0) / Parameter_array_1_9(178, 5)

            'parameter 181
            frmGenerator.chOVShut.CheckState = Parameter_array_1_9(181, 0)

            'parameter 182
            frmGenerator.udOVShutTh.Value = Parameter_array_1_9(182, 0) / Parameter_array_1_9(182, 5)

            'parameter 179
            frmGenerator.chUVWar.CheckState = Parameter_array_1_9(179, 0)

            'parameter 180
            frmGenerator.udUVWarTh.Value = Parameter_array_1_9(180, 0) / Parameter_array_1_9(180, 5)

            ' Parameters 183/184 complete the voltage group. The group runs 177-178 under-voltage
            ' shutdown, 179-180 under-voltage warning, 181-182 over-voltage shutdown and 183-184
            ' over-voltage warning, each an enable flag followed by its scaled threshold. The flag
            ' converts to CheckState, where 0 is Unchecked, 1 Checked and 2 Indeterminate.
            frmGenerator.chOVWar.CheckState = Parameter_array_1_9(183, 0)
            ' The threshold is the stored integer over its column-5 divisor, e.g. 2650 with
            ' divisor 10 gives 265.
            frmGenerator.udOVWarTh.Value = Parameter_array_1_9(184, 0) / Parameter_array_1_9(184, 5)

            ' The frequency group keeps the enable/threshold pairing, but the parameters are
            ' stored in a different order from the order they are assigned here. The layout is
            ' 185-186 under-frequency shutdown, 187-188 under-frequency warning, 189-190
            ' over-frequency shutdown and 191-192 over-frequency warning. These assignments are
            ' independent, so their order here does not matter, but each index must match that
            ' layout.
            frmGenerator.chUFShut.CheckState = Parameter_array_1_9(185, 0)
            ' The under-frequency shutdown threshold is scaled by its own divisor.
            frmGenerator.udUFShutTh.Value = Parameter_array_1_9(186, 0) / Parameter_array_1_9(186, 5)

            ' Over-frequency shutdown reads 189/190, skipping the under-frequency warning pair,
            ' which is handled next.
            frmGenerator.chOFShut.CheckState = Parameter_array_1_9(189, 0)
            ' The over-frequency shutdown threshold is scaled the same way.
            frmGenerator.udOFShutTh.Value = Parameter_array_1_9(190, 0) / Parameter_array_1_9(190, 5)

            ' The under-frequency warning pair is 187/188.
            frmGenerator.chUFWar.CheckState = Parameter_array_1_9(187, 0)
            ' The warning threshold is scaled by its own divisor.
            frmGenerator.udUFWarTh.Value = Parameter_array_1_9(188, 0) / Parameter_array_1_9(188, 5)

            ' The over-frequency warning pair is 191/192, which ends the group before the current
            ' transformer settings at 193.
            frmGenerator.chOFWar.CheckState = Parameter_array_1_9(191, 0)
            ' The over-frequency warning threshold is the last value in the frequency group.
            frmGenerator.udOFWarTh.Value = Parameter_array_1_9(192, 0) / Parameter_array_1_9(192, 5)

            'parameter 193
            frmGenerator.udCTPri.Value = Parameter_array_1_9(193, 0) / Parameter_array_1_9(193, 5)

            'parameter 194
            frmGenerator.cbOCAction.SelectedItem = GetStringFromInteger(Parameter_array_1_9(194, 0), GenAction)

            'parameter 195
            frmGenerator.udOCTh.Value = Parameter_array_1_9(195, 0) / Parameter_array_1_9(195, 5)

            'parameter 196
            frmGenerator.udOCDelay.Value = Parameter_array_1_9(196, 0) / Parameter_array_1_9(196, 5)

            'parameter 197
            frmGenerator.udCTCalibFac.Value = Parameter_array_1_9(197, 0) / Parameter_array_1_9(197, 5)

            'parameter 198
            frmGenerator.cbCTLocation.SelectedItem = GetStringFromInteger(Parameter_array_1_9(198, 0), GenLocation)

            'parameter 199
            frmGenerator.udGenRate.Value = Parameter_array_1_9(199, 0) / Parameter_array_1_9(199, 5)

            'parameter 200
            frmGenerator.cbOLAction.SelectedItem = GetStringFromInteger(Parameter_array_1_9(200, 0), GenAction)

            'parameter 201
            frmGenerator.udLoadMonTh.Value = Parameter_array_1_9(201, 0) / Parameter_array_1_9(201, 5)

            'parameter 202
            frmGenerator.udOLDelay.Value = Parameter_array_1_9(202, 0) / Parameter_array_1_9(202, 5)

            'parameter 203
            frmGenerator.cbLoadUnbalAction1.SelectedItem = GetStringFromInteger(Parameter_array_1_9(203, 0), Action)

            'parameter 204
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_1_9(204, 0) / Parameter_array_1_9(204, 5)

            'parameter 205
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_1_9(205, 0) / Parameter_array_1_9(205, 5)

            'parameter 206
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_1_9(206, 0)

            'parameter 207
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_1_9(207, 0) / Parameter_array_1_9(207, 5)

            'Assigning the values to Mains Tab Controls
            'parameter 208
            frmMains.chMainsMonEn.CheckState = Parameter_array_1_9(208, 0)

            'parameter 209
            frmMains.cbMainsSys11.SelectedItem = GetStringFromInteger(Parameter_array_1_9(209, 0), ACSystem)

            'parameter 210
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_1_9(210, 0)

            'parameter 211
            frmMains.cbMainsPhaseRotAct.SelectedItem = GetStringFromInteger(Parameter_array_1_9(211, 0), MainsAction)

            'parameter 212
            frmMains.chUVEnable.CheckState = Parameter_array_1_9(212, 0)

            'parameter 213
            frmMains.udUVTrip.Value = Parameter_array_1_9(213, 0) / Parameter_array_1_9(213, 5)

            'parameter 214
            frmMains.udUVReturn.Value = Parameter_array_1_9(214, 0) / Parameter_array_1_9(214, 5)

            'parameter 215
            frmMains.chOVEnable.CheckState = Parameter_array_1_9(215, 0)

            'parameter 216
            frmMains.udOVTrip.Value = Parameter_array_1_9(216, 0) / Parameter_array_1_9(216, 5)

            'parameter 217
            frmMains.udOVReturn.Value = Parameter_array_1_9(217, 0) / Parameter_array_1_9(217, 5)

            'parameter 218
            frmMains.chUFEnable.CheckState = Parameter_array_1_9(218, 0)

            'parameter 219
            frmMains.udUFTrip.Value = Parameter_array_1_9(219, 0) / Parameter_array_1_9(219, 5)

            'parameter 220
            frmMains.udUFReturn.Value = Parameter_array_1_9(220, 0) / Parameter_array_1_9(220, 5)

            'parameter 221
            frmMains.chOFEnable.CheckState = Parameter_array_1_9(221, 0)

            'parameter 222
            frmMains.udOFTrip.Value = Parameter_array_1_9(222, 0) / Parameter_array_1_9(222, 5)

            'parameter 223
            frmMains.udOFReturn.Value = Parameter_array_1_9(223, 0) / Parameter_array_1_9(223, 5)


            'Assigning the values to Engine Tab Controls
            'parameter 224
            frmEngine.udStartAttempts.Value = Parameter_array_1_9(224, 0) / Parameter_array_1_9(224, 5)

            'parameter 225
            frmEngine.chDisOil.CheckState = Parameter_array_1_9(225, 0)

            'parameter 226
            frmEngine.udDisOilTh.Value = Parameter_array_1_9(226, 0) / Parameter_array_1_9(226, 5)

            'parameter 227
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_1_9(227, 0)

            'parameter 228
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_1_9(228, 0)

            'parameter 229
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_1_9(229, 0)

            'parameter 230
            frmEngine.udPresTranTime.Value = Parameter_array_1_9(230, 0) / Parameter_array_1_9(230, 5)

            'parameter 231
            frmEngine.udDisFreq.Value = Parameter_array_1_9(231, 0) / Parameter_array_1_9(231, 5)

            ' Parameter 232
            frmEngine.udDisSpeed.Value = Parameter_array_1_9(232, 0) / Parameter_array_1_9(232, 5)

            ' Parameter 233
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_1_9(233, 0)


            ' Parameter 234
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_1_9(234, 0) / Parameter_array_1_9(234, 5)

            ' Parameter 235
            frmEngine.cbEngineSpeed.SelectedItem = GetStringFromInteger(Parameter_array_1_9(235, 0), MagSens)

            ' Parameter 236
            frmEngine.udTeeth.Value = Parameter_array_1_9(236, 0) / Parameter_array_1_9(236, 5)

            ' Parameter 237
            frmEngine.chUSShut.CheckState = Parameter_array_1_9(237, 0)

            'parameter 238
            frmEngine.udUSShutTh.Value = Parameter_array_1_9(238, 0) / Parameter_array_1_9(238, 5)

            'parameter 239
            frmEngine.udUSShutDelay.Value = Parameter_array_1_9(239, 0) / Parameter_array_1_9(239, 5)

            'parameter 240
            frmEngine.udOSShutTh.Value = Parameter_array_1_9(240, 0) / Parameter_array_1_9(240, 5)

            'parameter 241
            frmEngine.udOSShutDelay.Value = Parameter_array_1_9(241, 0) / Parameter_array_1_9(241, 5)

            'parameter 242
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_1_9(242, 0) / Parameter_array_1_9(242, 5)

            'parameter 243
            frmEngine.cbLowBatAction.SelectedItem = GetStringFromInteger(Parameter_array_1_9(243, 0), Action)
            'parameter 244
            frmEngine.udLowBatTh.Value = Parameter_array_1_9(244, 0) / Parameter_array_1_9(244, 5)
            'parameter 245
            frmEngine.udLowBatDelay.Value = Parameter_array_1_9(245, 0) / Parameter_array_1_9(245, 5)

            'parameter 246
            frmEngine.cbHighBatAction.SelectedItem = GetStringFromInteger(Parameter_array_1_9(246, 0), Action)
            'parameter 247
            frmEngine.udHighBatTh.Value = Parameter_array_1_9(247, 0) / Parameter_array_1_9(247, 5)
            'parameter 248
            frmEngine.udHighBatDelay.Value = Parameter_array_1_9(248, 0) / Parameter_array_1_9(248, 5)

            'parameter 249
            frmEngine.cbCAAction.SelectedItem = GetStringFromInteger(Parameter_array_1_9(249, 0), ActionThreePhase)
            'parameter 250
            frmEngine.udCAFailTh.Value = Parameter_array_1_9(250, 0) / Parameter_array_1_9(250, 5)
            'parameter 251
            frmEngine.udCADelay.Value = Parameter_array_1_9(251, 0) / Parameter_array_1_9(251, 5)

            'parameter 252
            frmEngine.udPHTime.Value = Parameter_array_1_9(252, 0)

            'parameter 253
            frmEngine.chPHTempEn.CheckState = Parameter_array_1_9(253, 0)

            'parameter 254
            frmEngine.udPHTemp.Value = Parameter_array_1_9(254, 0)

            'Assigning the Read From File Values to the Controls: Maintenance Parameters
            'parameter 255
            frmMaintenance.cbMnanceAction.SelectedItem = GetStringFromInteger(Parameter_array_1_9(255, 0), MaintActions)

            'parameter 256
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_1_9(256, 0) / Parameter_array_1_9(256, 5)
            'parameter 257,258,259
            Dim mDate As String
            ' The service due date is rebuilt from three separate parameters, joined in the order
            ' 257, 258, 259.
            Dim DTFormat As New DateTimeFormatInfo
            ' The day-first pattern tells the parser which number is the day and which is the
            ' month. Joined values 4, 7 and a year are therefore read as day 4 of month 7, not day
            ' 7 of month 4.
            DTFormat.ShortDatePattern = "dd/MM/yyyy"
            ' Matches the "/" used to join the parts below.
            DTFormat.DateSeparator = "/"

            ' CStr adds no leading zeros, so day 4 and month 7 produce "4/7/" followed by the
            ' year; the parse accepts single-digit parts.
            mDate = CStr(Parameter_array_1_9(257, 0)) + "/" + CStr(Parameter_array_1_9(258, 0)) + "/" + CStr(Parameter_array_1_9(259, 0))
            ' An impossible combination such as month 13 or day 0 makes Convert.ToDateTime throw a
            ' FormatException. A date outside the picker's MinDate..MaxDate range also throws.
            ' Either way the Catch returns False and the governor settings below are left unset.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(mDate, DTFormat)
            'Assigning the Read From File Values to the Controls: Governor Governor
            'parameter 260
            frmGovernor.cbGovActApp.SelectedItem = GetStringFromInteger(Parameter_array_1_9(260, 0), GovActApp)
            'parameter 261
            frmGovernor.udActSpeed1.Value = Parameter_array_1_9(261, 0) / Parameter_array_1_9(261, 5)
            'parameter 262
            frmGovernor.cbActDir1.SelectedItem = GetStringFromInteger(Parameter_array_1_9(262, 0), GovActDir)
            'parameter 268
            frmGovernor.cbSetSpeedSel1.SelectedItem = GetStringFromInteger(Parameter_array_1_9(268, 0), GovSetSpeedSel)
            'parameter 263
            frmGovernor.udCrankBoost1.Value = Parameter_array_1_9(263, 0)
            'parameter 264
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_1_9(264, 0) / Parameter_array_1_9(264, 5)
            'parameter 265
            frmGovernor.udInitLowSpd.Value = Parameter_array_1_9(265, 0) / Parameter_array_1_9(265, 5)
            'parameter 266
            frmGovernor.udPidTrigSpd.Value = Parameter_array_1_9(266, 0) / Parameter_array_1_9(266, 5)
            'parameter 267
            frmGovernor.udRampUpTime.Value = Parameter_array_1_9(267, 0) / Parameter_array_1_9(267, 5)
            'parameter 270
            frmGovernor.udGenSetSpeed.Value = Parameter_array_1_9(270, 0) / Parameter_array_1_9(270, 5)
            'parameter 269
            frmGovernor.udDroop1.Value = Parameter_array_1_9(269, 0)
            'parameter 271
            frmGovernor.udGenPIDKp.Value = Parameter_array_1_9(271, 0) / Parameter_array_1_9(271, 5)
            'parameter 272
            frmGovernor.udGenPIDKi.Value = Parameter_array_1_9(272, 0) / Parameter_array_1_9(272, 5)
            'parameter 273
            frmGovernor.udGenPIDKd.Value = Parameter_array_1_9(273, 0) / Parameter_array_1_9(273, 5)
            'parameter 274
            frmGovernor.udGenDither.Value = Parameter_array_1_9(274, 0) / Parameter_array_1_9(274, 5)
            'parameter 275
            frmGovernor.udGenGSTrigger.Value = Parameter_array_1_9(275, 0) / Parameter_array_1_9(275, 5)
            'parameter 276
            frmGovernor.udGenLoadFact.Value = Parameter_array_1_9(276, 0) / Parameter_array_1_9(276, 5)
            'parameter 277
            frmGovernor.udGenUnloadFact.Value = Parameter_array_1_9(277, 0) / Parameter_array_1_9(277, 5)
            'parameter 278
            frmGovernor.udEngSetSpeed.Value = Parameter_array_1_9(278, 0) / Parameter_array_1_9(278, 5)
            'parameter 279
            frmGovernor.udEngPIDKp.Value = Parameter_array_1_9(279, 0) / Parameter_array_1_9(279, 5)
            'parameter 280
            frmGovernor.udEngPIDKi.Value = Parameter_array_1_9(280, 0) / Parameter_array_1_9(280, 5)
            'parameter 281
            frmGovernor.udEngPIDKd.Value = Parameter_array_1_9(281, 0) / Parameter_array_1_9(281, 5)
            'parameter 282
            frmGovernor.udEngDither.Value = Parameter_array_1_9(282, 0) / Parameter_array_1_9(282, 5)
            'parameter 283
            frmGovernor.udEngGSTrigger.Value = Parameter_array_1_9(283, 0) / Parameter_array_1_9(283, 5)
            'parameter 284
            frmGovernor.udEngLoadFact.Value = Parameter_array_1_9(284, 0) / Parameter_array_1_9(284, 5)
            'parameter 285
            frmGovernor.udEngUnloadFact.Value = Parameter_array_1_9(285, 0) / Parameter_array_1_9(285, 5)

            'parameter 286
            frmGovernor.udRunSteps.Value = Parameter_array_1_9(286, 0) / Parameter_array_1_9(286, 5)


            'Assign the Names and Profile ID to tbName and tbProfileId
            'DIGITAL INPUTS
            DigitalInputs.tbDIAName.Text = myDefinitions.Aux_Inputs_Strings(0).ToString().TrimEnd(New Char() {})
            ' The name assignments run last, so they replace the names copied from DataSet_string
            ' earlier: rows 28, 34, 40, 46 and 52 for DIA through DIE, plus the calibration screen
            ' names. Moving this block above those lines would let the DataSet values win instead.
            ' TrimEnd with an empty character array removes trailing white space only.
            DigitalInputs.tbDIBName.Text = myDefinitions.Aux_Inputs_Strings(1).ToString().TrimEnd(New Char() {})
            ' Index 2 replaces the DIC name taken from DataSet row 40.
            DigitalInputs.tbDICName.Text = myDefinitions.Aux_Inputs_Strings(2).ToString().TrimEnd(New Char() {})
            ' Index 3 replaces the DID name taken from DataSet row 46.
            DigitalInputs.tbDIDName.Text = myDefinitions.Aux_Inputs_Strings(3).ToString().TrimEnd(New Char() {})
            ' Index 4 replaces the DIE name taken from DataSet row 52.
            DigitalInputs.tbDIEName.Text = myDefinitions.Aux_Inputs_Strings(4).ToString().TrimEnd(New Char() {})
            ' Index 5 goes to the DIF name box on the calibration screen, which earlier received
            ' row 123 of the DataSet.
            InputSensorCalib.tbDIFName.Text = myDefinitions.Aux_Inputs_Strings(5).ToString().TrimEnd(New Char() {})
            ' Index 6 replaces the engine temperature input name taken from DataSet row 59.
            InputSensorCalib.tbEngTempDIName.Text = myDefinitions.Aux_Inputs_Strings(6).ToString().TrimEnd(New Char() {})
            ' Index 7 replaces the DIH name taken from row 89. Index 8 below likewise replaces the
            ' profile ID set from row 0 at the start, so the final profile ID text also comes from
            ' Aux_Inputs_Strings.
            InputSensorCalib.tbDIHName.Text = myDefinitions.Aux_Inputs_Strings(7).ToString().TrimEnd(New Char() {})
            'Generic
            frmModule.tbProfileId.Text = myDefinitions.Aux_Inputs_Strings(8).ToString().TrimEnd(New Char() {})
        Catch ex As Exception
            ' On Error the function would be returned with False
            Return False
        End Try

        'Control reached this statement because no unhandled exceptions occured in the  try block and 
        'returning true to the caller
        Return True
    End Function


#End Region

End Module
