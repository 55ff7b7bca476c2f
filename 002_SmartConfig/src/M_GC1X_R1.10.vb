Partial Module M_GC1X_R1

#Region "GC1X GRID Connect R1"

    ''' <summary>
    ''' Active limits table, indexed by parameter row and column. It is filled from one of the two
    ''' tables below on the first call.
    ''' </summary>
    Public Parameter_array_GC1X_R1(,) As Integer
    ''' <summary>
    ''' Set True once a limits table has been copied. Nothing here clears it, so later calls keep
    ''' the first table chosen even if VoltageSource changes.
    ''' </summary>
    Public quatatraFlag As Boolean
    Public Parameter_array_GC1X_R1_Non_Voltage_source(,) As Integer
    Public Parameter_array_GC1X_R1_Voltage_source(,) As Integer

    Friend DigitalInputSources_1X_R1() As String
    Public DigitalOutputSources_1X_R1() As String


    ''' <summary>
    ''' Sets up every configuration page for this model. Returns True on success, or False if a step
    ''' inside the Try throws. The result is returned as Object because no return type is declared.
    ''' </summary>
    Public Function InitilizeControlsGC1X_R1()

        ' These two run outside the Try, so an exception from them reaches the caller instead of
        ' turning into a False result.
        Outputs1X_R1()
        DigitalInputs1X_R1()

        Try

            ' Only VoltageSource 0 or 1 picks a table, and only on the first pass. Any other value
            ' leaves Parameter_array_GC1X_R1 as it was, which may still be Nothing.
            If frmMain.ProductProperties.VoltageSource.Equals(0) And quatatraFlag.Equals(False) Then
                ' Clone gives a separate Integer array, so changes made through the active table
                ' leave both source tables untouched.
                Parameter_array_GC1X_R1 = Parameter_array_GC1X_R1_Non_Voltage_source.Clone()
                quatatraFlag = True
            ElseIf frmMain.ProductProperties.VoltageSource.Equals(1) And quatatraFlag.Equals(False) Then
                Parameter_array_GC1X_R1 = Parameter_array_GC1X_R1_Voltage_source.Clone()
                quatatraFlag = True
            End If


            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = True

            'Module page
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

            'Digital Inputs
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)
            ' Digital inputs and analog inputs used as digital share the same source list.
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
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning5)
            SetAnalogInputAsDigitalActivation()

            'Input-Sensor-Calib
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            'Digital Input
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            'Analog Sensor 4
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
            'LOP 
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            'FLS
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
            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection32)
            SetAnalogSensor4Properties()
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
            ' The threshold type list is filled above but then disabled and hidden, so it keeps
            ' its current selection and cannot be edited.
            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False
            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False

            'Output page
            SetOutputs(DigitalOutputSources_1X_R1)
            SetOutputPFCApplicationSettings()

            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            frmTimers.pMonitoring.Height = 507
            frmTimers.p2xCrank.Location = New System.Drawing.Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            ' Each NumericUpDown and TrackBar pair gets the same maximum, so a value one accepts
            ' is always in range for the other.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udManStartDelay.Maximum = 30
            frmTimers.trManStartDelay.Maximum = 30
            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200
            SetTimerCranking()
            SetTimerGeneral()
            SetTimerEGGeneral1()


            'Generator page 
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

            ' These heights and this visibility replace the values set at the start of the
            ' Generator section. Edit these to change the final layout.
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

            'Mains page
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

            'Engine Page

            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.udTeeth.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            frmEngine.cbBattCharg.Checked = False

            frmEngine.pEgOvrSpeed.Location = New System.Drawing.Point(3, 105)
            frmEngine.pSpeedMon.Height = 331
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True

            ' Both speed actions are fixed to Shutdown. The under-speed list is hidden and the
            ' over-speed list is disabled, so neither can be changed on the page. The text must
            ' match a list item exactly to be selected.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False

            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162
            ' Minimum and maximum are set on both controls so the up-down box and the slider cover
            ' the same 0 to 500 range.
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

            SetMaintenance()
            SetDropDownProperties(frmMaintenance.cbMnanceAction, MaintenanceActionGC1X)
            'Governor Page
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)

            ' The text must match an entry of the list exactly to be selected.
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
            ' Gov_Modes_1_2 must hold at least one mode. An empty list makes Items(0) throw, which
            ' ends here with False.
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)

            SetGovernorGenEgov(Set_Point_Selection12)
            SetGovernorEngEgov()

            ' Needs at least two entries in the list, or the assignment throws and the function
            ' returns False.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            SetGovernorApplicationSettings()

            ' These model routines run after the shared Set calls, so any control touched by both
            ' ends with the value set here.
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

            ' Kept last because it reads Parameter_array_GC1X_R1. That table must have been chosen
            ' above, or the call throws and the function returns False.
            Gc1X_TestMode_to_AutoExit()

            Return True
        Catch ex As Exception
            ' Any failure inside the Try returns False without the exception. Pages already
            ' changed before the failure stay as they are.
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Relabels the test-mode timer as the auto-exit config timer and takes its limits from the
    ''' active parameter table.
    ''' </summary>
    Public Function Gc1X_TestMode_to_AutoExit()
        frmTimers.lblTestMode.Text = "Auto Exit Config Mode"
        frmTimers.lblTestModeUnit.Text = "sec"
        frmTimers.ttTimer.SetToolTip(frmTimers.lblTestMode, "Time duration for which if the controller is idle, it saves the changes and automatically exits the configuration mode")
        ' Row 209 holds the auto-exit limits, with column 2 as the minimum and column 3 as the
        ' maximum. For example, 10 and 600 give both controls a 10 to 600 range. Both controls
        ' clamp their current value into the new range.
        frmTimers.udTestMode.Maximum = Parameter_array_GC1X_R1(209, 3)
        frmTimers.udTestMode.Minimum = Parameter_array_GC1X_R1(209, 2)
        frmTimers.trTestMode.Maximum = Parameter_array_GC1X_R1(209, 3)
        frmTimers.trTestMode.Minimum = Parameter_array_GC1X_R1(209, 2)

        Return True
    End Function

#End Region

End Module
