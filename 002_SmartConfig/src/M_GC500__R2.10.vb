Imports System.Management
Imports System.IO.Ports
Partial Module M_GC500__R2
    ''' <summary>
    ''' Parameter table indexed by parameter row and column. Only row 209, columns 2 and 3, are read
    ''' in this module.
    ''' </summary>
    Public Parameter_array_GC500_R2(,) As Integer
    Friend DigitalInputSources_GC500_R2() As String
    Public DigitalOutputSources_GC500_R2() As String
    ''' <summary>
    ''' Sets up every screen for this model. It returns True only when every step ran. Any exception
    ''' stops the rest of the setup, leaves the forms half set, and returns False without
    ''' rethrowing, so callers must check the result.
    ''' </summary>
    Public Function InitilizeControlsGC500_R2()
        Try
            ' Empties the main list before this model fills it. Clear removes the child controls
            ' without disposing them.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = True

            'TAB - MODULE
            '-------------------------------------------------------------------------------------------------------------------------------------------------------

            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            ' Removing a page that is not in the tab control does nothing, so running this setup
            ' again does not fail here.
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            frmModule.pModGen.Location = New System.Drawing.Point(0, 83)
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            SetModuleGeneral(Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            SetModuleSheduler()
            SetModuleBTS()
            SetModuleCyclic()

            'TAB1 - INPUTS
            '-------------------------------------------------------------------------------------------------------------------------------------------------------

            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            ' Plain digital inputs and analog inputs used as digital both take their sources from
            ' the same list, so DigitalInputSources_GC500_R2 must be filled before this call.
            SetDigitalInputSources(DigitalInputSources_GC500_R2)
            SetAnalogAsDigitalInputSources(DigitalInputSources_GC500_R2)
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning5)
            SetDigitalInputActivation()

            ' The names are written after the sources and actions are set, so they replace any
            ' name text left in these boxes.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning5)
            SetAnalogInputAsDigitalActivation()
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
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)
            ' Shutdown and warning start unchecked for each analog sensor. Only the circuit-fault
            ' drop-down carries an action by default.
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection6)
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = False
            SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            ' Open-circuit alarms become the Circuit Fault Action drop-down, so the checkbox is
            ' hidden and its label renamed.
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False

            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection32)
            SetAnalogSensor4Properties()
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
            ' The threshold-type list is filled above but then disabled and hidden along with its
            ' label, so the user cannot change it on this model.
            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False
            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False

            'TAB2 - OUTPUTS
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------

            SetOutputs(DigitalOutputSources_GC500_R2)
            SetOutputPFCApplicationSettings()

            'TAB3 - TIMERS
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            frmTimers.pMonitoring.Height = 507
            frmTimers.p2xCrank.Location = New System.Drawing.Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            ' Each up-down and its track bar get the same Maximum so both controls cover one
            ' range. Lowering a Maximum below the current Value clamps the Value down to it.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udManStartDelay.Maximum = 30
            frmTimers.trManStartDelay.Maximum = 30
            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200
            SetTimerCranking()
            SetTimerGeneral()
            SetTimerEGGeneral1()

            'TAB4 - GENERATOR
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------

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
            frmGenerator.udOCTh.Enabled = True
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
            frmGenerator.pCM.Location = New System.Drawing.Point(1, 82)
            frmGenerator.pCTLocation.Location = New System.Drawing.Point(0, 215)
            frmGenerator.pCM.Height = 139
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
            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)
            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()
            SetGeneratorCurrentMon(Warning5, CT_Location)
            SetGeneratorLoadMon(Warning5, Warning5)
            SetGenrEarthCurrMon(Warning5)

            'TAB5 - MAINS
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------

            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)

            frmMains.pMainsMon11.Height = 249

            ' Mains uses Warning4 here while the other alarm actions in this setup use Warning5.
            SetMainsConfig11Config(AC_System_1_2, Warning4)
            SetMainsVoltageMonitoring()
            SetMainsFrequencyMonitoring()
            SetMainsApplicationSettings()
            ' All four mains voltage thresholds are labelled phase-to-neutral.
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"

            'TAB6 - ENGINE
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------
            frmEngine.lbEngineSpeed.Enabled = True
            frmEngine.lblWpointFreq.Enabled = False
            frmEngine.cbEngineSpeed.Enabled = False
            frmEngine.udTeeth.Enabled = False
            frmEngine.udWpointFreq.Enabled = False
            frmEngine.lbTeeth.Enabled = False
            frmEngine.cbBattCharg.Checked = False
            frmEngine.pEgOvrSpeed.Location = New System.Drawing.Point(3, 105)
            frmEngine.pUnderOverSpeed.Location = New System.Drawing.Point(3, 148)

            frmEngine.pSpeedMon.Height = 361
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' Under-speed action is fixed to Shutdown and its drop-down hidden, so only the
            ' shutdown checkbox stays available to the user.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            ' Over-speed action is also fixed to Shutdown, and the control is disabled rather than
            ' hidden.
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162
            SetEngCrankDisconnect()
            SetEngSpeedMon(Engine_Speed_Sense1_2)
            SetEngBattMon(Warning5, Warning5)
            SetEngChrgAlt(Warning5)
            SetEngPreheat()

            'TAB7 - Maintenance
            '-------------------------------------------------------------------------------------------------------------------------------------------------------------
            SetMaintenance()
            SetDropDownProperties(frmMaintenance.cbMnanceAction, MaintenanceActionGC1X)

            'TAB8 - Governer
            '------------------------------------------------------------------------------------------------------------------------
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
            frmGovernor.pGenPIDEco.Location = New System.Drawing.Point(0, 36)
            frmGovernor.pGenGains.Height = 393
            frmGovernor.pEngStrtStrtgy.Height = 260
            frmGovernor.pGovEngStrtStrtgy.Location = New System.Drawing.Point(0, 93)
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
            frmGovernor.cbGovMode.Items.Clear()
            frmGovernor.cbGovMode.Items.AddRange(Gov_Modes_1_2)
            ' Picks the first mode after refilling the list. An empty Gov_Modes_1_2 makes Item(0)
            ' throw, which ends the whole setup with False.
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items.Item(0)
            SetGovernorGenEgov(Set_Point_Selection12)
            SetGovernorEngEgov()
            ' Needs at least two entries in cbGovActApp, or this throws
            ' ArgumentOutOfRangeException.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            SetGovernorApplicationSettings()
            ' These shared routines run after the model-specific settings above, so any control
            ' they also set keeps their value, not the one set here.
            Module1X_R1()
            NewTabPagesToBeHidden()

            AnalogInputs1X_R1()
            Timers1X_R1()
            frmOutputs.pOutputs.Height = 325
            Generator1X_R1()
            Maintenance1X_R1()
            Governer1X_R1()
            Engine1X_R1()
            GC1X_application_settings()
            ' This runs last, so its labels and limits for the test-mode controls replace anything
            ' the earlier calls set on them.
            Gc500_R2_TestMode_to_AutoExit()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Has no Try of its own, so exceptions reach the caller. It always returns True when it
    ''' completes.
    ''' </summary>
    Public Function Gc500_R2_TestMode_to_AutoExit()
        frmTimers.lblTestMode.Text = "Auto Exit Config Mode"
        frmTimers.lblTestModeUnit.Text = "sec"
        frmTimers.ttTimer.SetToolTip(frmTimers.lblTestMode, "Time duration for which if the controller is idle, it saves the changes and automatically exits the configuration mode")
        ' Row 209 holds this setting: column 2 is the minimum and column 3 the maximum. The array
        ' must already be filled with at least 210 rows and 4 columns. If not, this throws, and
        ' when called from InitilizeControlsGC500_R2 that becomes a False return.
        frmTimers.udTestMode.Maximum = Parameter_array_GC500_R2(209, 3)
        frmTimers.udTestMode.Minimum = Parameter_array_GC500_R2(209, 2)
        frmTimers.trTestMode.Maximum = Parameter_array_GC500_R2(209, 3)
        frmTimers.trTestMode.Minimum = Parameter_array_GC500_R2(209, 2)
        Return True
    End Function
End Module
