' Prepares the shared configuration forms for one controller variant by showing, hiding, sizing
' and moving panels and tab pages, setting value ranges and default texts, and running setter
' routines in a fixed order. It works through the module, digital input, analog sensor, output,
' timer, generator, mains, engine and governor screens in turn. Several direct property writes
' come after the setter call for the same screen, so they decide the final state of those
' controls. If any step throws, the remaining steps are skipped, the changes already made stay in
' place, and the function returns False. It returns True only when every step has run.
Partial Module M_GC2X__R3
    Public Function InitilizeControlsGC2X_R3() As Boolean
        Try

            frmMain.lbMain.Controls.Clear()            'Clear the controls of main list
            frmMain.lblStart.Show()                     'Shows the group of button to the work area
            NewTabPagesToBeHidden()
            frmMain.tsUpdateFacProfiles.Visible = True

            'code added for sceduler 1&2

            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            ' The page is removed before it is added, so it appears once and sits at the end of
            ' the tab collection, even if an earlier run had already added it.
            frmModule.tcMod.TabPages.Add(frmModule.tpSchedulerMode)

            ' The auto-exercise page is only removed and not added back, so it stays hidden for
            ' this variant.
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)

            '*** Module General ***
            '***********************
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            'paneled configuration
            frmModule.pModGen.Location = New Point(0, 83)          '09 08 2021
            ' These three heights and the panel location together set the module general layout
            ' once the fuel saver row is hidden.
            frmModule.pGeneral.Height = 279
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153

            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True


            ' The power-on mode list passed here feeds the power-on mode combo that was made
            ' visible just above.
            SetModuleGeneral(Power_On_Modes_1_2)

            SetModuleDisp()
            SetModuleComm(Communication_Mode)

            SetModuleSheduler()

            SetModuleBTS()

            SetModuleCyclic()

            SetNightMode()

            ' Both scheduler duration minimums are set after the scheduler setup call, so any
            ' minimum that call assigned is replaced by 2.
            frmModule.udSchedDurationMins1.Minimum = 2
            frmModule.udSchedDurationMins2.Minimum = 2


            'code added to display night mode declaration meter tab page 
            frmModule.tcMod.TabPages.Add(frmModule.tpNightModeRestrict)
            '* End


            '*** Module Digital Inputs ***
            '******************************
            SetDigitalInputSources(DigitalInputSources_2X_R3)
            ' Polarities, actions and activation are set after the sources. The action list passed
            ' is the same Warning5 list used for the fault actions on every other screen.
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning5)
            SetDigitalInputActivation()


            ' The nine digital inputs get letters A to I, and the analog-as-digital inputs below
            ' continue from J onward.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            DigitalInputs.tbDI2FName.Text = "Auxiliary Input F"
            DigitalInputs.tbDI2GName.Text = "Auxiliary Input G"
            DigitalInputs.tbDI2HName.Text = "Auxiliary Input H"
            DigitalInputs.tbDI2IName.Text = "Auxiliary Input I"
            ' Each digital input delay box is capped at 180, which is also the cap used for the
            ' analog-as-digital delays below.
            DigitalInputs.udDIADelay.Maximum = 180
            DigitalInputs.udDIBDelay.Maximum = 180
            DigitalInputs.udDICDelay.Maximum = 180
            DigitalInputs.udDIDDelay.Maximum = 180
            DigitalInputs.udDIEDelay.Maximum = 180
            DigitalInputs.udDI2FDelay.Maximum = 180
            DigitalInputs.udDI2GDelay.Maximum = 180
            DigitalInputs.udDI2HDelay.Maximum = 180
            DigitalInputs.udDI2IDelay.Maximum = 180

            '*** Module Analog As Digital Inputs ***
            '****************************************
            SetAnalogAsDigitalInputSources(DigitalInputSources_2X_R3)
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning5)
            SetAnalogInputAsDigitalActivation()


            ' The letter order does not follow the control order: the DIF input is J, the DIH
            ' input is K and the engine temperature input is L.
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input J"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input L"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input K"
            InputSensorCalib.tbDIMName.Text = "Auxiliary Input M"
            InputSensorCalib.tbDINName.Text = "Auxiliary Input N"
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input O"
            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input P"

            InputSensorCalib.udLOPResistiveDIDelay.Maximum = 180
            InputSensorCalib.udEngineTempDIDelay.Maximum = 180
            InputSensorCalib.udDIHDelay.Maximum = 180
            InputSensorCalib.udDIMDelay.Maximum = 180
            InputSensorCalib.udDINDelay.Maximum = 180
            InputSensorCalib.udDIODelay.Maximum = 180
            InputSensorCalib.udS4DigitalInputDelay.Maximum = 180


            InputSensorCalib.cbFlsReference.SelectedIndex = 0

            InputSensorCalib.pFuelSenRef.Visible = True

            ' The radiator monitor page is removed and stays out. The other two pages are removed
            ' and then inserted at fixed positions. For example, if one page X is left after the
            ' removals, inserting at 0 gives [LOP, X] and inserting at 2 gives [LOP, X, EngTemp].
            ' Insert needs an index no greater than the page count, so with no page left the
            ' second insert throws and the function returns False.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpEngTempInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(2, InputSensorCalib.tpEngTempInput)
            ' The headers and page titles are numbered 1 and 3 to match the tab positions 0 and 2
            ' used by the inserts above.
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 1"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Analog Input 3"
            InputSensorCalib.tpLOPInput.Text = "Analog Input 1"
            InputSensorCalib.tpEngTempInput.Text = "Analog Input 3"
            ' The first analog page is selected so the screen opens on Analog Input 1.
            InputSensorCalib.tcInputAna.SelectedTab = InputSensorCalib.tpLOPInput


            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection20)
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False

            SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            ' For the engine temperature sensor, the circuit fault checkbox is hidden and the
            ' action combo is shown instead, so the fault response comes from the Warning5 list.
            ' The fuel and LOP sensors below use the same swap.
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True

            '2020_2X

            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"

            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection19)

            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False

            SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            InputSensorCalib.chFuelTheftAlarm.Checked = False       ' Default theft alarm is disabled


            SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)

            InputSensorCalib.chDispInLitre.Checked = False
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.cbFuelAction.Visible = True

            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Warning"
            InputSensorCalib.lbFuelWarThresh.Text = "Warning Threshold"
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            ' The litre panel is hidden while the tank capacity sub-panel stays visible and the
            ' consumption sub-panel is hidden.
            InputSensorCalib.pFuelInLtrs.Visible = False
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            InputSensorCalib.chFuelTheftAlarm.Checked = True

            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection18)

            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False

            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"

            SetDropDownProperties(InputSensorCalib.cbS1SensorSelection, Sensor_Selection30)

            InputSensorCalib.chS1AuxShutdownEnable.Checked = False
            InputSensorCalib.chS1AuxWarningEnable.Checked = False

            SetDropDownProperties(InputSensorCalib.cbS1AuxThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS1AuxCircuitFaultAction, Warning5)
            InputSensorCalib.lblS1SheltThresh2.Text = "Shelter temp hysteresis"
            InputSensorCalib.pS1ShelterCktFaultNot.Visible = True
            InputSensorCalib.pS1ShelterCktFaultAction.Visible = True

            InputSensorCalib.pS1ShelterCktFaultAction.Enabled = False

            InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex = 1
            InputSensorCalib.chS1ShelterNotification.Visible = False

            ' The high threshold range of 25 to 300 and the low (hysteresis) range of 1 to 100 are
            ' applied after the threshold type list is loaded.
            InputSensorCalib.udS1ShelterHighThreshold.Minimum = 25
            InputSensorCalib.udS1ShelterHighThreshold.Maximum = 300
            InputSensorCalib.udS1ShelterLowThreshold.Minimum = 1
            InputSensorCalib.udS1ShelterLowThreshold.Maximum = 100

            InputSensorCalib.tbS1AuxName.Text = "S1 Sensor"
            InputSensorCalib.tbS1AuxiliaryName.Text = "S1 Sensor"


            SetDropDownProperties(InputSensorCalib.cbS2SensorSelection, Sensor_Selection16)
            InputSensorCalib.chS2ShutdownEnable.Checked = False
            InputSensorCalib.chS2WarningEnable.Checked = False

            SetDropDownProperties(InputSensorCalib.cbS2ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS2CircuitFaultAction, Warning5)
            ' The S2 sensor shows its advanced panel in place of the basic one.
            InputSensorCalib.pS2AuxAdvanced.Visible = True
            InputSensorCalib.pS2Basic.Visible = False
            InputSensorCalib.tbS2AuxName.Text = "S2 Sensor"


            SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection27)
            InputSensorCalib.chLOPCurShtEn.Checked = False
            InputSensorCalib.chLOPCurWarnEn.Checked = False

            SetDropDownProperties(InputSensorCalib.cbS3ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS3CircuitFaultAction, Warning5)
            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Action"

            InputSensorCalib.tbS3AuxSensorAlarmName.Text = "S3 Sensor"


            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection28)
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False

            SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)

            SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"

            Dim strGC2X As String = "Sensor S4 will be disabled if governor's 'Set Speed Selection' is set to 'Speed Bias Input(0-5V)'."

            ' The tooltip explains that S4 depends on a governor setting. The same text is
            ' attached to the governor's set speed selection combo further down, so both screens
            ' carry the warning.
            InputSensorCalib.ttIpSenseCalib.SetToolTip(InputSensorCalib.cbS4SensorSelection, strGC2X)

            SetOutputs(DigitalOutputSources_2X_R3)
            SetOutputPFCApplicationSettings()
            ' This comes after SetOutputs, so "Start Relay" is looked up in whatever item list
            ' that call leaves on the DOA source combo.
            frmOutputs.cbDOASource.SelectedItem = "Start Relay"

            ' The PIU timers page is removed, and the module timers panel is shown in place of the
            ' EcoGen one.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)

            frmTimers.pEcoGenTimers.Visible = False
            frmTimers.pModuleTimers.Visible = True
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True

            ' The crank panel is placed at y 123 inside the cranking panel, and that panel is
            ' grown to 195 so the crank panel fits.
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True

            frmTimers.pCranking.Height = 195

            ' Each numeric box and its paired track bar get the same maximum of 300, so the two
            ' cannot disagree on range.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300

            frmTimers.udAutoStartDelay.Maximum = 300
            frmTimers.trAutoStartDelay.Maximum = 300

            ' These timer setup calls run after the ranges above are set, so any values they
            ' assign must fit within those ranges.
            SetTimerCranking()
            SetTimerGeneral()
            SetTimerEGGeneral1()  '09 08 2021

            frmTimers.tpTimerGen.Text = "Start/Stop"
            frmTimers.lbMonitoring.Text = "Start/Stop"
            frmTimers.pNoLoadTransfer.Visible = False
            frmTimers.pAudTim.Location = New Point(0, 60)
            frmTimers.pGenRestOfBasic.Height = 254
            ' The transfer time box and its track bar both start at 1 rather than 0.
            frmTimers.udTransTime.Minimum = 1
            frmTimers.trTransTime.Minimum = 1
            ' The height is set before the centering below, because that calculation uses the
            ' panel's height.
            frmTimers.pMonitoring.Height = 346

            ' center_point is declared outside this function and is overwritten here. The
            ' divisions yield Double values, which become Integer with round-half-to-even. For
            ' example, a page 701 by 500 gives 350.5, which rounds to 350, and 250, so the point
            ' is (350, 250).
            center_point = New Point(frmTimers.tpTimerGen.Width / 2, frmTimers.tpTimerGen.Height / 2)

            ' With a page of 700 by 500, a monitoring panel height of 346 and a width of 400, the
            ' panel is placed at (350 − 200, 250 − 173) = (150, 77), which centres it on the
            ' Start/Stop page.
            frmTimers.pMonitoring.Location = New Point((center_point.X - (frmTimers.pMonitoring.Width / 2)), (center_point.Y - (frmTimers.pMonitoring.Height / 2)))



            ' The generator config page is removed. The next block enables and shows the load
            ' unbalance, over-current and load monitoring rows before the generator setter calls
            ' run.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            frmGenerator.pEngCTcorrectn.Visible = True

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

            ' Only the FL rate box and its track bar are disabled on this screen.
            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False

            frmGenerator.pAltConfig.Height = 370

            ' These positions and heights stack the CM panel above the CT location panel at y 215
            ' inside the alternator config panel, which is 370 high.
            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215)
            frmGenerator.pCM.Height = 139
            frmGenerator.pCurrMon.Height = 254
            frmGenerator.pLoadMon.Height = 309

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

            '* End

            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)
            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()
            SetGeneratorCurrentMon(Warning5, CT_Location)
            SetGeneratorLoadMon(Warning5, Warning5)

            ' The earth current panel is hidden, and the fan panel with its combo is shown under
            ' the combined title set below.
            frmGenerator.pEarthCurrMon.Visible = False
            frmGenerator.pFanCurrentMon.Visible = True
            frmGenerator.pFanCurrentMon.Height = 254
            frmGenerator.chFanCurrMonEnable.Visible = False
            frmGenerator.cbFanEarthCurrentMonitoring.Visible = True
            frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex = 0
            ' The delay, low current action and low threshold rows are spaced 40 pixels apart, at
            ' y 210, 250 and 290.
            frmGenerator.cpFanEarthCurrentDelay.Location = New Point(0, 210)
            frmGenerator.cpFanEarthLowCurrentAction.Location = New Point(0, 250)
            frmGenerator.cpFanEarthLowCurrentThreshold.Location = New Point(0, 290)
            frmGenerator.tpEarthCurrMon.Text = "Earth/Fan Current Monitoring"
            frmGenerator.lbEarthFanCurrMon.Text = "Earth/Fan Current Monitoring"
            ' Each up-down and track bar pair differs by a factor of ten (9.9 against 99, 0.1
            ' against 1).
            frmGenerator.udFanLowThreshold.Maximum = 9.9D
            frmGenerator.trFanLowThreshold.Maximum = 99
            frmGenerator.udFanHighThreshold.Minimum = 0.1D
            frmGenerator.trFanHighThreshold.Minimum = 1

            SetGenrFanCurrMon(Warning5, Warning5)
            ' The mains monitoring page is removed. The mains config call uses the Warning4 list
            ' rather than Warning5.
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)

            frmMains.pMainsMon11.Height = 241

            SetMainsConfig11Config(AC_System_1_2, Warning4)

            SetMainsVoltageMonitoring()
            SetMainsFrequencyMonitoring()

            frmEngine.cbBattCharg.Checked = False

            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)

            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True

            ' The under-speed action is preset to "Shutdown" and its combo is hidden, while the
            ' under-speed shutdown checkbox is shown above it.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            '2020_2x R2-end

            frmEngine.lblOverSpdAction.Enabled = False
            ' The over-speed action is fixed at "Shutdown" and its combo and label are disabled,
            ' so the user cannot change it.
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False

            frmEngine.lblUnderSpdAction.Enabled = True

            frmEngine.pPreheat.Height = 162

            'code added for pulse wait up
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            ' The engine setter calls run after the layout and the fixed action choices above are
            ' in place.
            SetEngCrankDisconnect()
            SetEngSpeedMon(EngineSpeedSense_GC2X)
            SetEngBattMon(Warning5, Warning5)
            SetEngChrgAlt(Warning5)
            SetEngPreheat()
            SetEngMPUApplicationSettings()
            SetMaintenance()

            ' The engine PID, generator PID and eco pages are removed from the governor tabs.
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)

            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"

            ' All the eco variable speed controls are hidden: the checkbox, the step-up and
            ' step-down rates, and the eco set speed with their labels, units and track bars.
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


            ' The set speed selection on the hidden general panel is also hidden. The pGen1 panel
            ' shown below holds the set speed combo that gets the S4 tooltip.
            frmGovernor.lbSetSpeedSel.Visible = False
            frmGovernor.cbSetSpeedSel.Visible = False

            frmGovernor.udDroop.Enabled = False

            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            frmGovernor.pGenGains.Height = 393

            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
            frmGovernor.pGen1.Height = 204

            ' The governing mode combo on pGen1 is filled before the governor setter calls that
            ' follow.
            SetDropDownProperties(frmGovernor.cbGoverningModepGen1, Governing_Modes)

            SetGovernorGenEgov(Set_Point_Selection12)

            Dim strGC2X_R2 As String = "Sensor S4 will be disabled if governor's 'Set Speed Selection' is set to 'Speed Bias Input(0-5V)'."

            frmGovernor.ttGov.SetToolTip(frmGovernor.cbSetSpeedSel1, strGC2X_R2)
            SetGovernorEngEgov()

            ' SelectedIndex 1 needs at least two items in the actuator application combo. With
            ' fewer, it throws, and the function returns False.
            frmGovernor.cbGovActApp.SelectedIndex = 1

            frmGovernor.flpVariableSpeed.Location = New Point(139, 51)
            frmGovernor.flpVariableSpeed.Height = 285
            ' Removing the initial idle time control lets the remaining controls in the flow panel
            ' close up within its new height of 285.
            frmGovernor.flpVariableSpeed.Controls.Remove(frmGovernor.cpInitialIdleTime)
            SetGovernorApplicationSettings()

            ' True is returned only after every step above has finished without an exception.
            Return True
        Catch ex As Exception

            ' Any exception ends initialization at the failing step. The controls set before it
            ' keep their new values.
            Return False

        End Try

    End Function
End Module
