' Adapts the shared configuration forms to SGC120_R2 by picking a parameter table from the
' product's voltage source, then walking form by form through the module, digital inputs, sensor
' inputs, outputs, timers, generator, mains, engine, maintenance and governor forms. For each form
' it calls helpers in M_Initilization_Controls to load drop-down lists and common settings. Around
' those calls it removes tab pages, hides or shows panels, moves and resizes them, renames
' captions and narrows numeric ranges. Where one property is assigned twice, the later assignment
' is what the form keeps, so the order of steps decides the final layout.
Imports ATS

Partial Module M_SGC120_R2
#Region "Functions"
#Region "Initialize Controls"
    ''' <summary>
    ''' Has no As clause, so it returns an Object holding True once every step has run, or False as
    ''' soon as any step inside the Try throws; the forms are then left with only the steps before
    ''' the failure applied. The two calls before the Try are not covered, so an exception from them
    ''' reaches the caller instead.
    ''' </summary>
    Public Function InitilizeControlsSGC120_R2()
        M_Initilization_Controls.Outputs1X_R1()
        M_Initilization_Controls.DigitalInputs1X_R1()
        Try
            ' The table is chosen only while quatatraFlag is False, and the flag is then set. Later
            ' calls therefore keep the first table even if VoltageSource has changed. A
            ' VoltageSource other than 0 or 1 leaves both the table and the flag as they were.
            If frmMain.ProductProperties.VoltageSource.Equals(0) And quatatraFlag.Equals(False) Then
                Parameter_array_SGC120_R2 = Parameter_array_SGC120_R2_Non_Voltage_source.Clone
                quatatraFlag = True
            ElseIf frmMain.ProductProperties.VoltageSource.Equals(1) And quatatraFlag.Equals(False) Then
                Parameter_array_SGC120_R2 = Parameter_array_SGC120_R2_Voltage_source.Clone
                quatatraFlag = True
            End If

            'Tool Box
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.tsUpdateFacProfiles.Visible = True

            'MODULE
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            M_Initilization_Controls.Module1X_R1()
            ' The power-on mode list passed here fills the drop-down that is made visible a few
            ' lines further down.
            M_Initilization_Controls.SetModuleGeneral(myDefinitions.Power_On_Modes_1_2)

            frmModule.pModGen.Location = New System.Drawing.Point(0, 83)

            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Enabled = True

            ' The control named lblHistogramEn gets the auto-clear warning caption here and the
            ' matching tooltip further down, so for this model that check box sets warning
            ' auto-clear.
            frmModule.lblHistogramEn.Text = "Auto-Clear Warning Alarm"
            frmModule.pLanguage.Location = New System.Drawing.Point(0, 93)
            frmModule.pGeneral.Height = 249

            M_Initilization_Controls.SetModuleDisp()
            M_Initilization_Controls.SetModuleComm(myDefinitions.Communication_Mode)

            M_Initilization_Controls.SetModuleSheduler()
            ' Lowering Minimum to 0 after SetModuleSheduler lets both schedule durations be set to
            ' zero minutes.
            frmModule.udSchedDurationMins1.Minimum = New Decimal(0)
            frmModule.udSchedDurationMins2.Minimum = New Decimal(0)

            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            frmModule.ttModule1.SetToolTip(frmModule.lblHistogramEn, "If enabled, controller auto clears the 'Warning' type alarm, once the condition for the parameter is healthy again.")

            'Digital Inputs
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            ' The same DigitalInputSources_SGC120_R2 list is passed to both the digital and the
            ' analog-as-digital source setup, so both kinds of input offer the same choices.
            M_Initilization_Controls.SetDigitalInputSources(DigitalInputSources_SGC120_R2)
            M_Initilization_Controls.SetAnalogAsDigitalInputSources(DigitalInputSources_SGC120_R2)
            M_Initilization_Controls.SetDigitalInputPolarities()
            ' myDefinitions.Warning5 is the action list used for almost every alarm drop-down in
            ' this method; the mains configuration below gets Warning4.
            M_Initilization_Controls.SetDigitalInputAction(myDefinitions.Warning5)
            M_Initilization_Controls.SetDigitalInputActivation()
            ' A Minimum of 0 lets each of the five input delays be set with no delay.
            DigitalInputs.udDIADelay.Minimum = New Decimal(0)
            DigitalInputs.udDIBDelay.Minimum = New Decimal(0)
            DigitalInputs.udDICDelay.Minimum = New Decimal(0)
            DigitalInputs.udDIDDelay.Minimum = New Decimal(0)
            DigitalInputs.udDIEDelay.Minimum = New Decimal(0)
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            'Input sensor and calibration
            M_Initilization_Controls.SetAnalogInputAsDigitalPolarities()
            M_Initilization_Controls.SetAnalogInputAsDigitalAction(myDefinitions.Warning5)
            M_Initilization_Controls.SetAnalogInputAsDigitalActivation()

            InputSensorCalib.udEngineTempDIDelay.Minimum = New Decimal(0)
            InputSensorCalib.udDIHDelay.Minimum = New Decimal(0)
            InputSensorCalib.udLOPResistiveDIDelay.Minimum = New Decimal(0)
            InputSensorCalib.udS4DigitalInputDelay.Minimum = New Decimal(0)

            ' Removes the radiator monitor, S1, S2 and LOP current-sensor tabs. The S4 tab stays
            ' and is relabelled "Analog Input 4" below.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)


            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"

            InputSensorCalib.tpS4Sensor.Text = "Analog Input 4"
            InputSensorCalib.lblS4SensorPanelName.Text = "Analog Input 4"
            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input I"

            'coolant temp
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, myDefinitions.Sensor_SelectionET_OBROVAN1K)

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

            ' Moves the temperature group box to y = 55 within its parent, since the panel and
            ' threshold rows above it are hidden.
            InputSensorCalib.gbEngTemp.Location = New System.Drawing.Point(3, 55)

            'LOP sensor
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, myDefinitions.Sensor_Selection4)
            InputSensorCalib.pLOPCktOpen.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.chOilAlarm.Visible = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, myDefinitions.Warning5)

            ' The fuel panel and the LOP shutdown/warning panel are hidden, and the LOP group box
            ' is moved to y = 55.
            InputSensorCalib.pFuelPanel.Visible = False 'added on 25th Sept17
            InputSensorCalib.pLOPShtWar.Visible = False
            InputSensorCalib.gbLop.Location = New System.Drawing.Point(0, 55)
            InputSensorCalib.lbLowAction.Visible = False
            InputSensorCalib.cbLowAction.Visible = False
            InputSensorCalib.lbLowThres.Visible = False
            InputSensorCalib.udLowThres.Visible = False
            InputSensorCalib.lblLopThreshUnit.Visible = False

            'FLS
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, myDefinitions.Sensor_Selection6)

            ' Shutdown, warning and theft alarms for the fuel level sensor start unchecked; the
            ' theft threshold caption is changed to a per-hour percentage.
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFuelAction, myDefinitions.Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFlsReference, myDefinitions.Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible() = True

            ' Tank capacity is shown and fuel consumption hidden, so fuel is entered as a tank
            ' capacity.
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False

            'Sensor 4

            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, myDefinitions.Sensor_Selection32)
            M_Initilization_Controls.SetAnalogSensor4Properties()
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, myDefinitions.Threshold_Type)
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, myDefinitions.Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.ttIpSenseCalib.SetToolTip(InputSensorCalib.lblS4CircuitFaultAction, "The controller raises warning alarm if an open circuit is detected")
            ' SelectedIndex 2 needs the Warning5 list to have at least three entries; with fewer,
            ' the assignment throws and the method returns False. The box is then disabled, so the
            ' user cannot change this action.
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = 2
            InputSensorCalib.cbS4CircuitFaultAction.Enabled = False
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
            ' Threshold type is both disabled and hidden together with its Label143 caption, so S4
            ' has no user-selectable threshold type.
            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False
            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False

            ' The shared analog input setup runs after all sensor-specific lists and captions
            ' above have been applied.
            M_Initilization_Controls.AnalogInputs1X_R1()

            'Outputs
            M_Initilization_Controls.SetOutputs(DigitalOutputSources_SGC120_R2)
            M_Initilization_Controls.SetOutputPFCApplicationSettings()
            ' The output panel height is set after SetOutputs and the PFC application settings.
            frmOutputs.pOutputs.Height = 325

            'Timers
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            frmTimers.pMonitoring.Height = 507
            ' The second-crank panel is placed at y = 123 and shown, and the cranking panel is
            ' made 195 high to hold it.
            frmTimers.p2xCrank.Location = New System.Drawing.Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            M_Initilization_Controls.SetTimerCranking()
            M_Initilization_Controls.SetTimerGeneral()
            M_Initilization_Controls.SetTimerEGGeneral1()
            M_Initilization_Controls.Timers1X_R1()
            ' Each limit is set on both the up-down and its track bar so the pair covers the same
            ' range, here 0 to 300 for mains transfer and both start delays. Lowering a Maximum
            ' below a control's current Value brings that Value down to the new limit.
            frmTimers.udMainsTrans.Maximum = New Decimal(300)
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udManStartDelay.Maximum = New Decimal(300)
            frmTimers.trManStartDelay.Maximum = 300
            frmTimers.udAutoStartDelay.Maximum = New Decimal(300)
            frmTimers.trAutoStartDelay.Maximum = 300
            frmTimers.udPageDisplay.Minimum = New Decimal(0)
            frmTimers.trPageDisplay.Minimum = 0
            ' Transfer time starts at 1 while page display may be 0.
            frmTimers.udTransTime.Minimum = New Decimal(1)
            frmTimers.trTransTime.Minimum = 1


            'Generator
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            ' pCurrMon, pLoadMon, pEngCTcorrectn and pAltConfig are each assigned again further
            ' down. The values that remain are heights 254, 308 and 335, and pEngCTcorrectn
            ' visible.
            frmGenerator.pCurrMon.Height = 315
            frmGenerator.pLoadMon.Height = 201
            frmGenerator.pEngCTcorrectn.Visible = False
            ' Load unbalance, over-current and overload threshold and delay controls are all
            ' enabled, and the load unbalance row is made visible below.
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

            ' The full-load rate controls are disabled.
            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False
            frmGenerator.pAltConfig.Height = 297

            frmGenerator.pAltConfig.Height = 335
            frmGenerator.pCM.Location = New System.Drawing.Point(1, 82)
            frmGenerator.pCTLocation.Location = New System.Drawing.Point(0, 215)
            ' The CT calibration factor label, up-down and track bar are disabled, so that factor
            ' cannot be edited for this model.
            frmGenerator.lblCTCalibFac.Enabled = False
            frmGenerator.udCTCalibFac.Enabled = False
            frmGenerator.trCTCalibFac.Enabled = False
            frmGenerator.pCM.Height = 139
            frmGenerator.pEngCTcorrectn.Visible = True
            frmGenerator.pCurrMon.Height = 254
            frmGenerator.pLoadMon.Height = 308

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
            ' Alternator, voltage, frequency, current, load and earth-current helpers run after
            ' the panel geometry above, all with Warning5 as their action list.
            M_Initilization_Controls.SetGeneratorAlternatorConfig(myDefinitions.No_Of_Poles, myDefinitions.AC_System_1_2, myDefinitions.Warning5)
            M_Initilization_Controls.SetGeneratorVoltageMonitoring()
            M_Initilization_Controls.SetGeneratorFrequencyMonitoring()
            M_Initilization_Controls.SetGeneratorCurrentMon(myDefinitions.Warning5, myDefinitions.CT_Location)
            M_Initilization_Controls.SetGeneratorLoadMon(myDefinitions.Warning5, myDefinitions.Warning5)
            M_Initilization_Controls.SetGenrEarthCurrMon(myDefinitions.Warning5)
            M_Initilization_Controls.Generator1X_R1()

            'Mains
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 249
            M_Initilization_Controls.SetMainsConfig11Config(myDefinitions.AC_System_1_2, myDefinitions.Warning4)
            M_Initilization_Controls.SetMainsVoltageMonitoring()
            M_Initilization_Controls.SetMainsFrequencyMonitoring()
            M_Initilization_Controls.SetMainsApplicationSettings()
            ' All four under- and over-voltage trip and return units are captioned
            ' phase-to-neutral.
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"

            'ENGINE
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.udTeeth.Enabled = True
            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            ' Value 274 is assigned while the up-down and track bar still have their earlier
            ' range; Value throws if 274 is outside it, which ends the method with False. The
            ' range is widened to 0 to 500 only further down.
            frmEngine.udWpointFreq.Value = 274
            frmEngine.trWpointFreq.Value = 274
            frmEngine.cbBattCharg.Checked = False
            frmEngine.pSpeedMon.Height = 360
            frmEngine.pUnderOverSpeed.Location = New System.Drawing.Point(0, 151)
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True

            ' Both speed actions are fixed to "Shutdown". The under-speed drop-down is hidden and
            ' chUSShut shown in its place, while the over-speed drop-down stays visible but
            ' disabled.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True

            frmEngine.pPreheat.Height = 162

            ' Preheat captions refer to engine coolant temperature.
            frmEngine.lbPHTempEn.Text = "Engine Coolant Temperature"
            frmEngine.lbPHTemp.Text = "Engine Coolant Temp Threshold"

            frmEngine.udWpointFreq.Minimum = New Decimal(0)
            frmEngine.udWpointFreq.Maximum = New Decimal(500)
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            ' The engine helpers run after the W-point range is widened to 0 to 500.
            M_Initilization_Controls.SetEngCrankDisconnect()
            M_Initilization_Controls.SetEngSpeedMon(myDefinitions.Engine_Speed_Sense)
            M_Initilization_Controls.SetEngBattMon(myDefinitions.Warning5, myDefinitions.Warning5)
            M_Initilization_Controls.SetEngChrgAlt(myDefinitions.Warning5)
            M_Initilization_Controls.SetEngPreheat()
            M_Initilization_Controls.SetEngMPUApplicationSettings()
            M_Initilization_Controls.Engine1X_R1()

            ' The oil pressure and coolant temperature tabs are removed after Engine1X_R1, so
            ' these removals are applied after that helper.
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngOilPressure)
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngCoolTemp)

            ' Sets the engine control unit defaults: type index 0, source address 1, target speed
            ' 500, and index 0 for every communication, amber, red, malfunction and protection
            ' action and activation. Each SelectedIndex of 0 needs its drop-down to hold at least
            ' one item.
            frmEngine.pEngContrlUnit.Visible = True
            frmEngine.cbEngType.Visible = True
            frmEngine.cbEngType.SelectedIndex = 0
            frmEngine.udEngSourceAddress.Value = 1
            frmEngine.udEngTargetSpeed.Value = 500
            frmEngine.cbEngCommAct.SelectedIndex = 0
            frmEngine.cbEngCommActiv.SelectedIndex = 0
            frmEngine.udEngCommActivDelay.Value = 1
            frmEngine.cbEngAmberAction.SelectedIndex = 0
            frmEngine.cbEngAmberActiv.SelectedIndex = 0
            frmEngine.udEngAmberActivDelay.Value = 0
            frmEngine.cbEngRedAction.SelectedIndex = 0
            frmEngine.cbEngRedActiv.SelectedIndex = 0
            frmEngine.udEngRedActivDelay.Value = 0
            frmEngine.cbEngMalfunAction.SelectedIndex = 0
            frmEngine.cbEngMalfunActiv.SelectedIndex = 0
            frmEngine.udEngMalfunActivDelay.Value = 0
            frmEngine.cbEngProAction.SelectedIndex = 0
            frmEngine.cbEngProActiv.SelectedIndex = 0
            frmEngine.udEngProActivDelay.Value = 0
            ' Level alarms start unchecked with their threshold boxes disabled. The defaults rise
            ' in order: low shutdown 2, low warning 3, high warning 25 and high shutdown 27.
            frmEngine.chEngLowLvlShut.Enabled = True
            frmEngine.chEngLowLvlShut.Checked = False
            frmEngine.udEngLowLvlShutThresh.Enabled = False
            frmEngine.udEngLowLvlShutThresh.Value = 2
            frmEngine.chEngLowLvlWar.Enabled = True
            frmEngine.chEngLowLvlWar.Checked = False
            frmEngine.udEngLowLvlWarThresh.Enabled = False
            frmEngine.udEngLowLvlWarThresh.Value = 3
            frmEngine.chEngHighLvlShut.Enabled = True
            frmEngine.chEngHighLvlShut.Checked = False
            frmEngine.udEngHighLvlShutThresh.Enabled = False
            frmEngine.udEngHighLvlShutThresh.Value = 27
            frmEngine.chEngHighLvlWar.Enabled = True
            frmEngine.chEngHighLvlWar.Checked = False
            frmEngine.udEngHighLvlWarThresh.Enabled = False
            frmEngine.udEngHighLvlWarThresh.Value = 25
            frmEngine.cbEngOPFaultAct.SelectedIndex = 0
            frmEngine.cbEngCTempCktFltAct.SelectedIndex = 0

            'Maintenance
            M_Initilization_Controls.SetMaintenance()
            ' cbMnanceAction is given the MaintenanceActionGC1X list after SetMaintenance and
            ' before Maintenance1X_R1.
            M_Initilization_Controls.SetDropDownProperties(frmMaintenance.cbMnanceAction, myDefinitions.MaintenanceActionGC1X)
            M_Initilization_Controls.Maintenance1X_R1()

            'Governer
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)

            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"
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

            ' The generator eco panel is moved to y = 36, and the gain and start-strategy panels
            ' are resized and placed to match.
            frmGovernor.pGenPIDEco.Location = New System.Drawing.Point(0, 36)

            frmGovernor.pGenGains.Height = 393
            frmGovernor.pEngStrtStrtgy.Height = 260
            frmGovernor.pGovEngStrtStrtgy.Location = New System.Drawing.Point(0, 93)

            ' pGen1 is shown in place of pGeneral, and both actuator direction boxes are set to
            ' "Anti clockwise".
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
            ' The governor mode list is rebuilt from Gov_Modes_1_2 and its first entry selected.
            ' An empty list makes Items.Item(0) throw, and the method returns False.
            frmGovernor.cbGovMode.Items.Clear()
            frmGovernor.cbGovMode.Items.AddRange(myDefinitions.Gov_Modes_1_2)
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items.Item(0)
            M_Initilization_Controls.SetGovernorGenEgov(myDefinitions.Set_Point_SelectionOBROVAN_1K)
            M_Initilization_Controls.SetGovernorEngEgov()
            ' Index 1 needs at least two application entries in cbGovActApp.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            M_Initilization_Controls.SetGovernorApplicationSettings()
            M_Initilization_Controls.Governer1X_R1()

            ' Tab hiding and the GC1X application settings run after every form has been set up,
            ' so they act on the final set of tab pages.
            M_Initilization_Controls.NewTabPagesToBeHidden()
            M_Initilization_Controls.GC1X_application_settings()

            ' The test-mode auto-exit setup is the last step before True is returned.
            Call Gc1X_TestMode_to_AutoExit()

            Return True
        Catch ex As Exception
            ' Any exception from the steps above is caught here, with no message to the user.
            Return False
        End Try
    End Function
#End Region

#End Region
End Module
