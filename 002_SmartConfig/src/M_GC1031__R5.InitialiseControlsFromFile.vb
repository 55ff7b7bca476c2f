' Copies a stored configuration into the controls of the module, input, output, timer, generator,
' mains, engine, maintenance and governor forms. The numbers come from the two-dimensional table
' Parameter_array_GC1031_R5 and the names from the list Aux_Inputs_Strings. Column 0 of each row
' holds the stored number, and for scaled quantities it is divided by column 5 of the same row
' before it reaches a control. Both sources must be filled before this runs. Some controls are
' read back after being set, so the order of assignments matters. Any exception stops the copy:
' the function returns False, and controls already written keep their new values.
Partial Module M_GC1031__R5

    ''' <summary>
    ''' Returns True only when every assignment below completes. An out-of-range list position, a
    ''' number outside a NumericUpDown's Minimum–Maximum, or an unparsable date throws, and the
    ''' Catch turns that into False.
    ''' </summary>
    Public Function InitialiseControlsFromFile_GC1031_R5() As Boolean

        Try

            'FORM MODULE
            frmModule.cbPowerOnMode.SelectedIndex = Parameter_array_GC1031_R5(0, 0)                    ' Power on mode
            ' A number assigned to CheckState maps onto the CheckState enumeration: 0 is
            ' unchecked, 1 checked and 2 indeterminate.
            frmModule.chPowerOnLampTest.CheckState = Parameter_array_GC1031_R5(1, 0)                   ' Power on test LED
            frmModule.chDeepSleepEn.CheckState = Parameter_array_GC1031_R5(2, 0)                       ' Deep sleep enable
            frmModule.chHistogramEn.CheckState = Parameter_array_GC1031_R5(3, 0)                       ' Histogram enable
            frmModule.chAutoClearWarningEnable.CheckState = Parameter_array_GC1031_R5(4, 0)            ' Auto clear warning enable
            frmModule.cbLanguage.SelectedIndex = Parameter_array_GC1031_R5(5, 0)                       ' Language
            ' Assigned unscaled, with no column 5 divisor, so the stored number must already lie
            ' within the control's range.
            frmModule.udContrast.Value = Parameter_array_GC1031_R5(6, 0)                               ' LCD Contrast
            frmModule.chPowerSaveMode.CheckState = Parameter_array_GC1031_R5(7, 0)                     ' Power saving
            frmModule.cbCommMode.SelectedIndex = Parameter_array_GC1031_R5(8, 0)                       ' Baud rate
            ' The Modbus slave number goes in through Text rather than Value, so the control
            ' receives its decimal string, e.g. 17 becomes "17".
            frmModule.udMBSlave.Text = Parameter_array_GC1031_R5(9, 0).ToString
            frmModule.cbMBBaudrate.SelectedIndex = Parameter_array_GC1031_R5(10, 0)                    ' Modbus Baud rate
            frmModule.cbParityBit.SelectedIndex = Parameter_array_GC1031_R5(11, 0)
            frmModule.cbexOption.SelectedIndex = Parameter_array_GC1031_R5(12, 0)
            frmModule.cbCycl.SelectedIndex = Parameter_array_GC1031_R5(13, 0)
            ' GetStringFromInteger turns the stored number into a list entry that is matched
            ' against the items. The next line reads SelectedIndex back, so this assignment must
            ' stay before the branch.
            frmModule.cbEvOcc.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R5(14, 0), 200) ' Event occurance constant F65
            ' Row 15 is shown in one of two controls. When the occurrence list sits on its first
            ' item it becomes a list position in cbEvDay; otherwise it becomes the number in
            ' ndEvDay.
            If frmModule.cbEvOcc.SelectedIndex = 0 Then
                frmModule.cbEvDay.SelectedIndex = Parameter_array_GC1031_R5(15, 0)                     ' Event day
            Else
                frmModule.ndEvDay.Value = Parameter_array_GC1031_R5(15, 0)
            End If

            Dim nHour = 0
            Dim nMinute = 0
            Dim localCulture = New System.Globalization.DateTimeFormatInfo With {
                .TimeSeparator = ":"
            }
            Dim Time_temp As Integer
            Time_temp = Parameter_array_GC1031_R5(16, 0)                                                '  Start time 
            ' Times are stored as one integer of the form hours*100+minutes. Integer division and
            ' Mod split it, e.g. 1430 gives hour 14 and minute 30.
            nHour = Time_temp \ 100 'em ese formato
            nMinute = Time_temp Mod 100 'em ese formato
            ' The picker gets today's date at midnight plus the decoded offset, so only its time
            ' part carries the stored value. A minute part above 59 rolls forward, e.g. 1075 shows
            ' 11:15.
            frmModule.dpStart.Value = Today.AddHours(nHour).AddMinutes(nMinute)

            ' The blackout choice is a plain list position, like the other combo boxes in this
            ' block.
            frmModule.cb45minBO.SelectedIndex = Parameter_array_GC1031_R5(17, 0)                       ' 4/5 minutes black out

            frmModule.cbEvMon1.SelectedIndex = Parameter_array_GC1031_R5(18, 0)                        ' Event 1 month
            frmModule.ndEvDay1.Value = Parameter_array_GC1031_R5(19, 0)                                ' Event 1 day

            localCulture.TimeSeparator = ":"
            ' Row 20 goes through the same HHMM split as the start time.
            Time_temp = Parameter_array_GC1031_R5(20, 0)                                               '  Event 1 start time 
            nHour = Time_temp \ 100 'em ese formato
            nMinute = Time_temp Mod 100 'em ese formato
            frmModule.dpEvStart1.Value = Today.AddHours(nHour).AddMinutes(nMinute)                     ' Event 1 start time

            frmModule.cbEvMon2.SelectedIndex = Parameter_array_GC1031_R5(21, 0)                        ' Event 2 month
            frmModule.ndEvDay2.Value = Parameter_array_GC1031_R5(22, 0)                                ' Event 2 day

            localCulture.TimeSeparator = ":"
            ' Row 23 is decoded the same way for the second event.
            Time_temp = Parameter_array_GC1031_R5(23, 0)                                               '   Event 2 start time 
            nHour = Time_temp \ 100 'em ese formato
            nMinute = Time_temp Mod 100 'em ese formato
            frmModule.dpEvStart2.Value = Today.AddHours(nHour).AddMinutes(nMinute)                     ' Event 2 start time

            ' DIGITAL INPUTS
            DigitalInputs.cbDIASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R5(24, 0), 23) ' Source
            DigitalInputs.cbDIAPolarity.SelectedIndex = Parameter_array_GC1031_R5(25, 0)               ' Polarity
            DigitalInputs.cbDIAAction.SelectedIndex = Parameter_array_GC1031_R5(26, 0)                 ' Action
            DigitalInputs.cbDIAActiv.SelectedIndex = Parameter_array_GC1031_R5(27, 0)                  ' Activation
            ' The delay goes into NumericUpDown.Value unscaled. A number outside the control's
            ' Minimum–Maximum throws, which ends the whole copy through the Catch.
            DigitalInputs.udDIADelay.Value = Parameter_array_GC1031_R5(28, 0)                          ' Delay timer

            DigitalInputs.cbDIBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R5(29, 0), 23) ' Source
            DigitalInputs.cbDIBPolarity.SelectedIndex = Parameter_array_GC1031_R5(30, 0)               ' Polarity
            DigitalInputs.cbDIBAction.SelectedIndex = Parameter_array_GC1031_R5(31, 0)                 ' Action
            DigitalInputs.cbDIBActiv.SelectedIndex = Parameter_array_GC1031_R5(32, 0)                  ' Activation
            DigitalInputs.udDIBDelay.Value = Parameter_array_GC1031_R5(33, 0)                          ' Delay timer

            DigitalInputs.cbDICSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R5(34, 0), 23) ' Source
            DigitalInputs.cbDICPolarity.SelectedIndex = Parameter_array_GC1031_R5(35, 0)               ' Polarity
            DigitalInputs.cbDICAction.SelectedIndex = Parameter_array_GC1031_R5(36, 0)                 ' Action
            DigitalInputs.cbDICActiv.SelectedIndex = Parameter_array_GC1031_R5(37, 0)                  ' Activation
            DigitalInputs.udDICDelay.Value = Parameter_array_GC1031_R5(38, 0)                          ' Delay timer

            DigitalInputs.cbDIDSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R5(39, 0), 23) ' Source
            DigitalInputs.cbDIDPolarity.SelectedIndex = Parameter_array_GC1031_R5(40, 0)               ' Polarity
            DigitalInputs.cbDIDAction.SelectedIndex = Parameter_array_GC1031_R5(41, 0)                 ' Action
            DigitalInputs.cbDIDActiv.SelectedIndex = Parameter_array_GC1031_R5(42, 0)                  ' Activation
            DigitalInputs.udDIDDelay.Value = Parameter_array_GC1031_R5(43, 0)                          ' Delay timer

            DigitalInputs.cbDIESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R5(44, 0), 23) ' Source
            DigitalInputs.cbDIEPolarity.SelectedIndex = Parameter_array_GC1031_R5(45, 0)               ' Polarity
            DigitalInputs.cbDIEAction.SelectedIndex = Parameter_array_GC1031_R5(46, 0)                 ' Action
            DigitalInputs.cbDIEActiv.SelectedIndex = Parameter_array_GC1031_R5(47, 0)                  ' Activation
            DigitalInputs.udDIEDelay.Value = Parameter_array_GC1031_R5(48, 0)                          ' Delay timer

            'Analog Inputs
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = Parameter_array_GC1031_R5(111, 0) ' Analog inputs: Resource
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = Parameter_array_GC1031_R5(49, 0) ' Analog inputs: HWT Resource
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = Parameter_array_GC1031_R5(76, 0) ' Analog inputs: FLS Resource

            ' The engine temperature, input H, S4 and LOP resistive switch inputs reuse the
            ' five-row layout of the digital inputs. They start at rows 50, 77, 143 and 112.
            InputSensorCalib.cbEngineTempDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R5(50, 0), 23) ' Source
            InputSensorCalib.cbEngineTempDIPolarity.SelectedIndex = Parameter_array_GC1031_R5(51, 0) ' Polarity
            InputSensorCalib.cbEngineTempDIAction.SelectedIndex = Parameter_array_GC1031_R5(52, 0) ' Action
            InputSensorCalib.cbEngineTempDIActivation.SelectedIndex = Parameter_array_GC1031_R5(53, 0) ' Activation
            InputSensorCalib.udEngineTempDIDelay.Value = Parameter_array_GC1031_R5(54, 0) ' Delay timer
            InputSensorCalib.cbDIHSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R5(77, 0), 23) ' Source
            InputSensorCalib.cbDIHPolarity.SelectedIndex = Parameter_array_GC1031_R5(78, 0) ' Polarity
            InputSensorCalib.cbDIHAction.SelectedIndex = Parameter_array_GC1031_R5(79, 0) ' Action
            InputSensorCalib.cbDIHActiv.SelectedIndex = Parameter_array_GC1031_R5(80, 0) ' Activation
            InputSensorCalib.udDIHDelay.Value = Parameter_array_GC1031_R5(81, 0) ' Delay timer

            ' The S4 sensor type is set here, before the curve block further down, because that
            ' block chooses its scaling from the item selected now.
            InputSensorCalib.cbS4SensorSelection.SelectedIndex = Parameter_array_GC1031_R5(142, 0)
            InputSensorCalib.cbS4DigitalInputSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R5(143, 0), 23) ' Source
            InputSensorCalib.cbS4DigitalInputPolarity.SelectedIndex = Parameter_array_GC1031_R5(144, 0) ' S4 DI Polarity
            InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = Parameter_array_GC1031_R5(145, 0) ' S4 DI Action
            InputSensorCalib.cbS4DigitalInputActivation.SelectedIndex = Parameter_array_GC1031_R5(146, 0) ' S4 activation
            InputSensorCalib.udS4DigitalInputDelay.Value = Parameter_array_GC1031_R5(147, 0) ' Delay timer 

            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R5(112, 0), 23) ' source
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedIndex = Parameter_array_GC1031_R5(113, 0) ' Polarity
            InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = Parameter_array_GC1031_R5(114, 0) ' Action
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedIndex = Parameter_array_GC1031_R5(115, 0) ' Activation
            InputSensorCalib.udLOPResistiveDIDelay.Value = Parameter_array_GC1031_R5(116, 0) ' Delay timer

            ' The circuit-fault action is a list position from row 55, the row right after the
            ' engine temperature switch block.
            InputSensorCalib.cbEngineTempCktFaultAction.SelectedIndex = Parameter_array_GC1031_R5(55, 0) ' Analog inputs: Engine temp Circuit fault action

            InputSensorCalib.chFlsShutdownEnable.CheckState = Parameter_array_GC1031_R5(82, 0) ' Analog inputs: FLs shutdown enable
            ' Scaled value: column 0 divided by column 5. For example, 450 stored with a divisor
            ' of 10 shows as 45. The / operator yields a Double, which is then assigned to Value.
            InputSensorCalib.udFuelShutThresh.Value = Parameter_array_GC1031_R5(83, 0) / Parameter_array_GC1031_R5(83, 5) ' Analog inputs: Fuel Shutdown threshold
            InputSensorCalib.chFlsWarningEnable.CheckState = Parameter_array_GC1031_R5(84, 0) ' Analog inputs: FLs warning enable
            InputSensorCalib.udFuelNotThresh.Value = Parameter_array_GC1031_R5(85, 0) / Parameter_array_GC1031_R5(85, 5) ' Analog inputs: Fuel Not threshold
            InputSensorCalib.udFuelCap.Value = Parameter_array_GC1031_R5(86, 0) / Parameter_array_GC1031_R5(86, 5) ' Analog inputs: Fuel capacity
            InputSensorCalib.chFuelTheftAlarm.CheckState = Parameter_array_GC1031_R5(87, 0) ' Analog inputs: Fuel theft alarm enable
            InputSensorCalib.udFuelTheftTh.Value = Parameter_array_GC1031_R5(88, 0) / Parameter_array_GC1031_R5(88, 5) ' Analog inputs: Fuel theft alarm threshold
            InputSensorCalib.cbFuelAction.SelectedIndex = Parameter_array_GC1031_R5(89, 0) ' Analog inputs: Theft action
            ' The fuel level reference is a list position from row 90, just before the fuel curve
            ' rows start at 91.
            InputSensorCalib.cbFlsReference.SelectedIndex = Parameter_array_GC1031_R5(90, 0) ' Analog inputs: FLs reference 
            InputSensorCalib.chLOPShutDownEnable.CheckState = Parameter_array_GC1031_R5(117, 0) ' Analog inputs: lop shutdown enable
            InputSensorCalib.udLOPShutDownThreshold.Value = Parameter_array_GC1031_R5(118, 0) / Parameter_array_GC1031_R5(118, 5) ' Analog inputs: lop Shutdown threshold
            InputSensorCalib.chLOPLevelWarningEnable.CheckState = Parameter_array_GC1031_R5(119, 0) ' Analog inputs: LOP warning enable
            InputSensorCalib.udLOPWarningThreshold.Value = Parameter_array_GC1031_R5(120, 0) / Parameter_array_GC1031_R5(120, 5) ' Analog inputs: LOP warning threshold 
            InputSensorCalib.cbLOPResCircuitFaultAction.SelectedIndex = Parameter_array_GC1031_R5(121, 0) ' Analog inputs: Oil pressure circuit fault action
            InputSensorCalib.chS4ShutdownEnable.CheckState = Parameter_array_GC1031_R5(148, 0) ' Analog inputs: S4 shutdown enable
            InputSensorCalib.udS4ShutdownThreshold.Value = Parameter_array_GC1031_R5(149, 0) / Parameter_array_GC1031_R5(118, 5) ' Analog inputs: S4 Shutdown threshold
            InputSensorCalib.chS4WarningEnable.CheckState = Parameter_array_GC1031_R5(150, 0) ' Analog inputs: S4 warning enable
            InputSensorCalib.udS4WarningThreshold.Value = Parameter_array_GC1031_R5(151, 0) / Parameter_array_GC1031_R5(120, 5) ' Analog inputs: S4 warning threshold 
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = Parameter_array_GC1031_R5(152, 0) ' Analog inputs: S4 circuit fault action

            ' Each calibration curve has ten points stored as x,y pairs in adjacent rows: x at
            ' base+2*ix and y in the row after. For ix = 3, LOP uses rows 128/129, engine
            ' temperature 62/63 and fuel level 97/98.
            For ix = 0 To 9
                ' LOP, engine temperature and fuel level x values are shown unscaled. LOP and fuel
                ' level y values are divided by their own column 5.
                InputSensorCalib.tbLOPx(ix).Text = Parameter_array_GC1031_R5(122 + (ix * 2), 0).ToString()
                InputSensorCalib.tbLOPy(ix).Text = (Parameter_array_GC1031_R5(123 + (ix * 2), 0) / Parameter_array_GC1031_R5(123 + (ix * 2), 5)).ToString()
                InputSensorCalib.tbETx(ix).Text = Parameter_array_GC1031_R5(56 + (ix * 2), 0).ToString()
                ' A stored 358 is shown as 85.
                InputSensorCalib.tbETy(ix).Text = (Parameter_array_GC1031_R5(57 + (ix * 2), 0) - 273).ToString()  ' Kelvin to Celsius
                InputSensorCalib.tbFLSx(ix).Text = Parameter_array_GC1031_R5(91 + (ix * 2), 0).ToString()
                InputSensorCalib.tbFLSy(ix).Text = (Parameter_array_GC1031_R5(92 + (ix * 2), 0) / Parameter_array_GC1031_R5(92 + (ix * 2), 5)).ToString()

            Next
            ' The branch compares item text, so it depends on the exact wording of the items in
            ' cbS4SensorSelection. The S4 pairs start at row 153, so the tenth point ends at row
            ' 172.
            If InputSensorCalib.cbS4SensorSelection.SelectedItem = "LOP 4-20mA Sensor" Then
                For ix = 0 To 9
                    ' For the 4-20 mA sensor both axes are divided by their own column 5 divisors.
                    InputSensorCalib.tbS4x(ix).Text = (Parameter_array_GC1031_R5(153 + (ix * 2), 0) / Parameter_array_GC1031_R5(153 + (ix * 2), 5)).ToString()
                    InputSensorCalib.tbS4y(ix).Text = (Parameter_array_GC1031_R5(154 + (ix * 2), 0) / Parameter_array_GC1031_R5(154 + (ix * 2), 5)).ToString()
                Next
            ElseIf InputSensorCalib.cbS4SensorSelection.SelectedItem = "0-5V Sensor" Then
                For ix = 0 To 9
                    ' For the 0-5V sensor, x is divided by a fixed 10 instead of column 5, e.g.
                    ' stored 35 becomes "3.5". The y values still use their own divisor.
                    InputSensorCalib.tbS4x(ix).Text = CStr((Parameter_array_GC1031_R5(153 + (ix * 2), 0)) / 10)
                    InputSensorCalib.tbS4y(ix).Text = (Parameter_array_GC1031_R5(154 + (ix * 2), 0) / Parameter_array_GC1031_R5(154 + (ix * 2), 5)).ToString()
                Next
            Else
                For ix = 0 To 9
                    ' For any other selection, every point gets the constants 4 and 10 rather than
                    ' stored data. The numbers are converted implicitly to text.
                    InputSensorCalib.tbS4x(ix).Text = 4
                    InputSensorCalib.tbS4y(ix).Text = 10
                Next
            End If


            'OUTPUTS

            frmOutputs.cbDOASource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R5(173, 0), 107) ' Source RELAY 1
            ' Relays 1 to 6 interleave their rows: the source sits at odd rows 173 to 183 and the
            ' polarity in the row after each. Relay 3 therefore uses rows 177 and 178.
            frmOutputs.cbDOBSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R5(175, 0), 107)  ' Source RELAY 2
            frmOutputs.cbDOCSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R5(177, 0), 107)  ' Source RELAY 3
            frmOutputs.cbDODSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R5(179, 0), 107)  ' Source RELAY 4
            frmOutputs.cbDOESource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R5(181, 0), 107) ' Source RELAY 5
            frmOutputs.cbDOFSource.SelectedItem = GetStringFromInteger(Parameter_array_GC1031_R5(183, 0), 107) ' Source RELAY 6


            ' Polarity is a plain list position from the even row that follows each relay's source
            ' row.
            frmOutputs.cbDOAPol.SelectedIndex = Parameter_array_GC1031_R5(174, 0)     ' Polarity RELAY 1
            frmOutputs.cbDOBPol.SelectedIndex = Parameter_array_GC1031_R5(176, 0)      ' Polarity RELAY 2
            frmOutputs.cbDOCPol.SelectedIndex = Parameter_array_GC1031_R5(178, 0)      ' Polarity RELAY 3
            frmOutputs.cbDODPol.SelectedIndex = Parameter_array_GC1031_R5(180, 0)      ' Polarity RELAY 4
            frmOutputs.cbDOEPol.SelectedIndex = Parameter_array_GC1031_R5(182, 0)      ' Polarity RELAY 5
            frmOutputs.cbDOFPol.SelectedIndex = Parameter_array_GC1031_R5(184, 0)      ' Polarity RELAY 6

            'TIMERS
            frmTimers.udCrankTime.Value = Parameter_array_GC1031_R5(185, 0) / Parameter_array_GC1031_R5(185, 5) ' Crank timer
            frmTimers.udCrankRest.Value = Parameter_array_GC1031_R5(186, 0) / Parameter_array_GC1031_R5(186, 5) ' Crank resto
            frmTimers.udManStartDelay.Value = Parameter_array_GC1031_R5(187, 0) / Parameter_array_GC1031_R5(187, 5) ' Manual start delay 
            frmTimers.udAutoStartDelay.Value = Parameter_array_GC1031_R5(188, 0) / Parameter_array_GC1031_R5(188, 5) ' Auto start delay
            frmTimers.udMonOn.Value = Parameter_array_GC1031_R5(189, 0) / Parameter_array_GC1031_R5(189, 5) ' Monitoring on time
            frmTimers.udMainsTrans.Value = Parameter_array_GC1031_R5(190, 0) / Parameter_array_GC1031_R5(190, 5) ' Mains breaker transfer del 4
            frmTimers.udGenTrans.Value = Parameter_array_GC1031_R5(191, 0) / Parameter_array_GC1031_R5(191, 5)  ' genbreaker transfer delay BREAK
            frmTimers.udWarmUpDelay.Value = Parameter_array_GC1031_R5(192, 0) / Parameter_array_GC1031_R5(192, 5) ' warmup delay
            frmTimers.udReturnDelay.Value = Parameter_array_GC1031_R5(193, 0) / Parameter_array_GC1031_R5(193, 5) ' Return 2 auto delay
            frmTimers.udCoolTime.Value = Parameter_array_GC1031_R5(194, 0) / Parameter_array_GC1031_R5(194, 5) ' Cooling timer 
            ' The stop solenoid timer reads row 196 and the fail-to-stop delay reads row 195, so
            ' assignment order here does not follow row order.
            frmTimers.udStopSol.Value = Parameter_array_GC1031_R5(196, 0) / Parameter_array_GC1031_R5(196, 5)  ' Stat sol timer 
            frmTimers.udFailStop.Value = Parameter_array_GC1031_R5(195, 0) / Parameter_array_GC1031_R5(195, 5) ' Fail to stop delay
            frmTimers.udTransTime.Value = Parameter_array_GC1031_R5(197, 0) / Parameter_array_GC1031_R5(197, 5) ' +Transition time
            frmTimers.udPowerSave.Value = Parameter_array_GC1031_R5(198, 0) / Parameter_array_GC1031_R5(198, 5) ' Power save timer
            frmTimers.udPageDisplay.Value = Parameter_array_GC1031_R5(199, 0) / Parameter_array_GC1031_R5(199, 5) ' Page diaply delay timer
            frmTimers.udDeepSleep.Value = Parameter_array_GC1031_R5(200, 0) / Parameter_array_GC1031_R5(200, 5) ' Deep sleep timer
            frmTimers.udAudAlarm.Value = Parameter_array_GC1031_R5(201, 0) / Parameter_array_GC1031_R5(201, 5) ' Audible alarm timer
            frmTimers.udTestMode.Value = Parameter_array_GC1031_R5(202, 0) / Parameter_array_GC1031_R5(202, 5) ' Test mode timer

            'GENERATOR


            frmGenerator.rbAltFitYes.Checked = Convert.ToBoolean(Parameter_array_GC1031_R5(203, 0))
            frmGenerator.rbAltFitNo.Checked = Not (Convert.ToBoolean(Parameter_array_GC1031_R5(203, 0)))
            frmGenerator.cbPoles.SelectedIndex = Parameter_array_GC1031_R5(204, 0)
            frmGenerator.cbACSys.SelectedIndex = Parameter_array_GC1031_R5(205, 0)
            frmGenerator.udLoadVolt.Value = Parameter_array_GC1031_R5(206, 0) / Parameter_array_GC1031_R5(206, 5)
            frmGenerator.udLoadFreq.Value = Parameter_array_GC1031_R5(207, 0) / Parameter_array_GC1031_R5(207, 5)
            frmGenerator.chAltPhRevDetection.CheckState = Parameter_array_GC1031_R5(208, 0)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = Parameter_array_GC1031_R5(209, 0)
            ' Row 210 goes into a CheckState, so it follows the 0/1/2 mapping even though the
            ' control's name starts with cb.
            frmGenerator.cbLMAutoLoadTfr.CheckState = Parameter_array_GC1031_R5(210, 0)

            'Generator Protections
            frmGenerator.udNominalVoltage.Value = Parameter_array_GC1031_R5(211, 0) / Parameter_array_GC1031_R5(211, 5)
            frmGenerator.udNominalFreq.Value = Parameter_array_GC1031_R5(212, 0) / Parameter_array_GC1031_R5(212, 5)
            frmGenerator.chUVShut.CheckState = Parameter_array_GC1031_R5(213, 0)
            frmGenerator.udUVShutTh.Value = Parameter_array_GC1031_R5(214, 0) / Parameter_array_GC1031_R5(214, 5)
            frmGenerator.chOVShut.CheckState = Parameter_array_GC1031_R5(217, 0)
            frmGenerator.udOVShutTh.Value = Parameter_array_GC1031_R5(218, 0) / Parameter_array_GC1031_R5(218, 5)

            frmGenerator.chUVWar.CheckState = Parameter_array_GC1031_R5(215, 0)
            frmGenerator.udUVWarTh.Value = Parameter_array_GC1031_R5(216, 0) / Parameter_array_GC1031_R5(216, 5)
            frmGenerator.chOVWar.CheckState = Parameter_array_GC1031_R5(219, 0)
            frmGenerator.udOVWarTh.Value = Parameter_array_GC1031_R5(220, 0) / Parameter_array_GC1031_R5(220, 5)

            frmGenerator.chUFShut.CheckState = Parameter_array_GC1031_R5(221, 0)
            frmGenerator.udUFShutTh.Value = Parameter_array_GC1031_R5(222, 0) / Parameter_array_GC1031_R5(222, 5)
            frmGenerator.chOFShut.CheckState = Parameter_array_GC1031_R5(225, 0)
            frmGenerator.udOFShutTh.Value = Parameter_array_GC1031_R5(226, 0) / Parameter_array_GC1031_R5(226, 5)

            frmGenerator.chUFWar.CheckState = Parameter_array_GC1031_R5(223, 0)
            frmGenerator.udUFWarTh.Value = Parameter_array_GC1031_R5(224, 0) / Parameter_array_GC1031_R5(224, 5)
            frmGenerator.chOFWar.CheckState = Parameter_array_GC1031_R5(227, 0)
            frmGenerator.udOFWarTh.Value = Parameter_array_GC1031_R5(228, 0) / Parameter_array_GC1031_R5(228, 5)

            ' Over-current, overload and unbalance each keep action, threshold and delay in three
            ' consecutive rows: 230–232, 235–237 and 238–240. Actions go in as list positions;
            ' thresholds and delays are scaled.
            frmGenerator.udCTPri.Value = Parameter_array_GC1031_R5(229, 0) / Parameter_array_GC1031_R5(229, 5) ' Gen protection
            frmGenerator.cbOCAction.SelectedIndex = Parameter_array_GC1031_R5(230, 0) ' 3
            frmGenerator.udOCTh.Value = Parameter_array_GC1031_R5(231, 0) / Parameter_array_GC1031_R5(231, 5) ' 1
            frmGenerator.udOCDelay.Value = Parameter_array_GC1031_R5(232, 0) / Parameter_array_GC1031_R5(232, 5) ' 2
            frmGenerator.cbCTLocation.SelectedIndex = Parameter_array_GC1031_R5(233, 0)
            frmGenerator.udGenRate.Value = Parameter_array_GC1031_R5(234, 0) / Parameter_array_GC1031_R5(234, 5)
            frmGenerator.cbOLAction.SelectedIndex = Parameter_array_GC1031_R5(235, 0) ' 3
            frmGenerator.udLoadMonTh.Value = Parameter_array_GC1031_R5(236, 0) / Parameter_array_GC1031_R5(236, 5) ' 1
            frmGenerator.udOLDelay.Value = Parameter_array_GC1031_R5(237, 0) / Parameter_array_GC1031_R5(237, 5) ' second delay

            frmGenerator.cbLoadUnbalAction1.SelectedIndex = Parameter_array_GC1031_R5(238, 0) ' 3
            frmGenerator.udLoadUnbalTh1.Value = Parameter_array_GC1031_R5(239, 0) / Parameter_array_GC1031_R5(239, 5) ' 1  
            frmGenerator.udLoadUnbalDelay1.Value = Parameter_array_GC1031_R5(240, 0) / Parameter_array_GC1031_R5(240, 5) ' second delay

            ' The external overload trip uses an enable row and a scaled threshold row, 241 and
            ' 242.
            frmGenerator.chExtOLTripEn.CheckState = Parameter_array_GC1031_R5(241, 0)
            frmGenerator.udExtOLTripThresh.Value = Parameter_array_GC1031_R5(242, 0) / Parameter_array_GC1031_R5(242, 5)

            'Mains
            frmMains.chMainsMonEn.CheckState = Parameter_array_GC1031_R5(243, 0)  ' Mains monitoring
            ' The mains block starts at row 243. The system type and phase rotation action are
            ' list positions; monitoring and rotation detection use the CheckState mapping.
            frmMains.cbMainsSys11.SelectedIndex = Parameter_array_GC1031_R5(244, 0)
            frmMains.cbMainsPhRevDetection.CheckState = Parameter_array_GC1031_R5(245, 0) ' Phase rotation detection
            frmMains.cbMainsPhaseRotAct.SelectedIndex = Parameter_array_GC1031_R5(246, 0)  ' Phase rotation action

            'Mains protection
            frmMains.chUVEnable.CheckState = Parameter_array_GC1031_R5(247, 0)
            frmMains.udUVTrip.Value = Parameter_array_GC1031_R5(248, 0) / Parameter_array_GC1031_R5(248, 5)
            frmMains.udUVReturn.Value = Parameter_array_GC1031_R5(249, 0) / Parameter_array_GC1031_R5(249, 5)

            frmMains.chOVEnable.CheckState = Parameter_array_GC1031_R5(250, 0)
            frmMains.udOVTrip.Value = Parameter_array_GC1031_R5(251, 0) / Parameter_array_GC1031_R5(251, 5)
            frmMains.udOVReturn.Value = Parameter_array_GC1031_R5(252, 0) / Parameter_array_GC1031_R5(252, 5)

            frmMains.chUFEnable.CheckState = Parameter_array_GC1031_R5(253, 0)
            frmMains.udUFTrip.Value = Parameter_array_GC1031_R5(254, 0) / Parameter_array_GC1031_R5(254, 5)
            frmMains.udUFReturn.Value = Parameter_array_GC1031_R5(255, 0) / Parameter_array_GC1031_R5(255, 5)

            frmMains.chOFEnable.CheckState = Parameter_array_GC1031_R5(256, 0)
            frmMains.udOFTrip.Value = Parameter_array_GC1031_R5(257, 0) / Parameter_array_GC1031_R5(257, 5)
            frmMains.udOFReturn.Value = Parameter_array_GC1031_R5(258, 0) / Parameter_array_GC1031_R5(258, 5)

            'Engine
            frmEngine.udStartAttempts.Value = Parameter_array_GC1031_R5(259, 0) / Parameter_array_GC1031_R5(259, 5)

            frmEngine.chDisOil.CheckState = Parameter_array_GC1031_R5(260, 0)
            frmEngine.udDisOilTh.Value = Parameter_array_GC1031_R5(261, 0) / Parameter_array_GC1031_R5(261, 5)
            frmEngine.chPresMonStartSwitch.CheckState = Parameter_array_GC1031_R5(262, 0)
            frmEngine.chPresMonStartSensor.CheckState = Parameter_array_GC1031_R5(263, 0)
            frmEngine.chDisOilSwitch.CheckState = Parameter_array_GC1031_R5(264, 0)
            frmEngine.udPresTranTime.Value = Parameter_array_GC1031_R5(265, 0) / Parameter_array_GC1031_R5(265, 5)

            frmEngine.udDisFreq.Value = Parameter_array_GC1031_R5(266, 0) / Parameter_array_GC1031_R5(266, 5)
            frmEngine.udDisSpeed.Value = Parameter_array_GC1031_R5(267, 0) / Parameter_array_GC1031_R5(267, 5)
            ' The speed source is a list position. The tooth count below is scaled like the other
            ' numeric values.
            frmEngine.cbEngineSpeed.SelectedIndex = Parameter_array_GC1031_R5(268, 0)
            frmEngine.udTeeth.Value = Parameter_array_GC1031_R5(269, 0) / Parameter_array_GC1031_R5(269, 5) 'aux

            'Engine protection
            frmEngine.chUSShut.CheckState = Parameter_array_GC1031_R5(270, 0)
            frmEngine.udUSShutTh.Value = Parameter_array_GC1031_R5(271, 0) / Parameter_array_GC1031_R5(271, 5)
            frmEngine.udUSShutDelay.Value = Parameter_array_GC1031_R5(272, 0) / Parameter_array_GC1031_R5(272, 5)

            frmEngine.udOSShutTh.Value = Parameter_array_GC1031_R5(273, 0) / Parameter_array_GC1031_R5(273, 5)
            frmEngine.udOSShutDelay.Value = Parameter_array_GC1031_R5(274, 0) / Parameter_array_GC1031_R5(274, 5)
            frmEngine.udOvrSpdLmit2.Value = Parameter_array_GC1031_R5(275, 0) / Parameter_array_GC1031_R5(275, 5)

            ' Battery limits keep action, threshold and delay in three rows each: low battery at
            ' 276–278, high battery at 279–281.
            frmEngine.cbLowBatAction.SelectedIndex = Parameter_array_GC1031_R5(276, 0) 'battery only
            frmEngine.udLowBatTh.Value = Parameter_array_GC1031_R5(277, 0) / Parameter_array_GC1031_R5(277, 5)
            frmEngine.udLowBatDelay.Value = Parameter_array_GC1031_R5(278, 0) / Parameter_array_GC1031_R5(278, 5)
            frmEngine.cbHighBatAction.SelectedIndex = Parameter_array_GC1031_R5(279, 0) 'battery only
            frmEngine.udHighBatTh.Value = Parameter_array_GC1031_R5(280, 0) / Parameter_array_GC1031_R5(280, 5)
            frmEngine.udHighBatDelay.Value = Parameter_array_GC1031_R5(281, 0) / Parameter_array_GC1031_R5(281, 5)

            'Maintenance & events
            Dim origin As New System.Globalization.DateTimeFormatInfo With {
                .ShortDatePattern = "dd/MM/yyyy",
                .DateSeparator = "/"
            }


            ' The date is built as day/month/year from rows 284, 285 and 286. Stored 5 and 3 give
            ' "5/3/" plus the year, which parses as the fifth of March; numbers without leading
            ' zeros still parse.
            Dim dueDateText = CStr(Parameter_array_GC1031_R5(284, 0)) + "/" + CStr(Parameter_array_GC1031_R5(285, 0)) + "/" + CStr(Parameter_array_GC1031_R5(286, 0))

            frmMaintenance.cbMnanceAction.SelectedIndex = Parameter_array_GC1031_R5(282, 0)  ' maintenance action
            frmMaintenance.udMnanceHrsValue.Value = Parameter_array_GC1031_R5(283, 0) / Parameter_array_GC1031_R5(283, 5)  ' service hours
            ' An impossible combination, such as a stored day of 31 with month 2, makes
            ' Convert.ToDateTime throw. That ends the copy and the function returns False.
            frmMaintenance.dpMnanceSerDueDate.Value = Convert.ToDateTime(dueDateText, origin)

            'GOVERNOR
            'Activation frequencies
            frmGovernor.cbGovActApp.SelectedIndex = Parameter_array_GC1031_R5(287, 0)
            frmGovernor.udActSpeed1.Value = Parameter_array_GC1031_R5(288, 0) / Parameter_array_GC1031_R5(288, 5)
            frmGovernor.cbActDir1.SelectedIndex = Parameter_array_GC1031_R5(289, 0)
            frmGovernor.cbSetSpeedSel1.SelectedIndex = Parameter_array_GC1031_R5(304, 0)

            ' Crank boost here and droop from row 305 below are assigned unscaled, without a
            ' column 5 divisor.
            frmGovernor.udCrankBoost1.Value = Parameter_array_GC1031_R5(290, 0)
            frmGovernor.udInitLowSpdDelay.Value = Parameter_array_GC1031_R5(291, 0) / Parameter_array_GC1031_R5(291, 5)
            frmGovernor.udInitLowSpd.Value = Parameter_array_GC1031_R5(292, 0) / Parameter_array_GC1031_R5(292, 5)
            frmGovernor.udPidTrigSpd.Value = Parameter_array_GC1031_R5(293, 0) / Parameter_array_GC1031_R5(293, 5)

            frmGovernor.udRampUpTime.Value = Parameter_array_GC1031_R5(294, 0) / Parameter_array_GC1031_R5(294, 5)
            frmGovernor.udPIDOnTime.Value = Parameter_array_GC1031_R5(295, 0) / Parameter_array_GC1031_R5(295, 5)
            frmGovernor.chNoLoadPIDGain.CheckState = Parameter_array_GC1031_R5(296, 0)

            ' The three gains are scaled so that fractional values can be stored as integers, e.g.
            ' 125 with a divisor of 100 gives 1.25.
            frmGovernor.udkp.Value = Parameter_array_GC1031_R5(297, 0) / Parameter_array_GC1031_R5(297, 5)
            frmGovernor.udki.Value = Parameter_array_GC1031_R5(298, 0) / Parameter_array_GC1031_R5(298, 5)
            frmGovernor.udkd.Value = Parameter_array_GC1031_R5(299, 0) / Parameter_array_GC1031_R5(299, 5)
            frmGovernor.udCurrHTh.Value = Parameter_array_GC1031_R5(300, 0) / Parameter_array_GC1031_R5(300, 5)
            frmGovernor.udCurrLTh.Value = Parameter_array_GC1031_R5(301, 0) / Parameter_array_GC1031_R5(301, 5)

            ' The cold switch enable and angle come from rows 302 and 303.
            frmGovernor.chColdSwEn.CheckState = Parameter_array_GC1031_R5(302, 0)
            frmGovernor.udColdSwAngle.Value = Parameter_array_GC1031_R5(303, 0) / Parameter_array_GC1031_R5(303, 5)

            ' Row 306 is assigned before row 305.
            frmGovernor.udGenSetSpeed.Value = Parameter_array_GC1031_R5(306, 0) / Parameter_array_GC1031_R5(306, 5)
            frmGovernor.udDroop1.Value = Parameter_array_GC1031_R5(305, 0)

            frmGovernor.udGenPIDKp.Value = Parameter_array_GC1031_R5(307, 0) / Parameter_array_GC1031_R5(307, 5)
            frmGovernor.udGenPIDKi.Value = Parameter_array_GC1031_R5(308, 0) / Parameter_array_GC1031_R5(308, 5)
            frmGovernor.udGenPIDKd.Value = Parameter_array_GC1031_R5(309, 0) / Parameter_array_GC1031_R5(309, 5)

            ' Rows 310 to 314 are all scaled by their own column 5 divisors.
            frmGovernor.udGenDither.Value = Parameter_array_GC1031_R5(310, 0) / Parameter_array_GC1031_R5(310, 5)
            frmGovernor.udGenGSTrigger.Value = Parameter_array_GC1031_R5(311, 0) / Parameter_array_GC1031_R5(311, 5)
            frmGovernor.udGenLoadFact.Value = Parameter_array_GC1031_R5(312, 0) / Parameter_array_GC1031_R5(312, 5)
            frmGovernor.udGenUnloadFact.Value = Parameter_array_GC1031_R5(313, 0) / Parameter_array_GC1031_R5(313, 5)
            frmGovernor.udRunSteps.Value = Parameter_array_GC1031_R5(314, 0) / Parameter_array_GC1031_R5(314, 5)


            'strings
            DigitalInputs.tbDIAName.Text = Aux_Inputs_Strings(0).ToString().TrimEnd()
            DigitalInputs.tbDIBName.Text = Aux_Inputs_Strings(1).ToString().TrimEnd()
            DigitalInputs.tbDICName.Text = Aux_Inputs_Strings(2).ToString().TrimEnd()
            DigitalInputs.tbDIDName.Text = Aux_Inputs_Strings(3).ToString().TrimEnd()
            DigitalInputs.tbDIEName.Text = Aux_Inputs_Strings(4).ToString().TrimEnd()
            InputSensorCalib.tbDIFName.Text = Aux_Inputs_Strings(5).ToString().TrimEnd()
            InputSensorCalib.tbEngTempDIName.Text = Aux_Inputs_Strings(6).ToString().TrimEnd()
            InputSensorCalib.tbDIHName.Text = Aux_Inputs_Strings(7).ToString().TrimEnd()
            InputSensorCalib.tbS4DigitalInputName.Text = Aux_Inputs_Strings(8).ToString().TrimEnd()
            frmModule.tbProfileId.Text = Aux_Inputs_Strings(9).ToString().TrimEnd()



        Catch ex As Exception
            Return False
        End Try
        ' This line is reached only when every assignment and the date parse succeeded.
        Return True
    End Function

End Module
