' Prepares the shared configuration forms (module, digital and analog inputs, outputs, timers,
' generator, mains, engine, maintenance and governor) for one controller variant. It removes tab
' pages, relabels and moves controls, narrows numeric ranges and fills drop-downs through the
' shared Set* helpers, passing variant-specific item lists. The forms are used as application-wide
' default instances, so each change stays in place for whatever code opens them next. The work
' runs section by section, then a batch of *1X_R1 helpers and a few final assignments run last, so
' their values win over earlier ones on the same properties.
Partial Module M_GC1031__R7
    ''' <summary>
    ''' Returns its result through the function name; with no declared return type it is an Object
    ''' holding a Boolean. An exception inside the Try skips all remaining steps, so the forms stay
    ''' partly configured and the caller only sees False.
    ''' </summary>
    Public Function InitilizeControlsGC1031_R7()
        ' These two calls sit outside the Try, so an exception from either one reaches the caller
        ' instead of becoming a False result.
        Outputs1X_R1()
        DigitalInputs1X_R1()
        Try
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = True
            '--------------------------------------Module start
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            ' This tooltip belongs to Label12, which is hidden further down and only shown again,
            ' with new text, at the end of the function.
            frmModule.ttModule.SetToolTip(frmModule.Label12, "Allow skipping of auto exerciser in under temperature condition ie. ambient temperature is below 4 deg Celcius")
            ' These layout values fit the visible general-module panels. pGeneral.Height is set
            ' again to 245 after Module1X_R1 near the end, and that later value is the one that
            ' remains.
            frmModule.pModGen.Location = New System.Drawing.Point(0, 83)
            frmModule.pGeneral.Height = 315
            frmModule.pModGenlampnDeep.Height = 188
            frmModule.pModGen.Height = 228
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            ' The deep sleep row is made visible but disabled, so its value shows but cannot be
            ' edited.
            frmModule.lbDeepSleepEn.Enabled = False
            frmModule.chDeepSleepEn.Enabled = False
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            ' Each SelectedIndex = 0 needs the combo box to hold at least one item already. An
            ' empty list raises ArgumentOutOfRangeException, which the Catch turns into a False
            ' result.
            frmModule.cbCycl.SelectedIndex = 0
            frmModule.cbEvOcc.SelectedIndex = 0
            frmModule.cbEvMon1.SelectedIndex = 0
            frmModule.cbEcoEvday.SelectedIndex = 0
            frmModule.cbEvMon2.SelectedIndex = 0
            frmModule.cb45minBO.SelectedIndex = 0
            frmModule.cbEvDay.SelectedIndex = 0
            frmModule.cbEcoEvOcc.SelectedIndex = 0
            frmModule.cbexOption.SelectedIndex = 0
            ' ObjectCollection.Remove does nothing when the item is absent, so this line does not
            ' throw if "Chinese" is already gone.
            frmModule.cbLanguage.Items.Remove("Chinese")
            frmModule.panelDayLightSavings.Visible = True

            ' Each helper gets the item list for this variant. Any later explicit assignment in
            ' this function to the same property takes precedence over what the helper set.
            SetModuleGeneral(Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            SetModuleSheduler()
            SetModuleCyclic()
            ' These four controls are hidden here. The exercise-skip pair, Label12 and chbECOcise,
            ' is shown again after the *1X_R1 helpers at the end, so its final state is decided
            ' there.
            frmModule.chbDaylight.Visible = False
            frmModule.lblDaylight.Visible = False
            frmModule.Label12.Visible = False
            frmModule.chbECOcise.Visible = False
            '----------------------------------------------

            '-----------------Inputs Digtal start
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)
            ' The digital sources and the analog-as-digital sources are both filled from the same
            ' list, DigitalInputSources_GC1031_R5.
            SetDigitalInputSources(DigitalInputSources_GC1031_R5)
            SetAnalogAsDigitalInputSources(DigitalInputSources_GC1031_R5)

            SetDigitalInputPolarities()
            ' Warning5 is passed as the action list here and to most alarm and circuit-fault
            ' drop-downs below, so a change to that list reaches all of them.
            SetDigitalInputAction(Warning5)
            SetDigitalInputActivation()

            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            DigitalInputs.tbDIAName.MaxLength = 20
            DigitalInputs.tbDIBName.MaxLength = 20
            DigitalInputs.tbDICName.MaxLength = 20
            DigitalInputs.tbDIDName.MaxLength = 20
            DigitalInputs.tbDIEName.MaxLength = 20

            InputSensorCalib.tbDIFName.MaxLength = 20
            InputSensorCalib.tbEngTempDIName.MaxLength = 20
            InputSensorCalib.tbDIHName.MaxLength = 20
            InputSensorCalib.tbS4DigitalInputName.MaxLength = 20
            frmModule.tbProfileId.MaxLength = 20
            '----------------------------------------------------------------

            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning5)
            SetAnalogInputAsDigitalActivation()
            ' The radiator monitor, S1, S2 and LOP current sensor tabs are removed. The S4 tab
            ' stays and is relabelled "Analog Input 4".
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

            ' The engine temperature input has both enable boxes cleared. Its circuit fault is
            ' handled by an action drop-down filled from Warning5, while the alarm check box is
            ' hidden.
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"
            ' Copies ten x/y calibration points from column 1 of Parameter_array_GC1031_R5. Point
            ' i reads row 56 + 2i for x and row 57 + 2i for y, so i = 0 uses rows 56 and 57 and i
            ' = 9 uses rows 74 and 75, covering rows 56 to 75 interleaved.
            For i = 0 To 9
                InputSensorCalib.tbETx(i).Text = Parameter_array_GC1031_R5(56 + 2 * i, 1).ToString
                InputSensorCalib.tbETy(i).Text = Parameter_array_GC1031_R5(57 + 2 * i, 1).ToString
            Next
            ' The oil pressure resistive input follows the same pattern: enables cleared and the
            ' fault handled by an action drop-down, with its alarm check box hidden.
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            ' For fuel level, the theft alarm is unchecked and the reference panel and tank
            ' capacity are shown, while the consumption sub-panel is hidden. The theft threshold
            ' is labelled in percent per hour.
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
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            ' The S4 sensor list comes from Sensor_Selection35 without the "LOP 0-5V Sensor"
            ' entry. Threshold type is filled but then disabled and hidden along with Label143.
            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection35)
            InputSensorCalib.cbS4SensorSelection.Items.Remove("LOP 0-5V Sensor")
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False
            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False
            ' This list is edited after SetDropDownProperties was applied to the same box. The
            ' engine temperature entry is dropped and an ambient temperature entry is added, which
            ' Items.Add places at the end of an unsorted list.
            InputSensorCalib.cbAnalogHwtSource.Items.Remove("Engine Temperature Sensor")
            InputSensorCalib.cbAnalogHwtSource.Items.Add("Ambient Temperature Sensor")

            'Outputs start
            SetOutputs(DigitalOutputSources_GC1031_R7)
            SetOutputPFCApplicationSettings()

            '-----------------------------------------Outputs

            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.lbDeepSleepTmr.Enabled = True
            frmTimers.lbDeepSleepTmr.Text = "LIM Ramp Time"
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.udDeepSleep.Minimum = 1
            frmTimers.udDeepSleep.Maximum = 10
            frmTimers.trDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Minimum = 1
            frmTimers.trDeepSleep.Maximum = 10
            frmTimers.udDeepSleep.Text = "2"
            ' These heights and the location make room for the 2x crank panel, which is shown
            ' here.
            frmTimers.pMonitoring.Height = 507
            frmTimers.p2xCrank.Location = New System.Drawing.Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udManStartDelay.Maximum = 30
            frmTimers.trManStartDelay.Maximum = 30
            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200

            SetTimerCranking()
            SetTimerEGGeneral1()
            ' Raising Minimum above a NumericUpDown's current Value moves the Value up to it; for
            ' example, a crank rest of 1 becomes 2. These limits come after SetTimerCranking and
            ' SetTimerEGGeneral1, so they apply to whatever values those calls left.
            frmTimers.udCrankRest.Minimum = 2
            frmTimers.trCrankRest.Minimum = 2
            frmTimers.udCrankTime.Minimum = 3
            frmTimers.trCrankTime.Minimum = 3
            frmTimers.udGenTrans.Maximum = 60
            frmTimers.trGenTrans.Maximum = 60
            ' The page display timer row is greyed out but stays visible.
            frmTimers.lbPageDisplay.Enabled = False
            frmTimers.udPageDisplay.Enabled = False
            frmTimers.trPageDisplay.Enabled = False
            '-------------------------------------Timers

            '-------------------------------------Generator
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            frmGenerator.pCurrMon.Height = 315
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

            ' pAltConfig.Height is assigned twice, and pCurrMon.Height and pEngCTcorrectn.Visible
            ' are reassigned later in this block. Only the last value of each remains: 335, 254
            ' and True.
            frmGenerator.pAltConfig.Height = 297
            frmGenerator.pAltConfig.Height = 335
            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215)
            frmGenerator.pCM.Height = 139
            frmGenerator.pEngCTcorrectn.Visible = True
            frmGenerator.pCurrMon.Height = 254
            frmGenerator.pLoadMon.Height = 368

            '--------------------------------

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
            ' cbACSys is filled from AC_System_BandS after the alternator helper runs, so this is
            ' the last list call for that box.
            SetDropDownProperties(frmGenerator.cbACSys, AC_System_BandS)

            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()
            ' Current and load monitoring both take Warning5 for their action lists, and current
            ' monitoring also gets CT_Location.
            SetGeneratorCurrentMon(Warning5, CT_Location)
            SetGeneratorLoadMon(Warning5, Warning5)

            '------------------------------------------

            '-------------------------------------Mains
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 249

            SetMainsConfig11Config(AC_System_1_2, Warning4)

            SetMainsVoltageMonitoring()
            SetMainsFrequencyMonitoring()
            SetMainsApplicationSettings()
            SetDropDownProperties(frmMains.cbMainsSys11, AC_System_BandS)
            ' All four under/over-voltage trip and return units read "Volt Ph-N".
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"

            '------------------------------------------------

            '-------------------------------------Engine
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngChAltMon)
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngPreheat)
            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.udTeeth.Enabled = True

            frmEngine.udWpointFreq.Enabled = True


            frmEngine.cbBattCharg.Checked = False
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pSpeedMon.Height = 331
            frmEngine.pCrankDis.Height = 388

            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' Under-speed action is set to "Shutdown" and its box hidden. Over-speed action is set
            ' to "Shutdown" and disabled with its label, so neither can be changed on the form.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"

            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"

            frmEngine.cbOverSpdAction.Enabled = False

            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162
            ' The W-point frequency range is 0 to 500 on both the up-down and the track bar.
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
            ' This list call uses Engine_Speed_Sense_GC1031_R1 after SetEngSpeedMon ran with
            ' Engine_Speed_Sense1_2, so it is the last one applied to cbEngineSpeed.
            SetDropDownProperties(frmEngine.cbEngineSpeed, Engine_Speed_Sense_GC1031_R1)
            frmEngine.cbChrgAltVolten.Enabled = False
            frmEngine.lblChrgAltVolten.Enabled = False
            frmEngine.lblChrgAltVoltThresh.Enabled = False
            frmEngine.udChrgAltVoltThresh.Enabled = False
            frmEngine.trChrgAltVoltThresh.Enabled = False
            ' The over-speed shutdown threshold is limited to 700..4500 on both controls.
            frmEngine.udOSShutTh.Minimum = 700
            frmEngine.udOSShutTh.Maximum = 4500
            frmEngine.trOSShutTh.Minimum = 700
            frmEngine.trOSShutTh.Maximum = 4500
            ' DecimalPlaces and Increment are set before Minimum = 0.1. The track bar's range of
            ' 1..200 is ten times the up-down's 0.1..20, in line with the 0.1 increment.
            frmEngine.udOSShutDelay.DecimalPlaces = 1
            frmEngine.udOSShutDelay.Minimum = 0.1D
            frmEngine.udOSShutDelay.Increment = 0.1D
            frmEngine.udOSShutDelay.Maximum = 20
            frmEngine.trOSShutDelay.Maximum = 200
            frmEngine.trOSShutDelay.Minimum = 1
            ' The minimum alternator voltage row moves to y = 352 with its label, unit and track
            ' bar. Maximum 90 is set before Value 5 on both controls, so the value is in range
            ' when assigned.
            frmEngine.lblEngMinAlterVolt.Location = New System.Drawing.Point(3, 352)
            frmEngine.udEngMinAlterVolt.Location = New System.Drawing.Point(275, 352)
            frmEngine.udEngMinAlterVolt.Maximum = 90
            frmEngine.trEngMinAlterVolt.Maximum = 90
            frmEngine.udEngMinAlterVolt.Value = 5
            frmEngine.trEngMinAlterVolt.Value = 5
            frmEngine.lblEngMinAlterVoltUnit.Location = New System.Drawing.Point(341, 352)

            frmEngine.trEngMinAlterVolt.Location = New System.Drawing.Point(392, 352)

            '--------------------------------------Maintenance
            SetMaintenance()
            ' The maintenance action list comes from MaintenanceActionGC1X, and the due-date label
            ' is widened for its longer text.
            SetDropDownProperties(frmMaintenance.cbMnanceAction, MaintenanceActionGC1X)
            frmMaintenance.lblm2SerDueDate.Width = 247
            frmMaintenance.lblm2SerDueDate.Text = "Alarm Due Date(dd\mm\yyyy)"

            '------------------------------------------

            '-------------------------------------Governor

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
            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            frmGovernor.pGenGains.Height = 393
            frmGovernor.lblInitFixPostn.Visible = False
            frmGovernor.udInitFixPostn.Visible = False
            frmGovernor.trInitFixPostn.Visible = False

            ' chNoLoadPIDGain is hidden and unchecked here. It and its label are hidden again
            ' further down, which leaves the same result.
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

            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 93)
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            frmGovernor.pEngStrtStrtgy.Location = New Point(131, 12)
            frmGovernor.pEngStrtStrtgy.Height = 439

            frmGovernor.lblNoLoadPIDGain.Visible = False
            frmGovernor.chNoLoadPIDGain.Visible = False


            ' The kp, ki and kd rows are relabelled as LIM gains with tooltips and stacked at y of
            ' about 269, 302 and 334, above the cold switch rows.
            frmGovernor.lblkp.Text = "LIM P Gain"
            frmGovernor.ttGov.SetToolTip(frmGovernor.lblkp, "P gain to use for controlling engine at low idle mode's speed.")
            frmGovernor.lblkp.Location = New System.Drawing.Point(3, 269)
            frmGovernor.udkp.Location = New System.Drawing.Point(207, 268)
            frmGovernor.trkp.Location = New System.Drawing.Point(333, 269)
            frmGovernor.lblki.Text = "LIM I Gain"
            frmGovernor.ttGov.SetToolTip(frmGovernor.lblki, "I gain to use for controlling engine at low idle mode's speed.")

            frmGovernor.lblki.Location = New System.Drawing.Point(3, 302)
            frmGovernor.udki.Location = New System.Drawing.Point(207, 301)
            frmGovernor.trki.Location = New System.Drawing.Point(333, 300)
            frmGovernor.lblkd.Text = "LIM D Gain"
            frmGovernor.ttGov.SetToolTip(frmGovernor.lblkd, "D gain to use for controlling engine at low idle mode's speed.")

            frmGovernor.lblkd.Location = New System.Drawing.Point(3, 334)
            frmGovernor.udkd.Location = New System.Drawing.Point(207, 333)
            frmGovernor.trkd.Location = New System.Drawing.Point(333, 331)

            ' The cold switch enable stays visible and unchecked, and its angle row sits at y =
            ' 391. Label35 becomes that row's "Deg" unit at x = 290.
            frmGovernor.lblColdSwEn.Location = New System.Drawing.Point(3, 365)
            frmGovernor.chColdSwEn.Location = New System.Drawing.Point(207, 370)
            frmGovernor.lblColdSwAngle.Location = New System.Drawing.Point(3, 391)
            frmGovernor.udColdSwAngle.Location = New System.Drawing.Point(207, 390)
            frmGovernor.trColdSwAngle.Location = New System.Drawing.Point(333, 391)

            frmGovernor.Label33.Visible = False

            frmGovernor.Label35.Text = "Deg"

            frmGovernor.Label35.Location = New System.Drawing.Point(290, 391)
            frmGovernor.udkp.Enabled = True
            frmGovernor.trkp.Enabled = True
            frmGovernor.udki.Enabled = True
            frmGovernor.trki.Enabled = True
            frmGovernor.udkd.Enabled = True
            frmGovernor.trkd.Enabled = True
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
            SetGovernorGenEgov(Set_Point_Selection12)
            SetGovernorEngEgov()
            ' SelectedIndex = 1 needs at least two items in cbGovActApp; otherwise
            ' ArgumentOutOfRangeException ends the setup with False.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            ' Load and unload factor maximums are 10000, crank boost minimum is 5 and initial low
            ' speed maximum is 3600.
            frmGovernor.udGenLoadFact.Maximum = 10000
            frmGovernor.trGenLoadFact.Maximum = 10000
            frmGovernor.udGenUnloadFact.Maximum = 10000
            frmGovernor.trGenUnloadFact.Maximum = 10000
            frmGovernor.udCrankBoost1.Minimum = 5
            frmGovernor.trCrankBoost1.Minimum = 5
            frmGovernor.udInitLowSpd.Maximum = 3600
            frmGovernor.trInitLowSpd.Maximum = 3600
            frmGovernor.udGenLoadFact.Maximum = 10000
            frmGovernor.trGenLoadFact.Maximum = 10000
            frmGovernor.udGenUnloadFact.Maximum = 10000
            frmGovernor.udGenUnloadFact.Maximum = 10000

            SetGovernorApplicationSettings()
            ' The shared *1X_R1 helpers run after all the explicit settings above, so anything
            ' they set on the same properties replaces those values. Only the lines placed between
            ' and after them hold over the helpers that run before them.
            Module1X_R1()
            ' Resets pGeneral.Height after Module1X_R1, replacing the 315 set at the start of the
            ' function.
            frmModule.pGeneral.Height = 245
            NewTabPagesToBeHidden()
            AnalogInputs1X_R1()
            Timers1X_R1()
            ' The output panel height is set after Timers1X_R1 and before Generator1X_R1.
            frmOutputs.pOutputs.Height = 325
            Generator1X_R1()
            Maintenance1X_R1()
            Governer1X_R1()
            GC1031_Application_Settings()


            ' The exercise-skip row hidden in the module section is shown here after all helpers,
            ' with Label12 relabelled "Exercise Skip Enable". Its tooltip from the module section
            ' still applies.
            frmModule.Label12.Visible = True
            frmModule.chbECOcise.Visible = True
            frmModule.Label12.Text = "Exercise Skip Enable"

            '-------------------------------------------------------
            Gc1031_TestMode_to_AutoExit()
            ' The date/time menu is disabled only when the product properties report RTC as 0;
            ' otherwise its state is left as it was.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.SetDateAndTimeToolStripMenuItem.Enabled = False
            End If
            ' This line is reached only when every step above completes without throwing.
            InitilizeControlsGC1031_R7 = True
            '----------------------------------------------------------------

        Catch ex As Exception
            ' Any exception from the steps in the Try ends up here. Its details are not kept, so
            ' the caller receives only False.
            InitilizeControlsGC1031_R7 = False
        End Try
    End Function
End Module
