' Adapts the shared configuration forms to the GC1031 R5 controller by changing them in place. The
' main form is reset first. Each settings form is then handled in a fixed order: tab pages that do
' not apply are removed, panels are resized and moved, captions and numeric limits are set, and
' drop-downs are filled from lists on myDefinitions. A later pass of variant routines can override
' values set earlier. Where the same property is assigned twice, the later assignment is the one
' that stays. The two arrays below are the input and output source lists used by that setup.
Partial Module M_GC1031__R5
    ''' <summary>
    ''' Source choices for this variant's digital inputs. The same array is passed to both the
    ''' digital input setup and the analog-as-digital setup, so editing it changes both.
    ''' </summary>
    Friend DigitalInputSources_GC1031_R5() As String = {"Not Used", "User Configured"}
    ''' <summary>
    ''' Output source choices for this variant, holding a single entry; it is passed to SetOutputs
    ''' in the output settings step.
    ''' </summary>
    Public DigitalOutputSources_GC1031_R5() As String = {"Disable"}

    ''' <summary>
    ''' Returns a boxed Boolean: True when every step inside the Try completes, False when any of
    ''' them throws.
    ''' </summary>
    Public Function InitilizeControlsGC1031_R5() As Object
        ' These two calls sit outside the Try, so an exception from them reaches the caller
        ' instead of producing a False result.
        Outputs1X_R1()
        DigitalInputs1X_R1()
        Try
            'Clears all controls from Main Form
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = True
            '''''''''''''''Module'''''''''''''''''''''''''''''''''
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            ' These positions and heights close the gap left by the removed tab and hidden rows.
            ' pGeneral.Height is assigned again later, to 245, and that value is the one that
            ' remains.
            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.pGeneral.Height = 279
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            ' Deep sleep is shown but disabled, consistent with the disabled deep sleep timer
            ' controls on the timers form.
            frmModule.lbDeepSleepEn.Enabled = False
            frmModule.chDeepSleepEn.Enabled = False
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True

            ' Setting SelectedIndex to 0 throws when a combo box has no items, which would end the
            ' Try and return False. Each of these boxes must therefore already hold at least one
            ' entry.
            frmModule.cbCycl.SelectedIndex = 0
            frmModule.cbEvOcc.SelectedIndex = 0
            frmModule.cbEvMon1.SelectedIndex = 0
            frmModule.cbEcoEvday.SelectedIndex = 0
            frmModule.cbEvMon2.SelectedIndex = 0
            frmModule.cb45minBO.SelectedIndex = 0
            frmModule.cbEvDay.SelectedIndex = 0
            frmModule.cbEcoEvOcc.SelectedIndex = 0
            frmModule.cbexOption.SelectedIndex = 0
            ' The module setup calls run after the index resets above, so any selection they make
            ' replaces the first-entry defaults.
            SetModuleGeneral(myDefinitions.Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(myDefinitions.Communication_Mode)
            SetModuleSheduler()
            SetModuleCyclic()
            '''''''''''''''''''Digital Inputs'''''''''''''''''''''
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)
            ' Both source setups receive the same two-entry list, so digital inputs and analog
            ' inputs used as digital offer the same choices.
            SetDigitalInputSources(DigitalInputSources_GC1031_R5)
            SetAnalogAsDigitalInputSources(DigitalInputSources_GC1031_R5)
            SetDigitalInputPolarities()
            SetDigitalInputAction(myDefinitions.Warning5)
            SetDigitalInputActivation()
            ' Default names for the five remaining digital inputs; the analog inputs used as
            ' digital are named on the sensor form below.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(myDefinitions.Warning5)
            SetAnalogInputAsDigitalActivation()
#Region "AUX Sensors"
            ' Only the analog sensor tabs that apply to this variant stay on the sensor form after
            ' these four removals.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            ' The tab text and the panel caption get the same string, so the tab and its panel
            ' read alike.
            InputSensorCalib.tpS4Sensor.Text = "Analog Input 4"
            InputSensorCalib.lblS4SensorPanelName.Text = "Analog Input 4"
            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input I"
            'Engine Temperature - 501000 (TM1)
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, myDefinitions.Sensor_Selection5)
            ' Each sensor block follows one pattern. It fills the source list, clears the shutdown
            ' and warning checkboxes, and fills the action list from Warning5. It then hides the
            ' alarm checkbox and shows the action drop-down, captioned "Circuit Fault Action".
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, myDefinitions.Warning5)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"
            'LOP - 501010 (TM1)
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, myDefinitions.Sensor_Selection4)
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, myDefinitions.Warning5)
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            'Fuel Level Sensor - 501010 (TM1)
            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, myDefinitions.Sensor_Selection6)
            ' The fuel level block also clears the theft alarm and fills the sensor reference
            ' list. It shows the tank capacity panel while hiding the consumption panel.
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbFuelAction, myDefinitions.Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = False
            SetDropDownProperties(InputSensorCalib.cbFlsReference, myDefinitions.Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            ' Sensor_Selection35 fills the S4 list first, so the removal below acts on whatever
            ' that call left in the list.
            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, myDefinitions.Sensor_Selection35)
            ' ComboBox item removal does nothing when the text is not in the list, so this line
            ' does not throw if the entry is absent.
            InputSensorCalib.cbS4SensorSelection.Items.Remove("LOP 0-5V Sensor")
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, myDefinitions.Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, myDefinitions.Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
            ' The threshold type drop-down and its label are both disabled and hidden, so the S4
            ' threshold type cannot be changed from this form.
            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False
            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False
