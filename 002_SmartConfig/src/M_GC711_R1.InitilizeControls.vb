' Sets up the shared editor forms (main, module, digital inputs, sensor calibration, timers,
' generator, engine, maintenance and governor) for this controller. It removes tab pages, shows or
' hides controls, moves and resizes panels, renames labels, narrows numeric ranges and fills
' dropdowns. The work runs as one straight sequence, form by form, and calls shared Set… helpers
' with the choice lists they need. It writes straight to the default form instances and to the
' module-level center_point, so it changes state that other code shares. It returns True when
' every step finishes. Any exception stops the sequence at that step and returns False, and the
' steps already applied are not undone.
Partial Module M_GC711_R1
    ''' <summary>
    ''' Source choices shared by the digital inputs and the analog-as-digital inputs, so both offer
    ''' the same two entries. The array is public and mutable, so any change here alters both
    ''' dropdowns at the next initialisation.
    ''' </summary>
    Public inputSource_GC711_R1 As String() = {"Not Used", "User Configured"}
    ''' <summary>
    ''' Output source list handed to SetOutputs. With only "Disable" in it, that is the one source
    ''' the output dropdowns can be given.
    ''' </summary>
    Public Output_Source_GC711_R1 As String() = {"Disable"}

    Public Function InitilizeControls_GC711_R1() As Boolean
        Try
            ' Empties the main container before the start label is shown, so no controls from a
            ' previously loaded controller remain.
            frmmain.lbMain.Controls.Clear()
            frmmain.lblStart.Show()
            NewTabPagesToBeHidden()

            frmmain.tsUpdateFacProfiles.Visible = True
            frmmain.SetDateAndTimeToolStripMenuItem.Visible = False
            frmmain.tsMains.Visible = False

            'Remove the TAB pages that this controller does not use
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.tpModComm)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)

            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False


            frmModule.pAutoClrWar.Location = New Point(0, 63)
            frmModule.pEngSerNum.Location = New Point(0, 94)

            frmModule.tbEngineSerNum.Clear()
            ' The engine serial number field always starts with the fixed text "blank.id" rather
            ' than being left empty.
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

            ' The general, display and communication sections are filled by shared helpers, each
            ' given the list that applies to this controller.
            SetModuleGeneral(Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(Communication_Mode)

            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            ' The same array feeds both source setups, so digital inputs and
            ' analog-used-as-digital inputs present identical choices.
            SetDigitalInputSources(inputSource_GC711_R1)
            SetAnalogAsDigitalInputSources(inputSource_GC711_R1)
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning6)
            SetDigitalInputActivation()

            ' Caps the delay of each digital input at 180. A NumericUpDown lowers a current Value
            ' above its new Maximum to that Maximum, so a delay of 200 would become 180.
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

            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning6)
            SetAnalogInputAsDigitalActivation()

            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)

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

            ' Each analog channel repeats a pattern: set its sensor list, clear the shutdown and
            ' warning checkboxes, then give its circuit fault dropdown the Warning6 action list.
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)

            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False

            SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning6)

            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            ' The circuit fault alarm checkbox is hidden and the action dropdown is shown in its
            ' place, with the label retitled to match.
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"

            ' The tab text and the panel header are both set, so the channel shows as "Analog
            ' Input 3" in both places.
            InputSensorCalib.tpLOPInput.Text = "Analog Input 3"
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 3"

            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)

            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False

            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning6)

            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"

            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection6)

            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False

            SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning6)

            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = False

            ' The fuel sensor gets a reference dropdown, and its reference panel is made visible
            ' further down.
            SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)

            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"

            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            ' The tank-capacity inputs are shown and the consumption sub-panel is hidden, so fuel
            ' is configured by capacity.
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False

            InputSensorCalib.tpLOPCurrSens.Text = "Analog Input 4"
            InputSensorCalib.lblLOPCurrSensHeader.Text = "Analog Input 4"

            SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection31)

            InputSensorCalib.chLOPCurShtEn.Checked = False
            InputSensorCalib.chLOPCurWarnEn.Checked = False

            ' Threshold type and alarm name panels for this channel are hidden, leaving only the
            ' sensor choice, enables and fault action.
            InputSensorCalib.pS3ThresholdType.Hide()
            InputSensorCalib.pS3AuxSensorAlarmName.Hide()

            SetDropDownProperties(InputSensorCalib.cbS3CircuitFaultAction, Warning6)

            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Action"

            SetOutputs(Output_Source_GC711_R1)

            'Remove the TAB pages that this controller does not use
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)

            ' Panels are repositioned by absolute coordinates because tab pages and sections
            ' hidden for this controller leave gaps.
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            frmTimers.pGenAltDetDelay.Location = New Point(0, 91)
            frmTimers.pGenRestOfBasic.Location = New Point(0, 125)
            frmTimers.pGenRestOfBasic.BringToFront()
            frmTimers.pNoLoadTransfer.Location = New Point(0, 95)
            frmTimers.pMonitoring.Height = 382

            ' Centers pMonitoring on the general timer tab. With a tab 800×600 and a panel 400
            ' wide and 382 high, the center is (400, 300) and the location is (200, 109). CInt
            ' rounds halves to even, so a width of 801 gives X = 400.
            center_point = New Point(CInt(frmTimers.tpTimerGen.Width / 2), CInt(frmTimers.tpTimerGen.Height / 2))
            frmTimers.pMonitoring.Location = New Point(CInt(center_point.X - frmTimers.pMonitoring.Width / 2), CInt(center_point.Y - frmTimers.pMonitoring.Height / 2))

            SetTimerCranking()
            SetTimerGeneral()

            ' The test-mode timer is reused as a sensor activation delay in seconds, with both its
            ' label and tooltip replaced.
            frmTimers.lblTestMode.Text = "Sensor Activation Delay"
            frmTimers.ttTimer.SetToolTip(frmTimers.lblTestMode, "Time duration after which the analog sensor's action will be taken.")
            frmTimers.lblTestModeUnit.Text = "sec"

            ' The TrackBar and NumericUpDown pair get identical limits so that either control can
            ' carry any value of the other. Raising Minimum moves a current value below it up, so
            ' a value of 3 becomes 5.
            frmTimers.trTestMode.Minimum = 5
            frmTimers.udTestMode.Minimum = 5
            frmTimers.trTestMode.Maximum = 90
            frmTimers.udTestMode.Maximum = 90

            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200
            frmTimers.udDeepSleep.Maximum = 300
            frmTimers.trDeepSleep.Maximum = 300

            frmTimers.udPageDisplay.Minimum = 3
            frmTimers.trPageDisplay.Minimum = 3


            'Remove the TAB pages that this controller does not use
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenLoadMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            ' The alternator section is set up from the pole, AC system and Warning6 lists before
            ' its panel height is fixed at 310.
            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning6)

            frmGenerator.pAltConfig.Height = 310
            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()

            ' The CT location choice is hidden for this controller.
            frmGenerator.lbCTLoc.Visible = False
            frmGenerator.cbCTLoc.Visible = False

            SetEngCrankDisconnect()
            SetEngSpeedMon(Engine_Speed_Sense)
            ' The speed-monitoring frequency spans 0 to 1000 on both the numeric box and the
            ' slider.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 1000

            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 1000

            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pUnderOverSpeed.Location = New Point(0, 153)
            frmEngine.pSpeedMon.Height = 368
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' The underspeed action dropdown is hidden while its checkbox is shown. The overspeed
            ' action is left visible but disabled.
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True

            SetEngBattMon(Warning6, Warning6)

            ' Battery charging starts unchecked each time the forms are set up.
            frmEngine.cbBattCharg.Checked = False

            SetEngChrgAlt(Warning6)
            SetEngPreheat()

            frmEngine.pPreheat.Height = 162
            ' Preheat time cannot go below 2. A lower existing value is raised to 2.
            frmEngine.udPHTime.Minimum = 2
            frmEngine.trPHTime.Minimum = 2

            SetMaintenance()
            ' The service due date cannot be edited on this controller. Its label and picker are
            ' disabled after SetMaintenance runs.
            frmMaintenance.lblm2SerDueDate.Enabled = False
            frmMaintenance.dpMnanceSerDueDate.Enabled = False

            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)

            ' Both actuator direction boxes, here and cbActDir1 below, are preset to the same
            ' text.
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"

            'economy mode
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

            'governor Pid
            frmGovernor.pGenEgovEcono.Location = New Point(0, 92)
            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            frmGovernor.pGenGains.Height = 360
            frmGovernor.pEngStrtStrtgy.Height = 260
            frmGovernor.pGovEngStrtStrtgy.Height = 166
            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 93)
            frmGovernor.cpPIDOnTime.Location = New Point(2, 132)

            frmGovernor.cpInitFixPosition.Hide()
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False

            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"

            ' Clearing before AddRange replaces the governor modes instead of appending them.
            ' Selecting Items(0) throws if Gov_Modes_1_2 is empty, which makes the function return
            ' False.
            frmGovernor.cbGovMode.Items.Clear()
            frmGovernor.cbGovMode.Items.AddRange(Gov_Modes_1_2)
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)

            SetGovernorGenEgov(Set_Point_Selection12)
            SetGovernorEngEgov()

            ' Index 1 is the second entry, so cbGovActApp needs at least two items. Otherwise the
            ' ArgumentOutOfRangeException ends setup with False.
            frmGovernor.cbGovActApp.SelectedIndex = 1

            ' "Load Based Droop" is taken out of the set-speed choices after SetGovernorGenEgov
            ' has filled them.
            frmGovernor.cbSetSpeedSel1.Items.Remove("Load Based Droop")

            frmGovernor.udInitLowSpdDelay.Minimum = 2
            frmGovernor.trInitLowSpdDelay.Minimum = 2

            ' The proportional and derivative gains of both the generator and engine PID loops are
            ' capped at 2000 on each numeric box and its slider.
            frmGovernor.udGenPIDKp.Maximum = 2000
            frmGovernor.trGenPIDKp.Maximum = 2000

            frmGovernor.udGenPIDKd.Maximum = 2000
            frmGovernor.trGenPIDKd.Maximum = 2000

            frmGovernor.udEngPIDKp.Maximum = 2000
            frmGovernor.trEngPIDKp.Maximum = 2000

            frmGovernor.udEngPIDKd.Maximum = 2000
            frmGovernor.trEngPIDKd.Maximum = 2000



            ' Reached only when every step above ran without an exception.
            Return True
        Catch ex As Exception
            ' Returning False reports the failure, but the controls already changed keep their new
            ' state.
            Return False
        End Try

    End Function

End Module
