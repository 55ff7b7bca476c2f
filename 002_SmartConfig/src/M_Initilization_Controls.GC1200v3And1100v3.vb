' Resets the configuration forms to fixed defaults for the controller types handled by this
' module. One function works through the settings forms in turn: module, digital inputs, analog
' sensor calibration, timers, generator, mains, engine, maintenance and governor. On each form it
' removes tab pages, sizes and moves panels, refills drop-down lists from the shared myDefinitions
' tables, and writes default values. Many controls are written twice, and the later write is the
' one that sticks, so the order of steps matters. A parameter-set check near the end swaps in a
' larger input-source list, and the only outcome the caller sees is the Boolean result.
Partial Module M_Initilization_Controls

    '***************************************************************************************
    'This function intilizes the program's main window and all controls w.r.t to RC type
    'contains static code for GC1200v3
    '***************************************************************************************
#Region "InitilizeControlsGC1200v3And1100v3"
    ''' <summary>
    ''' Runs straight through, with the parameter-set check as its only branch, and returns True
    ''' once the last timer value is written. Any step can throw: SelectedIndex or Items(0) on an
    ''' empty combo box, a numeric Value outside its control's Minimum..Maximum, or a failure inside
    ''' one of the helper routines it calls. When that happens, control jumps to the Catch and the
    ''' function returns False.
    ''' </summary>
    Function InitilizeControlsGC1200v3And1100v3() As Boolean
        Try
            'clear message in error tab
            Call NewTabPagesToBeHidden()
            ' Empties lbMain's child collection and then shows lblStart; Controls.Clear detaches
            ' the children without disposing them.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()

            'Remove Tabs 
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            ' Removing a page only detaches it from tcMod; the TabPage object and its controls
            ' stay on the form and can be added back, as the mains tabs are further down.
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            ' Fuel saver mode is hidden as a pair, label and combo together, so neither shows
            ' without the other.
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            'Writing static data
            frmModule.tbProfileId.Text = "profile 1" 'Changing Module page profile ID value to profile 1
            ' Deep sleep starts unchecked even though its label and box are made visible and
            ' enabled a few lines down, so the user can switch it on; power save starts checked.
            frmModule.chDeepSleepEn.Checked = False
            frmModule.chPowerSaveMode.Checked = True

            'Setting Added here during AOP branch

            Call SetModuleComm(myDefinitions.Communication_Mode)


            'Analog label

            frmModule.pModGen.Location = New Point(0, 83)
            ' pModGen is placed at y 83 before the heights are set; with a height of 157 its lower
            ' edge lands at y 240.
            frmModule.pGeneral.Height = 244
            frmModule.pModGen.Height = 157
            frmModule.pModGenlampnDeep.Height = 120


            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True

            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True

            'Software 2.1.5.30 - Enabling Power-on modes
            '*************************************************

            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Items.Clear()
            ' The power-on mode list is cleared before AddRange so that a second run does not
            ' append the entries twice; Items(0) on the next line throws if Power_On_Modes_1_2 is
            ' empty.
            frmModule.cbPowerOnMode.Items.AddRange(myDefinitions.Power_On_Modes_1_2)
            frmModule.cbPowerOnMode.SelectedItem = frmModule.cbPowerOnMode.Items(0)

            ' Index 0 on these four scheduler combos relies on their lists already holding items,
            ' since this function never fills them.
            frmModule.cbShedOccur1.SelectedIndex = 0
            frmModule.cbSchedulerWeekDay1.SelectedIndex = 0
            frmModule.cbShedOccur2.SelectedIndex = 0
            frmModule.cbSchedulerWeekDay2.SelectedIndex = 0

            'Hide Digital Inputs F,G,H and I Tabs
            'Remove Tabs from Digital input forms

            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            'HWT + ANALOG label
            InputSensorCalib.cbAnalogHwtSource.Items.Clear()
            ' Filling cbAnalogHwtSource here is what lets the later SelectedIndex = 0 on it pick
            ' the first Sensor_Selection5 entry.
            InputSensorCalib.cbAnalogHwtSource.Items.AddRange(myDefinitions.Sensor_Selection5)

            'Remove Tabs
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)

            'Assigning default values
            InputSensorCalib.cbLowAction.SelectedItem = "Shutdown"
            ' The default of 2 must lie within udLowThres's range, or the assignment throws and
            ' the function returns False; the same holds for every numeric Value written in this
            ' function.
            InputSensorCalib.udLowThres.Value = 2
            InputSensorCalib.chOilAlarm.Checked = True

            'Circuit fault alarm
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Checked = True

            ' SelectedItem finds its target by equality, so "Shutdown" must match an entry in
            ' cbFuelAction's list exactly, including case.
            InputSensorCalib.cbFuelAction.SelectedItem = "Shutdown"
            InputSensorCalib.udFuelShutThresh.Value = 10
            InputSensorCalib.udFuelCap.Value = 100
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            ' The theft threshold of 50 is shown with the "% / hour" unit label set just below.
            InputSensorCalib.udFuelTheftTh.Value = 50

            ' These label texts are fixed strings written over whatever the designer set.
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Warning"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            'RadMon ANALOG label

            InputSensorCalib.cbRadAction.SelectedItem = "Shutdown"

            ' Index 0 needs cbFlsReference to hold items already; the fuel sensor reference panel
            ' is then shown.
            InputSensorCalib.cbFlsReference.SelectedIndex = 0
            InputSensorCalib.pFuelSenRef.Visible = True

            'Disabling PIU timers in GC1000v2or
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            ' Both timer pages are removed again near the end of the function, together with
            ' repeats of the deep sleep and monitoring settings below.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)

            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            ' The monitoring panel height of 476 is written again twice later in the function,
            ' with the same value each time.
            frmTimers.pMonitoring.Height = 476

            ' The maxima are changed before any default Value is written, so the later defaults
            ' fall inside the new limits. For example, the mains transfer default of 2 lies under
            ' 300. Lowering the manual start delay maximum to 30 pulls any larger current value
            ' down to 30.
            frmTimers.udMainsTrans.Maximum = 300    ' replaced 239 to 300 in GC200v3
            frmTimers.trMainsTrans.Maximum = 300    ' replaced 239 to 300 in GC200v3
            frmTimers.udManStartDelay.Maximum = 30  ' replaced 120 to 30 in GC200v3
            frmTimers.trManStartDelay.Maximum = 30  ' replaced 120 to 30 in GC200v3
            frmTimers.udAutoStartDelay.Maximum = 43200    ' replaced 99 to 43200 in GC200v3
            frmTimers.trAutoStartDelay.Maximum = 43200    ' replaced 99 to 43200 in GC200v3

            'Generator page setting
            'Earth CC to false( for 1200 analog user input F and H)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            ' Earth current monitoring and generator configuration pages are detached here and not
            ' added back in this function.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            ' Both panel heights are overwritten further down, pCurrMon to 254 and pLoadMon to
            ' 374, so those later values are what the form shows.
            frmGenerator.pCurrMon.Height = 315
            frmGenerator.pLoadMon.Height = 201
            frmGenerator.rbAltFitYes.Checked = True
            ' The pole count and eco pole count are matched by text, so "4" must equal a list
            ' entry exactly.
            frmGenerator.cbPoles.SelectedItem = "4"
            frmGenerator.cbEcoPoles.SelectedItem = "4"

            ' This selection is discarded further down, when cbACSys is cleared, refilled from
            ' AC_System_1_2 and set to that table's first entry.
            frmGenerator.cbACSys.SelectedItem = "1 Ph 2 Wire"


            'CT PRIMARY CHANGED
            frmGenerator.pEngCTcorrectn.Visible = False
            'CT PRIMARY CHANGED


            frmGenerator.cbDGPhaseSeq.SelectedItem = "Clockwise"
            ' Replaced later: cbDGPhaseRotAct is refilled from Warning5 and set to index 0, so
            ' "None" only holds if that index has not been reached.
            frmGenerator.cbDGPhaseRotAct.SelectedItem = "None"

            frmGenerator.cbLoadUnbalAction.Enabled = True
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True
            ' Sets the defaults to CT primary 200, full-load rate 100, and overcurrent threshold
            ' 120 with delay 5. udFLRate is disabled a few lines down, so its 100 stays fixed for
            ' the user.
            frmGenerator.udCTPri.Value = 200
            frmGenerator.udFLRate.Value = 100
            frmGenerator.udOCTh.Value = 120
            frmGenerator.udOCDelay.Value = 5
            frmGenerator.cbOCAction.SelectedItem = "Shutdown"

            frmGenerator.udOCTh.Enabled = True
            frmGenerator.udOCDelay.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True

            ' The enable calls below repeat the ones just above; only the action selection of
            ' "Shutdown" is new here.
            frmGenerator.cbLoadUnbalAction.SelectedItem = "Shutdown"
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True

            ' Overload defaults: generator rating 10, load threshold 110, delay 30. The delay of
            ' 30 stays valid when udOLDelay's minimum is raised to 1 later.
            frmGenerator.udGenRate.Value = 10
            frmGenerator.udLoadMonTh.Value = 110
            frmGenerator.udOLDelay.Value = 30
            frmGenerator.cbOLAction.SelectedItem = "Shutdown"
            frmGenerator.udLoadMonTh.Enabled = True
            frmGenerator.udOLDelay.Enabled = True
            frmGenerator.trLoadMonTh.Enabled = True
            frmGenerator.trOLDelay.Enabled = True


            ' Full-load rate and its trackbar are disabled after the value 100 was written, so
            ' that default cannot be edited on the form.
            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False

            ' Overwritten to 335 later in the function.
            frmGenerator.pAltConfig.Height = 297

            ' Mains monitoring starts checked, and both mains system combos start on "3 Ph 4
            ' Wire". cbMainsSys11 is later refilled from AC_System_1_2 and reset to its first
            ' entry.
            frmMains.chMainsMonEn.Checked = True
            frmMains.cbMainsSys.SelectedItem = "3 Ph 4 Wire"
            frmMains.cbMainsSys11.SelectedItem = "3 Ph 4 Wire"


            frmMains.cbMainsPhaseSeq.SelectedItem = ("Clockwise")
            frmMains.cbMainsPhaseRotAct.SelectedItem = "None"

            'Hide mains tabs
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            ' All four mains pages are detached here; three are added back further down, and
            ' tppMainsMon stays out.
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon11)
            frmMains.tcMains.TabPages.Remove(frmMains.tpFreqMon)
            frmMains.tcMains.TabPages.Remove(frmMains.tpVoltMon)

            ' Load sensing is enabled again later in the function, so this disable only holds
            ' until that line runs.
            frmMains.cbLoadSensingEn.Enabled = False
            ' 134 + 81 gives a panel height of 215.
            frmMains.pMainsMon11.Height = 134 + 81 'adding 81 for mains failure immediate delay field

            ' Overwritten to 331 later, when pEgOvrSpeed is moved.
            frmEngine.pSpeedMon.Height = 350
            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.udTeeth.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            ' Under-speed and over-speed both default to "Shutdown". The over-speed combo is
            ' disabled later, which keeps this value but stops the user from changing it.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"

            ' Both battery action combos are later cleared and refilled from Warning5 with index 0
            ' selected, replacing these "Warning" selections.
            frmEngine.cbLowBatAction.SelectedItem = "Warning"
            frmEngine.cbHighBatAction.SelectedItem = "Warning"
            frmEngine.cbBattCharg.Checked = False
            ' Replaced later by the first entry of Warning1 when cbCAAction is refilled.
            frmEngine.cbCAAction.SelectedItem = "None"

            ' Setting the bounds to 0..500 on both the up-down and its trackbar clamps any
            ' existing value outside that range into it.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            'Remove Unused params in Preheat form
            frmEngine.pPreheat.Height = 232

            ' SetMaintenance runs before the maintenance panel lines further down, so those lines
            ' decide which of pMaintenance12 and pMaintenance is visible when this function ends.
            Call SetMaintenance()
            '************'

            'Disabling frmGovernor-PID
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            ' Removing both PID pages and then tpEco leaves the remaining governor pages in their
            ' existing order.
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)

            'Disabling frmGovernor-Eco
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)
            ' cbActDir gets "Anti clockwise" here; its counterpart cbActDir1 gets the same text
            ' later, and each must match an entry in its own list.
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"

            'hiding items in eco param page
            frmGovernor.lblEcoVarSpeed.Visible = False
            ' The eco speed controls are hidden as label, value, unit and trackbar sets, so no
            ' part of a set shows without the rest.
            frmGovernor.chEcoVarSpeed.Visible = False
            frmGovernor.lblStepUpRate.Visible = False
            frmGovernor.udStepUpRate.Visible = False
            frmGovernor.lblStepUpRateUnit.Visible = False
            frmGovernor.trStepUpRate.Visible = False

            'Start- Adding rampdown rate field and its ts value in eco timer page
            frmGovernor.udStepDownRate.Visible = False
            frmGovernor.lblStepDownRate.Visible = False
            frmGovernor.lblStepDownRateUnit.Visible = False
            frmGovernor.trStepDownRate.Visible = False
            'End- Adding rampdown rate field and its ts value in eco timer page

            frmGovernor.lblEcoSetSpeed.Visible = False
            frmGovernor.udEcoSetSpeed.Visible = False
            frmGovernor.lblEcoSetSpeedUnit.Visible = False
            frmGovernor.trEcoSetSpeed.Visible = False

            'not displaying SetSpeed Selection Radio buttons
            'disabling the image(set speed refrence)
            frmGovernor.lbSetSpeedSel.Visible = False
            frmGovernor.cbSetSpeedSel.Visible = False

            ' Droop is disabled but keeps whatever value it already holds, because no value is
            ' written to it here.
            frmGovernor.udDroop.Enabled = False

            '' Sensor Naming for 1200 R2
            '' Digital Input A
            DigitalInputs.cbDIASource.Items.Clear()
            ' Each input from A to E gets a fresh Source1_2 source list and Warning5 action list
            ' before its selections are set. Clearing first keeps AddRange from appending a second
            ' copy of the entries when this function runs again.
            DigitalInputs.cbDIASource.Items.AddRange(myDefinitions.Source1_2)
            ' All selections here are made by text, so "Not used", "Close to Activate", "None" and
            ' "From Monitoring On" must equal entries in their combos' lists exactly.
            DigitalInputs.cbDIASource.SelectedItem = "Not used"
            DigitalInputs.cbDIAPolarity.SelectedItem = "Close to Activate"
            DigitalInputs.cbDIAAction.Items.Clear()
            DigitalInputs.cbDIAAction.Items.AddRange(myDefinitions.Warning5)
            DigitalInputs.cbDIAAction.SelectedItem = "None"
            DigitalInputs.cbDIAActiv.SelectedItem = "From Monitoring On"

            '' Digital Input B
            DigitalInputs.cbDIBSource.Items.Clear()
            DigitalInputs.cbDIBSource.Items.AddRange(myDefinitions.Source1_2)
            DigitalInputs.cbDIBSource.SelectedItem = "Not used"
            DigitalInputs.cbDIBPolarity.SelectedItem = "Close to Activate"
            DigitalInputs.cbDIBAction.Items.Clear()
            DigitalInputs.cbDIBAction.Items.AddRange(myDefinitions.Warning5)
            DigitalInputs.cbDIBAction.SelectedItem = "None"
            DigitalInputs.cbDIBActiv.SelectedItem = "From Monitoring On"

            '' Digital Input C
            DigitalInputs.cbDICSource.Items.Clear()
            DigitalInputs.cbDICSource.Items.AddRange(myDefinitions.Source1_2)
            DigitalInputs.cbDICSource.SelectedItem = "Not used"
            DigitalInputs.cbDICPolarity.SelectedItem = "Close to Activate"
            DigitalInputs.cbDICAction.Items.Clear()
            DigitalInputs.cbDICAction.Items.AddRange(myDefinitions.Warning5)
            DigitalInputs.cbDICAction.SelectedItem = "None"
            DigitalInputs.cbDICActiv.SelectedItem = "From Monitoring On"

            '' Digital Input D
            DigitalInputs.cbDIDSource.Items.Clear()
            DigitalInputs.cbDIDSource.Items.AddRange(myDefinitions.Source1_2)
            DigitalInputs.cbDIDSource.SelectedItem = "Not used"
            DigitalInputs.cbDIDPolarity.SelectedItem = "Close to Activate"
            DigitalInputs.cbDIDAction.Items.Clear()
            DigitalInputs.cbDIDAction.Items.AddRange(myDefinitions.Warning5)
            DigitalInputs.cbDIDAction.SelectedItem = "None"
            DigitalInputs.cbDIDActiv.SelectedItem = "From Monitoring On"

            '' Digital Input E
            DigitalInputs.cbDIESource.Items.Clear()
            DigitalInputs.cbDIESource.Items.AddRange(myDefinitions.Source1_2)
            DigitalInputs.cbDIESource.SelectedItem = "Not used"
            DigitalInputs.cbDIEPolarity.SelectedItem = "Close to Activate"
            DigitalInputs.cbDIEAction.Items.Clear()
            DigitalInputs.cbDIEAction.Items.AddRange(myDefinitions.Warning5)
            DigitalInputs.cbDIEAction.SelectedItem = "None"
            DigitalInputs.cbDIEActiv.SelectedItem = "From Monitoring On"

            '' Digital Input F, Temperature
            DigitalInputs.cbDI2FSource.Items.Clear()
            DigitalInputs.cbDI2FSource.Items.AddRange(myDefinitions.Source1_2)
            DigitalInputs.cbDI2FSource.SelectedItem = "Not used"

            '' Digital Input G, Level
            DigitalInputs.cbDI2GSource.Items.Clear()
            DigitalInputs.cbDI2GSource.Items.AddRange(myDefinitions.Source1_2)
            DigitalInputs.cbDI2GSource.SelectedItem = "Not used"

            '' Digital Input H, Pressure
            DigitalInputs.cbDI2HSource.Items.Clear()
            DigitalInputs.cbDI2HSource.Items.AddRange(myDefinitions.Source1_2)
            DigitalInputs.cbDI2HSource.SelectedItem = "Not used"

            '' Digital Input I, LOP
            DigitalInputs.cbDI2ISource.Items.Clear()
            DigitalInputs.cbDI2ISource.Items.AddRange(myDefinitions.Source1_2)
            DigitalInputs.cbDI2ISource.SelectedItem = "Not used"

            '' LOP resistive
            InputSensorCalib.cbLOPResistiveDISource.Items.Clear()
            ' The LOP resistive and engine temperature inputs on the sensor form follow the same
            ' pattern as inputs A to E: a cleared and refilled source list, a polarity, the
            ' Warning5 actions, and an activation.
            InputSensorCalib.cbLOPResistiveDISource.Items.AddRange(myDefinitions.Source1_2)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = "Not used"
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = "Close to Activate"
            InputSensorCalib.cbLOPResistiveDIAction.Items.Clear()
            InputSensorCalib.cbLOPResistiveDIAction.Items.AddRange(myDefinitions.Warning5)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = "None"
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = "From Monitoring On"

            'Eng Temp DI
            InputSensorCalib.cbEngineTempDISource.Items.Clear()
            InputSensorCalib.cbEngineTempDISource.Items.AddRange(myDefinitions.Source1_2)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = "Not used"
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = "Close to Activate"
            InputSensorCalib.cbEngineTempDIAction.Items.Clear()
            InputSensorCalib.cbEngineTempDIAction.Items.AddRange(myDefinitions.Warning5)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = "None"
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = "From Monitoring On"

            '' Digital Input F, Temperature
            InputSensorCalib.cbDIHSource.Items.Clear()
            InputSensorCalib.cbDIHSource.Items.AddRange(myDefinitions.Source1_2)
            InputSensorCalib.cbDIHSource.SelectedItem = "Not used"
            InputSensorCalib.cbDIHPolarity.SelectedItem = "Close to Activate"
            InputSensorCalib.cbDIHAction.Items.Clear()
            InputSensorCalib.cbDIHAction.Items.AddRange(myDefinitions.Warning5)
            InputSensorCalib.cbDIHAction.SelectedItem = "None"
            InputSensorCalib.cbDIHActiv.SelectedItem = "From Monitoring On"

            '' Digital Input G, Level
            InputSensorCalib.cbDIMSource.Items.Clear()
            ' cbDIMSource and cbDINSource get only a source list; the parameter-set branch below
            ' leaves both on Source1_2.
            InputSensorCalib.cbDIMSource.Items.AddRange(myDefinitions.Source1_2)
            InputSensorCalib.cbDIMSource.SelectedItem = "Not used"

            '' Digital Input H, Pressure
            InputSensorCalib.cbDINSource.Items.Clear()
            InputSensorCalib.cbDINSource.Items.AddRange(myDefinitions.Source1_2)
            InputSensorCalib.cbDINSource.SelectedItem = "Not used"

            '' Temp Sensor & LOP sensor
            InputSensorCalib.cbTempAction.Items.Clear()
            InputSensorCalib.cbTempAction.Items.AddRange(myDefinitions.Warning5)
            ' Index 0 picks the first Warning5 entry by position, whereas the digital input
            ' actions match "None" by text.
            InputSensorCalib.cbTempAction.SelectedIndex = 0

            ' SetOutputs receives the Output_Source1_22 table. It runs before the parameter-set
            ' branch, so nothing that branch changes is seen by this call.
            Call SetOutputs(Output_Source1_22)

            frmTimers.pMonitoring.Height = 476

            ' Replaces the earlier "1 Ph 2 Wire" choice: the list is rebuilt from AC_System_1_2
            ' and its first entry selected, which throws if that table is empty.
            frmGenerator.cbACSys.Items.Clear() 'gb 190
            frmGenerator.cbACSys.Items.AddRange(myDefinitions.AC_System_1_2)
            frmGenerator.cbACSys.SelectedItem = frmGenerator.cbACSys.Items(0)
            frmGenerator.pAltConfig.Height = 335
            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215)
            frmGenerator.pCM.Height = 139
            ' This reverses the earlier hiding of pEngCTcorrectn; as the later line, it decides
            ' the panel's final visibility.
            frmGenerator.pEngCTcorrectn.Visible = True
            frmGenerator.pCurrMon.Height = 254
            ' Final generator layout: pCurrMon 254 and pLoadMon 374, replacing the 315 and 201
            ' written earlier.
            frmGenerator.pLoadMon.Height = 374

            frmGenerator.cbDGPhaseRotAct.Items.Clear()
            frmGenerator.cbDGPhaseRotAct.Items.AddRange(myDefinitions.Warning5)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = 0

            ' Index 0 relies on cbLoadUnbalAction1 already holding items, since this function does
            ' not fill it.
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = 0

            '''OL delay min value 
            frmGenerator.udOLDelay.Minimum = 1

            'LOADUNBALANCE Readded
            frmGenerator.lbLoadUnbalAction.Visible = True
            ' The load unbalance labels and inputs are made visible together; the inputs were
            ' enabled and set to "Shutdown" earlier.
            frmGenerator.lbLoadUnbalTh.Visible = True
            frmGenerator.lbLoadUnbalDelay.Visible = True
            frmGenerator.lbLoadUnbalThUnit.Visible = True
            frmGenerator.lbLoadUnbalDelayUnit.Visible = True

            frmGenerator.cbLoadUnbalAction.Visible = True
            frmGenerator.udLoadUnbalTh.Visible = True
            frmGenerator.trLoadUnbalTh.Visible = True
            frmGenerator.udLoadUnbalDelay.Visible = True
            frmGenerator.trLoadUnbalDelay.Visible = True

            'CT location
            frmGenerator.cbCTLocation.Items.Clear()
            frmGenerator.cbCTLocation.Items.AddRange(myDefinitions.CT_Location)
            ' The CT location list is rebuilt from CT_Location, and "On Alt Output Cable" must be
            ' one of its entries for the selection to take.
            frmGenerator.cbCTLocation.SelectedItem = "On Alt Output Cable"

            'Enable Add Tabs
            '' Re-Add 3 Tabs in mains setting
            frmMains.tcMains.TabPages.Add(frmMains.tppMainsMon11) 'Tab name changes in GCMains 
            ' TabPages.Add appends each page to the end. The three mains pages therefore follow
            ' any pages still on tcMains, in the order tppMainsMon11, tpVoltMon, tpFreqMon, which
            ' differs from the order they were removed.
            frmMains.tcMains.TabPages.Add(frmMains.tpVoltMon)
            frmMains.tcMains.TabPages.Add(frmMains.tpFreqMon)

            'Enable mains Monitoring for 1200 R2
            frmMains.cbLoadSensingEn.Enabled = True

            frmMains.cbMainsSys11.Items.Clear()
            frmMains.cbMainsSys11.Items.AddRange(myDefinitions.AC_System_1_2)
            ' Items(0) selects the first AC_System_1_2 entry, replacing the "3 Ph 4 Wire" text
            ' chosen earlier.
            frmMains.cbMainsSys11.SelectedItem = frmMains.cbMainsSys11.Items(0)

            frmMains.lbMainsMonEn.Visible = True
            frmMains.chMainsMonEn.Visible = True
            ' The under-voltage, over-voltage, under-frequency and over-frequency enable boxes all
            ' start checked, on the pages that were just added back.
            frmMains.chUVEnable.Checked = True
            frmMains.chOVEnable.Checked = True
            frmMains.chUFEnable.Checked = True
            frmMains.chOFEnable.Checked = True

            ' pMaintenance12 is shown in place of pMaintenance, and the action combo is set to
            ' index 0, which needs its list filled already.
            frmMaintenance.pMaintenance12.Visible = True
            frmMaintenance.pMaintenance.Visible = False
            frmMaintenance.cbMnanceAction.SelectedIndex = 0
            frmEngine.cbLowBatAction.Items.Clear()
            ' The battery actions are cleared and refilled from Warning5, and index 0 is selected.
            ' This replaces the "Warning" text selections made earlier.
            frmEngine.cbLowBatAction.Items.AddRange(myDefinitions.Warning5)
            frmEngine.cbLowBatAction.SelectedIndex = 0
            frmEngine.cbHighBatAction.Items.Clear()
            frmEngine.cbHighBatAction.Items.AddRange(myDefinitions.Warning5)
            frmEngine.cbHighBatAction.SelectedIndex = 0
            frmEngine.cbCAAction.Items.Clear()
            ' The charge alternator action uses the Warning1 table, unlike the battery actions,
            ' which use Warning5.
            frmEngine.cbCAAction.Items.AddRange(myDefinitions.Warning1)
            frmEngine.cbCAAction.SelectedIndex = 0

            '' Temp sensor & LOP sensor
            '' engine MPU and overspeed  
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            ' pEgOvrSpeed moves to y 105, and pSpeedMon shrinks to 331, replacing the 350 set
            ' earlier.
            frmEngine.pSpeedMon.Height = 331
            frmEngine.cbEngineSpeed.Items.Clear()
            frmEngine.cbEngineSpeed.Items.AddRange(myDefinitions.Engine_Speed_Sense1_2)
            ' Index 1 selects the second Engine_Speed_Sense1_2 entry, so that table needs at least
            ' two entries or the function returns False.
            frmEngine.cbEngineSpeed.SelectedIndex = 1

            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True

            '' under speed
            frmEngine.lblUnderSpdAction.Visible = False
            frmEngine.cbUnderSpdAction.Visible = False

            ' The over-speed action keeps its earlier "Shutdown" selection, but its label and
            ' combo are disabled so the user cannot change it.
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.Enabled = False


            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Enabled = True


            'Remove Unused params in Preheat form
            frmEngine.pPreheat.Height = 162


            ' pGenPIDEco and pGovEngStrtStrtgy are repositioned, and their containers are resized,
            ' before pGen1 is shown in place of pGeneral.
            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            frmGovernor.pGenGains.Height = 393
            frmGovernor.pEngStrtStrtgy.Height = 228
            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 93)


            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False

            'Changing the output selection drop in Governor-> Electronic governor setting form

            frmGovernor.cbGovActApp.SelectedIndex = 1
            ' cbGovActApp's index 1 on the line above needs that combo to already hold at least
            ' two items; cbActDir1 mirrors the cbActDir setting made earlier.
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"

            'Start to add Only None in Governor
            frmGovernor.cbGovMode.Items.Clear()
            frmGovernor.cbGovMode.Items.AddRange(myDefinitions.Gov_Modes_1_2)
            ' Governor modes come from Gov_Modes_1_2, and the first entry is selected; Items(0)
            ' throws on an empty table.
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)
            'End to add Only None in Governor
            'changes for GC1000V2 as speed setpoint1 is removed from Go to GC200v2 changes
            frmGovernor.cbSetSpeedSel1.Items.Clear()
            frmGovernor.cbSetSpeedSel1.Items.AddRange(myDefinitions.Set_Point_Selection12)
            ' Index 0 picks the first Set_Point_Selection12 entry for the set-speed selection.
            frmGovernor.cbSetSpeedSel1.SelectedIndex = 0

            'Start GC1000V2 CHANGES
            ' Disabling Speed pick up in GC1200v2 and GC1000v2 changes
            If frmMain.Parameter_set = 183 Then 'GC1000
                frmMain.tsGovernor.Visible = False
                '' Digital Input A
                DigitalInputs.cbDIASource.Items.Clear()
                ' Clearing before AddRange matters here, because without it the Source1_8 entries
                ' would be appended after the Source1_2 entries filled above.
                DigitalInputs.cbDIASource.Items.AddRange(myDefinitions.Source1_8)
                DigitalInputs.cbDIASource.SelectedItem = "Not used"
                DigitalInputs.cbDIAPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDIAAction.Items.Clear()
                DigitalInputs.cbDIAAction.Items.AddRange(myDefinitions.Warning5)
                DigitalInputs.cbDIAAction.SelectedItem = "None"
                DigitalInputs.cbDIAActiv.SelectedItem = "From Monitoring On"

                '' Digital Input B
                DigitalInputs.cbDIBSource.Items.Clear()
                DigitalInputs.cbDIBSource.Items.AddRange(myDefinitions.Source1_8)
                DigitalInputs.cbDIBSource.SelectedItem = "Not used"
                DigitalInputs.cbDIBPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDIBAction.Items.Clear()
                DigitalInputs.cbDIBAction.Items.AddRange(myDefinitions.Warning5)
                DigitalInputs.cbDIBAction.SelectedItem = "None"
                DigitalInputs.cbDIBActiv.SelectedItem = "From Monitoring On"

                '' Digital Input C
                DigitalInputs.cbDICSource.Items.Clear()
                DigitalInputs.cbDICSource.Items.AddRange(myDefinitions.Source1_8)
                DigitalInputs.cbDICSource.SelectedItem = "Not used"
                DigitalInputs.cbDICPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDICAction.Items.Clear()
                DigitalInputs.cbDICAction.Items.AddRange(myDefinitions.Warning5)
                DigitalInputs.cbDICAction.SelectedItem = "None"
                DigitalInputs.cbDICActiv.SelectedItem = "From Monitoring On"

                '' Digital Input D
                DigitalInputs.cbDIDSource.Items.Clear()
                DigitalInputs.cbDIDSource.Items.AddRange(myDefinitions.Source1_8)
                DigitalInputs.cbDIDSource.SelectedItem = "Not used"
                DigitalInputs.cbDIDPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDIDAction.Items.Clear()
                DigitalInputs.cbDIDAction.Items.AddRange(myDefinitions.Warning5)
                DigitalInputs.cbDIDAction.SelectedItem = "None"
                DigitalInputs.cbDIDActiv.SelectedItem = "From Monitoring On"

                '' Digital Input E
                DigitalInputs.cbDIESource.Items.Clear()
                DigitalInputs.cbDIESource.Items.AddRange(myDefinitions.Source1_8)
                DigitalInputs.cbDIESource.SelectedItem = "Not used"
                DigitalInputs.cbDIEPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDIEAction.Items.Clear()
                DigitalInputs.cbDIEAction.Items.AddRange(myDefinitions.Warning5)
                DigitalInputs.cbDIEAction.SelectedItem = "None"
                DigitalInputs.cbDIEActiv.SelectedItem = "From Monitoring On"

                '' LOP resistive
                InputSensorCalib.cbLOPResistiveDISource.Items.Clear()
                InputSensorCalib.cbLOPResistiveDISource.Items.AddRange(myDefinitions.Source1_8)
                InputSensorCalib.cbLOPResistiveDISource.SelectedItem = "Not used"
                InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = "Close to Activate"
                InputSensorCalib.cbLOPResistiveDIAction.Items.Clear()
                InputSensorCalib.cbLOPResistiveDIAction.Items.AddRange(myDefinitions.Warning5)
                InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = "None"
                InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = "From Monitoring On"

                'Eng Temp DI
                InputSensorCalib.cbEngineTempDISource.Items.Clear()
                InputSensorCalib.cbEngineTempDISource.Items.AddRange(myDefinitions.Source1_8)
                InputSensorCalib.cbEngineTempDISource.SelectedItem = "Not used"
                InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = "Close to Activate"
                InputSensorCalib.cbEngineTempDIAction.Items.Clear()
                InputSensorCalib.cbEngineTempDIAction.Items.AddRange(myDefinitions.Warning5)
                InputSensorCalib.cbEngineTempDIAction.SelectedItem = "None"
                InputSensorCalib.cbEngineTempDIActivation.SelectedItem = "From Monitoring On"

                '' Digital Input F, Temperature
                InputSensorCalib.cbDIHSource.Items.Clear()
                ' cbDIHSource is the last list swapped in this branch; its action list is refilled
                ' from the same Warning5 table as before.
                InputSensorCalib.cbDIHSource.Items.AddRange(myDefinitions.Source1_8)
                InputSensorCalib.cbDIHSource.SelectedItem = "Not used"
                InputSensorCalib.cbDIHPolarity.SelectedItem = "Close to Activate"
                InputSensorCalib.cbDIHAction.Items.Clear()
                InputSensorCalib.cbDIHAction.Items.AddRange(myDefinitions.Warning5)
                InputSensorCalib.cbDIHAction.SelectedItem = "None"
                InputSensorCalib.cbDIHActiv.SelectedItem = "From Monitoring On"

            End If

            'convinience assignment of analog input
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = 0

            '' Temp Sensor & LOP sensor
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = 0

            ' Index 0 on the three analog source combos must come after their lists are filled.
            ' cbAnalogHwtSource got Sensor_Selection5 earlier, while the LOP and fuel level combos
            ' must already hold items.
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = 0

            ' Default names for inputs A to E; inputs F to H are named on the sensor form below.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            ' The engine temperature input's name box gets "Auxiliary Input G", continuing the A
            ' to H naming across the two forms.
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            'hides PIU timers in monitor timers
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            ' The timer pages are detached again, and the deep sleep enables and monitoring height
            ' repeat the values written earlier.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            frmTimers.pMonitoring.Height = 476
            ' p2xCrank is placed at y 123 and shown, and pCranking is sized to 195.
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            ' Each up-down value is written together with its same-named trackbar, using the same
            ' number; for example, udCrankTime and trCrankTime are both 5. A changed default has
            ' to be written to both.
            frmTimers.udCrankTime.Value = 5
            frmTimers.udCrankRest.Value = 5
            frmTimers.udStartDelay.Value = 3
            frmTimers.trCrankRest.Value = 5
            frmTimers.trCrankTime.Value = 5
            frmTimers.trStartDelay.Value = 3
            frmTimers.udMonOn.Value = 10
            ' The value 2 lies under the 300 maximum set earlier on udMainsTrans and trMainsTrans.
            frmTimers.udMainsTrans.Value = 2
            frmTimers.udGenTrans.Value = 3
            frmTimers.udWarmUpDelay.Value = 3
            frmTimers.udReturnDelay.Value = 5
            frmTimers.udCoolTime.Value = 5
            frmTimers.udFailStop.Value = 30
            frmTimers.udStopSol.Value = 1
            frmTimers.udTransTime.Value = 1
            frmTimers.udPowerSave.Value = 30
            frmTimers.udPageDisplay.Value = 3
            frmTimers.udDeepSleep.Value = 10
            frmTimers.trMonOn.Value = 10
            frmTimers.trMainsTrans.Value = 2
            frmTimers.trGenTrans.Value = 3
            frmTimers.trWarmUpDelay.Value = 3
            frmTimers.trReturnDelay.Value = 5
            frmTimers.trCoolTime.Value = 5
            frmTimers.trFailStop.Value = 30
            frmTimers.trStopSol.Value = 1
            frmTimers.trTransTime.Value = 1
            frmTimers.trPowerSave.Value = 30
            frmTimers.trPageDisplay.Value = 3
            frmTimers.trDeepSleep.Value = 10
            ' Removing a tab page does not remove its controls, so the eco timer defaults are
            ' still written while tpEcoGenTimers is off the tab control.
            frmTimers.udEcoMonOn.Value = 10
            frmTimers.udEcoStopHold.Value = 1
            frmTimers.udEcoStopFail.Value = 30
            frmTimers.udEcoDeepSleep.Value = 10
            frmTimers.udEcoPowerSave.Value = 30
            frmTimers.udEcoChangeOver.Value = 3
            frmTimers.trEcoMonOn.Value = 10
            frmTimers.trEcoStopHold.Value = 1
            frmTimers.trEcoStopFail.Value = 30
            frmTimers.trEcoDeepSleep.Value = 10
            frmTimers.trEcoPowerSave.Value = 30
            frmTimers.trEcoChangeOver.Value = 3
            ' The aviation start and stop defaults of 18 and 6 are mirrored on their trackbars a
            ' few lines down.
            frmTimers.udAviatnStart.Value = 18
            frmTimers.udAviatnStop.Value = 6

            frmTimers.udBTSlowTimer.Value = 5
            frmTimers.udBTSlowTimer.Value = 5
            frmTimers.trAviatnStart.Value = 18
            frmTimers.trAviatnStop.Value = 6
            frmTimers.trBTSlowTimer.Value = 5
            frmTimers.trBTSlowTimer.Value = 5

            ' Reached only when every step above has run without throwing.
            Return True
        Catch ex As Exception
            ' Returns False without reporting the exception. Steps that ran before the failing one
            ' are not undone, so the forms can be left partly configured.
            Return False
        End Try
    End Function
#End Region

End Module
