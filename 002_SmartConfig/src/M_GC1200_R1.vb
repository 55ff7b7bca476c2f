' Gathers the settings from the configuration forms (frmModule, DigitalInputs, InputSensorCalib,
' frmOutputs, frmTimers, frmGenerator, frmMains, frmEngine, frmMaintenance, frmGovernor) into
' column 1 of Parameter_array_1_2, with one row per parameter. Combo selections, check boxes and
' scaled numbers are each turned into an integer there. Numeric fields are multiplied by a scale
' factor read from column 5 of the row named in the statement, so column 5 must be filled before
' this runs. Only after every row is written are rows 0 to &H144 copied into column 0, so an
' exception before that copy leaves column 0 as it was. It then rebuilds the nine
' Aux_Inputs_Strings labels and returns False on any exception, True otherwise.
Partial Module M_GC1200_R1
    Friend Function FinaliseConfiguration_1_2() As Boolean
        Try
            Dim SchedStartTime1, SchedStartTime2 As Integer
            Dim SchedDuration1, SchedDuration2 As Integer

            SchedStartTime1 = 0
            SchedStartTime2 = 0
            SchedDuration1 = 0
            SchedDuration2 = 0

            ' Row 0 is set to 1 whatever the forms hold; it is the only row in the table written
            ' with a constant rather than from a control.
            Parameter_array_1_2(0, &H1) = 1 'Version

            ' Each combo box's SelectedItem text is passed to GetIntegerFromString to get the
            ' stored code, and settings of the same kind share the second argument: 157 for alarm
            ' actions, 166 for input polarities, 55 for activations, 3 for input sources. If a
            ' combo has no selection, SelectedItem is Nothing, ToString throws, and the function
            ' returns False.
            Parameter_array_1_2(1, &H1) = GetIntegerFromString(frmModule.cbPowerOnMode.SelectedItem.ToString, 193)
            ' Convert.ToUInt16 on a CheckState gives the enum's numeric value: 0 for Unchecked, 1
            ' for Checked, 2 for Indeterminate. A tri-state check box can therefore store 2 in a
            ' row that otherwise looks like a flag.
            Parameter_array_1_2(2, &H1) = Convert.ToUInt16(frmModule.chPowerOnLampTest.CheckState)
            Parameter_array_1_2(3, &H1) = Convert.ToUInt16(frmModule.chDeepSleepEn.CheckState)
            Parameter_array_1_2(4, &H1) = Convert.ToUInt16(frmModule.chHistogramEn.CheckState)
            ' Contrast uses ToInt16 instead of ToUInt16, so a negative up-down value is stored
            ' rather than raising an OverflowException that would end the whole function with
            ' False.
            Parameter_array_1_2(5, &H1) = Convert.ToInt16(frmModule.udContrast.Value)
            Parameter_array_1_2(6, &H1) = Convert.ToUInt16(frmModule.chPowerSaveMode.CheckState)

            ' Communication
            Parameter_array_1_2(7, &H1) = GetIntegerFromString(frmModule.cbCommMode.SelectedItem.ToString, 182) 'GC
            ' Val reads only the leading numeric part of the text and ignores the rest, so "17"
            ' gives 17 and empty text gives 0. CInt then rounds any fractional part to a whole
            ' number.
            Parameter_array_1_2(8, &H1) = CInt(Val(frmModule.udMBSlave.Text))
            Parameter_array_1_2(9, &H1) = GetIntegerFromString(frmModule.cbMBBaudrate.SelectedItem.ToString, 184) 'GC
            Parameter_array_1_2(10, &H1) = GetIntegerFromString(frmModule.cbParityBit.SelectedItem.ToString, 198) 'GC

            ' Each of the three phone masks fills 13 consecutive rows, one character per row:
            ' server 286 to 298, dealer 299 to 311, owner 312 to 324. ElementAt(i) takes character
            ' i, and Val of a single character gives its digit, or 0 for a space, "+" or
            ' separator. Text shorter than 13 characters makes ElementAt throw, and the function
            ' returns False. Row 324 is also the last row the copy into column 0 reaches.
            For i = 0 To 12
                Parameter_array_1_2(286 + i, &H1) = Val(frmModule.mtServerPhInt.Text.ElementAt(i))
            Next
            For i = 0 To 12
                Parameter_array_1_2(299 + i, &H1) = Val(frmModule.mtDealerPhInt.Text.ElementAt(i))
            Next
            For i = 0 To 12
                Parameter_array_1_2(312 + i, &H1) = Val(frmModule.mtOwnerPhInt.Text.ElementAt(i))
            Next

            ' Scheduler 1 fills rows 11 to 16: enable, occurrence code, day, start time, duration
            ' and load flag. Scheduler 2 repeats the same layout in rows 17 to 22.
            Parameter_array_1_2(11, &H1) = Convert.ToUInt16(frmModule.cbSchedEnable1.CheckState)
            Parameter_array_1_2(12, &H1) = GetIntegerFromString(frmModule.cbShedOccur1.SelectedItem.ToString, 200)
            ' The occurrence code just stored decides what row 13 holds. When the code is 1, row
            ' 13 gets the weekday combo's code. For any other code, it gets the day-of-month
            ' up-down value.
            If Parameter_array_1_2(12, &H1) = 1 Then
                Parameter_array_1_2(13, &H1) = GetIntegerFromString(frmModule.cbSchedulerWeekDay1.SelectedItem.ToString, 199)
            Else
                Parameter_array_1_2(13, &H1) = Convert.ToUInt16(frmModule.udSchedulerMonthDay1.Value)
            End If
            ' The start time is packed as hours × 100 + minutes, so 14:30 becomes 1430 and 00:05
            ' becomes 5. Only the picker's hour and minute are read; its date and seconds are
            ' ignored.
            SchedStartTime1 = frmModule.dtpSchedulerStartTime1.Value.Hour * 100 + frmModule.dtpSchedulerStartTime1.Value.Minute 'START TIME
            ' The duration uses the same packing: 2 hours and 15 minutes gives 215. The up-down
            ' values are Decimal, so assigning the sum to the Integer local rounds any fraction.
            ' The ToUInt16 conversion below throws if the packed value is above 65535.
            SchedDuration1 = frmModule.udSchedDurationHrs1.Value * 100 + frmModule.udSchedDurationMins1.Value 'DURATION
            Parameter_array_1_2(14, &H1) = Convert.ToUInt16(SchedStartTime1) 'START TIME
            Parameter_array_1_2(15, &H1) = Convert.ToUInt16(SchedDuration1) 'DURATION
            Parameter_array_1_2(16, &H1) = Convert.ToUInt16(frmModule.chSchdLoadEn1.CheckState)

            Parameter_array_1_2(17, &H1) = Convert.ToUInt16(frmModule.cbSchedEnable2.CheckState)
            Parameter_array_1_2(18, &H1) = GetIntegerFromString(frmModule.cbShedOccur2.SelectedItem.ToString, 200)
            ' Scheduler 2 uses the same occurrence test, so row 19 holds either a weekday code or
            ' a month day depending on row 18.
            If Parameter_array_1_2(18, &H1) = 1 Then
                Parameter_array_1_2(19, &H1) = GetIntegerFromString(frmModule.cbSchedulerWeekDay2.SelectedItem.ToString, 199)
            Else
                Parameter_array_1_2(19, &H1) = Convert.ToUInt16(frmModule.udSchedulerMonthDay2.Value)
            End If
            SchedStartTime2 = frmModule.dtpSchedulerStartTime2.Value.Hour * 100 + frmModule.dtpSchedulerStartTime2.Value.Minute 'START TIME
            ' Packed exactly like scheduler 1: for example, 1 hour and 45 minutes becomes 145.
            SchedDuration2 = frmModule.udSchedDurationHrs2.Value * 100 + frmModule.udSchedDurationMins2.Value 'DURATION
            Parameter_array_1_2(20, &H1) = Convert.ToUInt16(SchedStartTime2) 'START TIME
            Parameter_array_1_2(21, &H1) = Convert.ToUInt16(SchedDuration2) 'DURATION
            Parameter_array_1_2(22, &H1) = Convert.ToUInt16(frmModule.chSchdLoadEn2.CheckState)

            'DI A
            Parameter_array_1_2(23, &H1) = GetIntegerFromString(DigitalInputs.cbDIASource.SelectedItem.ToString, 3)
            ' Each digital input takes five consecutive rows, in the order source, polarity,
            ' action, activation and delay. DI A uses rows 23 to 27.
            Parameter_array_1_2(24, &H1) = GetIntegerFromString(DigitalInputs.cbDIAPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_2(25, &H1) = GetIntegerFromString(DigitalInputs.cbDIAAction.SelectedItem.ToString, 157)
            Parameter_array_1_2(26, &H1) = GetIntegerFromString(DigitalInputs.cbDIAActiv.SelectedItem.ToString, 55)
            ' The delay is multiplied by this row's column-5 factor before conversion.
            ' Convert.ToUInt16 rounds to the nearest whole number, with halves going to even, and
            ' throws if the product is negative or above 65535. With a factor of 10, a delay of
            ' 2.5 stores 25.
            Parameter_array_1_2(27, &H1) = Convert.ToUInt16(DigitalInputs.udDIADelay.Value * Parameter_array_1_2(27, &H5))
            'DI B
            Parameter_array_1_2(28, &H1) = GetIntegerFromString(DigitalInputs.cbDIBSource.SelectedItem.ToString, 3)
            ' DI B repeats the DI A layout on rows 28 to 32; DI C, DI D and DI E follow on rows 33
            ' to 37, 38 to 42 and 43 to 47. Each delay row is scaled by its own factor.
            Parameter_array_1_2(29, &H1) = GetIntegerFromString(DigitalInputs.cbDIBPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_2(30, &H1) = GetIntegerFromString(DigitalInputs.cbDIBAction.SelectedItem.ToString, 157)
            Parameter_array_1_2(31, &H1) = GetIntegerFromString(DigitalInputs.cbDIBActiv.SelectedItem.ToString, 55)
            Parameter_array_1_2(32, &H1) = Convert.ToUInt16(DigitalInputs.udDIBDelay.Value * Parameter_array_1_2(32, &H5))

            'DI C
            Parameter_array_1_2(33, &H1) = GetIntegerFromString(DigitalInputs.cbDICSource.SelectedItem.ToString, 3)
            Parameter_array_1_2(34, &H1) = GetIntegerFromString(DigitalInputs.cbDICPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_2(35, &H1) = GetIntegerFromString(DigitalInputs.cbDICAction.SelectedItem.ToString, 157)
            Parameter_array_1_2(36, &H1) = GetIntegerFromString(DigitalInputs.cbDICActiv.SelectedItem.ToString, 55)
            Parameter_array_1_2(37, &H1) = Convert.ToUInt16(DigitalInputs.udDICDelay.Value * Parameter_array_1_2(37, &H5))

            'DI D
            Parameter_array_1_2(38, &H1) = GetIntegerFromString(DigitalInputs.cbDIDSource.SelectedItem.ToString, 3)
            Parameter_array_1_2(39, &H1) = GetIntegerFromString(DigitalInputs.cbDIDPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_2(40, &H1) = GetIntegerFromString(DigitalInputs.cbDIDAction.SelectedItem.ToString, 157)
            Parameter_array_1_2(41, &H1) = GetIntegerFromString(DigitalInputs.cbDIDActiv.SelectedItem.ToString, 55)
            Parameter_array_1_2(42, &H1) = Convert.ToUInt16(DigitalInputs.udDIDDelay.Value * Parameter_array_1_2(42, &H5))

            'DI E
            Parameter_array_1_2(43, &H1) = GetIntegerFromString(DigitalInputs.cbDIESource.SelectedItem.ToString, 3)
            Parameter_array_1_2(44, &H1) = GetIntegerFromString(DigitalInputs.cbDIEPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_2(45, &H1) = GetIntegerFromString(DigitalInputs.cbDIEAction.SelectedItem.ToString, 157)
            Parameter_array_1_2(46, &H1) = GetIntegerFromString(DigitalInputs.cbDIEActiv.SelectedItem.ToString, 55)
            Parameter_array_1_2(47, &H1) = Convert.ToUInt16(DigitalInputs.udDIEDelay.Value * Parameter_array_1_2(47, &H5))

            ' DI F
            Parameter_array_1_2(48, &H1) = GetIntegerFromString(InputSensorCalib.cbAnalogHwtSource.SelectedItem.ToString, 70)
            ' Three analog source selectors write rows 48, 77 and 110, each with its own second
            ' argument (70, 71 and 72). Each of these rows opens a block that the statements below
            ' continue.
            Parameter_array_1_2(77, &H1) = GetIntegerFromString(InputSensorCalib.cbAnalogFLSSource.SelectedItem.ToString, 71)
            Parameter_array_1_2(110, &H1) = GetIntegerFromString(InputSensorCalib.cbAnalogLOPResSource.SelectedItem.ToString, 72)
            ' Rows 49 to 53 repeat the five-row digital-input layout right after analog row 48.
            ' Rows 78 to 82 do the same after row 77, and rows 111 to 115 after row 110. The
            ' shared arguments 3, 166, 157 and 55 match the DI A to DI E groups.
            Parameter_array_1_2(49, &H1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDISource.SelectedItem.ToString, 3)
            Parameter_array_1_2(50, &H1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_2(51, &H1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIAction.SelectedItem.ToString, 157)
            Parameter_array_1_2(52, &H1) = GetIntegerFromString(InputSensorCalib.cbEngineTempDIActivation.SelectedItem.ToString, 55)
            Parameter_array_1_2(53, &H1) = Convert.ToUInt16(InputSensorCalib.udEngineTempDIDelay.Value * Parameter_array_1_2(53, &H5))
            ' DI H Source
            Parameter_array_1_2(78, &H1) = GetIntegerFromString(InputSensorCalib.cbDIHSource.SelectedItem.ToString, 3)
            Parameter_array_1_2(79, &H1) = GetIntegerFromString(InputSensorCalib.cbDIHPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_2(80, &H1) = GetIntegerFromString(InputSensorCalib.cbDIHAction.SelectedItem.ToString, 157)
            Parameter_array_1_2(81, &H1) = GetIntegerFromString(InputSensorCalib.cbDIHActiv.SelectedItem.ToString, 55)
            Parameter_array_1_2(82, &H1) = Convert.ToUInt16(InputSensorCalib.udDIHDelay.Value * Parameter_array_1_2(82, &H5))
            ' LOP Resistive Digital Alarm
            Parameter_array_1_2(111, &H1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDISource.SelectedItem.ToString, 3)
            Parameter_array_1_2(112, &H1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem.ToString, 166)
            Parameter_array_1_2(113, &H1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIAction.SelectedItem.ToString, 157)
            Parameter_array_1_2(114, &H1) = GetIntegerFromString(InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem.ToString, 55)
            Parameter_array_1_2(115, &H1) = Convert.ToUInt16(InputSensorCalib.udLOPResistiveDIDelay.Value * Parameter_array_1_2(115, &H5))


            ' Rows 54 to 56 hold the temperature alarm: the action code, the threshold scaled by
            ' row 55's factor, and the circuit-fault flag.
            Parameter_array_1_2(54, &H1) = GetIntegerFromString(InputSensorCalib.cbTempAction.SelectedItem.ToString, 157)
            Parameter_array_1_2(55, &H1) = Convert.ToUInt16(InputSensorCalib.udTempThres.Value * Parameter_array_1_2(55, &H5))
            Parameter_array_1_2(56, &H1) = Convert.ToUInt16(InputSensorCalib.chHwtCircuitFaultWarningAlarm.CheckState) 'Heater Circuit Fault

            'Sender Calibrate TAB FROM TR15887  FLS CALIBRATION
            Parameter_array_1_2(83, &H1) = Convert.ToUInt16(InputSensorCalib.chFlsShutdownEnable.CheckState) 'FuelShutDownEnable
            ' Rows 83 to 88 alternate an enable flag with a threshold scaled by that threshold
            ' row's own factor, and row 89 is a plain flag. The oil pressure rows 116 to 120 below
            ' follow the same pattern.
            Parameter_array_1_2(84, &H1) = Convert.ToUInt16(InputSensorCalib.udFuelShutThresh.Value * Parameter_array_1_2(84, &H5)) 'FuelShutdownThreshold
            Parameter_array_1_2(85, &H1) = Convert.ToUInt16(InputSensorCalib.chFlsWarningEnable.CheckState) 'FuelLevelWarningEnable
            Parameter_array_1_2(86, &H1) = Convert.ToUInt16(InputSensorCalib.udFuelNotThresh.Value * Parameter_array_1_2(86, &H5)) 'FuelLevelWarningThreshold
            Parameter_array_1_2(87, &H1) = Convert.ToUInt16(InputSensorCalib.chFuelTheftAlarm.CheckState) 'FuelRateWarningEnable
            Parameter_array_1_2(88, &H1) = Convert.ToUInt16(InputSensorCalib.udFuelTheftTh.Value * Parameter_array_1_2(88, &H5)) 'FuelTheftWarning
            Parameter_array_1_2(89, &H1) = Convert.ToUInt16(InputSensorCalib.chFuelCktOpenAlarm.CheckState) 'Fuel circuit Open

            Parameter_array_1_2(116, &H1) = Convert.ToUInt16(InputSensorCalib.chLOPShutDownEnable.CheckState)
            Parameter_array_1_2(117, &H1) = Convert.ToUInt16(InputSensorCalib.udLOPShutDownThreshold.Value * Parameter_array_1_2(117, &H5)) 'LOPShutdownThreshold
            Parameter_array_1_2(118, &H1) = Convert.ToUInt16(InputSensorCalib.chLOPLevelWarningEnable.CheckState)
            Parameter_array_1_2(119, &H1) = Convert.ToUInt16(InputSensorCalib.udLOPWarningThreshold.Value * Parameter_array_1_2(119, &H5)) 'LOPLevelWarningThreshold
            Parameter_array_1_2(120, &H1) = Convert.ToUInt16(InputSensorCalib.chOilAlarm.CheckState)

            ' Each pass fills one point of three ten-point curves: oil pressure in rows 121 to
            ' 140, engine temperature in rows 57 to 76, and fuel level in rows 90 to 109. The x
            ' value goes in the first row of each pair and the y value in the next. For i = 3, the
            ' oil pressure point lands in rows 127 and 128.
            For i As Integer = 0 To 9
                ' Integer.Parse and Double.Parse throw on empty or non-numeric text, which ends
                ' the function with False. Double.Parse follows the current culture's decimal
                ' separator.
                Parameter_array_1_2(121 + 2 * i, &H1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbLOPx(i).Text))
                ' All ten y values use the factor stored for row 122, the first y row, rather than
                ' their own rows' factors, so the whole curve shares one unit. Rows 58 and 91 play
                ' the same role for the other two curves.
                Parameter_array_1_2(122 + 2 * i, &H1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbLOPy(i).Text) * Parameter_array_1_2(122, &H5))
                Parameter_array_1_2(57 + 2 * i, &H1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbETx(i).Text))
                ' Temperature y values go through ToInt16, so they may be negative. The x values
                ' and the other curves' y values go through ToUInt16, which throws on negatives.
                Parameter_array_1_2(58 + 2 * i, &H1) = Convert.ToInt16(Double.Parse(InputSensorCalib.tbETy(i).Text) * Parameter_array_1_2(58, &H5))

                Parameter_array_1_2(90 + 2 * i, &H1) = Convert.ToUInt16(Integer.Parse(InputSensorCalib.tbFLSx(i).Text))
                Parameter_array_1_2(91 + 2 * i, &H1) = Convert.ToUInt16(Double.Parse(InputSensorCalib.tbFLSy(i).Text) * Parameter_array_1_2(91, &H5))
            Next


            ' Outputs tab
            Parameter_array_1_2(141, &H1) = GetIntegerFromString(frmOutputs.cbDOASource.SelectedItem.ToString, 92)
            ' Outputs A to F each take a source row and a polarity row, filling rows 141 to 152 in
            ' pairs. All sources share argument 92 and all polarities share 167.
            Parameter_array_1_2(142, &H1) = GetIntegerFromString(frmOutputs.cbDOAPol.SelectedItem.ToString, 167)
            Parameter_array_1_2(143, &H1) = GetIntegerFromString(frmOutputs.cbDOBSource.SelectedItem.ToString, 92)
            Parameter_array_1_2(144, &H1) = GetIntegerFromString(frmOutputs.cbDOBPol.SelectedItem.ToString, 167)
            Parameter_array_1_2(145, &H1) = GetIntegerFromString(frmOutputs.cbDOCSource.SelectedItem.ToString, 92)
            Parameter_array_1_2(146, &H1) = GetIntegerFromString(frmOutputs.cbDOCPol.SelectedItem.ToString, 167)
            Parameter_array_1_2(147, &H1) = GetIntegerFromString(frmOutputs.cbDODSource.SelectedItem.ToString, 92)
            Parameter_array_1_2(148, &H1) = GetIntegerFromString(frmOutputs.cbDODPol.SelectedItem.ToString, 167)
            Parameter_array_1_2(149, &H1) = GetIntegerFromString(frmOutputs.cbDOESource.SelectedItem.ToString, 92)
            Parameter_array_1_2(150, &H1) = GetIntegerFromString(frmOutputs.cbDOEPol.SelectedItem.ToString, 167)
            Parameter_array_1_2(151, &H1) = GetIntegerFromString(frmOutputs.cbDOFSource.SelectedItem.ToString, 92)
            Parameter_array_1_2(152, &H1) = GetIntegerFromString(frmOutputs.cbDOFPol.SelectedItem.ToString, 167)


            ' Timers tab
            Parameter_array_1_2(153, &H1) = Convert.ToUInt16(frmTimers.udCrankTime.Value * Parameter_array_1_2(153, &H5))           'Crank time
            ' Timer rows 153 to 168 are each the up-down value multiplied by that row's own
            ' factor. A timer whose scaled value exceeds 65535 throws and makes the function
            ' return False.
            Parameter_array_1_2(154, &H1) = Convert.ToUInt16(frmTimers.udCrankRest.Value * Parameter_array_1_2(154, &H5))           'Crank rest time
            Parameter_array_1_2(155, &H1) = Convert.ToUInt16(frmTimers.udStartDelay.Value * Parameter_array_1_2(155, &H5))          'Start delay
            Parameter_array_1_2(156, &H1) = Convert.ToUInt16(frmTimers.udMonOn.Value * Parameter_array_1_2(156, &H5))               'Monitoring on
            Parameter_array_1_2(157, &H1) = Convert.ToUInt16(frmTimers.udMainsTrans.Value * Parameter_array_1_2(157, &H5))          'Mains transfer time
            Parameter_array_1_2(158, &H1) = Convert.ToUInt16(frmTimers.udGenTrans.Value * Parameter_array_1_2(158, &H5))            'Gen transfer time
            Parameter_array_1_2(159, &H1) = Convert.ToUInt16(frmTimers.udWarmUpDelay.Value * Parameter_array_1_2(159, &H5))        'Warm up delay
            Parameter_array_1_2(160, &H1) = Convert.ToUInt16(frmTimers.udReturnDelay.Value * Parameter_array_1_2(160, &H5))        'Return delay
            Parameter_array_1_2(161, &H1) = Convert.ToUInt16(frmTimers.udCoolTime.Value * Parameter_array_1_2(161, &H5))           'Cool down delay
            Parameter_array_1_2(162, &H1) = Convert.ToUInt16(frmTimers.udFailStop.Value * Parameter_array_1_2(162, &H5))           'Unsuccessful stop
            Parameter_array_1_2(163, &H1) = Convert.ToUInt16(frmTimers.udStopSol.Value * Parameter_array_1_2(163, &H5))            'Stop solenoid time
            Parameter_array_1_2(164, &H1) = Convert.ToUInt16(frmTimers.udTransTime.Value * Parameter_array_1_2(164, &H5))          'Transition time
            Parameter_array_1_2(165, &H1) = Convert.ToUInt16(frmTimers.udPowerSave.Value * Parameter_array_1_2(165, &H5))          'Power save mode
            Parameter_array_1_2(166, &H1) = Convert.ToUInt16(frmTimers.udPageDisplay.Value * Parameter_array_1_2(166, &H5))        'Page display
            Parameter_array_1_2(167, &H1) = Convert.ToUInt16(frmTimers.udDeepSleep.Value * Parameter_array_1_2(167, &H5))          'Deep sleep mode
            Parameter_array_1_2(168, &H1) = Convert.ToUInt16(frmTimers.udAudAlarm.Value * Parameter_array_1_2(168, &H5))           'Audible alarm

            'Generator tab
            If frmGenerator.rbAltFitYes.Checked = True And frmGenerator.rbAltFitNo.Checked = False Then
                ' Row 169 is written only when exactly one of the two radio buttons is checked. If
                ' neither or both are checked, the row keeps whatever column 1 held before this
                ' call, and that older value is what gets copied into column 0.
                Parameter_array_1_2(169, &H1) = 1 ' has second CT
            ElseIf frmGenerator.rbAltFitNo.Checked = True And frmGenerator.rbAltFitYes.Checked = False Then
                Parameter_array_1_2(169, &H1) = 0 ' doesn't have second CT
            End If
            ' Poles are stored as the pole count / 2 − 1, so "4" gives 1 and "6" gives 2. The
            ' division yields a Double that CInt rounds. Text that is not a whole number in UInt16
            ' range makes Parse throw.
            Parameter_array_1_2(170, &H1) = CInt(UInt16.Parse(frmGenerator.cbPoles.SelectedItem.ToString) / 2 - 1) 'Poles
            ' Uses the same second argument, 194, as the mains AC system at row 208, so both rows
            ' hold codes from one set.
            Parameter_array_1_2(171, &H1) = GetIntegerFromString(frmGenerator.cbACSys.SelectedItem.ToString, 194) 'GC AC system
            Parameter_array_1_2(172, &H1) = Convert.ToUInt16(frmGenerator.udLoadVolt.Value * Parameter_array_1_2(172, &H5))              'Nominal voltage
            Parameter_array_1_2(173, &H1) = Convert.ToUInt16(frmGenerator.udLoadFreq.Value * Parameter_array_1_2(173, &H5))                'Nominal frequency
            Parameter_array_1_2(174, &H1) = Convert.ToUInt16(frmGenerator.chAltPhRevDetection.CheckState)

            ' The phase-rotation action shares argument 157 with every other alarm-action selector
            ' in this function.
            Parameter_array_1_2(175, &H1) = GetIntegerFromString(frmGenerator.cbDGPhaseRotAct.SelectedItem.ToString, 157)

            ' Row 176 reads CheckState from this control too, so it stores 0, 1 or 2 like the
            ' check-box rows.
            Parameter_array_1_2(176, &H1) = Convert.ToUInt16(frmGenerator.cbLMAutoLoadTfr.CheckState)
            Parameter_array_1_2(177, &H1) = Convert.ToUInt16(frmGenerator.chUVShut.CheckState)
            Parameter_array_1_2(178, &H1) = Convert.ToUInt16(frmGenerator.udUVShutTh.Value * Parameter_array_1_2(178, &H5))
            Parameter_array_1_2(179, &H1) = Convert.ToUInt16(frmGenerator.chUVWar.CheckState)
            ' Warning threshold 180 is scaled by row 178's factor, the one the undervoltage
            ' shutdown threshold uses. In the same way, 184 uses 182's factor, 188 uses 186's and
            ' 192 uses 190's. Changing a shutdown row's factor therefore also changes how its
            ' warning value is stored.
            Parameter_array_1_2(180, &H1) = Convert.ToUInt16(frmGenerator.udUVWarTh.Value * Parameter_array_1_2(178, &H5))
            Parameter_array_1_2(181, &H1) = Convert.ToUInt16(frmGenerator.chOVShut.CheckState)
            Parameter_array_1_2(182, &H1) = Convert.ToUInt16(frmGenerator.udOVShutTh.Value * Parameter_array_1_2(182, &H5))
            Parameter_array_1_2(183, &H1) = Convert.ToUInt16(frmGenerator.chOVWar.CheckState)
            Parameter_array_1_2(184, &H1) = Convert.ToUInt16(frmGenerator.udOVWarTh.Value * Parameter_array_1_2(182, &H5))
            Parameter_array_1_2(185, &H1) = Convert.ToUInt16(frmGenerator.chUFShut.CheckState)
            Parameter_array_1_2(186, &H1) = Convert.ToUInt16(frmGenerator.udUFShutTh.Value * Parameter_array_1_2(186, &H5))
            Parameter_array_1_2(187, &H1) = Convert.ToUInt16(frmGenerator.chUFWar.CheckState)
            Parameter_array_1_2(188, &H1) = Convert.ToUInt16(frmGenerator.udUFWarTh.Value * Parameter_array_1_2(186, &H5))
            Parameter_array_1_2(189, &H1) = Convert.ToUInt16(frmGenerator.chOFShut.CheckState)
            Parameter_array_1_2(190, &H1) = Convert.ToUInt16(frmGenerator.udOFShutTh.Value * Parameter_array_1_2(190, &H5))
            Parameter_array_1_2(193, &H1) = Convert.ToUInt16(frmGenerator.udCTPri.Value * Parameter_array_1_2(193, &H5))

            ' The overcurrent action and the overload action at row 224 both use argument 154, so
            ' they store codes from the same set.
            Parameter_array_1_2(194, &H1) = GetIntegerFromString(frmGenerator.cbOCAction.SelectedItem.ToString, 154) 'GC
            Parameter_array_1_2(195, &H1) = Convert.ToUInt16(frmGenerator.udOCTh.Value * Parameter_array_1_2(195, &H5))

            ' Rows 191 and 192 are written after rows 193 to 195. Every row is assigned
            ' independently, so this statement order does not change the result.
            Parameter_array_1_2(191, &H1) = Convert.ToUInt16(frmGenerator.chOFWar.CheckState)
            Parameter_array_1_2(192, &H1) = Convert.ToUInt16(frmGenerator.udOFWarTh.Value * Parameter_array_1_2(190, &H5))

            Parameter_array_1_2(196, &H1) = Convert.ToUInt16(frmGenerator.udOCDelay.Value * Parameter_array_1_2(196, &H5))
            Parameter_array_1_2(197, &H1) = Convert.ToUInt16(frmGenerator.udCTCalibFac.Value * Parameter_array_1_2(197, &H5))
            Parameter_array_1_2(198, &H1) = Convert.ToUInt16(frmGenerator.udGenRate.Value * Parameter_array_1_2(198, &H5))
            Parameter_array_1_2(199, &H1) = GetIntegerFromString(frmGenerator.cbOLAction.SelectedItem.ToString, 154) 'GC

            ' Rows 200 to 206 cover the load monitor threshold, the overload delay, load unbalance
            ' (action, threshold, delay) and the external overload trip flag with its threshold.
            Parameter_array_1_2(200, &H1) = Convert.ToUInt16(frmGenerator.udLoadMonTh.Value * Parameter_array_1_2(200, &H5))
            Parameter_array_1_2(201, &H1) = Convert.ToUInt16(frmGenerator.udOLDelay.Value * Parameter_array_1_2(201, &H5))

            Parameter_array_1_2(202, &H1) = GetIntegerFromString(frmGenerator.cbLoadUnbalAction1.SelectedItem.ToString, 157)
            Parameter_array_1_2(203, &H1) = Convert.ToUInt16(frmGenerator.udLoadUnbalTh1.Value * Parameter_array_1_2(203, &H5))
            Parameter_array_1_2(204, &H1) = Convert.ToUInt16(frmGenerator.udLoadUnbalDelay1.Value * Parameter_array_1_2(204, &H5))
            Parameter_array_1_2(205, &H1) = Convert.ToUInt16(frmGenerator.chExtOLTripEn.CheckState) 'OL Trip From external Control Unit
            Parameter_array_1_2(206, &H1) = Convert.ToUInt16(frmGenerator.udExtOLTripThresh.Value * Parameter_array_1_2(206, &H5)) 'OL Trip External Threshold

            'Mains
            Parameter_array_1_2(207, &H1) = Convert.ToUInt16(frmMains.chMainsMonEn.CheckState)
            ' Mains rows 207 to 222 hold the enable flag, the AC system code and the phase checks.
            ' Then undervoltage, overvoltage, underfrequency and overfrequency each get an enable
            ' flag followed by a trip value and a return value.
            Parameter_array_1_2(208, &H1) = GetIntegerFromString(frmMains.cbMainsSys11.SelectedItem.ToString, 194) 'GC AC system
            Parameter_array_1_2(209, &H1) = Convert.ToUInt16(frmMains.cbMainsPhRevDetection.CheckState)
            Parameter_array_1_2(210, &H1) = GetIntegerFromString(frmMains.cbMainsPhaseRotAct.SelectedItem.ToString, 157)
            Parameter_array_1_2(211, &H1) = Convert.ToUInt16(frmMains.chUVEnable.CheckState)
            Parameter_array_1_2(212, &H1) = Convert.ToUInt16(frmMains.udUVTrip.Value * Parameter_array_1_2(213, &H5))
            Parameter_array_1_2(213, &H1) = Convert.ToUInt16(frmMains.udUVReturn.Value * Parameter_array_1_2(212, &H5))
            Parameter_array_1_2(214, &H1) = Convert.ToUInt16(frmMains.chOVEnable.CheckState)
            Parameter_array_1_2(215, &H1) = Convert.ToUInt16(frmMains.udOVTrip.Value * Parameter_array_1_2(216, &H5))
            Parameter_array_1_2(216, &H1) = Convert.ToUInt16(frmMains.udOVReturn.Value * Parameter_array_1_2(215, &H5))
            Parameter_array_1_2(217, &H1) = Convert.ToUInt16(frmMains.chUFEnable.CheckState)
            Parameter_array_1_2(218, &H1) = Convert.ToUInt16(frmMains.udUFTrip.Value * Parameter_array_1_2(219, &H5))
            Parameter_array_1_2(219, &H1) = Convert.ToUInt16(frmMains.udUFReturn.Value * Parameter_array_1_2(218, &H5))
            Parameter_array_1_2(220, &H1) = Convert.ToUInt16(frmMains.chOFEnable.CheckState)
            Parameter_array_1_2(221, &H1) = Convert.ToUInt16(frmMains.udOFTrip.Value * Parameter_array_1_2(222, &H5))
            Parameter_array_1_2(222, &H1) = Convert.ToUInt16(frmMains.udOFReturn.Value * Parameter_array_1_2(221, &H5))

            ''Engine tab
            Parameter_array_1_2(223, &H1) = Convert.ToUInt16(frmEngine.udStartAttempts.Value * Parameter_array_1_2(223, &H5))
            ' Engine rows 223 to 253 mix check-box flags with values scaled by their own factors,
            ' including the start attempt count and tooth count.
            Parameter_array_1_2(224, &H1) = Convert.ToUInt16(frmEngine.chDisOil.CheckState)
            Parameter_array_1_2(225, &H1) = Convert.ToUInt16(frmEngine.udDisOilTh.Value * Parameter_array_1_2(225, &H5))
            Parameter_array_1_2(226, &H1) = Convert.ToUInt16(frmEngine.chPresMonStartSwitch.CheckState)
            Parameter_array_1_2(227, &H1) = Convert.ToUInt16(frmEngine.chPresMonStartSensor.CheckState)
            Parameter_array_1_2(228, &H1) = Convert.ToUInt16(frmEngine.chDisOilSwitch.CheckState)
            Parameter_array_1_2(229, &H1) = Convert.ToUInt16(frmEngine.udPresTranTime.Value * Parameter_array_1_2(229, &H5))
            Parameter_array_1_2(230, &H1) = Convert.ToUInt16(frmEngine.udDisFreq.Value * Parameter_array_1_2(230, &H5))
            Parameter_array_1_2(231, &H1) = Convert.ToUInt16(frmEngine.udDisSpeed.Value * Parameter_array_1_2(231, &H5))
            Parameter_array_1_2(232, &H1) = Convert.ToUInt16(frmEngine.cbChrgAltVolten.CheckState)
            Parameter_array_1_2(233, &H1) = Convert.ToUInt16(frmEngine.udChrgAltVoltThresh.Value * Parameter_array_1_2(233, &H5))
            ' The engine speed source uses argument 175, which no other row in this function uses.
            Parameter_array_1_2(234, &H1) = GetIntegerFromString(frmEngine.cbEngineSpeed.SelectedItem.ToString, 175) 'GC
            Parameter_array_1_2(235, &H1) = Convert.ToUInt16(frmEngine.udTeeth.Value * Parameter_array_1_2(235, &H5))
            Parameter_array_1_2(236, &H1) = Convert.ToUInt16(frmEngine.chUSShut.CheckState)
            Parameter_array_1_2(237, &H1) = Convert.ToUInt16(frmEngine.udUSShutTh.Value * Parameter_array_1_2(237, &H5))
            Parameter_array_1_2(238, &H1) = Convert.ToUInt16(frmEngine.udUSShutDelay.Value * Parameter_array_1_2(238, &H5))
            Parameter_array_1_2(239, &H1) = Convert.ToUInt16(frmEngine.udOSShutTh.Value * Parameter_array_1_2(239, &H5))
            Parameter_array_1_2(240, &H1) = Convert.ToUInt16(frmEngine.udOSShutDelay.Value * Parameter_array_1_2(240, &H5))
            Parameter_array_1_2(241, &H1) = Convert.ToUInt16(frmEngine.udOvrSpdLmit2.Value * Parameter_array_1_2(241, &H5))
            Parameter_array_1_2(242, &H1) = GetIntegerFromString(frmEngine.cbLowBatAction.SelectedItem.ToString, 157)  'GC
            Parameter_array_1_2(243, &H1) = Convert.ToUInt16(frmEngine.udLowBatTh.Value * Parameter_array_1_2(243, &H5))
            Parameter_array_1_2(244, &H1) = Convert.ToUInt16(frmEngine.udLowBatDelay.Value * Parameter_array_1_2(244, &H5))
            Parameter_array_1_2(245, &H1) = GetIntegerFromString(frmEngine.cbHighBatAction.SelectedItem.ToString, 157)  'GC
            Parameter_array_1_2(246, &H1) = Convert.ToUInt16(frmEngine.udHighBatTh.Value * Parameter_array_1_2(246, &H5))
            Parameter_array_1_2(247, &H1) = Convert.ToUInt16(frmEngine.udHighBatDelay.Value * Parameter_array_1_2(247, &H5))
            ' The charge alternator action uses argument 153, unlike the battery actions just
            ' above, which use 157.
            Parameter_array_1_2(248, &H1) = GetIntegerFromString(frmEngine.cbCAAction.SelectedItem.ToString, 153)  'GC
            Parameter_array_1_2(249, &H1) = Convert.ToUInt16(frmEngine.udCAFailTh.Value * Parameter_array_1_2(249, &H5))
            Parameter_array_1_2(250, &H1) = Convert.ToUInt16(frmEngine.udCADelay.Value * Parameter_array_1_2(250, &H5))
            Parameter_array_1_2(251, &H1) = Convert.ToUInt16(frmEngine.udPHTime.Value * Parameter_array_1_2(251, &H5))
            Parameter_array_1_2(252, &H1) = Convert.ToUInt16(frmEngine.chPHTempEn.CheckState)
            Parameter_array_1_2(253, &H1) = Convert.ToUInt16(frmEngine.udPHTemp.Value * Parameter_array_1_2(253, &H5))

            ''Maintenance tab
            Parameter_array_1_2(254, &H1) = GetIntegerFromString(frmMaintenance.cbMnanceAction.SelectedItem.ToString, 155)  'GC
            Parameter_array_1_2(255, &H1) = Convert.ToUInt16(frmMaintenance.udMnanceHrsValue.Value * Parameter_array_1_2(255, &H5))

            ' The service due date is split into three rows (day, month and year), each multiplied
            ' by its own factor. With a factor of 1, the rows hold the day 1–31, the month 1–12
            ' and the full year.
            Parameter_array_1_2(256, &H1) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Day * Parameter_array_1_2(256, &H5))
            Parameter_array_1_2(257, &H1) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Month * Parameter_array_1_2(257, &H5))
            Parameter_array_1_2(258, &H1) = Convert.ToUInt16(frmMaintenance.dpMnanceSerDueDate.Value.Year * Parameter_array_1_2(258, &H5))

            ' Governor

            ' MULTIPLY DIV VALUES FOR GOVERMOR TAB
            'GC
            Parameter_array_1_2(259, &H1) = GetIntegerFromString(frmGovernor.cbGovActApp.SelectedItem.ToString, 201)
            ' Governor rows 259 to 285 are mostly scaled values. Rows 259, 261 and 267 are combo
            ' codes with arguments 201, 171 and 202.
            Parameter_array_1_2(260, &H1) = Convert.ToUInt16(frmGovernor.udActSpeed1.Value * Parameter_array_1_2(260, &H5))
            Parameter_array_1_2(261, &H1) = GetIntegerFromString(frmGovernor.cbActDir1.SelectedItem.ToString, 171)
            Parameter_array_1_2(262, &H1) = Convert.ToUInt16(frmGovernor.udCrankBoost1.Value * Parameter_array_1_2(262, &H5))
            Parameter_array_1_2(263, &H1) = Convert.ToUInt16(frmGovernor.udInitLowSpdDelay.Value * Parameter_array_1_2(263, &H5))
            Parameter_array_1_2(264, &H1) = Convert.ToUInt16(frmGovernor.udInitLowSpd.Value * Parameter_array_1_2(264, &H5))
            Parameter_array_1_2(265, &H1) = Convert.ToUInt16(frmGovernor.udPidTrigSpd.Value * Parameter_array_1_2(265, &H5))
            Parameter_array_1_2(266, &H1) = Convert.ToUInt16(frmGovernor.udRampUpTime.Value * Parameter_array_1_2(266, &H5))
            'GC
            Parameter_array_1_2(267, &H1) = GetIntegerFromString(frmGovernor.cbSetSpeedSel1.SelectedItem.ToString, 202)
            Parameter_array_1_2(268, &H1) = Convert.ToUInt16(frmGovernor.udDroop1.Value * Parameter_array_1_2(268, &H5))
            Parameter_array_1_2(269, &H1) = Convert.ToUInt16(frmGovernor.udGenSetSpeed.Value * Parameter_array_1_2(269, &H5))
            ' PID gains are stored as scaled integers. With a factor of 100, a Kp of 0.25 stores
            ' 25, and any finer fraction is rounded away by the conversion.
            Parameter_array_1_2(270, &H1) = Convert.ToUInt16(frmGovernor.udGenPIDKp.Value * Parameter_array_1_2(270, &H5))
            Parameter_array_1_2(271, &H1) = Convert.ToUInt16(frmGovernor.udGenPIDKi.Value * Parameter_array_1_2(271, &H5))
            Parameter_array_1_2(272, &H1) = Convert.ToUInt16(frmGovernor.udGenPIDKd.Value * Parameter_array_1_2(272, &H5))
            Parameter_array_1_2(273, &H1) = Convert.ToUInt16(frmGovernor.udGenDither.Value * Parameter_array_1_2(273, &H5))
            Parameter_array_1_2(274, &H1) = Convert.ToUInt16(frmGovernor.udGenGSTrigger.Value * Parameter_array_1_2(274, &H5))
            Parameter_array_1_2(275, &H1) = Convert.ToUInt16(frmGovernor.udGenLoadFact.Value * Parameter_array_1_2(275, &H5))
            Parameter_array_1_2(276, &H1) = Convert.ToUInt16(frmGovernor.udGenUnloadFact.Value * Parameter_array_1_2(276, &H5))
            Parameter_array_1_2(277, &H1) = Convert.ToUInt16(frmGovernor.udEngSetSpeed.Value * Parameter_array_1_2(277, &H5))
            Parameter_array_1_2(278, &H1) = Convert.ToUInt16(frmGovernor.udEngPIDKp.Value * Parameter_array_1_2(278, &H5))
            Parameter_array_1_2(279, &H1) = Convert.ToUInt16(frmGovernor.udEngPIDKi.Value * Parameter_array_1_2(279, &H5))
            Parameter_array_1_2(280, &H1) = Convert.ToUInt16(frmGovernor.udEngPIDKd.Value * Parameter_array_1_2(280, &H5))
            Parameter_array_1_2(281, &H1) = Convert.ToUInt16(frmGovernor.udEngDither.Value * Parameter_array_1_2(281, &H5))
            Parameter_array_1_2(282, &H1) = Convert.ToUInt16(frmGovernor.udEngGSTrigger.Value * Parameter_array_1_2(282, &H5))
            Parameter_array_1_2(283, &H1) = Convert.ToUInt16(frmGovernor.udEngLoadFact.Value * Parameter_array_1_2(283, &H5))
            Parameter_array_1_2(284, &H1) = Convert.ToUInt16(frmGovernor.udEngUnloadFact.Value * Parameter_array_1_2(284, &H5))
            Parameter_array_1_2(285, &H1) = Convert.ToUInt16(frmGovernor.udRunSteps.Value * Parameter_array_1_2(285, &H5))


            ' Copy values to actual configuration array
            For i As UInt16 = 0 To &H144
                ' This copy runs only after every row above has been written without an exception,
                ' so column 0 is updated all at once or not at all. Rows beyond &H144 (324) are
                ' never copied.
                Parameter_array_1_2(i, &H0) = Parameter_array_1_2(i, &H1)
            Next i

            ' reset aux input strings before adding new strings for aux input names
            For i As UInt16 = 0 To 8
                ' Every label is reset to the same blank first, so a shorter new name cannot leave
                ' characters from the previous one behind.
                Aux_Inputs_Strings(i) = "                    "
            Next

            Dim b As Integer
            ' b is half the blank's length, computed as a Double and stored in an Integer. 10 − b
            ' then gives the insertion column, which is 0 when the blank is 20 characters. The
            ' name's own length plays no part in choosing the position.
            b = Aux_Inputs_Strings(0).ToString.Length / 2
            b = 10 - b ' Centralize start position
            ' Remove deletes as many blank characters as the name has, starting at b, and Insert
            ' puts the name there, so the label keeps the blank's length. An empty name leaves the
            ' label blank. A name longer than the space after b makes Remove throw, and the
            ' function returns False even though column 0 has already been updated.
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Remove(b, DigitalInputs.tbDIAName.Text.Length)
            Aux_Inputs_Strings(0) = Aux_Inputs_Strings(0).ToString.Insert(b, DigitalInputs.tbDIAName.Text)

            b = Aux_Inputs_Strings(1).ToString.Length / 2
            b = 10 - b ' Centralize start position
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Remove(b, DigitalInputs.tbDIBName.Text.Length)
            Aux_Inputs_Strings(1) = Aux_Inputs_Strings(1).ToString.Insert(b, DigitalInputs.tbDIBName.Text)

            b = Aux_Inputs_Strings(2).ToString.Length / 2
            b = 10 - b ' Centralize start position
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Remove(b, DigitalInputs.tbDICName.Text.Length)
            Aux_Inputs_Strings(2) = Aux_Inputs_Strings(2).ToString.Insert(b, DigitalInputs.tbDICName.Text)

            b = Aux_Inputs_Strings(3).ToString.Length / 2
            b = 10 - b ' Centralize start position
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Remove(b, DigitalInputs.tbDIDName.Text.Length)
            Aux_Inputs_Strings(3) = Aux_Inputs_Strings(3).ToString.Insert(b, DigitalInputs.tbDIDName.Text)

            b = Aux_Inputs_Strings(4).ToString.Length / 2
            b = 10 - b ' Centralize start position
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Remove(b, DigitalInputs.tbDIEName.Text.Length)
            Aux_Inputs_Strings(4) = Aux_Inputs_Strings(4).ToString.Insert(b, DigitalInputs.tbDIEName.Text)

            b = Aux_Inputs_Strings(5).ToString.Length / 2
            b = 10 - b ' Centralize start position
            ' Slot 5 takes its name from InputSensorCalib, not DigitalInputs; slots 6 and 7 do the
            ' same below.
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Remove(b, InputSensorCalib.tbDIFName.Text.Length)
            Aux_Inputs_Strings(5) = Aux_Inputs_Strings(5).ToString.Insert(b, InputSensorCalib.tbDIFName.Text)

            b = Aux_Inputs_Strings(6).ToString.Length / 2
            b = 10 - b ' Centralize start position
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Remove(b, InputSensorCalib.tbEngTempDIName.Text.Length)
            Aux_Inputs_Strings(6) = Aux_Inputs_Strings(6).ToString.Insert(b, InputSensorCalib.tbEngTempDIName.Text)

            b = Aux_Inputs_Strings(7).ToString.Length / 2
            b = 10 - b ' Centralize start position
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Remove(b, InputSensorCalib.tbDIHName.Text.Length)
            Aux_Inputs_Strings(7) = Aux_Inputs_Strings(7).ToString.Insert(b, InputSensorCalib.tbDIHName.Text)

            b = Aux_Inputs_Strings(8).ToString.Length / 2
            b = 10 - b ' Centralize start position
            ' Slot 8 holds the profile id from frmModule rather than an input name, but it is
            ' placed by the same remove-and-insert steps.
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Remove(b, frmModule.tbProfileId.Text.Length)
            Aux_Inputs_Strings(8) = Aux_Inputs_Strings(8).ToString.Insert(b, frmModule.tbProfileId.Text)

        Catch ex As Exception

            ' Any exception ends up here: an empty combo, unparsable text, an out-of-range
            ' conversion, short phone text or an over-long name. Nothing is logged or rethrown,
            ' and column 1 keeps the rows written before the failure.
            Return False
        End Try

        ' Reached only when every read and conversion, the copy into column 0 and all nine labels
        ' completed.
        Return True
    End Function


End Module
