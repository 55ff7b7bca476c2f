' Reshapes the application's shared configuration forms (main, module, digital inputs, sensor
' calibration, timers, generator, engine, maintenance, governor) for one controller variant. It
' removes tab pages this variant does not use, hides, shows, moves and resizes panels, renames
' inputs, and sets numeric limits and default values. It also fills dropdowns through the Set*
' helpers, passing option lists such as the two arrays declared here. All changes go straight onto
' the forms' default instances, so they persist after the function returns. The function returns
' True once every step has run and False as soon as any step throws.
Partial Module M_GC711_R2

    ''' <summary>
    ''' The array is cloned, so replacing an element here does not change the R1 list, although both
    ''' arrays start with the same strings.
    ''' </summary>
    Public inputSource_GC711_R2 As String() = CType(M_GC711_R1.inputSource_GC711_R1.Clone(), String())
    ''' <summary>
    ''' The only output source offered is "Disable"; SetOutputs receives this array further down.
    ''' </summary>
    Public Output_Source_GC711_R2 As String() = {"Disable"}

    ''' <summary>
    ''' There is no rollback: if a step throws, every control changed before it stays changed, and
    ''' the caller only gets False.
    ''' </summary>
    Public Function InitilizeControls_GC711_R2() As Boolean

        Try

            ' Empties the main list panel and shows the start label, so no controls from a
            ' previous setup remain on it.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()

            ' Start code To initialize new Tab pages Of all forms
            NewTabPagesToBeHidden()
            ' End code To initialize new Tab pages Of all forms

            ' Start code To do changes in properties of controls in all mdi forms
            frmMain.tsUpdateFacProfiles.Visible = True
            frmMain.SetDateAndTimeToolStripMenuItem.Visible = False
            frmMain.tsMains.Visible = False
            ' Removing the pages takes these modes off the Module form's tab strip while the page
            ' objects still exist.
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.tpModComm)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            ' The positions are absolute pixel offsets inside the parent panel, so changing the
            ' height of a neighbouring panel means rechecking these coordinates.
            frmModule.pAutoClrWar.Location = New Point(0, 63)
            frmModule.pEngSerNum.Location = New Point(0, 94)
            frmModule.tbEngineSerNum.Clear()
            ' The text box is cleared and then given a default text, so the field always starts
            ' with the same value.
            frmModule.tbEngineSerNum.Text = "blank.id"

            ' The language panel is hidden, and the general panels below are moved and resized to
            ' match the panels that are still shown.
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

            ' End code To do changes in properties of controls in all mdi forms

            ' Start code To load configuration page
            SetModuleGeneral(Power_On_Modes_1_2)
            ' SetModuleGeneral receives the power-on mode list just above, after cbPowerOnMode has
            ' been made visible.
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            ' End code To load configuration page

            ' Start code for digital inputs
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            ' Digital inputs and analog inputs used as digital both draw their sources from the
            ' same cloned list.
            SetDigitalInputSources(inputSource_GC711_R2)
            SetAnalogAsDigitalInputSources(inputSource_GC711_R2)
            SetDigitalInputPolarities()
            ' Warning6 supplies the action choices offered for each digital input.
            SetDigitalInputAction(Warning6)
            SetDigitalInputActivation()

            ' Start code for updating maximum delay value
            DigitalInputs.udDIADelay.Maximum = 180
            ' Every delay spinner on this form gets the same upper limit of 180.
            DigitalInputs.udDIBDelay.Maximum = 180
            DigitalInputs.udDICDelay.Maximum = 180
            DigitalInputs.udDIDDelay.Maximum = 180
            DigitalInputs.udDIEDelay.Maximum = 180
            ' End code for updating maximum delay value
            DigitalInputs.udDI2FDelay.Maximum = 180
            ' A control on a removed tab page still exists, so these limits take effect even
            ' though the page is no longer shown.
            DigitalInputs.udDI2GDelay.Maximum = 180
            DigitalInputs.udDI2HDelay.Maximum = 180
            DigitalInputs.udDI2IDelay.Maximum = 180
            ' Start code for updating Digital input names
            DigitalInputs.udDI2IDelay.Maximum = 180
            ' These are default input names; the lettering continues on the calibration form with
            ' F to I.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            ' End code for updating Digital input names

            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning6)
            SetAnalogInputAsDigitalActivation()
            ' End code for digital inputs

            ' Start code for input sensor calibration
            SmartConfig.InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            ' Only the analog pages that are not removed here remain visible.
            SmartConfig.InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            SmartConfig.InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            SmartConfig.InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)

            ' The delay limits match the 180 used for the digital inputs.
            InputSensorCalib.udLOPResistiveDIDelay.Maximum = 180
            InputSensorCalib.udEngineTempDIDelay.Maximum = 180
            InputSensorCalib.udDIHDelay.Maximum = 180
            InputSensorCalib.udDIMDelay.Maximum = 180
            InputSensorCalib.udDINDelay.Maximum = 180
            InputSensorCalib.udDIODelay.Maximum = 180

            ' The engine-temperature name box carries letter G and the DIO box carries letter I,
            ' so the letters do not follow the control names.
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input I"


            ' Each sensor page follows the same pattern: fill the sensor choice, clear the
            ' shutdown and warning checkboxes, then offer a dropdown for the circuit-fault action.
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False


            SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning6)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            ' The circuit-fault checkbox is hidden and the Warning6 dropdown is shown in its
            ' place, under the label "Circuit Fault Action"; the LOP and fuel pages below do the
            ' same.
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"

            ' The page tab and the panel header both get the same generic analog-input name.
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

            ' A sensor reference choice is shown only on the fuel page, through pFuelSenRef.
            SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"

            ' The fuel theft threshold is labelled in percent per hour. The tank capacity panel is
            ' shown and the consumption panel is hidden.
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False


            InputSensorCalib.tpLOPCurrSens.Text = "Analog Input 4"
            InputSensorCalib.lblLOPCurrSensHeader.Text = "Analog Input 4"

            ' This current-sensor page hides its threshold-type panel and alarm-name panel as
            ' well.
            SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection31)
            InputSensorCalib.chLOPCurShtEn.Checked = False
            InputSensorCalib.chLOPCurWarnEn.Checked = False
            InputSensorCalib.pS3ThresholdType.Hide()
            InputSensorCalib.pS3AuxSensorAlarmName.Hide()


            SetDropDownProperties(InputSensorCalib.cbS3CircuitFaultAction, Warning6)
            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Action"

            ' The shutdown range is 0 to 9.8 and the warning range is 0.2 to 10, so each range is
            ' offset by 0.2 from the other. The D suffix makes the literals Decimal, the type that
            ' NumericUpDown limits use.
            InputSensorCalib.udLOPCurShtThresh.Minimum = 0
            InputSensorCalib.udLOPCurShtThresh.Maximum = 9.8D
            InputSensorCalib.udLOPCurWarnThresh.Minimum = 0.2D
            InputSensorCalib.udLOPCurWarnThresh.Maximum = 10

            ' End code for input sensor calibration

            ' Start code for Setting Outputs
            SetOutputs(Output_Source_GC711_R2)
            ' End code for Setting Outputs

            ' Start code for timers
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            ' After these two pages are removed, the timer form keeps its remaining tabs.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)

            ' The double-crank panel is placed under the cranking settings and shown, and
            ' pCranking is made taller to hold it.
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True

            frmTimers.pCranking.Height = 195
            frmTimers.pGenAltDetDelay.Location = New Point(0, 91)
            frmTimers.pGenRestOfBasic.Location = New Point(0, 125)
            ' BringToFront puts this panel above any sibling that overlaps it after the moves.
            frmTimers.pGenRestOfBasic.BringToFront()
            frmTimers.pNoLoadTransfer.Location = New Point(0, 95)

            frmTimers.pMonitoring.Height = 382
            ' The monitoring panel is centred on its tab page. For example, a 600×400 page gives
            ' the centre (300, 200); a 500×382 panel then goes to (50, 9). CInt rounds any
            ' half-pixel result.
            center_point = New Point(CInt(frmTimers.tpTimerGen.Width / 2), CInt(frmTimers.tpTimerGen.Height / 2))
            frmTimers.pMonitoring.Location = New Point(CInt(center_point.X - (frmTimers.pMonitoring.Width / 2)), CInt(center_point.Y - (frmTimers.pMonitoring.Height / 2)))

            ' The cranking and general timers are filled after their panels have been moved and
            ' resized.
            SetTimerCranking()
            SetTimerGeneral()

            ' The test-mode controls are reused as a sensor activation delay of 5 to 90 seconds,
            ' with a matching tooltip.
            frmTimers.lblTestMode.Text = "Sensor Activation Delay"
            frmTimers.ttTimer.SetToolTip(frmTimers.lblTestMode, "Time duration after which the analog sensor's action will be taken.")
            frmTimers.lblTestModeUnit.Text = "sec"
            ' Each slider and its spinner get identical limits so they cover the same range.
            ' Raising a minimum pulls the current value up into the new range.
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

            ' End code for timers

            ' Start code for generator
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenCurrMon)
            ' Current, load, earth-current and configuration monitoring pages are removed from the
            ' generator form.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenLoadMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            ' Alternator settings receive the pole-count list, the AC system list and the Warning6
            ' actions; the panel is then resized to 310.
            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning6)
            frmGenerator.pAltConfig.Height = 310
            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()
            ' The CT location label and its choice are hidden together.
            frmGenerator.lbCTLoc.Visible = False
            frmGenerator.cbCTLoc.Visible = False
            SetEngCrankDisconnect()
            SetEngSpeedMon(Engine_Speed_Sense)
            ' End code for generator

            ' Start code to set components of engine tab
            frmEngine.udWpointFreq.Minimum = 0
            ' The spinner and the slider for this frequency both run from 0 to 1000.
            frmEngine.udWpointFreq.Maximum = 1000
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 1000

            frmEngine.cbEngineSpeed.Enabled = True

            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pUnderOverSpeed.Location = New Point(0, 153)

            frmEngine.pSpeedMon.Height = 368
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' Under-speed uses the shutdown checkbox instead of an action dropdown, and the
            ' over-speed action is shown but disabled.
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True

            ' Both battery monitoring actions use the Warning6 list, and battery charging starts
            ' unchecked.
            SetEngBattMon(Warning6, Warning6)
            frmEngine.cbBattCharg.Checked = False
            SetEngChrgAlt(Warning6)

            SetEngPreheat()
            ' End code to set components of engine tab

            ' Start code to set components of preheat control
            frmEngine.pPreheat.Height = 162
            ' Preheat time cannot go below 2 on either the spinner or the slider.
            frmEngine.udPHTime.Minimum = 2
            frmEngine.trPHTime.Minimum = 2
            ' End code to set components of preheat control

            'Start code for Maintenance
            frmMaintenance.cbAirAction.SelectedItem = "Notification"
            frmMaintenance.cbFuelAction.SelectedItem = "Notification"
            frmMaintenance.cbOilAction.SelectedItem = "Notification"
            frmMaintenance.pMaintenance12.Visible = False
            frmMaintenance.pMaintenance.Visible = True
            frmMaintenance.cbMnanceAction.SelectedIndex = 0
            ' The service due date defaults to 90 days after the current time, and the hour
            ' interval defaults to 250. The date picker and its label are then disabled, so the
            ' user cannot edit the date here.
            frmMaintenance.dpMnanceSerDueDate.Value = Now.AddDays(90)
            frmMaintenance.udMnanceHrsValue.Value = 250
            frmMaintenance.dpMnanceSerDueDate.Enabled = False
            frmMaintenance.lblm2SerDueDate.Enabled = False

            'End code for Maintenance

            ' Start code for governor
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            ' The PID and Eco pages are removed from the governor form.
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)


            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"

            ' Every Eco speed control is hidden: its label, its spinner, its unit label and its
            ' slider.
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

            ' Start code For changes In location of panels In governor tab
            frmGovernor.udDroop.Enabled = False
            frmGovernor.pGenEgovEcono.Location = New Point(0, 92)
            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            ' End code For changes In location of panels In governor tab


            frmGovernor.pGenGains.Height = 360
            frmGovernor.pEngStrtStrtgy.Height = 260
            frmGovernor.pGovEngStrtStrtgy.Height = 166
            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 93)
            frmGovernor.cpPIDOnTime.Location = New Point(2, 132)
            frmGovernor.cpInitFixPosition.Hide()

            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
            ' Clearing the list before AddRange stops items from doubling if this function runs
            ' again. Items(0) throws if Gov_Modes_1_2 is empty, and the function then returns
            ' False.
            frmGovernor.cbGovMode.Items.Clear()
            frmGovernor.cbGovMode.Items.AddRange(Gov_Modes_1_2)
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)

            SetGovernorGenEgov(Set_Point_Selection12)
            SetGovernorEngEgov()

            ' Index 1 needs at least two items in the list; with fewer, the exception sends
            ' control to the Catch and the function returns False.
            frmGovernor.cbGovActApp.SelectedIndex = 1

            ' Removing an item that is not in the list leaves the list unchanged.
            frmGovernor.cbSetSpeedSel1.Items.Remove("Load Based Droop")
            frmGovernor.udInitLowSpdDelay.Minimum = 2
            frmGovernor.trInitLowSpdDelay.Minimum = 2

            ' The Kp and Kd limits are raised to 2000 on both the spinner and the slider, for the
            ' generator and the engine PID alike.
            frmGovernor.udGenPIDKp.Maximum = 2000
            frmGovernor.trGenPIDKp.Maximum = 2000

            frmGovernor.udGenPIDKd.Maximum = 2000
            frmGovernor.trGenPIDKd.Maximum = 2000

            frmGovernor.udEngPIDKp.Maximum = 2000
            frmGovernor.trEngPIDKp.Maximum = 2000

            frmGovernor.udEngPIDKd.Maximum = 2000
            frmGovernor.trEngPIDKd.Maximum = 2000

            ' End code for governor

        Catch
            ' The Catch has no exception variable, so the caller cannot tell which step failed.
            Return False
        End Try

        ' True is reached only when every step above has run without an exception.
        Return True
    End Function

End Module
