Imports System.Management
Partial Module M_GC1100_R6
    Public Parameter_array_GC1100_R6(,) As Integer
    Public Parameter_array_GC1100_R6_Non_Voltage_source(,) As Integer
    Public Parameter_array_GC1100_R6_Voltage_source(,) As Integer

#Region "Initilization Function"
    ''' <summary>
    ''' Declared without a return type, so it returns Object holding True or False. Any exception in
    ''' the Try block makes it return False, and the steps after the failing line do not run. The
    ''' screens can then be left partly set up.
    ''' </summary>
    Public Function InitilizeControlsGC1100_R6()
        'First Initilazation For New Tab Page Comtrols
        Outputs1X_R1()
        DigitalInputs1X_R1()
#Region "Try Block"
        Try
            ' The table is picked only while quatatraFlag is False; once it is True this block
            ' copies nothing and the earlier table stays in place, even if VoltageSource has
            ' changed. A VoltageSource other than 0 or 1 also leaves the table unchanged. Both
            ' sides of And are evaluated.
            If (frmMain.ProductProperties.VoltageSource.Equals(0) And quatatraFlag.Equals(False)) Then
                ' Clone gives an independent copy of the Integer values, so later edits to
                ' Parameter_array_GC1100_R6 do not change the non-voltage-source table.
                Parameter_array_GC1100_R6 = CType(Parameter_array_GC1100_R6_Non_Voltage_source.Clone, Integer(,))
                quatatraFlag = True
            ElseIf (frmMain.ProductProperties.VoltageSource.Equals(1) And quatatraFlag.Equals(False)) Then
                ' Same copy as above, taken from the voltage-source table.
                Parameter_array_GC1100_R6 = CType(Parameter_array_GC1100_R6_Voltage_source.Clone, Integer(,))
                quatatraFlag = True
            End If
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.tsUpdateFacProfiles.Visible = True
#Region "MODULE"

            ' Removed tab pages are never added back by this function.
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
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

#End Region


#Region "DIGITAL INPUTS"
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)
            ' Digital inputs and analog-as-digital inputs take their choices from the same source
            ' list.
            SetDigitalInputSources(DigitalInputSources_1X_R1)
            SetAnalogAsDigitalInputSources(DigitalInputSources_1X_R1)
            SetDigitalInputPolarities()
            ' Digital input actions use the same Warning5 list as the analog-as-digital inputs
            ' below.
            SetDigitalInputAction(Warning5)
            SetDigitalInputActivation()
            ' Delays for auxiliary inputs A to E may go down to zero.
            DigitalInputs.udDIADelay.Minimum = 0
            DigitalInputs.udDIBDelay.Minimum = 0
            DigitalInputs.udDICDelay.Minimum = 0
            DigitalInputs.udDIDDelay.Minimum = 0
            DigitalInputs.udDIEDelay.Minimum = 0
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            'Analog Input as Digital Input
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning5)
            SetAnalogInputAsDigitalActivation()

            ' The analog-as-digital input delays may also go down to zero.
            InputSensorCalib.udEngineTempDIDelay.Minimum = 0
            InputSensorCalib.udDIHDelay.Minimum = 0
            InputSensorCalib.udLOPResistiveDIDelay.Minimum = 0
            InputSensorCalib.udS4DigitalInputDelay.Minimum = 0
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
            ' Each analog sensor tab gets its own sensor-selection list. Its circuit-fault action
            ' uses Warning5 and is labelled "Circuit Fault Action".
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)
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
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"

            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False

            ' The S4 sensor list is filled before SetAnalogSensor4Properties runs.
            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection32)
            SetAnalogSensor4Properties()
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)

            SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)

            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            ' Index 2 needs the Warning5 list to hold at least three entries. The choice is then
            ' locked by disabling the box.
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = 2
            InputSensorCalib.cbS4CircuitFaultAction.Enabled = False
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
            ' The threshold-type list is still filled above, so the control holds values even
            ' though it is hidden and disabled here.
            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False
            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False


#End Region


#Region "OUTPUTS"
            SetOutputs(DigitalOutputSources_1X_R1)
            'Conditions for PFC Correction
            SetOutputPFCApplicationSettings()
#End Region


#Region "TIMERS"

            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            frmTimers.pMonitoring.Height = 507
            frmTimers.p2xCrank.Location = New System.Drawing.Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            ' Each up-down box and its matching slider get the same maximum, so either control can
            ' reach the full range.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udManStartDelay.Maximum = 30
            frmTimers.trManStartDelay.Maximum = 30
            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200

            SetTimerCranking()
            SetTimerGeneral()
            SetTimerEGGeneral1()

#End Region

#Region "GENERATOR"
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
            ' The alternator pole list, AC system list and fault action list are passed together
            ' here.
            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)

            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()
            SetGeneratorCurrentMon(Warning5, CT_Location)
            SetGeneratorLoadMon(Warning5, Warning5)
            SetGenrEarthCurrMon(Warning5)

#End Region


#Region "MAINS"

            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 249
            ' Mains configuration uses Warning4, while the generator above uses Warning5.
            SetMainsConfig11Config(AC_System_1_2, Warning4)
            SetMainsVoltageMonitoring()
            SetMainsFrequencyMonitoring()
            SetMainsApplicationSettings()
            ' All four mains voltage trip and return thresholds are shown in phase-to-neutral
            ' volts.
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"

            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"
#End Region


#Region "ENGINE"


            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.udTeeth.Enabled = True
            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            frmEngine.udWpointFreq.Value = 274
            frmEngine.trWpointFreq.Value = 274
            frmEngine.cbBattCharg.Checked = False
            frmEngine.pSpeedMon.Height = 360
            frmEngine.pUnderOverSpeed.Location = New System.Drawing.Point(0, 151)
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162
            ' The range 0 to 500 covers the default of 274 set above on the same up-down box and
            ' slider.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500
            SetEngCrankDisconnect()
            SetEngSpeedMon(Engine_Speed_Sense)
            SetEngBattMon(Warning5, Warning5)
            SetEngChrgAlt(Warning5)
            SetEngPreheat()
            SetEngMPUApplicationSettings()
#End Region

#Region "MAINTENANCE"
            SetMaintenance()
            ' The maintenance action list is filled after SetMaintenance has run.
            SetDropDownProperties(frmMaintenance.cbMnanceAction, MaintenanceActionGC1X)
#End Region

#Region "GOVERNOR"

            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)
            ' Both actuator-direction boxes start on "Anti clockwise".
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
            ' The list is cleared first, so repeated calls do not add the modes twice.
            frmGovernor.cbGovMode.Items.AddRange(Gov_Modes_1_2)
            ' Selects the first governor mode as the default. This needs Gov_Modes_1_2 to be
            ' non-empty.
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)

            SetGovernorGenEgov(Set_Point_Selection12)
            SetGovernorEngEgov()
            ' Selects the second entry, so the list must already hold at least two items.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            SetGovernorApplicationSettings()
#End Region

#Region "CALLING Of ALL GC1.1 R1 Function"
            ' These shared helpers run after the model-specific settings above, so any control
            ' they also set ends with their value.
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
#End Region
            ' Runs last, so nothing later in this function overwrites the test-mode label, tooltip
            ' or limits.
            Gc1X_TestMode_to_AutoExit()
            Return True
        Catch ex As Exception
            Return False
        End Try
#End Region
    End Function
#End Region


#Region "Test Mode to Auto exit"
    Public Function Gc1X_TestMode_to_AutoExit()
        frmTimers.lblTestMode.Text = "Auto Exit Config Mode"
        frmTimers.lblTestModeUnit.Text = "sec"
        frmTimers.ttTimer.SetToolTip(frmTimers.lblTestMode, "Time duration for which if the controller is idle, it saves the changes and automatically exits the configuration mode")
        ' Row 209 of the chosen table holds the limits, with the maximum in column 3 and the
        ' minimum in column 2. If no table was ever copied, this indexing throws.
        frmTimers.udTestMode.Maximum = Parameter_array_GC1100_R6(209, 3)
        frmTimers.udTestMode.Minimum = Parameter_array_GC1100_R6(209, 2)
        ' The slider gets the same pair as the up-down box, so both accept the same range.
        frmTimers.trTestMode.Maximum = Parameter_array_GC1100_R6(209, 3)
        frmTimers.trTestMode.Minimum = Parameter_array_GC1100_R6(209, 2)
        Return True
    End Function
#End Region

End Module
