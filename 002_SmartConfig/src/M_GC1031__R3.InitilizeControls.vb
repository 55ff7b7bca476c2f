' Prepares the configuration screens of the application for the GC1031 R3 controller by adjusting
' controls on the main, module, input, output, timer, generator, mains, engine, maintenance and
' governor forms. Two module-level lists feed the input and output source drop-downs. Within the
' Try block the body works form by form: it first hides pages, resizes panels, sets captions and
' ranges, then calls the shared Set helpers for that form. It then runs the 1X_R1 and GC1031
' routines. Order matters throughout, because a later assignment to the same property replaces an
' earlier one.
Partial Module M_GC1031__R3

#Region " 7.0 Inilitization of Controls for GC1031 R3 Controller Type"

    ''' <summary>
    ''' Source list shared by two calls below, for the digital inputs and for the analog inputs used
    ''' as digital, so both offer the same two choices.
    ''' </summary>
    Friend DigitalInputSources_GC1031_R3() As String = {"Not Used", "User Configured"}

    ''' <summary>
    ''' Single-entry source list passed to SetOutputs.
    ''' </summary>
    Public DigitalOutputSources_GC1031_R3 As String() = {"Disable"}
    ''' <summary>
    ''' Returns True, boxed as Object, when every step inside the Try block completes, and False if
    ''' any of them throws; the caller sees no exception detail.
    ''' </summary>
    Public Function InitilizeControlsGC1031_R3() As Object
#Region " GC1031_R3  Output Based"
        ' Runs before the Try block, so an exception here or in DigitalInputs1X_R1 reaches the
        ' caller instead of turning into a False result.
        Outputs1X_R1()
#End Region

#Region " GC1031_R3 Digital Input based"


        DigitalInputs1X_R1()

#End Region
        Try
#Region " GC1031_R3 Initilization"
            ' Empties lbMain of its child controls and shows lblStart before any form is set up
            ' for this controller.
            With frmMain
                .lbMain.Controls.Clear()
                .lblStart.Show()
                .tsUpdateFacProfiles.Visible = True
            End With
            'Code Start
            With frmModule
                .tcMod.TabPages.Remove(.tpBTS)
                .lblFuelSaverMode.Visible = False
                .cbFuelSaverMode.Visible = False
                .pModGen.Location = New Point(0, 83)
                .pGeneral.Height = 279
                .pModGen.Height = 191
                .pModGenlampnDeep.Height = 153
                .lbDeepSleepEn.Visible = True
                .chDeepSleepEn.Visible = True
                .lbDeepSleepEn.Enabled = False
                .chDeepSleepEn.Enabled = False
                .lblPowerOnMode.Visible = True
                .cbPowerOnMode.Visible = True
                ' Setting SelectedIndex to 0 throws ArgumentOutOfRangeException on an empty
                ' ComboBox, so each of these lists must already hold items; if one is empty, the
                ' function returns False.
                .cbCycl.SelectedIndex = 0
                .cbEvOcc.SelectedIndex = 0
                .cbEvMon1.SelectedIndex = 0
                .cbEcoEvday.SelectedIndex = 0
                .cbEvMon2.SelectedIndex = 0
                .cb45minBO.SelectedIndex = 0
                .cbEvDay.SelectedIndex = 0
                .cbEcoEvOcc.SelectedIndex = 0
                .cbexOption.SelectedIndex = 0
            End With
            ' The layout changes above come first, then the shared module helpers fill in the
            ' general, display, communication, scheduler and cyclic settings.
            SetModuleGeneral(Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            SetModuleSheduler()
            SetModuleCyclic()

            With DigitalInputs
                .tcInputDigi.TabPages.Remove(.tpDigF)
                .tcInputDigi.TabPages.Remove(.tpDigG)
                .tcInputDigi.TabPages.Remove(.tpDigH)
                .tcInputDigi.TabPages.Remove(.tpDigI)
            End With
            SetDigitalInputSources(DigitalInputSources_GC1031_R3)
            SetAnalogAsDigitalInputSources(DigitalInputSources_GC1031_R3)
            SetDigitalInputPolarities()
            ' Warning5 is the action list used for most alarm and fault drop-downs in this
            ' routine, both here and on the sensor, battery and load pages.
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
            'Code Start
            With InputSensorCalib
                .tcInputAna.TabPages.Remove(.tpRadMon)
                .tcInputAna.TabPages.Remove(.tpS1Sensor)
                .tcInputAna.TabPages.Remove(.tpS2Sensor)
                .tcInputAna.TabPages.Remove(.tpLOPCurrSens)

                ' F, G and H are named on analog pages, with G on the engine temperature page,
                ' continuing the lettering after the five digital inputs.
                .tbDIFName.Text = "Auxiliary Input F"
                .tbEngTempDIName.Text = "Auxiliary Input G"
                .tbDIHName.Text = "Auxiliary Input H"

                .tpS4Sensor.Text = "Analog Input 4"
                .lblS4SensorPanelName.Text = "Analog Input 4"
                .tbS4DigitalInputName.Text = "Auxiliary Input I"

                'Code Start
                SetDropDownProperties(.cbAnalogHwtSource, Sensor_Selection5)
                ' Shutdown and warning enables start unchecked for each analog sensor; only the
                ' circuit fault action drop-down is shown for them.
                .chEngineTempShutdownEnable.Checked = False
                .chEngineTempWarningEnable.Checked = False
                SetDropDownProperties(.cbEngineTempCktFaultAction, Warning5)
                .pHwtShtWar.Visible = True
                .lbTempAlarm.Visible = True
                .chHwtCircuitFaultWarningAlarm.Visible = False
                .cbEngineTempCktFaultAction.Visible = True
                .lbTempAlarm.Text = "Circuit Fault Action"


                'Code Start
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
                .udFuelCap.Visible = True
                .subpFuelTankCap.Visible = True
                .subpFuelConsumption.Visible = False

                'Code Start
                SetDropDownProperties(.cbS4SensorSelection, Sensor_Selection32)
                SetAnalogSensor4Properties()
                .chS4ShutdownEnable.Checked = False
                .chS4WarningEnable.Checked = False
                SetDropDownProperties(.cbS4ThresholdType, Threshold_Type)
                SetDropDownProperties(.cbS4CircuitFaultAction, Warning5)
                .lblS4CircuitFaultAction.Text = "Circuit Fault Action"
                .tbS4AuxSensorAlarmName.Text = "S4 Sensor"
                .cbS4ThresholdType.Enabled = False
                .Label143.Enabled = False
                .cbS4ThresholdType.Visible = False
                .Label143.Visible = False


            End With

            ' With a one-entry source list, "Disable" is the only source each output can offer.
            SetOutputs(DigitalOutputSources_GC1031_R3)
            SetOutputPFCApplicationSettings()


            'Code Start
            With frmTimers
                .tcTimer.TabPages.Remove(.tpPIUTimers)
                .tcTimer.TabPages.Remove(.tpEcoGenTimers)
                .lbDeepSleepTmr.Enabled = False
                .udDeepSleep.Enabled = False
                .trDeepSleep.Enabled = False
                .pMonitoring.Height = 507
                .p2xCrank.Location = New Point(0, 123)
                .p2xCrank.Visible = True
                .pCranking.Height = 195

                ' Each up-down and its track bar get the same Maximum so the two stay in range
                ' together; both clamp a current value that is above the new limit.
                .udMainsTrans.Maximum = 300
                .trMainsTrans.Maximum = 300

                .udManStartDelay.Maximum = 30
                .trManStartDelay.Maximum = 30

                .udAutoStartDelay.Maximum = 43200
                .trAutoStartDelay.Maximum = 43200
            End With

            ' The cranking and general timer helpers run after the tab pages and panel sizes have
            ' been changed.
            SetTimerCranking()
            SetTimerEGGeneral1()


            'Code Start
            With frmGenerator
                .tcGenrator.TabPages.Remove(.tpEarthCurrMon)
                .tcGenrator.TabPages.Remove(.tpGenConfig)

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

            ' SetGeneratorAlternatorConfig receives AC_System_1_2, but cbACSys is then passed to
            ' SetDropDownProperties with AC_System_BandS, so that later call is the last to act on
            ' this combo.
            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)
            SetDropDownProperties(frmGenerator.cbACSys, AC_System_BandS)
            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()
            SetGeneratorCurrentMon(Warning5, CT_Location)
            SetGeneratorLoadMon(Warning5, Warning5)

            'Code Start
            With frmMains
                .tcMains.TabPages.Remove(.tppMainsMon)
                .pMainsMon11.Height = 249
            End With

            ' Mains follows the same pattern as the generator: AC_System_1_2 goes to the config
            ' helper, then cbMainsSys11 gets AC_System_BandS afterwards.
            SetMainsConfig11Config(AC_System_1_2, Warning4)
            SetMainsVoltageMonitoring()
            SetMainsFrequencyMonitoring()
            SetMainsApplicationSettings()
            SetDropDownProperties(frmMains.cbMainsSys11, AC_System_BandS)
            With frmMains
                ' The under-voltage and over-voltage trip and return units are set to
                ' phase-to-neutral volts after the mains helpers have run.
                .lbUVTripUnit.Text = "Volt Ph-N"
                .lbUVReturnUnit.Text = "Volt Ph-N"
                .lbOVReturnUnit.Text = "Volt Ph-N"
                .lbOVTripUnit.Text = "Volt Ph-N"
            End With

            'Code Start
            With frmEngine
                .lblWpointFreq.Enabled = True
                .cbEngineSpeed.Enabled = True
                .udTeeth.Enabled = True
                .udWpointFreq.Enabled = True
                .cbBattCharg.Checked = False
                .pEgOvrSpeed.Location = New Point(3, 105)

                .pSpeedMon.Height = 331
                .lbUSShut.Visible = True
                .chUSShut.Visible = True
                ' Under-speed action is fixed to Shutdown and its combo is hidden; over-speed is
                ' also set to Shutdown but stays visible and disabled.
                .cbUnderSpdAction.SelectedItem = "Shutdown"
                .cbUnderSpdAction.Enabled = True
                .cbUnderSpdAction.Visible = False
                .lblOverSpdAction.Enabled = False
                .cbOverSpdAction.SelectedItem = "Shutdown"
                .cbOverSpdAction.Enabled = False
                .lblUnderSpdAction.Enabled = True
                .pPreheat.Height = 162
                ' Minimum is set before Maximum on both controls, keeping the 0 to 500 range valid
                ' as it changes.
                .udWpointFreq.Minimum = 0
                .udWpointFreq.Maximum = 500
                .trWpointFreq.Minimum = 0
                .trWpointFreq.Maximum = 500

            End With

            SetEngCrankDisconnect()
            SetEngSpeedMon(Engine_Speed_Sense1_2)
            SetEngBattMon(Warning5, Warning5)
            SetEngChrgAlt(Warning5)
            SetEngPreheat()
            SetEngMPUApplicationSettings()
            ' The engine speed combo gets the GC1031 R1 list after SetEngSpeedMon has been given
            ' Engine_Speed_Sense1_2.
            SetDropDownProperties(frmEngine.cbEngineSpeed, Engine_Speed_Sense_GC1031_R1)

            SetMaintenance()
            SetDropDownProperties(frmMaintenance.cbMnanceAction, MaintenanceActionGC1X)

            With frmGovernor
                .tcGovernor.TabPages.Remove(.tpGovEngPID)
                .tcGovernor.TabPages.Remove(.tpGovGenPID)
                .tcGovernor.TabPages.Remove(.tpEco)


                ' Actuator direction defaults to "Anti clockwise" on both direction combos, here
                ' and on cbActDir1.
                .cbActDir.SelectedItem = "Anti clockwise"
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
                .pGenPIDEco.Location = New Point(0, 36)
                .pGenGains.Height = 393
                .pEngStrtStrtgy.Height = 260
                .pGovEngStrtStrtgy.Location = New Point(0, 93)

                .pGen1.Visible = True
                .pGeneral.Visible = False
                .cbActDir1.SelectedItem = "Anti clockwise"
            End With

            SetGovernorGenEgov(Set_Point_Selection12)
            SetGovernorEngEgov()
            ' Index 1 requires at least two application entries, and it is chosen before
            ' SetGovernorApplicationSettings runs.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            SetGovernorApplicationSettings()
            'Code Start
            Module1X_R1()
            ' Assigned after Module1X_R1, so this height of 245 replaces the 279 set near the top
            ' and anything that call sets.
            frmModule.pGeneral.Height = 245

            NewTabPagesToBeHidden()

            AnalogInputs1X_R1()

            Timers1X_R1()


            frmOutputs.pOutputs.Height = 325
            Generator1X_R1()
            Maintenance1X_R1()
            Governer1X_R1()
            ' The R3-specific settings run after the general GC1031 ones, so any property both of
            ' them set ends with the R3 value.
            GC1031_Application_Settings()
            GC1031_R3_Application_Settings()
            Gc1031_TestMode_to_AutoExit()

            SetDropDownProperties(frmModule.cbLanguage, LandaDorLanguages)

            ' The date and time menu item is disabled only when the product properties report an
            ' RTC value equal to 0.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.SetDateAndTimeToolStripMenuItem.Enabled = False
            End If

            Return True
        Catch ex As Exception
            ' Any failure inside the Try block is swallowed, and the forms are left with only the
            ' changes made before the failing step.
            Return False
        End Try
#End Region
    End Function

#End Region


End Module
