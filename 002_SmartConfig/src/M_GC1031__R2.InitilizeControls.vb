' Sets up the shared configuration forms for the GC1031 R2 controller. It clears the main form and
' then works through the module, digital input, analog input calibration, output, timer,
' generator, mains, engine, maintenance and governor settings. Along the way it removes tab pages
' and hides controls this variant does not use, resizes and moves panels to close the gaps, and
' fills drop-downs from shared lists through M_Initilization_Controls helpers. The module-level
' source arrays feed those helpers. Several layout values are set once and then set again further
' down, so the last assignment in the sequence is the one that holds.
Imports System.Data.OleDb
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Resources
Imports System.Reflection
Imports System.Security.Cryptography
Imports System.Security

Partial Module M_GC1031__R2

    ''' <summary>
    ''' Output source list for this variant. It holds the single entry "Disable" and is passed to
    ''' SetOutputs in the outputs step.
    ''' </summary>
    Public DigitalOutputSources_1031_R2() As String = {"Disable"}
    ''' <summary>
    ''' Passed to both SetDigitalInputSources and SetAnalogAsDigitalInputSources, so the digital
    ''' inputs and the analog-as-digital inputs offer the same two source choices.
    ''' </summary>
    Friend DigitalInputSources_1031_R2() As String = {"Not Used", "User Configured"}


