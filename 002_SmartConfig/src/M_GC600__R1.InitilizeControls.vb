' Sets up every configuration form for the GC600 R1 controller variant. It does this by hiding
' unused tab pages and controls, fixing control layout, loading drop-down lists from shared option
' arrays and writing variant default values. Shared Set* helpers run first for each area, and
' literal assignments follow them so the defaults written here replace whatever the helper set. A
' final group of *1X_R1 and GC1X routines runs last, so any control they touch ends with their
' values. The two arrays below are this variant's source lists for digital outputs and digital
' inputs.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.ControlChars
Partial Module M_GC600__R1

    ''' <summary>
    ''' Single-entry output source list handed to SetOutputs, so "Disable" is the only output source
    ''' this variant offers.
    ''' </summary>
    Public DigitalOutputSources_GC600_R1() As String = {"Disable"}
    ''' <summary>
    ''' Input source list shared by the true digital inputs and the analog inputs used as digital
    ''' inputs; both setup calls receive this same array.
    ''' </summary>
    Friend DigitalInputSources_GC600_R1() As String = {"Not Used", "User Configured"}

#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42106 ' Function 'InitilizeControlsGC600_R1' doesn't return a value on all code paths. Are you missing a 'Return' statement?
    Public Function InitilizeControlsGC600_R1()
        ' Any exception from any step jumps to the Catch block, which returns False. The steps
        ' after the failing one never run, so the forms can stay partly configured.
        Try

            ' Empties the main list area and shows the start label, resetting the main window
            ' before the other forms are rebuilt.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.SetDateAndTimeToolStripMenuItem.Visible = False
            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.tsUpdateFacProfiles.Visible = True

            'Module
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            ' Puts the general module panel at fixed coordinates (0, 83) after the fuel saver
            ' label and combo are hidden.
            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            'Module general
            SetModuleGeneral(Power_On_Modes_1_2)

            'Module Dispaly setting
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            'Module scheduler
            SetModuleSheduler()

            'Module BTS
            SetModuleBTS()

            'Module cyclic cranking
            SetModuleCyclic()

            'Digital inputs
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)
            ' The same input source array feeds both the digital inputs and the analog-as-digital
            ' inputs, so both offer "Not Used" and "User Configured".
            SetDigitalInputSources(DigitalInputSources_GC600_R1)
            SetAnalogAsDigitalInputSources(DigitalInputSources_GC600_R1)
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning5)
            SetDigitalInputActivation()
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A" 'It was changed as per spec doc CSfT_60_GC600-R1_Specificationdocument - V2.0 and IOList
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            ' Delay minimums of zero for inputs A to E let a user enter a delay of 0.
            DigitalInputs.udDIADelay.Minimum = System.Decimal.Zero
            DigitalInputs.udDIBDelay.Minimum = System.Decimal.Zero
            DigitalInputs.udDICDelay.Minimum = System.Decimal.Zero
            DigitalInputs.udDIDDelay.Minimum = System.Decimal.Zero
            DigitalInputs.udDIEDelay.Minimum = System.Decimal.Zero

            'Analog input sensors
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning5)
            SetAnalogInputAsDigitalActivation()
            ' The same zero-delay minimum is applied to the three analog-as-digital inputs
            ' configured on the sensor form.
            InputSensorCalib.udEngineTempDIDelay.Minimum = System.Decimal.Zero
            InputSensorCalib.udDIHDelay.Minimum = System.Decimal.Zero
            InputSensorCalib.udLOPResistiveDIDelay.Minimum = System.Decimal.Zero
            ' Removes the analog tabs this variant does not use; the sensor 4 tab stays and is
            ' renamed "Analog Input 4" below.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F" 'It was changed as per spec doc CSfT_60_GC600-R1_Specificationdocument - V2.0 and IOList
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            InputSensorCalib.tpS4Sensor.Text = "Analog Input 4"
            InputSensorCalib.lblS4SensorPanelName.Text = "Analog Input 4"
            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input I"

            'analog inputs engine temperature
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)
            ' Both alarm enables are cleared, and the circuit fault action combo is the only alarm
            ' choice left visible for engine temperature.
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"

            'analog inputs LOP
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)
            ' Same pattern as engine temperature: shutdown and warning enables are cleared, and
            ' the checkbox alarm gives way to the visible fault action combo.
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"

            'analog inputs fuel level
            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection6)
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            ' The fuel theft alarm is cleared here and checked again further down, so its final
            ' state is checked with a threshold of 10, shown as % per hour.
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
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            ' Setting Value outside the control's Minimum or Maximum throws, which ends setup
            ' through the Catch block with a False result.
            InputSensorCalib.udFuelTheftTh.Value = 10

            'Analog input sensor 4
            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection32)
            ' Sensor 4 properties are applied after its selection list is loaded.
            SetAnalogSensor4Properties()
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning8)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
            ' The threshold type combo and its label are both disabled and hidden, leaving
            ' whatever the helper selected in place.
            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False
            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False
            'Outputs
            SetOutputs(DigitalOutputSources_GC600_R1)
            SetOutputPFCApplicationSettings()
            'Timers
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            ' Fixed panel heights and the crank panel position lay out the timer tab after the PIU
            ' and EcoGen tabs are removed.
            frmTimers.pMonitoring.Height = 507
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            ' Each numeric box and its paired track bar get the same maximum: 300 for mains
            ' transfer, 30 for manual start delay and 43200 for auto start delay. Lowering a
            ' Maximum below the current Value pulls the Value down to it.
            frmTimers.udMainsTrans.Maximum = System.Decimal.Parse("300")
            ' The string literal converts to 300, matching the Decimal parsed on the line above.
            frmTimers.trMainsTrans.Maximum = CInt("300")
            frmTimers.udManStartDelay.Maximum = System.Decimal.Parse("30")
            frmTimers.trManStartDelay.Maximum = CInt("30")
            frmTimers.udAutoStartDelay.Maximum = System.Decimal.Parse("43200")
            frmTimers.trAutoStartDelay.Maximum = CInt("43200")
            ' The timer helpers run after the new maximums are in place.
            SetTimerCranking()
            SetTimerGeneral()
            SetTimerEGGeneral1()
            'Generator
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            ' These heights are reassigned further down to 254 and 374, which are the sizes that
            ' remain.
            frmGenerator.pCurrMon.Height = 315
            frmGenerator.pLoadMon.Height = 201

            ' The CT correction panel is hidden here and shown again below, so it ends visible.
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
            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False
            ' The second assignment leaves the panel height at 335.
            frmGenerator.pAltConfig.Height = 297
            frmGenerator.pAltConfig.Height = 335
            frmGenerator.pCM.Location = New Point(1, 82)

            frmGenerator.pCTLocation.Location = New Point(0, 215)
            frmGenerator.pCM.Height = 139

            ' From here the load unbalance controls are made visible as well as enabled,
            ' completing their setup from the block above.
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

            ' Alternator setup runs before the load frequency default is written, so the value of
            ' 45 below replaces the helper's value.
            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)
            frmGenerator.udLoadFreq.Value = System.Decimal.Parse("45")
            frmGenerator.trLoadFreq.Value = CInt("45")
            frmGenerator.trLoadFreq.Value = CInt("45")
            ' The alternator-fitted choice is fixed to Yes, and both radio buttons are disabled so
            ' the user cannot change it.
            frmGenerator.rbAltFitYes.Checked = True
            frmGenerator.rbAltFitYes.Enabled = False
            frmGenerator.rbAltFitNo.Checked = False
            frmGenerator.rbAltFitNo.Enabled = False
            SetGeneratorVoltageMonitoring()
            ' Written after SetGeneratorVoltageMonitoring, so the under-voltage warning threshold
            ' ends at 90 whatever the helper set.
            frmGenerator.udUVWarTh.Value = System.Decimal.Parse("90")
            frmGenerator.trUVWarTh.Value = CInt("90")
            SetGeneratorFrequencyMonitoring()
            ' Frequency limits nest: shutdown at 45 is below the warning at 47, and the over
            ' warning at 52 is below the over shutdown at 55. This gives a 47 to 52 band with no
            ' alarm.
            frmGenerator.udUFShutTh.Value = System.Decimal.Parse("45")
            frmGenerator.udUFWarTh.Value = System.Decimal.Parse("47")
            frmGenerator.udOFShutTh.Value = System.Decimal.Parse("55")
            frmGenerator.udOFWarTh.Value = System.Decimal.Parse("52")
            ' Current and load monitoring helpers run first; the generator rating of 150 and the
            ' load threshold of 90 then replace their values.
            SetGeneratorCurrentMon(Warning5, CT_Location)
            SetGeneratorLoadMon(Warning5, Warning5)
            frmGenerator.udGenRate.Value = System.Decimal.Parse("150")
            frmGenerator.trGenRate.Value = CInt("150")
            frmGenerator.udLoadMonTh.Value = System.Decimal.Parse("90")
            frmGenerator.trLoadMonTh.Value = CInt("90")
            ' The external overload trip labels are disabled, yet the threshold box and track bar
            ' still receive the value 100.
            frmGenerator.lblExtOLTripEn.Enabled = False
            frmGenerator.lblExtOLTripThresh.Enabled = False
            frmGenerator.udExtOLTripThresh.Value = 100
            frmGenerator.trExtOLTripThresh.Value = 100
            SetGenrEarthCurrMon(Warning5)
            'Mains
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            ' Sets the mains panel height once the mains monitoring tab is removed.
            frmMains.pMainsMon11.Height = 249
            SetMainsConfig11Config(AC_System_1_2, Warning4)
            SetMainsVoltageMonitoring()
            SetMainsFrequencyMonitoring()
            SetMainsApplicationSettings()
            ' All four voltage units read "Volt Ph-N", so the trip and return voltages are entered
            ' phase to neutral.
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"
            ' Mains frequency: trip at 45 and 55, return at 47 and 52. The return points lie
            ' inside the trip points, so the mains must come back to 47 to 52 before it counts as
            ' healthy.
            frmMains.udUFTrip.Value = System.Decimal.Parse("45")
            frmMains.udUFReturn.Value = System.Decimal.Parse("47")
            frmMains.udOFReturn.Value = System.Decimal.Parse("52")
            frmMains.udOFTrip.Value = System.Decimal.Parse("55")

            'Engine
            frmEngine.lbEngineSpeed.Enabled = True
            ' Speed sensing setup controls (speed source, teeth, frequency) are disabled, so their
            ' values stay whatever the helpers load.
            frmEngine.lblWpointFreq.Enabled = False
            frmEngine.cbEngineSpeed.Enabled = False
            frmEngine.udTeeth.Enabled = False
            frmEngine.udWpointFreq.Enabled = False
            frmEngine.lbTeeth.Enabled = False
            frmEngine.cbBattCharg.Checked = False
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pUnderOverSpeed.Location = New Point(3, 148)
            frmEngine.pSpeedMon.Height = 361
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' Under-speed action is set to "Shutdown" and stays enabled but hidden. Over-speed
            ' action is set to "Shutdown" and disabled.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162
            ' Engine helpers run after the layout changes; the preheat time of 10 then replaces
            ' the preheat helper's value.
            SetEngCrankDisconnect()
            SetEngSpeedMon(Engine_Speed_Sense1_2)
            SetEngBattMon(Warning5, Warning5)
            SetEngChrgAlt(Warning5)
            SetEngPreheat()
            frmEngine.udPHTime.Value = 10
            ' The track bar gets the same 10 as udPHTime just above.
            frmEngine.trPHTime.Value = 10
            'Maintenance
            SetMaintenance()
            ' The maintenance action list is reloaded after SetMaintenance, replacing the list
            ' that helper loaded.
            SetDropDownProperties(frmMaintenance.cbMnanceAction, MaintenanceActionGC1X)
            ' The service due date picker and its label are disabled.
            frmMaintenance.lblm2SerDueDate.Enabled = False
            frmMaintenance.dpMnanceSerDueDate.Enabled = False
            'Governor
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)
            ' Both actuator direction combos get "Anti clockwise", one for each governor panel.
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"
            ' With the Eco tab removed, every eco variable speed and step rate control is hidden
            ' as well.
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
            ' Fixed positions and heights re-pack the governor panels after the removed tabs and
            ' hidden controls.
            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            frmGovernor.pGenGains.Height = 393
            frmGovernor.pEngStrtStrtgy.Height = 260
            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 93)
            ' Shows the first general panel and hides the second.
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
            ' The mode list is rebuilt from Gov_Modes_1_2 and its first entry is selected. An
            ' empty array makes Items(0) throw, which returns False.
            frmGovernor.cbGovMode.Items.Clear()
            frmGovernor.cbGovMode.Items.AddRange(Gov_Modes_1_2)
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)

            SetGovernorGenEgov(Set_Point_Selection12)

            SetGovernorEngEgov()
            ' Index 1 needs at least two application items in the combo; fewer throws and setup
            ' returns False.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            SetGovernorApplicationSettings()
            ' These routines run after every assignment above, so any control they set ends with
            ' their value rather than the one written earlier here.
            Module1X_R1()
            NewTabPagesToBeHidden()
            AnalogInputs1X_R1()
            Timers1X_R1()
            ' The output panel height is fixed between the timer and generator routines.
            frmOutputs.pOutputs.Height = 325
            Generator1X_R1()
            Maintenance1X_R1()
            Governer1X_R1()
            Engine1X_R1()
            GC1X_application_settings()
            ' Last setup step; True is returned only when every step above finished without an
            ' exception.
            GC600_R1_TestMode_to_AutoExit()
            Return True
        Catch ex As Exception
            ' False tells the caller that setup stopped early.
            Return False
        End Try
    End Function
#Enable Warning BC42106 ' Function 'InitilizeControlsGC600_R1' doesn't return a value on all code paths. Are you missing a 'Return' statement?
#Enable Warning BC42105 ' Function doesn't return a value on all code paths

End Module
