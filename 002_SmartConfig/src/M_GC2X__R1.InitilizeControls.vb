' Adapts the shared configuration forms to one device variant before its settings are edited. It
' clears the main list, then hides, reorders or re-adds tab pages and sets the visibility, enabled
' state, size, position, default text and numeric range of controls on the module, input, output,
' timer, generator, mains, engine and governor forms. Between these direct edits it calls the
' shared Set* helpers, passing the dropdown source lists this variant uses. The steps run in one
' fixed sequence inside a single Try, so an exception stops every later step and leaves the forms
' partly adapted.
Partial Module M_GC2X__R1

#Region "GC2X_R1 Device"
    ''' <summary>
    ''' Returns True only after every step has run; any exception is caught and turned into False,
    ''' so a caller learns only that setup failed, not which step failed or why.
    ''' </summary>
    Function InitilizeControlsGC2X_R1() As Boolean
        Try


            'Shows the ModuleWise Panels
            frmMain.lbMain.Controls.Clear()
            ' The main list's child controls are cleared first, so controls from an earlier device
            ' setup do not stay next to the ones prepared here.
            frmMain.lblStart.Show()

            'Cleans up all tabs related to input,output,timer,generator,mains,engine,governor,protections and HMi tab
            NewTabPagesToBeHidden()


            'I2 - Show I2 file save option 
            frmMain.tsUpdateFacProfiles.Visible = True
            'End I2

            'Add the schedular mode tab
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            ' Removing the page before adding it means the scheduler page appears once and goes to
            ' the end of the tab order, even when this function runs again after it was already
            ' shown.
            frmModule.tcMod.TabPages.Add(frmModule.tpSchedulerMode)

            ' The auto-exercise page is only removed here and is not added back anywhere in this
            ' function.
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            'Hide FuelSaver feature in module tab
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            ' Fixed pixel layout for the general module panel; the heights are set together so the
            ' shortened panels do not overlap.
            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.pGeneral.Height = 279
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153

            ' Deep sleep is made both visible and enabled here; the matching deep sleep timer
            ' controls are enabled further down on the timers form.
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True

            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True

            ' Each module helper gets the value list this variant uses, for example the power-on
            ' modes list for the general settings.
            SetModuleGeneral(Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            SetModuleSheduler()
            SetModuleBTS()
            SetModuleCyclic()

            'Add GSM 
            frmModule.cbCommMode.Items.Add("GSM")

            ' A NumericUpDown raises its current Value to a new Minimum, so a scheduled duration
            ' of 0 or 1 minute becomes 2 here.
            frmModule.udSchedDurationMins1.Minimum = 2
            frmModule.udSchedDurationMins2.Minimum = 2

            'For common and interlocks settings
            SetDigitalInputSources(M_GC2100_R1.Source2_0)
            ' Sources come from the list defined in M_GC2100_R1; polarities, action and activation
            ' are set after the sources, in that order.
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning5)
            SetDigitalInputActivation()


            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            DigitalInputs.tbDI2FName.Text = "Auxiliary Input F"
            DigitalInputs.tbDI2GName.Text = "Auxiliary Input G"
            DigitalInputs.tbDI2HName.Text = "Auxiliary Input H"
            DigitalInputs.tbDI2IName.Text = "Auxiliary Input I"
            ' All nine input delays are capped at 180, and a NumericUpDown lowers any current
            ' Value above a new Maximum down to that Maximum.
            DigitalInputs.udDIADelay.Maximum = 180
            DigitalInputs.udDIBDelay.Maximum = 180
            DigitalInputs.udDICDelay.Maximum = 180
            DigitalInputs.udDIDDelay.Maximum = 180
            DigitalInputs.udDIEDelay.Maximum = 180
            DigitalInputs.udDI2FDelay.Maximum = 180
            DigitalInputs.udDI2GDelay.Maximum = 180
            DigitalInputs.udDI2HDelay.Maximum = 180
            DigitalInputs.udDI2IDelay.Maximum = 180

            'For common and interlocks settings
            SetAnalogAsDigitalInputSources(DigitalInputSources_2X_R1)
            ' Analog inputs used as digital inputs go through the same four-step sequence as the
            ' plain digital inputs, with their own source list.
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning5)
            SetAnalogInputAsDigitalActivation()

            ' The letters do not follow the control order: the engine-temperature input gets L and
            ' the input after it gets K.
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input J"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input L"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input K"
            InputSensorCalib.tbDIMName.Text = "Auxiliary Input M"
            InputSensorCalib.tbDINName.Text = "Auxiliary Input N"
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input O"
            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input P"
            ' These seven delays get the same 180 cap as the digital input delays above.
            InputSensorCalib.udLOPResistiveDIDelay.Maximum = 180
            InputSensorCalib.udEngineTempDIDelay.Maximum = 180
            InputSensorCalib.udDIHDelay.Maximum = 180
            InputSensorCalib.udDIMDelay.Maximum = 180
            InputSensorCalib.udDINDelay.Maximum = 180
            InputSensorCalib.udDIODelay.Maximum = 180
            InputSensorCalib.udS4DigitalInputDelay.Maximum = 180


            'Input configuration
            InputSensorCalib.cbFlsReference.SelectedIndex = 0
            ' The fuel sensor reference panel is shown because its reference dropdown is filled
            ' and defaulted in this block.
            InputSensorCalib.pFuelSenRef.Visible = True

            ' The three pages are removed before LOP is inserted at index 0 and engine temperature
            ' at index 2. Insert positions count only the pages still present, so with remaining
            ' pages [X, Y] the result is [LOP, X, EngTemp, Y]. The radiator monitor page is not
            ' put back.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpEngTempInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(2, InputSensorCalib.tpEngTempInput)
            ' Panel headers and tab captions are set to the same names so the tab and its content
            ' read alike.
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 1"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Analog Input 3"
            InputSensorCalib.tpLOPInput.Text = "Analog Input 1"
            InputSensorCalib.tpEngTempInput.Text = "Analog Input 3"


            ' The first analog tab is selected so the form opens on Analog Input 1.
            InputSensorCalib.tcInputAna.SelectedTab = InputSensorCalib.tpLOPInput

            'Water Tempreture Input 
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection20)
            ' Water temperature: shutdown and warning start unchecked, and the circuit-fault
            ' checkbox is hidden while the action dropdown is shown in its place.
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"

            ' Fuel level: the theft alarm is unchecked here but checked again at the end of this
            ' block, so it finishes checked.
            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection19)
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            InputSensorCalib.chFuelTheftAlarm.Checked = False
            SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            InputSensorCalib.chDispInLitre.Checked = False
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Warning"
            InputSensorCalib.lbFuelWarThresh.Text = "Warning Threshold"
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            ' Fuel is set up by tank capacity; the litre and consumption panels stay hidden.
            InputSensorCalib.pFuelInLtrs.Visible = False
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            InputSensorCalib.chFuelTheftAlarm.Checked = True


            'LOP Resistive input
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection18)
            ' LOP resistive input follows the same pattern: alarms off, and a fault action
            ' dropdown replaces the checkbox.
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"

            'S1 Sensors
            SetDropDownProperties(InputSensorCalib.cbS1SensorSelection, Sensor_Selection30)
            ' For S1 the circuit-fault action dropdown is shown but disabled with index 1
            ' selected, so the user cannot change it. The high threshold is limited to 25–300 and
            ' the low (hysteresis) threshold to 1–100.
            InputSensorCalib.chS1AuxShutdownEnable.Checked = False
            InputSensorCalib.chS1AuxWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS1AuxThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS1AuxCircuitFaultAction, Warning5)
            InputSensorCalib.lblS1SheltThresh2.Text = "Shelter temp hysteresis"
            InputSensorCalib.pS1ShelterCktFaultNot.Visible = True
            InputSensorCalib.pS1ShelterCktFaultAction.Visible = True
            InputSensorCalib.pS1ShelterCktFaultAction.Enabled = False
            InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex = 1
            InputSensorCalib.chS1ShelterNotification.Visible = False
            InputSensorCalib.udS1ShelterHighThreshold.Minimum = 25
            InputSensorCalib.udS1ShelterHighThreshold.Maximum = 300
            InputSensorCalib.udS1ShelterLowThreshold.Minimum = 1
            InputSensorCalib.udS1ShelterLowThreshold.Maximum = 100
            ' Both S1 name boxes get the same text.
            InputSensorCalib.tbS1AuxName.Text = "S1 Sensor"
            InputSensorCalib.tbS1AuxiliaryName.Text = "S1 Sensor"

            'S2 Sensors

            SetDropDownProperties(InputSensorCalib.cbS2SensorSelection, Sensor_Selection16)
            ' S2 shows only its advanced panel; the basic panel is hidden.
            InputSensorCalib.chS2ShutdownEnable.Checked = False
            InputSensorCalib.chS2WarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS2ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS2CircuitFaultAction, Warning5)
            InputSensorCalib.pS2AuxAdvanced.Visible = True
            InputSensorCalib.pS2Basic.Visible = False
            InputSensorCalib.tbS2AuxName.Text = "S2 Sensor"

            'LOP CURRENT input
            SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection27)
            ' The LOP current input uses the controls prefixed S3 for its threshold type and fault
            ' action, and its alarm name is "S3 Sensor".
            InputSensorCalib.chLOPCurShtEn.Checked = False
            InputSensorCalib.chLOPCurWarnEn.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS3ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS3CircuitFaultAction, Warning5)
            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = "S3 Sensor"

            'S4 Sensors
            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection28)
            ' S4 is set up the same way as the other sensors, using the same threshold-type and
            ' Warning5 action lists.
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"

            'output config
            SetOutputs(DigitalOutputSources_2X_R1)
            ' Output A's default source is chosen after SetOutputs has run, so the choice is made
            ' against the list as it stands after that call.
            frmOutputs.cbDOASource.SelectedItem = "Start Relay"
            SetOutputPFCApplicationSettings()

            'hide timer tab heading in timers tab
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            ' The PIU timer page is removed and the module timers panel is shown instead of the
            ' EcoGen panel.
            frmTimers.pEcoGenTimers.Visible = False
            frmTimers.pModuleTimers.Visible = True
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            'Shifted 2xVersion controls
            frmTimers.p2xCrank.Location = New Point(0, 123)
            ' The crank panel is moved to y=123 and the cranking panel is resized to 195 so the
            ' crank panel fits inside it.
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            ' Each NumericUpDown and its track bar get the same limit of 300, so the two controls
            ' of a pair cover the same range.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udAutoStartDelay.Maximum = 300
            frmTimers.trAutoStartDelay.Maximum = 300

            'Cranking
            SetTimerCranking()

            'General Timers
            SetTimerGeneral()

            SetTimerEGGeneral1()
            ' The tab caption and the monitoring label are renamed after SetTimerEGGeneral1 has
            ' run.
            frmTimers.tpTimerGen.Text = "Start/Stop"
            frmTimers.lbMonitoring.Text = "Start/Stop"
            frmTimers.pNoLoadTransfer.Visible = False
            'GC2x_4i
            frmTimers.pAudTim.Location = New Point(0, 60)
            frmTimers.pGenRestOfBasic.Height = 254
            ' The transfer time can no longer be 0; a current value of 0 is raised to 1.
            frmTimers.udTransTime.Minimum = 1
            frmTimers.trTransTime.Minimum = 1

            ' The height is set before centering because the Location below uses it. "/" gives a
            ' Double, which becomes an Integer for Point with banker's rounding. For example, a
            ' 600 x 400 page gives the centre (300, 200), and a 300-wide panel of height 346 lands
            ' at (150, 27). A width of 601 gives 300.5, which rounds to 300.
            frmTimers.pMonitoring.Height = 346
            center_point = New System.Drawing.Point(frmTimers.tpTimerGen.Width / 2, frmTimers.tpTimerGen.Height / 2)
            frmTimers.pMonitoring.Location = New Point(center_point.X - frmTimers.pMonitoring.Width / 2, center_point.Y - frmTimers.pMonitoring.Height / 2)


            'config tab
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            ' The generator config page is removed, and the load-unbalance and overcurrent
            ' controls are enabled so their values can be edited.
            frmGenerator.pEngCTcorrectn.Visible = True
            frmGenerator.cbLoadUnbalAction.Enabled = True
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True
            frmGenerator.udOCTh.Enabled = True
            frmGenerator.udOCDelay.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True

            'in gen cm control
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True
            frmGenerator.udLoadMonTh.Enabled = True
            'Added this delay as it not enabled for GC2X+ .After this change conf file is  updating proper
            frmGenerator.udOLDelay.Enabled = True
            frmGenerator.trLoadMonTh.Enabled = True
            'Added this delay as it not enabled for GC2X+ .After this change conf file is  updating proper
            frmGenerator.trOLDelay.Enabled = True
            ' The full-load rate pair is disabled, unlike the other generator controls enabled
            ' above.
            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False
            'GC2x_4i
            frmGenerator.pAltConfig.Height = 335
            ' Fixed pixel positions and heights keep the CT location panel below the shortened
            ' current-monitor panel.
            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215)

            frmGenerator.pCM.Height = 139
            frmGenerator.pCurrMon.Height = 254
            frmGenerator.pLoadMon.Height = 309

            'GC2X_4I-89
            frmGenerator.lbLoadUnbalAction.Visible = True
            ' Labels and their input controls are made visible together so no value appears
            ' without its caption or unit.
            frmGenerator.lbLoadUnbalTh.Visible = True
            frmGenerator.lbLoadUnbalDelay.Visible = True
            frmGenerator.lbLoadUnbalThUnit.Visible = True
            frmGenerator.lbLoadUnbalDelayUnit.Visible = True

            frmGenerator.cbLoadUnbalAction.Visible = True
            frmGenerator.udLoadUnbalTh.Visible = True
            frmGenerator.trLoadUnbalTh.Visible = True
            frmGenerator.udLoadUnbalDelay.Visible = True
            frmGenerator.trLoadUnbalDelay.Visible = True

            ' Generator helpers get Warning5 as their action list, with Warning5 passed twice for
            ' load monitoring.
            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)
            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()
            SetGeneratorCurrentMon(Warning5, CT_Location)
            SetGeneratorLoadMon(Warning5, Warning5)
            SetGenrEarthCurrMon(Warning5)

            ' The mains monitoring page is removed and the remaining mains panel is set to a
            ' height of 215.
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 215

            ' Mains configuration gets Warning4, not the Warning5 list used elsewhere in this
            ' function.
            SetMainsConfig11Config(AC_System_1_2, Warning4)
            SetMainsVoltageMonitoring()
            SetMainsFrequencyMonitoring()
            frmEngine.cbBattCharg.Checked = False
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' The under-speed action is set to "Shutdown" and stays enabled but hidden, so the
            ' shutdown checkbox shown above is what the user sees.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False

            ' The over-speed action is set to "Shutdown" and its dropdown is disabled, so it
            ' cannot be changed.
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True

            frmEngine.pPreheat.Height = 162
            'Added as it is not limited in GC2X+
            'From NPI_140 change
            frmEngine.udWpointFreq.Minimum = 0
            ' The minimum is set before the maximum on both controls, giving the pair the same
            ' 0–500 range.
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500
            'End

            'Engine Crank Disconnect
            SetEngCrankDisconnect()

            'Speed Monitoring
            SetEngSpeedMon(EngineSpeedSense_GC2X)

            'Battery Voltage Monitoring
            SetEngBattMon(Warning5, Warning5)

            'Charge Alternator Fail
            SetEngChrgAlt(Warning5)
            ' The preheat helper runs after the battery and charge-alternator helpers, each with
            ' its own action list.
            SetEngPreheat()

            SetEngMPUApplicationSettings()
            SetMaintenance()

            ' The engine PID, generator PID and Eco governor pages are removed, so only the
            ' remaining governor pages show.
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)

            ' The actuator direction defaults to anti clockwise; cbActDir1 in the panel shown
            ' below gets the same default.
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"
            ' Eco variable speed, the step rates and the set-speed selection are hidden, each with
            ' its label, unit and track bar.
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

            ' pGen1 replaces pGeneral, and the gains panel is resized to fit its new position.
            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            frmGovernor.pGenGains.Height = 393
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
            frmGovernor.pGen1.Height = 204
            SetDropDownProperties(frmGovernor.cbGoverningModepGen1, Governing_Modes)


            SetGovernorGenEgov(Set_Point_Selection12)
            SetGovernorEngEgov()
            ' The index is set after both governor helpers; if the dropdown has fewer than two
            ' items this throws, which ends setup with False.
            frmGovernor.cbGovActApp.SelectedIndex = 1

            frmGovernor.flpVariableSpeed.Location = New Point(139, 51)
            frmGovernor.flpVariableSpeed.Height = 285
            ' Removing the initial idle time control lets the flow panel move the remaining
            ' controls up to fill its space.
            frmGovernor.flpVariableSpeed.Controls.Remove(frmGovernor.cpInitialIdleTime)

            SetGovernorApplicationSettings()
            Return True
        Catch ex As Exception
            ' The exception is discarded; the False result is the only sign that setup did not
            ' finish.
            Return False
        End Try

    End Function

#End Region

End Module
