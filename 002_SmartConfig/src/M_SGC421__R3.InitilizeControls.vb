' Sets up the shared configurator screens for one controller variant. It hides, re-adds and
' reorders tab pages, and shows, hides, moves and resizes panels. It also renames labels and
' captions, fills drop-downs through the shared Set* helpers, and writes default limits and
' values. The work is one long sequence across the main, module, input, output, timer, generator,
' mains, engine, maintenance and governor forms. In many places a helper call is followed by
' explicit assignments to the same screen, so those later values replace whatever the helper put
' into the same properties. The first exception stops the sequence and yields False.
Partial Module M_SGC421__R3
#Region "'To initilize all the controls"


    'To initilize all the controls
    Public Function InitilizeControlsSGC421_R3() As Boolean
        ' Every step runs inside one Try. The first exception jumps to the Catch and skips the
        ' rest, while every change made before it stays applied. Examples are a NumericUpDown or
        ' TrackBar Value outside its range, or a SelectedIndex past the item count.
        Try

            ' Removes every child control from the main list panel before the start label is
            ' shown. ControlCollection.Clear detaches the controls but does not dispose them.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            NewTabPagesToBeHidden()
            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.tsUpdateFacProfiles.Visible = True

            ''Scheduler Mode
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            ' Removing the scheduler page and then adding it leaves it exactly once, at the end of
            ' the tab strip, whether or not it was already present. Remove does nothing for a page
            ' that is not in the collection.
            frmModule.tcMod.TabPages.Add(frmModule.tpSchedulerMode)

            'Auto Exercise
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)

            'Night Mode Restrict
            frmModule.tcMod.TabPages.Add(frmModule.tpNightModeRestrict)

            'Fuel Saver Mode
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            ' With the fuel saver label and combo hidden, the general panel is moved up and the
            ' nested panels are shortened, so the remaining rows close the gap those two controls
            ' left.
            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.pGeneral.Height = 279
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153

            'DeepSleep
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True

            'Power On Modes
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True


            ' The Set* helpers receive option lists such as Power_On_Modes_1_2 or
            ' Communication_Mode. Lines placed after a helper assign this variant's own limits, so
            ' they take effect over what the helper set on the same properties.
            SetModuleGeneral(Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            SetModuleSheduler()
            SetModuleBTS()
            ' The BTS threshold up-down and its trackbar use different scales: minimum 12 on the
            ' up-down pairs with 120 on the trackbar, a factor of ten. Both must change together
            ' to stay matched.
            frmModule.udBtsTh.Minimum = 12
            frmModule.trBtsTh.Minimum = 120
            SetModuleCyclic()
            SetNightMode()
            ' Lowering a NumericUpDown Minimum never throws. Raising it above the current Value
            ' pulls Value up to the new Minimum.
            frmModule.udSchedDurationMins1.Minimum = 0
            frmModule.udSchedDurationMins2.Minimum = 0
            ' VB date literals are always read as month/day/year regardless of the machine's
            ' culture, so the picker gets the same value on every installation.
            frmModule.dtpSchedulerStartTime1.Value = #8/18/2015 10:00:00 AM#

            'digital input
            SetDigitalInputSources(DigitalInputSources_SGC4XX_R3) 'digital Input source
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning5) 'digital input actions
            SetDigitalInputActivation() 'digital input activations
            ' The nine digital inputs get default names lettered A to I. The analog-as-digital
            ' inputs further down continue the lettering from J to P.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            DigitalInputs.tbDI2FName.Text = "Auxiliary Input F"
            DigitalInputs.tbDI2GName.Text = "Auxiliary Input G"
            DigitalInputs.tbDI2HName.Text = "Auxiliary Input H"
            DigitalInputs.tbDI2IName.Text = "Auxiliary Input I"
            DigitalInputs.udDIADelay.Minimum = 0
            DigitalInputs.udDIBDelay.Minimum = 0
            DigitalInputs.udDICDelay.Minimum = 0
            DigitalInputs.udDIDDelay.Minimum = 0
            DigitalInputs.udDIEDelay.Minimum = 0
            DigitalInputs.udDI2FDelay.Minimum = 0
            DigitalInputs.udDI2GDelay.Minimum = 0
            DigitalInputs.udDI2HDelay.Minimum = 0
            DigitalInputs.udDI2IDelay.Minimum = 0

            'Analog input as Digital Input
            SetAnalogAsDigitalInputSources(DigitalInputSources_SGC4XX_R3)
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning5)
            SetAnalogInputAsDigitalActivation()
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input J"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input L"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input K"
            InputSensorCalib.tbDIMName.Text = "Auxiliary Input M"
            InputSensorCalib.tbDINName.Text = "Auxiliary Input N"
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input O"
            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input P"

            InputSensorCalib.udLOPResistiveDIDelay.Minimum = 0
            InputSensorCalib.udEngineTempDIDelay.Minimum = 0
            InputSensorCalib.udDIHDelay.Minimum = 0
            InputSensorCalib.udDIMDelay.Minimum = 0
            InputSensorCalib.udDINDelay.Minimum = 0
            InputSensorCalib.udDIODelay.Minimum = 0
            InputSensorCalib.udS4DigitalInputDelay.Minimum = 0


            'Analog input Sensor Calib F  
            InputSensorCalib.cbFlsReference.SelectedIndex = 0
            InputSensorCalib.pFuelSenRef.Visible = True

            'Analog input Sensor Calib
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon) 'remove Radiator Temperature
            ' All three analog pages are taken out first, so the two re-inserted pages land at
            ' known positions whatever order the tabs had. The radiator page is not put back.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpEngTempInput)

            ' Insert(0) makes the LOP page first and Insert(2) makes the engine temperature page
            ' third, with whichever page is now at index 1 between them. This matches the "Analog
            ' Input 1" and "Analog Input 3" captions set below.
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(2, InputSensorCalib.tpEngTempInput)

            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 1"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Analog Input 3"
            InputSensorCalib.tpLOPInput.Text = "Analog Input 1"
            InputSensorCalib.tpEngTempInput.Text = "Analog Input 3"
            ' Selecting the LOP page after the reordering makes Analog Input 1 the page shown when
            ' the screen opens.
            InputSensorCalib.tcInputAna.SelectedTab = InputSensorCalib.tpLOPInput


            'lbl id 22, 3, Analog Source (Sensor): Set Pt100, Analog Source (Sensor: Set Vdo persure 5Bar, Pressure Sensor, Fuel Level Sensor
            'lbl id 66, 66, Radiator Temperature Sensor  OR Engine Temperature Sensor	
            InputSensorCalib.cbAnalogHwtSource.Items.Remove("Engine Coolant Temperature Sensor") 'Remove Socet name
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_SelectionET_OBROVAN)

            InputSensorCalib.pHwtShtWar.Visible = False

            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"

            SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)

            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.Panel7.Visible = True
            InputSensorCalib.lbTempAction.Visible = False
            InputSensorCalib.cbTempAction.Visible = False
            InputSensorCalib.lbTempThres.Visible = False
            InputSensorCalib.udTempThres.Visible = False
            InputSensorCalib.lblETThrUnit.Visible = False
            ' With the action and threshold rows hidden, the engine temperature group box is moved
            ' to a fixed point higher on the page to close the gap.
            InputSensorCalib.gbEngTemp.Location = New Point(3, 65)

            ''Digital input Sensor Calib - FUEL LEVEL SENSOR
            '1. Setpoint ID 19, GUI Name Analog Type Sel ; 
            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection19) 'Digital input Sensor
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)

            ' The theft alarm box is cleared here and checked again further down, so its final
            ' state is checked. Each change can raise the form's CheckedChanged handlers.
            InputSensorCalib.chFuelTheftAlarm.Checked = False
            SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            InputSensorCalib.chDispInLitre.Checked = False

            InputSensorCalib.chFuelCktOpenAlarm.Visible = False

            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Notification"
            InputSensorCalib.lbFuelWarThresh.Text = "Notification Threshold"
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            ' Litre display is off: its checkbox is cleared above and its panel hidden. The tank
            ' capacity sub-panel stays visible and the consumption sub-panel is hidden.
            InputSensorCalib.pFuelInLtrs.Visible = False
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            InputSensorCalib.gbFuellvl.Location = New Point(0, 165)
            ' Same pattern as the coolant list: the fixed name is removed, with no effect if
            ' absent, before the LOP drop-down is set from Sensor_Selection18.
            InputSensorCalib.cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure")
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection18)
            InputSensorCalib.pLOPCktOpen.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.chOilAlarm.Visible = False

            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)
            InputSensorCalib.pFuelPanel.Visible = False
            InputSensorCalib.pLOPShtWar.Visible = False
            ' With the shutdown/warning panel hidden, the LOP group box moves up to a fixed point.
            InputSensorCalib.gbLop.Location = New Point(0, 70)

            InputSensorCalib.lbLowAction.Visible = False
            InputSensorCalib.cbLowAction.Visible = False
            InputSensorCalib.lbLowThres.Visible = False
            InputSensorCalib.udLowThres.Visible = False
            InputSensorCalib.lblLopThreshUnit.Visible = False

            ''1. pS1SensorSelection

            SetDropDownProperties(InputSensorCalib.cbS1SensorSelection, Sensor_Selection30)
            InputSensorCalib.chS1AuxShutdownEnable.Checked = False
            InputSensorCalib.chS1AuxWarningEnable.Checked = False
            ' Minimum and Maximum come before Value because NumericUpDown throws
            ' ArgumentOutOfRangeException for a Value outside its range. The values 2 and 3 fall
            ' inside 0 to 1000.
            InputSensorCalib.udS1AuxShutdownThreshold.Minimum = 0
            InputSensorCalib.udS1AuxShutdownThreshold.Maximum = 1000
            InputSensorCalib.udS1AuxShutdownThreshold.Value = 2
            InputSensorCalib.udS1AuxWarningThreshold.Minimum = 0
            InputSensorCalib.udS1AuxWarningThreshold.Maximum = 1000
            InputSensorCalib.udS1AuxWarningThreshold.Value = 3
            'pS1ThresholdType
            SetDropDownProperties(InputSensorCalib.cbS1AuxThresholdType, Threshold_Type)
            'pS1CircuitFaultAction
            SetDropDownProperties(InputSensorCalib.cbS1AuxCircuitFaultAction, Warning5)

            InputSensorCalib.lblS1SheltThresh2.Text = "Shelter Temp Hysteresis"
            InputSensorCalib.pS1ShelterCktFaultNot.Visible = True
            InputSensorCalib.pS1ShelterCktFaultAction.Visible = True
            ' The shelter fault action selector is shown but disabled, with its second entry
            ' selected as a fixed choice the user cannot change. The list must hold at least two
            ' items for this line to succeed.
            InputSensorCalib.pS1ShelterCktFaultAction.Enabled = False
            InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex = 1
            InputSensorCalib.chS1ShelterNotification.Visible = False


            ' Setting Minimum 25 first lifts any lower current value to 25. For the low threshold,
            ' the range 1 to 100 is set before Value 5, which fits. The run duration value 60 must
            ' lie inside the range that control already has.
            InputSensorCalib.udS1ShelterHighThreshold.Minimum = 25
            InputSensorCalib.udS1ShelterHighThreshold.Maximum = 300
            InputSensorCalib.udS1ShelterLowThreshold.Minimum = 1
            InputSensorCalib.udS1ShelterLowThreshold.Maximum = 100
            InputSensorCalib.udS1ShelterLowThreshold.Value = 5
            InputSensorCalib.udS1ShelterDGRunDuration.Value = 60
            InputSensorCalib.tbS1AuxName.Text = "S1 Sensor"
            InputSensorCalib.tbS1AuxiliaryName.Text = "S1 Sensor"

            ''2.
            SetDropDownProperties(InputSensorCalib.cbS2SensorSelection, Sensor_Selection16)
            InputSensorCalib.chS2ShutdownEnable.Checked = False
            InputSensorCalib.chS2WarningEnable.Checked = False
            InputSensorCalib.udS2ShutdownThreshold.Minimum = 0
            InputSensorCalib.udS2ShutdownThreshold.Maximum = 1000
            InputSensorCalib.udS2ShutdownThreshold.Value = 2
            InputSensorCalib.udS2WarningThreshold.Minimum = 0
            InputSensorCalib.udS2WarningThreshold.Maximum = 1000
            InputSensorCalib.udS2WarningThreshold.Value = 3
            'pS1ThresholdType
            SetDropDownProperties(InputSensorCalib.cbS2ThresholdType, Threshold_Type)
            'pS1CircuitFaultAction
            SetDropDownProperties(InputSensorCalib.cbS2CircuitFaultAction, Warning5)

            ' For S2 the advanced panel is shown and the basic panel hidden, so the advanced
            ' layout is the one the user edits.
            InputSensorCalib.pS2AuxAdvanced.Visible = True
            InputSensorCalib.pS2Basic.Visible = False
            InputSensorCalib.tbS2AuxName.Text = "S2 Sensor"

            ''3.
            InputSensorCalib.cbLOPCurrSelectn.Items.Remove("Lube Oil Pressure")
            SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection39)
            InputSensorCalib.chLOPCurShtEn.Checked = False
            InputSensorCalib.chLOPCurWarnEn.Checked = False
            'pS1ThresholdType
            SetDropDownProperties(InputSensorCalib.cbS3ThresholdType, Threshold_Type)
            'pS1CircuitFaultAction
            SetDropDownProperties(InputSensorCalib.cbS3CircuitFaultAction, Warning5)

            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = "S3 Sensor"
            ''4.
            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection40)
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            'pS1ThresholdType
            SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
            'pS1CircuitFaultAction
            SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)

            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"

            ' The same warning text is attached to the S4 selector here and to the governor's set
            ' speed selector below, so both places explain the dependency between the two
            ' settings.
            Dim toolTipMsg1 As String = "Sensor S4 will be disabled if governor's 'Set Speed Selection' is set to 'Speed Bias Input(0-5V)'."
            InputSensorCalib.ttIpSenseCalib.SetToolTip(InputSensorCalib.cbS4SensorSelection, toolTipMsg1)

            'digital output
            SetOutputs(DigitalOutputSources_SGC4XX_R3)
            SetOutputPFCApplicationSettings()
            ' The output panel gets a fixed height after SetOutputs and the PFC settings have
            ' filled it.
            frmOutputs.pOutputs.Height = 361
            'Timers

            'Any absolute Time 
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            'Engine generator parameter
            '1. Engine start time
            frmTimers.pEcoGenTimers.Visible = False
            frmTimers.pModuleTimers.Visible = True


            'Deepsleep

            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True

            'Crank Dis time
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195

            ' Maximum is raised on the up-down and trackbar together. These pairs share one scale,
            ' 300 and 43200 on each side, unlike the tenfold mains frequency pairs below.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200
            SetTimerCranking()
            SetTimerGeneral()
            SetTimerEGGeneral1()
            frmTimers.tpTimerGen.Text = "Start/Stop"
            frmTimers.lbMonitoring.Text = "Start/Stop"
            frmTimers.pNoLoadTransfer.Visible = False

            frmTimers.pAudTim.Location = New Point(0, 60)

            frmTimers.pGenRestOfBasic.Height = 254

            ' Raising Minimum to 1 lifts a current value of 0 to 1 on both controls.
            frmTimers.udTransTime.Minimum = 1
            frmTimers.trTransTime.Minimum = 1

            frmTimers.ud2ModuleTimers.Minimum = 0
            frmTimers.tr2ModuleTimers.Minimum = 0

            frmTimers.pMonitoring.Height = 346

            ' Centers the monitoring panel on the start/stop page. For a 600 by 400 page and a
            ' 500-wide panel of height 346, the centre is (300, 200) and the location is (300 -
            ' 250, 200 - 173) = (50, 27). A negative result would push the panel past the top-left
            ' edge.
            center_point = New Point(CInt(frmTimers.tpTimerGen.Width / 2), CInt(frmTimers.tpTimerGen.Height / 2))
            frmTimers.pMonitoring.Location = New Point(CInt(center_point.X - (frmTimers.pMonitoring.Width / 2)), CInt(center_point.Y - (frmTimers.pMonitoring.Height / 2)))


            'GENERATOR - CONFIG AND MONITORING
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
            ' The fuel level rate controls stay in place but disabled.
            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False

            frmGenerator.pAltConfig.Height = 370

            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215)

            ' The CT calibration factor label and controls are disabled, while the CT location
            ' panel moves below the current monitoring panel.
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


            ''Alternator Configuration
            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)
            ' This pair takes the same number, 45, so the load frequency controls use a one-to-one
            ' scale. Each Value must lie inside the range the preceding helper left, or the Catch
            ' ends the setup.
            frmGenerator.udLoadFreq.Value = 45
            frmGenerator.trLoadFreq.Value = 45


            ''Voltage Monitoring
            SetGeneratorVoltageMonitoring()

            frmGenerator.udUVWarTh.Value = 90
            frmGenerator.trUVWarTh.Value = 90

            ''Frequency Monitoring
            SetGeneratorFrequencyMonitoring()

            ' Shutdown thresholds sit outside warning thresholds on each side: under-frequency
            ' shutdown 45 is below warning 47, and over-frequency warning 52 is below shutdown 55.
            frmGenerator.udUFShutTh.Value = 45
            frmGenerator.udUFWarTh.Value = 47
            frmGenerator.udOFShutTh.Value = 55
            frmGenerator.udOFWarTh.Value = 52

            ''Current Monitoring
            SetGeneratorCurrentMon(Warning5, CT_Location)

            ''Loca Monitoring
            SetGeneratorLoadMon(Warning5, Warning5)

            frmGenerator.udLoadMonTh.Value = 90
            frmGenerator.trLoadMonTh.Value = 90

            ' The earth current panel is hidden and the fan current panel is resized and moved to
            ' serve both earth leakage and fan current.
            frmGenerator.pEarthCurrMon.Visible = False

            'Earth Leakage current changes

            frmGenerator.pFanCurrentMon.Visible = True
            frmGenerator.pFanCurrentMon.Height = 254
            frmGenerator.pFanCurrentMon.Location = New Point(152, 87)

            frmGenerator.chFanCurrMonEnable.Visible = False
            frmGenerator.cbFanEarthCurrentMonitoring.Visible = True
            ' SelectedIndex 0 is set before the list is filled from
            ' FanEarthCurrentMonitoring_OBROVAN. The later SelectedItem "Fan Current" decides the
            ' final choice when that string is among the items.
            frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex = 0
            frmGenerator.cpFanEarthCurrentDelay.Location = New Point(0, 210)
            frmGenerator.cpFanEarthLowCurrentAction.Location = New Point(0, 250)
            frmGenerator.cpFanEarthLowCurrentThreshold.Location = New Point(0, 290)

            frmGenerator.tpEarthCurrMon.Text = "Earth Leakage/Fan Current Monitoring"
            frmGenerator.lbEarthFanCurrMon.TextAlign = ContentAlignment.MiddleRight
            frmGenerator.lbEarthFanCurrMon.Text = "Earth Leakage/Fan Current Monitoring"

            SetDropDownProperties(frmGenerator.cbFanEarthCurrentMonitoring, FanEarthCurrentMonitoring_OBROVAN)
            frmGenerator.cbFanEarthCurrentMonitoring.SelectedItem = "Fan Current" 'By tuning it is set to fan current

            ' The fan threshold trackbars hold tenths of the up-down values: 9.9 pairs with 99 and
            ' 0.1 with 1. Raising the high threshold minimum to 0.1 lifts a current 0 up to 0.1.
            frmGenerator.udFanLowThreshold.Maximum = 9.9
            frmGenerator.trFanLowThreshold.Maximum = 99

            frmGenerator.udFanHighThreshold.Minimum = 0.1
            frmGenerator.trFanHighThreshold.Minimum = 1


            SetGenrFanCurrMon(Warning5, Warning5)

            'ToolTip
            frmGenerator.ttGenerator.SetToolTip(frmGenerator.lblFanCurrMonEnable, "If enabled, engine cooling fan current/earth leakage current is measured.")
            frmGenerator.ttGenerator.SetToolTip(frmGenerator.lblFanCtRatio, "Primary to secondary ratio of current transformer connected for the measurement of FAN current/Earth Leakage Current.")
            frmGenerator.ttGenerator.SetToolTip(frmGenerator.lblFanHighThreshold, "Current threshold above which the controller declares FAN over current/Earth Leakage over current.")
            frmGenerator.ttGenerator.SetToolTip(frmGenerator.lblFanCurrDelay, "Time duration after which Fan current/Earth Leakage current value for low and high current threshold is monitored.")

            'MAINS 11
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 241
            ''Mains Configuration
            SetMainsConfig11Config(AC_System_1_2, Warning4)
            ''Voltage Monitoring
            SetMainsVoltageMonitoring()

            ''Frequency Monitoring
            SetMainsFrequencyMonitoring()

            ' Mains frequency trackbars store ten times the up-down value: 45 pairs with 450 and
            ' 55 with 550. Trip points sit outside return points: under-frequency trips at 45 and
            ' returns at 47, over-frequency returns at 52 and trips at 55.
            frmMains.udUFTrip.Value = 45
            frmMains.trUFTrip.Value = 450
            frmMains.udUFReturn.Value = 47
            frmMains.trUFReturn.Value = 470
            frmMains.udOFReturn.Value = 52
            frmMains.trOFReturn.Value = 520
            frmMains.udOFTrip.Value = 55
            frmMains.trOFTrip.Value = 550

            'ENGINE
            frmEngine.cbBattCharg.Checked = False
            frmEngine.pEgOvrSpeed.Location = New Point(0, 102)
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' Under speed action is set to Shutdown and left enabled but hidden, so only the
            ' shutdown checkbox above is visible. Over speed action is fixed to Shutdown and
            ' disabled with its label.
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


            ''Engine Crank Disconnection

            SetEngCrankDisconnect()


            SetEngSpeedMon(EngineSpeedSense_Seq)
            ' Index 0 needs cbEngineSpeed to hold at least one item at this point, otherwise the
            ' Catch ends the setup.
            frmEngine.cbEngineSpeed.SelectedIndex = 0

            ''Engine Battery Monitoring
            SetEngBattMon(Warning5, Warning5)

            SetEngChrgAlt(Warning5)


            ''Pre Heating Functionality
            SetEngPreheat()

            frmEngine.udPHTime.Value = 10
            frmEngine.trPHTime.Value = 10


            ''Engine MPU Application Settings
            SetEngMPUApplicationSettings()
            frmEngine.lbPHTempEn.Text = "Engine Coolant Temperature"
            frmEngine.lbPHTemp.Text = "Engine Coolant Temp Threshold"

            ' The oil pressure and coolant temperature engine pages are removed, while the preheat
            ' labels are renamed to coolant temperature wording.
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngOilPressure)
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngCoolTemp)
            ''ENGINE ECU
            frmEngine.cbEngNewEngType.Visible = True

            ' ECU defaults put every action and activation combo on its first entry. Each delay is
            ' set to 0, except the communication failure delay, which is 1.
            frmEngine.cbEngNewEngType.SelectedIndex = 0

            frmEngine.chEngNewEngSpeed.Checked = False
            frmEngine.udEngNewEngReqSpeed.Value = 500
            frmEngine.udEngNewEngSGCAddress.Value = 0
            frmEngine.udEngNewEngECUAddress.Value = 0

            frmEngine.cbEngNewComFailAct.SelectedIndex = 0
            SetDropDownProperties(frmEngine.cbEngNewComFailActiv, ECU_Comm_Fail_Activation)
            frmEngine.cbEngNewComFailActiv.SelectedIndex = 0
            frmEngine.udEngNewComFailActivDelay.Value = 1

            frmEngine.cbEngNewAmberAct.SelectedIndex = 0
            frmEngine.cbEngNewAmberActiv.SelectedIndex = 0
            frmEngine.udEngNewAmberDelay.Value = 0

            frmEngine.cbEngNewRedAct.SelectedIndex = 0
            frmEngine.cbEngNewRedActiv.SelectedIndex = 0
            frmEngine.udEngNewRedDelay.Value = 0

            frmEngine.cbEngNewMalfunAct.SelectedIndex = 0
            frmEngine.cbEngNewMalfunActiv.SelectedIndex = 0
            frmEngine.udEngNewMalfunDelay.Value = 0

            frmEngine.cbEngNewProtectAct.SelectedIndex = 0
            frmEngine.cbEngNewProtectActiv.SelectedIndex = 0
            frmEngine.udEngNewProtectDelay.Value = 0


            ' The level checkboxes are enabled but cleared, and their thresholds are filled in
            ' while disabled. Low shutdown 2 sits below low warning 3, and high warning 25 sits
            ' below high shutdown 27.
            frmEngine.chEngLowLvlShut.Enabled = True
            frmEngine.chEngLowLvlShut.Checked = False
            frmEngine.udEngLowLvlShutThresh.Enabled = False
            frmEngine.udEngLowLvlShutThresh.Value = 2
            frmEngine.chEngLowLvlWar.Enabled = True
            frmEngine.chEngLowLvlWar.Checked = False
            frmEngine.udEngLowLvlWarThresh.Enabled = False
            frmEngine.udEngLowLvlWarThresh.Value = 3
            frmEngine.chEngHighLvlShut.Enabled = True
            frmEngine.chEngHighLvlShut.Checked = False
            frmEngine.udEngHighLvlShutThresh.Enabled = False
            frmEngine.udEngHighLvlShutThresh.Value = 27
            frmEngine.chEngHighLvlWar.Enabled = True
            frmEngine.chEngHighLvlWar.Checked = False
            frmEngine.udEngHighLvlWarThresh.Enabled = False
            frmEngine.udEngHighLvlWarThresh.Value = 25


            frmEngine.cbEngOPFaultAct.SelectedIndex = 0

            frmEngine.cbEngCTempCktFltAct.SelectedIndex = 0

            'ENGINE MAINTENANCE
            SetMaintenance()
            ' The maintenance action list is set after SetMaintenance, so MaintenanceActionGC1X is
            ' the list the combo ends with.
            SetDropDownProperties(frmMaintenance.cbMnanceAction, MaintenanceActionGC1X)
            'GOVERNOR 
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)

            ' SelectedItem finds the string among the combo's items; the actuator direction for
            ' both layouts is set to the same text.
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

            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            frmGovernor.pGenGains.Height = 393

            ''=====================Governor GEN1 =========================
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False

            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
            frmGovernor.pGen1.Height = 204

            SetDropDownProperties(frmGovernor.cbGoverningModepGen1, Governing_Modes)

            SetGovernorGenEgov(Set_Point_Selection12)        'Generator Governing Settings
            Dim toolTipMsg As String = "Sensor S4 will be disabled if governor's 'Set Speed Selection' is set to 'Speed Bias Input(0-5V)'."
            frmGovernor.ttGov.SetToolTip(frmGovernor.cbSetSpeedSel1, toolTipMsg)

            SetGovernorEngEgov()            'Engine Governing Settings
            frmGovernor.cbGovActApp.SelectedIndex = 1

            frmGovernor.flpVariableSpeed.Location = New Point(139, 51)
            frmGovernor.flpVariableSpeed.Height = 285

            ' Removing the idle time control from the flow panel makes it reflow the remaining
            ' controls to close the gap. The control is only detached, not disposed.
            frmGovernor.flpVariableSpeed.Controls.Remove(frmGovernor.cpInitialIdleTime)

            SetGovernorApplicationSettings()
            ' Both set speeds are written last, after SetGovernorApplicationSettings, so 1500 is
            ' the final value. It must lie inside the range the controls already have.
            frmGovernor.udGenSetSpeed.Value = 1500
            frmGovernor.udEngSetSpeed.Value = 1500

            ' True is reached only when every step above has run without an exception.
            Return True
        Catch ex As Exception
            ' The exception is discarded. Callers learn only that setup stopped, not at which
            ' step, and the screens stay partly configured.
            Return False
        End Try
    End Function
#End Region

End Module
