' Adapts the shared configuration forms to one controller variant by changing them in place. It
' removes tab pages the variant does not use, shows, hides, enables and resizes panels, sets label
' texts and numeric ranges, and fills drop-downs through M_Initilization_Controls helpers using
' option lists from myDefinitions. InitilizeControlsGC1031_R1 visits the forms in a fixed order:
' main and module, inputs, outputs, timers, generator, mains, engine, maintenance and governor. It
' then runs the 1X template helpers, so where both touch the same control, the later call decides
' its final state. The only shared state is the forms' controls, so each step works on whatever
' the earlier steps left. The two arrays at the top supply this variant's input and output source
' choices.
Partial Module M_GC1031__R1
#Region "All Public And Private Declarations and Input Output Pins decalarations"
    ''' <summary>
    ''' Both the dedicated digital inputs and the analog inputs used as digital ones get their
    ''' source list from this array, so the two groups offer the same choices.
    ''' </summary>
    Friend DigitalInputSources_1031_R1() As String = {"Not Used", "User Configured"}
    ''' <summary>
    ''' Passed to SetOutputs as the output source list for this variant; it holds a single entry.
    ''' </summary>
    Public DigitalOutputSources_1031_R1() As String = {"Disable"}
#End Region
    ''' <summary>
    ''' Returns True once every step inside the Try has run, and False if any of them throws.
    ''' Nothing is undone, so after a False the forms keep the changes made before the failing step.
    ''' With no As clause, the Boolean comes back typed as Object. The two calls before the Try sit
    ''' outside the handler, so an exception from them reaches the caller instead of producing
    ''' False.
    ''' </summary>
    Public Function InitilizeControlsGC1031_R1()
        M_Initilization_Controls.Outputs1X_R1()
        M_Initilization_Controls.DigitalInputs1X_R1()
        Try
            '*****************************************START OF MODULE CONTROL INITIALIZATION*************
            frmMain.lbMain.Controls.Clear()
            ' Clears the main panel so that only lblStart is shown there, and makes the
            ' factory-profile update menu entry visible.
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = True
            ' A removed page is detached from tcMod, so its controls remain on the form object but
            ' are no longer shown to the user.
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            'GC1020R2 Changes
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            'Height of panpep group box
            frmModule.pModGen.Location = New System.Drawing.Point(0, 83)
            frmModule.pGeneral.Height = 279
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            ' Each Set helper takes its option list for this variant from myDefinitions: the
            ' power-on modes here and the communication modes next.
            M_Initilization_Controls.SetModuleGeneral(myDefinitions.Power_On_Modes_1_2)
            M_Initilization_Controls.SetModuleDisp()
            M_Initilization_Controls.SetModuleComm(myDefinitions.Communication_Mode)
            M_Initilization_Controls.SetModuleSheduler()
            M_Initilization_Controls.SetModuleCyclic()
            '*************************END OF MODULE CONTROL INITIALIZATION*****************************
            '**************************START OF DIGIAL AND ANALOG INPUTS CONTROL INITIALIZATION*********
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)
            M_Initilization_Controls.SetDigitalInputSources(DigitalInputSources_1031_R1)
            M_Initilization_Controls.SetAnalogAsDigitalInputSources(DigitalInputSources_1031_R1)
            M_Initilization_Controls.SetDigitalInputPolarities()
            ' Warning5 is the action list passed here and to many alarm and circuit-fault action
            ' drop-downs below, so changing that definition changes all of them together.
            M_Initilization_Controls.SetDigitalInputAction(myDefinitions.Warning5)
            M_Initilization_Controls.SetDigitalInputActivation()
            ' Default names for the five remaining digital input tabs. The lettering continues on
            ' the analog tabs.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            M_Initilization_Controls.SetAnalogInputAsDigitalPolarities()
            M_Initilization_Controls.SetAnalogInputAsDigitalAction(myDefinitions.Warning5)
            M_Initilization_Controls.SetAnalogInputAsDigitalActivation()
            ' Removes the analog tabs this variant does not offer, leaving the temperature, oil
            ' pressure, fuel level and S4 sensor tabs configured below.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            ' Both the tab caption and the panel heading are retitled so they show the same name.
            InputSensorCalib.tpS4Sensor.Text = "Analog Input 4"
            InputSensorCalib.lblS4SensorPanelName.Text = "Analog Input 4"


            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input I"
            ' Each analog sensor block below follows one pattern. It fills the source list, clears
            ' the shutdown and warning enables, and fills a circuit-fault action drop-down from
            ' Warning5. It then shows that drop-down while hiding the alarm check box next to it,
            ' and relabels it "Circuit Fault Action".
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, myDefinitions.Sensor_Selection5)
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, myDefinitions.Warning5)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, myDefinitions.Sensor_Selection4)
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, myDefinitions.Warning5)
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, myDefinitions.Sensor_Selection6)
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFuelAction, myDefinitions.Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = False
            ' Fuel level gets a sensor reference drop-down, and the panel holding it is made
            ' visible.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFlsReference, myDefinitions.Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            ' The fuel theft threshold is shown in percent per hour. The tank capacity entry is
            ' shown, while the fuel consumption sub-panel is hidden.
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            ' The S4 sensor list is filled before SetAnalogSensor4Properties runs, so that helper
            ' works on a populated selection box.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, myDefinitions.Sensor_Selection32)
            M_Initilization_Controls.SetAnalogSensor4Properties()
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, myDefinitions.Threshold_Type)
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, myDefinitions.Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
            ' The threshold type is filled from Threshold_Type but then disabled and hidden with
            ' its label, so the user cannot change it on this variant.
            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False
            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False

            '*********************END OF DIGITAL AND ANALOG INPUT CONTROLS INITIALIZATION*****************
            '*********************START OF OUTPUTS MODULE CONTROL INITIALIZATION*******************************
            M_Initilization_Controls.SetOutputs(DigitalOutputSources_1031_R1)
            M_Initilization_Controls.SetOutputPFCApplicationSettings()

            '*********************END OF OUTPUTS MODULE CONTROL INITIALIZATION*******************************
            '*********************START OF TIMERS MODULE CONTROL INITIALIZATION*****************************
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            frmTimers.pMonitoring.Height = 507
            'pClearAlarm not in Rev1.0
            'Loacation changed for 2x crank rest timer
            frmTimers.p2xCrank.Location = New System.Drawing.Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            ' Each spin box and its track bar get the same maximum so both controls share one
            ' range: 300 for mains transfer, 30 for manual start delay and 43200 for auto start
            ' delay. If a current Value is above the new Maximum, NumericUpDown and TrackBar lower
            ' it to that Maximum.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300

            'GC1020R2 Changes
            frmTimers.udManStartDelay.Maximum = 30
            frmTimers.trManStartDelay.Maximum = 30
            'GC1020R2 Changes

            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200
            M_Initilization_Controls.SetTimerCranking()
            M_Initilization_Controls.SetTimerGeneral()
            M_Initilization_Controls.SetTimerEGGeneral1()
            '*****END OF TIMERS MODULE CONTROL INITIALIZATION*****************************
            '*****START OF GENERATOR MODULE CONTROL INITIALIZATION************************
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            frmGenerator.pCurrMon.Height = 315
            frmGenerator.pLoadMon.Height = 201
            frmGenerator.pEngCTcorrectn.Visible = False
            ' Turns on the load unbalance, overcurrent and overload threshold and delay controls,
            ' and keeps the FL rate controls disabled.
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
            frmGenerator.pCM.Location = New System.Drawing.Point(1, 82)
            frmGenerator.pCTLocation.Location = New System.Drawing.Point(0, 215)
            frmGenerator.pCM.Height = 139
            frmGenerator.pEngCTcorrectn.Visible = True
            ' These later sizes replace those set above, so pCurrMon ends at 254, pLoadMon at 374
            ' and pAltConfig at 335, with pEngCTcorrectn visible.
            frmGenerator.pCurrMon.Height = 254
            frmGenerator.pLoadMon.Height = 374
            ' Shows the full load unbalance row (labels, units, action, threshold and delay) so it
            ' matches the controls enabled above.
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
            M_Initilization_Controls.SetGeneratorAlternatorConfig(myDefinitions.No_Of_Poles, myDefinitions.AC_System_1_2, myDefinitions.Warning5)

            ' Runs after the alternator helper, so if both fill cbACSys, it ends with the
            ' AC_System_BandS list.
            M_Initilization_Controls.SetDropDownProperties(frmGenerator.cbACSys, myDefinitions.AC_System_BandS) '0591E

            M_Initilization_Controls.SetGeneratorVoltageMonitoring()
            M_Initilization_Controls.SetGeneratorFrequencyMonitoring()
            M_Initilization_Controls.SetGeneratorCurrentMon(myDefinitions.Warning5, myDefinitions.CT_Location)
            M_Initilization_Controls.SetGeneratorLoadMon(myDefinitions.Warning5, myDefinitions.Warning5)
            '**************END OF GENERATOR MODULE CONTROL INITIALIZATION*****************************************************
            '*************START OF MAINS MODULE CONTROL INITIALIZATION*******************************
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 249
            M_Initilization_Controls.SetMainsConfig11Config(myDefinitions.AC_System_1_2, myDefinitions.Warning4)
            M_Initilization_Controls.SetMainsVoltageMonitoring()
            M_Initilization_Controls.SetMainsFrequencyMonitoring()
            M_Initilization_Controls.SetMainsApplicationSettings()

            ' As on the generator form, this list is applied after SetMainsConfig11Config, so it
            ' is the last one loaded into cbMainsSys11.
            M_Initilization_Controls.SetDropDownProperties(frmMains.cbMainsSys11, myDefinitions.AC_System_BandS) '0591E

            'Mains Unit
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"
            '**************END OF MAINS MODULE CONTROL INITIALIZATION*******************
            '***********************START OF ENGINE MODULE CONTROL INITIALIZATION********************
            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.udTeeth.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            'Module PreHeat
            frmEngine.cbBattCharg.Checked = False
            frmEngine.pEgOvrSpeed.Location = New System.Drawing.Point(3, 105)
            frmEngine.pSpeedMon.Height = 331
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' Under-speed action is fixed to Shutdown and hidden. Over-speed action is fixed to
            ' Shutdown and left visible but disabled.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162
            ' Minimum is set before Maximum on both controls, giving them the same 0 to 500 range.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500
            M_Initilization_Controls.SetEngCrankDisconnect()
            M_Initilization_Controls.SetEngSpeedMon(myDefinitions.Engine_Speed_Sense1_2)
            M_Initilization_Controls.SetEngBattMon(myDefinitions.Warning5, myDefinitions.Warning5)
            M_Initilization_Controls.SetEngChrgAlt(myDefinitions.Warning5)
            M_Initilization_Controls.SetEngPreheat()
            M_Initilization_Controls.SetEngMPUApplicationSettings()

            ' cbEngineSpeed is filled with the GC1031 list after SetEngSpeedMon, so this is the
            ' list it ends with.
            M_Initilization_Controls.SetDropDownProperties(frmEngine.cbEngineSpeed, myDefinitions.Engine_Speed_Sense_GC1031_R1)

            '************************END OF ENGINE MODULE CONTROL INITIALIZATION********************
            '********************START OF MAINTENANCE MODULE CONTROL INITIALIZATION*******************
            M_Initilization_Controls.SetMaintenance()

            ' Maintenance actions use the GC1X list, applied after SetMaintenance has set up the
            ' rest of the form.
            M_Initilization_Controls.SetDropDownProperties(frmMaintenance.cbMnanceAction, myDefinitions.MaintenanceActionGC1X)

            '*******************END OF MAINTENANCE MODULE CONTROL INITIALIZATION********************
            '*************START OF GOVERNOR MODULE CONTROL INITIALIZATION*******************************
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
            ' Moves and resizes the governor panels to close the gaps left by the hidden eco rows.
            frmGovernor.pGenPIDEco.Location = New System.Drawing.Point(0, 36)
            frmGovernor.pGenGains.Height = 393
            frmGovernor.pEngStrtStrtgy.Height = 260
            frmGovernor.pGovEngStrtStrtgy.Location = New System.Drawing.Point(0, 93)


            'GC1.0.31 Changes
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
            M_Initilization_Controls.SetGovernorGenEgov(myDefinitions.Set_Point_Selection12)
            M_Initilization_Controls.SetGovernorEngEgov()
            ' Index 1 picks the second entry. If the list holds fewer than two items, WinForms
            ' throws ArgumentOutOfRangeException, and the function returns False with the earlier
            ' changes kept.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            '*************END OF GOVERNOR MODULE CONTROL INITIALIZATION*******************************
            '********************START OF APPLICATION SPECIFIC SETTINGS CONTROL INITIALIZATION***********
            M_Initilization_Controls.SetGovernorApplicationSettings()
            '******************END OF APPLICATION SPECIFIC SETTINGS CONTROL INITIALIZATION****************

            '******************START OF NEW Rev 1.05 1X Template Call**********************************    
            M_Initilization_Controls.Module1X_R1()
            'Reducing the room provided for CB cntrl gbox for GC1031 Rev1.0 1x template as no bigger pictw available
            frmModule.pGeneral.Height = 245
            M_Initilization_Controls.NewTabPagesToBeHidden()
            M_Initilization_Controls.AnalogInputs1X_R1()
            M_Initilization_Controls.Timers1X_R1()
            ' pOutputs is sized here, between the template helpers, rather than in the outputs
            ' section above.
            frmOutputs.pOutputs.Height = 325
            M_Initilization_Controls.Generator1X_R1()
            M_Initilization_Controls.Maintenance1X_R1()
            M_Initilization_Controls.Governer1X_R1()
            M_Initilization_Controls.GC1031_Application_Settings()            'GC1031
            M_Initilization_Controls.Gc1031_TestMode_to_AutoExit()            'GC1031
            ' The language drop-down is filled last from LandaDorLanguages.
            M_Initilization_Controls.SetDropDownProperties(frmModule.cbLanguage, myDefinitions.LandaDorLanguages)

            '******************END OF NEW Rev 1.05 1X Template Call**********************************    
            If (frmMain.ProductProperties.RTC.Equals(0)) Then
                frmMain.SetDateAndTimeToolStripMenuItem.Enabled = False
            End If

            ' Reached only when every step inside the Try has completed.
            Return True

        Catch ex As Exception
            ' Callers learn only that initialisation stopped, not which step failed or why.
            Return False
        End Try
    End Function

End Module
