' Loads a fixed set of defaults for one controller variant into the shared default-instance forms:
' module, digital inputs, analog sensors, outputs, timers, generator, mains and engine. Along the
' way it hides and reorders tab pages, moves and resizes panels, fills drop-down lists through
' shared helpers, and sets limits and starting values. Most settings are written twice, once to a
' NumericUpDown (ud) and once to its TrackBar (tr). Values with one decimal are stored on the
' TrackBar ten times larger, because a TrackBar only holds integers. Some timer, mains-voltage and
' battery limits depend on the current password. The whole sequence runs inside one Try, so a
' failure partway leaves the earlier changes in place.
Option Explicit On
Imports System.Drawing.Drawing2D
Imports Microsoft.Win32
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Partial Module M_GC2112__R40
    ''' <summary>
    ''' Returns True only when every step below runs without an exception. Any exception is caught,
    ''' not rethrown, and produces False, so a caller should treat False as a partial set-up rather
    ''' than an untouched one.
    ''' </summary>
    Public Function InitilizeControlsGC_2112_R40() As Boolean
        Try

            'INITIALISE CONTROLS
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsGovernor.Visible = False

            ' TabPages.Remove takes the page out of the tab control but does not dispose it, so a
            ' later Insert or Add can show the same page again.
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            ' Fixed pixel height sized for the general panel once the two tabs above are gone; the
            ' layout values throughout this method are tuned to this variant.
            frmModule.pGeneral.Height = 158
            frmModule.chBtsEn.Checked = True
            ' The module helpers fill their controls from the lists passed in, so these calls have
            ' to come before any code that selects an item in those controls.
            SetModuleGeneral(Power_On_Modes_1_2)
            SetModuleDisp()

            SetModuleComm(Communication_Mode)
            frmModule.chBtsEn.Checked = True

            ' Each threshold pair shares one setting at two scales, with the TrackBar tenfold: the
            ' range 40–55 becomes 400–550, and 46.5 becomes 465. Limits are set before values
            ' because a value outside the current Minimum/Maximum would throw and end the method
            ' with False.
            frmModule.udBtsTh.Minimum = 40
            frmModule.trBtsTh.Minimum = 400

            frmModule.udBtsTh.Maximum = 55
            frmModule.trBtsTh.Maximum = 550

            frmModule.udBtsTh.Value = 46.5D
            frmModule.trBtsTh.Value = 465

            ' Whole-number settings such as this delay use the same number on both controls, with
            ' no scaling.
            frmModule.udBtsDelay.Value = 10
            frmModule.trBtsDelay.Value = 10

            frmModule.udBtsDGDuratn.Value = 270
            frmModule.trBtsDGDuratn.Value = 270

            SetModuleCyclic()
            SetNightMode()
            ' Night-mode off duration is written after SetNightMode, so this 240 default replaces
            ' whatever that helper left there.
            frmModule.udNIghtModeOffDuration.Value = 240
            frmModule.trNIghtModeOffDuration.Value = 240


            ' The nine auxiliary digital-input delay boxes all get a ceiling of 180, and their
            ' sources, polarities, action lists and activation are then filled by the helpers
            ' below.
            DigitalInputs.udDIADelay.Maximum = 180
            DigitalInputs.udDIBDelay.Maximum = 180
            DigitalInputs.udDICDelay.Maximum = 180
            DigitalInputs.udDIDDelay.Maximum = 180
            DigitalInputs.udDIEDelay.Maximum = 180
            DigitalInputs.udDI2FDelay.Maximum = 180
            DigitalInputs.udDI2GDelay.Maximum = 180
            DigitalInputs.udDI2HDelay.Maximum = 180
            DigitalInputs.udDI2IDelay.Maximum = 180
            ' The variant's source list is passed to both the digital-input and the
            ' analog-as-digital helpers. Both input groups therefore offer the same choice of
            ' sources.
            SetDigitalInputSources(DigitalInputSources_GC2112_R40)
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning7)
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

            SetAnalogAsDigitalInputSources(DigitalInputSources_GC2112_R40)
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning7)
            SetAnalogInputAsDigitalActivation()

            InputSensorCalib.tbDIFName.Text = "Auxiliary Input J"

            ' The letter order here is not the order of the controls: the engine-temperature input
            ' is named L and the DIH input is named K.
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input L"

            InputSensorCalib.tbDIHName.Text = "Auxiliary Input K"

            InputSensorCalib.tbDIMName.Text = "Auxiliary Input M"

            InputSensorCalib.tbDINName.Text = "Auxiliary Input N"

            InputSensorCalib.tbDIOName.Text = "Auxiliary Input O"

            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "Auxiliary Input P"

            InputSensorCalib.tbS2AuxName.Text = "S2 Sensor"

            ' The same 180 ceiling is applied to the delay boxes of the analog inputs that can act
            ' as digital inputs.
            InputSensorCalib.udLOPResistiveDIDelay.Maximum = 180
            InputSensorCalib.udEngineTempDIDelay.Maximum = 180
            InputSensorCalib.udDIHDelay.Maximum = 180
            InputSensorCalib.udDIMDelay.Maximum = 180
            InputSensorCalib.udDINDelay.Maximum = 180
            InputSensorCalib.udS4DigitalInputDelay.Maximum = 180

            ' Three tabs are removed and two are put back at fixed positions. The LOP page goes to
            ' index 0. Inserting the engine-temperature page at index 2 makes it the third tab,
            ' which needs at least two pages already present. The radiator page stays hidden.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpEngTempInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(2, InputSensorCalib.tpEngTempInput)
            ' Selecting the LOP page makes it the tab shown first when the form opens.
            InputSensorCalib.tcInputAna.SelectedTab = InputSensorCalib.tpLOPInput
            SetDropDownProperties(InputSensorCalib.cbTempAction, Warning1)

            SetDropDownProperties(InputSensorCalib.cbS2Action, Warning2)


            InputSensorCalib.udLowThres.Value = 2

            ' The header label and the tab caption both read "Analog Input 1", so the panel and
            ' its tab show the same text.
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 1"
            InputSensorCalib.tpLOPInput.Text = "Analog Input 1"
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection18)

            ' For this input the checkbox alarm is hidden and a circuit-fault action drop-down is
            ' shown instead. That drop-down then gets its own list.
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning1)


            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection19)

            ' The fuel-level panel is set up for tank capacity, theft alarm and consumption
            ' display. The circuit-open alarm controls are disabled and hidden.
            InputSensorCalib.udFuelShutThresh.Value = 10
            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Notification"
            InputSensorCalib.lbFuelWarThresh.Text = "Notification Threshold"
            InputSensorCalib.udFuelNotThresh.Value = 12
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.udFuelCap.Value = 100
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            InputSensorCalib.udFuelTheftTh.Value = 50
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.chFuelCktOpenAlarm.Enabled = False
            InputSensorCalib.lblFuelCktOpenAlarm.Visible = False
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.cbFuelAction.Visible = False

            InputSensorCalib.subpFuelConsumption.Visible = True
            ' The consumption sub-panel is moved to a fixed point and the parent panel heights are
            ' changed so the rearranged fuel layout fits.
            InputSensorCalib.subpFuelConsumption.Location = New Point(383, 59)
            InputSensorCalib.pFuelInLtrs.Visible = False
            InputSensorCalib.pAIC.Height = 407
            InputSensorCalib.pFLS.Height = 313
            InputSensorCalib.gbFuellvl.Location = New Point(0, 160)



            ' The engine-temperature input is relabelled "Analog Input 3", which fits its tab
            ' being inserted at index 2 above.
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Analog Input 3"
            InputSensorCalib.tpEngTempInput.Text = "Analog Input 3"
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection20)

            InputSensorCalib.udTempThres.Value = 110
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Checked = True

            SetDropDownProperties(InputSensorCalib.cbS1SensorSelection, Sensor_Selection29)

            ' SelectedIndex 0 needs the list to have at least one item. An empty list throws here
            ' and the method returns False.
            InputSensorCalib.cbS1Action.SelectedIndex = 0
            InputSensorCalib.cbS1ThresholdType.SelectedIndex = 0

            ' The S1 shelter thresholds, delay, run duration and notification are all enabled and
            ' shown. Circuit fault is reported as a notification rather than as a selectable
            ' action.
            InputSensorCalib.pS1ShelterCktFaultNot.Visible = True
            InputSensorCalib.udS1ShelterHighThreshold.Enabled = True
            InputSensorCalib.udS1ShelterLowThreshold.Enabled = True
            InputSensorCalib.udS1ShelterMonitoringDelay.Enabled = True
            InputSensorCalib.udS1ShelterDGRunDuration.Enabled = True
            InputSensorCalib.lbl1ShelterCktFaultAction.Text = "Circuit Fault Notification"
            InputSensorCalib.chS1ShelterNotification.Visible = True
            InputSensorCalib.chS1ShelterNotification.Enabled = True



            SetDropDownProperties(InputSensorCalib.cbS2SensorSelection, Sensor_Selection16)
            InputSensorCalib.cbS2ThresholdType.SelectedIndex = 0
            ' BringToFront puts the basic S2 panel above any sibling panel that shares its area,
            ' so its controls are the ones shown.
            InputSensorCalib.pS2Basic.Visible = True
            InputSensorCalib.pS2Basic.BringToFront()

            ' S2 reports circuit fault with a checkbox, so the action drop-down is hidden. S3,
            ' further down, does the opposite.
            InputSensorCalib.lblS2CircuitFaultAction.Text = "Circuit Fault Warning"
            InputSensorCalib.cbS2CircuitFaultAction.Visible = False
            InputSensorCalib.chS2CktAlarm.Visible = True

            SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection17)
            InputSensorCalib.pS3CktFaultPanel.Visible = True

            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.chLOPCurCktAlarm.Visible = False
            InputSensorCalib.cbS3CircuitFaultAction.Visible = True
            SetDropDownProperties(InputSensorCalib.cbS3CircuitFaultAction, Warning9)

            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection28)
            ' The two entries are removed from the highest index first. Removing index 3 leaves
            ' index 2 pointing at the same item as before. In the other order, the second call
            ' would remove the item that was originally at index 4.
            InputSensorCalib.cbS4SensorSelection.Items.RemoveAt(3)
            InputSensorCalib.cbS4SensorSelection.Items.RemoveAt(2)

            frmOutputs.pOutputs.Height = 357
            ' The output helper is given this variant's output source list after the output panel
            ' has been resized.
            SetOutputs(DigitalOutputSources_GC2112_R40)

            ' The PIU and eco-gen timer tabs are hidden. The panels that remain are moved and
            ' resized to close up the space they left.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.pAudTim.Location = New Point(0, 60)
            frmTimers.pMonitoring.Height = 471
            frmTimers.pGenRestOfBasic.Height = 288
            frmTimers.pNoLoadTransfer.Height = 164

            ' The transition time minimum is set here, but its default of 5 is written further
            ' down with the other timer values.
            frmTimers.udTransTime.Minimum = 1
            frmTimers.trTransTime.Minimum = 1


            ' The crank panel is shown and made taller for this variant. Crank time is limited to
            ' 1–10 by its maximum and defaults to 4 on both controls.
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            frmTimers.udCrankTime.Maximum = 10
            frmTimers.trCrankTime.Maximum = 10
            frmTimers.udCrankTime.Value = 4
            frmTimers.trCrankTime.Value = 4

            frmTimers.udCrankRest.Value = 10
            frmTimers.trCrankRest.Value = 10

            frmTimers.udStartDelay.Value = 3
            frmTimers.trStartDelay.Value = 3

            ' Manual and automatic start delays share the range 1–10, with defaults of 3 and 5.
            frmTimers.udManStartDelay.Minimum = 1
            frmTimers.udManStartDelay.Maximum = 10

            frmTimers.trManStartDelay.Minimum = 1
            frmTimers.trManStartDelay.Maximum = 10

            frmTimers.udManStartDelay.Value = 3
            frmTimers.trManStartDelay.Value = 3

            frmTimers.udAutoStartDelay.Minimum = 1
            frmTimers.udAutoStartDelay.Maximum = 10
            frmTimers.trAutoStartDelay.Minimum = 1
            frmTimers.trAutoStartDelay.Maximum = 10
            frmTimers.udAutoStartDelay.Value = 5
            frmTimers.trAutoStartDelay.Value = 5
            frmTimers.udMonOn.Value = 10
            frmTimers.trMonOn.Value = 10


            ' The mains-transfer and return-delay ranges depend on the password. With the matching
            ' password, transfer goes up to 30 and the return-delay minimum is 59. Otherwise
            ' transfer stops at 20 and return delay spans 0–600. Both branches default to 5 and
            ' 60.
            If frmPassword.Password = "2019" Then
                frmTimers.udMainsTrans.Minimum = 1
                frmTimers.udMainsTrans.Maximum = 30
                frmTimers.trMainsTrans.Minimum = 1
                frmTimers.trMainsTrans.Maximum = 30
                frmTimers.udMainsTrans.Value = 5
                frmTimers.trMainsTrans.Value = 5
                frmTimers.udReturnDelay.Minimum = 59
                frmTimers.trReturnDelay.Minimum = 59
                frmTimers.udReturnDelay.Value = 60
                frmTimers.trReturnDelay.Value = 60
            Else
                frmTimers.udMainsTrans.Minimum = 1
                frmTimers.udMainsTrans.Maximum = 20
                frmTimers.trMainsTrans.Minimum = 1
                frmTimers.trMainsTrans.Maximum = 20
                frmTimers.udMainsTrans.Value = 5
                frmTimers.trMainsTrans.Value = 5
                frmTimers.udReturnDelay.Minimum = 0
                frmTimers.trReturnDelay.Minimum = 0
                frmTimers.udReturnDelay.Maximum = 600
                frmTimers.trReturnDelay.Maximum = 600
                frmTimers.udReturnDelay.Value = 60
                frmTimers.trReturnDelay.Value = 60
            End If
            frmTimers.udGenTrans.Value = 5
            frmTimers.trGenTrans.Value = 5
            ' Warm-up delay is limited to 10–60 and starts at its minimum of 10.
            frmTimers.udWarmUpDelay.Minimum = 10
            frmTimers.udWarmUpDelay.Maximum = 60
            frmTimers.trWarmUpDelay.Minimum = 10
            frmTimers.trWarmUpDelay.Maximum = 60
            frmTimers.udWarmUpDelay.Value = 10
            frmTimers.trWarmUpDelay.Value = 10
            ' A cool-down minimum of 59 leaves the default of 60 only one step above the limit.
            frmTimers.udCoolTime.Minimum = 59
            frmTimers.trCoolTime.Minimum = 59
            frmTimers.udCoolTime.Value = 60
            frmTimers.trCoolTime.Value = 60
            frmTimers.udFailStop.Value = 15
            frmTimers.trFailStop.Value = 15
            frmTimers.udStopSol.Value = 10
            frmTimers.trStopSol.Value = 10
            frmTimers.udTransTime.Value = 5
            frmTimers.trTransTime.Value = 5
            ' Power-save and page-display timers can be set to 0, with defaults of 60 and 30.
            frmTimers.udPowerSave.Minimum = 0
            frmTimers.udPowerSave.Maximum = 120
            frmTimers.trPowerSave.Minimum = 0
            frmTimers.trPowerSave.Maximum = 120
            frmTimers.udPowerSave.Value = 60
            frmTimers.trPowerSave.Value = 60
            frmTimers.udPageDisplay.Minimum = 0
            frmTimers.udPageDisplay.Maximum = 60
            frmTimers.trPageDisplay.Minimum = 0
            frmTimers.trPageDisplay.Maximum = 60
            frmTimers.udPageDisplay.Value = 30
            frmTimers.trPageDisplay.Value = 30
            frmTimers.udDeepSleep.Value = 10
            frmTimers.trDeepSleep.Value = 10
            frmTimers.udAudAlarm.Value = 60
            frmTimers.trAudAlarm.Value = 60
            frmTimers.udTestMode.Value = 1
            frmTimers.trTestMode.Value = 1

            'GENERATOR TAB
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            ' Removing and then re-adding the earth-current and load-monitoring pages moves them
            ' to the end of the tab list, in that order. The generator-config page is only
            ' removed.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenLoadMon)
            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpGenLoadMon)
            frmGenerator.pAltConfig.Height = 374

            ' The AC-system and phase-rotation drop-downs are filled before any value in this
            ' section is selected.
            SetDropDownProperties(frmGenerator.cbACSys, AC_System_1_2)
            SetDropDownProperties(frmGenerator.cbDGPhaseRotAct, Warning2)
            frmGenerator.udLoadVolt.Minimum = 180
            frmGenerator.udLoadVolt.Maximum = 270

            frmGenerator.trLoadVolt.Minimum = 180
            frmGenerator.trLoadVolt.Maximum = 270
            ' The load voltage default of 185 and the load frequency default of 45 sit just above
            ' their minimums of 180 and 44.
            frmGenerator.udLoadVolt.Value = 185
            frmGenerator.trLoadVolt.Value = 185
            frmGenerator.udLoadFreq.Minimum = 44

            frmGenerator.udLoadFreq.Maximum = 56
            frmGenerator.trLoadFreq.Minimum = 44
            frmGenerator.trLoadFreq.Maximum = 56
            frmGenerator.udLoadFreq.Value = 45
            frmGenerator.trLoadFreq.Value = 45
            ' The four voltage protections are nested. Under-voltage shutdown is 184 and warning
            ' is 185. Over-voltage warning is 260 and shutdown is 264. Each warning trips before
            ' its matching shutdown.
            frmGenerator.chUVShut.Checked = True
            frmGenerator.udUVShutTh.Minimum = 180
            frmGenerator.udUVShutTh.Maximum = 225
            frmGenerator.trUVShutTh.Minimum = 180
            frmGenerator.trUVShutTh.Maximum = 225
            frmGenerator.udUVShutTh.Value = 184
            frmGenerator.trUVShutTh.Value = 184
            frmGenerator.chUVWar.Checked = True
            frmGenerator.udUVWarTh.Minimum = 185
            frmGenerator.udUVWarTh.Maximum = 230

            frmGenerator.trUVWarTh.Minimum = 185
            frmGenerator.trUVWarTh.Maximum = 230
            frmGenerator.udUVWarTh.Value = 185
            frmGenerator.trUVWarTh.Value = 185

            frmGenerator.chOVShut.Checked = True
            frmGenerator.udOVShutTh.Minimum = 235
            frmGenerator.udOVShutTh.Maximum = 270

            frmGenerator.trOVShutTh.Minimum = 235
            frmGenerator.trOVShutTh.Maximum = 270
            frmGenerator.udOVShutTh.Value = 264

            frmGenerator.trOVShutTh.Value = 264

            frmGenerator.chOVWar.Checked = True
            frmGenerator.udOVWarTh.Minimum = 230
            frmGenerator.udOVWarTh.Maximum = 265

            frmGenerator.trOVWarTh.Minimum = 230
            frmGenerator.trOVWarTh.Maximum = 265
            frmGenerator.udOVWarTh.Value = 260
            frmGenerator.trOVWarTh.Value = 260
            frmGenerator.chUFShut.Checked = True
            frmGenerator.udUFShutTh.Minimum = 44

            frmGenerator.udUFShutTh.Maximum = 49
            ' Frequency thresholds use one decimal, so the TrackBar range is written as a tenfold
            ' product: 44–49 becomes 440–490, and the default 45 becomes 450.
            frmGenerator.trUFShutTh.Minimum = 44 * 10

            frmGenerator.trUFShutTh.Maximum = 49 * 10
            frmGenerator.udUFShutTh.Value = 45
            frmGenerator.trUFShutTh.Value = 45 * 10
            ' The frequency warnings follow the same nesting as voltage. Under-frequency: shutdown
            ' 45, warning 46. Over-frequency: warning 53, shutdown 54.
            frmGenerator.chUFWar.Checked = True

            frmGenerator.udUFWarTh.Minimum = 45
            frmGenerator.udUFWarTh.Maximum = 50
            frmGenerator.trUFWarTh.Minimum = 45 * 10

            frmGenerator.trUFWarTh.Maximum = 50 * 10
            frmGenerator.udUFWarTh.Value = 46
            frmGenerator.trUFWarTh.Value = 46 * 10
            frmGenerator.chOFShut.Checked = True

            frmGenerator.udOFShutTh.Minimum = 51
            frmGenerator.udOFShutTh.Maximum = 55
            frmGenerator.trOFShutTh.Minimum = 51 * 10
            frmGenerator.trOFShutTh.Maximum = 55 * 10
            frmGenerator.udOFShutTh.Value = 54
            frmGenerator.trOFShutTh.Value = 54 * 10
            frmGenerator.chOFWar.Checked = True

            frmGenerator.udOFWarTh.Minimum = 50
            frmGenerator.udOFWarTh.Maximum = 54
            frmGenerator.trOFWarTh.Minimum = 50 * 10
            frmGenerator.trOFWarTh.Maximum = 54 * 10
            frmGenerator.udOFWarTh.Value = 53
            frmGenerator.trOFWarTh.Value = 53 * 10

            ' This helper fills the current-monitoring controls. The "On Load Cable" and
            ' "Shutdown" selections below must match entries it or SetDropDownProperties put in
            ' those lists.
            SetGeneratorCurrentMon(Warning2, CT_Location)
            frmGenerator.pCurrMon.Height = 255
            frmGenerator.udCTPri.Value = 100
            frmGenerator.trCTPri.Value = 100
            frmGenerator.pCTLocation.Location = New Point(-1, 218)
            frmGenerator.cbCTLocation.SelectedItem = "On Load Cable"
            frmGenerator.cbCTLocation.Visible = True
            frmGenerator.pEngCTcorrectn.Visible = True
            ' The over-current action list is filled first so that "Shutdown" can be selected from
            ' it. The threshold and delay controls are then enabled.
            SetDropDownProperties(frmGenerator.cbOCAction, Warning2)
            frmGenerator.cbOCAction.SelectedItem = "Shutdown"
            frmGenerator.udOCTh.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True

            ' Both this CT-location label and combo and the separate cbCTLocation combo above are
            ' set up. Only cbCTLocation is left visible.
            frmGenerator.lbCTLoc.Visible = False
            frmGenerator.cbCTLoc.Visible = False
            frmGenerator.udOCTh.Value = 46
            frmGenerator.trOCTh.Value = 46
            frmGenerator.udOCDelay.Value = 10
            frmGenerator.trOCDelay.Value = 10
            frmGenerator.pEngCTcorrectn.Visible = True


            ' The earth-current tab is reused for fan current: its earth panel is hidden, the fan
            ' panel is shown, and the tab caption is changed.
            SetGenrFanCurrMon(Warning7, Warning7)
            frmGenerator.pEarthCurrMon.Visible = False
            frmGenerator.pFanCurrentMon.Visible = True
            frmGenerator.tpEarthCurrMon.Text = "Fan Current Monitoring"

            frmGenerator.udFanCtRatio.Value = 200
            frmGenerator.trFanCtRatio.Value = 200
            ' Fan current thresholds have one decimal: 1.5 A becomes 15 on the TrackBar and 1
            ' becomes 10.
            frmGenerator.udFanHighThreshold.Value = 1.5D
            frmGenerator.trFanHighThreshold.Value = 15
            frmGenerator.udFanLowThreshold.Value = 1
            frmGenerator.trFanLowThreshold.Value = 1 * 10
            frmGenerator.udFanCurrDelay.Minimum = 1
            frmGenerator.trFanCurrDelay.Minimum = 1
            frmGenerator.udFanCurrDelay.Value = 5
            frmGenerator.trFanCurrDelay.Value = 5

            'GENERATOR LOAD MON
            SetGeneratorLoadMon(Warning2, Warning2)
            ' Both action drop-downs are filled before they are set to "Shutdown" further down.
            SetDropDownProperties(frmGenerator.cbOLAction, Warning2)
            SetDropDownProperties(frmGenerator.cbLoadUnbalAction1, Warning2)

            frmGenerator.udGenRate.Maximum = 800
            frmGenerator.trGenRate.Maximum = 800
            ' The generator rating maximum is raised to 800, but its default is only 8.
            frmGenerator.udGenRate.Value = 8
            frmGenerator.trGenRate.Value = 8
            frmGenerator.cbOLAction.SelectedItem = "Shutdown"

            ' The load-monitor threshold minimum of 100 is set on both controls. The default of
            ' 110 is written only to the up-down box.
            frmGenerator.udLoadMonTh.Minimum = 100
            frmGenerator.trLoadMonTh.Minimum = 100
            frmGenerator.udLoadMonTh.Value = 110
            frmGenerator.udOLDelay.Maximum = 60
            frmGenerator.trOLDelay.Maximum = 60
            frmGenerator.udOLDelay.Value = 10
            frmGenerator.trOLDelay.Value = 10

            frmGenerator.cbLoadUnbalAction1.SelectedItem = "Shutdown"
            frmGenerator.udLoadUnbalTh1.Value = 25

            frmGenerator.trLoadUnbalTh1.Value = 25
            frmGenerator.udLoadUnbalDelay1.Value = 10
            frmGenerator.trLoadUnbalDelay1.Value = 10
            frmGenerator.lblExtOLTripEn.Visible = False
            frmGenerator.chExtOLTripEn.Visible = False
            ' The unbalance-threshold label, up-down, trackbar and idle-run label move to a common
            ' row. The panel height below is then set to fit the new layout.
            frmGenerator.lblUnbalLoadActThresh.Location = New Point(6, 304)
            frmGenerator.udUnbalLoadActThresh.Location = New Point(233, 304)
            frmGenerator.lblDGIdleRunAction.Location = New Point(305, 308)
            frmGenerator.trUnbalLoadActThresh.Location = New Point(344, 304)
            frmGenerator.pLoadMon.Height = 335

            'MAIN TAB
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            ' Mains phase rotation action is set to "None", which must be one of the entries
            ' already in that drop-down.
            SetDropDownProperties(frmMains.cbMainsSys11, AC_System_1_2)
            frmMains.cbMainsPhaseRotAct.SelectedItem = "None"
            frmMains.chMainsMonEn.Checked = True
            frmMains.pMainsMon11.Height = 243
            frmMains.lblMainsPartialHealthyDetect.Text = "3Ph Calculation EN For 1Ph"
            ' The mains voltage ranges depend on the password. In the default branch each
            ' under-voltage return sits 2 V above its trip (156–240 becomes 158–242). Each
            ' over-voltage return sits 2 V below its trip (202–274 becomes 200–272), which gives
            ' the return point hysteresis against the trip point.
            If frmPassword.Password = "2019" Then
                ' With the matching password the voltage windows are wider. The under-voltage trip
                ' can go down to 99, while its return starts at 124. Over-voltage keeps the 2 V
                ' offset: 250–285 for trip and 248–283 for return.
                frmMains.udUVTrip.Minimum = 99
                frmMains.udUVTrip.Maximum = 228
                frmMains.trUVTrip.Minimum = 99
                frmMains.trUVTrip.Maximum = 228
                frmMains.udUVTrip.Value = 100
                frmMains.trUVTrip.Value = 100
                frmMains.udUVReturn.Minimum = 124
                frmMains.udUVReturn.Maximum = 230
                frmMains.trUVReturn.Minimum = 124
                frmMains.trUVReturn.Maximum = 230
                frmMains.udUVReturn.Value = 130
                frmMains.trUVReturn.Value = 130
                frmMains.udOVTrip.Minimum = 250
                frmMains.udOVTrip.Maximum = 285
                frmMains.trOVTrip.Minimum = 250
                frmMains.trOVTrip.Maximum = 285
                frmMains.udOVTrip.Value = 280
                frmMains.trOVTrip.Value = 280
                frmMains.udOVReturn.Minimum = 248
                frmMains.udOVReturn.Maximum = 283
                frmMains.trOVReturn.Minimum = 248
                frmMains.trOVReturn.Maximum = 283
                frmMains.udOVReturn.Value = 278
                frmMains.trOVReturn.Value = 278
            Else
                frmMains.udUVTrip.Minimum = 156
                frmMains.udUVTrip.Maximum = 240
                frmMains.trUVTrip.Minimum = 156
                frmMains.trUVTrip.Maximum = 240
                frmMains.udUVTrip.Value = 160
                frmMains.trUVTrip.Value = 160
                frmMains.udUVReturn.Minimum = 158
                frmMains.udUVReturn.Maximum = 242
                frmMains.trUVReturn.Minimum = 158
                frmMains.trUVReturn.Maximum = 242
                frmMains.udUVReturn.Value = 165
                frmMains.trUVReturn.Value = 165
                frmMains.udOVTrip.Minimum = 202
                frmMains.udOVTrip.Maximum = 274
                frmMains.trOVTrip.Minimum = 202
                frmMains.trOVTrip.Maximum = 274
                frmMains.udOVTrip.Value = 270
                frmMains.trOVTrip.Value = 270
                frmMains.udOVReturn.Minimum = 200
                frmMains.udOVReturn.Maximum = 272
                frmMains.trOVReturn.Minimum = 200
                frmMains.trOVReturn.Maximum = 272
                frmMains.udOVReturn.Value = 265
                frmMains.trOVReturn.Value = 265
            End If
            ' Mains frequency works the same way as voltage, at tenfold TrackBar scale.
            ' Under-frequency return is 1 Hz above its trip (40 becomes 41, or 400 and 410).
            ' Over-frequency return is 1 Hz below its trip (52 becomes 51, or 520 and 510).
            frmMains.udUFTrip.Minimum = 40
            frmMains.udUFTrip.Maximum = 48
            frmMains.trUFTrip.Minimum = 400
            frmMains.trUFTrip.Maximum = 480
            frmMains.udUFTrip.Value = 40
            frmMains.trUFTrip.Value = 400
            frmMains.udUFReturn.Minimum = 41
            frmMains.udUFReturn.Maximum = 49
            frmMains.trUFReturn.Minimum = 410
            frmMains.trUFReturn.Maximum = 490
            frmMains.udUFReturn.Value = 41
            frmMains.trUFReturn.Value = 410
            frmMains.udOFTrip.Minimum = 52
            frmMains.udOFTrip.Maximum = 60
            frmMains.trOFTrip.Minimum = 520
            frmMains.trOFTrip.Maximum = 600
            frmMains.udOFTrip.Value = 52
            frmMains.trOFTrip.Value = 520
            frmMains.udOFReturn.Minimum = 51
            frmMains.udOFReturn.Maximum = 59
            frmMains.trOFReturn.Minimum = 510
            frmMains.trOFReturn.Maximum = 590
            frmMains.udOFReturn.Value = 51
            frmMains.trOFReturn.Value = 510

            'ENGINE TAB
            frmEngine.udStartAttempts.Maximum = 10
            ' The oil-pressure disconnect threshold of 2 is stored as 20 on the TrackBar.
            ' Charging-alternator voltage 8 is likewise stored as 80 further down.
            frmEngine.udDisOilTh.Value = 2
            frmEngine.trDisOilTh.Value = 20
            frmEngine.udPresTranTime.Value = 1
            frmEngine.udDisFreq.Maximum = 25
            frmEngine.trDisFreq.Maximum = 25
            frmEngine.udDisSpeed.Maximum = 800
            frmEngine.trDisSpeed.Maximum = 800

            frmEngine.udChrgAltVoltThresh.Value = 8
            frmEngine.trChrgAltVoltThresh.Value = 8 * 10
            frmEngine.pSpeedMon.Height = 315

            ' Speed sensing is fixed to the second list entry and then locked. The tooth-count and
            ' W-point frequency controls are disabled with it, because they cannot be changed in
            ' this mode.
            SetDropDownProperties(frmEngine.cbEngineSpeed, Engine_Speed_Sense1_2)
            frmEngine.cbEngineSpeed.SelectedIndex = 1
            frmEngine.cbEngineSpeed.Enabled = False
            frmEngine.lblWpointFreq.Enabled = False
            frmEngine.udWpointFreq.Enabled = False
            frmEngine.udTeeth.Enabled = False
            frmEngine.trTeeth.Enabled = False

            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            frmEngine.pUnderOverSpeed.Location = New Point(0, 91)
            ' The under-speed action combo is hidden but left enabled. The over-speed action combo
            ' is disabled.
            frmEngine.lblUnderSpdAction.Visible = False
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Enabled = True

            frmEngine.pEgOvrSpeed.Location = New Point(1, 105)
            ' The under-speed shutdown range of 1300–1500 and the over-speed range of 1500–1680
            ' meet at 1500. The defaults of 1350 and 1650 keep a gap between them.
            frmEngine.udUSShutTh.Minimum = 1300
            frmEngine.udUSShutTh.Maximum = 1500
            frmEngine.trUSShutTh.Minimum = 1300
            frmEngine.trUSShutTh.Maximum = 1500
            frmEngine.udUSShutTh.Value = 1350
            frmEngine.trUSShutTh.Value = 1350
            frmEngine.udUSShutDelay.Value = 10
            frmEngine.trUSShutDelay.Value = 10
            frmEngine.udOSShutTh.Minimum = 1500
            frmEngine.udOSShutTh.Maximum = 1680
            frmEngine.trOSShutTh.Minimum = 1500
            frmEngine.trOSShutTh.Maximum = 1680
            frmEngine.udOSShutTh.Value = 1650
            frmEngine.trOSShutTh.Value = 1650
            frmEngine.udOSShutDelay.Value = 10
            frmEngine.trOSShutDelay.Value = 10

            ' Both battery action lists are filled before "Warning" is chosen. Low battery spans
            ' 8–24 V, which is 80–240 on the TrackBar, and defaults to 10 V (100).
            SetDropDownProperties(frmEngine.cbLowBatAction, Warning7)
            SetDropDownProperties(frmEngine.cbHighBatAction, Warning7)
            frmEngine.cbBattCharg.Checked = False
            frmEngine.cbLowBatAction.SelectedItem = "Warning"
            frmEngine.udLowBatTh.Minimum = 8
            frmEngine.udLowBatTh.Maximum = 24
            frmEngine.trLowBatTh.Minimum = 8 * 10
            frmEngine.trLowBatTh.Maximum = 24 * 10
            frmEngine.udLowBatTh.Value = 10
            frmEngine.trLowBatTh.Value = 10 * 10
            frmEngine.udLowBatDelay.Value = 60
            frmEngine.trLowBatDelay.Value = 60

            ' Only the high-battery maximum depends on the password: 30 V (300) with the matching
            ' password, otherwise 17 V (170). Both branches use a minimum of 12 and a default of
            ' 15.
            If frmPassword.Password = "2019" Then
                frmEngine.udHighBatTh.Minimum = 12
                frmEngine.trHighBatTh.Minimum = 12 * 10
                frmEngine.udHighBatTh.Maximum = 30
                frmEngine.trHighBatTh.Maximum = 30 * 10
                frmEngine.udHighBatTh.Value = 15
                frmEngine.trHighBatTh.Value = 15 * 10
            Else
                frmEngine.udHighBatTh.Minimum = 12
                frmEngine.trHighBatTh.Minimum = 12 * 10
                frmEngine.udHighBatTh.Maximum = 17
                frmEngine.trHighBatTh.Maximum = 17 * 10

                frmEngine.udHighBatTh.Value = 15
                frmEngine.trHighBatTh.Value = 15 * 10
            End If

            ' The charge-alternator action list is filled before "Warning" is selected. The
            ' failure threshold of 8 is stored as 80 on the TrackBar.
            SetDropDownProperties(frmEngine.cbCAAction, Warning7)
            frmEngine.cbCAAction.SelectedItem = "Warning"
            frmEngine.udCAFailTh.Value = 8
            frmEngine.trCAFailTh.Value = 8 * 10
            frmEngine.udCADelay.Value = 60
            frmEngine.trCADelay.Value = 60

            ' The preheat panel is made taller so the ambient-temperature controls shown next fit
            ' inside it.
            frmEngine.pPreheat.Height = 192
            frmEngine.lblAmbienttemp.Visible = True
            frmEngine.chAmbienttemp.Visible = True
            frmEngine.udPHTime.Value = 35
            frmEngine.trPHTime.Value = 35
            frmEngine.udPHTemp.Value = 50
            frmEngine.trPHTemp.Value = 50


            ' Maintenance settings are the last step. An exception here still gives False, even
            ' though every earlier section has already been applied.
            SetMaintenance()

            ' Reached only when no step above threw.
            Return True
        Catch ex As Exception
            ' The exception is discarded, so the caller gets only False, with no detail about
            ' which step failed.
            Return False
        End Try
    End Function

End Module
