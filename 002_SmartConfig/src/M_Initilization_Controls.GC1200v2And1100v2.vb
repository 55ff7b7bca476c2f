' Puts the configuration forms into their default state for the GC1200v2And1100v2 setup. It
' removes tab pages that do not apply, reloads combo-box option lists from shared arrays such as
' Source1_2, Warning5 and Output_Source1_22, and writes default selections, numbers, texts and
' check states across frmModule, DigitalInputs, InputSensorCalib, frmTimers, frmGenerator,
' frmMains, frmEngine, frmMaintenance, frmGovernor and frmOutputs. Everything happens in one
' function that runs from top to bottom with no loops, so the order of steps decides the result.
' Several controls get one value or layout in an early section and a different one further down,
' and the later assignment is the one that stays. A branch on frmMain.Parameter_set reloads some
' digital-input source lists from Source1_8 instead of Source1_2. The whole run sits in one Try
' block, so the Boolean result tells the caller whether every step finished.
Partial Module M_Initilization_Controls

    ''' <summary>
    ''' Returns True only after the last assignment has run. Any exception ends the run and returns
    ''' False, such as Items(0) or SelectedIndex 0 on an empty list, or a default outside a
    ''' NumericUpDown's or TrackBar's Minimum–Maximum range. Steps already done stay in place and
    ''' the remaining ones are skipped.
    ''' </summary>
    Public Function InitilizeControlsGC1200v2And1100v2() As Boolean
        Try
            ' Called before everything else, so the explicit tab removals and additions below act
            ' on whatever tab state it leaves behind.
            NewTabPagesToBeHidden()
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()


            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~ frmModule ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~

            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~ General Tab ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            ' Together with the cyclic-mode page removed just above, these pages are taken out of
            ' tcMod and are not added back anywhere in this function.
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            ' Selects whatever entry is first in the list loaded at this moment. The list is later
            ' replaced with Power_On_Modes_1_2 and its first entry is chosen again, so this
            ' selection does not survive a complete run.
            frmModule.cbPowerOnMode.SelectedItem = frmModule.cbPowerOnMode.Items(0)

            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True

            frmModule.mtEngNo.Enabled = True

            frmModule.cbParityBit.SelectedItem = "None"

            ' This location and the height on the next line are replaced later by (0, 83) and 216.
            ' They only remain if an exception stops the run between the two points.
            frmModule.pModGen.Location = New System.Drawing.Point(210, 265)
            frmModule.pGeneral.Height = 222
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False


            ' The deep-sleep label and check box are shown and enabled here and again in the later
            ' frmModule section; the box itself starts unchecked.
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True

            frmModule.tbProfileId.Text = "profile 1"
            ' The sample text has twelve characters, matching the twelve positions of the mask set
            ' a few lines below. With PromptChar set to '#', any position left empty is displayed
            ' as '#'.
            frmModule.mtEngNo.Text = "#ABC123DE456"
            frmModule.mtServerPh.Text = "0000000000"
            frmModule.mtDealerPh.Text = "0000000000"
            frmModule.mtOwnerPh.Text = "0000000000"
            frmModule.udMBSlave.Text = "2"
            frmModule.cbMBBaudrate.SelectedItem = "9600"

            frmModule.mtEngNo.Mask = "AAAAAAAAAAAA"
            frmModule.mtEngNo.PromptChar = "#"c

            frmModule.cbLanguage.SelectedItem = "English"
            frmModule.chPowerOnLampTest.Checked = True

            frmModule.chDeepSleepEn.Checked = False

            ' Hides the ...Int boxes that sit alongside the three phone fields filled above; the
            ' contents of those boxes are not touched.
            frmModule.mtServerPhInt.Visible = False
            frmModule.mtDealerPhInt.Visible = False
            frmModule.mtOwnerPhInt.Visible = False
            frmModule.mtServerPhInt.Visible = False
            frmModule.mtDealerPhInt.Visible = False
            frmModule.mtOwnerPhInt.Visible = False
            frmModule.chPowerSaveMode.Checked = True

            ' The "None" chosen here is chosen again after the item list is rebuilt from
            ' Communication_Mode further down.
            frmModule.cbCommMode.SelectedItem = "None"
            frmModule.cbCommMode.Enabled = True

            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~ DigitalInputs ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~ InputSensorCalib ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~

            InputSensorCalib.cbAnalogHwtSource.Items.Clear()
            ' Its first entry is selected only near the end of the function, after the other
            ' analog source combos have been handled.
            InputSensorCalib.cbAnalogHwtSource.Items.AddRange(Sensor_Selection5)

            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)

            ' Each analog-sensor block pairs an action with a threshold, for example a low
            ' threshold of 2 and a temperature threshold of 110. These numbers must lie inside the
            ' ranges the form gives each NumericUpDown, or the assignment throws and the function
            ' returns False.
            InputSensorCalib.cbLowAction.SelectedItem = "Shutdown"
            InputSensorCalib.udLowThres.Value = 2
            InputSensorCalib.chOilAlarm.Checked = True

            ' This "Shutdown" is overwritten further down, where cbTempAction is rebuilt from
            ' Warning5 and its first entry is taken instead.
            InputSensorCalib.cbTempAction.SelectedItem = "Shutdown"
            InputSensorCalib.udTempThres.Value = 110
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Checked = True

            InputSensorCalib.cbFuelAction.SelectedItem = "Shutdown"
            InputSensorCalib.udFuelShutThresh.Value = 10
            InputSensorCalib.udFuelCap.Value = 100
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            InputSensorCalib.udFuelTheftTh.Value = 50
            ' With the threshold of 50 set just above, the screen reads a fuel-theft threshold of
            ' 50 in "% / hour".
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            InputSensorCalib.cbRadAction.SelectedItem = "Shutdown"


            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~ frmTimers ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~

            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            ' The udEco and trEco timer controls still receive values at the end of the function
            ' even though this page is removed.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)

            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True

            ' The same height is written again in the later section, so either assignment alone
            ' gives the same layout.
            frmTimers.pMonitoring.Height = 476

            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~ frmGenerator ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~

            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            ' The panel heights set below, pCurrMon 315, pLoadMon 201 and pAltConfig 297, are all
            ' replaced later by 254, 374 and 335.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            frmGenerator.pCurrMon.Height = 315

            frmGenerator.pLoadMon.Height = 201
            ' Checking this radio button clears any other auto-check radio button in the same
            ' container, so only the Yes choice stays selected.
            frmGenerator.rbAltFitYes.Checked = True
            frmGenerator.cbPoles.SelectedItem = "4"
            frmGenerator.cbEcoPoles.SelectedItem = "4"
            ' "1 Ph 2 Wire" is picked from the current list. The list is later replaced by
            ' AC_System_1_2 and its first entry is taken instead.
            frmGenerator.cbACSys.SelectedItem = "1 Ph 2 Wire"
            frmGenerator.pEngCTcorrectn.Visible = False
            frmGenerator.cbDGPhaseSeq.SelectedItem = "Clockwise"
            frmGenerator.cbDGPhaseRotAct.SelectedItem = "None"

            '            GeneratorOC Begin

            frmGenerator.cbLoadUnbalAction.Enabled = True
            ' The load-unbalance controls are enabled here and again at the start of the block
            ' below, where the action combo gets its "Shutdown" selection.
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True
            ' The over-current defaults are CT primary 200, full-load rating 100, threshold 120
            ' and delay 5. udFLRate and its track bar are disabled further down; they keep the 100
            ' but the user can no longer change it.
            frmGenerator.udCTPri.Value = 200
            frmGenerator.udFLRate.Value = 100
            frmGenerator.udOCTh.Value = 120
            frmGenerator.udOCDelay.Value = 5
            frmGenerator.cbOCAction.SelectedItem = "Shutdown"
            frmGenerator.udOCTh.Enabled = True

            frmGenerator.udOCDelay.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True

            '            GeneratorOC End

            '            GeneratorLU Begin

            frmGenerator.cbLoadUnbalAction.SelectedItem = "Shutdown"
            ' Repeats the enabling done a few lines above for the same four load-unbalance
            ' controls.
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True
            ' The overload defaults are generator rating 10, load threshold 110 and delay 30. When
            ' udOLDelay.Minimum is later raised to 1, the 30 stays unchanged because it is already
            ' above that minimum.
            frmGenerator.udGenRate.Value = 10
            frmGenerator.udLoadMonTh.Value = 110
            frmGenerator.udOLDelay.Value = 30
            frmGenerator.cbOLAction.SelectedItem = "Shutdown"

            frmGenerator.udLoadMonTh.Enabled = True
            frmGenerator.udOLDelay.Enabled = True
            frmGenerator.trLoadMonTh.Enabled = True
            frmGenerator.trOLDelay.Enabled = True

            ' Disabling comes after the value of 100 was written, so the default is kept while
            ' editing is blocked.
            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False

            '            GeneratorLU End

            frmGenerator.pAltConfig.Height = 297


            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~ frmMains ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            'FrmMains R1
            frmMains.chMainsMonEn.Checked = True
            ' cbMainsSys keeps "3 Ph 4 Wire" for the whole run. cbMainsSys11 is later reloaded
            ' from AC_System_1_2 and its first entry replaces this choice.
            frmMains.cbMainsSys.SelectedItem = "3 Ph 4 Wire"
            frmMains.cbMainsSys11.SelectedItem = "3 Ph 4 Wire"
            frmMains.cbMainsPhaseSeq.SelectedItem = "Clockwise"
            frmMains.cbMainsPhaseRotAct.SelectedItem = "None"
            ' tppMainsMon is removed and never added back in this function. The three pages
            ' removed below are appended again later, which also places them at the end of the tab
            ' strip.
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            'FrmMains R2
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon11)
            ' Load sensing is disabled here and enabled again when these pages are re-added
            ' further down.
            frmMains.tcMains.TabPages.Remove(frmMains.tpFreqMon)
            frmMains.tcMains.TabPages.Remove(frmMains.tpVoltMon)
            frmMains.cbLoadSensingEn.Enabled = False
            frmMains.pMainsMon11.Height = 215
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~ frmEngine ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~

            frmEngine.pSpeedMon.Height = 350

            ' The pSpeedMon height of 350 set above is replaced later by 331, when pEgOvrSpeed is
            ' also moved.
            frmEngine.lblWpointFreq.Enabled = True

            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.udTeeth.Enabled = True
            frmEngine.udWpointFreq.Enabled = True

            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            ' These "Warning" picks, and the "None" for cbCAAction, are overwritten later. There
            ' the lists are rebuilt from Warning5 and Warning1 and index 0 is chosen.
            frmEngine.cbLowBatAction.SelectedItem = "Warning"
            frmEngine.cbHighBatAction.SelectedItem = "Warning"
            frmEngine.cbBattCharg.Checked = False
            frmEngine.cbCAAction.SelectedItem = "None"

            ' Minimum is set before Maximum. If a control's current value is above 500, raising or
            ' lowering these limits makes the control pull its value back to 500.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            ' This height is replaced later by 162.
            frmEngine.pPreheat.Height = 232
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~ Maintenance ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~

            frmMaintenance.cbAirAction.SelectedItem = "Notification"
            ' pMaintenance12 is hidden and pMaintenance shown here; the later section swaps them
            ' back the other way.
            frmMaintenance.cbFuelAction.SelectedItem = "Notification"
            frmMaintenance.cbOilAction.SelectedItem = "Notification"
            frmMaintenance.pMaintenance12.Visible = False
            frmMaintenance.pMaintenance.Visible = True

            ' The due date comes from the clock at run time. It always lands exactly 90 days after
            ' the moment this line runs, time of day included, while the hours default is a fixed
            ' 250.
            frmMaintenance.dpMnanceSerDueDate.Value = Date.Now.AddDays(90)
            frmMaintenance.udMnanceHrsValue.Value = 250
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~ frmGovernor ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~

            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            ' These three governor pages are removed and not re-added. The later governor section
            ' works through pGen1, pGenPIDEco and pGovEngStrtStrtgy instead.
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)

            ' cbActDir gets "Anti clockwise" here. The later section gives cbActDir1 the same text
            ' and shows pGen1 while hiding pGeneral.
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"

            ' Hides the eco variable-speed, step-up rate, step-down rate and eco set-speed
            ' controls: each label, up-down, unit label and track bar, plus the cbSetSpeedSel
            ' selector. The later section loads cbSetSpeedSel1 instead.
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

            ' Rebuilds the list from Communication_Mode, selects "None", then drops "GSM".
            ' ComboBox.Items.Remove does nothing when the item is absent, so the last step is
            ' harmless if the array holds no "GSM".
            frmModule.cbCommMode.Items.Clear()
            frmModule.cbCommMode.Items.AddRange(Communication_Mode)
            frmModule.cbCommMode.SelectedItem = "None"
            frmModule.cbCommMode.Items.Remove("GSM")
            ' Modbus slave and baud rate were filled with 2 and 9600 above; disabling them keeps
            ' those defaults but blocks editing.
            frmModule.udMBSlave.Enabled = False
            frmModule.cbMBBaudrate.Enabled = False
            ' This final position and height replace the (210, 265) and 222 set in the first
            ' frmModule section.
            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.pGeneral.Height = 216
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True


            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~ NEw Values for the Controls ~~~~~~~~~~~~~~~~~~~~
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            'For GC1200R1 - GC1100R2
            frmModule.cbPowerOnMode.Items.Clear()
            ' Items(0) throws if Power_On_Modes_1_2 is empty, which would end the run with False.
            frmModule.cbPowerOnMode.Items.AddRange(Power_On_Modes_1_2)
            frmModule.cbPowerOnMode.SelectedItem = frmModule.cbPowerOnMode.Items(0)

            ' These four combos are not reloaded here. SelectedIndex 0 depends on their lists
            ' already holding at least one entry; an empty list throws and the function returns
            ' False.
            frmModule.cbShedOccur1.SelectedIndex = 0
            frmModule.cbSchedulerWeekDay1.SelectedIndex = 0
            frmModule.cbShedOccur2.SelectedIndex = 0
            frmModule.cbSchedulerWeekDay2.SelectedIndex = 0


            ' Digital inputs A to E each follow the same steps. The source list comes from
            ' Source1_2 with "Not used", polarity is "Close to Activate", the action list comes
            ' from Warning5 with "None", and activation is "From Monitoring On". The polarity and
            ' activation lists are not rebuilt here.
            DigitalInputs.cbDIASource.Items.Clear()
            DigitalInputs.cbDIASource.Items.AddRange(Source1_2)
            DigitalInputs.cbDIASource.SelectedItem = "Not used"

            DigitalInputs.cbDIAPolarity.SelectedItem = "Close to Activate"
            DigitalInputs.cbDIAAction.Items.Clear()
            DigitalInputs.cbDIAAction.Items.AddRange(Warning5)
            DigitalInputs.cbDIAAction.SelectedItem = "None"
            'Digital input A 32bit
            DigitalInputs.cbDIAActiv.SelectedItem = "From Monitoring On"

            DigitalInputs.cbDIBSource.Items.Clear()
            DigitalInputs.cbDIBSource.Items.AddRange(Source1_2)
            DigitalInputs.cbDIBSource.SelectedItem = "Not used"
            DigitalInputs.cbDIBPolarity.SelectedItem = "Close to Activate"
            DigitalInputs.cbDIBAction.Items.Clear()
            DigitalInputs.cbDIBAction.Items.AddRange(Warning5)
            DigitalInputs.cbDIBAction.SelectedItem = "None"
            'Digital Input B 32 bit
            DigitalInputs.cbDIBActiv.SelectedItem = "From Monitoring On"

            DigitalInputs.cbDICSource.Items.Clear()
            DigitalInputs.cbDICSource.Items.AddRange(Source1_2)
            DigitalInputs.cbDICSource.SelectedItem = "Not used"
            DigitalInputs.cbDICPolarity.SelectedItem = "Close to Activate"
            DigitalInputs.cbDICAction.Items.Clear()
            DigitalInputs.cbDICAction.Items.AddRange(Warning5)
            DigitalInputs.cbDICAction.SelectedItem = "None"
            'Digital Input C 32 bit
            DigitalInputs.cbDICActiv.SelectedItem = "From Monitoring On"

            DigitalInputs.cbDIDSource.Items.Clear()
            DigitalInputs.cbDIDSource.Items.AddRange(Source1_2)
            DigitalInputs.cbDIDSource.SelectedItem = "Not used"
            DigitalInputs.cbDIDPolarity.SelectedItem = "Close to Activate"
            DigitalInputs.cbDIDAction.Items.Clear()
            DigitalInputs.cbDIDAction.Items.AddRange(Warning5)
            DigitalInputs.cbDIDAction.SelectedItem = "None"
            'Digital Input D 32 bit
            DigitalInputs.cbDIDActiv.SelectedItem = "From Monitoring On"

            DigitalInputs.cbDIESource.Items.Clear()
            DigitalInputs.cbDIESource.Items.AddRange(Source1_2)
            DigitalInputs.cbDIESource.SelectedItem = "Not used"
            DigitalInputs.cbDIEPolarity.SelectedItem = "Close to Activate"
            DigitalInputs.cbDIEAction.Items.Clear()
            DigitalInputs.cbDIEAction.Items.AddRange(Warning5)
            DigitalInputs.cbDIEAction.SelectedItem = "None"
            'Digital Input E 32 bit r2
            DigitalInputs.cbDIEActiv.SelectedItem = "From Monitoring On"

            'Digital Input F 32 bit r2
            DigitalInputs.cbDI2FSource.Items.Clear()
            DigitalInputs.cbDI2FSource.Items.AddRange(Source1_2)
            DigitalInputs.cbDI2FSource.SelectedItem = "Not used"

            'Digital Input G 32 bit r2
            DigitalInputs.cbDI2GSource.Items.Clear()
            DigitalInputs.cbDI2GSource.Items.AddRange(Source1_2)
            DigitalInputs.cbDI2GSource.SelectedItem = "Not used"

            'Digital Input H 32 bit r2
            DigitalInputs.cbDI2HSource.Items.Clear()
            DigitalInputs.cbDI2HSource.Items.AddRange(Source1_2)
            DigitalInputs.cbDI2HSource.SelectedItem = "Not used"

            DigitalInputs.cbDI2ISource.Items.Clear()
            DigitalInputs.cbDI2ISource.Items.AddRange(Source1_2)
            DigitalInputs.cbDI2ISource.SelectedItem = "Not used"


            ' The LOP-resistive and engine-temperature inputs and cbDIH on InputSensorCalib follow
            ' the same pattern as digital inputs A to E.
            InputSensorCalib.cbLOPResistiveDISource.Items.Clear()
            InputSensorCalib.cbLOPResistiveDISource.Items.AddRange(Source1_2)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = "Not used"
            'LOP as digital input
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = "Close to Activate"
            InputSensorCalib.cbLOPResistiveDIAction.Items.Clear()
            InputSensorCalib.cbLOPResistiveDIAction.Items.AddRange(Warning5)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = "None"
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = "From Monitoring On"
            InputSensorCalib.cbEngineTempDISource.Items.Clear()
            InputSensorCalib.cbEngineTempDISource.Items.AddRange(Source1_2)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = "Not used"
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = "Close to Activate"
            InputSensorCalib.cbEngineTempDIAction.Items.Clear()
            InputSensorCalib.cbEngineTempDIAction.Items.AddRange(Warning5)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = "None"
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = "From Monitoring On"
            InputSensorCalib.cbDIHSource.Items.Clear()
            InputSensorCalib.cbDIHSource.Items.AddRange(Source1_2)
            InputSensorCalib.cbDIHSource.SelectedItem = "Not used"
            InputSensorCalib.cbDIHPolarity.SelectedItem = "Close to Activate"
            InputSensorCalib.cbDIHAction.Items.Clear()
            InputSensorCalib.cbDIHAction.Items.AddRange(Warning5)
            InputSensorCalib.cbDIHAction.SelectedItem = "None"
            InputSensorCalib.cbDIHActiv.SelectedItem = "From Monitoring On"

            ' cbDIMSource and cbDINSource receive only a source list. They are not reloaded in the
            ' Parameter_set branch, so they always keep Source1_2.
            InputSensorCalib.cbDIMSource.Items.Clear()
            InputSensorCalib.cbDIMSource.Items.AddRange(Source1_2)
            InputSensorCalib.cbDIMSource.SelectedItem = "Not used"
            InputSensorCalib.cbDINSource.Items.Clear()
            InputSensorCalib.cbDINSource.Items.AddRange(Source1_2)
            InputSensorCalib.cbDINSource.SelectedItem = "Not used"

            ' Rebuilding from Warning5 and taking index 0 replaces the earlier "Shutdown", so the
            ' temperature action default is whatever Warning5 lists first.
            InputSensorCalib.cbTempAction.Items.Clear()
            InputSensorCalib.cbTempAction.Items.AddRange(Warning5)
            InputSensorCalib.cbTempAction.SelectedIndex = 0


            ' Every digital-output source combo, A to G plus the two Pfc outputs, nine in all, is
            ' loaded from Output_Source1_22 and set to its first entry.
            frmOutputs.cbDOASource.Items.Clear()
            frmOutputs.cbDOASource.Items.AddRange(Output_Source1_22)
            frmOutputs.cbDOASource.SelectedIndex = 0

            frmOutputs.cbDOBSource.Items.Clear()
            frmOutputs.cbDOBSource.Items.AddRange(Output_Source1_22)
            frmOutputs.cbDOBSource.SelectedIndex = 0

            frmOutputs.cbDOCSource.Items.Clear()
            frmOutputs.cbDOCSource.Items.AddRange(Output_Source1_22)
            frmOutputs.cbDOCSource.SelectedIndex = 0

            frmOutputs.cbDODSource.Items.Clear()
            frmOutputs.cbDODSource.Items.AddRange(Output_Source1_22)
            frmOutputs.cbDODSource.SelectedIndex = 0

            frmOutputs.cbDOESource.Items.Clear()
            frmOutputs.cbDOESource.Items.AddRange(Output_Source1_22)
            frmOutputs.cbDOESource.SelectedIndex = 0

            '        GC1200 R2 Edits Begin

            frmOutputs.cbDOFSource.Items.Clear()
            frmOutputs.cbDOFSource.Items.AddRange(Output_Source1_22)
            frmOutputs.cbDOFSource.SelectedIndex = 0

            frmOutputs.cbDOGSource.Items.Clear()
            frmOutputs.cbDOGSource.Items.AddRange(Output_Source1_22)
            frmOutputs.cbDOGSource.SelectedIndex = 0

            frmOutputs.cbDOPfcASource.Items.Clear()
            frmOutputs.cbDOPfcASource.Items.AddRange(Output_Source1_22)
            frmOutputs.cbDOPfcASource.SelectedIndex = 0


            frmOutputs.cbDOPfcBSource.Items.Clear()
            frmOutputs.cbDOPfcBSource.Items.AddRange(Output_Source1_22)
            frmOutputs.cbDOPfcBSource.SelectedIndex = 0

            '        GC1200 R2 Edits End
            frmTimers.pMonitoring.Height = 476

            ' The first entry of AC_System_1_2 replaces the "1 Ph 2 Wire" chosen in the earlier
            ' generator section.
            frmGenerator.cbACSys.Items.Clear()
            frmGenerator.cbACSys.Items.AddRange(AC_System_1_2)
            frmGenerator.cbACSys.SelectedItem = frmGenerator.cbACSys.Items(0)

            ' This is the final generator layout. pAltConfig 335 replaces 297, pCurrMon 254 and
            ' pLoadMon 374 replace 315 and 201, and pEngCTcorrectn, hidden earlier, is shown.
            frmGenerator.pAltConfig.Height = 335

            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215)
            frmGenerator.pCM.Height = 139
            frmGenerator.pEngCTcorrectn.Visible = True
            frmGenerator.pCurrMon.Height = 254
            frmGenerator.pLoadMon.Height = 374

            ' The first Warning5 entry replaces the "None" selected for phase-rotation action
            ' earlier.
            frmGenerator.cbDGPhaseRotAct.Items.Clear()
            frmGenerator.cbDGPhaseRotAct.Items.AddRange(Warning5)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = 0

            frmGenerator.cbLoadUnbalAction1.SelectedIndex = 0
            ' With the value already at 30 this changes nothing now. A value below 1 would be
            ' raised to 1 by the NumericUpDown.
            frmGenerator.udOLDelay.Minimum = 1
            'added label in the module generator tab
            frmGenerator.lbLoadUnbalAction.Visible = True
            ' Makes visible the load-unbalance labels and controls that were enabled earlier in
            ' the function.
            frmGenerator.lbLoadUnbalTh.Visible = True
            frmGenerator.lbLoadUnbalDelay.Visible = True
            frmGenerator.lbLoadUnbalThUnit.Visible = True
            frmGenerator.lbLoadUnbalDelayUnit.Visible = True
            frmGenerator.cbLoadUnbalAction.Visible = True
            frmGenerator.udLoadUnbalTh.Visible = True
            frmGenerator.trLoadUnbalTh.Visible = True
            frmGenerator.udLoadUnbalDelay.Visible = True
            frmGenerator.trLoadUnbalDelay.Visible = True

            '            Message Under CT Location as per the OC configuration
            frmGenerator.cbCTLocation.Items.Clear()
            ' The list is cleared before AddRange, so repeated runs do not stack duplicate
            ' CT_Location entries.
            frmGenerator.cbCTLocation.Items.AddRange(CT_Location)
            'Added for the generator tab factory default value
            frmGenerator.cbCTLocation.SelectedItem = "On Alt Output Cable"

            ' TabPages.Add appends, so these three pages return in the order tppMainsMon11,
            ' tpVoltMon, tpFreqMon, after any pages still in tcMains.
            frmMains.tcMains.TabPages.Add(frmMains.tppMainsMon11)
            frmMains.tcMains.TabPages.Add(frmMains.tpVoltMon)
            frmMains.tcMains.TabPages.Add(frmMains.tpFreqMon)
            frmMains.cbLoadSensingEn.Enabled = True
            ' The mains system list uses the same AC_System_1_2 array as the generator, and its
            ' first entry replaces the earlier "3 Ph 4 Wire".
            frmMains.cbMainsSys11.Items.Clear()
            frmMains.cbMainsSys11.Items.AddRange(AC_System_1_2)
            frmMains.cbMainsSys11.SelectedItem = frmMains.cbMainsSys11.Items(0)
            frmMains.lbMainsMonEn.Visible = True
            frmMains.chMainsMonEn.Visible = True

            ' All four mains voltage and frequency protections start switched on.
            frmMains.chUVEnable.Checked = True
            frmMains.chOVEnable.Checked = True
            frmMains.chUFEnable.Checked = True
            frmMains.chOFEnable.Checked = True

            ' Reverses the panel visibility set in the earlier maintenance section, leaving
            ' pMaintenance12 as the visible panel.
            frmMaintenance.pMaintenance12.Visible = True
            frmMaintenance.pMaintenance.Visible = False
            frmMaintenance.cbMnanceAction.SelectedIndex = 0

            ' Both battery action lists come from Warning5 and take their first entry, replacing
            ' the "Warning" chosen earlier.
            frmEngine.cbLowBatAction.Items.Clear()
            frmEngine.cbLowBatAction.Items.AddRange(Warning5)
            frmEngine.cbLowBatAction.SelectedIndex = 0

            frmEngine.cbHighBatAction.Items.Clear()
            frmEngine.cbHighBatAction.Items.AddRange(Warning5)
            frmEngine.cbHighBatAction.SelectedIndex = 0

            ' cbCAAction is the only action list here loaded from Warning1 rather than Warning5.
            frmEngine.cbCAAction.Items.Clear()
            frmEngine.cbCAAction.Items.AddRange(Warning1)
            frmEngine.cbCAAction.SelectedIndex = 0

            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pSpeedMon.Height = 331

            frmEngine.cbEngineSpeed.Items.Clear()
            frmEngine.cbEngineSpeed.Items.AddRange(Engine_Speed_Sense1_2)
            ' Index 1 is the second entry, so Engine_Speed_Sense1_2 must hold at least two items
            ' or the run ends with False.
            frmEngine.cbEngineSpeed.SelectedIndex = 1


            ' For under-speed, chUSShut is shown and the action combo is hidden; enabling that
            ' combo a few lines down has no visible effect while it is hidden. The over-speed
            ' action keeps its "Shutdown" selection but is disabled.
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            frmEngine.lblUnderSpdAction.Visible = False
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162

            ' These positions and heights lay out the pGen1 panel that the next lines show in
            ' place of pGeneral.
            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            frmGovernor.pGenGains.Height = 393
            frmGovernor.pEngStrtStrtgy.Height = 228
            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 93)

            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False

            ' Index 1 requires at least two entries in cbGovActApp's existing list, which is not
            ' reloaded here.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"

            frmGovernor.cbGovMode.Items.Clear()
            frmGovernor.cbGovMode.Items.AddRange(Gov_Modes_1_2)
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)


            ' The first Set_Point_Selection12 entry is selected on cbSetSpeedSel1, the selector
            ' that replaces the hidden cbSetSpeedSel.
            frmGovernor.cbSetSpeedSel1.Items.Clear()
            frmGovernor.cbSetSpeedSel1.Items.AddRange(Set_Point_Selection12)
            frmGovernor.cbSetSpeedSel1.SelectedIndex = 0


            ' GC-1200/1100 Release 1.4 Support
            If frmMain.Parameter_set = 182 Or frmMain.Parameter_set = 19 Then
                frmMain.tsGovernor.Visible = False

                ' Clearing before AddRange stops Source1_2 and Source1_8 entries from ending up
                ' together in one list. The polarity, action and activation lines repeat the
                ' values already set above.
                DigitalInputs.cbDIASource.Items.Clear()
                DigitalInputs.cbDIASource.Items.AddRange(Source1_8)
                DigitalInputs.cbDIASource.SelectedItem = "Not used"

                DigitalInputs.cbDIAPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDIAAction.Items.Clear()
                DigitalInputs.cbDIAAction.Items.AddRange(Warning5)
                DigitalInputs.cbDIAAction.SelectedItem = "None"
                'Digital input A 32bit
                DigitalInputs.cbDIAActiv.SelectedItem = "From Monitoring On"

                DigitalInputs.cbDIBSource.Items.Clear()
                DigitalInputs.cbDIBSource.Items.AddRange(Source1_8)
                DigitalInputs.cbDIBSource.SelectedItem = "Not used"
                DigitalInputs.cbDIBPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDIBAction.Items.Clear()
                DigitalInputs.cbDIBAction.Items.AddRange(Warning5)
                DigitalInputs.cbDIBAction.SelectedItem = "None"
                'Digital Input B 32 bit
                DigitalInputs.cbDIBActiv.SelectedItem = "From Monitoring On"

                DigitalInputs.cbDICSource.Items.Clear()
                DigitalInputs.cbDICSource.Items.AddRange(Source1_8)
                DigitalInputs.cbDICSource.SelectedItem = "Not used"
                DigitalInputs.cbDICPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDICAction.Items.Clear()
                DigitalInputs.cbDICAction.Items.AddRange(Warning5)
                DigitalInputs.cbDICAction.SelectedItem = "None"
                'Digital Input C 32 bit
                DigitalInputs.cbDICActiv.SelectedItem = "From Monitoring On"

                DigitalInputs.cbDIDSource.Items.Clear()
                DigitalInputs.cbDIDSource.Items.AddRange(Source1_8)
                DigitalInputs.cbDIDSource.SelectedItem = "Not used"
                DigitalInputs.cbDIDPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDIDAction.Items.Clear()
                DigitalInputs.cbDIDAction.Items.AddRange(Warning5)
                DigitalInputs.cbDIDAction.SelectedItem = "None"
                'Digital Input D 32 bit
                DigitalInputs.cbDIDActiv.SelectedItem = "From Monitoring On"

                DigitalInputs.cbDIESource.Items.Clear()
                DigitalInputs.cbDIESource.Items.AddRange(Source1_8)
                DigitalInputs.cbDIESource.SelectedItem = "Not used"
                DigitalInputs.cbDIEPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDIEAction.Items.Clear()
                DigitalInputs.cbDIEAction.Items.AddRange(Warning5)
                DigitalInputs.cbDIEAction.SelectedItem = "None"
                'Digital Input E 32 bit r2
                DigitalInputs.cbDIEActiv.SelectedItem = "From Monitoring On"

                InputSensorCalib.cbLOPResistiveDISource.Items.Clear()
                InputSensorCalib.cbLOPResistiveDISource.Items.AddRange(Source1_8)
                InputSensorCalib.cbLOPResistiveDISource.SelectedItem = "Not used"
                'LOP as digital input
                InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = "Close to Activate"
                InputSensorCalib.cbLOPResistiveDIAction.Items.Clear()
                InputSensorCalib.cbLOPResistiveDIAction.Items.AddRange(Warning5)
                InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = "None"
                InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = "From Monitoring On"
                InputSensorCalib.cbEngineTempDISource.Items.Clear()
                InputSensorCalib.cbEngineTempDISource.Items.AddRange(Source1_8)
                InputSensorCalib.cbEngineTempDISource.SelectedItem = "Not used"
                InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = "Close to Activate"
                InputSensorCalib.cbEngineTempDIAction.Items.Clear()
                InputSensorCalib.cbEngineTempDIAction.Items.AddRange(Warning5)
                InputSensorCalib.cbEngineTempDIAction.SelectedItem = "None"
                InputSensorCalib.cbEngineTempDIActivation.SelectedItem = "From Monitoring On"
                InputSensorCalib.cbDIHSource.Items.Clear()
                InputSensorCalib.cbDIHSource.Items.AddRange(Source1_8)
                InputSensorCalib.cbDIHSource.SelectedItem = "Not used"
                InputSensorCalib.cbDIHPolarity.SelectedItem = "Close to Activate"
                InputSensorCalib.cbDIHAction.Items.Clear()
                InputSensorCalib.cbDIHAction.Items.AddRange(Warning5)
                InputSensorCalib.cbDIHAction.SelectedItem = "None"
                InputSensorCalib.cbDIHActiv.SelectedItem = "From Monitoring On"
            End If

            ' Outputs A to F get "De-energise"; the G and Pfc polarity combos are not touched
            ' here.
            frmOutputs.cbDOAPol.SelectedItem = "De-energise"
            frmOutputs.cbDOBPol.SelectedItem = "De-energise"
            frmOutputs.cbDOCPol.SelectedItem = "De-energise"
            frmOutputs.cbDODPol.SelectedItem = "De-energise"
            frmOutputs.cbDOEPol.SelectedItem = "De-energise"
            frmOutputs.cbDOFPol.SelectedItem = "De-energise"
            ' Takes the first entry of each analog source list. The cbAnalogHwtSource list was
            ' loaded from Sensor_Selection5 at the start, while the other two rely on the lists
            ' they already hold.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = 0
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = 0
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = 0

            ' Inputs A to E are named on DigitalInputs and F to H on InputSensorCalib, with
            ' "Auxiliary Input G" going into the engine-temperature input's name box.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"

            ' Each timer up-down and its track bar receive the same number, for example crank time
            ' 5 on both, so the pair shows the same default. A number outside either control's
            ' range throws and ends the run with False.
            frmTimers.udCrankTime.Value = 5
            frmTimers.udCrankRest.Value = 5
            frmTimers.udStartDelay.Value = 3
            frmTimers.trCrankRest.Value = 5
            frmTimers.trCrankTime.Value = 5
            frmTimers.trStartDelay.Value = 3

            frmTimers.udMonOn.Value = 10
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

            ' The eco timers still get their defaults here even though tpEcoGenTimers was removed
            ' from tcTimer earlier.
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

            ' The aviation defaults are start 18 and stop 6, and the BTS slow timer is 5 on both
            ' of its controls.
            frmTimers.udAviatnStart.Value = 18
            frmTimers.udAviatnStop.Value = 6
            frmTimers.udBTSlowTimer.Value = 5
            frmTimers.udBTSlowTimer.Value = 5

            frmTimers.trAviatnStart.Value = 18
            frmTimers.trAviatnStop.Value = 6
            frmTimers.trBTSlowTimer.Value = 5
            frmTimers.trBTSlowTimer.Value = 5

            ' Reaching this line means every assignment above completed, including the
            ' Parameter_set branch when it applied.
            Return True

        Catch ex As Exception
            ' The exception is neither logged nor rethrown, so the caller only sees False and
            ' cannot tell which step failed or how far the forms were set.
            Return False
        End Try
    End Function

End Module
