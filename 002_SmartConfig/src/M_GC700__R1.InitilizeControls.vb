' Adapts the shared configuration forms to the GC700 R1 controller. It removes tab pages that do
' not apply, shows, hides, moves or resizes panels, and sets labels, ranges and defaults. It also
' calls the shared Set* helpers with this variant's option lists. InitilizeControls_GC700_R1 works
' through the pages in a fixed order: module, digital inputs, analog inputs, outputs, timers,
' generator, mains, engine, maintenance and governor. It then runs the 1X_R1 helpers and ends with
' GC700_TestMode_to_AutoExit, which turns the test mode timer into an auto-exit setting. The two
' source arrays are module-level lists passed to the input and output helpers.
Partial Module M_GC700__R1

    ''' <summary>
    ''' Digital input source choices. The same array goes to SetDigitalInputSources and
    ''' SetAnalogAsDigitalInputSources, so analog inputs used as digital ones offer the same two
    ''' choices.
    ''' </summary>
    Friend DigitalInputSources_GC700_R1() As String = {"Not Used", "User Configured"}
    ''' <summary>
    ''' Single-entry output source list, used only by the SetOutputs call below.
    ''' </summary>
    Public DigitalOutputSources_GC700_R1() As String = {"Disable"}

    ''' <summary>
    ''' Declared without an As clause, so it returns Object. It gives True when every step completes
    ''' and False as soon as any step throws.
    ''' </summary>
    Public Function InitilizeControls_GC700_R1()
        Try
            With frmMain
                .lbMain.Controls.Clear()
                .lblStart.Show()
                .tsUpdateFacProfiles.Visible = True
            End With
            With frmModule
                '*******************************Disabling controls***********************************************
                .tcMod.TabPages.Remove(frmModule.tpBTS)
                .tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
                .lblFuelSaverMode.Visible = False
                .cbFuelSaverMode.Visible = False
                ' The general module panel is placed at y=83, and the deep sleep and power-on mode
                ' controls are made visible and usable.
                .pModGen.Location = New System.Drawing.Point(0, 83)
                .lbDeepSleepEn.Visible = True
                .chDeepSleepEn.Visible = True
                .lbDeepSleepEn.Enabled = True
                .chDeepSleepEn.Enabled = True
                .lblPowerOnMode.Visible = True
                .cbPowerOnMode.Visible = True
            End With
            With frmModule
                ' The module-page helpers run after the visibility changes above and receive this
                ' variant's lists for power-on modes and communication mode.
                SetModuleGeneral(Power_On_Modes_1_2)
                SetModuleDisp()
                SetModuleComm(Communication_Mode)
                SetModuleSheduler()
                SetModuleBTS()
                SetModuleCyclic()
            End With

            With DigitalInputs
                .tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
                .tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
                .tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
                .tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)
            End With

            SetDigitalInputSources(DigitalInputSources_GC700_R1)
            SetAnalogAsDigitalInputSources(DigitalInputSources_GC700_R1)
            SetDigitalInputPolarities()
            ' Warning5 supplies the action choices for the digital inputs, and the same list is
            ' used for the analog-as-digital inputs.
            SetDigitalInputAction(myDefinitions.Warning5)
            SetDigitalInputActivation()
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(myDefinitions.Warning5)
            SetAnalogInputAsDigitalActivation()

            'Page 2 initialization
            With InputSensorCalib
                .tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
                .tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
                .tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
                .tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
                .tbDIFName.Text = "Auxiliary Input F"
                ' The engine temperature channel's digital-input name field is labelled as
                ' auxiliary input G.
                .tbEngTempDIName.Text = "Auxiliary Input G"
                .tbDIHName.Text = "Auxiliary Input H"

                .tpS4Sensor.Text = "Analog Input 4"
                .lblS4SensorPanelName.Text = "Analog Input 4"
                .tbS4DigitalInputName.Text = "Auxiliary Input I"
                ' Each analog channel below follows the same pattern. Its source dropdown is
                ' filled, its shutdown and warning checkboxes are cleared, and its circuit-fault
                ' action dropdown gets Warning5. The old checkbox-style fault alarm is hidden in
                ' favour of that dropdown.
                SetDropDownProperties(.cbAnalogHwtSource, Sensor_Selection5)
                .chEngineTempShutdownEnable.Checked = False
                .chEngineTempWarningEnable.Checked = False
                SetDropDownProperties(.cbEngineTempCktFaultAction, Warning5)


                .pHwtShtWar.Visible = True
                .lbTempAlarm.Visible = True
                .chHwtCircuitFaultWarningAlarm.Visible = False
                .cbEngineTempCktFaultAction.Visible = True
                .lbTempAlarm.Text = "Circuit Fault Action"


                SetDropDownProperties(.cbAnalogLOPResSource, Sensor_Selection4)
                .chLOPShutDownEnable.Checked = False
                .chLOPLevelWarningEnable.Checked = False
                SetDropDownProperties(.cbLOPResCircuitFaultAction, Warning5)

                .chOilAlarm.Visible = False
                .cbLOPResCircuitFaultAction.Visible = True
                .lblLOPCktFaultAlarm.Text = "Circuit Fault Action"

                SetDropDownProperties(.cbAnalogFLSSource, Sensor_Selection6)
                .chFlsShutdownEnable.Checked = False
                .chFlsWarningEnable.Checked = False
                SetDropDownProperties(.cbFuelAction, Warning5)


                .cbFuelAction.Visible = True

                .chFuelTheftAlarm.Checked = False
                SetDropDownProperties(.cbFlsReference, Sensor_Reference)
                .chFuelCktOpenAlarm.Visible = False

                .pFuelSenRef.Visible = True

                .lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
                .lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
                .lbFuelTheftThUnit.Text = "% / hour"

                ' Fuel tank capacity is editable here, while the fuel consumption sub-panel is
                ' hidden.
                .udFuelCap.Visible = True
                .subpFuelTankCap.Visible = True
                .subpFuelConsumption.Visible = False

                SetDropDownProperties(.cbS4SensorSelection, Sensor_Selection32)

                ' SetAnalogSensor4Properties runs after cbS4SensorSelection has been filled from
                ' Sensor_Selection32.
                SetAnalogSensor4Properties()
                .chS4ShutdownEnable.Checked = False
                .chS4WarningEnable.Checked = False
                SetDropDownProperties(.cbS4ThresholdType, Threshold_Type)
                SetDropDownProperties(.cbS4CircuitFaultAction, Warning5)
                .lblS4CircuitFaultAction.Text = "Circuit Fault Action"
                .tbS4AuxSensorAlarmName.Text = "S4 Sensor"
                ' The threshold type dropdown keeps the items loaded above but is disabled and
                ' hidden together with Label143, so the user cannot change it.
                .cbS4ThresholdType.Enabled = False
                .Label143.Enabled = False
                .cbS4ThresholdType.Visible = False
                .Label143.Visible = False
            End With

            SetOutputs(DigitalOutputSources_GC700_R1)
            SetOutputPFCApplicationSettings()

            ' Page 3 of module tab
            With frmTimers
                .tcTimer.TabPages.Remove(.tpPIUTimers)
                .tcTimer.TabPages.Remove(.tpEcoGenTimers)
                .udDeepSleep.Enabled = True
                .trDeepSleep.Enabled = True
                .pMonitoring.Height = 507
                .p2xCrank.Location = New Point(0, 123)
                .p2xCrank.Visible = True
                .pCranking.Height = 195
                ' Maxima are set in pairs so the up-down and track bar share one range: 300 for
                ' mains transfer, 30 for manual start delay and 43200 for auto start delay.
                ' Lowering a maximum below a control's current value pulls that value down to the
                ' new maximum.
                .udMainsTrans.Maximum = 300
                .trMainsTrans.Maximum = 300

                .udManStartDelay.Maximum = 30
                .trManStartDelay.Maximum = 30

                .udAutoStartDelay.Maximum = 43200
                .trAutoStartDelay.Maximum = 43200
            End With
            SetTimerCranking()
            SetTimerGeneral()
            SetTimerEGGeneral1()
            ' Page 4 of module tab
            With frmGenerator
                .tcGenrator.TabPages.Remove(.tpEarthCurrMon)
                .tcGenrator.TabPages.Remove(.tpGenConfig)
                ' Several of these properties are assigned again further down. pCurrMon ends at
                ' 254, pLoadMon at 374 and pAltConfig at 335, and pEngCTcorrectn ends visible,
                ' because the later assignments are the ones that remain.
                .pCurrMon.Height = 315
                .pLoadMon.Height = 201
                .pEngCTcorrectn.Visible = False
                .cbLoadUnbalAction.Enabled = True
                .udLoadUnbalTh.Enabled = True
                .trLoadUnbalTh.Enabled = True
                .udLoadUnbalDelay.Enabled = True
                .trLoadUnbalDelay.Enabled = True
                .udOCTh.Enabled = True
                .udOCDelay.Enabled = True
                .trOCTh.Enabled = True
                .trOCDelay.Enabled = True
                .udLoadUnbalTh.Enabled = True
                .udLoadUnbalDelay.Enabled = True
                .trLoadUnbalTh.Enabled = True
                .trLoadUnbalDelay.Enabled = True
                .udLoadMonTh.Enabled = True
                .udOLDelay.Enabled = True
                .trLoadMonTh.Enabled = True
                .trOLDelay.Enabled = True
                ' The FL rate controls are the only ones in this group left disabled.
                .udFLRate.Enabled = False
                .trFLRate.Enabled = False

                .pAltConfig.Height = 297
                .pAltConfig.Height = 335
                .pCM.Location = New Point(1, 82)
                .pCTLocation.Location = New Point(0, 215)
                .pCM.Height = 139
                .pEngCTcorrectn.Visible = True
                .pCurrMon.Height = 254
                .pLoadMon.Height = 374
                .lbLoadUnbalAction.Visible = True
                .lbLoadUnbalTh.Visible = True
                .lbLoadUnbalDelay.Visible = True
                .lbLoadUnbalThUnit.Visible = True
                .lbLoadUnbalDelayUnit.Visible = True
                .cbLoadUnbalAction.Visible = True
                .udLoadUnbalTh.Visible = True
                .trLoadUnbalTh.Visible = True
                .udLoadUnbalDelay.Visible = True
                .trLoadUnbalDelay.Visible = True
            End With
            ' All generator alarm actions use the Warning5 list, while pole count, AC system and
            ' CT location come from their own lists.
            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)
            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()
            SetGeneratorCurrentMon(Warning5, CT_Location)
            SetGeneratorLoadMon(Warning5, Warning5)
            SetGenrEarthCurrMon(Warning5)
            '' Page 5 of module tab
            With frmMains
                ' With the mains monitoring tab removed, pMainsMon11 is resized to 249.
                .tcMains.TabPages.Remove(.tppMainsMon)


                .pMainsMon11.Height = 249
            End With
            ' Mains configuration takes Warning4, unlike the Warning5 list used on the other
            ' pages.
            SetMainsConfig11Config(AC_System_1_2, Warning4)
            SetMainsVoltageMonitoring()
            SetMainsFrequencyMonitoring()
            SetMainsApplicationSettings()
            With frmMains
                ' All four under- and over-voltage threshold units read phase-to-neutral volts.
                .lbUVTripUnit.Text = "Volt Ph-N"
                .lbUVReturnUnit.Text = "Volt Ph-N"
                .lbOVReturnUnit.Text = "Volt Ph-N"
                .lbOVTripUnit.Text = "Volt Ph-N"
            End With

            ' Page 7 of module tab
            With frmEngine
                .udTeeth.Enabled = True
                .cbBattCharg.Checked = False
                .cbEngineSpeed.Enabled = True
                .pEgOvrSpeed.Location = New Point(3, 105)
                .pUnderOverSpeed.Location = New Point(3, 148)
                .pSpeedMon.Height = 361
                .lbUSShut.Visible = True
                .chUSShut.Visible = True
                ' Both speed actions are fixed to "Shutdown". The under-speed combo is hidden, and
                ' the over-speed combo and its label are disabled.
                .cbUnderSpdAction.SelectedItem = "Shutdown"
                .cbUnderSpdAction.Enabled = True
                .cbUnderSpdAction.Visible = False
                .lblOverSpdAction.Enabled = False
                .cbOverSpdAction.SelectedItem = "Shutdown"
                .cbOverSpdAction.Enabled = False
                .lblUnderSpdAction.Enabled = True
                .pPreheat.Height = 162

                .lblWpointFreq.Enabled = True
                .udWpointFreq.Enabled = True
                ' The range is set before the value because NumericUpDown and TrackBar throw when
                ' Value lies outside Minimum..Maximum. 274 fits inside 0..1000. An exception here
                ' would send the function to the Catch and return False.
                .udWpointFreq.Minimum = 0
                .udWpointFreq.Maximum = 1000
                .trWpointFreq.Minimum = 0
                .trWpointFreq.Maximum = 1000
                .udWpointFreq.Value = 274
                .trWpointFreq.Value = 274
            End With
            SetEngCrankDisconnect()
            SetEngSpeedMon(Engine_Speed_Sense)
            SetEngBattMon(Warning5, Warning5)
            SetEngChrgAlt(Warning5)
            SetEngPreheat()
            ' Page 9 of module tab
            SetMaintenance()
            ' The maintenance action dropdown is filled with MaintenanceActionGC1X after
            ' SetMaintenance has run.
            SetDropDownProperties(frmMaintenance.cbMnanceAction, MaintenanceActionGC1X)

            ' Page 11 (Governor in GC1X) of module tab
            With frmGovernor
                ' The engine PID, generator PID and eco tabs are removed. The eco speed and
                ' step-rate controls below are hidden as well.
                .tcGovernor.TabPages.Remove(.tpGovEngPID)
                .tcGovernor.TabPages.Remove(.tpGovGenPID)
                .tcGovernor.TabPages.Remove(.tpEco)


                frmGovernor.cbActDir.SelectedItem = "Anti clockwise"

                .lblEcoVarSpeed.Visible = False
                .chEcoVarSpeed.Visible = False
                .lblStepUpRate.Visible = False
                .udStepUpRate.Visible = False
                .lblStepUpRateUnit.Visible = False
                .trStepUpRate.Visible = False
                .udStepDownRate.Visible = False
                .lblStepDownRate.Visible = False
                .lblStepDownRateUnit.Visible = False
                .trStepDownRate.Visible = False
                .lblEcoSetSpeed.Visible = False
                .udEcoSetSpeed.Visible = False
                .lblEcoSetSpeedUnit.Visible = False
                .trEcoSetSpeed.Visible = False
                .lbSetSpeedSel.Visible = False
                .cbSetSpeedSel.Visible = False
                .udDroop.Enabled = False
                .pGenPIDEco.Location = New System.Drawing.Point(0, 36)
                .pGenGains.Height = 393
                .pEngStrtStrtgy.Height = 260
                .pGovEngStrtStrtgy.Location = New System.Drawing.Point(0, 93)

                frmGovernor.pGen1.Visible = True
                frmGovernor.pGeneral.Visible = False
                frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"

                ' Items(0) needs Gov_Modes_1_2 to hold at least one entry. An empty list throws
                ' ArgumentOutOfRangeException, which is caught, and the function returns False.
                frmGovernor.cbGovMode.Items.Clear()
                frmGovernor.cbGovMode.Items.AddRange(Gov_Modes_1_2)
                frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)
            End With

            SetGovernorGenEgov(Set_Point_Selection12)
            SetGovernorEngEgov()
            ' Index 1 requires at least two items in cbGovActApp, otherwise the assignment throws
            ' and the function returns False.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            SetGovernorApplicationSettings()
            ' These 1X_R1 helpers run after all the page settings above. Any property they assign
            ' again overrides the value set earlier in this function.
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

            ' The last step turns the test mode timer into the auto-exit setting.
            GC700_TestMode_to_AutoExit()

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Relabels the test mode timer controls on frmTimers as the auto-exit configuration timeout in
    ''' seconds and adds a tooltip. Their range comes from row 209 of Parameter_array_GC700_R1, with
    ''' column 2 as the minimum and column 3 as the maximum. It returns True and catches nothing
    ''' itself, but the call from InitilizeControls_GC700_R1 sits inside that function's Try block.
    ''' </summary>
    Public Function GC700_TestMode_to_AutoExit()
        'Version 2.2.x
        With frmTimers
            'Auto Exit Config Mode
            .lblTestMode.Text = "Auto Exit Config Mode"
            .lblTestModeUnit.Text = "sec"
            .ttTimer.SetToolTip(.lblTestMode, "Time duration for which if the controller is idle, it saves the changes and automatically exits the configuration mode")
            ' Maximum is set before Minimum. If the new maximum is below the old minimum, the
            ' control lowers its minimum to match, and the next line then sets the intended
            ' minimum. This order holds only while the row's minimum does not exceed its maximum.
            .udTestMode.Maximum = Parameter_array_GC700_R1(209, 3)
            .udTestMode.Minimum = Parameter_array_GC700_R1(209, 2)
            .trTestMode.Maximum = Parameter_array_GC700_R1(209, 3)
            .trTestMode.Minimum = Parameter_array_GC700_R1(209, 2)
        End With
        Return True
    End Function



End Module
