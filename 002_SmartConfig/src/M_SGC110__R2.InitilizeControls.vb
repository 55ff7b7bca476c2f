' Prepares the shared configuration forms for the SGC110 R2 controller in one pass over their
' default instances. It first strips tab pages that this variant does not use from each form. It
' then fills drop-downs through the common Set* helpers, using this variant's option arrays, and
' sets captions, value ranges, layout positions and default values. Last, it runs the per-area
' *1X_R1 routines and the GC1X application settings. Order matters: when two steps assign the same
' property, the later one stands. The result is True when every step finishes and False as soon as
' any step throws, which leaves the forms partly configured.
Partial Module M_SGC110__R2

    ''' <summary>
    ''' Declared without an As clause, so its return type is Object holding a Boolean. Any exception
    ''' skips all remaining steps and yields False, so callers must check the result rather than
    ''' assume the forms are ready.
    ''' </summary>
    Public Function InitilizeControlsSGC110_R2()
        Try

            '---- InitilizeControlsSGC110_R2 ----
            frmMain.lbMain.Controls.Clear()

            'Clearing Labels/show buttons
            frmMain.lblStart.Show()

            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.tsUpdateFacProfiles.Visible = True


            'removing IOM tabs
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)

            ' Removing a page only detaches it from the TabControl; the page object and its
            ' controls stay on the form and can still be read or re-added by other variant setups.
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpNightModeRestrict)

            '---- InitilizeControlsSGC110_R2 ----
            Module1X_R1()

            ' The shared module setup runs before the panel moves and visibility changes below, so
            ' those layout tweaks are applied on top of whatever the helper builds.
            Call SetModuleGeneral(Power_On_Modes_1_2)

            ' Fixed pixel positions and heights throughout this routine pack the remaining panels
            ' together once the unused controls are hidden or their tabs removed.
            frmModule.pModGen.Location = New Point(0, 83)

            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True

            '09-11-2016
            frmModule.lbDeepSleepEn.Visible = True
            ' Deep sleep is made both visible and enabled here. The matching timer controls,
            ' udDeepSleep and trDeepSleep, are enabled later in the timers section.
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Enabled = True
            '01-05-2016
            frmModule.lblHistogramEn.Enabled = True
            ' Only the caption changes: the checkbox keeps the chHistogramEn name, so any code
            ' reading or writing it by name still uses that control for the auto-clear setting.
            frmModule.lblHistogramEn.Text = "Auto-Clear Warning Alarm"
            frmModule.chHistogramEn.Enabled = True
            '10-05-2016
            frmModule.lbLanguage.Enabled = True
            frmModule.cbLanguage.Enabled = True
            ' The language panel is moved up to y = 93 and pGeneral shrunk to 252 so the general
            ' page has no gap where hidden rows would have been.
            frmModule.pLanguage.Location = New Point(0, 93)
            frmModule.pGeneral.Height = 252

            ''------Communication Page-----------
            Call SetModuleDisp()

            ' The communication helper receives this variant's Communication_Mode list; the
            ' display and scheduler helpers on either side take no variant arguments.
            Call SetModuleComm(Communication_Mode)

            Call SetModuleSheduler()

            'Added on 23-11-17 for ID.0005276
            frmModule.lblFuelSaverMode.Visible = False
            ' Fuel saver mode is hidden after SetModuleSheduler has run, so it stays hidden even
            ' if that helper shows it.
            frmModule.cbFuelSaverMode.Visible = False
            '23-11-17

            'Removing the DIs tabs
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)

            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)

            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)

            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)


            ' The same source list feeds both the plain digital inputs and the analog-as-digital
            ' inputs, so both groups offer identical source choices.
            Call SetDigitalInputSources(DigitalInputSources_SGC110_R2)
            Call SetAnalogAsDigitalInputSources(DigitalInputSources_SGC110_R2)

            Call SetDigitalInputPolarities()
            Call SetDigitalInputAction(Warning5)
            Call SetDigitalInputActivation()
            ' Default names are written directly to the text boxes after the helper calls, so they
            ' replace any text those helpers may have set.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            ' Lowering Minimum to 0 widens each delay range so a zero delay can be entered; a
            ' Value already inside the old range is unaffected.
            DigitalInputs.udDIADelay.Minimum = 0
            DigitalInputs.udDIBDelay.Minimum = 0
            DigitalInputs.udDICDelay.Minimum = 0
            DigitalInputs.udDIDDelay.Minimum = 0
            DigitalInputs.udDIEDelay.Minimum = 0

            Call SetAnalogInputAsDigitalPolarities()
            Call SetAnalogInputAsDigitalAction(Warning5)
            Call SetAnalogInputAsDigitalActivation()

            'Setting the min value of delay numericupdown to 0
            InputSensorCalib.udEngineTempDIDelay.Minimum = 0
            ' Analog channels used as digital inputs get the same zero-minimum delay range as the
            ' five digital inputs above.
            InputSensorCalib.udDIHDelay.Minimum = 0
            InputSensorCalib.udLOPResistiveDIDelay.Minimum = 0

            'removing S1 and S2 sensor tab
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

            ' For engine temperature the circuit-fault checkbox is swapped for an action drop-down
            ' filled with Warning5. The threshold action and value rows are hidden, and the group
            ' box moves to y = 55 to close the gap.
            Call SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_SelectionET_OBROVAN1K)
            InputSensorCalib.pHwtShtWar.Visible = False
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"
            Call SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.Panel7.Visible = True
            InputSensorCalib.lbTempAction.Visible = False
            InputSensorCalib.cbTempAction.Visible = False
            InputSensorCalib.lbTempThres.Visible = False
            InputSensorCalib.udTempThres.Visible = False
            InputSensorCalib.lblETThrUnit.Visible = False
            InputSensorCalib.gbEngTemp.Location = New Point(3, 55)

            ' The lube-oil resistive sensor follows the same pattern as engine temperature: a
            ' circuit-fault action drop-down replaces the chOilAlarm checkbox, threshold rows are
            ' hidden, and gbLop moves to y = 55.
            Call SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)
            InputSensorCalib.pLOPCktOpen.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.chOilAlarm.Visible = False
            Call SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)
            InputSensorCalib.pFuelPanel.Visible = False
            InputSensorCalib.pLOPShtWar.Visible = False
            InputSensorCalib.gbLop.Location = New Point(0, 55)
            InputSensorCalib.lbLowAction.Visible = False
            InputSensorCalib.cbLowAction.Visible = False
            InputSensorCalib.lbLowThres.Visible = False
            InputSensorCalib.udLowThres.Visible = False
            InputSensorCalib.lblLopThreshUnit.Visible = False
            ' Fuel level starts with shutdown, warning and theft alarms unchecked. The
            ' circuit-open checkbox is hidden while the reference selector panel stays visible.
            ' The theft threshold is captioned in percent per hour, and the tank-capacity
            ' sub-panel is shown in place of the consumption one.
            Call SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection6)
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            Call SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = False
            Call SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            ' The sensor-selection list is set before SetAnalogSensor4Properties runs, so that
            ' helper sees a filled drop-down for analog input 4.
            Call SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection32)
            Call SetAnalogSensor4Properties()
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            Call SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
            Call SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
            ' The threshold-type drop-down is filled above but then disabled and hidden together
            ' with its label, so users cannot change its selection.
            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False
            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False

            '---- InitilizeControlsSGC110_R2 ----
            Call SetOutputs(DigitalOutputSources_SGC110_R2)

            ' Outputs are built from this variant's output source list before the PFC application
            ' settings are applied to the same form.
            Call SetOutputPFCApplicationSettings()

            '---- InitilizeControlsSGC110_R2 ----

            'removing pui and eco gen tabs
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)

            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True

            '---- InitilizeControlsSGC110_R2 ----
            frmTimers.pMonitoring.Height = 507
            ' The double-crank panel is placed at y = 123 inside pCranking, and pCranking is sized
            ' to 195 so the panel fits.
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195

            ' The shared 1X timer routine runs before the cranking, general and shutdown timer
            ' helpers, so those helpers apply their settings on top of its results.
            Call Timers1X_R1()

            Call SetTimerCranking()
            Call SetTimerGeneral()
            'call for shutdown of gen
            Call SetTimerEGGeneral1()

            'Added on 09-11-17 for M-BTS
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udManStartDelay.Maximum = 300
            frmTimers.trManStartDelay.Maximum = 300
            frmTimers.udAutoStartDelay.Maximum = 300
            frmTimers.trAutoStartDelay.Maximum = 300
            '09-11-17
            '21-04-2016
            frmTimers.udTransTime.Minimum = 1
            ' A transition time of zero cannot be entered, while the page display time below may
            ' be zero.
            frmTimers.trTransTime.Minimum = 1
            '03-05-2016
            frmTimers.udPageDisplay.Minimum = 0
            frmTimers.trPageDisplay.Minimum = 0

            'removing leart sense tab
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            ' These first heights are replaced further down (pCurrMon becomes 254, pLoadMon
            ' becomes 374), and pEngCTcorrectn ends up visible, because the later assignments win.
            frmGenerator.pCurrMon.Height = 315
            frmGenerator.pLoadMon.Height = 201
            frmGenerator.pEngCTcorrectn.Visible = False
            frmGenerator.cbLoadUnbalAction.Enabled = True
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True
            frmGenerator.udOCTh.Enabled = True
            frmGenerator.udOCDelay.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True
            ' These four load-unbalance controls were already enabled a few lines up; the repeat
            ' leaves their state unchanged.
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

            ' pAltConfig ends at height 335, since the next assignment replaces 297.
            frmGenerator.pAltConfig.Height = 297

            frmGenerator.pAltConfig.Height = 335
            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215)
            frmGenerator.lblCTCalibFac.Enabled = False
            frmGenerator.udCTCalibFac.Enabled = False
            frmGenerator.trCTCalibFac.Enabled = False
            frmGenerator.pCM.Height = 139
            ' The CT calibration factor row is disabled while the engine CT correction panel is
            ' shown.
            frmGenerator.pEngCTcorrectn.Visible = True

            frmGenerator.pCurrMon.Height = 254
            frmGenerator.pLoadMon.Height = 374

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

            ' The alternator, current, load and earth-current helpers all receive Warning5 as
            ' their action list. The earth-current helper is still called even though its tab was
            ' removed above.
            Call SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)
            Call SetGeneratorVoltageMonitoring()
            Call SetGeneratorFrequencyMonitoring()
            Call SetGeneratorCurrentMon(Warning5, CT_Location)
            Call SetGeneratorLoadMon(Warning5, Warning5)
            Call SetGenrEarthCurrMon(Warning5)

            ' With the general mains monitoring tab removed, settings go through pMainsMon11 and
            ' the 11-series config helper, which takes Warning4 rather than Warning5.
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 249
            Call SetMainsConfig11Config(AC_System_1_2, Warning4)
            Call SetMainsVoltageMonitoring()
            Call SetMainsFrequencyMonitoring()
            Call SetMainsApplicationSettings()

            ' All four under- and over-voltage trip and return units are captioned
            ' phase-to-neutral volts.
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"

            ' The speed-source caption stays enabled while the speed drop-down, teeth count and
            ' W-point frequency are disabled, so users cannot edit those fields.
            frmEngine.lbEngineSpeed.Enabled = True
            frmEngine.lblWpointFreq.Enabled = False
            frmEngine.cbEngineSpeed.Enabled = False
            frmEngine.udTeeth.Enabled = False
            frmEngine.udWpointFreq.Enabled = False
            frmEngine.lbTeeth.Enabled = False

            frmEngine.cbBattCharg.Checked = False

            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pUnderOverSpeed.Location = New Point(3, 148)
            frmEngine.pSpeedMon.Height = 361
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' The under-speed action is set to Shutdown and then hidden; the over-speed action is
            ' set to Shutdown and disabled. The chosen value stays on the control even though
            ' users cannot change it. This assumes the item lists already contain the "Shutdown"
            ' string.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            ' These layout values are set before SetEngSpeedMon and SetEngPreheat run, and the
            ' preheat captions are rewritten only after SetEngPreheat, so those captions replace
            ' anything the helper sets.
            frmEngine.pPreheat.Height = 162

            Call SetEngCrankDisconnect()
            Call SetEngSpeedMon(Engine_Speed_Sense1_2)
            Call SetEngBattMon(Warning5, Warning5)

            Call SetEngChrgAlt(Warning5)
            Call SetEngPreheat()
            frmEngine.lbPHTempEn.Text = "Engine Coolant Temperature"
            frmEngine.lbPHTemp.Text = "Engine Coolant Temp Threshold"

            'removing tab's from engine
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngOilPressure)
            ' Oil pressure and coolant temperature tabs are removed from the engine form.
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngCoolTemp)

            '24-03-2016
            frmEngine.pEngContrlUnit.Visible = True
            frmEngine.cbEngType.Visible = True
            ' Setting SelectedIndex to 0 throws if the drop-down has no items, which would end the
            ' routine with False; the same holds for every SelectedIndex = 0 below.
            frmEngine.cbEngType.SelectedIndex = 0
            ' Assigning a NumericUpDown Value outside its Minimum–Maximum range throws, so these
            ' defaults depend on ranges that contain them.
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
            frmEngine.chEngLowLvlShut.Enabled = True
            frmEngine.chEngLowLvlShut.Checked = False
            frmEngine.udEngLowLvlShutThresh.Enabled = False
            ' Each level check starts unchecked with its threshold disabled. The defaults are
            ' ordered 2 (low shutdown) < 3 (low warning) and 25 (high warning) < 27 (high
            ' shutdown).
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
            '---- InitilizeControlsSGC110_R2 ----
            Call SetMaintenance()
            ' The maintenance action list is filled after SetMaintenance, so MaintenanceActionGC1X
            ' replaces any items that helper placed in cbMnanceAction.
            Call SetDropDownProperties(frmMaintenance.cbMnanceAction, MaintenanceActionGC1X)
            '---- InitilizeControlsSGC110_R2 ----

            '--------Removing governer tab's-----
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            ' The engine PID, generator PID and eco tabs are removed, and the eco speed controls
            ' on the remaining pages are hidden.
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco) 'added on 18-09-2017
            '20-05-2016
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"
            '23-12-2016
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
            ' Droop is disabled. pGen1 is shown in place of pGeneral, and both actuator-direction
            ' drop-downs (cbActDir and cbActDir1) are set to "Anti clockwise".
            frmGovernor.udDroop.Enabled = False
            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            frmGovernor.pGenGains.Height = 393
            frmGovernor.pEngStrtStrtgy.Height = 260
            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 93)
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"

            ' The items are cleared before adding so modes from an earlier setup do not pile up.
            ' Reading Items.Item(0) throws if Gov_Modes_1_2 is empty, which would return False.
            frmGovernor.cbGovMode.Items.Clear()
            frmGovernor.cbGovMode.Items.AddRange(Gov_Modes_1_2)
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items.Item(0)
            Call SetGovernorGenEgov(Set_Point_Selection12)
            Call SetGovernorEngEgov()

            ' Index 1 is chosen before SetGovernorApplicationSettings runs, so that helper sees
            ' this selection.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            Call SetGovernorApplicationSettings()

            Call AnalogInputs1X_R1()

            '---- InitilizeControlsSGC110_R2 ----
            frmOutputs.pOutputs.Height = 325
            ' The shared 1X routines run after all the explicit settings above, so anything they
            ' assign to the same controls replaces the values set in this routine.
            Call Generator1X_R1()
            Call Maintenance1X_R1()
            Call Governer1X_R1()
            Call Engine1X_R1()

            Call GC1X_application_settings()

            ' The test-mode-to-auto-exit setup for this variant runs after the GC1X application
            ' settings.
            Call SGC110_R2_TestMode_to_AutoExit()

            ' True is reached only after every step above has finished without throwing.
            Return True
        Catch ex As Exception
            ' The exception is dropped without logging; the False result is the only sign of
            ' failure.
            Return False
        End Try
    End Function

End Module
