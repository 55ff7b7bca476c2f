''' <summary>
''' Adapts the shared configuration forms to the GC611_R2 variant. It removes tab pages that do not
''' apply, hides, shows and moves panels and controls, and narrows the numeric ranges of up-down and
''' trackbar controls. It also fills drop-downs by passing variant-specific lists, including the two
''' public arrays, to helper routines. All the work happens in one function that runs its steps in a
''' fixed order inside a single Try block. An exception stops the remaining steps and returns False,
''' and the steps already applied stay applied; a full run returns True.
''' </summary>
Module M_GC611_R2
    ''' <summary>
    ''' These two choices are passed to both SetDigitalInputSources and
    ''' SetAnalogAsDigitalInputSources, so digital inputs and analog-inputs-used-as-digital offer
    ''' the same source list.
    ''' </summary>
    Public inputSource_GC611_R2() As String = {"Not Used", "User Configured"}
    ''' <summary>
    ''' A single-entry list passed to SetOutputs, so the relay output source list for this variant
    ''' holds only Disable.
    ''' </summary>
    Public Output_Source_GC611_R2() As String = {"Disable"}

    ''' <summary>
    ''' Callers should check the result, because False means the forms were left only partly
    ''' configured. Tab pages removed here are not added back by this function.
    ''' </summary>
    Public Function InitilizeControls_GC611_R2() As Boolean
        Try
            ' The main list panel is emptied before the start label is shown, so no controls from
            ' an earlier configuration stay visible.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            NewTabPagesToBeHidden()
            frmMain.tsUpdateFacProfiles.Visible = False
            frmMain.SetDateAndTimeToolStripMenuItem.Visible = False 'showing only for Auto-Ex blockc
            frmMain.tsMains.Visible = False
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.tpModComm) 'removing the tpModCom since pages with same name having same controler
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            ' Panels get fixed coordinates and heights here, after the fuel saver controls are
            ' hidden and before the language panel is hidden, so the module general page lays out
            ' for this variant.
            frmModule.pAutoClrWar.Location = New Point(0, 63)
            frmModule.pEngSerNum.Location = New Point(0, 94)
            ' After Clear and the assignment, the serial number field holds the placeholder text
            ' blank.id.
            frmModule.tbEngineSerNum.Clear() ' engine serial number text feild cleared
            frmModule.tbEngineSerNum.Text = "blank.id"
            frmModule.pLanguage.Hide()
            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.pGeneral.Height = 259
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            ' These helpers receive variant-specific lists (power-on modes and communication mode)
            ' to fill the module page drop-downs.
            SetModuleGeneral(Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            'Digital Inputs
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)
            ' Digital inputs and analog-as-digital inputs both take their source choices from the
            ' same two-entry array.
            SetDigitalInputSources(inputSource_GC611_R2)
            SetAnalogAsDigitalInputSources(inputSource_GC611_R2)
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning5)
            SetDigitalInputActivation()
            ' Every digital input delay is capped at 180, including the DI2F to DI2I controls
            ' whose tabs were just removed; the controls still exist even though their pages are
            ' not shown.
            DigitalInputs.udDIADelay.Maximum = 180
            DigitalInputs.udDIBDelay.Maximum = 180
            DigitalInputs.udDICDelay.Maximum = 180
            DigitalInputs.udDIDDelay.Maximum = 180
            DigitalInputs.udDIEDelay.Maximum = 180
            DigitalInputs.udDI2FDelay.Maximum = 180
            DigitalInputs.udDI2GDelay.Maximum = 180
            DigitalInputs.udDI2HDelay.Maximum = 180
            DigitalInputs.udDI2IDelay.Maximum = 180
            DigitalInputs.udDI2IDelay.Maximum = 180
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            'Analog DI
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning5)
            SetAnalogInputAsDigitalActivation()
            'InputSensorCalib
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)
            ' Delays for analog inputs used as digital get the same 180 cap as the digital inputs.
            InputSensorCalib.udLOPResistiveDIDelay.Maximum = 180
            InputSensorCalib.udEngineTempDIDelay.Maximum = 180
            InputSensorCalib.udDIHDelay.Maximum = 180
            InputSensorCalib.udDIMDelay.Maximum = 180
            InputSensorCalib.udDINDelay.Maximum = 180
            InputSensorCalib.udDIODelay.Maximum = 180
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input I"
            'InputSensorCalib-> HWT(Analog Input 2)
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"
            ' The tab and its panel header are renamed so the LOP page is presented as Analog
            ' Input 3.
            InputSensorCalib.tpLOPInput.Text = "Analog Input 3"
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 3"
            'InputSensorCalib-> LOPS(Analog Input 3)
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            'InputSensorCalib->Fuel Sensor
            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection6)
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = False
            ' The fuel sensor reference drop-down is filled and its panel shown, while the
            ' open-circuit checkbox is replaced by the circuit fault action list.
            SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            ' The theft threshold is presented as a rate, so its unit label reads % / hour.
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            ' Tank capacity entry is shown and the fuel consumption panel hidden, so fuel is
            ' configured by capacity for this variant.
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            'InputSensorCalib->LOP Current Sensor(Analog Input 4)
            InputSensorCalib.tpLOPCurrSens.Text = "Analog Input 4"
            InputSensorCalib.lblLOPCurrSensHeader.Text = "Analog Input 4"
            SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection34)
            ' This removal must follow SetDropDownProperties, which fills the list first. If the
            ' text is not in the list, Items.Remove does nothing.
            InputSensorCalib.cbLOPCurrSelectn.Items.Remove("LOP 0-5V Sensor")
            InputSensorCalib.chLOPCurShtEn.Checked = False
            InputSensorCalib.chLOPCurWarnEn.Checked = False
            ' Threshold type and alarm name panels are hidden, so this input keeps a fixed
            ' threshold layout.
            InputSensorCalib.pS3ThresholdType.Hide()
            InputSensorCalib.pS3AuxSensorAlarmName.Hide()
            SetDropDownProperties(InputSensorCalib.cbS3CircuitFaultAction, Warning5)
            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Action"
            ' Shutdown runs from 0 to 9.8 and warning from 0.2 to 10, so each range is offset by
            ' 0.2 from the other; for example, the lowest warning 0.2 sits 0.2 above the lowest
            ' shutdown 0.0.
            InputSensorCalib.udLOPCurShtThresh.Minimum = 0.0
            InputSensorCalib.udLOPCurShtThresh.Maximum = 9.8
            InputSensorCalib.udLOPCurWarnThresh.Minimum = 0.2
            InputSensorCalib.udLOPCurWarnThresh.Maximum = 10
            'Relay output 
            SetOutputs(Output_Source_GC611_R2)
            'Timers configurations 
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            frmTimers.pMonitoring.Height = 450
            frmTimers.pMonitoring.Location = New Point(146, 20)
            'Gendefense timers
            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200
            ' Mains transfer and return delay controls are hidden while the remaining generator
            ' timer panels are moved up to fixed positions.
            frmTimers.lbMainsTrans.Visible = False
            frmTimers.udMainsTrans.Visible = False
            frmTimers.pGenAltDetDelay.Location = New Point(1, 91)
            frmTimers.pWarmUpDelay.Location = New Point(1, 126)
            frmTimers.udFailStop.Minimum = 1
            frmTimers.trFailStop.Minimum = 1
            frmTimers.lbReturnDelay.Visible = False
            frmTimers.udReturnDelay.Visible = False
            frmTimers.trReturnDelay.Visible = False
            frmTimers.pGenRestOfBasic.Location = New Point(0, 160)
            frmTimers.pNoLoadTransfer.Location = New Point(0, 126)
            frmTimers.udPageDisplay.Minimum = 3
            frmTimers.trPageDisplay.Minimum = 3
            frmTimers.udDeepSleep.Minimum = 3
            frmTimers.trDeepSleep.Minimum = 3
            frmTimers.udDeepSleep.Maximum = 300
            frmTimers.trDeepSleep.Maximum = 300
            frmTimers.udAudAlarm.Minimum = 5
            frmTimers.trAudAlarm.Minimum = 5
            'Changing the sensor defect Delay label
            frmTimers.lblTestMode.Text = "Sensor Activation Delay"
            frmTimers.ttTimer.SetToolTip(frmTimers.lblTestMode, "Time duration after which the analog sensor's action will be taken.")
            frmTimers.lblTestModeUnit.Text = "sec"
            frmTimers.trTestMode.Minimum = 5
            frmTimers.udTestMode.Minimum = 5
            frmTimers.trTestMode.Maximum = 90
            frmTimers.udTestMode.Maximum = 90
            'Removing the earth current monitoring tab from generator(16/07/2018)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            ' The generator configuration tab is removed along with earth current monitoring.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System, Warning5)
            ' Must follow SetGeneratorAlternatorConfig, which fills the AC system list; the choice
            ' is then forced to 1 Ph 2 Wire and locked by disabling the drop-down.
            frmGenerator.cbACSys.SelectedItem = "1 Ph 2 Wire"
            frmGenerator.cbACSys.Enabled = False
            frmGenerator.pAltConfig.Height = 310
            frmGenerator.Label2.Visible = False
            ' Phase reversal detection and phase rotation action are hidden, so the alternator
            ' panel takes its final height of 231 at this position.
            frmGenerator.chAltPhRevDetection.Visible = False
            frmGenerator.lbDGPhaseRot.Visible = False
            frmGenerator.cbDGPhaseRotAct.Visible = False
            frmGenerator.pAltConfig.Height = 231
            frmGenerator.pAltConfig.Location = New Point(169, 128)
            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()
            ' The CT location controls are hidden before SetGeneratorCurrentMon receives its CT
            ' location list.
            frmGenerator.lbCTLoc.Visible = False
            frmGenerator.cbCTLoc.Visible = False
            SetGeneratorCurrentMon(Warning5, CT_Location)
            frmGenerator.pCM.Location = New Point(1, 116)
            frmGenerator.pCurrMon.Height = 218
            ' The overcurrent threshold is limited to 50 through 130 on both the up-down and the
            ' trackbar.
            frmGenerator.udOCTh.Minimum = 50
            frmGenerator.trOCTh.Minimum = 50
            frmGenerator.udOCTh.Maximum = 130
            frmGenerator.trOCTh.Maximum = 130
            SetGeneratorLoadMon(Warning5, Warning5)
            frmGenerator.pLoadMon.Height = 202
            frmGenerator.pLoadMon.Location = New Point(169, 128)
            frmGenerator.udGenRate.Maximum = 800 'max value 800 (display 80kw and scale 0.1)
            frmGenerator.trGenRate.Maximum = 800
            'frmEngine
            SetEngCrankDisconnect()
            frmEngine.lblChrgAltVolten.Visible = False
            frmEngine.cbChrgAltVolten.Visible = False
            frmEngine.lblChrgAltVoltThresh.Visible = False
            frmEngine.udChrgAltVoltThresh.Visible = False
            frmEngine.trChrgAltVoltThresh.Visible = False
            frmEngine.pCrankDis.Height = 353
            SetEngSpeedMon(Engine_Speed_Sense)
            ' Must follow SetEngSpeedMon, which fills the list; speed sensing is fixed to
            ' alternator frequency and locked, so the W-point frequency and teeth-count controls
            ' are hidden.
            frmEngine.cbEngineSpeed.SelectedItem = "Alternator frequency"
            frmEngine.cbEngineSpeed.Enabled = False
            frmEngine.udWpointFreq.Visible = False
            frmEngine.trWpointFreq.Visible = False
            frmEngine.lbTeeth.Visible = False
            frmEngine.udTeeth.Visible = False
            frmEngine.trTeeth.Visible = False
            ' The second overspeed limit is hidden and the under/over speed panel moves up into
            ' its place.
            frmEngine.lblOvrSpdLmit2.Visible = False
            frmEngine.udOvrSpdLmit2.Visible = False
            frmEngine.trOvrSpdLmit2.Visible = False
            frmEngine.pUnderOverSpeed.Location = New Point(0, 88)
            frmEngine.pSpeedMon.Height = 259
            ' Under-speed uses a shutdown checkbox instead of an action list, and the over-speed
            ' action list is shown but disabled.
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            SetEngBattMon(Warning5, Warning5)
            frmEngine.cbBattCharg.Checked = False
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngChAltMon)
            ' Preheat time starts at 1, so a preheat value of zero cannot be entered.
            SetEngPreheat()
            frmEngine.pPreheat.Height = 162
            frmEngine.udPHTime.Minimum = 1
            frmEngine.trPHTime.Minimum = 1

            'frmMaintenance setting default values
            frmMaintenance.cbAirAction.SelectedItem = "Notification"
            frmMaintenance.cbFuelAction.SelectedItem = "Notification"
            frmMaintenance.cbOilAction.SelectedItem = "Notification"
            frmMaintenance.pMaintenance12.Visible = False
            frmMaintenance.pMaintenance.Visible = True
            frmMaintenance.cbMnanceAction.SelectedIndex = 0
            'hours will show 250 for service 1after adding 90days to today's Date
            frmMaintenance.dpMnanceSerDueDate.Value = System.DateTime.Now.AddDays(90)
            frmMaintenance.udMnanceHrsValue.Value = 250
            'disabling  add_service due data  and hours 
            frmMaintenance.dpMnanceSerDueDate.Enabled = False
            frmMaintenance.lblm2SerDueDate.Enabled = False

            ' The governor menu item is hidden for this variant.
            frmMain.tsGovernor.Visible = False
        Catch ex As Exception
            ' The exception is discarded; the only sign of failure is the False result, and
            ' controls changed before the failing step keep their new state.
            Return False
        End Try
        Return True
    End Function
End Module
