' Reshapes the shared configuration forms (module, inputs, outputs, timers, generator, mains,
' engine, maintenance, governor) for the GC1031_R6 controller variant in a single pass. It removes
' tab pages, shows or hides controls, sets panel sizes and positions, renames labels, sets numeric
' limits and defaults, and fills drop-downs by passing option lists to the Set… helper routines.
' The work runs form by form, then calls the shared 1X_R1 routines and the application-settings
' routines. Order matters because several properties are assigned more than once and the last
' assignment is the one left in place. The function returns True when every step ran and False if
' any step inside the Try threw.
Partial Module M_GC1031__R6

    ''' <summary>
    ''' Has no As clause, so the result comes back as a boxed Boolean. A False result means the
    ''' steps ran only up to the failing statement. Everything already changed on the forms stays
    ''' changed, and nothing after the failure runs.
    ''' </summary>
    Function InitilizeControlsGC1031_R6()
        'Initilize all Common Controls to GC1031_R5 Specifier.
        Outputs1X_R1()
        DigitalInputs1X_R1()
        Try
            ' Empties lbMain of all child controls before the start label is shown.
            Call frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = True

            ''''''''''''''''Initilize Module Control to GC1031_R6 Specifier
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False

            ' The tooltip text matches the "Exercise Skip Enable" caption that Label12 receives
            ' near the end, after the shared routines have run.
            frmModule.ttModule.SetToolTip(frmModule.Label12, "Allow skipping of auto exerciser in under temperature condition ie. ambient temperature is below 4 deg Celcius")
            ' These heights and this location are tuned for the rows left visible. pGeneral's 279
            ' is later replaced by 245, set right after Module1X_R1.
            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.pGeneral.Height = 279
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            ' Deep sleep is made visible but disabled, so the user can see the setting but cannot
            ' change it in this variant.
            frmModule.lbDeepSleepEn.Enabled = False
            frmModule.chDeepSleepEn.Enabled = False

            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            ' Each SelectedIndex = 0 requires the combo box to already hold at least one item. An
            ' empty list throws ArgumentOutOfRangeException, which sends control to the Catch.
            ' Every later step is then skipped.
            frmModule.cbCycl.SelectedIndex = 0
            frmModule.cbEvOcc.SelectedIndex = 0
            frmModule.cbEvMon1.SelectedIndex = 0
            frmModule.cbEcoEvday.SelectedIndex = 0
            frmModule.cbEvMon2.SelectedIndex = 0
            frmModule.cb45minBO.SelectedIndex = 0
            frmModule.cbEvDay.SelectedIndex = 0
            frmModule.cbEcoEvOcc.SelectedIndex = 0
            frmModule.cbexOption.SelectedIndex = 0
            ' ComboBox item removal compares by equality and removes the first match. If "Chinese"
            ' is not in the list, nothing happens.
            frmModule.cbLanguage.Items.Remove("Chinese")
            ' Each Set… helper receives the option list that suits this variant, for example
            ' Power_On_Modes_1_2 for the general panel and Communication_Mode for communications.
            SetModuleGeneral(Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            SetModuleSheduler()
            SetModuleCyclic()


            '''''''''''''''''''''''Initilize DigitalInput Control to GC1031_R6 Specifier.
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            ' The same GC1031_R5 source list feeds both the plain digital inputs and the
            ' analog-inputs-used-as-digital, so both sets offer identical source choices.
            SetDigitalInputSources(DigitalInputSources_GC1031_R5)
            SetAnalogAsDigitalInputSources(DigitalInputSources_GC1031_R5)
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning5)
            SetDigitalInputActivation()
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            ' MaxLength limits only what the user types. Text assigned from code, such as the
            ' defaults above, is not truncated by it.
            DigitalInputs.tbDIAName.MaxLength = 20
            DigitalInputs.tbDIBName.MaxLength = 20
            DigitalInputs.tbDICName.MaxLength = 20
            DigitalInputs.tbDIDName.MaxLength = 20
            DigitalInputs.tbDIEName.MaxLength = 20
            InputSensorCalib.tbDIFName.MaxLength = 20
            InputSensorCalib.tbEngTempDIName.MaxLength = 20
            InputSensorCalib.tbDIHName.MaxLength = 20
            InputSensorCalib.tbS4DigitalInputName.MaxLength = 20
            ' The profile id gets the same 20-character cap as the input names.
            frmModule.tbProfileId.MaxLength = 20
            ''''''''''''''''''''''Initilize Analog Input Control to GC1031_R6 Specifier.
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning5)
            SetAnalogInputAsDigitalActivation()

            ' Removes the analog tabs this variant does not use. The HWT, LOP resistive, FLS and
            ' S4 sections configured below stay on the form.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            ''''''''''''''''''''''Digital Input F Configuration
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            ''''''''''''''''''''''Digital Input G Configuration
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            ''''''''''''''''''''''Digital Input H Configuration
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"

            ''''''''''''''''''''''Analog Input S4 Sensor Config
            InputSensorCalib.tpS4Sensor.Text = ("Analog Input 4")
            ' The tab caption and the panel heading receive the same "Analog Input 4" text, so
            ' both places name the input the same way.
            InputSensorCalib.lblS4SensorPanelName.Text = "Analog Input 4"
            ''''''''''''''''''''''Digital Input I sensor for digital input s4 config
            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input I"
            ''''''''''''''''''''''Initilize Analog Input HWT Control to GC1031_R6 Specifier.
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)
            ' Shows the HWT shutdown/warning panel and the label that sits beside the fault-action
            ' drop-down.
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"


            ''''''''''''''''''''''Initilize Analog Input LOP Res Control to GC1031_R6 Specifier.
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"


            ''''''''''''''''''''''Initilize Analog Input FLS Control to GC1031_R6 Specifier.
            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection6)
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = False

            SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            ' Theft threshold is labelled as a rate in percent per hour.
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            ' Fuel tank capacity entry is shown and the fuel-consumption sub-panel is hidden, so
            ' only one of the two is offered.
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False

            ''''''''''''''''''''''''S4 Sensor Config according to the GC1X.
            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection35)
            InputSensorCalib.cbS4SensorSelection.Items.Remove("LOP 0-5V Sensor")

            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            ' The threshold-type list is still filled so the combo holds valid items, but lines
            ' below disable and hide it together with its label Label143.
            SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"

            ' Default alarm name shown for the S4 sensor.
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False

            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False


            ''''''''''''''''Initilize Output Control to GC1031_R6 Specifier
            SetOutputs(DigitalOutputSources_GC1031_R6)
            SetOutputPFCApplicationSettings()

            '''''''''''''''''Initilize Timers Control to GC1031_R6 Specifier
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.lbDeepSleepTmr.Enabled = True
            frmTimers.lbDeepSleepTmr.Text = "LIM Ramp Time"

            frmTimers.udDeepSleep.Enabled = True
            ' The minimum is set before the maximum; 1 to 10 is a valid range on both controls.
            frmTimers.udDeepSleep.Minimum = CDec(1)
            frmTimers.udDeepSleep.Maximum = 10
            frmTimers.trDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Minimum = 1
            ' The track bar's upper bound is the same 10 used for the up-down above.
            frmTimers.trDeepSleep.Maximum = 10
            ' The default is written through Text rather than Value. The 2 lies inside the 1–10
            ' range.
            frmTimers.udDeepSleep.Text = "2"

            ' Monitoring and cranking panel sizes make room for the double-crank panel p2xCrank,
            ' which is placed at y = 123 and shown.
            frmTimers.pMonitoring.Height = 507
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195

            ' Each up-down and its track bar get the same maximum so the pair stays in step: 300,
            ' 30 and 43200. If a current value is above the new maximum, the control clamps it
            ' down.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udManStartDelay.Maximum = 30
            frmTimers.trManStartDelay.Maximum = 30
            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200

            ' The cranking and general timer helpers run after the limits above are in place.
            SetTimerCranking()
            SetTimerEGGeneral1()


            '''''''''''''''''Initilize Genrator Control to GC1031_R6 Specifier
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            ' pCurrMon and pEngCTcorrectn are set again further down (254 and visible). The later
            ' values are the ones that remain when this function ends.
            frmGenerator.pCurrMon.Height = 315
            frmGenerator.pEngCTcorrectn.Visible = False
            ' Load-unbalance, over-current and load monitoring up-downs and track bars are
            ' enabled. The load-unbalance group is enabled twice, which leaves the same state.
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

            ' The FL rate up-down and track bar are disabled.
            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False

            ' Only the second height, 335, survives.
            frmGenerator.pAltConfig.Height = 297
            frmGenerator.pAltConfig.Height = 335
            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215)
            frmGenerator.pCM.Height = 139
            frmGenerator.pEngCTcorrectn.Visible = True

            frmGenerator.pCurrMon.Height = 254
            frmGenerator.pLoadMon.Height = 368
            ' Makes every label, unit and control of the load-unbalance row visible, matching the
            ' enabled state set above.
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
            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)
            ' Runs after SetGeneratorAlternatorConfig, so the AC_System_BandS list is the one that
            ' ends up in cbACSys.
            SetDropDownProperties(frmGenerator.cbACSys, AC_System_BandS)


            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()
            ' Current monitoring takes its action list and the CT_Location list. Load monitoring
            ' takes Warning5 for both of its action drop-downs.
            SetGeneratorCurrentMon(Warning5, CT_Location)
            SetGeneratorLoadMon(Warning5, Warning5)


            '''''''''''''''''Initilize Mains Control to GC1031_R6 Specifier
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 249
            SetMainsConfig11Config(AC_System_1_2, Warning4)
            SetMainsVoltageMonitoring()
            SetMainsFrequencyMonitoring()
            SetMainsApplicationSettings()

            ' As on the generator form, this later call sets the final list in cbMainsSys11,
            ' overriding whatever SetMainsConfig11Config put there.
            SetDropDownProperties(frmMains.cbMainsSys11, AC_System_BandS)

            ' All under- and over-voltage trip and return thresholds are labelled as
            ' phase-to-neutral volts.
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"

            '''''''''''''''''Initilize Engine Control to GC1031_R6 Specifier
            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.udTeeth.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            frmEngine.cbBattCharg.Checked = False
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pSpeedMon.Height = 331
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' Under-speed action is fixed to "Shutdown" and the combo is hidden. The user sees
            ' only the chUSShut checkbox for under speed.
            frmEngine.cbUnderSpdAction.SelectedItem() = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False


            ' Over-speed action is also fixed to "Shutdown", with the combo disabled and its label
            ' greyed.
            frmEngine.cbOverSpdAction.SelectedItem() = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True


            '''''''''''''''''Initilize Maintenance Control to GC1031_R6 Specifier
            frmEngine.pPreheat.Height = 162

            ' The up-down and track bar share the 0–500 range, so either control can express every
            ' value the other can.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            SetEngCrankDisconnect()
            SetEngSpeedMon(Engine_Speed_Sense1_2)

            SetEngBattMon(Warning5, Warning5)
            SetEngChrgAlt(Warning5)
            SetEngPreheat()
            SetEngMPUApplicationSettings()
            ' Runs after SetEngSpeedMon, so Engine_Speed_Sense_GC1031_R1 is the list left in
            ' cbEngineSpeed.
            SetDropDownProperties(frmEngine.cbEngineSpeed, Engine_Speed_Sense_GC1031_R1)
            SetMaintenance()
            ' The maintenance action drop-down gets the GC1X-specific list after SetMaintenance
            ' runs.
            SetDropDownProperties(frmMaintenance.cbMnanceAction, MaintenanceActionGC1X)


            '''''''''''''''''Initilize Governer Control to GC1031_R6 Specifier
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

            ' Droop stays visible but cannot be edited.
            frmGovernor.udDroop.Enabled = False

            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            frmGovernor.pGenGains.Height = 393

            frmGovernor.lblInitFixPostn.Visible = False
            frmGovernor.udInitFixPostn.Visible = False
            frmGovernor.trInitFixPostn.Visible = False
            ' No-load PID gain is unchecked as well as hidden, so any logic reading the checkbox
            ' sees it off. It is hidden again further down along with its label.
            frmGovernor.chNoLoadPIDGain.Visible = False
            frmGovernor.chNoLoadPIDGain.Checked = False
            frmGovernor.lblkp.Visible = True
            frmGovernor.udkp.Visible = True
            frmGovernor.trkp.Visible = True
            frmGovernor.lblki.Visible = True
            frmGovernor.udki.Visible = True
            frmGovernor.trki.Visible = True
            frmGovernor.lblkd.Visible = True
            frmGovernor.udkd.Visible = True
            frmGovernor.trkd.Visible = True
            frmGovernor.lblCurrHTh.Visible = False
            frmGovernor.udCurrHTh.Visible = False
            frmGovernor.trCurrHTh.Visible = False
            frmGovernor.lblCurrLTh.Visible = False
            frmGovernor.udCurrLTh.Visible = False
            frmGovernor.trCurrLTh.Visible = False

            frmGovernor.chColdSwEn.Visible = True
            frmGovernor.chColdSwEn.Checked = False
            frmGovernor.lblColdSwEn.Visible = True
            frmGovernor.lblColdSwAngle.Visible = True
            frmGovernor.udColdSwAngle.Visible = True
            frmGovernor.trColdSwAngle.Visible = True

            ' Positions the start-strategy panels and shows pGen1 in place of pGeneral.
            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 93)
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False

            frmGovernor.pEngStrtStrtgy.Location = New Point(131, 12)
            frmGovernor.pEngStrtStrtgy.Height = 439

            frmGovernor.lblNoLoadPIDGain.Visible = False
            frmGovernor.chNoLoadPIDGain.Visible = False
            ' The LIM gain rows are placed about 32 px apart (y = 269, 302, 334), followed by the
            ' cold-switch rows at 365 and 391. Labels sit at x = 3, up-downs at 207 and track bars
            ' at 333.
            frmGovernor.lblkp.Text = "LIM P Gain"
            frmGovernor.ttGov.SetToolTip(frmGovernor.lblkp, "P gain to use for controlling engine at low idle mode's speed.")
            frmGovernor.lblkp.Location = New Point(3, 269)
            frmGovernor.udkp.Location = New Point(207, 268)
            frmGovernor.trkp.Location = New Point(333, 269)

            frmGovernor.lblki.Text = "LIM I Gain"
            frmGovernor.ttGov.SetToolTip(frmGovernor.lblki, "I gain to use for controlling engine at low idle mode's speed.")
            frmGovernor.lblki.Location = New Point(3, 302)
            frmGovernor.udki.Location = New Point(207, 301)
            frmGovernor.trki.Location = New Point(333, 300)

            frmGovernor.lblkd.Text = "LIM D Gain"
            frmGovernor.ttGov.SetToolTip(frmGovernor.lblkd, "D gain to use for controlling engine at low idle mode's speed.")
            frmGovernor.lblkd.Location = New Point(3, 334)
            frmGovernor.udkd.Location = New Point(207, 333)
            frmGovernor.trkd.Location = New Point(333, 331)

            frmGovernor.lblColdSwEn.Location = New Point(3, 365)
            frmGovernor.chColdSwEn.Location = New Point(207, 370)

            frmGovernor.lblColdSwAngle.Location = New Point(3, 391)
            frmGovernor.udColdSwAngle.Location = New Point(207, 390)
            frmGovernor.trColdSwAngle.Location = New Point(333, 391)
            frmGovernor.Label33.Visible = False
            ' The "Deg" unit label sits at x = 290, between the cold-switch angle up-down at 207
            ' and its track bar at 333.
            frmGovernor.Label35.Text = "Deg"
            frmGovernor.Label35.Location = New Point(290, 391)
            ' All three LIM gain inputs are explicitly enabled so they can be edited in this
            ' variant.
            frmGovernor.udkp.Enabled = True
            frmGovernor.trkp.Enabled = True
            frmGovernor.udki.Enabled = True
            frmGovernor.trki.Enabled = True
            frmGovernor.udkd.Enabled = True
            frmGovernor.trkd.Enabled = True
            ' cbActDir1 gets the same "Anti clockwise" selection as cbActDir above.
            frmGovernor.cbActDir1.SelectedItem() = "Anti clockwise"
            SetGovernorGenEgov(Set_Point_Selection12)
            SetGovernorEngEgov()
            ' Index 1 requires cbGovActApp to hold at least two items. Otherwise the assignment
            ' throws and the function returns False.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            SetGovernorApplicationSettings()


            ' The shared 1X_R1 routines run after the variant-specific settings. Wherever they
            ' assign the same properties, their values replace the ones above, for example
            ' pGeneral's height, which is then pinned to 245.
            Module1X_R1()
            frmModule.pGeneral.Height = 245
            NewTabPagesToBeHidden()
            AnalogInputs1X_R1()
            Timers1X_R1()
            frmOutputs.pOutputs.Height = 325
            Generator1X_R1()
            Maintenance1X_R1()
            Governer1X_R1()
            ' GC1031 settings run before the GC1031_R5 ones, so where both touch the same setting
            ' the R5 value remains.
            GC1031_Application_Settings()
            GC1031_R5_Application_Settings()

            ' These assignments come after the shared routines, so the exercise-skip row ends up
            ' visible with this caption.
            frmModule.Label12.Visible = True
            frmModule.chbECOcise.Visible = True
            frmModule.Label12.Text = "Exercise Skip Enable"

            Gc1031_TestMode_to_AutoExit()

            ' The date-and-time menu item is disabled only when the product reports RTC equal to
            ' 0. In any other case its Enabled state is left untouched.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.SetDateAndTimeToolStripMenuItem.Enabled = False
            End If


            ' Reached only if no statement inside the Try threw.
            Return True
        Catch Exp As Exception
            ' The exception is discarded. The caller learns only that initialization stopped
            ' somewhere, and the forms keep whatever partial changes were already made.
            Return False
        End Try

    End Function

End Module
