Imports SmartConfig.myDefinitions

Partial Module M_GC500__R3
    ''' <summary>
    ''' The shown code reads only columns 2 and 3 of row 209. It must be filled before
    ''' InitilizeControlsGC500_R3 runs.
    ''' </summary>
    Public Parameter_array_GC500_R3 As Integer(,)
    ''' <summary>
    ''' Both source lists are passed to the setup calls, so they must be filled before
    ''' InitilizeControlsGC500_R3 runs.
    ''' </summary>
    Friend DigitalInputSources_GC500_R3() As String
    Public DigitalOutputSources_GC500_R3() As String

#Region "Set_Controls"
    ''' <summary>
    ''' Any exception in any step lands in the Catch and returns False, leaving the forms partly set
    ''' up; True only means every step ran. With no As clause, the result is an Object holding a
    ''' Boolean.
    ''' </summary>
    Function InitilizeControlsGC500_R3()
        Try
            'Remove all controls
            frmMain.lbMain.Controls.Clear()

            'Show Welcome screen
            frmMain.lblStart.Show()

            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.tsUpdateFacProfiles.Visible = True
            ' This function only removes tab pages and never adds any back. Removing a page that
            ' is already gone does nothing, so a repeated call is harmless for these lines.
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)

            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            ' Panel positions and heights in this function are absolute pixel values that match
            ' which controls are shown or hidden here. Changing visibility means revisiting them.
            frmModule.pModGen.Location = New System.Drawing.Point(0, 83)
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True


            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            M_Initilization_Controls.SetModuleGeneral(Power_On_Modes_1_2)
            M_Initilization_Controls.SetModuleDisp()
            M_Initilization_Controls.SetModuleComm(Communication_Mode)
            M_Initilization_Controls.SetModuleSheduler()
            M_Initilization_Controls.SetModuleBTS()
            M_Initilization_Controls.SetModuleCyclic()

            'Digital Input
            'General
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            ' Digital inputs and analog-used-as-digital inputs share one source list, so editing
            ' it changes both.
            M_Initilization_Controls.SetDigitalInputSources(DigitalInputSources_GC500_R3)
            M_Initilization_Controls.SetAnalogAsDigitalInputSources(DigitalInputSources_GC500_R3)

            M_Initilization_Controls.SetDigitalInputPolarities()
            M_Initilization_Controls.SetDigitalInputAction(Warning5)
            M_Initilization_Controls.SetDigitalInputActivation()

            'TAB1 FUNCTIONS
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            ' A minimum of 0 allows a zero delay on every auxiliary input.
            DigitalInputs.udDIADelay.Minimum = 0
            DigitalInputs.udDIBDelay.Minimum = 0
            DigitalInputs.udDICDelay.Minimum = 0
            DigitalInputs.udDIDDelay.Minimum = 0
            DigitalInputs.udDIEDelay.Minimum = 0
            'TAB2 ANALOG AS DIGIT
            M_Initilization_Controls.SetAnalogInputAsDigitalPolarities()
            M_Initilization_Controls.SetAnalogInputAsDigitalAction(Warning5)
            M_Initilization_Controls.SetAnalogInputAsDigitalActivation()

            InputSensorCalib.udEngineTempDIDelay.Minimum = 0
            InputSensorCalib.udDIHDelay.Minimum = 0
            InputSensorCalib.udLOPResistiveDIDelay.Minimum = 0
            'Analog Input
            'General
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)

            ' Inputs F to H carry on the naming of inputs A to E on the digital input form.
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"

            InputSensorCalib.tpS4Sensor.Text = "Analog Input 4"
            InputSensorCalib.lblS4SensorPanelName.Text = "Analog Input 4"
            ' Sensor 4 is shown as a generic analog input, and its digital use continues the
            ' sequence as input I.
            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input I"

            'TAB 1 HIGH WTR TEMP
            'Sensor Selection
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)
            'Enable
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False
            'Circuit Fault Action
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            ' For this model the fault check box is hidden and the drop-down shown instead, with
            ' the label renamed to match. The oil and fuel tabs below follow the same pattern.
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"

            'TAB 2 LOP
            'Sensor Selection 
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)
            'Enable
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False
            'Circuit Fault Action
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"

            'TAB3 FUEL
            'Sensor selection
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection6)
            'Enable
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False


            'TAB 4
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection32)
            M_Initilization_Controls.SetAnalogSensor4Properties()
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"

            'Remove threshold type
            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False
            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False
            'Output Functions

            M_Initilization_Controls.SetOutputs(DigitalOutputSources_GC500_R3)
            M_Initilization_Controls.SetOutputPFCApplicationSettings()

            'Timers 
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            frmTimers.pMonitoring.Height = 507
            frmTimers.p2xCrank.Location = New System.Drawing.Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195

            ' Each spinner and its slider get the same maximum so the pair covers the same range;
            ' change both together.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udManStartDelay.Maximum = 30
            frmTimers.trManStartDelay.Maximum = 30
            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200

            M_Initilization_Controls.SetTimerCranking()
            M_Initilization_Controls.SetTimerGeneral()
            M_Initilization_Controls.SetTimerEGGeneral1()

            'Generator Protections
            'Configuration
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            'Current Monitoring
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
            'EARTH FAULT CURRENT
            frmGenerator.udLoadMonTh.Enabled = True
            frmGenerator.udOLDelay.Enabled = True
            frmGenerator.trLoadMonTh.Enabled = True
            frmGenerator.trOLDelay.Enabled = True
            'RATE OF FREQ CHANGE
            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False


            'Frequency monitoring
            frmGenerator.pAltConfig.Height = 297
            frmGenerator.pAltConfig.Height = 335
            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215)
            frmGenerator.lblCTCalibFac.Enabled = False
            frmGenerator.udCTCalibFac.Enabled = False
            frmGenerator.trCTCalibFac.Enabled = False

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

            M_Initilization_Controls.SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)
            M_Initilization_Controls.SetGeneratorVoltageMonitoring()
            M_Initilization_Controls.SetGeneratorFrequencyMonitoring()
            M_Initilization_Controls.SetGeneratorCurrentMon(Warning5, CT_Location)
            M_Initilization_Controls.SetGeneratorLoadMon(Warning5, Warning5)
            M_Initilization_Controls.SetGenrEarthCurrMon(Warning5)
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 249

            M_Initilization_Controls.SetMainsConfig11Config(AC_System_1_2, Warning4)
            M_Initilization_Controls.SetMainsVoltageMonitoring()
            M_Initilization_Controls.SetMainsFrequencyMonitoring()
            M_Initilization_Controls.SetMainsApplicationSettings()
            ' Mains trip and return thresholds are labelled as phase-to-neutral voltage.
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"

            'Prime Mover tab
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
            'added 1118 GC500 R3s code version 8 October 2022
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' The under-speed action is fixed at Shutdown and its drop-down hidden. The selection
            ' only takes if "Shutdown" is already among the items.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            ' Over-speed action is likewise pinned to Shutdown and locked.
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            'end
            frmEngine.pPreheat.Height = 162

            M_Initilization_Controls.SetEngCrankDisconnect()
            M_Initilization_Controls.SetEngSpeedMon(Engine_Speed_Sense1_2)
            M_Initilization_Controls.SetEngBattMon(Warning5, Warning5)
            M_Initilization_Controls.SetEngChrgAlt(Warning5)
            M_Initilization_Controls.SetEngPreheat()

            'Maintenance
            M_Initilization_Controls.SetMaintenance()
            ' Maintenance actions use the GC1X list rather than a model-specific one.
            M_Initilization_Controls.SetDropDownProperties(frmMaintenance.cbMnanceAction, MaintenanceActionGC1X)

            ''#2168 GC500 R3s controller can be booted with missing Fuel Amplifier 4-20mA input"
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            'End
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)
            ' The actuator direction defaults to anti-clockwise here and again on cbActDir1 below.
            ' Both lists need that exact text.
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"

            'Hide Eco Variable speed and rate and set point 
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
            'added 1118 GC500 R3s code version 8 October 2022 changes
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
            ' The list is cleared first so only Gov_Modes_1_2 remains. Item(0) throws if that
            ' array is empty.
            frmGovernor.cbGovMode.Items.Clear()
            frmGovernor.cbGovMode.Items.AddRange(Gov_Modes_1_2)
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items.Item(0)
            'end
            M_Initilization_Controls.SetGovernorGenEgov(Set_Point_Selection12)
            M_Initilization_Controls.SetGovernorEngEgov()
            'Default selected for Proportional output
            frmGovernor.cbGovActApp.SelectedIndex = 1
            M_Initilization_Controls.SetGovernorApplicationSettings()

            ' These family-wide calls run after the model-specific settings above, so anything
            ' they set on the same controls replaces what was set here.
            M_Initilization_Controls.Module1X_R1()
            'SITE Dependent code change
            M_Initilization_Controls.NewTabPagesToBeHidden()
            M_Initilization_Controls.AnalogInputs1X_R1()
            M_Initilization_Controls.Timers1X_R1()
            frmOutputs.pOutputs.Height = 325
            M_Initilization_Controls.Generator1X_R1()
            M_Initilization_Controls.Maintenance1X_R1()
            M_Initilization_Controls.Governer1X_R1()
            M_Initilization_Controls.Engine1X_R1()
            M_Initilization_Controls.GC1X_application_settings()

            ' This runs after all the shared 1X_R1 calls, so the relabelling and limits it writes
            ' are the last values set on these timer controls in this function.
            GC500_R3_TestMode_to_AutoExit()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region

    ''' <summary>
    ''' This relabels the test-mode timer as the auto-exit period for configuration mode. It always
    ''' returns True when it completes, and any failure surfaces as an exception instead.
    ''' </summary>
    Function GC500_R3_TestMode_to_AutoExit()
        'Changes 1345
        frmTimers.lblTestMode.Text = "Auto Exit Config Mode"
        frmTimers.lblTestModeUnit.Text = "sec"
        frmTimers.ttTimer.SetToolTip(frmTimers.lblTestMode, "Time duration for which if the controller is idle, it saves the changes and automatically exits the configuration mode")
        ' Row 209 of the parameter table holds this timer's limits, with column 3 as the maximum
        ' and column 2 as the minimum. If the table is Nothing or too small, this throws, and the
        ' caller's Catch turns that into False.
        frmTimers.udTestMode.Maximum = Parameter_array_GC500_R3(209, 3)
        ' Maximum is set before Minimum. Windows Forms pulls the other bound and the current value
        ' into range on each assignment, so this order still reaches the final range even when the
        ' new maximum is below the old minimum.
        frmTimers.udTestMode.Minimum = Parameter_array_GC500_R3(209, 2)
        frmTimers.trTestMode.Maximum = Parameter_array_GC500_R3(209, 3)
        frmTimers.trTestMode.Minimum = Parameter_array_GC500_R3(209, 2)
        Return True
    End Function

End Module