#Region "Set up the control ranges - GC1031 R2"
    ''' <summary>
    ''' Declared with no return type, so it returns Object. Callers get a boxed True once every step
    ''' has run, or False if any statement inside the Try throws.
    ''' </summary>
    Public Function InitilizeControlsGC1031_R2()

        ' These two helpers run before the Try, so an exception in them is not caught by this
        ' function's Catch and reaches the caller instead of producing False.
        M_Initilization_Controls.Outputs1X_R1()
        M_Initilization_Controls.DigitalInputs1X_R1()

        Try
            ' clear frmMain items that may be left over from existing GC1X
            frmMain.lbMain.Controls.Clear()
            ' After the list area is cleared, the start label and the factory profile update menu
            ' item are shown again for the new variant.
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = True

            ' Compiling Properties of Module --------------------------------------------------
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)

            ' Fuel saver mode is hidden on the module form. The module general panel is then moved
            ' up to y=83 to fill the space.
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            frmModule.pModGen.Location = New System.Drawing.Point(0, 83)

            ' Heights here are absolute pixel values matched to the controls left visible.
            ' pGeneral's 279 is later replaced by 245 after Module1X_R1 runs.
            frmModule.pGeneral.Height = 279
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153

            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True

            ' Deep sleep is shown but not editable here. The deep sleep timer controls on the
            ' timers form are disabled the same way further down.
            frmModule.lbDeepSleepEn.Enabled = False
            frmModule.chDeepSleepEn.Enabled = False

            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True

            ' Module general, display, communication, scheduler and cyclic settings are filled
            ' from shared lists. Power_On_Modes_1_2 supplies the power-on mode choices.
            M_Initilization_Controls.SetModuleGeneral(Power_On_Modes_1_2)
            M_Initilization_Controls.SetModuleDisp()
            M_Initilization_Controls.SetModuleComm(Communication_Mode)
            M_Initilization_Controls.SetModuleSheduler()
            M_Initilization_Controls.SetModuleCyclic()

            ' Compiling Properties of Digital Inputs ------------------------------------------
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            M_Initilization_Controls.SetDigitalInputSources(DigitalInputSources_1031_R2)

            M_Initilization_Controls.SetAnalogAsDigitalInputSources(DigitalInputSources_1031_R2)

            M_Initilization_Controls.SetDigitalInputPolarities()

            ' Warning5 is the action list used for most alarm and fault drop-downs in this
            ' function. The mains configuration is the one place that uses Warning4 instead.
            M_Initilization_Controls.SetDigitalInputAction(Warning5)

            M_Initilization_Controls.SetDigitalInputActivation()

            ' Default display names for the five digital inputs left on the form.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            ' Polarity, action and activation for analog inputs used as digital inputs are set up
            ' in the same order as for the plain digital inputs above.
            M_Initilization_Controls.SetAnalogInputAsDigitalPolarities()

            M_Initilization_Controls.SetAnalogInputAsDigitalAction(Warning5)

            M_Initilization_Controls.SetAnalogInputAsDigitalActivation()


            ' Input Calibration

            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)

            ' The engine temperature input's digital name box is labelled as Auxiliary Input G,
            ' continuing the lettering from the digital input form.
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"

            ' The S4 sensor tab and its panel title are both renamed to "Analog Input 4", and its
            ' digital use is named Auxiliary Input I.
            InputSensorCalib.tpS4Sensor.Text = "Analog Input 4"
            InputSensorCalib.lblS4SensorPanelName.Text = "Analog Input 4"
            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input I"

            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)

            ' Checked is assigned the integer 0, which converts to False, so shutdown and warning
            ' start unchecked.
            InputSensorCalib.chEngineTempShutdownEnable.Checked = 0
            InputSensorCalib.chEngineTempWarningEnable.Checked = 0
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)

            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            ' The circuit fault checkbox is hidden and replaced by the action drop-down filled
            ' from Warning5. Its label is reworded to match.
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"

            ' The oil pressure sensor follows the same pattern as engine temperature: a source
            ' list, unchecked shutdown and warning, and a circuit fault action drop-down in place
            ' of the checkbox.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)

            InputSensorCalib.chLOPShutDownEnable.Checked = 0
            InputSensorCalib.chLOPLevelWarningEnable.Checked = 0
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)


            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"

            ' Fuel level uses Sensor_Selection6 for its source and Sensor_Reference for the
            ' reference drop-down whose panel is shown below.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection6)

            InputSensorCalib.chFlsShutdownEnable.Checked = 0
            InputSensorCalib.chFlsWarningEnable.Checked = 0
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)

            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = 0

            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)

            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            ' Fuel theft is expressed as a threshold in percent per hour. The tank capacity entry
            ' is shown and the consumption panel hidden.
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False

            ' S4 takes its sensor list from Sensor_Selection32 before SetAnalogSensor4Properties
            ' applies its remaining settings.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection32)

            M_Initilization_Controls.SetAnalogSensor4Properties()

            InputSensorCalib.chS4ShutdownEnable.Checked = 0
            InputSensorCalib.chS4WarningEnable.Checked = 0
            ' The threshold type drop-down is filled first and then disabled and hidden along with
            ' its label, so whatever it holds is left out of user reach.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)

            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"

            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"

            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False
            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False


            ' Compiling Properties of Outputs -------------------------------------------------

            M_Initilization_Controls.SetOutputs(DigitalOutputSources_1031_R2)

            ' Output application settings are applied after the output sources are set.
            M_Initilization_Controls.SetOutputPFCApplicationSettings()

            ' Compiling Properties of Timers --------------------------------------------------
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            ' Two timer tab pages are removed, leaving only the remaining timer groups.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)

            frmTimers.lbDeepSleepTmr.Enabled = False
            frmTimers.udDeepSleep.Enabled = False
            frmTimers.trDeepSleep.Enabled = False

            ' The double-crank panel is placed at y=123 and shown, with the monitoring and
            ' cranking panel heights sized around it.
            frmTimers.pMonitoring.Height = 507
            frmTimers.p2xCrank.Location = New System.Drawing.Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            ' Each numeric up-down has a paired track bar, and both members of a pair get the same
            ' Maximum so they stay in step.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300

            frmTimers.udManStartDelay.Maximum = 30
            frmTimers.trManStartDelay.Maximum = 30

            ' 3600 * 12 evaluates to 43200, the upper limit for both auto start delay controls.
            frmTimers.udAutoStartDelay.Maximum = (3600 * 12)
            frmTimers.trAutoStartDelay.Maximum = (3600 * 12)

            M_Initilization_Controls.SetTimerCranking()

            M_Initilization_Controls.SetTimerEGGeneral1()

            ' Generator -----------------------------------------------------------------------
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            frmGenerator.pCurrMon.Height = 315
            frmGenerator.pLoadMon.Height = 201
            ' Visible = 0 converts to False. The same panel is set back to visible later in this
            ' block.
            frmGenerator.pEngCTcorrectn.Visible = 0
            ' Load unbalance, over-current and overload threshold and delay controls are enabled,
            ' some of them twice.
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

            ' The FL rate up-down and track bar are disabled.
            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False

            ' By the end of this block, pAltConfig is 335, pCurrMon 254 and pLoadMon 374, with
            ' pEngCTcorrectn visible. Only the last assignment of each property counts.
            frmGenerator.pAltConfig.Height = 297
            frmGenerator.pAltConfig.Height = 335
            frmGenerator.pCM.Location = New System.Drawing.Point(1, 82)
            frmGenerator.pCTLocation.Location = New System.Drawing.Point(0, 215)
            frmGenerator.pCM.Height = 139
            frmGenerator.pEngCTcorrectn.Visible = 1
            frmGenerator.pCurrMon.Height = 254
            frmGenerator.pLoadMon.Height = 374

            ' Labels and inputs for load unbalance are made visible together so the action,
            ' threshold and delay rows appear as a set.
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
            ' cbACSys is filled from AC_System_BandS after the alternator configuration call. The
            ' same list is used for the mains system drop-down.
            M_Initilization_Controls.SetDropDownProperties(frmGenerator.cbACSys, AC_System_BandS)
            M_Initilization_Controls.SetGeneratorVoltageMonitoring()
            M_Initilization_Controls.SetGeneratorFrequencyMonitoring()
            ' Generator current monitoring takes Warning5 for its action and CT_Location for the
            ' CT position list.
            M_Initilization_Controls.SetGeneratorCurrentMon(Warning5, CT_Location)
            M_Initilization_Controls.SetGeneratorLoadMon(Warning5, Warning5)

            ' Compiling Properties of Mains --------------------------------------------------
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            ' The mains monitoring tab page is removed, and the remaining mains panel is given a
            ' height of 249.
            frmMains.pMainsMon11.Height = 249
            ' Mains configuration receives Warning4 rather than the Warning5 list used elsewhere.
            M_Initilization_Controls.SetMainsConfig11Config(AC_System_1_2, Warning4)
            M_Initilization_Controls.SetMainsVoltageMonitoring()
            M_Initilization_Controls.SetMainsFrequencyMonitoring()
            M_Initilization_Controls.SetMainsApplicationSettings()

            M_Initilization_Controls.SetDropDownProperties(frmMains.cbMainsSys11, AC_System_BandS)
            ' All four under- and over-voltage trip and return unit labels read phase-to-neutral
            ' volts.
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"

            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"

            ' Engine speed sensing controls are enabled and the battery charging checkbox starts
            ' unchecked.
            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.udTeeth.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            frmEngine.cbBattCharg.Checked = 0


            frmEngine.pEgOvrSpeed.Location = New System.Drawing.Point(3, 105)


            frmEngine.pSpeedMon.Height = 331
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True

            ' Under-speed action is set to Shutdown and then hidden while the shutdown checkbox
            ' stays visible. Over-speed action is also set to Shutdown and disabled.
            frmEngine.cbUnderSpdAction.SelectedItem = ("Shutdown")

            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False

            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.SelectedItem = ("Shutdown")
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162

            ' The up-down and track bar for this frequency share a 0 to 500 range.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            M_Initilization_Controls.SetEngCrankDisconnect()
            M_Initilization_Controls.SetEngSpeedMon(Engine_Speed_Sense1_2)
            M_Initilization_Controls.SetEngBattMon(Warning5, Warning5)
            M_Initilization_Controls.SetEngChrgAlt(Warning5)
            M_Initilization_Controls.SetEngPreheat()
            M_Initilization_Controls.SetEngMPUApplicationSettings()

            ' cbEngineSpeed is filled from Engine_Speed_Sense_GC1031_R1 after SetEngSpeedMon,
            ' which takes Engine_Speed_Sense1_2.
            M_Initilization_Controls.SetDropDownProperties(frmEngine.cbEngineSpeed, Engine_Speed_Sense_GC1031_R1)

            M_Initilization_Controls.SetMaintenance()
            ' Maintenance action choices come from MaintenanceActionGC1X after the general
            ' maintenance setup.
            M_Initilization_Controls.SetDropDownProperties(frmMaintenance.cbMnanceAction, MaintenanceActionGC1X)

            ' Three governor tab pages are removed, leaving only the general governor settings.
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)

            ' Both actuator direction drop-downs, cbActDir here and cbActDir1 below, are set to
            ' "Anti clockwise".
            frmGovernor.cbActDir.SelectedItem = ("Anti clockwise")

            ' Eco variable speed, step rates, eco set speed and set speed selection are all hidden
            ' by assigning 0, which converts to False.
            frmGovernor.lblEcoVarSpeed.Visible = 0
            frmGovernor.chEcoVarSpeed.Visible = 0
            frmGovernor.lblStepUpRate.Visible = 0
            frmGovernor.udStepUpRate.Visible = 0
            frmGovernor.lblStepUpRateUnit.Visible = 0
            frmGovernor.trStepUpRate.Visible = 0
            frmGovernor.udStepDownRate.Visible = 0
            frmGovernor.lblStepDownRate.Visible = 0
            frmGovernor.lblStepDownRateUnit.Visible = 0
            frmGovernor.trStepDownRate.Visible = 0

            frmGovernor.lblEcoSetSpeed.Visible = 0
            frmGovernor.udEcoSetSpeed.Visible = 0
            frmGovernor.lblEcoSetSpeedUnit.Visible = 0
            frmGovernor.trEcoSetSpeed.Visible = 0

            frmGovernor.lbSetSpeedSel.Visible = 0
            frmGovernor.cbSetSpeedSel.Visible = 0

            frmGovernor.udDroop.Enabled = False

            ' Governor panels are moved and resized to close the space left by the hidden eco
            ' controls. pGen1 is shown and pGeneral hidden.
            frmGovernor.pGenPIDEco.Location = New System.Drawing.Point(0, 36)
            frmGovernor.pGenGains.Height = 393
            frmGovernor.pEngStrtStrtgy.Height = 260

            frmGovernor.pGovEngStrtStrtgy.Location = New System.Drawing.Point(0, 93)
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            frmGovernor.cbActDir1.SelectedItem = ("Anti clockwise")

            M_Initilization_Controls.SetGovernorGenEgov(Set_Point_Selection12)
            M_Initilization_Controls.SetGovernorEngEgov()
            ' Index 1 selects the second entry. With fewer than two items this throws, and the
            ' Catch turns that into a False result.
            frmGovernor.cbGovActApp.SelectedIndex = (1)
            M_Initilization_Controls.SetGovernorApplicationSettings()


            ' Module1X_R1 runs after the per-form changes above. pGeneral is then set to 245,
            ' replacing the 279 set earlier.
            M_Initilization_Controls.Module1X_R1()
            frmModule.pGeneral.Height = 245

            M_Initilization_Controls.NewTabPagesToBeHidden()
            M_Initilization_Controls.AnalogInputs1X_R1()
            M_Initilization_Controls.Timers1X_R1()

            ' The outputs panel is sized after the timer and analog input helpers run.
            frmOutputs.pOutputs.Height = 325

            M_Initilization_Controls.Generator1X_R1()
            M_Initilization_Controls.Maintenance1X_R1()
            M_Initilization_Controls.Governer1X_R1()
            ' The shared GC1031 application settings run first, and the R2-specific settings run
            ' after them.
            M_Initilization_Controls.GC1031_Application_Settings()
            M_Initilization_Controls.GC1031_R2_Application_Settings()

            M_Initilization_Controls.Gc1031_TestMode_to_AutoExit()

            ' Language choices come from LandaDorLanguages.
            M_Initilization_Controls.SetDropDownProperties(frmModule.cbLanguage, LandaDorLanguages)
            ' When ProductProperties.RTC equals 0, the date and time menu item is disabled.
            ' Otherwise its Enabled state is left as it was.
            If frmMain.ProductProperties.RTC.Equals(0) Then
                frmMain.SetDateAndTimeToolStripMenuItem.Enabled = False
            End If
            Return True
        Catch ex As Exception
            ' The exception is discarded. Any changes made before the failing statement stay on
            ' the forms.
            Return False
        End Try

    End Function

#End Region
#Region "Set up the default equalibrium settings - GC1031 R2"
#End Region

End Module
