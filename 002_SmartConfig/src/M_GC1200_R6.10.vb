Partial Module M_GC1200_R6
    ''' <summary>
    ''' Working parameter table for this model. It is filled once from one of the two source tables
    ''' below, so edits to it leave those tables unchanged.
    ''' </summary>
    Public Parameter_array_GC1200_R6 As Integer(,)
    Public Parameter_array_GC1200_R6_Non_Voltage_source As Integer(,)
    Public Parameter_array_GC1200_R6_Voltage_source As Integer(,)
    Public DigitalOutputSources_1200_R6 As String()
    ''' <summary>
    ''' Returns True once every screen is set up, or False if any step inside the Try throws.
    ''' </summary>
    Public Function InitilizeControls_GC1200R6() As Object
        ' These two run outside the Try, so an exception from them reaches the caller instead of
        ' turning into False.
        Outputs1X_R1()
        DigitalInputs1X_R1()
        Try
            ' The default table is copied only while quatatraFlag is False. After the first copy,
            ' later calls keep the working table and any edits made to it. A VoltageSource other
            ' than 0 or 1 copies nothing and leaves the flag False.
            If frmMain.ProductProperties.VoltageSource.Equals(0) And quatatraFlag.Equals(False) Then
                ' Clone of an Integer array copies the element values, so the working table and
                ' the source table do not share entries.
                Parameter_array_GC1200_R6 = Parameter_array_GC1200_R6_Non_Voltage_source.Clone()
                quatatraFlag = True
            ElseIf frmMain.ProductProperties.VoltageSource.Equals(1) And quatatraFlag.Equals(False) Then
                Parameter_array_GC1200_R6 = Parameter_array_GC1200_R6_Voltage_source.Clone()
                quatatraFlag = True
            End If
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.tsUpdateFacProfiles.Visible = True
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
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)
            SetDigitalInputSources(DigitalInputSources_1X_R1)
            SetAnalogAsDigitalInputSources(DigitalInputSources_1X_R1)
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning5)
            SetDigitalInputActivation()
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            ' A delay of 0 is allowed on every auxiliary input.
            DigitalInputs.udDIADelay.Minimum = 0
            DigitalInputs.udDIBDelay.Minimum = 0
            DigitalInputs.udDICDelay.Minimum = 0
            DigitalInputs.udDIDDelay.Minimum = 0
            DigitalInputs.udDIEDelay.Minimum = 0
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning5)
            SetAnalogInputAsDigitalActivation()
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
            ' This overrides the False set above, so the theft alarm ends up enabled at 10 % per
            ' hour.
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            InputSensorCalib.udFuelTheftTh.Value = 10

            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection32)
            SetAnalogSensor4Properties()
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            ' Index 2 is valid only after SetDropDownProperties has filled the list. An
            ' out-of-range index throws, and the whole setup then returns False. The action is
            ' then fixed because the control is disabled.
            InputSensorCalib.cbS4CircuitFaultAction.SelectedIndex = 2
            InputSensorCalib.cbS4CircuitFaultAction.Enabled = False
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False
            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False
            SetOutputs(DigitalOutputSources_1200_R6)
            SetOutputPFCApplicationSettings()
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)

            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            frmTimers.pMonitoring.Height = 507
            frmTimers.p2xCrank.Location = New System.Drawing.Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            ' Each up-down and its track bar get the same Maximum so the two stay in step.
            ' Lowering a Maximum pulls the current Value down to it.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udManStartDelay.Maximum = 30
            frmTimers.trManStartDelay.Maximum = 30
            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200
            SetTimerCranking()
            SetTimerGeneral()
            SetTimerEGGeneral1()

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
            ' Several heights and visibilities in this block are set twice. The later assignment
            ' is the one that shows, for example 335 here and 254 and 374 below.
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
            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)
            ' Assigning a Value outside a control's Minimum to Maximum throws, which sends the
            ' whole setup to the False return. The ranges in force at this point must already
            ' cover these defaults.
            frmGenerator.udLoadFreq.Value = 45
            frmGenerator.trLoadFreq.Value = 45
            SetGeneratorVoltageMonitoring()
            frmGenerator.udUVWarTh.Value = 90
            frmGenerator.trUVWarTh.Value = 90
            SetGeneratorFrequencyMonitoring()
            ' Default frequency limits: shutdown at 45 and 55, warning at 47 and 52. Each warning
            ' sits inside its shutdown limit, so it fires first.
            frmGenerator.udUFShutTh.Value = 45
            frmGenerator.udUFWarTh.Value = 47
            frmGenerator.udOFShutTh.Value = 55
            frmGenerator.udOFWarTh.Value = 52
            SetGeneratorCurrentMon(Warning5, CT_Location)
            SetGeneratorLoadMon(Warning5, Warning5)
            frmGenerator.udGenRate.Value = 150
            frmGenerator.trGenRate.Value = 150
            frmGenerator.udLoadMonTh.Value = 90
            frmGenerator.trLoadMonTh.Value = 90
            frmGenerator.udExtOLTripThresh.Value = 100
            frmGenerator.trExtOLTripThresh.Value = 100
            SetGenrEarthCurrMon(Warning5)


            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 249
            SetMainsConfig11Config(AC_System_1_2, Warning4)
            SetMainsVoltageMonitoring()
            SetMainsFrequencyMonitoring()
            SetMainsApplicationSettings()
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"
            ' Trip at 45 and 55, return at 47 and 52. Each return value lies 2 inside the trip
            ' value, which gives 2 of hysteresis so the mains state does not toggle near a limit.
            frmMains.udUFTrip.Value = 45
            frmMains.udUFReturn.Value = 47
            frmMains.udOFReturn.Value = 52
            frmMains.udOFTrip.Value = 55

            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.udTeeth.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            ' 274 must fit the range the controls have at this point. The 0 to 500 range is
            ' applied only further down.
            frmEngine.udWpointFreq.Value = 274
            frmEngine.trWpointFreq.Value = 274
            frmEngine.cbBattCharg.Checked = False
            frmEngine.pEgOvrSpeed.Location = New System.Drawing.Point(3, 105)
            frmEngine.pSpeedMon.Height = 358
            frmEngine.pUnderOverSpeed.Location = New System.Drawing.Point(3, 151)
            frmEngine.pUnderOverSpeed.Height = 204
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' Under-speed action is fixed to Shutdown with its selector hidden. Over-speed is
            ' fixed to Shutdown with its selector disabled.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500


            SetEngCrankDisconnect()
            SetEngSpeedMon(Engine_Speed_Sense)
            SetEngBattMon(Warning5, Warning5)
            SetEngChrgAlt(Warning5)
            SetEngPreheat()
            frmEngine.udPHTime.Value = 10
            frmEngine.trPHTime.Value = 10
            SetEngMPUApplicationSettings()
            SetMaintenance()
            SetDropDownProperties(frmMaintenance.cbMnanceAction, MaintenanceActionGC1X)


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
            ' Items(0) throws if Gov_Modes_1_2 is empty, which ends the setup with False.
            frmGovernor.cbGovMode.Items.Clear()
            frmGovernor.cbGovMode.Items.AddRange(Gov_Modes_1_2)
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)
            SetGovernorGenEgov(Set_Point_Selection12)
            SetGovernorEngEgov()
            ' This needs at least two entries in the list.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            SetGovernorApplicationSettings()
            ' Both set speeds default to 1500 and must lie within their controls' ranges.
            frmGovernor.udGenSetSpeed.Value = 1500
            frmGovernor.udEngSetSpeed.Value = 1500
            ' These shared routines run after the model-specific settings above. Anything they set
            ' on the same controls replaces the values from this function.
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
            Gc1200R6_TestMode_to_AutoExit()
            Return True
        Catch ex As Exception
            ' Steps before the one that threw stay applied, so the screens can be left partly
            ' configured.
            Return False
        End Try
    End Function

End Module
