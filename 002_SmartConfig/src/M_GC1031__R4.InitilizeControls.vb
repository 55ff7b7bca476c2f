' Sets up the configuration screens for the GC1031_R4 variant. It first calls the shared output
' and digital-input routines. Then it works through the main, module, input, output, timer,
' generator, mains, engine, maintenance and governor forms, removing unused tab pages, resizing
' and moving panels, showing or hiding controls and filling drop-downs. Each block changes only
' properties on shared form instances, and any step may overwrite an earlier one. The later
' generic 1X_R1 routines and the GC1031 application-settings calls therefore run last. The caller
' receives True if the whole sequence finishes and False if any step inside the Try throws.
Imports SmartConfig.myDefinitions
Imports SmartConfig.GencomDLL
Imports ATS.GencomConfig.GencomInst
Partial Module M_GC1031__R4
#Region " Delclaraion "
#Region " Digital Inputs Sources "
   
    ''' <summary>
    ''' The two source choices used by both the real digital inputs and the analogue inputs run as
    ''' digital (see SetDigitalInputSources and SetAnalogAsDigitalInputSources below), so both lists
    ''' offer the same options.
    ''' </summary>
    Friend DigitalInputSources_GC1031_R4() As String = {"Not Used", "User Configured"}

#End Region
#Region " Digital Outputs Sources "
  
    ''' <summary>
    ''' Holds one output source, "Disable", which is handed to SetOutputs when the outputs form is
    ''' prepared.
    ''' </summary>
    Public DigitalOutputSources_GC1031_R4 As String() = {"Disable"}
 
#End Region
#End Region
#Region "Public Functions"

    ''' <summary>
    ''' Returns an Object that carries a Boolean. True means every step inside the Try ran, and
    ''' False means an exception was caught part way, leaving the forms partly configured.
    ''' </summary>
    Public Function InitilizeControlsGC1031_R4() As Object
        'Application settings on top of Outputs and digital inputs

        'Modules
        Call Outputs1X_R1()
        ' These two module calls sit outside the Try, so an exception from them reaches the caller
        ' instead of producing a False result.
        Call DigitalInputs1X_R1()

        Try
            'Main form
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = True

            'Module

            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            ' The fuel-saver controls are hidden and the general panel is moved and resized, so
            ' that the panels below sit against the remaining controls.
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            frmModule.pModGen.Location = New System.Drawing.Point(0, 83)
            frmModule.pGeneral.Height = 279
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            ' Deep sleep stays visible but disabled, which matches the deep-sleep timer controls
            ' disabled on the timers form further down.
            frmModule.lbDeepSleepEn.Enabled = False
            frmModule.chDeepSleepEn.Enabled = False
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            ' Setting SelectedIndex to 0 needs each of these combo boxes to hold at least one item
            ' already; an empty list throws and ends the method with False.
            frmModule.cbCycl.SelectedIndex = 0
            frmModule.cbEvOcc.SelectedIndex = 0
            frmModule.cbEvMon1.SelectedIndex = 0
            frmModule.cbEcoEvday.SelectedIndex = 0
            frmModule.cbEvMon2.SelectedIndex = 0
            frmModule.cb45minBO.SelectedIndex = 0
            frmModule.cbEvDay.SelectedIndex = 0
            frmModule.cbEcoEvOcc.SelectedIndex = 0
            frmModule.cbexOption.SelectedIndex = 0

            ' Each SetModule call receives the option list for its group, and these run after the
            ' visibility changes above.
            SetModuleGeneral(myDefinitions.Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(myDefinitions.Communication_Mode)
            SetModuleSheduler()
            SetModuleCyclic()

            'Digital Inputs
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)
            SetDigitalInputSources(DigitalInputSources_GC1031_R4)
            SetAnalogAsDigitalInputSources(DigitalInputSources_GC1031_R4)
            SetDigitalInputPolarities()
            ' Warning5 is the action list passed to both the digital inputs and the
            ' analogue-as-digital inputs, so both offer the same alarm actions.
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


            'Analogue Inputs
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            ' Inputs F, G and H are labelled on the analogue tabs so the auxiliary input names
            ' continue the A to E sequence set just above.
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            'S4 Sensor
            InputSensorCalib.tpS4Sensor.Text = "Analog Input 4"
            InputSensorCalib.lblS4SensorPanelName.Text = "Analog Input 4"
            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input I"

            ' Each sensor block below follows the same pattern: fill the sensor-type list, clear
            ' the shutdown and warning checks, load the circuit-fault action list from Warning5,
            ' hide the circuit-fault checkbox in favour of the action drop-down, and relabel it
            ' "Circuit Fault Action".
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, myDefinitions.Sensor_Selection5)
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, myDefinitions.Warning5)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"

            ' The oil pressure sensor uses Sensor_Selection4, while engine temperature uses
            ' Sensor_Selection5 and fuel level uses Sensor_Selection6.
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, myDefinitions.Sensor_Selection4)
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, myDefinitions.Warning5)
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"

            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, myDefinitions.Sensor_Selection6)
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbFuelAction, myDefinitions.Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = False
            ' The fuel sensor also gets a reference list, and its reference panel is shown so that
            ' drop-down can be seen.
            SetDropDownProperties(InputSensorCalib.cbFlsReference, myDefinitions.Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            ' The tank capacity panel is shown and the consumption panel hidden, so fuel is
            ' configured by capacity only.
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, myDefinitions.Sensor_Selection32)
            ' SetAnalogSensor4Properties runs after the S4 sensor list is filled, so it works with
            ' the Sensor_Selection32 entries.
            SetAnalogSensor4Properties()
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, myDefinitions.Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, myDefinitions.Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
            ' The threshold-type drop-down is filled at the line above but then disabled and
            ' hidden together with its label, so the user cannot change it.
            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False
            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False

            'Outputs
            SetOutputs(DigitalOutputSources_GC1031_R4)
            ' Runs after SetOutputs, so the application settings are applied on top of the single
            ' "Disable" source list.
            SetOutputPFCApplicationSettings()

            'Timers
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.lbDeepSleepTmr.Enabled = False
            frmTimers.udDeepSleep.Enabled = False
            frmTimers.trDeepSleep.Enabled = False
            frmTimers.pMonitoring.Height = 507
            frmTimers.p2xCrank.Location = New System.Drawing.Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            ' Each up-down box and its track bar get the same Maximum so the paired controls cover
            ' one range, for example 0 to 43200 for the auto start delay. Lowering a Maximum below
            ' the current value pulls that value down.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udManStartDelay.Maximum = 30
            frmTimers.trManStartDelay.Maximum = 30
            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200

            ' The cranking and general timer setup runs after the cranking panel has been placed
            ' and resized.
            SetTimerCranking()
            SetTimerEGGeneral1()

            'GENERATOR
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

            ' The FL rate up-down and track bar are disabled together so neither can be changed on
            ' its own.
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

            ' Warning5 supplies the alarm action list here and in the current and load monitoring
            ' calls below.
            SetGeneratorAlternatorConfig(myDefinitions.No_Of_Poles, myDefinitions.AC_System_1_2, myDefinitions.Warning5)
            ' Runs after SetGeneratorAlternatorConfig, so this AC_System_BandS list is what
            ' cbACSys holds afterwards.
            SetDropDownProperties(frmGenerator.cbACSys, myDefinitions.AC_System_BandS)
            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()
            SetGeneratorCurrentMon(myDefinitions.Warning5, myDefinitions.CT_Location)
            SetGeneratorLoadMon(myDefinitions.Warning5, myDefinitions.Warning5)

            'MAINS
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 249
            ' Mains uses Warning4 rather than Warning5 for its action list.
            SetMainsConfig11Config(myDefinitions.AC_System_1_2, myDefinitions.Warning4)
            SetMainsVoltageMonitoring()
            SetMainsFrequencyMonitoring()
            SetMainsApplicationSettings()
            ' Applied after the mains config call, so the AC_System_BandS list on cbMainsSys11 is
            ' what remains.
            SetDropDownProperties(frmMains.cbMainsSys11, myDefinitions.AC_System_BandS)
            ' All four under and over voltage units read phase-to-neutral volts.
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"

            'ENGINE
            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.udTeeth.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            frmEngine.cbBattCharg.Checked = False
            frmEngine.pEgOvrSpeed.Location = New System.Drawing.Point(3, 105)
            frmEngine.pSpeedMon.Height = 331
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' Under-speed is set to Shutdown and left enabled but hidden, so the selection remains
            ' in the control without being shown.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            ' Over-speed is fixed at Shutdown and its combo and label are disabled, so the user
            ' cannot change it.
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162
            ' The W-point frequency up-down and track bar share the range 0 to 500.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            SetEngCrankDisconnect()
            SetEngSpeedMon(myDefinitions.Engine_Speed_Sense1_2)
            SetEngBattMon(myDefinitions.Warning5, myDefinitions.Warning5)
            SetEngChrgAlt(myDefinitions.Warning5)
            SetEngPreheat()
            SetEngMPUApplicationSettings()
            ' Replaces the engine speed list after SetEngSpeedMon has run, using the
            ' GC1031-specific options.
            SetDropDownProperties(frmEngine.cbEngineSpeed, myDefinitions.Engine_Speed_Sense_GC1031_R1)

            'Maintenance
            SetMaintenance()
            ' The maintenance action list is set after SetMaintenance, so these GC1X options are
            ' what remain.
            SetDropDownProperties(frmMaintenance.cbMnanceAction, myDefinitions.MaintenanceActionGC1X)

            'Governor
            'GENERAL
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)
            ' The actuator direction is set to "Anti clockwise" on both cbActDir and cbActDir1,
            ' because pGen1 is shown and pGeneral hidden below.
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"
            ' The eco speed controls are hidden, matching the removal of the Eco tab above.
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

            SetGovernorGenEgov(myDefinitions.Set_Point_Selection12)
            SetGovernorEngEgov()
            ' Index 1 picks the second governor application entry, so cbGovActApp must hold at
            ' least two items by this point.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            SetGovernorApplicationSettings()

            'Hide the tabs seting new tab pages to hide
            Module1X_R1()
            ' Set after Module1X_R1 so this height replaces the 279 given to the panel earlier.
            frmModule.pGeneral.Height = 245

            '11.GC1031-R4    New
            NewTabPagesToBeHidden()

            ' The generic 1X_R1 routines run after the specific setup above, and the outputs panel
            ' height is placed between them.
            AnalogInputs1X_R1()
            Timers1X_R1()
            frmOutputs.pOutputs.Height = 325
            Generator1X_R1()
            Maintenance1X_R1()
            Governer1X_R1()

            'Set GC1031 Application Settings
            GC1031_Application_Settings()
            'Set GC1031_R4 Application Settings
            GC1031_R4_Application_Settings()

            ' Runs after both application-settings calls, so it is among the last setup steps.
            Gc1031_TestMode_to_AutoExit()

            ' The language list is filled last of the module drop-downs.
            SetDropDownProperties(frmModule.cbLanguage, myDefinitions.LandaDorLanguages)

            ' A zero RTC value in the product properties disables the date and time menu item;
            ' this code never re-enables it.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.SetDateAndTimeToolStripMenuItem.Enabled = False
            End If

            ' Reached only when every step inside the Try finished.
            Return True
        Catch ex As Exception
            ' The exception is swallowed, and False is the only sign to the caller that setup
            ' stopped.
            Return False
        End Try
    End Function
#End Region
End Module
