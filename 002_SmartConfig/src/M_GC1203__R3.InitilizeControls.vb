' Prepares every configuration form (main, module, digital inputs, sensors, timers, generator,
' mains, engine, maintenance and governor) for this model before any settings are shown. Each
' section removes tab pages the model does not use, hides, moves or resizes panels, sets label
' text and defaults, and calls a shared Set* helper with this model's option lists. Numeric limits
' are then set with SetMinMaxValues or direct Minimum/Maximum on each up-down and its trackbar.
' The function returns True only when every step finishes; any exception returns False, and
' changes already made stay on the forms.
Partial Module M_GC1203__R3
    Public Function InitilizeControls_GC1203_R3()
        Try
            SetProductFunctionNames()
            ' Empties lbMain's child controls so nothing from a previously loaded model remains
            ' before lblStart is shown again.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = False
            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.SetDateAndTimeToolStripMenuItem.Visible = True
            ' Module tab 
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpNightModeRestrict)
            ' Remove Availability of Fuel Saver Mode
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            ' With the language panel hidden below, the engine serial panel and general panel are
            ' moved to fixed positions and heights so the module tab has no gap.
            frmModule.pEngSerNum.Location = New Point(0, 63)
            frmModule.tbEngineSerNum.Clear()
            ' Clear followed by a new Text leaves the box holding only the default identifier,
            ' whatever was typed before.
            frmModule.tbEngineSerNum.Text = "blank.id"
            ' Every phone field starts as ten zeros, which fills the whole mask so no prompt
            ' characters are left in it.
            frmModule.mtServerPh.Text = "0000000000"
            frmModule.mtDealerPh.Text = "0000000000"
            frmModule.mtOwnerPh.Text = "0000000000"
            frmModule.pLanguage.Hide()
            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.pGeneral.Height = 220
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            SetModuleGeneral(Start_Mode)
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            ' "GSM" is added after SetModuleComm fills the list, so it becomes the last entry;
            ' ComboBox.Items.Add does not check for duplicates.
            frmModule.cbCommMode.Items.Add("GSM")

            ' Digital Inputs tab
            'Hide Digital input source Tab
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            ' The same source list feeds both the plain digital inputs and the analog inputs used
            ' as digital ones, so both offer identical choices.
            SetDigitalInputSources(DigitalInputSources_GC1203_R3)
            SetAnalogAsDigitalInputSources(DigitalInputSources_GC1203_R3)
            SetDigitalInputPolarities()
            SetDigitalInputAction(myDefinitions.Warning2)
            SetDigitalInputActivation()

            ' Default names for inputs A to E; F to H get the same naming pattern on the sensor
            ' tab.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(myDefinitions.Warning2)
            SetAnalogInputAsDigitalActivation()


            ' Input Sensor & calibration tab
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            ' Sensor Dig Input
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"

            InputSensorCalib.tpLOPInput.Text = "LOP Sensor"
            ' Each panel header names both the sensor and the digital input it shares, matching
            ' the F, G and H names set just above.
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "LOP Sensor / Dig Input F"
            InputSensorCalib.tpEngTempInput.Text = "Engine Temp Sensor"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Engine Temp Sensor / Dig Input G"
            InputSensorCalib.tpFuelLvlInput.Text = "Fuel Lvl Sensor"
            InputSensorCalib.lblFLSSensorPanelHeader.Text = "Fuel Level Sensor / Dig Input H"

            'Hide OldPannel Controls
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)
            InputSensorCalib.pHwtShtWar.Visible = False
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = True
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = False
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"
            ' SelectedIndex 0 picks the first action; with an empty list this throws, and the
            ' whole function returns False.
            InputSensorCalib.cbTempAction.SelectedIndex = 0
            ' NumericUpDown raises or lowers its current Value into the new range, so a stored 5
            ' becomes 10 here.
            InputSensorCalib.udTempThres.Minimum = 10
            InputSensorCalib.udTempThres.Maximum = 250

            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)
            InputSensorCalib.chOilAlarm.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            ' The LOP shutdown/warning panel is pushed behind other controls, disabled and moved
            ' to 620,144, so it stays on the form but cannot be used.
            InputSensorCalib.pLOPShtWar.SendToBack()
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = False
            InputSensorCalib.pLOPShtWar.Enabled = False
            InputSensorCalib.pLOPShtWar.Location = New Point(620, 144)
            InputSensorCalib.cbLowAction.SelectedIndex = 0

            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection6)
            ' Fuel level shutdown, warning and theft alarm all start enabled, and the fuel action
            ' list is filled from Warning1.
            InputSensorCalib.chFlsShutdownEnable.Checked = True
            InputSensorCalib.chFlsWarningEnable.Checked = True
            SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning1)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)

            'Fuel Fill Fault Shutdown is hidden
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = False
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            InputSensorCalib.lblFuelCktOpenAlarm.Visible = False
            ' Capacity is capped at 500; a larger current value is clamped down by the control.
            InputSensorCalib.udFuelCap.Maximum = 500

            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Warning"
            InputSensorCalib.lbFuelWarThresh.Text = "Warning Threshold"
            ' Outputs Configuration Tab
            SetOutputs(DigitalOutputSources_GC1203_R3)

            ' Timers Tab
            'RemovePiu Timer Tab
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            SetTimerCranking()
            frmTimers.p2xCrank.Visible = False
            SetTimerGeneral()
            frmTimers.pMonitoring.Height = 475

            frmTimers.lbFailStop.Text = "Stop Hold Delay"
            frmTimers.ttTimer.SetToolTip(frmTimers.lbFailStop, "Additional time duration for which the engine stop action continues when the engine is detected as stopped.")
            ' Up-down and trackbar get the same 0 to 120 range so a value taken from one always
            ' fits the other.
            frmTimers.udFailStop.Minimum = 0
            frmTimers.udFailStop.Maximum = 120
            frmTimers.trFailStop.Minimum = 0
            frmTimers.trFailStop.Maximum = 120

            frmTimers.lbStopSol.Text = "Stop Fail Alarm Delay"
            frmTimers.ttTimer.SetToolTip(frmTimers.lbStopSol, "Time duration for which engine executes stop action..")
            ' Stop fail delay cannot go below 10 on the up-down, while the trackbar's lower limit
            ' comes from NumberOfAuxiliaryStings.
            frmTimers.udStopSol.Minimum = 10
            frmTimers.udStopSol.Maximum = 120
            frmTimers.trStopSol.Minimum = NumberOfAuxiliaryStings
            frmTimers.trStopSol.Maximum = 120

            ' Generator tab
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            ' Alternator setup gets pole count, AC system and Warning5 lists; the panel height is
            ' set afterwards so it fits this model's controls.
            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System, Warning5)
            frmGenerator.pAltConfig.Height = 310

            ' Load voltage and frequency limits are applied after the section helper ran, so any
            ' limits it put on the same controls are replaced.
            SetMinMaxValues(frmGenerator.udLoadVolt, 90, 450)
            SetMinMaxValues(frmGenerator.trLoadVolt, 90, 450)
            SetMinMaxValues(frmGenerator.udLoadFreq, 40, 65)
            SetMinMaxValues(frmGenerator.trLoadFreq, 40, 65)

            SetGeneratorVoltageMonitoring()
            ' Each shutdown range sits 5 from its warning range: under-voltage shutdown tops out
            ' at 395 while warning reaches 400, and over-voltage warning starts at 100 while
            ' shutdown starts at 105.
            SetMinMaxValues(frmGenerator.udUVShutTh, 0, 395)
            SetMinMaxValues(frmGenerator.trUVShutTh, 0, 395)

            SetMinMaxValues(frmGenerator.udUVWarTh, 5, 400)
            SetMinMaxValues(frmGenerator.trUVWarTh, 5, 400)

            SetMinMaxValues(frmGenerator.udOVShutTh, 105, 800)
            SetMinMaxValues(frmGenerator.trOVShutTh, 105, 800)

            SetMinMaxValues(frmGenerator.udOVWarTh, 100, 795)
            SetMinMaxValues(frmGenerator.trOVWarTh, 100, 795)

            ' Scale 1 and zero decimal places make every generator frequency threshold a whole
            ' number before its limits are applied.
            frmGenerator.generatorFrequencyScale = 1
            frmGenerator.udUFShutTh.DecimalPlaces = 0
            frmGenerator.udUFWarTh.DecimalPlaces = 0
            frmGenerator.udOFShutTh.DecimalPlaces = 0
            frmGenerator.udOFWarTh.DecimalPlaces = 0
            SetMinMaxValues(frmGenerator.udUFShutTh, NumberOfAuxiliaryStings, 59)
            SetMinMaxValues(frmGenerator.trUFShutTh, NumberOfAuxiliaryStings, 59)

            ' Frequency ranges are offset by 1: over-frequency warning spans 25 to 74 and shutdown
            ' 26 to 75.
            SetMinMaxValues(frmGenerator.udUFWarTh, 11, 60)
            SetMinMaxValues(frmGenerator.trUFWarTh, 11, 60)

            SetMinMaxValues(frmGenerator.udOFShutTh, 26, 75)
            SetMinMaxValues(frmGenerator.trOFShutTh, 26, 75)

            SetMinMaxValues(frmGenerator.udOFWarTh, 25, 74)
            SetMinMaxValues(frmGenerator.trOFWarTh, 25, 74)

            SetGeneratorFrequencyMonitoring()

            frmGenerator.pEngCTcorrectn.Visible = False

            ' After the helper fills the unbalance action, cbLoadUnbalAction1 is refilled from
            ' Warning1, so Warning1 is the list that ends up shown.
            SetGeneratorCurrentMon(myDefinitions.Warning2, myDefinitions.CT_Location)
            SetDropDownProperties(frmGenerator.cbLoadUnbalAction1, Warning1)
            frmGenerator.pCM.Visible = True
            frmGenerator.pCM.Location = New Point(0, 112)
            frmGenerator.pCurrMon.Height = 317


            ' Unbalance threshold and delay controls, their labels and units are all made visible
            ' and enabled so the first unbalance stage can be edited.
            frmGenerator.udLoadUnbalTh1.Visible = True
            frmGenerator.udLoadUnbalDelay1.Visible = True
            frmGenerator.trLoadUnbalTh1.Visible = True
            frmGenerator.trLoadUnbalDelay1.Visible = True



            frmGenerator.udLoadMonTh.Enabled = True
            frmGenerator.udOLDelay.Enabled = True
            frmGenerator.trLoadMonTh.Enabled = True
            frmGenerator.trOLDelay.Enabled = True
            frmGenerator.lbLoadUnbalAction.Visible = True
            frmGenerator.lbLoadUnbalTh.Visible = True
            frmGenerator.lbLoadUnbalDelay.Visible = True
            frmGenerator.lbLoadUnbalThUnit.Visible = True
            frmGenerator.lbLoadUnbalDelayUnit.Visible = True
            frmGenerator.cbLoadUnbalAction1.Enabled = True
            frmGenerator.cbLoadUnbalAction1.Visible = True


            ' Over-current and load monitoring thresholds both use 50 to 130; unbalance threshold
            ' runs 5 to 200 and delay 1 to 600.
            SetMinMaxValues(frmGenerator.udOCTh, 50, 130)
            SetMinMaxValues(frmGenerator.trOCTh, 50, 130)
            SetMinMaxValues(frmGenerator.udLoadUnbalTh1, 5, 200)
            SetMinMaxValues(frmGenerator.trLoadUnbalTh1, 5, 200)
            SetMinMaxValues(frmGenerator.udLoadUnbalDelay1, 1, 600)
            SetMinMaxValues(frmGenerator.trLoadUnbalDelay1, 1, 600)


            SetGeneratorLoadMon(myDefinitions.Warning1, myDefinitions.Warning1)
            frmGenerator.pLoadMon.Height = 200
            '  End Setting load unbalance 2
            ' Load Monitoring
            SetMinMaxValues(frmGenerator.udGenRate, 0, 800)
            SetMinMaxValues(frmGenerator.trGenRate, 0, 800)
            SetMinMaxValues(frmGenerator.udLoadMonTh, 50, 130)
            SetMinMaxValues(frmGenerator.trLoadMonTh, 50, 130)
            'End Load Monitoring


            ' Mains Tab
            'Delete Vlt &freq Tab
            frmMains.tcMains.TabPages.Remove(frmMains.tpVoltMon)
            frmMains.tcMains.TabPages.Remove(frmMains.tpFreqMon)
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon11)

            frmMains.pMainsMon.Height = 276
            ' First mains system and phase-reversal action are chosen and mains monitoring is
            ' switched on by default.
            frmMains.cbMainsSys.SelectedIndex = 0
            frmMains.cbPhaseRevAction.SelectedIndex = 0
            frmMains.chMainsEnable.Checked = True
            SetMainsConfig11Config(myDefinitions.AC_System, myDefinitions.Warning4)

            ' Voltage Monitoring

            SetMainsVoltageMonitoring()
            ' Mains trip and return ranges are 2 apart: under-voltage trip 0 to 398 with return 2
            ' to 400, over-voltage return 100 to 798 with trip 102 to 800.
            SetMinMaxValues(frmMains.udUVTrip, 0, 398)
            SetMinMaxValues(frmMains.trUVTrip, 0, 398)

            SetMinMaxValues(frmMains.udUVReturn, 2, 400)
            SetMinMaxValues(frmMains.trUVReturn, 2, 400)

            SetMinMaxValues(frmMains.udOVReturn, 100, 798)
            SetMinMaxValues(frmMains.trOVReturn, 100, 798)

            SetMinMaxValues(frmMains.udOVTrip, 102, 800)
            SetMinMaxValues(frmMains.trOVTrip, 102, 800)

            ' Frequency Monitoring
            SetMainsFrequencyMonitoring()

            ' As for the generator, whole-number frequencies are set before limits; trip and
            ' return ranges here are 1 apart, e.g. under-frequency trip 0 to 67 and return 1 to
            ' 68.
            frmMains.mainsFrequencyScale = 1
            frmMains.udUFTrip.DecimalPlaces = 0
            frmMains.udUFReturn.DecimalPlaces = 0
            frmMains.udOFReturn.DecimalPlaces = 0
            frmMains.udOFTrip.DecimalPlaces = 0

            SetMinMaxValues(frmMains.udUFTrip, 0, 67)
            SetMinMaxValues(frmMains.trUFTrip, 0, 67)

            SetMinMaxValues(frmMains.udUFReturn, 1, 68)
            SetMinMaxValues(frmMains.trUFReturn, 1, 68)

            SetMinMaxValues(frmMains.udOFTrip, 3, 70)
            SetMinMaxValues(frmMains.trOFTrip, 3, 70)

            SetMinMaxValues(frmMains.udOFReturn, 2, 69)
            SetMinMaxValues(frmMains.trOFReturn, 2, 69)

            ' Engine Tab
            ' Engine Crank Disconnect
            frmEngine.pCrankDis.Height = 355
            ' The start switch pressure option is disabled and relabelled "Reserved", so the user
            ' sees it but cannot change it.
            frmEngine.lbPresMonStartSwitch.Enabled = False
            frmEngine.chPresMonStartSwitch.Enabled = False
            frmEngine.lbPresMonStartSwitch.Text = "Reserved"

            frmEngine.pSpeedMon.Height = 320
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pUnderOverSpeed.Location = New Point(3, 148)

            ' Both speed-sense controls get 0 to 500 before SetEngSpeedMon fills the speed sense
            ' choices.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500

            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500
            'Engine Speed Mon
            SetEngSpeedMon(myDefinitions.Engine_Speed_Sense)

            ' Battery Monitoring
            SetEngCrankDisconnect()
            SetEngBattMon(Warning1, Warning1)
            SetEngChrgAlt(Warning1)

            ' Preheat
            SetEngPreheat()
            frmEngine.pPreheat.Height = 162
            ' Preheat temperature tops out at 60, with the lower limit taken from
            ' NumberOfAuxiliaryStings.
            SetMinMaxValues(frmEngine.udPHTemp, NumberOfAuxiliaryStings, 60)
            SetMinMaxValues(frmEngine.trPHTemp, NumberOfAuxiliaryStings, 60)

            ' Maintenance Tab
            SetMaintenance()
            ' The alternate maintenance panel is hidden and the standard one shown; oil, air and
            ' fuel service actions all share one list.
            frmMaintenance.pMaintenance12.Visible = False
            frmMaintenance.pMaintenance.Visible = True
            SetDropDownProperties(frmMaintenance.cbOilAction, MaintenanceActionGC1X)
            SetDropDownProperties(frmMaintenance.cbAirAction, MaintenanceActionGC1X)
            SetDropDownProperties(frmMaintenance.cbFuelAction, MaintenanceActionGC1X)

            'Governor Tab
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEngStartStrategy)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovStartStop)


            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)
            frmGovernor.pGen1.Visible = False
            frmGovernor.pGeneral.Visible = True
            frmGovernor.pGeneral.Height = 293
            ' Actuator direction is picked by text, so it depends on the exact string "Anti
            ' clockwise" being one of the items.
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise" 'Actuator Direction             
            frmGovernor.lbSetSpeedSel.Visible = False
            frmGovernor.cbSetSpeedSel.Visible = False


            frmGovernor.cpGovParalleling.Visible = True
            frmGovernor.cpGovParalleling.Location = New Point(1, 155)
            frmGovernor.pGovGenGCUtility.Location = New Point(1, 220)
            frmGovernor.cbGovMode.Items.Clear()
            ' Gov_Modes is copied into a list, the three universal modes are removed, and the
            ' shortened array is written back to the shared Gov_Modes; List.Remove does not throw
            ' for a missing entry, so a second run removes nothing more.
            Dim list As New List(Of String)(Gov_Modes)
            list.Remove("Universal isochronous")
            list.Remove("Universal paralleling")
            list.Remove("Universal droop")
            Gov_Modes = list.ToArray
            frmGovernor.cbGovMode.Items.AddRange(Gov_Modes)
            ' The first remaining mode is selected; if no modes remained, Items(0) throws and the
            ' function returns False.
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)
            ' Centring runs after pGeneral's height is set to 293 and its child panels are placed.
            CenterPanelinTabpage(frmGovernor.tpGovGen, frmGovernor.pGeneral)

            SetMinMaxValues(frmGovernor.udParaLow, 500, 4000)
            SetMinMaxValues(frmGovernor.trParaLow, 500, 4000)

            frmGovernor.pGenEgovEcono.Location = New Point(3, 55)
            frmGovernor.pGenGains.Height = 320
            SetGovernorGenEgov(myDefinitions.Set_Point_Selection12)
            SetGovernorEngEgov()
            ' Index 1 selects the second application entry, so the list needs at least two items
            ' or the function returns False.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            ' Application-specific settings are applied last, after every form above has been
            ' prepared.
            ApplicationSettings_GC1203R3_GC1204R1()
            Return True
        Catch ex As Exception
            ' Exceptions are swallowed here; the caller only sees False, and the forms keep
            ' whatever changes were made before the failure.
            Return False
        End Try
    End Function

End Module
