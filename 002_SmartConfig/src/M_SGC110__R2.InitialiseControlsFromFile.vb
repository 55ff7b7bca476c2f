Partial Module M_SGC110__R2

    ''' <summary>
    ''' Copies the loaded parameter set into the settings screens. Column 0 of each row holds the
    ''' stored value and, where it is used, column 5 holds the divisor that turns it into the shown
    ''' value. For example, a stored 125 with divisor 10 shows 12.5. Returns True only if every
    ''' assignment below completed.
    ''' </summary>
    Function InitialiseControlsFromFile_SGC110_R2() As Boolean
        ' Holds the packed start time for scheduler 1 and is then reused for scheduler 2.
        Dim TimeSet As Integer
        ' Many assignments below can throw. A SelectedIndex outside the combo's items, a
        ' CheckState other than 0, 1 or 2, or a Value outside a control's Minimum/Maximum all
        ' raise an exception. Each one ends the whole load through the Catch below.
        Try
            'Power on mode combo box
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_SGC110_R2(0, 0)

            'Power on lamp test
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_SGC110_R2(1, 0)

            'Deep sleep
            frmModule.chDeepSleepEn.CheckState = Parameter_array_SGC110_R2(2, 0)

            'Histogram
            frmModule.chHistogramEn.CheckState = Parameter_array_SGC110_R2(3, 0)

            'Language
            frmModule.cbLanguage.SelectedIndex = Parameter_array_SGC110_R2(4, 0)

            'Contrast
            frmModule.udContrast.Value = Parameter_array_SGC110_R2(5, 0)

            'Power save mode
            frmModule.chPowerSaveMode.CheckState = Parameter_array_SGC110_R2(6, 0)

            'Communication pages bottom screen comm mode
            frmModule.cbCommMode.SelectedIndex = Parameter_array_SGC110_R2(7, 0)

            'Modbus slave address
            frmModule.udMBSlave.Text = Parameter_array_SGC110_R2(8, 0).ToString

            'Modbus baudrate
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_SGC110_R2(9, 0)

            'Modbus parity bit
            frmModule.cbParityBit.SelectedIndex = Parameter_array_SGC110_R2(10, 0)

            'Modbus scheduler enable
            frmModule.cbSchedEnable1.CheckState = Parameter_array_SGC110_R2(11, 0)

            'Modbus scheduler occurence
            frmModule.cbShedOccur1.SelectedIndex = Parameter_array_SGC110_R2(12, 0)

            ' This branch tests the index read back from the combo, so it must stay after the
            ' assignment above. A stored -1 clears the selection and falls into the monthly
            ' branch. Index 0 leaves slot 13 unread and the weekday and month-day controls
            ' untouched. The note label is written only for index 0, so for other indices it keeps
            ' its earlier text.
            If frmModule.cbShedOccur1.SelectedIndex = 0 Then  'When Scheduler not active
                frmModule.lblSchdDailyNote1.Text = "Runs Everyday"
            ElseIf frmModule.cbShedOccur1.SelectedIndex = 1 Then  'When Scheduler Weekly  
                ' Slot 13 is shared. It is a weekday index when occurrence is 1 and a day of month
                ' otherwise, so the same number means different things.
                frmModule.cbSchedulerWeekDay1.SelectedIndex = Parameter_array_SGC110_R2(13, 0)
            Else  'When Scheduler is Monthly 
                ' The stored day must lie inside the month-day control's range, or the load stops
                ' with False.
                frmModule.udSchedulerMonthDay1.Value = Parameter_array_SGC110_R2(13, 0)
            End If

            'Modbus scheduler start time
            Dim Sched_StartTimeHrs1 As Integer = 0
            Dim Sched_StartTimeMins1 As Integer = 0
            Dim dtfi As New Globalization.DateTimeFormatInfo

            dtfi.TimeSeparator = ":"


            ' The start time is packed as hours * 100 + minutes. For example, 1430 gives 14 h and
            ' 30 min.
            TimeSet = Parameter_array_SGC110_R2(14, 0)


            'H.M is stored in time set
            Sched_StartTimeHrs1 = (TimeSet \ 100)
            ' Minutes are not range-checked. AddMinutes rolls them over, so 1075 shows as 11:15,
            ' and hours of 24 or more move the picker onto a later day.
            Sched_StartTimeMins1 = (TimeSet Mod 100)
            ' Only the time part carries the setting. Today is used as the date, so the picker's
            ' date is the day of loading.
            frmModule.dtpSchedulerStartTime1.Value = Today.AddHours(Sched_StartTimeHrs1).AddMinutes(Sched_StartTimeMins1)


            'Modbus Schduler Duration
            Dim Sched_Duration1 As Integer = 0
            ' The duration uses the same hours * 100 + minutes packing. For example, 230 gives 2 h
            ' and 30 min.
            Sched_Duration1 = Parameter_array_SGC110_R2(15, 0)

            frmModule.udSchedDurationHrs1.Value = (Sched_Duration1 \ 100)
            ' Unlike the start time, minutes here are not rolled over. A stored 75 must fit the
            ' minutes control's range, or the load stops.
            frmModule.udSchedDurationMins1.Value = (Sched_Duration1 Mod 100)

            'Modbus Scheduler Load enable
            frmModule.chSchdLoadEn1.CheckState = Parameter_array_SGC110_R2(16, 0)

            'Modbus scheduler enable
            frmModule.cbSchedEnable2.CheckState = Parameter_array_SGC110_R2(17, 0)

            'Modbus scheduler occurence
            frmModule.cbShedOccur2.SelectedIndex = Parameter_array_SGC110_R2(18, 0)

            ' Scheduler 2 follows the same rules as scheduler 1 using slots 17 to 22. Index 0
            ' ignores slot 19 and only sets the note label.
            If frmModule.cbShedOccur2.SelectedIndex = 0 Then
                frmModule.lblSchdDailyNote2.Text = "Runs Everyday"
            ElseIf frmModule.cbShedOccur2.SelectedIndex = 1 Then 'When Scheduler Weekly
                ' Slot 19 is a weekday index here and a day of month in the branch below.
                frmModule.cbSchedulerWeekDay2.SelectedIndex = Parameter_array_SGC110_R2(19, 0)
            Else 'When Scheduler  is Monthly
                frmModule.udSchedulerMonthDay2.Value = Parameter_array_SGC110_R2(19, 0)
            End If

            'Modbus scheduler start time
            Dim Sched_StartTimeHrs2 As Integer = 0
            Dim Sched_StartTimeMins2 As Integer = 0
            Dim dtfi1 As New Globalization.DateTimeFormatInfo

            dtfi1.TimeSeparator = ":"


            ' Scheduler 2 start time uses the same hours * 100 + minutes packing, e.g. 1430 is
            ' 14:30.
            TimeSet = Parameter_array_SGC110_R2(20, 0)


            'H.M is stored in time set
            Sched_StartTimeHrs2 = (TimeSet \ 100)
            Sched_StartTimeMins2 = (TimeSet Mod 100)
            ' Minutes of 60 or more roll into the next hour, as for scheduler 1.
            frmModule.dtpSchedulerStartTime2.Value = Today.AddHours(Sched_StartTimeHrs2).AddMinutes(Sched_StartTimeMins2)

            'Modbus Schduler Duration
            Dim Sched_Duration2 As Integer
            ' Scheduler 2 duration uses the same packing, and its minutes part must fit the
            ' minutes control.
            Sched_Duration2 = Parameter_array_SGC110_R2(21, 0)
            ' The quotient by 100 gives the hours part. For example, 145 gives 1 h and 45 min.
            frmModule.udSchedDurationHrs2.Value = (Sched_Duration2 \ 100)
            frmModule.udSchedDurationMins2.Value = (Sched_Duration2 Mod 100)

            'Modbus Scheduler Load enable
            frmModule.chSchdLoadEn2.CheckState = Parameter_array_SGC110_R2(22, 0)

            'Digital Input A source
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger((Parameter_array_SGC110_R2(23, 0)), 43)

            'Digital Input A polarity
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_SGC110_R2(24, 0)

            'Digital Input A Action
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_SGC110_R2(25, 0)

            'Digital Input A Activation
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_SGC110_R2(26, 0)

            'Digital Input A Delay
            DigitalInputs.udDIADelay.Value = Parameter_array_SGC110_R2(27, 0)

            'Digital Input B source
            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger((Parameter_array_SGC110_R2(28, 0)), 43)

            'Digital Input B polarity
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_SGC110_R2(29, 0)

            'Digital Input B Action
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_SGC110_R2(30, 0)

            'Digital Input B Activation
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_SGC110_R2(31, 0)

            'Digital Input B Delay
            DigitalInputs.udDIBDelay.Value = Parameter_array_SGC110_R2(32, 0)

            'Digital Input C source
            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger((Parameter_array_SGC110_R2(33, 0)), 43)

            'Digital Input C polarity
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_SGC110_R2(34, 0)

            'Digital Input C Action
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_SGC110_R2(35, 0)

            'Digital Input C Activation
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_SGC110_R2(36, 0)

            'Digital Input C Delay
            DigitalInputs.udDICDelay.Value = Parameter_array_SGC110_R2(37, 0)

            'Digital Input D source
            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger((Parameter_array_SGC110_R2(38, 0)), 43)

            'Digital Input D polarity
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_SGC110_R2(39, 0)

            'Digital Input D Action
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_SGC110_R2(40, 0)

            'Digital Input D Activation
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_SGC110_R2(41, 0)

            'Digital Input D Delay
            DigitalInputs.udDIDDelay.Value = Parameter_array_SGC110_R2(42, 0)

            'Digital Input E source
            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger((Parameter_array_SGC110_R2(43, 0)), 43)

            'Digital Input E polarity
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_SGC110_R2(44, 0)

            'Digital Input E Action
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_SGC110_R2(45, 0)

            'Digital Input E Activation
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_SGC110_R2(46, 0)

            'Digital Input E Delay
            DigitalInputs.udDIEDelay.Value = Parameter_array_SGC110_R2(47, 0)

            'Analog input resistive source
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_SGC110_R2(110, 0)

            'Analog input high temperature source
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_SGC110_R2(48, 0)

            'Analog input fuel level source
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_SGC110_R2(75, 0)

            'Engine temperature digital input source
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger((Parameter_array_SGC110_R2(49, 0)), 43)

            'Engine temperature digital input polarity
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_SGC110_R2(50, 0)

            'Engine temperature digital input action
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_SGC110_R2(51, 0)

            'Engine temperature digital input activation
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_SGC110_R2(52, 0)

            'Engine temperature digital input delay
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_SGC110_R2(53, 0)

            'Oil press digital input source
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger((Parameter_array_SGC110_R2(76, 0)), 43)

            'Oil press digital input polarity
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_SGC110_R2(77, 0)

            'Oil press digital input action
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_SGC110_R2(78, 0)

            'Oil press digital input activation
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_SGC110_R2(79, 0)

            'Oil press digital input delay
            InputSensorCalib.udDIHDelay.Value = Parameter_array_SGC110_R2(80, 0)

            'S4 Sensor selection
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_SGC110_R2(137, 0)

            'S4 digital input source
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger((Parameter_array_SGC110_R2(138, 0)), 43)

            'S4 digital input polarity
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_SGC110_R2(139, 0)

            'S4 digital input action
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_SGC110_R2(140, 0)

            'S4 digital input activation
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_SGC110_R2(141, 0)

            'S4 digital input delay
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_SGC110_R2(142, 0)

            'LOP resistive digital input source
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger((Parameter_array_SGC110_R2(111, 0)), 43)

            'LOP resistive digital input polarity
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_SGC110_R2(112, 0)

            'LOP resistive digital input action
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_SGC110_R2(113, 0)

            'LOP resistive digital input activation
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_SGC110_R2(114, 0)

            'LOP resistive digital input delay
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_SGC110_R2(115, 0)

            'Engine temperature circuit fault action
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_SGC110_R2(54, 0)

            'Fuel shutdown enable
            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_SGC110_R2(81, 0)

            'Fuel shutdown threshold
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_SGC110_R2(82, 0) / Parameter_array_SGC110_R2(82, 5)

            'Fuel low warning enable
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_SGC110_R2(83, 0)

            'Fuel low warning threshold
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_SGC110_R2(84, 0) / Parameter_array_SGC110_R2(84, 5)

            'Fuel tank capacity
            InputSensorCalib.udFuelCap.Value = Parameter_array_SGC110_R2(85, 0) / Parameter_array_SGC110_R2(85, 5)

            'Fuel theft alarm
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_SGC110_R2(86, 0)

            'Fuel theft threshold
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_SGC110_R2(87, 0) / Parameter_array_SGC110_R2(87, 5)

            'Fuel level sensor fault action
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_SGC110_R2(88, 0)

            'Fuel level sensor reference
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_SGC110_R2(89, 0)

            'LOP resistive circuit fault action
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_SGC110_R2(116, 0)

            'S4 shutdown enable
            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_SGC110_R2(143, 0)

            'S4 shutdown threshold
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_SGC110_R2(144, 0) / Parameter_array_SGC110_R2(144, 5)

            'S4 warning enable
            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_SGC110_R2(145, 0)

            'S4 warning threshold
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_SGC110_R2(146, 0) / Parameter_array_SGC110_R2(146, 5)

            'S4 circuit fault action
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_SGC110_R2(147, 0)


            'Copy calibration curves to display
            For i = 0 To 9
                'LOP Voltage/ohms Module display to screen
                InputSensorCalib.tbLOPx(i).Text = Parameter_array_SGC110_R2(117 + 2 * i, 0).ToString

                'LOP pressure display to screen
                InputSensorCalib.tbLOPy(i).Text = (Parameter_array_SGC110_R2(118 + 2 * i, 0) / (Parameter_array_SGC110_R2(118 + 2 * i, 5))).ToString

                'Copy hwt voltage ohms to Display
                InputSensorCalib.tbETx(i).Text = (Parameter_array_SGC110_R2(55 + 2 * i, 0)).ToString

                'Copy high temperature  to Display
                InputSensorCalib.tbETy(i).Text = (Parameter_array_SGC110_R2(56 + 2 * i, 0) - 273)

                ' Copy Fuel level to display
                InputSensorCalib.tbFLSx(i).Text = (Parameter_array_SGC110_R2(90 + 2 * i, 0)).ToString

                ' Copy fuel level sensor Y values to display
                InputSensorCalib.tbFLSy(i).Text = (Parameter_array_SGC110_R2(91 + 2 * i, 0) / (Parameter_array_SGC110_R2(91 + 2 * i, 5))).ToString

            Next
            ' This choice depends on cbS4SensorSelection having been set earlier from slot 137, so
            ' it must stay after that line. The selected item's text is compared with these exact
            ' strings. Any other text, including no selection, falls through to the fixed values
            ' below.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "S4 Sensor (4-20 mA LOP)" Then
                'Copy S4 X values to display
                For i = 0 To 9

                    ' In the 4-20 mA mode, both X and Y use the divisor in column 5. X and Y
                    ' alternate in slots 148 to 167, X at even offsets.
                    InputSensorCalib.tbS4x(i).Text = (Parameter_array_SGC110_R2(148 + 2 * i, 0) / (Parameter_array_SGC110_R2(148 + 2 * i, 5))).ToString


                    'Copy S4 LOP pressure to Display
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_SGC110_R2(149 + 2 * i, 0) / (Parameter_array_SGC110_R2(149 + 2 * i, 5))).ToString

                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP (0-5V) Sensor" Then
                'Copy S4 X values to display
                For i = 0 To 9

                    ' In the 0-5 V mode, X is divided by a fixed 10 and ignores column 5. For
                    ' example, 25 shows as 2.5. The number becomes text in the current culture, so
                    ' the decimal separator follows regional settings.
                    InputSensorCalib.tbS4x(i).Text = Parameter_array_SGC110_R2(148 + 2 * i, 0) / 10


                    'Copy S4 LOP pressure to Display
                    InputSensorCalib.tbS4y(i).Text = (Parameter_array_SGC110_R2(149 + 2 * i, 0) / (Parameter_array_SGC110_R2(149 + 2 * i, 5))).ToString

                Next
            Else
                'CLEAR S4 values
                For i = 0 To 9
                    ' For any other sensor selection, the stored S4 points in slots 148 to 167 are
                    ' not read. All ten rows show these fixed values instead.
                    InputSensorCalib.tbS4x(i).Text = 4
                    ' Every Y cell gets the same value, so the curve is flat until edited.
                    InputSensorCalib.tbS4y(i).Text = 10

                Next

            End If


            'Digital output source A
            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger((Parameter_array_SGC110_R2(168, 0)), 140)

            'Digital output source B
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger((Parameter_array_SGC110_R2(170, 0)), 140)

            'Digital output source C
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger((Parameter_array_SGC110_R2(172, 0)), 140)

            'Digital output source D
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger((Parameter_array_SGC110_R2(174, 0)), 140)

            'Digital output source E
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger((Parameter_array_SGC110_R2(176, 0)), 140)

            'Digital output source F
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger((Parameter_array_SGC110_R2(178, 0)), 140)


            'digital output polarity A
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_SGC110_R2(169, 0)

            'digital output polarity B
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_SGC110_R2(171, 0)

            'digital output polarity C
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_SGC110_R2(173, 0)

            'digital output polarity D
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_SGC110_R2(175, 0)

            'digital output polarity E
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_SGC110_R2(177, 0)

            'digital output polarity F
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_SGC110_R2(179, 0)


            'crank time
            frmTimers.udCrankTime.Value = Parameter_array_SGC110_R2(180, 0) / Parameter_array_SGC110_R2(180, 5)

            'crank rest time
            frmTimers.udCrankRest.Value = Parameter_array_SGC110_R2(181, 0) / Parameter_array_SGC110_R2(181, 5)

            'PAC_MANSTARTDELAY
            frmTimers.udManStartDelay.Value = Parameter_array_SGC110_R2(182, 0) / Parameter_array_SGC110_R2(182, 5)

            'PAC_ASDTMR
            frmTimers.udAutoStartDelay.Value = Parameter_array_SGC110_R2(183, 0) / Parameter_array_SGC110_R2(183, 5)

            'Pac DGMONONDTMR 
            frmTimers.udMonOn.Value = Parameter_array_SGC110_R2(184, 0) / Parameter_array_SGC110_R2(184, 5)

            'transfer time (T)
            frmTimers.udMainsTrans.Value = Parameter_array_SGC110_R2(185, 0) / Parameter_array_SGC110_R2(185, 5)

            'generator transfer (T)
            frmTimers.udGenTrans.Value = Parameter_array_SGC110_R2(186, 0) / Parameter_array_SGC110_R2(186, 5)

            'warming up delay
            frmTimers.udWarmUpDelay.Value = Parameter_array_SGC110_R2(187, 0) / Parameter_array_SGC110_R2(187, 5)

            'return delay
            frmTimers.udReturnDelay.Value = Parameter_array_SGC110_R2(188, 0) / Parameter_array_SGC110_R2(188, 5)

            'cooling time
            frmTimers.udCoolTime.Value = Parameter_array_SGC110_R2(189, 0) / Parameter_array_SGC110_R2(189, 5)

            ' Stop solenoid interlock delay
            frmTimers.udStopSol.Value = Parameter_array_SGC110_R2(191, 0) / Parameter_array_SGC110_R2(191, 5)

            'failed to stop time
            frmTimers.udFailStop.Value = Parameter_array_SGC110_R2(190, 0) / Parameter_array_SGC110_R2(190, 5)

            'T timer (Transient timer)
            frmTimers.udTransTime.Value = Parameter_array_SGC110_R2(192, 0) / Parameter_array_SGC110_R2(192, 5)

            'Power save
            frmTimers.udPowerSave.Value = Parameter_array_SGC110_R2(193, 0) / Parameter_array_SGC110_R2(193, 5)

            'Page Display
            frmTimers.udPageDisplay.Value = Parameter_array_SGC110_R2(194, 0) / Parameter_array_SGC110_R2(194, 5)

            'Deep sleep
            frmTimers.udDeepSleep.Value = Parameter_array_SGC110_R2(195, 0) / Parameter_array_SGC110_R2(195, 5)

            'Auidio Alarm
            frmTimers.udAudAlarm.Value = Parameter_array_SGC110_R2(196, 0) / Parameter_array_SGC110_R2(196, 5)

            ' Test mode
            frmTimers.udTestMode.Value = Parameter_array_SGC110_R2(197, 0) / Parameter_array_SGC110_R2(197, 5)
            'Alternator fitted
            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_SGC110_R2(198, 0))
            ' Both radio buttons are set explicitly so exactly one ends up checked.
            ' Convert.ToBoolean treats any nonzero value as True, so 2 selects Yes just like 1.
            frmGenerator.rbAltFitNo.Checked = Not Convert.ToBoolean(Parameter_array_SGC110_R2(198, 0))

            ' Poles
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_SGC110_R2(199, 0)

            'AC System
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_SGC110_R2(200, 0)

            'Load   Voltage
            frmGenerator.udLoadVolt.Value = Parameter_array_SGC110_R2(201, 0) / Parameter_array_SGC110_R2(201, 5)

            'Nominal frequency
            frmGenerator.udLoadFreq.Value = Parameter_array_SGC110_R2(202, 0) / Parameter_array_SGC110_R2(202, 5)

            'Phase reversal protection
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_SGC110_R2(203, 0)

            'Phase rotation action
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_SGC110_R2(204, 0)

            'Live mains auto load
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_SGC110_R2(205, 0)

            'UV shutdown
            frmGenerator.chUVShut.CheckState = Parameter_array_SGC110_R2(206, 0)

            'UV shutdown threshold
            frmGenerator.udUVShutTh.Value = Parameter_array_SGC110_R2(207, 0) / Parameter_array_SGC110_R2(207, 5)

            'OV shutdown
            frmGenerator.chOVShut.CheckState = Parameter_array_SGC110_R2(210, 0)

            'OV shutdown threshold
            frmGenerator.udOVShutTh.Value = Parameter_array_SGC110_R2(211, 0) / Parameter_array_SGC110_R2(211, 5)

            'UV warning
            frmGenerator.chUVWar.CheckState = Parameter_array_SGC110_R2(208, 0)

            'UV warning threshold
            frmGenerator.udUVWarTh.Value = Parameter_array_SGC110_R2(209, 0) / Parameter_array_SGC110_R2(209, 5)

            'OV warning 
            frmGenerator.chOVWar.CheckState = Parameter_array_SGC110_R2(212, 0)

            'OV warning threshold
            frmGenerator.udOVWarTh.Value = Parameter_array_SGC110_R2(213, 0) / Parameter_array_SGC110_R2(213, 5)

            'UF shutdown 
            frmGenerator.chUFShut.CheckState = Parameter_array_SGC110_R2(214, 0)

            'UF shutdown threshold
            frmGenerator.udUFShutTh.Value = Parameter_array_SGC110_R2(215, 0) / Parameter_array_SGC110_R2(215, 5)

            'OF shutdown
            frmGenerator.chOFShut.CheckState = Parameter_array_SGC110_R2(218, 0)

            'OF shutdown thresh
            frmGenerator.udOFShutTh.Value = Parameter_array_SGC110_R2(219, 0) / Parameter_array_SGC110_R2(219, 5)

            'UF warning 
            frmGenerator.chUFWar.CheckState = Parameter_array_SGC110_R2(216, 0)

            'UF warning  thresh
            frmGenerator.udUFWarTh.Value = Parameter_array_SGC110_R2(217, 0) / Parameter_array_SGC110_R2(217, 5)

            'OF warning
            frmGenerator.chOFWar.CheckState = Parameter_array_SGC110_R2(220, 0)

            'OF warning thresh
            frmGenerator.udOFWarTh.Value = Parameter_array_SGC110_R2(221, 0) / Parameter_array_SGC110_R2(221, 5)

            'RESERVE CT's - led to controlpanel
            frmGenerator.udCTPri.Value = Parameter_array_SGC110_R2(222, 0) / Parameter_array_SGC110_R2(222, 5)

            'Overcurrent action
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_SGC110_R2(223, 0)

            'Overcurrent threshold
            frmGenerator.udOCTh.Value = Parameter_array_SGC110_R2(224, 0) / Parameter_array_SGC110_R2(224, 5)

            'Overcurrent delay
            frmGenerator.udOCDelay.Value = Parameter_array_SGC110_R2(225, 0) / Parameter_array_SGC110_R2(225, 5)

            'CT Calib factor
            frmGenerator.udCTCalibFac.Value = Parameter_array_SGC110_R2(226, 0) / Parameter_array_SGC110_R2(226, 5)

            'CT Location
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_SGC110_R2(227, 0)

            'Generator rating
            frmGenerator.udGenRate.Value = Parameter_array_SGC110_R2(228, 0) / Parameter_array_SGC110_R2(228, 5)

            'Overload Action
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_SGC110_R2(229, 0)

            'Load monitoring threshold
            frmGenerator.udLoadMonTh.Value = Parameter_array_SGC110_R2(230, 0) / Parameter_array_SGC110_R2(230, 5)

            'Overload delay 
            frmGenerator.udOLDelay.Value = Parameter_array_SGC110_R2(231, 0) / Parameter_array_SGC110_R2(231, 5)

            'Load unbalance action 1
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_SGC110_R2(232, 0)

            'Load unbalance threshold 1
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_SGC110_R2(233, 0) / Parameter_array_SGC110_R2(233, 5)

            'Load unbalance delay 1
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_SGC110_R2(234, 0) / Parameter_array_SGC110_R2(234, 5)

            'Mains monitoring
            frmMains.chMainsMonEn.CheckState = Parameter_array_SGC110_R2(235, 0)

            'MBMON System
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_SGC110_R2(236, 0)

            'Mains phase reversal detection
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_SGC110_R2(237, 0)

            'Mains phase rotation action
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_SGC110_R2(238, 0)

            'Healthy mains only
            frmMains.chMainsPartialHealthyDetect.CheckState = Parameter_array_SGC110_R2(239, 0)

            'UV enable
            frmMains.chUVEnable.CheckState = Parameter_array_SGC110_R2(240, 0)

            'UV trip
            frmMains.udUVTrip.Value = Parameter_array_SGC110_R2(241, 0) / Parameter_array_SGC110_R2(241, 5)

            'UV return
            frmMains.udUVReturn.Value = Parameter_array_SGC110_R2(242, 0) / Parameter_array_SGC110_R2(242, 5)

            'OV enable
            frmMains.chOVEnable.CheckState = Parameter_array_SGC110_R2(243, 0)

            'OV trip
            frmMains.udOVTrip.Value = Parameter_array_SGC110_R2(244, 0) / Parameter_array_SGC110_R2(244, 5)

            'Ov return
            frmMains.udOVReturn.Value = Parameter_array_SGC110_R2(245, 0) / Parameter_array_SGC110_R2(245, 5)

            'UF enable
            frmMains.chUFEnable.CheckState = Parameter_array_SGC110_R2(246, 0)

            'UF trip
            frmMains.udUFTrip.Value = Parameter_array_SGC110_R2(247, 0) / Parameter_array_SGC110_R2(247, 5)

            'UF Return
            frmMains.udUFReturn.Value = Parameter_array_SGC110_R2(248, 0) / Parameter_array_SGC110_R2(248, 5)

            'OF enable
            frmMains.chOFEnable.CheckState = Parameter_array_SGC110_R2(249, 0)

            'OF trip
            frmMains.udOFTrip.Value = Parameter_array_SGC110_R2(250, 0) / Parameter_array_SGC110_R2(250, 5)

            'OF return
            frmMains.udOFReturn.Value = Parameter_array_SGC110_R2(251, 0) / Parameter_array_SGC110_R2(251, 5)

            'start attempts
            frmEngine.udStartAttempts.Value = Parameter_array_SGC110_R2(252, 0) / Parameter_array_SGC110_R2(252, 5)

            'disconnect oil
            frmEngine.chDisOil.CheckState = Parameter_array_SGC110_R2(253, 0)

            'disconnect oil threshold
            frmEngine.udDisOilTh.Value = Parameter_array_SGC110_R2(254, 0) / Parameter_array_SGC110_R2(254, 5)

            'pressure monitoring during  start (switch)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_SGC110_R2(255, 0)

            'pressure monitoring during  start (sensor)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_SGC110_R2(256, 0)

            'disconnect oil
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_SGC110_R2(257, 0)

            'pressure monitoring transient time
            frmEngine.udPresTranTime.Value = Parameter_array_SGC110_R2(258, 0) / Parameter_array_SGC110_R2(258, 5)

            'disconnect freq
            frmEngine.udDisFreq.Value = Parameter_array_SGC110_R2(259, 0) / Parameter_array_SGC110_R2(259, 5)

            'disconnect speed
            frmEngine.udDisSpeed.Value = Parameter_array_SGC110_R2(260, 0) / Parameter_array_SGC110_R2(260, 5)

            'charge alternator voltage enable
            frmEngine.cbChrgAltVolten.CheckState = Parameter_array_SGC110_R2(261, 0)

            'charge alternator volt thresh
            frmEngine.udChrgAltVoltThresh.Value = Parameter_array_SGC110_R2(262, 0) / Parameter_array_SGC110_R2(262, 5)

            'Engine speed
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_SGC110_R2(263, 0)

            'Teeth
            frmEngine.udTeeth.Value = Parameter_array_SGC110_R2(264, 0) / Parameter_array_SGC110_R2(264, 5)

            'W point freq.
            frmEngine.udWpointFreq.Value = Parameter_array_SGC110_R2(265, 0) / Parameter_array_SGC110_R2(265, 5)

            'Underspeed
            frmEngine.chUSShut.CheckState = Parameter_array_SGC110_R2(266, 0)

            'Under speed shut thresh
            frmEngine.udUSShutTh.Value = Parameter_array_SGC110_R2(267, 0) / Parameter_array_SGC110_R2(267, 5)

            'Under speed shut delay
            frmEngine.udUSShutDelay.Value = Parameter_array_SGC110_R2(268, 0) / Parameter_array_SGC110_R2(268, 5)

            'Over speed shut thresh
            frmEngine.udOSShutTh.Value = Parameter_array_SGC110_R2(269, 0) / Parameter_array_SGC110_R2(269, 5)

            'Over speed shut delay
            frmEngine.udOSShutDelay.Value = Parameter_array_SGC110_R2(270, 0) / Parameter_array_SGC110_R2(270, 5)

            'Over speed limits %
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_SGC110_R2(271, 0) / Parameter_array_SGC110_R2(271, 5)

            'Low battery action
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_SGC110_R2(272, 0)

            'Low battery threshold
            frmEngine.udLowBatTh.Value = Parameter_array_SGC110_R2(273, 0) / Parameter_array_SGC110_R2(273, 5)

            'Low battery delay
            frmEngine.udLowBatDelay.Value = Parameter_array_SGC110_R2(274, 0) / Parameter_array_SGC110_R2(274, 5)

            'High battery voltage action
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_SGC110_R2(275, 0)

            'High battery voltage threshold
            frmEngine.udHighBatTh.Value = Parameter_array_SGC110_R2(276, 0) / Parameter_array_SGC110_R2(276, 5)

            'High battery voltage delay
            frmEngine.udHighBatDelay.Value = Parameter_array_SGC110_R2(277, 0) / Parameter_array_SGC110_R2(277, 5)

            'Start failure action
            frmEngine.cbCAAction.SelectedIndex = Parameter_array_SGC110_R2(278, 0)

            'Start failure shutdown fail threshold
            frmEngine.udCAFailTh.Value = Parameter_array_SGC110_R2(279, 0) / Parameter_array_SGC110_R2(279, 5)

            'Start failure shutdown delay
            frmEngine.udCADelay.Value = Parameter_array_SGC110_R2(280, 0) / Parameter_array_SGC110_R2(280, 5)

            'Preheat time
            frmEngine.udPHTime.Value = Parameter_array_SGC110_R2(281, 0)

            'preheat coolant temp enable
            frmEngine.chPHTempEn.CheckState = Parameter_array_SGC110_R2(282, 0)

            'preheat coolant temp threshold
            frmEngine.udPHTemp.Value = Parameter_array_SGC110_R2(283, 0)

            'Engine type 
            frmEngine.cbEngType.SelectedIndex = Parameter_array_SGC110_R2(284, 0)


            'Engine Source 
            frmEngine.udEngSourceAddress.Value = Parameter_array_SGC110_R2(285, 0)


            'Engine Target speed 
            frmEngine.udEngTargetSpeed.Value = Parameter_array_SGC110_R2(286, 0)


            ' Slots 287 to 294 are copied straight into CheckState. Only 0, 1 and 2 are accepted,
            ' and any other number stops the load.
            frmEngine.chEngOilPressFrmECU.CheckState = Parameter_array_SGC110_R2(287, 0)

            frmEngine.chEngCoolTempFrmECU.CheckState = Parameter_array_SGC110_R2(288, 0)

            frmEngine.chEngSpeedFrmECU.CheckState = Parameter_array_SGC110_R2(289, 0)

            frmEngine.chEngRunHrsFrmECU.CheckState = Parameter_array_SGC110_R2(290, 0)

            frmEngine.chEngBatVoltFrmECU.CheckState = Parameter_array_SGC110_R2(291, 0)

            frmEngine.chEngPreheatCmdToECU.CheckState = Parameter_array_SGC110_R2(292, 0)

            frmEngine.chEngStrtCmdToECU.CheckState = Parameter_array_SGC110_R2(293, 0)

            frmEngine.chEngStopCmdToECU.CheckState = Parameter_array_SGC110_R2(294, 0)


            ' These combos are matched by item text rather than by position. The combo's item
            ' order does not matter, but the returned text must match an item exactly. The second
            ' argument is 157 for every action combo and 55 for every activation combo in this
            ' block.
            frmEngine.cbEngCommAct.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R2(295, 0), 157)
            frmEngine.cbEngCommActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R2(296, 0), 55)
            ' The delay is used as stored, with no column-5 divisor, unlike the thresholds below.
            frmEngine.udEngCommActivDelay.Value = Parameter_array_SGC110_R2(297, 0)

            ' Amber lamp settings follow the same action, activation and delay layout in slots 298
            ' to 300.
            frmEngine.cbEngAmberAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R2(298, 0), 157)
            frmEngine.cbEngAmberActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R2(299, 0), 55)
            frmEngine.udEngAmberActivDelay.Value = Parameter_array_SGC110_R2(300, 0)

            ' Red lamp settings use slots 301 to 303 in the same layout.
            frmEngine.cbEngRedAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R2(301, 0), 157)
            frmEngine.cbEngRedActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R2(302, 0), 55)
            frmEngine.udEngRedActivDelay.Value = Parameter_array_SGC110_R2(303, 0)

            ' Malfunction lamp settings use slots 304 to 306 in the same layout.
            frmEngine.cbEngMalfunAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R2(304, 0), 157)
            frmEngine.cbEngMalfunActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R2(305, 0), 55)
            frmEngine.udEngMalfunActivDelay.Value = Parameter_array_SGC110_R2(306, 0)

            ' Protection lamp settings use slots 307 to 309 in the same layout.
            frmEngine.cbEngProAction.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R2(307, 0), 157)
            frmEngine.cbEngProActiv.SelectedItem = GetStringFromInteger(Parameter_array_SGC110_R2(308, 0), 55)
            frmEngine.udEngProActivDelay.Value = Parameter_array_SGC110_R2(309, 0)

            frmEngine.chEngLowLvlShut.CheckState = Parameter_array_SGC110_R2(310, 0)
            ' Level thresholds are divided by their column-5 value. Each enable flag sits in the
            ' slot just before its threshold.
            frmEngine.udEngLowLvlShutThresh.Value = Parameter_array_SGC110_R2(311, 0) / Parameter_array_SGC110_R2(311, 5)

            frmEngine.chEngLowLvlWar.CheckState = Parameter_array_SGC110_R2(312, 0)
            frmEngine.udEngLowLvlWarThresh.Value = Parameter_array_SGC110_R2(313, 0) / Parameter_array_SGC110_R2(313, 5)

            frmEngine.chEngHighLvlShut.CheckState = Parameter_array_SGC110_R2(314, 0)
            frmEngine.udEngHighLvlShutThresh.Value = Parameter_array_SGC110_R2(315, 0) / Parameter_array_SGC110_R2(315, 5)

            frmEngine.chEngHighLvlWar.CheckState = Parameter_array_SGC110_R2(316, 0)
            frmEngine.udEngHighLvlWarThresh.Value = Parameter_array_SGC110_R2(317, 0) / Parameter_array_SGC110_R2(317, 5)

            'Maintenance
            Dim dateFormat As Globalization.DateTimeFormatInfo = New Globalization.DateTimeFormatInfo
            ' A fresh DateTimeFormatInfo with a day-first pattern makes parsing follow
            ' day/month/year, whatever the machine's regional date order is.
            dateFormat.ShortDatePattern = "dd/MM/yyyy"
            dateFormat.DateSeparator = "/"
            ' Slots 320, 321 and 322 are joined as day/month/year text. For example, day 5 and
            ' month 3 give "5/3/" followed by the year.
            Dim dueDateText As String = Parameter_array_SGC110_R2(320, 0) & "/" & Parameter_array_SGC110_R2(321, 0) & "/" & Parameter_array_SGC110_R2(322, 0)

            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_SGC110_R2(318, 0)
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_SGC110_R2(319, 0) / Parameter_array_SGC110_R2(319, 5)
            ' A combination that is not a real date, such as month 13 or day 0, throws here. A
            ' date outside the picker's MinDate/MaxDate throws as well. Either way the load
            ' returns False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(dueDateText, dateFormat)


            'Governor details
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_SGC110_R2(323, 0)
            frmGovernor.udActSpeed1.Value = Parameter_array_SGC110_R2(324, 0) / Parameter_array_SGC110_R2(324, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_SGC110_R2(325, 0)
            ' Slot 332 is read out of sequence, between 325 and 326. Reordering these lines is
            ' harmless, but the slot numbers must stay with their controls.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_SGC110_R2(332, 0)
            ' Crank boost is used as stored, without the column-5 divisor its neighbours use.
            frmGovernor.udCrankBoost1.Value = Parameter_array_SGC110_R2(326, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_SGC110_R2(327, 0) / Parameter_array_SGC110_R2(327, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_SGC110_R2(328, 0) / Parameter_array_SGC110_R2(328, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_SGC110_R2(329, 0) / Parameter_array_SGC110_R2(329, 5)
            frmGovernor.udRampUpTime.Value = Parameter_array_SGC110_R2(330, 0) / Parameter_array_SGC110_R2(330, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_SGC110_R2(331, 0) / Parameter_array_SGC110_R2(331, 5)
            ' Slot 334 is read before 333. The slot order does not follow the line order.
            frmGovernor.udGenSetSpeed.Value = Parameter_array_SGC110_R2(334, 0) / Parameter_array_SGC110_R2(334, 5)
            ' Droop is used as stored, with no divisor applied.
            frmGovernor.udDroop1.Value = Parameter_array_SGC110_R2(333, 0)
            frmGovernor.udGenPIDKp.Value = Parameter_array_SGC110_R2(335, 0) / Parameter_array_SGC110_R2(335, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_SGC110_R2(336, 0) / Parameter_array_SGC110_R2(336, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_SGC110_R2(337, 0) / Parameter_array_SGC110_R2(337, 5)
            frmGovernor.udGenDither.Value = Parameter_array_SGC110_R2(338, 0) / Parameter_array_SGC110_R2(338, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_SGC110_R2(339, 0) / Parameter_array_SGC110_R2(339, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_SGC110_R2(340, 0) / Parameter_array_SGC110_R2(340, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_SGC110_R2(341, 0) / Parameter_array_SGC110_R2(341, 5)
            frmGovernor.udRunSteps.Value = Parameter_array_SGC110_R2(342, 0) / Parameter_array_SGC110_R2(342, 5)

            ' --- Digital Input A Name
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings32(0).ToString.TrimEnd()

            ' --- Digital Input B Name
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings32(1).ToString.TrimEnd()

            ' --- Digital Input C Name
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings32(2).ToString.TrimEnd()

            ' --- Digital Input D Name
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings32(3).ToString.TrimEnd()

            ' --- Digital Input E Name
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings32(4).ToString.TrimEnd()

            ' --- Digital Input F Name
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings32(5).ToString.TrimEnd()

            ' Eng temp digital input name
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings32(6).ToString.TrimEnd()

            ' Oil press digital input name
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings32(7).ToString.TrimEnd()

            ' S4 digital input name
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings32(8).ToString.TrimEnd()
            ' Profile ID
            frmModule.tbProfileId.Text = Aux_Inputs_Strings32(9).ToString.TrimEnd()


        Catch ex As Exception
            ' Any failed assignment ends the load here, and the exception is discarded. Controls
            ' set before the failure keep their new values, while controls after it keep whatever
            ' they showed before. The caller only learns that something failed, not which field.
            Return False
        End Try

        ' Reached only when every value above was assigned without an exception.
        Return True

    End Function

End Module
