' Prepares the shared configuration forms for the SGC110 R3 controller in a single pass. It clears
' the main list, removes tab pages, and hides, relabels, resizes and presets controls. It also
' calls shared routines in M_Initilization_Controls with the option arrays for this model. The
' work runs form by form: module, digital and analog inputs, outputs, timers, generator, mains,
' engine, maintenance and governor. The per-family routines and SGC110_R3_TestMode_to_AutoExit run
' last. Direct property writes are interleaved with the shared calls, so order matters: a value
' written after a call is the one left in place, unless a later call writes it again.
Imports System.Data.SqlClient
Imports System.Windows
Imports SmartConfig.SgcClasses
Imports SmartConfig.GlobalData
Imports SmartConfig.CommonFunctions
Imports UnitConverter
Imports System.Data.OleDb
Imports SmartConfig.MySqlHandler
Imports PRIRIDOR__Smart_Config.M_ToolTip

Partial Module M_SGC110__R3

#Region "InitilizeControlsSGC110_R3"
    ''' <summary>
    ''' Returns True once every step has run and False as soon as any step throws. No return type is
    ''' declared, so the Boolean comes back boxed as Object. Nothing is rolled back on failure:
    ''' controls changed before the exception keep their new state, and the remaining steps are
    ''' skipped.
    ''' </summary>
    Public Function InitilizeControlsSGC110_R3()
        Try
            ' Clears every child control of lbMain first, so nothing placed there before this
            ' setup remains.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.tsUpdateFacProfiles.Visible = True
            ' A removed tab page is only taken out of tcMod's collection; it still exists on the
            ' form, so code can keep reading and writing the controls on it.
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)

            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpNightModeRestrict)
            ' The shared module setup runs before the explicit settings below, so the visibility,
            ' text and layout written next are what remain unless a later shared call overwrites
            ' them.
            M_Initilization_Controls.Module1X_R1()
            M_Initilization_Controls.SetModuleGeneral(Power_On_Modes_1_2)
            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Enabled = True
            frmModule.lblHistogramEn.Enabled = True
            ' The histogram check box is reused: only its label text changes, so whatever
            ' chHistogramEn stores is presented to the user as the auto-clear warning option.
            frmModule.lblHistogramEn.Text = "Auto-Clear Warning Alarm"
            frmModule.chHistogramEn.Enabled = True
            frmModule.lbLanguage.Enabled = True
            frmModule.cbLanguage.Enabled = True
            ' Locations and heights are absolute pixel values. Moving one panel does not shift its
            ' neighbours, so these numbers must be kept consistent by hand.
            frmModule.pLanguage.Location = New Point(0, 93)
            frmModule.pGeneral.Height = 252

            M_Initilization_Controls.SetModuleDisp()
            M_Initilization_Controls.SetModuleComm(Communication_Mode)
            M_Initilization_Controls.SetModuleSheduler()
            ' Fuel saver controls are hidden after SetModuleComm and SetModuleSheduler have run,
            ' so the hiding is not undone by them.
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            'Inputs
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)
            ' The same source array, DigitalInputSources_SGC110_R3, is passed for both the plain
            ' digital inputs and the analog inputs used as digital.
            M_Initilization_Controls.SetDigitalInputSources(DigitalInputSources_SGC110_R3)
            M_Initilization_Controls.SetAnalogAsDigitalInputSources(DigitalInputSources_SGC110_R3)
            M_Initilization_Controls.SetDigitalInputPolarities()
            M_Initilization_Controls.SetDigitalInputAction(Warning5)
            M_Initilization_Controls.SetDigitalInputActivation()
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            ' Each delay minimum is lowered to zero so a delay of 0 is accepted on every auxiliary
            ' input. The analog-as-digital delays get the same floor a few lines below.
            DigitalInputs.udDIADelay.Minimum = 0
            DigitalInputs.udDIBDelay.Minimum = 0
            DigitalInputs.udDICDelay.Minimum = 0
            DigitalInputs.udDIDDelay.Minimum = 0
            DigitalInputs.udDIEDelay.Minimum = 0
            M_Initilization_Controls.SetAnalogInputAsDigitalPolarities()
            M_Initilization_Controls.SetAnalogInputAsDigitalAction(Warning5)
            M_Initilization_Controls.SetAnalogInputAsDigitalActivation()
            InputSensorCalib.udEngineTempDIDelay.Minimum = 0
            InputSensorCalib.udDIHDelay.Minimum = 0
            InputSensorCalib.udLOPResistiveDIDelay.Minimum = 0
            ' Four analog sensor pages are taken out of tcInputAna, leaving only the remaining
            ' sensor pages visible.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            ' The S4 tab and its panel title both become Analog Input 4, and its digital use is
            ' named Auxiliary Input I, the last letter of the series.
            InputSensorCalib.tpS4Sensor.Text = "Analog Input 4"
            InputSensorCalib.lblS4SensorPanelName.Text = "Analog Input 4"
            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input I"

            'Engine Temp
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_SelectionET_OBROVAN1K)
            ' The threshold and action controls are hidden, so the circuit fault action drop-down
            ' (set up from Warning5) is the visible alarm choice. The group box moves up to y=55
            ' to take the freed space.
            InputSensorCalib.pHwtShtWar.Visible = False
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.Panel7.Visible = True
            InputSensorCalib.lbTempAction.Visible = False
            InputSensorCalib.cbTempAction.Visible = False
            InputSensorCalib.lbTempThres.Visible = False
            InputSensorCalib.udTempThres.Visible = False
            InputSensorCalib.lblETThrUnit.Visible = False
            InputSensorCalib.gbEngTemp.Location = New Point(3, 55)

            'LOP
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)
            ' Same pattern as engine temperature: the circuit fault action drop-down replaces the
            ' oil alarm check box, and the low-pressure threshold and action controls are hidden.
            InputSensorCalib.pLOPCktOpen.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.chOilAlarm.Visible = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)
            InputSensorCalib.pFuelPanel.Visible = False
            '-----------------------------------------
            InputSensorCalib.pLOPShtWar.Visible = False
            InputSensorCalib.gbLop.Location = New Point(0, 55)
            InputSensorCalib.lbLowAction.Visible = False
            InputSensorCalib.cbLowAction.Visible = False
            InputSensorCalib.lbLowThres.Visible = False
            InputSensorCalib.udLowThres.Visible = False
            InputSensorCalib.lblLopThreshUnit.Visible = False

            'FLS
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection6)
            ' Shutdown, warning and theft alarms start unchecked, so a fresh configuration has no
            ' fuel level alarm enabled.
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            ' The theft threshold label and unit are set together, so the value reads as percent
            ' of tank per hour.
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            ' Tank capacity entry is shown while the consumption sub-panel is hidden.
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False

            'S4
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection32)
            ' S4 is prepared with its sensor list from Sensor_Selection32 before its alarm check
            ' boxes are cleared, so these unchecked states are what remain after
            ' SetAnalogSensor4Properties.
            M_Initilization_Controls.SetAnalogSensor4Properties()
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
            ' Threshold type is set up from Threshold_Type, then disabled and hidden together with
            ' Label143, so the user cannot change it.
            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False

            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False

            'Outputs
            M_Initilization_Controls.SetOutputs(DigitalOutputSources_SGC110_R3)
            M_Initilization_Controls.SetOutputPFCApplicationSettings()

            'Timers
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            ' The deep sleep timer is enabled here, alongside the deep sleep check box enabled on
            ' the module form.
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            frmTimers.pMonitoring.Height = 507
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            M_Initilization_Controls.Timers1X_R1()
            M_Initilization_Controls.SetTimerCranking()
            M_Initilization_Controls.SetTimerGeneral()
            M_Initilization_Controls.SetTimerEGGeneral1()
            ' Each up-down and its track bar get the same limit, so both controls of one timer
            ' accept the same range. Setting only one would let them disagree.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udManStartDelay.Maximum = 300
            frmTimers.trManStartDelay.Maximum = 300
            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200
            ' Transition time may not go below 1, while page display may be 0.
            frmTimers.udTransTime.Minimum = 1
            frmTimers.trTransTime.Minimum = 1
            frmTimers.udPageDisplay.Minimum = 0
            frmTimers.trPageDisplay.Minimum = 0


            'Generator
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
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
            frmGenerator.pAltConfig.Height = 335
            ' CT settings are repositioned and the CT calibration factor controls are disabled, so
            ' that factor is shown but not editable.
            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215)
            frmGenerator.lblCTCalibFac.Enabled = False
            frmGenerator.udCTCalibFac.Enabled = False
            frmGenerator.trCTCalibFac.Enabled = False
            frmGenerator.pCM.Height = 139
            frmGenerator.pEngCTcorrectn.Visible = True
            frmGenerator.pCurrMon.Height = 254
            frmGenerator.pLoadMon.Height = 374


            ' Every label, input and track bar of the load unbalance group is made visible,
            ' matching the Enabled settings above.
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


            ' Alternator configuration takes the pole count, AC system list and Warning5 action
            ' list as arguments.
            M_Initilization_Controls.SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)
            M_Initilization_Controls.SetGeneratorVoltageMonitoring()
            M_Initilization_Controls.SetGeneratorFrequencyMonitoring()
            ' These writes come after SetGeneratorFrequencyMonitoring, so they are the defaults
            ' left in place. Each track bar holds ten times its up-down value, for example 45 and
            ' 450, so it steps in tenths. The limits nest: 45 under-frequency shutdown < 47
            ' warning < 52 over-frequency warning < 55 shutdown.
            frmGenerator.udUFShutTh.Value = 45
            frmGenerator.trUFShutTh.Value = 450
            frmGenerator.udUFWarTh.Value = 47
            frmGenerator.trUFWarTh.Value = 470
            frmGenerator.udOFShutTh.Value = 55
            frmGenerator.trOFShutTh.Value = 550
            frmGenerator.udOFWarTh.Value = 52
            frmGenerator.trOFWarTh.Value = 520
            ' Current, load and earth current monitoring all use Warning5 as their action list.
            M_Initilization_Controls.SetGeneratorCurrentMon(Warning5, CT_Location)
            M_Initilization_Controls.SetGeneratorLoadMon(Warning5, Warning5)
            M_Initilization_Controls.SetGenrEarthCurrMon(Warning5)
            ''Mains
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 249
            ' Mains configuration receives Warning4, a different action list from the Warning5
            ' used on the generator side.
            M_Initilization_Controls.SetMainsConfig11Config(AC_System_1_2, Warning4)
            M_Initilization_Controls.SetMainsVoltageMonitoring()
            M_Initilization_Controls.SetMainsFrequencyMonitoring()
            M_Initilization_Controls.SetMainsApplicationSettings()
            ' The unit labels are written after SetMainsVoltageMonitoring, so all four trip and
            ' return units read phase-to-neutral volts.
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"
            'Engine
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
            ' The underspeed action is set to "Shutdown" and kept enabled but hidden. The
            ' overspeed action gets the same value and is shown but disabled. SelectedItem only
            ' takes effect if the list holds an equal item.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162
            M_Initilization_Controls.SetEngCrankDisconnect()
            M_Initilization_Controls.SetEngSpeedMon(Engine_Speed_Sense1_2)
            M_Initilization_Controls.SetEngBattMon(Warning5, Warning5)
            M_Initilization_Controls.SetEngChrgAlt(Warning5)
            M_Initilization_Controls.SetEngPreheat()
            frmEngine.lbPHTempEn.Text = "Engine Coolant Temperature"
            frmEngine.lbPHTemp.Text = "Engine Coolant Temp Threshold"
            ' The oil pressure and coolant temperature pages are removed after the preheat labels
            ' are renamed to refer to coolant temperature.
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngOilPressure)
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngCoolTemp)
            frmEngine.cbEngNewEngType.Visible = True
            ' Setting SelectedIndex to 0 requires the combo box to hold at least one item. An
            ' empty list throws, which the Catch turns into a False result.
            frmEngine.cbEngNewEngType.SelectedIndex = 0
            frmEngine.udEngNewEngReqSpeed.Value = 500
            frmEngine.udEngNewEngSGCAddress.Value = 0
            frmEngine.udEngNewEngECUAddress.Value = 0
            frmEngine.cbEngNewComFailAct.SelectedIndex = 0
            ' The activation index is set after SetDropDownProperties, so it applies to the items
            ' present once that call returns.
            M_Initilization_Controls.SetDropDownProperties(frmEngine.cbEngNewComFailActiv, ECU_Comm_Fail_Activation)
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
            ' Each level threshold starts disabled, with its check box enabled and unchecked. The
            ' shutdown limits sit outside the warnings: low shutdown 2 is below low warning 3, and
            ' high shutdown 27 is above high warning 25.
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
            'Maintainance 
            M_Initilization_Controls.SetMaintenance()
            ' The maintenance action list comes from MaintenanceActionGC1X after SetMaintenance
            ' has run.
            M_Initilization_Controls.SetDropDownProperties(frmMaintenance.cbMnanceAction, MaintenanceActionGC1X)
            'Governor
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)

            ' Both actuator direction boxes, cbActDir and cbActDir1, are given the same "Anti
            ' clockwise" item.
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
            frmGovernor.pEngStrtStrtgy.Height = 260
            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 93)
            ' pGen1 is shown in place of pGeneral.
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
            ' Clearing before AddRange stops items from doubling when this routine runs again.
            ' Items(0) throws if Gov_Modes_1_2 is empty.
            frmGovernor.cbGovMode.Items.Clear()
            frmGovernor.cbGovMode.Items.AddRange(Gov_Modes_1_2)
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)
            M_Initilization_Controls.SetGovernorGenEgov(Set_Point_Selection12)
            M_Initilization_Controls.SetGovernorEngEgov()
            ' Index 1 needs at least two items in cbGovActApp, or the call throws and the routine
            ' returns False.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            M_Initilization_Controls.SetGovernorApplicationSettings()
            ' The family-wide routines run after all the model-specific writes, so any value they
            ' set replaces what was written earlier in this routine.
            M_Initilization_Controls.AnalogInputs1X_R1()
            frmOutputs.pOutputs.Height = 325
            M_Initilization_Controls.Generator1X_R1()
            M_Initilization_Controls.Maintenance1X_R1()
            M_Initilization_Controls.Governer1X_R1()
            M_Initilization_Controls.Engine1X_R1()
            M_Initilization_Controls.GC1X_application_settings()
            ' The test mode helper is called last, after every form has been prepared.
            SGC110_R3_TestMode_to_AutoExit()
            Return True
        Catch ex As Exception
            ' The exception is dropped without being logged or rethrown; the caller sees only
            ' False.
            Return False
        End Try
    End Function

#End Region


End Module
