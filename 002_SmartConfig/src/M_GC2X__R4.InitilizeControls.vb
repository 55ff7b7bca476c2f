' Reconfigures the program's shared forms (main, module, digital and analog inputs, outputs,
' timers, generator, mains, engine and governor) for the GC2X R4 device in a single pass. It
' hides, re-adds and reorders tab pages, shows, hides, enables or disables controls, moves and
' resizes panels, and sets labels, ranges and starting values. Each Set helper receives the option
' list for this device, and values written after a helper replace whatever that helper left.
' Ranges are set before the values that must fit them. The function returns True when every step
' completes and False as soon as any step throws.
Partial Module M_GC2X__R4

#Region "Initilization Of Controls Of GC2X R4"


    ''' <summary>
    ''' Every step sits in one Try, so the first exception from any form, helper or out-of-range
    ''' value skips all remaining setup and becomes a False return. Controls changed before that
    ''' point keep their new state, because nothing is undone.
    ''' </summary>
    Public Function InitilizeControlsGC2X_R4() As Boolean
        Try
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()

            NewTabPagesToBeHidden()

            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.tsUpdateFacProfiles.Visible = True

            'Device specific properties Module General
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            ' Removing and then re-adding the scheduler page leaves exactly one copy of it, placed
            ' at the end of the tab strip, whether or not it was already shown.
            frmModule.tcMod.TabPages.Add(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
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
            ' The module helpers take this device's option lists. The scheduler values written
            ' after them come later, so those values are the ones that remain.
            SetModuleGeneral(Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            SetModuleSheduler()
            SetModuleBTS()
            SetModuleCyclic()
            SetNightMode()


            frmModule.dtpSchedulerStartTime1.Value = New Date(2015, 8, 18, 10, 0, 0)
            frmModule.udSchedDurationMins1.Minimum = 0
            ' Raising this Minimum to 2 also lifts a lower current Value up to 2, because a
            ' NumericUpDown keeps its Value inside its range.
            frmModule.udSchedDurationMins2.Minimum = 2
            ' Add appends, so the night mode restriction page comes after the scheduler page that
            ' was re-added above.
            frmModule.tcMod.TabPages.Add(frmModule.tpNightModeRestrict)
            'Device specific properties Digital Inputs
            SetDigitalInputSources(DigitalInputSources_GC2X_R4)
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning5)
            SetDigitalInputActivation()
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            DigitalInputs.tbDI2FName.Text = "Auxiliary Input F"
            DigitalInputs.tbDI2GName.Text = "Auxiliary Input G"
            DigitalInputs.tbDI2HName.Text = "Auxiliary Input H"
            DigitalInputs.tbDI2IName.Text = "Auxiliary Input I"

            ' Each delay box is capped at 180 before its floor is set to 0. Lowering Maximum below
            ' a box's current Value clamps that Value, so a stored 250 becomes 180.
            DigitalInputs.udDIADelay.Maximum = 180
            DigitalInputs.udDIBDelay.Maximum = 180
            DigitalInputs.udDICDelay.Maximum = 180
            DigitalInputs.udDIDDelay.Maximum = 180
            DigitalInputs.udDIEDelay.Maximum = 180


            DigitalInputs.udDI2FDelay.Maximum = 180
            DigitalInputs.udDI2GDelay.Maximum = 180
            DigitalInputs.udDI2HDelay.Maximum = 180
            DigitalInputs.udDI2IDelay.Maximum = 180

            DigitalInputs.udDIADelay.Minimum = 0
            DigitalInputs.udDIBDelay.Minimum = 0
            DigitalInputs.udDICDelay.Minimum = 0
            DigitalInputs.udDIDDelay.Minimum = 0
            DigitalInputs.udDIEDelay.Minimum = 0

            DigitalInputs.udDI2FDelay.Minimum = 0
            DigitalInputs.udDI2GDelay.Minimum = 0
            DigitalInputs.udDI2HDelay.Minimum = 0
            DigitalInputs.udDI2IDelay.Minimum = 0

            ' Analog inputs used as digital inputs get the same source list, action list and 0 to
            ' 180 delay range as the plain digital inputs.
            SetAnalogAsDigitalInputSources(DigitalInputSources_GC2X_R4)
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning5)
            SetAnalogInputAsDigitalActivation()
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input J"
            ' The letters do not follow field order here: the engine temperature input shows L and
            ' the DIH input shows K.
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


            InputSensorCalib.udLOPResistiveDIDelay.Minimum = 0
            InputSensorCalib.udEngineTempDIDelay.Minimum = 0
            InputSensorCalib.udDIHDelay.Minimum = 0
            InputSensorCalib.udDIMDelay.Minimum = 0
            InputSensorCalib.udDINDelay.Minimum = 0

            InputSensorCalib.udDIODelay.Minimum = 0
            InputSensorCalib.udS4DigitalInputDelay.Minimum = 0

            InputSensorCalib.cbFlsReference.SelectedIndex = 0

            InputSensorCalib.pFuelSenRef.Visible = True

            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)

            ' Both pages are pulled out and reinserted at fixed indexes, so their position no
            ' longer depends on where they started. LOP goes first. Index 2 counts the LOP page
            ' already at 0, so with pages X and Y left over, the strip reads LOP, X, engine
            ' temperature, Y.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpEngTempInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(2, InputSensorCalib.tpEngTempInput)

            ' GC2x R4 changing last label before analog to read Analog Input x
            '-----------------------------------------------------------------
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 1"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Analog Input 3"
            InputSensorCalib.tpLOPInput.Text = "Analog Input 1"
            InputSensorCalib.tpEngTempInput.Text = "Analog Input 3"

            ' GC2x R4 order in analog input
            '-----------------------------------------------------------------
            InputSensorCalib.tcInputAna.SelectedTab = InputSensorCalib.tpLOPInput

            ' Each sensor block below follows the same pattern. Its source drop-down is filled
            ' with a selection list, its shutdown and warning boxes are cleared, and its circuit
            ' fault drop-down is filled with Warning5. That drop-down then replaces the fault
            ' alarm checkbox and is labelled "Circuit Fault Action".
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection20)
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"

            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection19)
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            ' This clears the theft alarm, but a later assignment in the same block checks it
            ' again. That later one decides, so the theft alarm starts enabled.
            InputSensorCalib.chFuelTheftAlarm.Checked = False
            SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            InputSensorCalib.chDispInLitre.Checked = False


            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.cbFuelAction.Visible = True

            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            ' The fuel labels are reworded as notifications, and the theft threshold is expressed
            ' in percent per hour. The litre panel and the consumption sub-panel are hidden, while
            ' the tank capacity sub-panel stays visible.
            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Notification"
            InputSensorCalib.lbFuelWarThresh.Text = "Notification Threshold"
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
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
            InputSensorCalib.lblS1SheltThresh2.Text = "Shelter Temp Hysteresis"
            InputSensorCalib.pS1ShelterCktFaultNot.Visible = True
            InputSensorCalib.pS1ShelterCktFaultAction.Visible = True
            ' The fault action list is visible but disabled, with index 1 preselected, so the user
            ' sees the choice but cannot change it. Index 1 needs at least two items, or the call
            ' throws and the function returns False.
            InputSensorCalib.pS1ShelterCktFaultAction.Enabled = False
            InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex = 1
            InputSensorCalib.chS1ShelterNotification.Visible = False
            ' Both limits are set before Value is written, so 5 lands inside the range 1 to 100. A
            ' Value outside the current range would raise ArgumentOutOfRangeException and end in
            ' False.
            InputSensorCalib.udS1ShelterHighThreshold.Minimum = 25
            InputSensorCalib.udS1ShelterHighThreshold.Maximum = 300
            InputSensorCalib.udS1ShelterLowThreshold.Minimum = 1
            InputSensorCalib.udS1ShelterLowThreshold.Maximum = 100
            InputSensorCalib.udS1ShelterLowThreshold.Value = 5
            ' No range is set for the run duration here, so its existing limits must already admit
            ' 60.
            InputSensorCalib.udS1ShelterDGRunDuration.Value = 60
            InputSensorCalib.tbS1AuxName.Text = "S1 Sensor"
            InputSensorCalib.tbS1AuxiliaryName.Text = "S1 Sensor"

            SetDropDownProperties(InputSensorCalib.cbS2SensorSelection, Sensor_Selection16)
            InputSensorCalib.chS2ShutdownEnable.Checked = False
            InputSensorCalib.chS2WarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS2ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS2CircuitFaultAction, Warning5)
            ' S2 uses the advanced panel, and its basic panel is hidden.
            InputSensorCalib.pS2AuxAdvanced.Visible = True
            InputSensorCalib.pS2Basic.Visible = False
            InputSensorCalib.tbS2AuxName.Text = "S2 Sensor"

            ' S3 is configured through the LOP current controls: the selection list fills
            ' cbLOPCurrSelectn, while the threshold and fault action lists go to the S3-named
            ' drop-downs.
            SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection39)
            InputSensorCalib.chLOPCurShtEn.Checked = False
            InputSensorCalib.chLOPCurWarnEn.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS3ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS3CircuitFaultAction, Warning5)
            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = "S3 Sensor"

            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection40)
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"

            ' The same text is later attached to the governor's set speed selector, so the link
            ' between S4 and the governor's speed source is explained on both forms.
            Dim tooltipString As String = "Sensor S4 will be disabled if governor's 'Set Speed Selection' is set to 'Speed Bias Input(0-5V)'."
            InputSensorCalib.ttIpSenseCalib.SetToolTip(InputSensorCalib.cbS4SensorSelection, tooltipString)

            ' Outputs are filled from the GC2X R4 output source list before the PFC application
            ' settings are applied.
            SetOutputs(DigitalOutputSources_GC2X_R4)
            SetOutputPFCApplicationSettings()

            frmOutputs.pOutputs.Height = 361

            'Device specific properties timers
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.pEcoGenTimers.Visible = False
            frmTimers.pModuleTimers.Visible = True
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            frmTimers.p2xCrank.Location = New System.Drawing.Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195

            ' Each up-down and its track bar share the same 300 upper limit, so both views of a
            ' timer agree. A track bar also clamps its Value when Maximum drops below it.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udAutoStartDelay.Maximum = 300
            frmTimers.trAutoStartDelay.Maximum = 300

            ' These timer helpers run after the limits above, so any value they write into a
            ' capped pair must not exceed 300.
            SetTimerCranking()
            SetTimerGeneral()
            SetTimerEGGeneral1()

            frmTimers.tpTimerGen.Text = "Start/Stop"
            frmTimers.lbMonitoring.Text = "Start/Stop"
            frmTimers.pNoLoadTransfer.Visible = False
            frmTimers.pAudTim.Location = New System.Drawing.Point(0, 60)
            frmTimers.pGenRestOfBasic.Height = 254
            ' The transfer time floor is raised to 1 in both views. A Value of 0 moves up to 1.
            frmTimers.udTransTime.Minimum = 1
            frmTimers.trTransTime.Minimum = 1
            frmTimers.pMonitoring.Height = 346

            ' center_point is half the tab page's width and height, and pMonitoring is placed so
            ' its middle lands there, using the 346 height set just above. Example: a 600×400 page
            ' and a 500-wide panel give a centre of (300, 200) and a location of (50, 27). CInt
            ' rounds halves to even, so 250.5 becomes 250.
            center_point = New Point(CInt(frmTimers.tpTimerGen.Width / 2), CInt(frmTimers.tpTimerGen.Height / 2))
            frmTimers.pMonitoring.Location = New System.Drawing.Point(CInt(center_point.X - frmTimers.pMonitoring.Width / 2), CInt(center_point.Y - frmTimers.pMonitoring.Height / 2))



            'Device Specific Properties Generator
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            ' The current, unbalance and overload limits are enabled in both up-down and track bar
            ' form, so either control can edit them.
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

            'Frequency drop rate function in Power Mode for Gva
            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False

            frmGenerator.pAltConfig.Height = 370
            frmGenerator.pCM.Location = New System.Drawing.Point(1, 82)
            frmGenerator.pCTLocation.Location = New System.Drawing.Point(0, 215)
            ' The CT calibration factor is greyed out together with its label.
            frmGenerator.lblCTCalibFac.Enabled = False
            frmGenerator.udCTCalibFac.Enabled = False
            frmGenerator.trCTCalibFac.Enabled = False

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

            ' The load frequency and undervoltage pairs are written after their helpers, with the
            ' same number in both controls of each pair. Each Value must lie in that control's
            ' existing range, or the function ends with False.
            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)
            frmGenerator.udLoadFreq.Value = 45
            frmGenerator.trLoadFreq.Value = 45
            SetGeneratorVoltageMonitoring()
            frmGenerator.udUVWarTh.Value = 90
            frmGenerator.trUVWarTh.Value = 90
            SetGeneratorFrequencyMonitoring()

            ' Each warning sits inside its shutdown limit: the under-frequency warning of 47 is
            ' above the 45 shutdown, and the over-frequency warning of 52 is below the 55
            ' shutdown.
            frmGenerator.udUFShutTh.Value = 45
            frmGenerator.udUFWarTh.Value = 47
            frmGenerator.udOFShutTh.Value = 55
            frmGenerator.udOFWarTh.Value = 52

            SetGeneratorCurrentMon(Warning5, CT_Location)
            SetGeneratorLoadMon(Warning5, Warning5)
            frmGenerator.udLoadMonTh.Value = 90
            frmGenerator.trLoadMonTh.Value = 90


            'Modified for LOP/Earth Fault Sensing Type
            frmGenerator.pEarthCurrMon.Visible = False
            frmGenerator.pFanCurrentMon.Visible = True
            frmGenerator.pFanCurrentMon.Height = 254
            frmGenerator.pFanCurrentMon.Location = New System.Drawing.Point(152, 87)
            frmGenerator.chFanCurrMonEnable.Visible = False
            frmGenerator.cbFanEarthCurrentMonitoring.Visible = True
            frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex = 0
            frmGenerator.cpFanEarthCurrentDelay.Location = New System.Drawing.Point(0, 210)
            frmGenerator.cpFanEarthLowCurrentAction.Location = New System.Drawing.Point(0, 250)
            frmGenerator.cpFanEarthLowCurrentThreshold.Location = New System.Drawing.Point(0, 290)
            frmGenerator.tpEarthCurrMon.Text = "Fan Current Monitoring"
            frmGenerator.lbEarthFanCurrMon.Text = "Fan Current Monitoring"
            frmGenerator.cbFanEarthCurrentMonitoring.SelectedItem = "Fan Current"
            frmGenerator.cbFanEarthCurrentMonitoring.Enabled = False

            ' The track bar limits are ten times the up-down limits: 99 against 9.9, and 1 against
            ' 0.1.
            frmGenerator.udFanLowThreshold.Maximum = 9.9D
            frmGenerator.trFanLowThreshold.Maximum = 99
            frmGenerator.udFanHighThreshold.Minimum = 0.1D
            frmGenerator.trFanHighThreshold.Minimum = 1
            ' The fan current helper runs after these limits, so the values it writes must fit
            ' them.
            SetGenrFanCurrMon(Warning5, Warning5)

            'Device Specific Properties Mains
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 241
            SetMainsConfig11Config(AC_System_1_2, Warning4)
            SetMainsVoltageMonitoring()
            SetMainsFrequencyMonitoring()
            ' Mains return points sit inside the trip points: under-frequency returns at 47 above
            ' the 45 trip, and over-frequency returns at 52 below the 55 trip.
            frmMains.udUFTrip.Value = 45
            frmMains.udUFReturn.Value = 47
            frmMains.udOFReturn.Value = 52
            frmMains.udOFTrip.Value = 55


            'Device Specific Properties Engine
            frmEngine.cbBattCharg.Checked = False
            frmEngine.pEgOvrSpeed.Location = New System.Drawing.Point(0, 102)
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' The under-speed action is fixed to "Shutdown" and then hidden, leaving only its
            ' checkbox visible. The over-speed action is also fixed to "Shutdown" but stays
            ' visible and disabled.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False

            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162

            ' The W point frequency range is 0 to 500 in both views, set before the engine helpers
            ' below write any value.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            SetEngCrankDisconnect()
            SetEngSpeedMon(EngineSpeedSense_Seq)
            ' Index 0 replaces whatever SetEngSpeedMon selected, and the list must not be empty.
            frmEngine.cbEngineSpeed.SelectedIndex = 0
            SetEngBattMon(Warning5, Warning5)
            SetEngChrgAlt(Warning5)
            SetEngPreheat()
            ' The preheat time is written after SetEngPreheat, so 10 is the starting value in both
            ' controls.
            frmEngine.udPHTime.Value = 10
            frmEngine.trPHTime.Value = 10
            SetEngMPUApplicationSettings()
            SetMaintenance()

            'Device Specific Properties Governor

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
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            ' pGeneral is hidden and pGen1 is shown, so the actuator direction set on cbActDir1 is
            ' the one the user sees. Both copies hold "Anti clockwise".
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
            frmGovernor.pGen1.Height = 204
            SetDropDownProperties(frmGovernor.cbGoverningModepGen1, Governing_Modes)
            SetGovernorGenEgov(Set_Point_Selection12)

            Dim govTooltipString As String = "Sensor S4 will be disabled if governor's 'Set Speed Selection' is set to 'Speed Bias Input(0-5V)'."
            frmGovernor.ttGov.SetToolTip(frmGovernor.cbSetSpeedSel1, govTooltipString)

            SetGovernorEngEgov()
            ' SelectedIndex 1 requires at least two items in this list.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            frmGovernor.flpVariableSpeed.Location = New Point(139, 51)
            frmGovernor.flpVariableSpeed.Height = 285
            ' The flow panel lays its controls out again after the removal, so the controls that
            ' followed the initial idle time move up.
            frmGovernor.flpVariableSpeed.Controls.Remove(frmGovernor.cpInitialIdleTime)
            SetGovernorApplicationSettings()
            ' The set speeds are written last, after SetGovernorApplicationSettings, so 1500 is
            ' the final value. Each control's range must allow 1500.
            frmGovernor.udGenSetSpeed.Value = 1500
            frmGovernor.udEngSetSpeed.Value = 1500

            ' True is reached only when every step above has run without an exception.
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

End Module
