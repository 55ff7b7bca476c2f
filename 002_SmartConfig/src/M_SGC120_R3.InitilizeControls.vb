' Sets up the shared configuration screens for the SGC120_R3 controller variant, and reports
' success as a Boolean. It first picks a default parameter table from the product's voltage-source
' setting. It then trims, relabels, re-ranges and prefills controls on the module, input, output,
' timer, generator, mains, engine, maintenance and governor forms. Each section follows the same
' pattern: shared helpers in M_Initilization_Controls fill in common lists and defaults, and
' variant-specific assignments come after them. Because of that order, a later assignment replaces
' whatever an earlier helper set on the same property. The forms are changed in place and are not
' rolled back, so a failure partway through leaves the earlier changes applied.
Partial Module M_SGC120_R3
#Region "SGC120_R3 "
    ''' <summary>
    ''' Returns True only when every step inside the Try finishes without throwing. Any exception in
    ''' that block is swallowed and reported as False, so the caller never sees the cause.
    ''' </summary>
    Function InitilizeControlsSGC120_R3()
        ' These two helpers run outside the Try, so an exception from them reaches the caller
        ' instead of turning into a False result.
        M_Initilization_Controls.Outputs1X_R1()
        M_Initilization_Controls.DigitalInputs1X_R1()
        Try


            ' The default table is chosen only while M_GC1X_R1.mantracFlag is False: source 0
            ' selects the non-voltage-source template, and 1 selects the voltage-source template.
            ' Any other source value leaves both the working array and the flag untouched.
            If (frmMain.ProductProperties.VoltageSource.Equals(0) And M_GC1X_R1.mantracFlag.Equals(False)) Then

                '(Assigning the become hiden parameters with new default array)
                Parameter_array_SGC120_R3 = DirectCast(Parameter_array_SGC120_R3_Non_Voltage_source.Clone(), Integer(,))
                ' Setting the flag stops later calls from reloading the template, so edits made to
                ' Parameter_array_SGC120_R3 survive re-initialisation. Clone gives the working
                ' table its own Integer values, so those edits do not reach the template.
                M_GC1X_R1.mantracFlag = True
            ElseIf frmMain.ProductProperties.VoltageSource.Equals(1) And M_GC1X_R1.mantracFlag.Equals(False) Then
                ' Load Default
                Parameter_array_SGC120_R3 = DirectCast(Parameter_array_SGC120_R3_Voltage_source.Clone(), Integer(,))
                M_GC1X_R1.mantracFlag = True
            End If

            ' Removes every child control of lbMain before the rest of the screen is set up, and
            ' shows lblStart.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()

            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.tsUpdateFacProfiles.Visible = True

            'Module 
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            ' These tab pages are taken off the module form before Module1X_R1 runs, so that
            ' helper works on the reduced tab set.
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            M_Initilization_Controls.Module1X_R1()

            M_Initilization_Controls.SetModuleGeneral(myDefinitions.Power_On_Modes_1_2)

            'Module General
            frmModule.pModGen.Location = New System.Drawing.Point(0, 83)
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True

            frmModule.lbDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Enabled = True
            'Language
            frmModule.lblHistogramEn.Text = "Auto-Clear Warning Alarm"
            frmModule.pLanguage.Location = New System.Drawing.Point(0, 93)
            frmModule.pGeneral.Height = 249

            'Module Display 
            M_Initilization_Controls.SetModuleDisp()
            'Module Communication
            M_Initilization_Controls.SetModuleComm(myDefinitions.Communication_Mode)
            'Module Sheduler
            M_Initilization_Controls.SetModuleSheduler()
            ' The scheduler duration minimums are set after SetModuleSheduler, so they replace any
            ' minimum that helper applied.
            frmModule.udSchedDurationMins1.Minimum = 0
            frmModule.udSchedDurationMins2.Minimum = 0
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            frmModule.ttModule1.SetToolTip(frmModule.lblHistogramEn, "If enabled, controller auto clears the 'Warning' type alarm, once the condition for the parameter is healthy again.")

            'Inputs
            'Digital Inputs
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)
            ' The same SGC120_R3 source table feeds both the plain digital inputs and the analog
            ' inputs used as digital inputs, so both offer identical choices.
            M_Initilization_Controls.SetDigitalInputSources(DigitalInputSources_SGC120_R3)
            M_Initilization_Controls.SetAnalogAsDigitalInputSources(DigitalInputSources_SGC120_R3)
            M_Initilization_Controls.SetDigitalInputPolarities()
            M_Initilization_Controls.SetDigitalInputAction(myDefinitions.Warning5)
            M_Initilization_Controls.SetDigitalInputActivation()
            ' A zero minimum allows a delay of 0 on each remaining digital input.
            DigitalInputs.udDIADelay.Minimum = 0
            DigitalInputs.udDIBDelay.Minimum = 0
            DigitalInputs.udDICDelay.Minimum = 0
            DigitalInputs.udDIDDelay.Minimum = 0
            DigitalInputs.udDIEDelay.Minimum = 0

            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            M_Initilization_Controls.SetAnalogInputAsDigitalPolarities()
            M_Initilization_Controls.SetAnalogInputAsDigitalAction(myDefinitions.Warning5)
            M_Initilization_Controls.SetAnalogInputAsDigitalActivation()

            'Analogue Inputs
            ''Digital Inputs
            InputSensorCalib.udEngineTempDIDelay.Minimum = 0
            InputSensorCalib.udDIHDelay.Minimum = 0
            InputSensorCalib.udLOPResistiveDIDelay.Minimum = 0
            InputSensorCalib.udS4DigitalInputDelay.Minimum = 0
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            ' The S4 tab and its panel are relabelled as a general analog input. Its digital use
            ' is named Auxiliary Input I, continuing the F to H lettering above.
            InputSensorCalib.tpS4Sensor.Text = "Analog Input 4"
            InputSensorCalib.lblS4SensorPanelName.Text = "Analog Input 4"
            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input I"
            ''Engine Coolant Temperature
            InputSensorCalib.cbAnalogHwtSource.Items.Remove("Engine Coolant Temperature Sensor")
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, myDefinitions.Sensor_SelectionET_OBROVAN1K)
            ' The shutdown and warning panel, the action combo and the threshold controls are
            ' hidden, and a circuit fault action combo filled from Warning5 is shown. The group
            ' box is then repositioned to y 55.
            InputSensorCalib.pHwtShtWar.Visible = False
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, myDefinitions.Warning5)
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.Panel7.Visible = True
            InputSensorCalib.lbTempAction.Visible = False
            InputSensorCalib.cbTempAction.Visible = False
            InputSensorCalib.lbTempThres.Visible = False
            InputSensorCalib.udTempThres.Visible = False
            InputSensorCalib.lblETThrUnit.Visible = False
            InputSensorCalib.gbEngTemp.Location = New System.Drawing.Point(3, 55)
            ''Lube Oil Pressure
            InputSensorCalib.cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure")
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, myDefinitions.Sensor_Selection4)
            InputSensorCalib.pLOPCktOpen.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.chOilAlarm.Visible = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, myDefinitions.Warning5)
            InputSensorCalib.pFuelPanel.Visible = False
            InputSensorCalib.pLOPShtWar.Visible = False
            InputSensorCalib.gbLop.Location = New System.Drawing.Point(0, 55)
            InputSensorCalib.lbLowAction.Visible = False
            InputSensorCalib.cbLowAction.Visible = False
            InputSensorCalib.lbLowThres.Visible = False
            InputSensorCalib.udLowThres.Visible = False
            InputSensorCalib.lblLopThreshUnit.Visible = False
            ''FLS
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, myDefinitions.Sensor_Selection6)
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            ''FUEL ACTION
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFuelAction, myDefinitions.Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = False

            ''Fuel Sensor Reference
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFlsReference, myDefinitions.Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            ' The theft threshold is labelled as a rate in percent per hour. Tank capacity is
            ' shown, and the consumption sub-panel is hidden.
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False

            ''S4 Sensor
            InputSensorCalib.cbS4SensorSelection.Items.Remove("S4 Sensor (4-20 mA LOP)")
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, myDefinitions.Sensor_Selection32)
            M_Initilization_Controls.SetAnalogSensor4Properties()
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False

            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, myDefinitions.Threshold_Type)
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, myDefinitions.Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.ttIpSenseCalib.SetToolTip(InputSensorCalib.lblS4CircuitFaultAction, "The controller raises warning alarm if an open circuit is detected")
            ' Index 2 requires the Warning5 list to hold at least three items; otherwise an
            ' ArgumentOutOfRangeException ends initialisation with False. The combo is then
            ' disabled, so this choice is fixed for the user.
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = 2
            InputSensorCalib.cbS4CircuitFaultAction.Enabled = False
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"

            ' The threshold type selector and its label are both disabled and hidden, leaving S4
            ' with whatever threshold type the list and helper settle on.
            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False
            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False
            ' AnalogInputs1X_R1 runs after every analog assignment above, so any property it also
            ' sets takes its value instead.
            M_Initilization_Controls.AnalogInputs1X_R1()


            'Outputs
            M_Initilization_Controls.SetOutputs(DigitalOutputSources_SGC120_R3)
            M_Initilization_Controls.SetOutputPFCApplicationSettings()

            'Reduce the height
            frmOutputs.pOutputs.Height = 325

            'Timers
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)

            'Changing DeepSleep to other part
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True

            ' The monitoring panel is set to 507. The second-crank panel is shown at y 123, and
            ' the cranking panel is enlarged to 195 to hold it.
            frmTimers.pMonitoring.Height = 507
            frmTimers.p2xCrank.Location = New System.Drawing.Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            'Increase the height of the panel
            frmTimers.pCranking.Height = 195
            'Calling the cranking functions 
            'Starting function

            M_Initilization_Controls.SetTimerCranking()

            ''Monitoring

            'Calling the Monitoring functions for all supported versions
            M_Initilization_Controls.SetTimerGeneral()

            'Voltage
            M_Initilization_Controls.SetTimerEGGeneral1()
            M_Initilization_Controls.Timers1X_R1()
            ''Timer Defaults 
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udManStartDelay.Maximum = 300
            frmTimers.trManStartDelay.Maximum = 300

            ' The auto start delay may reach 43200, far above the 300 allowed for the mains
            ' transfer and manual start delays.
            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200

            frmTimers.udPageDisplay.Minimum = 0
            frmTimers.trPageDisplay.Minimum = 0

            ' Raising the Minimum to 1 also lifts a current value of 0 up to 1, so the transfer
            ' time can never be zero.
            frmTimers.udTransTime.Minimum = 1
            frmTimers.trTransTime.Minimum = 1

            'Generator
            'Earth Current Monitoring
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            'Configuration
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            ''voltage monitoring
            frmGenerator.pCurrMon.Height = 315
            frmGenerator.pLoadMon.Height = 201
            frmGenerator.pEngCTcorrectn.Visible = False
            ' The load unbalance, overcurrent and overload threshold and delay controls are
            ' enabled, while the FL rate controls are disabled.
            frmGenerator.cbLoadUnbalAction.Enabled = True
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True

            frmGenerator.udOCTh.Enabled = True
            frmGenerator.udOCDelay.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True

            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True

            frmGenerator.udLoadMonTh.Enabled = True
            frmGenerator.udOLDelay.Enabled = True
            frmGenerator.trLoadMonTh.Enabled = True
            frmGenerator.trOLDelay.Enabled = True

            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False

            frmGenerator.pAltConfig.Height = 297
            ' Height change between 1xgen & 111GC to align
            frmGenerator.pAltConfig.Height = 335
            ' The CT calibration factor label and its inputs are disabled, and the CT location
            ' panel is moved down to y 215.
            frmGenerator.pCM.Location = New System.Drawing.Point(1, 82)
            frmGenerator.pCTLocation.Location = New System.Drawing.Point(0, 215)
            frmGenerator.lblCTCalibFac.Enabled = False
            frmGenerator.udCTCalibFac.Enabled = False
            frmGenerator.trCTCalibFac.Enabled = False
            frmGenerator.pCM.Height = 139
            frmGenerator.pEngCTcorrectn.Visible = True
            frmGenerator.pCurrMon.Height = 254
            frmGenerator.pLoadMon.Height = 308
            ' The load unbalance labels and inputs, enabled above, are also made visible here.
            frmGenerator.lbLoadUnbalAction.Visible = True
            frmGenerator.lbLoadUnbalTh.Visible = True
            frmGenerator.lbLoadUnbalDelay.Visible = True
            frmGenerator.lbLoadUnbalThUnit.Visible = True
            frmGenerator.lbLoadUnbalDelayUnit.Visible = True

            frmGenerator.cbLoadUnbalAction.Visible = True
            frmGenerator.udLoadUnbalTh.Visible = True
            frmGenerator.trLoadUnbalTh.Visible = True
            frmGenerator.udLoadUnbalDelay.Visible = True
            frmGenerator.trLoadUnbalDelay.Visible = True

            M_Initilization_Controls.SetGeneratorAlternatorConfig(myDefinitions.No_Of_Poles, myDefinitions.AC_System_1_2, myDefinitions.Warning5)
            M_Initilization_Controls.SetGeneratorVoltageMonitoring()
            M_Initilization_Controls.SetGeneratorFrequencyMonitoring()
            ' Each trackbar holds ten times its up-down value, so 45 pairs with 450 and 47 with
            ' 470. The thresholds keep the order 45 < 47 < 52 < 55: under-frequency shutdown,
            ' under-frequency warning, over-frequency warning, over-frequency shutdown. A value
            ' outside a control's current range throws and ends with False.
            frmGenerator.udUFShutTh.Value = 45
            frmGenerator.trUFShutTh.Value = 450
            frmGenerator.udUFWarTh.Value = 47
            frmGenerator.trUFWarTh.Value = 470
            frmGenerator.udOFShutTh.Value = 55
            frmGenerator.trOFShutTh.Value = 550
            frmGenerator.udOFWarTh.Value = 52
            frmGenerator.trOFWarTh.Value = 520
            ' These generator helpers run after the frequency defaults, so any overlap they set
            ' replaces the values above.
            M_Initilization_Controls.SetGeneratorCurrentMon(myDefinitions.Warning5, myDefinitions.CT_Location)
            M_Initilization_Controls.SetGeneratorLoadMon(myDefinitions.Warning5, myDefinitions.Warning5)
            M_Initilization_Controls.SetGenrEarthCurrMon(myDefinitions.Warning5)
            M_Initilization_Controls.Generator1X_R1()

            ' The mains monitoring tab is removed, and pMainsMon11 is set to 249. Mains
            ' configuration uses the Warning4 action list rather than Warning5.
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 249
            M_Initilization_Controls.SetMainsConfig11Config(myDefinitions.AC_System_1_2, myDefinitions.Warning4)
            M_Initilization_Controls.SetMainsVoltageMonitoring()
            M_Initilization_Controls.SetMainsFrequencyMonitoring()

            ' Mains frequencies use the same tenfold trackbar pairing. Trip points are 45 and 55,
            ' and return points are 47 and 52, which lie inside the trip band.
            frmMains.udUFTrip.Value = 45
            frmMains.trUFTrip.Value = 450
            frmMains.udUFReturn.Value = 47
            frmMains.trUFReturn.Value = 470
            frmMains.udOFTrip.Value = 55
            frmMains.trOFTrip.Value = 550
            frmMains.udOFReturn.Value = 52
            frmMains.trOFReturn.Value = 520
            M_Initilization_Controls.SetMainsApplicationSettings()
            ' All four voltage trip and return units read phase-to-neutral volts.
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"

            ' make enable front gen
            frmEngine.cbEngineSpeed.Enabled = True

            frmEngine.udTeeth.Enabled = True
            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            ' 274 must fit the range these controls have at this moment, because the 0 to 500
            ' range is applied only further down. A smaller maximum would throw here and end with
            ' False.
            frmEngine.udWpointFreq.Value = 274
            frmEngine.trWpointFreq.Value = 274

            'Deselect Battery Charging Alternator
            frmEngine.cbBattCharg.Checked = False

            'Final adjustments
            frmEngine.pSpeedMon.Height = 360
            frmEngine.pUnderOverSpeed.Location = New System.Drawing.Point(0, 151)
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' Both speed actions are set to "Shutdown". The under-speed combo stays enabled but
            ' hidden, and the over-speed combo is disabled.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162
            frmEngine.lbPHTempEn.Text = "Engine Coolant Temperature"
            frmEngine.lbPHTemp.Text = "Engine Coolant Temp Threshold"

            'Change to 0 to 500
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            ' The engine helpers run after the manual engine settings above, so anything they set
            ' on the same controls replaces those values.
            M_Initilization_Controls.SetEngCrankDisconnect()
            M_Initilization_Controls.SetEngSpeedMon(myDefinitions.Engine_Speed_Sense)
            M_Initilization_Controls.SetEngBattMon(myDefinitions.Warning5, myDefinitions.Warning5)
            M_Initilization_Controls.SetEngChrgAlt(myDefinitions.Warning5)
            M_Initilization_Controls.SetEngPreheat()
            M_Initilization_Controls.SetEngMPUApplicationSettings()
            M_Initilization_Controls.Engine1X_R1()

            ' The oil pressure and coolant temperature tabs are removed, and the ECU engine fields
            ' start at their first entries.
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngOilPressure)
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngCoolTemp)
            frmEngine.cbEngNewEngType.Visible = True 'Change to visible.
            ' Setting SelectedIndex to 0 on each ECU combo requires at least one item in it; an
            ' empty list throws and ends with False.
            frmEngine.cbEngNewEngType.SelectedIndex = 0 'change to Default No ECU
            ' The requested speed starts at 500, both addresses at 0, and the communication
            ' failure activation delay at 1.
            frmEngine.udEngNewEngReqSpeed.Value = 500
            frmEngine.udEngNewEngSGCAddress.Value = 0
            frmEngine.udEngNewEngECUAddress.Value = 0
            frmEngine.cbEngNewComFailAct.SelectedIndex = 0
            M_Initilization_Controls.SetDropDownProperties(frmEngine.cbEngNewComFailActiv, myDefinitions.ECU_Comm_Fail_Activation)
            frmEngine.cbEngNewComFailActiv.SelectedIndex = 0
            frmEngine.udEngNewComFailActivDelay.Value = 1
            frmEngine.cbEngNewAmberAct.SelectedIndex = 0
            frmEngine.cbEngNewAmberActiv.SelectedIndex = 0
            frmEngine.udEngNewAmberDelay.Value = 0
            frmEngine.cbEngNewRedAct.SelectedIndex = 0
            frmEngine.cbEngNewRedActiv.SelectedIndex = 0
            frmEngine.udEngNewRedDelay.Value = 0
            frmEngine.cbEngNewMalfunAct.SelectedIndex = 0
            frmEngine.cbEngNewMalfunActiv.SelectedIndex = 0
            frmEngine.udEngNewMalfunDelay.Value = 0
            frmEngine.cbEngNewProtectAct.SelectedIndex = 0
            frmEngine.cbEngNewProtectActiv.SelectedIndex = 0
            frmEngine.udEngNewProtectDelay.Value = 0

            ' All four fuel level alarms start unchecked, with their thresholds disabled. Low
            ' shutdown 2 sits below low warning 3, and high shutdown 27 sits above high warning
            ' 25.
            frmEngine.chEngLowLvlShut.Enabled = True
            frmEngine.chEngLowLvlShut.Checked = False
            frmEngine.udEngLowLvlShutThresh.Enabled = False
            frmEngine.udEngLowLvlShutThresh.Value = 2
            'ENABLE WARNING ALARM LEVEL
            frmEngine.chEngLowLvlWar.Enabled = True
            frmEngine.chEngLowLvlWar.Checked = False
            frmEngine.udEngLowLvlWarThresh.Enabled = False
            frmEngine.udEngLowLvlWarThresh.Value = 3
            'ENABLE HI FUEL SHUTDOWN
            frmEngine.chEngHighLvlShut.Enabled = True
            frmEngine.chEngHighLvlShut.Checked = False
            frmEngine.udEngHighLvlShutThresh.Enabled = False
            frmEngine.udEngHighLvlShutThresh.Value = 27
            'ENABLE HI FUEL WARNING
            frmEngine.chEngHighLvlWar.Enabled = True
            frmEngine.chEngHighLvlWar.Checked = False
            frmEngine.udEngHighLvlWarThresh.Enabled = False
            frmEngine.udEngHighLvlWarThresh.Value = 25
            'CIRCUIT FAULT FAULT ACTION
            frmEngine.cbEngOPFaultAct.SelectedIndex = 0

            frmEngine.cbEngCTempCktFltAct.SelectedIndex = 0

            ''Maintenance
            M_Initilization_Controls.SetMaintenance()
            'change maintenance drop down property to GC1X-1X
            M_Initilization_Controls.SetDropDownProperties(frmMaintenance.cbMnanceAction, myDefinitions.MaintenanceActionGC1X)
            M_Initilization_Controls.Maintenance1X_R1()

            'Remove eco PID  with gear shift
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            ''Remove Gov Gen PID
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)

            'Remove Gain, Eco
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)

            ''Change default Act
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"
            'Hide ECO menu for Standard 10 version

            frmGovernor.lblEcoVarSpeed.Visible = False
            frmGovernor.chEcoVarSpeed.Visible = False
            frmGovernor.lblStepUpRate.Visible = False
            frmGovernor.udStepUpRate.Visible = False
            frmGovernor.lblStepUpRateUnit.Visible = False
            frmGovernor.trStepUpRate.Visible = False

            frmGovernor.udStepDownRate.Visible = False
            frmGovernor.lblStepDownRate.Visible = False
            frmGovernor.lblStepDownRateUnit.Visible = False
            frmGovernor.trStepDownRate.Visible = False
            frmGovernor.lblEcoSetSpeed.Visible = False
            frmGovernor.udEcoSetSpeed.Visible = False
            frmGovernor.lblEcoSetSpeedUnit.Visible = False
            frmGovernor.trEcoSetSpeed.Visible = False
            frmGovernor.lbSetSpeedSel.Visible = False
            frmGovernor.cbSetSpeedSel.Visible = False

            frmGovernor.udDroop.Enabled = False

            frmGovernor.pGenPIDEco.Location = New System.Drawing.Point(0, 36)
            frmGovernor.pGenGains.Height = 393
            frmGovernor.pEngStrtStrtgy.Height = 260
            frmGovernor.pGovEngStrtStrtgy.Location = New System.Drawing.Point(0, 93)

            ' pGen1 is shown and pGeneral hidden, so the generator gain and start-strategy layout
            ' set above is the one displayed.
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False

            ' Both actuator direction combos default to "Anti clockwise".
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
            ' The governor mode list is rebuilt from Gov_Modes_1_2, and its first entry is
            ' selected. An empty array makes Items(0) throw, which ends with False.
            frmGovernor.cbGovMode.Items.Clear()
            frmGovernor.cbGovMode.Items.AddRange(myDefinitions.Gov_Modes_1_2)
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)
            M_Initilization_Controls.SetGovernorGenEgov(myDefinitions.Set_Point_SelectionOBROVAN_1K)
            M_Initilization_Controls.SetGovernorEngEgov()
            ' Index 1 requires at least two actuator application items, and it is set before
            ' SetGovernorApplicationSettings runs.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            M_Initilization_Controls.SetGovernorApplicationSettings()
            M_Initilization_Controls.Governer1X_R1()
            ' The final helpers run last, so any tab hiding or application setting they apply
            ' takes precedence over everything above.
            M_Initilization_Controls.NewTabPagesToBeHidden()
            M_Initilization_Controls.GC1X_application_settings()
            Call Gc1X_TestMode_to_AutoExit()
            ' True is reached only after every step in the Try has completed.
            Return True
        Catch ex As Exception
            ' The exception is discarded, and controls changed before the failure keep their new
            ' state.
            Return False
        End Try
    End Function


#End Region

End Module