#End Region
            'Output Settings
            SetOutputs(DigitalOutputSources_GC1031_R5)
            ' Outputs are configured with the single-entry source list declared at the top of this
            ' module.
            SetOutputPFCApplicationSettings()
            'Timers
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            ' The deep sleep timer label, value box and slider are disabled together, matching the
            ' disabled deep sleep option on the module form.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.lbDeepSleepTmr.Enabled = False
            frmTimers.udDeepSleep.Enabled = False
            frmTimers.trDeepSleep.Enabled = False
            'Remove pauseSimDel Parameter and Dependent UI changes
            frmTimers.pMonitoring.Height = 507
            ' The 2x crank panel is moved into the freed position and shown, and the surrounding
            ' panel heights are set to fit it.
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            ' Each value box and slider pair gets the same maximum so both cover one range; for
            ' example, the auto start delay runs up to 43200. Lowering a NumericUpDown Maximum
            ' below its current Value pulls the Value down to the new maximum.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udManStartDelay.Maximum = 30
            frmTimers.trManStartDelay.Maximum = 30
            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200
            SetTimerCranking()
            SetTimerEGGeneral1()

            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            ' pCurrMon, pLoadMon and pEngCTcorrectn are assigned again further down (254, 374 and
            ' visible), and those later values remain.
            frmGenerator.pCurrMon.Height = 315
            frmGenerator.pLoadMon.Height = 201
            frmGenerator.pEngCTcorrectn.Visible = False

            ' The load unbalance, over current and overload value boxes and sliders are enabled,
            ' while the FL rate pair below is disabled.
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
            ' Of the two height assignments, 335 is the one that takes effect.
            frmGenerator.pAltConfig.Height = 297
            frmGenerator.pAltConfig.Height = 335
            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215)
            frmGenerator.pCM.Height = 139
            ' This shows the CT correction panel again after it was hidden above, so it ends up
            ' visible.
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
            ' The alternator configuration receives the pole count, AC system and Warning5 lists;
            ' cbACSys is set up again right after.
            SetGeneratorAlternatorConfig(myDefinitions.No_Of_Poles, myDefinitions.AC_System_1_2, myDefinitions.Warning5)
            ' Because this runs after SetGeneratorAlternatorConfig, its setup of cbACSys comes
            ' last.
            SetDropDownProperties(frmGenerator.cbACSys, myDefinitions.AC_System_BandS)
            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()
            SetGeneratorCurrentMon(myDefinitions.Warning5, myDefinitions.CT_Location)
            SetGeneratorLoadMon(myDefinitions.Warning5, myDefinitions.Warning5)

            'Mains Settings
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 249
            SetMainsConfig11Config(myDefinitions.AC_System_1_2, myDefinitions.Warning4)
            SetMainsVoltageMonitoring()
            SetMainsFrequencyMonitoring()
            SetMainsApplicationSettings()
            ' As on the generator form, the AC system list is set after the mains configuration
            ' call, so this setup of the box comes last.
            SetDropDownProperties(frmMains.cbMainsSys11, myDefinitions.AC_System_BandS)
            ' All four under and over voltage unit labels show phase-to-neutral volts.
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"

            'Engine Settings
            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.udTeeth.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            frmEngine.cbBattCharg.Checked = False
            ' The over speed panel is moved up and the speed monitoring panel resized to fit the
            ' visible under speed shutdown row.
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pSpeedMon.Height = 331
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' The under speed action is set to Shutdown and then hidden, so the user has no way to
            ' change it here.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            ' The over speed action is likewise set to Shutdown and disabled, together with its
            ' label.
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162
            ' Minimum is set before Maximum, so both the value box and the slider cover 0 to 500.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500
            ' NumericUpDown and TrackBar throw on a Value outside their range. Any W point
            ' frequency the calls below assign must therefore lie in 0 to 500, or the function
            ' returns False.
            SetEngCrankDisconnect()
            SetEngSpeedMon(myDefinitions.Engine_Speed_Sense1_2)
            SetEngBattMon(myDefinitions.Warning5, myDefinitions.Warning5)
            SetEngChrgAlt(myDefinitions.Warning5)
            SetEngPreheat()
            SetEngMPUApplicationSettings()
            'Change the Engine speed list with 0 0V
            SetDropDownProperties(frmEngine.cbEngineSpeed, myDefinitions.Engine_Speed_Sense_GC1031_R1)

            'Maintenance lOad- 1X
            SetMaintenance()
            'Maintainance Action 6X
            SetDropDownProperties(frmMaintenance.cbMnanceAction, myDefinitions.MaintenanceActionGC1X)

            'Governor
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)
            ' The actuator direction is preset to "Anti clockwise"; the same text is set on
            ' cbActDir1 in the start strategy block.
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
            ' pEngStrtStrtgy.Height is set here to 390 and again below to 493, and the later value
            ' remains.
            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            frmGovernor.pGenGains.Height = 393
            frmGovernor.pEngStrtStrtgy.Height = 390
            frmGovernor.lblInitFixPostn.Visible = False
            frmGovernor.udInitFixPostn.Visible = False
            frmGovernor.trInitFixPostn.Visible = False
            ' The no-load PID gain and cold switch checkboxes are shown but cleared, while the
            ' gain and current threshold rows are shown.
            frmGovernor.chNoLoadPIDGain.Visible = True
            frmGovernor.chNoLoadPIDGain.Checked = False
            frmGovernor.lblkp.Visible = True
            frmGovernor.udkp.Visible = True
            frmGovernor.trkp.Visible = True
            frmGovernor.lblki.Visible = True
            frmGovernor.udki.Visible = True
            frmGovernor.trki.Visible = True
            frmGovernor.lblkd.Visible = True
            frmGovernor.udkd.Visible = True
            frmGovernor.trkd.Visible = True
            frmGovernor.lblCurrHTh.Visible = True
            frmGovernor.udCurrHTh.Visible = True
            frmGovernor.trCurrHTh.Visible = True
            frmGovernor.lblCurrLTh.Visible = True
            frmGovernor.udCurrLTh.Visible = True
            frmGovernor.trCurrLTh.Visible = True
            frmGovernor.chColdSwEn.Visible = True
            frmGovernor.chColdSwEn.Checked = False
            frmGovernor.lblColdSwEn.Visible = True
            frmGovernor.lblColdSwAngle.Visible = True
            frmGovernor.udColdSwAngle.Visible = True
            frmGovernor.trColdSwAngle.Visible = True
            'General
            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 93)
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            'Engine Start Strategy
            frmGovernor.pEngStrtStrtgy.Location = New Point(131, 12)
            frmGovernor.pEngStrtStrtgy.Height = 493
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
            ' The generator and engine governor setups run after the visibility and layout changes
            ' above.
            SetGovernorGenEgov(myDefinitions.Set_Point_Selection12)
            SetGovernorEngEgov()
            ' SelectedIndex 1 picks the second entry; it throws if the box holds fewer than two,
            ' which would return False.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            SetGovernorApplicationSettings()

            'FI changes
            Module1X_R1()
            ' Runs after Module1X_R1, so this 245 replaces the earlier 279 and anything that call
            ' set for this height.
            frmModule.pGeneral.Height = 245
            ' The variant routines from here on run after all the form setup above, so they can
            ' override earlier values for the same controls.
            NewTabPagesToBeHidden()
            AnalogInputs1X_R1()
            Timers1X_R1()
            frmOutputs.pOutputs.Height = 325
            Generator1X_R1()
            Maintenance1X_R1()
            Governer1X_R1()
            ' The general GC1031 application settings run first and the R5 ones second, so the R5
            ' settings are applied last of the two.
            GC1031_Application_Settings()
            GC1031_R5_Application_Settings()
            Gc1031_TestMode_to_AutoExit()

            ' The language list is set after all the variant routines.
            SetDropDownProperties(frmModule.cbLanguage, myDefinitions.PrinoviaPelrirexLanguages)

            ' When the product's RTC property equals 0, the date and time menu item is disabled;
            ' otherwise it is left as it was.
            If (frmMain.ProductProperties.RTC.Equals(0)) Then
                frmMain.SetDateAndTimeToolStripMenuItem.Enabled = (False)
            End If
            ' Reached only when every step in the Try has completed.
            Return True
        Catch ex As Exception
            ' The exception is discarded without a message, and the forms stay in whatever partly
            ' configured state the failing step left them.
            Return False
        End Try
    End Function

End Module
