' Configures the shared configuration forms for this controller variant in one long straight-line
' sequence. It shows, hides, resizes and repositions controls and tab pages on the main, module,
' input, output, timer, generator, mains, engine, maintenance and governor forms. It fills
' drop-downs through SetDropDownProperties and the Set* helpers, then loads default values. No
' state is passed between steps: each step changes a form instance directly, so every change stays
' on that form afterwards. Within blocks, numeric ranges are set before the values that must fall
' inside them, and panel sizes before positions computed from them.
Partial Module M_SGC421__R2
   Public Function InitilizeControlsSGC421_R2() As Boolean
      ' Any exception jumps to the Catch and makes the function return False. Steps that ran
      ' before the failing one are not undone, so the forms can be left partly configured.
      Try
         '---------------------------------------------------------------------------------
         '1.Init 
         '2.Set 
         '---------------------------------------------------------------------------------
         '1.Init 
         frmMain.lbMain.Controls.Clear()
         frmMain.lblStart.Show()

         NewTabPagesToBeHidden()
         ' Firmware update is hidden for this variant, while factory profile update stays
         ' available.
         frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
         frmMain.tsUpdateFacProfiles.Visible = True

         frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
         ' Removing the scheduler page before adding it back places it last in the tab strip,
         ' wherever it was before, and avoids adding it a second time.
         frmModule.tcMod.TabPages.Add(frmModule.tpSchedulerMode)

         frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
         ' The auto-exercise page is taken out and the night-mode restriction page is added in its
         ' place, at the end of the strip.
         frmModule.tcMod.TabPages.Add(frmModule.tpNightModeRestrict)

         frmModule.lblFuelSaverMode.Visible = False
         frmModule.cbFuelSaverMode.Visible = False
         ' Fuel saver mode is hidden above, so the general module panels are moved up and
         ' shortened to close the gap it leaves.
         frmModule.pModGen.Location = New Point(0, 83)
         frmModule.pGeneral.Height = 279
         frmModule.pModGen.Height = 191
         frmModule.pModGenlampnDeep.Height = 153

         frmModule.lbDeepSleepEn.Visible = True
         frmModule.chDeepSleepEn.Visible = True
         frmModule.lbDeepSleepEn.Enabled = True
         frmModule.chDeepSleepEn.Enabled = True

         frmModule.lblPowerOnMode.Visible = True
         frmModule.cbPowerOnMode.Visible = True
         ' The power-on mode label and combo are made visible before SetModuleGeneral is given the
         ' power-on mode list for this variant.
         SetModuleGeneral(Power_On_Modes_1_2)

         SetModuleDisp()
         SetModuleComm(Communication_Mode)
         SetModuleSheduler()

         SetModuleBTS()
         SetModuleCyclic()
         SetNightMode()

         ' A zero lower bound lets the scheduler durations be set to zero minutes.
         frmModule.udSchedDurationMins1.Minimum = 0
         frmModule.udSchedDurationMins2.Minimum = 0
         frmModule.dtpSchedulerStartTime1.Value = New DateTime(2015, 08, 18, 10, 00, 00)

         ' The four digital-input helpers run in a fixed order: sources, then polarities, then
         ' action (given Warning5), then activation.
         SetDigitalInputSources(DigitalInputSources_SGC4XX_R2)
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
         ' Every digital input delay gets a lower bound of zero, so a delay can be turned off
         ' entirely.
         DigitalInputs.udDIADelay.Minimum = 0
         DigitalInputs.udDIBDelay.Minimum = 0
         DigitalInputs.udDICDelay.Minimum = 0
         DigitalInputs.udDIDDelay.Minimum = 0
         DigitalInputs.udDIEDelay.Minimum = 0
         DigitalInputs.udDI2FDelay.Minimum = 0
         DigitalInputs.udDI2GDelay.Minimum = 0
         DigitalInputs.udDI2HDelay.Minimum = 0
         DigitalInputs.udDI2IDelay.Minimum = 0

         ' The analog inputs used as digital inputs receive the same source list and the same
         ' Warning5 action as the true digital inputs above.
         SetAnalogAsDigitalInputSources(DigitalInputSources_SGC4XX_R2)
         SetAnalogInputAsDigitalPolarities()
         SetAnalogInputAsDigitalAction(Warning5)
         SetAnalogInputAsDigitalActivation()

         InputSensorCalib.tbDIFName.Text = "Auxiliary Input J"
         ' The letters do not follow control order: the engine-temperature input is named L, and
         ' tbDIHName, set on the next line, is named K.
         InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input L"
         InputSensorCalib.tbDIHName.Text = "Auxiliary Input K"
         InputSensorCalib.tbDIMName.Text = "Auxiliary Input M"
         InputSensorCalib.tbDINName.Text = "Auxiliary Input N"
         InputSensorCalib.tbDIOName.Text = "Auxiliary Input O"
         InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input P"
         InputSensorCalib.udLOPResistiveDIDelay.Minimum = 0
         InputSensorCalib.udEngineTempDIDelay.Minimum = 0
         InputSensorCalib.udDIHDelay.Minimum = 0
         InputSensorCalib.udDIMDelay.Minimum = 0
         InputSensorCalib.udDINDelay.Minimum = 0
         InputSensorCalib.udDIODelay.Minimum = 0
         InputSensorCalib.udS4DigitalInputDelay.Minimum = 0

         ' Index 0 is selected here. SetDropDownProperties for this combo runs later in the
         ' sequence.
         InputSensorCalib.cbFlsReference.SelectedIndex = 0
         InputSensorCalib.pFuelSenRef.Visible = True
         InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon) 'The RadMon tabpage must be removed since the new tp is below that
         InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
         InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpEngTempInput)

         ' After the three removals, LOP is inserted at index 0 and engine temperature at index 2.
         ' This leaves one remaining page between them, as long as at least one page is still in
         ' the control. RadMon is not re-added in this method.
         InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
         InputSensorCalib.tcInputAna.TabPages.Insert(2, InputSensorCalib.tpEngTempInput)
         InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 1"
         InputSensorCalib.lblHWTSensorPanelHeader.Text = "Analog Input 3"

         InputSensorCalib.tpLOPInput.Text = "Analog Input 1"
         InputSensorCalib.tpEngTempInput.Text = "Analog Input 3"
         ' Makes the first analog input the page shown when the form opens.
         InputSensorCalib.tcInputAna.SelectedTab = InputSensorCalib.tpLOPInput

         SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_SelectionET_OBROVAN)

         ' The shutdown/warning panel and the temperature threshold controls are hidden, and only
         ' a circuit-fault action drop-down is kept. The group box is moved up to fill the freed
         ' space.
         InputSensorCalib.pHwtShtWar.Visible = False
         InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"
         SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)
         InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
         InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
         InputSensorCalib.Panel7.Visible = True
         InputSensorCalib.lbTempAction.Visible = False
         InputSensorCalib.cbTempAction.Visible = False
         InputSensorCalib.lbTempThres.Visible = False
         InputSensorCalib.udTempThres.Visible = False
         InputSensorCalib.lblETThrUnit.Visible = False
         InputSensorCalib.gbEngTemp.Location = New Point(3, 65)

         SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection19)
         InputSensorCalib.chFlsShutdownEnable.Checked = False
         InputSensorCalib.chFlsWarningEnable.Checked = False
         SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
         ' The theft alarm is cleared here but set to checked again further down. The later
         ' assignment wins, so it ends up checked.
         InputSensorCalib.chFuelTheftAlarm.Checked = False
         SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
         InputSensorCalib.chDispInLitre.Checked = False

         InputSensorCalib.chFuelCktOpenAlarm.Visible = False
         InputSensorCalib.cbFuelAction.Visible = True
         InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
         InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Notification"
         InputSensorCalib.lbFuelWarThresh.Text = "Notification Threshold"
         InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
         InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

         '2xG MR1
         InputSensorCalib.pFuelInLtrs.Visible = False
         InputSensorCalib.subpFuelTankCap.Visible = True
         InputSensorCalib.subpFuelConsumption.Visible = False
         InputSensorCalib.chFuelTheftAlarm.Checked = True
         InputSensorCalib.gbFuellvl.Location = New Point(0, 165)

         ' The resistive LOP input follows the same pattern as engine temperature: a circuit-fault
         ' action combo with Warning5 replaces the alarm checkbox, and the threshold controls are
         ' hidden.
         SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection18)
         InputSensorCalib.pLOPCktOpen.Visible = True
         InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
         InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
         InputSensorCalib.chOilAlarm.Visible = False
         SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)

         InputSensorCalib.pFuelPanel.Visible = False
         InputSensorCalib.pLOPShtWar.Visible = False
         ' The LOP group box moves up to replace the hidden fuel and shutdown/warning panels.
         InputSensorCalib.gbLop.Location = New Point(0, 70)
         InputSensorCalib.lbLowAction.Visible = False
         InputSensorCalib.cbLowAction.Visible = False
         InputSensorCalib.lbLowThres.Visible = False
         InputSensorCalib.udLowThres.Visible = False
         InputSensorCalib.lblLopThreshUnit.Visible = False

         SetDropDownProperties(InputSensorCalib.cbS1SensorSelection, Sensor_Selection30)
         InputSensorCalib.chS1AuxShutdownEnable.Checked = False
         InputSensorCalib.chS1AuxWarningEnable.Checked = False
         SetDropDownProperties(InputSensorCalib.cbS1AuxThresholdType, Threshold_Type)
         SetDropDownProperties(InputSensorCalib.cbS1AuxCircuitFaultAction, Warning5)

         InputSensorCalib.lblS1SheltThresh2.Text = "Shelter Temp Hysteresis"

         InputSensorCalib.pS1ShelterCktFaultNot.Visible = True
         InputSensorCalib.pS1ShelterCktFaultAction.Visible = True
         ' The fault action is fixed to item index 1 and disabled, so the user cannot change it.
         ' This needs at least two items; otherwise the assignment throws and the function returns
         ' False.
         InputSensorCalib.pS1ShelterCktFaultAction.Enabled = False
         InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex = 1
         InputSensorCalib.chS1ShelterNotification.Visible = False
         ' Minimum and Maximum are set before Value because a NumericUpDown throws when Value is
         ' outside its range. For example, 5 lies inside 1–100.
         InputSensorCalib.udS1ShelterHighThreshold.Minimum = 25
         InputSensorCalib.udS1ShelterHighThreshold.Maximum = 300
         InputSensorCalib.udS1ShelterLowThreshold.Minimum = 1
         InputSensorCalib.udS1ShelterLowThreshold.Maximum = 100
         InputSensorCalib.udS1ShelterLowThreshold.Value = 5
         InputSensorCalib.udS1ShelterDGRunDuration.Value = 60

         InputSensorCalib.tbS1AuxName.Text = "S1 Sensor"
         ' The same default name is written to both name boxes of the S1 sensor.
         InputSensorCalib.tbS1AuxiliaryName.Text = "S1 Sensor"


         SetDropDownProperties(InputSensorCalib.cbS2SensorSelection, Sensor_Selection16)
         InputSensorCalib.chS2ShutdownEnable.Checked = False
         InputSensorCalib.chS2WarningEnable.Checked = False
         SetDropDownProperties(InputSensorCalib.cbS2ThresholdType, Threshold_Type)
         SetDropDownProperties(InputSensorCalib.cbS2CircuitFaultAction, Warning5)

         ' S2 shows only its advanced panel, and the basic panel is hidden.
         InputSensorCalib.pS2AuxAdvanced.Visible = True
         InputSensorCalib.pS2Basic.Visible = False
         InputSensorCalib.tbS2AuxName.Text = "S2 Sensor"



         ' S3 is configured through the LOP current controls. It gets the same shutdown, warning,
         ' threshold-type and Warning5 fault-action defaults as S1, S2 and S4.
         SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection39)
         InputSensorCalib.chLOPCurShtEn.Checked = False
         InputSensorCalib.chLOPCurWarnEn.Checked = False
         SetDropDownProperties(InputSensorCalib.cbS3ThresholdType, Threshold_Type)
         SetDropDownProperties(InputSensorCalib.cbS3CircuitFaultAction, Warning5)

         InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Action"
         InputSensorCalib.tbS3AuxSensorAlarmName.Text = "S3 Sensor"


         SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection40)
         InputSensorCalib.chS4ShutdownEnable.Checked = False
         InputSensorCalib.chS4WarningEnable.Checked = False
         SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
         SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)

         InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
         InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
         ' The identical message is also set on the governor's set-speed combo further down, so
         ' the S4 and governor dependency is visible from both forms.
         Dim tooltipText As String = "Sensor S4 will be disabled if governor's 'Set Speed Selection' is set to 'Speed Bias Input(0-5V)'."
         InputSensorCalib.ttIpSenseCalib.SetToolTip(InputSensorCalib.cbS4SensorSelection, tooltipText)


         ' Outputs get this variant's source list before the application-specific output settings
         ' are applied. The panel height is then fixed.
         SetOutputs(DigitalOutputSources_SGC4XX_R2)
         SetOutputPFCApplicationSettings()
         frmOutputs.pOutputs.Height = 361


         ' The PIU timer page and the EcoGen timers are removed, the module timers are shown, and
         ' the deep-sleep timer controls are enabled to match the deep-sleep option enabled on the
         ' module form.
         frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
         frmTimers.pEcoGenTimers.Visible = False
         frmTimers.pModuleTimers.Visible = True
         frmTimers.udDeepSleep.Enabled = True
         frmTimers.trDeepSleep.Enabled = True

         frmTimers.p2xCrank.Location = New Point(0, 123)
         frmTimers.p2xCrank.Visible = True
         frmTimers.pCranking.Height = 195
         ' Each NumericUpDown and its paired TrackBar get the same maximum, so either control can
         ' hold any value the other allows.
         frmTimers.udMainsTrans.Maximum = 300
         frmTimers.trMainsTrans.Maximum = 300
         frmTimers.udAutoStartDelay.Maximum = 300
         frmTimers.trAutoStartDelay.Maximum = 300

         SetTimerCranking()
         SetTimerGeneral()
         SetTimerEGGeneral1()

         ' The general timer tab and its monitoring heading are both retitled "Start/Stop".
         frmTimers.tpTimerGen.Text = "Start/Stop"
         frmTimers.lbMonitoring.Text = "Start/Stop"

         'Remove No Load Transfer panel and Re arrange the controls
         frmTimers.pNoLoadTransfer.Visible = False
         frmTimers.pAudTim.Location = New Point(0, 60)
         frmTimers.pGenRestOfBasic.Height = 254
         ' The transfer time lower bound rises to 1 on both paired controls, while the second
         ' module timer pair may reach 0.
         frmTimers.udTransTime.Minimum = 1
         frmTimers.trTransTime.Minimum = 1
         frmTimers.ud2ModuleTimers.Minimum = 0
         frmTimers.tr2ModuleTimers.Minimum = 0
         ' The height must be final before the centring below, which uses it.
         frmTimers.pMonitoring.Height = 346

         ' The panel is centred in the tab page by subtracting half its size from the page centre.
         ' For example, a 600 by 400 page gives a centre of (300, 200). A 500-wide panel with
         ' height 346 then lands at (50, 27). CInt rounds halves to even, so 300.5 becomes 300.
         center_point = New Point(CInt(frmTimers.tpTimerGen.Width / 2), CInt(frmTimers.tpTimerGen.Height / 2))
         frmTimers.pMonitoring.Location = New Point(CInt(center_point.X - (frmTimers.pMonitoring.Width / 2)), CInt(center_point.Y - (frmTimers.pMonitoring.Height / 2)))
         '-------------------------------------------------
         '2.Set
         frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig) '(GDEL-3378-Visibility DG Model)

         frmGenerator.pEngCTcorrectn.Visible = True

         ' Enables the load-unbalance, overcurrent and overload controls, and disables the FL rate
         ' pair.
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


         ' Height of the alternator configuration panel for this variant's layout.
         frmGenerator.pAltConfig.Height = 370

         '----------Current Location in case of ECO---------------
         frmGenerator.pCM.Location = New Point(1, 82)
         frmGenerator.pCTLocation.Location = New Point(0, 215)
         frmGenerator.lblCTCalibFac.Enabled = False
         frmGenerator.udCTCalibFac.Enabled = False
         frmGenerator.trCTCalibFac.Enabled = False
         frmGenerator.pCM.Height = 139
         '-------------------------------------------------------
         frmGenerator.pCurrMon.Height = 254
         frmGenerator.pLoadMon.Height = 309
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

         ' Passes the pole count list, the AC system list and Warning5 as the default action to
         ' the alternator configuration helper.
         SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)

         ' Each Value assignment must fall inside the range the control already has; otherwise it
         ' throws and the function returns False.
         frmGenerator.udLoadFreq.Value = 45
         frmGenerator.trLoadFreq.Value = 45
         SetGeneratorVoltageMonitoring()
         frmGenerator.udUVWarTh.Value = 90
         frmGenerator.trUVWarTh.Value = 90

         SetGeneratorFrequencyMonitoring()
         ' The defaults keep the thresholds in order: under-frequency shutdown 45 is below its
         ' warning 47, and over-frequency warning 52 is below its shutdown 55.
         frmGenerator.udUFShutTh.Value = 45
         frmGenerator.udUFWarTh.Value = 47
         frmGenerator.udOFShutTh.Value = 55
         frmGenerator.udOFWarTh.Value = 52

         SetGeneratorCurrentMon(Warning5, CT_Location)
         SetGeneratorLoadMon(Warning5, Warning5)
         frmGenerator.udLoadMonTh.Value = 90
         frmGenerator.trLoadMonTh.Value = 90
         ' The earth current panel is hidden, and its tab is reused for fan current monitoring,
         ' with the title and heading renamed.
         frmGenerator.pEarthCurrMon.Visible = False

         frmGenerator.pFanCurrentMon.Visible = True

         frmGenerator.pFanCurrentMon.Height = 254
         frmGenerator.pFanCurrentMon.Location = New Point(152, 87)
         frmGenerator.chFanCurrMonEnable.Visible = False
         frmGenerator.cbFanEarthCurrentMonitoring.Visible = True
         ' Index 0 is selected first, then "Fan Current" is picked by item, and the combo is
         ' disabled so the mode stays fixed.
         frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex = 0
         frmGenerator.cpFanEarthCurrentDelay.Location = New Point(0, 210)
         frmGenerator.cpFanEarthLowCurrentAction.Location = New Point(0, 250)
         frmGenerator.cpFanEarthLowCurrentThreshold.Location = New Point(0, 290)
         frmGenerator.tpEarthCurrMon.Text = "Fan Current Monitoring"
         frmGenerator.lbEarthFanCurrMon.Text = "Fan Current Monitoring"

         frmGenerator.cbFanEarthCurrentMonitoring.SelectedItem = ("Fan Current")
         frmGenerator.cbFanEarthCurrentMonitoring.Enabled = False
         ' The NumericUpDown and TrackBar limits differ by a factor of ten in both pairs: 9.9
         ' against 99, and 0.1 against 1.
         frmGenerator.udFanLowThreshold.Maximum = 9.9D
         frmGenerator.trFanLowThreshold.Maximum = 99
         frmGenerator.udFanHighThreshold.Minimum = 0.1D
         frmGenerator.trFanHighThreshold.Minimum = 1
         SetGenrFanCurrMon(Warning5, Warning5)

         ' The mains monitoring tab is removed, and the remaining mains panel gets a fixed height.
         frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon) '(GDEL-3378-Visibility DG Model)

         frmMains.pMainsMon11.Height = 241

         SetMainsConfig11Config(AC_System_1_2, Warning4)
         SetMainsVoltageMonitoring()
         SetMainsFrequencyMonitoring()
         ' Mains limits follow the same ordering: under-frequency trip 45 is below its return 47,
         ' and over-frequency return 52 is below its trip 55.
         frmMains.udUFTrip.Value = 45
         frmMains.udUFReturn.Value = 47
         frmMains.udOFReturn.Value = 52
         frmMains.udOFTrip.Value = 55




         frmEngine.cbBattCharg.Checked = False
         frmEngine.pEgOvrSpeed.Location = New Point(0, 102)
         frmEngine.lbUSShut.Visible = True
         frmEngine.chUSShut.Visible = True
         ' Under-speed action is preset to Shutdown and then hidden, so the value is kept without
         ' being shown.
         frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
         frmEngine.cbUnderSpdAction.Enabled = True
         frmEngine.cbUnderSpdAction.Visible = False


         frmEngine.lblOverSpdAction.Enabled = False
         ' Over-speed action is fixed to Shutdown and disabled along with its label.
         frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
         frmEngine.cbOverSpdAction.Enabled = False
         frmEngine.lblUnderSpdAction.Enabled = True

         frmEngine.pPreheat.Height = 162
         ' The W point frequency pair gets a 0 to 500 range on both controls.
         frmEngine.udWpointFreq.Minimum = 0
         frmEngine.udWpointFreq.Maximum = 500
         frmEngine.trWpointFreq.Minimum = 0
         frmEngine.trWpointFreq.Maximum = 500

         SetEngCrankDisconnect()
         ' The speed-sense sequence list is applied before the engine speed combo selects its
         ' first entry.
         SetEngSpeedMon(EngineSpeedSense_Seq)
         frmEngine.cbEngineSpeed.SelectedIndex = 0
         SetEngBattMon(Warning5, Warning5)
         SetEngChrgAlt(Warning5)

         SetEngPreheat()
         ' The preheat time defaults to 10 on both paired controls after the preheat helper has
         ' run.
         frmEngine.udPHTime.Value = 10
         frmEngine.trPHTime.Value = 10
         SetEngMPUApplicationSettings()
         frmEngine.lbPHTempEn.Text = "Engine Coolant Temperature"
         frmEngine.lbPHTemp.Text = "Engine Coolant Temp Threshold"

         ' The oil pressure and coolant temperature tabs are removed.
         frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngOilPressure)
         frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngCoolTemp)

         ' Engine control unit defaults: the first entry in each action and activation combo, and
         ' fixed address, target speed and delays.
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
         ' Each level check box starts unchecked with its threshold disabled. The thresholds are
         ' still preset in order: low shutdown 2 below low warning 3, and high warning 25 below
         ' high shutdown 27.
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


         SetMaintenance()

         ' The maintenance action list is applied after SetMaintenance has run.
         SetDropDownProperties(frmMaintenance.cbMnanceAction, MaintenanceActionGC1X)
         ' The engine PID, generator PID and Eco governor tabs are removed. The Eco
         ' variable-speed, step-rate and Eco set-speed controls are hidden below.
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

         ' The set-speed selector on the general panel is hidden. This variant uses the one on
         ' pGen1, where the S4 tooltip is attached.
         frmGovernor.lbSetSpeedSel.Visible = False
         frmGovernor.cbSetSpeedSel.Visible = False
         frmGovernor.udDroop.Enabled = False

         frmGovernor.pGenPIDEco.Location = New Point(0, 36)
         frmGovernor.pGenGains.Height = 393


         ' pGen1 replaces pGeneral. The actuator direction and governing modes are set on pGen1's
         ' own controls.
         frmGovernor.pGen1.Visible = True
         frmGovernor.pGeneral.Visible = False
         frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
         frmGovernor.pGen1.Height = 204
         SetDropDownProperties(frmGovernor.cbGoverningModepGen1, Governing_Modes)

         SetGovernorGenEgov(Set_Point_Selection12)
         Dim govTooltipText As String = "Sensor S4 will be disabled if governor's 'Set Speed Selection' is set to 'Speed Bias Input(0-5V)'."
         frmGovernor.ttGov.SetToolTip(frmGovernor.cbSetSpeedSel1, govTooltipText)
         SetGovernorEngEgov()
         ' Selecting index 1 requires the combo to hold at least two items.
         frmGovernor.cbGovActApp.SelectedIndex = 1
         frmGovernor.flpVariableSpeed.Location = New Point(139, 51)
         frmGovernor.flpVariableSpeed.Height = 285
         ' Removing the initial idle time control from the FlowLayoutPanel makes the panel reflow
         ' the remaining controls up into its place.
         frmGovernor.flpVariableSpeed.Controls.Remove(frmGovernor.cpInitialIdleTime)
         SetGovernorApplicationSettings()

         ' Generator and engine set speeds both default to 1500 after the governor helpers have
         ' run.
         frmGovernor.udGenSetSpeed.Value = 1500
         frmGovernor.udEngSetSpeed.Value = 1500

         ' Reached only when every step above completed without an exception.
         Return True
      Catch ex As Exception
         Return False
      End Try
   End Function

End Module
