' Puts the configuration screens into their default layout and values for one controller family.
' It clears the main area, removes tab pages that do not apply, fills combo boxes from option
' arrays in myDefinitions, and writes starting thresholds, actions, timers and names across
' frmModule, DigitalInputs, InputSensorCalib, frmOutputs, frmTimers, frmGenerator, frmMains,
' frmEngine, frmMaintenance and frmGovernor. Everything runs as one straight sequence in which
' later assignments overwrite earlier ones, so several controls keep the value from the second
' half of the function. frmMain.Parameter_set (12 or 18) picks which source list the digital-input
' combos get. Any exception ends the sequence and the function returns False, leaving the forms
' partly set.
Imports SmartConfig.ATSEnum
Imports SmartConfig.myDefinitions

Imports System.IO.Path
Imports System.IO.Directory
Imports System.IO.File
Imports System.Type
Imports System.Array
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Xml.XPath
Imports System.Data.OleDb


Partial Module M_Initilization_Controls

    ''' <summary>
    ''' Every step writes straight into live form controls and nothing is rolled back, so when False
    ''' comes back the forms hold whatever state the failing step reached.
    ''' </summary>
    Public Function InitilizeControlsGC1200And1100() As Boolean
        Try

            ' This call runs before anything else here, so any control it touches can still be
            ' overridden by the assignments that follow.
            NewTabPagesToBeHidden()


            ' Empties the main area's controls and shows the start label before the
            ' module-specific pages are reshaped.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()

            ' The tab pages removed from tcMod here are not added back anywhere in this function.
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)


            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)

            ' This first pick of item 0 is repeated after cbPowerOnMode is refilled from
            ' Power_On_Modes_1_2 further down, and that later pick is the one that remains.
            frmModule.cbPowerOnMode.SelectedItem = frmModule.cbPowerOnMode.Items(0)          '***start by host
            ' Throughout this function, integer 1 and 0 assigned to Visible, Enabled or Checked
            ' are converted to True and False; any nonzero number would count as True.
            frmModule.lblPowerOnMode.Visible = 1 : frmModule.cbPowerOnMode.Visible = 1       '***start by host

            frmModule.mtEngNo.Enabled = True
            frmModule.cbParityBit.SelectedItem = "None"

            ' This position and the pGeneral height below are provisional: pModGen moves to (0,
            ' 83) and pGeneral becomes 216 further down, so edit those later lines to change the
            ' final layout.
            frmModule.pModGen.Location = New Point(210, 265)     ''star by hust

            frmModule.pGeneral.Height = 222

            '===========================GC1001================23-09-2018============
            frmModule.lblFuelSaverMode.Visible = 0
            ' Fuel saver mode is hidden while deep sleep is shown and enabled; the deep-sleep
            ' lines are written again later with the same values.
            frmModule.cbFuelSaverMode.Visible = 0
            frmModule.lbDeepSleepEn.Visible = 1
            frmModule.chDeepSleepEn.Visible = 1
            frmModule.lbDeepSleepEn.Enabled = 1
            frmModule.chDeepSleepEn.Enabled = 1

            frmModule.tbProfileId.Text = "profile 1"
            ' The default has twelve characters, matching the twelve "A" positions of the Mask set
            ' a few lines below; the PromptChar set there is the same "#" that opens this text.
            frmModule.mtEngNo.Text = ("#ABC123DE456")                'Default Engine No.
            ' These ten-digit phone fields are the ones left visible; their thirteen-digit
            ' counterparts below get their own zero defaults but are hidden right after.
            frmModule.mtServerPh.Text = "0000000000"
            frmModule.mtDealerPh.Text = "0000000000"
            frmModule.mtOwnerPh.Text = "0000000000"
            ' Sets 12 and 18 save the 13-digit fields (the ones their GSM mode shows).
            frmModule.mtServerPhInt.Text = "0000000000000"
            frmModule.mtDealerPhInt.Text = "0000000000000"
            frmModule.mtOwnerPhInt.Text = "0000000000000"
            ' Slave address 2 and 9600 baud are written here, but both controls are disabled later
            ' once cbCommMode is refilled and set to "None".
            frmModule.udMBSlave.Text = "2"
            frmModule.cbMBBaudrate.SelectedItem = "9600"
            frmModule.mtEngNo.Mask = ("AAAAAAAAAAAA")
            frmModule.mtEngNo.PromptChar = "#"c
            frmModule.cbLanguage.SelectedItem = "English"
            frmModule.chPowerOnLampTest.Checked = True
            frmModule.chDeepSleepEn.Checked = False
            frmModule.mtServerPhInt.Visible = 0
            frmModule.mtDealerPhInt.Visible = 0
            frmModule.mtOwnerPhInt.Visible = 0

            frmModule.mtServerPhInt.Visible = 0
            frmModule.mtDealerPhInt.Visible = 0
            frmModule.mtOwnerPhInt.Visible = 0

            frmModule.chPowerSaveMode.Checked = True
            ' This "None" selection is repeated after cbCommMode is cleared and refilled from
            ' Communication_Mode, and that later selection is the one that stands.
            frmModule.cbCommMode.SelectedItem = "None"
            frmModule.cbCommMode.Enabled = True

            '===================================================================

            '==============================Digital input=======================
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            ' The names for the inputs labelled F to H are written later to text boxes on
            ' InputSensorCalib, not on DigitalInputs.
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            '============================================================================

            '=============================================================================
            '==========================================Analog Input_Sensors==============================================================
            InputSensorCalib.cbAnalogHwtSource.Items.Clear()
            ' Only cbAnalogHwtSource is refilled here before its first entry is chosen near the
            ' end; the LOP and FLS source combos are not refilled in this function and rely on the
            ' items they already hold.
            InputSensorCalib.cbAnalogHwtSource.Items.AddRange(myDefinitions.Sensor_Selection5)
            ' None of the sensor pages removed from tcInputAna here is restored later in this
            ' function.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)


            ''''''''========================== GC1100 Default Value ============

            '====================================Lop Shutdown setting ====================
            InputSensorCalib.cbLowAction.SelectedItem = "Shutdown"
            ' A NumericUpDown throws when Value falls outside its Minimum and Maximum, which sends
            ' control to the Catch and returns False; the same holds for every numeric default set
            ' below.
            InputSensorCalib.udLowThres.Value = 2
            InputSensorCalib.chOilAlarm.Checked = True


            '=====================================================================================================
            '===================================S3 SENSOR====================
            InputSensorCalib.cbTempAction.SelectedItem = "Shutdown"
            ' The "Shutdown" action chosen for cbTempAction just above does not last: the combo is
            ' cleared and refilled from Warning5 later and its first entry is selected.
            InputSensorCalib.udTempThres.Value = 110
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Checked = True

            '===============================================================
            '================================FLS=========================
            InputSensorCalib.cbFuelAction.SelectedItem = ("Shutdown")
            InputSensorCalib.udFuelShutThresh.Value = 10
            InputSensorCalib.udFuelCap.Value = 100
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            ' The unit label written next reads "% / hour", so this default of 50 is shown to the
            ' user as 50 % / hour.
            InputSensorCalib.udFuelTheftTh.Value = 50
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            '===========================================================

            '==============================RadiatorMon=========================
            InputSensorCalib.cbRadAction.SelectedItem = "Shutdown"

            '----------------------------------------------------------------------

            '===================================================going to be remove table =====================================
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)

            '==================================================================================================================
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True

            ' The same height of 476 is written again in the frmTimers section further down.
            frmTimers.pMonitoring.Height = 476

            ' Neither generator page removed here is re-added later in this function.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            ' Both heights are provisional; the function later sets pCurrMon to 226 and pLoadMon
            ' to 374.
            frmGenerator.pCurrMon.Height = 315
            frmGenerator.pLoadMon.Height = 201                 ''star by generator

            ' Checking this radio button also clears any other radio button sharing its container,
            ' through the standard automatic check behaviour.
            frmGenerator.rbAltFitYes.Checked = True

            ' The "1 Ph 2 Wire" choice for cbACSys below is replaced when cbACSys is refilled from
            ' AC_System_1_2 and its first item selected.
            frmGenerator.cbPoles.SelectedItem = "4"               '' star by hust
            frmGenerator.cbEcoPoles.SelectedItem = "4"
            frmGenerator.cbACSys.SelectedItem = "1 Ph 2 Wire"

            ' pEngCTcorrectn is hidden here but made visible again further down, so it ends up
            ' shown while the CT location controls stay hidden.
            frmGenerator.lbCTLoc.Visible = 0
            frmGenerator.cbCTLoc.Visible = 0
            frmGenerator.pEngCTcorrectn.Visible = 0

            frmGenerator.cbDGPhaseSeq.SelectedItem = "Clockwise"
            ' The "None" phase rotation action is replaced later when cbDGPhaseRotAct is refilled
            ' from Warning5 and index 0 is selected.
            frmGenerator.cbDGPhaseRotAct.SelectedItem = "None"

            ' Load unbalance controls are enabled here and again below, after their action is set
            ' to "Shutdown".
            frmGenerator.cbLoadUnbalAction.Enabled = True : frmGenerator.udLoadUnbalTh.Enabled = True : frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True : frmGenerator.trLoadUnbalDelay.Enabled = True

            ' udFLRate and its trackbar are disabled further down, so this value of 100 stays as
            ' written unless something else re-enables them.
            frmGenerator.udCTPri.Value = 200
            frmGenerator.udFLRate.Value = 100

            ' Overcurrent defaults are threshold 120, delay 5 and action "Shutdown", with both
            ' numeric boxes and trackbars left enabled.
            frmGenerator.udOCTh.Value = 120
            frmGenerator.udOCDelay.Value = 5
            frmGenerator.cbOCAction.SelectedItem = "Shutdown"
            frmGenerator.udOCTh.Enabled = True
            frmGenerator.udOCDelay.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True
            frmGenerator.cbCTLoc.SelectedItem = "Generator"


            ' cbLoadUnbalAction is the combo set to "Shutdown" here; cbLoadUnbalAction1 is a
            ' separate combo that later gets its first entry.
            frmGenerator.cbLoadUnbalAction.SelectedItem = "Shutdown"
            frmGenerator.udLoadUnbalTh.Enabled = True : frmGenerator.udLoadUnbalDelay.Enabled = True : frmGenerator.trLoadUnbalTh.Enabled = True : frmGenerator.trLoadUnbalDelay.Enabled = True
            frmGenerator.udGenRate.Value = 10
            frmGenerator.udLoadMonTh.Value = 110
            frmGenerator.udOLDelay.Value = 30
            frmGenerator.cbOLAction.SelectedItem = "Shutdown"
            frmGenerator.udLoadMonTh.Enabled = True : frmGenerator.udOLDelay.Enabled = True : frmGenerator.trLoadMonTh.Enabled = True : frmGenerator.trOLDelay.Enabled = True
            ' Disabling both the numeric box and its trackbar fixes the full-load rate at the 100
            ' written above.
            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False

            ' Provisional height; pAltConfig is set to 335 further down.
            frmGenerator.pAltConfig.Height = 297

            ' cbMainsSys keeps "3 Ph 4 Wire", but cbMainsSys11 is later refilled from
            ' AC_System_1_2 and switched to its first item.
            frmMains.chMainsMonEn.Checked = True                'star by mains
            frmMains.cbMainsSys.SelectedItem = "3 Ph 4 Wire"
            frmMains.cbMainsSys11.SelectedItem = "3 Ph 4 Wire"
            frmMains.cbMainsPhaseSeq.SelectedItem = "Clockwise"
            frmMains.cbMainsPhaseRotAct.SelectedItem = "None"

            ' All four mains pages are removed, then three are appended again later in the order
            ' tppMainsMon11, tpVoltMon, tpFreqMon, which fixes their tab order; tppMainsMon stays
            ' removed.
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon11)
            frmMains.tcMains.TabPages.Remove(frmMains.tpFreqMon)
            frmMains.tcMains.TabPages.Remove(frmMains.tpVoltMon)
            frmMains.cbLoadSensingEn.Enabled = False

            frmMains.pMainsMon11.Height = 215                    ''star by engine

            ' Provisional height; pSpeedMon is set to 331 further down.
            frmEngine.pSpeedMon.Height = 350                       '470gc1200
            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.udTeeth.Enabled = True
            frmEngine.udWpointFreq.Enabled = True


            ' The under-speed action combo is hidden later but left enabled, so "Shutdown" stays
            ' selected without being shown.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"

            ' The over-speed action combo is disabled later but left visible, so "Shutdown" is
            ' shown and cannot be changed there.
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"

            ' Both battery actions are replaced later when their combos are refilled from Warning5
            ' and index 0 is selected.
            frmEngine.cbLowBatAction.SelectedItem = "Warning"

            frmEngine.cbHighBatAction.SelectedItem = ("Warning")

            frmEngine.cbBattCharg.Checked = False
            ' Replaced later by the first entry of Warning1 when cbCAAction is refilled.
            frmEngine.cbCAAction.SelectedItem = "None"

            ' The numeric box and trackbar get the same 0 to 500 range, so any value valid for one
            ' is valid for the other.
            frmEngine.udWpointFreq.Minimum = (0)
            frmEngine.udWpointFreq.Maximum = (500)
            frmEngine.trWpointFreq.Minimum = (0)
            frmEngine.trWpointFreq.Maximum = (500)

            ' Provisional height; pPreheat is set to 162 further down.
            frmEngine.pPreheat.Height = 232

            ' pMaintenance12 and pMaintenance swap visibility later, so pMaintenance12 ends
            ' visible and pMaintenance hidden.
            frmMaintenance.cbAirAction.SelectedItem = "Notification"
            frmMaintenance.cbFuelAction.SelectedItem = "Notification"
            frmMaintenance.cbOilAction.SelectedItem = "Notification"
            frmMaintenance.pMaintenance12.Visible = 0
            frmMaintenance.pMaintenance.Visible = 1
            ' The due date comes from the clock at call time: a call on day N gives day N + 90, so
            ' two calls on different days produce different defaults.
            frmMaintenance.dpMnanceSerDueDate.Value = DateTime.Now.AddDays(90)
            frmMaintenance.udMnanceHrsValue.Value = 250


            ' The three governor pages removed here are not restored later in this function.
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID) '(Current GC1200 Hidden)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID) '(Current GC1200 Hidden)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)

            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"
            ' The eco variable speed and step rate controls are only hidden; their values are not
            ' set by this function.
            frmGovernor.lblEcoVarSpeed.Visible = 0
            frmGovernor.chEcoVarSpeed.Visible = 0
            frmGovernor.lblStepUpRate.Visible = 0
            frmGovernor.udStepUpRate.Visible = 0
            frmGovernor.lblStepUpRateUnit.Visible = 0
            frmGovernor.trStepUpRate.Visible = 0
            frmGovernor.udStepDownRate.Visible = 0
            frmGovernor.lblStepDownRate.Visible = 0
            frmGovernor.lblStepDownRateUnit.Visible = 0
            frmGovernor.trStepDownRate.Visible = 0
            frmGovernor.lblEcoSetSpeed.Visible = 0
            frmGovernor.udEcoSetSpeed.Visible = 0
            frmGovernor.lblEcoSetSpeedUnit.Visible = 0
            frmGovernor.trEcoSetSpeed.Visible = 0

            frmGovernor.lbSetSpeedSel.Visible = False
            frmGovernor.cbSetSpeedSel.Visible = False

            ' Droop is disabled by converting 0 to False.
            frmGovernor.udDroop.Enabled = 0

            ' With cbCommMode on "None", the slave address and baud rate controls are disabled
            ' just below.
            frmModule.cbCommMode.Items.Clear()
            frmModule.cbCommMode.Items.AddRange(Communication_Mode)
            frmModule.cbCommMode.SelectedItem = "None"
            frmModule.udMBSlave.Enabled = 0
            frmModule.cbMBBaudrate.Enabled = 0


            ' Final layout for the general module panel, overriding the position (210, 265) and
            ' height 222 set at the top.
            frmModule.pModGen.Location = New Point(0, 83)         '' star by modul
            frmModule.pGeneral.Height = 216

            '===========================GC1001================23-09-2018============
            frmModule.lbDeepSleepEn.Visible = 1
            frmModule.chDeepSleepEn.Visible = 1
            frmModule.lbDeepSleepEn.Enabled = 1
            frmModule.chDeepSleepEn.Enabled = 1

            ' Items(0) is read right after the refill, so Power_On_Modes_1_2 must hold at least
            ' one entry; an empty array throws and the function returns False.
            frmModule.cbPowerOnMode.Items.Clear()
            frmModule.cbPowerOnMode.Items.AddRange(myDefinitions.Power_On_Modes_1_2)
            frmModule.cbPowerOnMode.SelectedItem = frmModule.cbPowerOnMode.Items(0)          '***start by host
            ' Setting SelectedIndex 0 throws on an empty combo, so these four scheduler combos
            ' must already hold items.
            frmModule.cbShedOccur1.SelectedIndex = 0
            frmModule.cbSchedulerWeekDay1.SelectedIndex = 0
            frmModule.cbShedOccur2.SelectedIndex = 0
            frmModule.cbSchedulerWeekDay2.SelectedIndex = 0


            ' Sets 12 and 18 give the same defaults to these inputs and differ only in the source
            ' list (Source1_2 or Source1_8); set 18 also hides tsGovernor. Any other value runs
            ' neither branch, and these combos keep their existing lists.
            If frmMain.Parameter_set = 12 Then
                'Digital Inputs
                DigitalInputs.cbDIASource.Items.Clear()
                ' Each input repeats one pattern: refill the source list and pick "Not used",
                ' polarity "Close to Activate", refill the action list from Warning5 and pick
                ' "None", activation "From Monitoring On". Inputs B to E repeat it unchanged.
                DigitalInputs.cbDIASource.Items.AddRange(myDefinitions.Source1_2)
                DigitalInputs.cbDIASource.SelectedItem = "Not used"
                DigitalInputs.cbDIAPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDIAAction.Items.Clear()
                DigitalInputs.cbDIAAction.Items.AddRange(myDefinitions.Warning5)
                DigitalInputs.cbDIAAction.SelectedItem = "None"
                DigitalInputs.cbDIAActiv.SelectedItem = "From Monitoring On"
                DigitalInputs.cbDIBSource.Items.Clear()
                DigitalInputs.cbDIBSource.Items.AddRange(myDefinitions.Source1_2)
                DigitalInputs.cbDIBSource.SelectedItem = "Not used"
                DigitalInputs.cbDIBPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDIBAction.Items.Clear()
                DigitalInputs.cbDIBAction.Items.AddRange(myDefinitions.Warning5)
                DigitalInputs.cbDIBAction.SelectedItem = "None"
                DigitalInputs.cbDIBActiv.SelectedItem = "From Monitoring On"
                DigitalInputs.cbDICSource.Items.Clear()
                DigitalInputs.cbDICSource.Items.AddRange(myDefinitions.Source1_2)
                DigitalInputs.cbDICSource.SelectedItem = "Not used"
                DigitalInputs.cbDICPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDICAction.Items.Clear()
                DigitalInputs.cbDICAction.Items.AddRange(myDefinitions.Warning5)
                DigitalInputs.cbDICAction.SelectedItem = "None"
                DigitalInputs.cbDICActiv.SelectedItem = "From Monitoring On"
                DigitalInputs.cbDIDSource.Items.Clear()
                DigitalInputs.cbDIDSource.Items.AddRange(myDefinitions.Source1_2)
                DigitalInputs.cbDIDSource.SelectedItem = "Not used"
                DigitalInputs.cbDIDPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDIDAction.Items.Clear()
                DigitalInputs.cbDIDAction.Items.AddRange(myDefinitions.Warning5)
                DigitalInputs.cbDIDAction.SelectedItem = "None"
                DigitalInputs.cbDIDActiv.SelectedItem = "From Monitoring On"
                DigitalInputs.cbDIESource.Items.Clear()
                DigitalInputs.cbDIESource.Items.AddRange(myDefinitions.Source1_2)
                DigitalInputs.cbDIESource.SelectedItem = "Not used"
                DigitalInputs.cbDIEPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDIEAction.Items.Clear()
                DigitalInputs.cbDIEAction.Items.AddRange(myDefinitions.Warning5)
                DigitalInputs.cbDIEAction.SelectedItem = "None"
                DigitalInputs.cbDIEActiv.SelectedItem = "From Monitoring On"

                'InputSensorCalib
                InputSensorCalib.cbLOPResistiveDISource.Items.Clear()
                ' The three digital inputs hosted on InputSensorCalib follow the same pattern and
                ' share the source list of inputs A to E.
                InputSensorCalib.cbLOPResistiveDISource.Items.AddRange(myDefinitions.Source1_2)
                InputSensorCalib.cbLOPResistiveDISource.SelectedItem = "Not used"
                InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = "Close to Activate"
                InputSensorCalib.cbLOPResistiveDIAction.Items.Clear()
                InputSensorCalib.cbLOPResistiveDIAction.Items.AddRange(myDefinitions.Warning5)
                InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = "None"
                InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = "From Monitoring On"
                InputSensorCalib.cbEngineTempDISource.Items.Clear()
                InputSensorCalib.cbEngineTempDISource.Items.AddRange(myDefinitions.Source1_2)
                InputSensorCalib.cbEngineTempDISource.SelectedItem = "Not used"
                InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = "Close to Activate"
                InputSensorCalib.cbEngineTempDIAction.Items.Clear()
                InputSensorCalib.cbEngineTempDIAction.Items.AddRange(myDefinitions.Warning5)
                InputSensorCalib.cbEngineTempDIAction.SelectedItem = "None"
                InputSensorCalib.cbEngineTempDIActivation.SelectedItem = "From Monitoring On"
                InputSensorCalib.cbDIHSource.Items.Clear()
                InputSensorCalib.cbDIHSource.Items.AddRange(myDefinitions.Source1_2)
                InputSensorCalib.cbDIHSource.SelectedItem = "Not used"
                InputSensorCalib.cbDIHPolarity.SelectedItem = "Close to Activate"
                InputSensorCalib.cbDIHAction.Items.Clear()
                InputSensorCalib.cbDIHAction.Items.AddRange(myDefinitions.Warning5)
                InputSensorCalib.cbDIHAction.SelectedItem = "None"
                InputSensorCalib.cbDIHActiv.SelectedItem = "From Monitoring On"
            End If


            ' This refill replaces the earlier "Shutdown" choice, so the temperature action ends
            ' on Warning5's first entry.
            InputSensorCalib.cbTempAction.Items.Clear()
            InputSensorCalib.cbTempAction.Items.AddRange(myDefinitions.Warning5)
            InputSensorCalib.cbTempAction.SelectedIndex = 0

            'ana input end

            '=========================frmOutput=========================
            frmOutputs.cbDOASource.Items.Clear()
            ' Outputs A to F each get Output_Source1_2 and its first entry; each refill must leave
            ' at least one item, or SelectedIndex 0 throws.
            frmOutputs.cbDOASource.Items.AddRange(myDefinitions.Output_Source1_2) : frmOutputs.cbDOASource.SelectedIndex = 0
            frmOutputs.cbDOBSource.Items.Clear()
            frmOutputs.cbDOBSource.Items.AddRange(myDefinitions.Output_Source1_2) : frmOutputs.cbDOBSource.SelectedIndex = 0
            frmOutputs.cbDOCSource.Items.Clear()
            frmOutputs.cbDOCSource.Items.AddRange(myDefinitions.Output_Source1_2) : frmOutputs.cbDOCSource.SelectedIndex = 0
            frmOutputs.cbDODSource.Items.Clear()
            frmOutputs.cbDODSource.Items.AddRange(myDefinitions.Output_Source1_2) : frmOutputs.cbDODSource.SelectedIndex = 0
            frmOutputs.cbDOESource.Items.Clear()
            frmOutputs.cbDOESource.Items.AddRange(myDefinitions.Output_Source1_2) : frmOutputs.cbDOESource.SelectedIndex = 0
            frmOutputs.cbDOFSource.Items.Clear()
            frmOutputs.cbDOFSource.Items.AddRange(myDefinitions.Output_Source1_2) : frmOutputs.cbDOFSource.SelectedIndex = 0
            ' Output G and the two Pfc outputs are not refilled; "Disable" is selected against
            ' whatever items they already hold.
            frmOutputs.cbDOGSource.SelectedItem = "Disable"
            frmOutputs.cbDOPfcASource.SelectedItem = "Disable"
            frmOutputs.cbDOPfcBSource.SelectedItem = "Disable"

            '========================frmTimers=========================================

            frmTimers.pMonitoring.Height = 476

            ' Final AC system choice: the first entry of AC_System_1_2, replacing the "1 Ph 2
            ' Wire" picked earlier.
            frmGenerator.cbACSys.Items.Clear()
            frmGenerator.cbACSys.Items.AddRange(myDefinitions.AC_System_1_2)
            frmGenerator.cbACSys.SelectedItem = frmGenerator.cbACSys.Items(0)
            frmGenerator.pAltConfig.Height = 335
            ' Final placement and size of pCM, with pEngCTcorrectn now shown after being hidden
            ' earlier.
            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCM.Height = 139
            frmGenerator.pEngCTcorrectn.Visible = 1

            ' Final heights, overriding the 315 and 201 set earlier.
            frmGenerator.pCurrMon.Height = 226
            frmGenerator.pLoadMon.Height = 374

            '--------------------------GC1020/30---Generator Voltage Monitoring----------------------------------------------------------

            frmGenerator.cbDGPhaseRotAct.Items.Clear()
            ' The phase rotation action ends on Warning5's first entry, replacing the earlier
            ' "None".
            frmGenerator.cbDGPhaseRotAct.Items.AddRange(myDefinitions.Warning5)
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = 0
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = 0

            ' udOLDelay already holds 30, which is above the new Minimum of 1, so raising the
            ' Minimum leaves that value unchanged.
            frmGenerator.udOLDelay.Minimum = (1)
            ' Every label, combo, numeric box and trackbar of the load unbalance group is made
            ' visible here.
            frmGenerator.lbLoadUnbalAction.Visible = 1 : frmGenerator.lbLoadUnbalTh.Visible = 1 : frmGenerator.lbLoadUnbalDelay.Visible = 1
            frmGenerator.lbLoadUnbalThUnit.Visible = 1 : frmGenerator.lbLoadUnbalDelayUnit.Visible = 1 : frmGenerator.cbLoadUnbalAction.Visible = 1
            frmGenerator.udLoadUnbalTh.Visible = 1 : frmGenerator.trLoadUnbalTh.Visible = 1 : frmGenerator.udLoadUnbalDelay.Visible = 1 : frmGenerator.trLoadUnbalDelay.Visible = 1


            ' Add appends to the end of the collection, so these three lines decide the order in
            ' which the mains tabs appear.
            frmMains.tcMains.TabPages.Add(frmMains.tppMainsMon11)
            frmMains.tcMains.TabPages.Add(frmMains.tpVoltMon)
            frmMains.tcMains.TabPages.Add(frmMains.tpFreqMon)
            ' Load sensing ends enabled, overriding the disable earlier in this function.
            frmMains.cbLoadSensingEn.Enabled = True
            frmMains.cbMainsSys11.Items.Clear()
            frmMains.cbMainsSys11.Items.AddRange(myDefinitions.AC_System_1_2)
            frmMains.cbMainsSys11.SelectedItem = frmMains.cbMainsSys11.Items(0)

            ' The mains monitoring enable box and its label are shown, and the box was checked
            ' earlier.
            frmMains.lbMainsMonEn.Visible = 1
            frmMains.chMainsMonEn.Visible = 1

            'Table=45 Mains
            frmMains.chUVEnable.Checked = 1      '55
            frmMains.chOVEnable.Checked = 1        '57
            frmMains.chUFEnable.Checked = 1        '59
            frmMains.chOFEnable.Checked = 1        '61

            'Engine

            frmEngine.cbLowBatAction.Items.Clear()
            ' Battery actions end on Warning5's first entry, replacing the earlier "Warning"
            ' selections.
            frmEngine.cbLowBatAction.Items.AddRange(myDefinitions.Warning5) : frmEngine.cbLowBatAction.SelectedIndex = 0
            frmEngine.cbHighBatAction.Items.Clear()
            frmEngine.cbHighBatAction.Items.AddRange(myDefinitions.Warning5) : frmEngine.cbHighBatAction.SelectedIndex = 0

            frmEngine.cbCAAction.Items.Clear()
            ' Warning1 is a different list from the Warning5 used for the other actions.
            frmEngine.cbCAAction.Items.AddRange(myDefinitions.Warning1) : frmEngine.cbCAAction.SelectedIndex = 0

            ' Final speed panel layout, overriding the 350 height set earlier.
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pSpeedMon.Height = 331
            frmEngine.cbEngineSpeed.Items.Clear()
            frmEngine.cbEngineSpeed.Items.AddRange(myDefinitions.Engine_Speed_Sense1_2)
            ' Index 1 selects the second entry, so Engine_Speed_Sense1_2 needs at least two
            ' entries or this line throws.
            frmEngine.cbEngineSpeed.SelectedIndex = 1
            frmEngine.lbUSShut.Visible = 1 : frmEngine.chUSShut.Visible = 1
            ' Final state: the under-speed action is hidden but enabled, and the over-speed action
            ' is visible but disabled, with the under-speed shutdown box shown.
            frmEngine.lblUnderSpdAction.Visible = 0 : frmEngine.cbUnderSpdAction.Visible = 0               '=========  gc1200
            frmEngine.lblOverSpdAction.Enabled = 0 : frmEngine.cbOverSpdAction.Enabled = 0               '=========  gc1200
            frmEngine.lblUnderSpdAction.Enabled = 1 : frmEngine.cbUnderSpdAction.Enabled = 1               '=========  gc1200

            ' Final preheat panel height, overriding the 232 set earlier.
            frmEngine.pPreheat.Height = 162

            '==================frmMaintenance=====================================
            frmMaintenance.pMaintenance12.Visible = 1
            ' Reverses the visibility set earlier, so the pMaintenance12 panel is the one shown.
            frmMaintenance.pMaintenance.Visible = 0
            ' Index 0 on an empty combo throws, so cbMnanceAction must already hold items.
            frmMaintenance.cbMnanceAction.SelectedIndex = 0

            '=========================frmGovernor=================================
            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            ' Governor panel layout for this family; these sizes and positions are written only
            ' once in this function.
            frmGovernor.pGenGains.Height = 393

            frmGovernor.pEngStrtStrtgy.Height = 228
            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 93)

            ' pGen1 is shown in place of pGeneral, and cbGovActApp takes index 1, its second
            ' entry, so it needs at least two items.
            frmGovernor.pGen1.Visible = 1
            frmGovernor.pGeneral.Visible = 0
            frmGovernor.cbGovActApp.SelectedIndex = 1

            ' cbActDir1 is a separate combo from cbActDir, and both default to "Anti clockwise".
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"

            frmGovernor.cbGovMode.Items.Clear()
            ' Items(0) needs Gov_Modes_1_2 to hold at least one entry.
            frmGovernor.cbGovMode.Items.AddRange(myDefinitions.Gov_Modes_1_2)
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)


            frmGovernor.cbSetSpeedSel1.Items.Clear()
            ' Set_Point_Selection12 must hold at least one entry for index 0 to be valid.
            frmGovernor.cbSetSpeedSel1.Items.AddRange(myDefinitions.Set_Point_Selection12)
            frmGovernor.cbSetSpeedSel1.SelectedIndex = 0

            'Digital Inputs
            If frmMain.Parameter_set = 18 Then
                ' Only set 18 hides this governor entry on frmMain; set 12 leaves its visibility
                ' as it was.
                frmMain.tsGovernor.Visible = 0

                DigitalInputs.cbDIASource.Items.Clear()
                ' Identical to the set 12 branch except that every source combo is filled from
                ' Source1_8.
                DigitalInputs.cbDIASource.Items.AddRange(myDefinitions.Source1_8)
                DigitalInputs.cbDIASource.SelectedItem = "Not used"
                DigitalInputs.cbDIAPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDIAAction.Items.Clear()
                DigitalInputs.cbDIAAction.Items.AddRange(myDefinitions.Warning5)
                DigitalInputs.cbDIAAction.SelectedItem = "None"
                DigitalInputs.cbDIAActiv.SelectedItem = "From Monitoring On"
                DigitalInputs.cbDIBSource.Items.Clear()
                DigitalInputs.cbDIBSource.Items.AddRange(myDefinitions.Source1_8)
                DigitalInputs.cbDIBSource.SelectedItem = "Not used"
                DigitalInputs.cbDIBPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDIBAction.Items.Clear()
                DigitalInputs.cbDIBAction.Items.AddRange(myDefinitions.Warning5)
                DigitalInputs.cbDIBAction.SelectedItem = "None"
                DigitalInputs.cbDIBActiv.SelectedItem = "From Monitoring On"
                DigitalInputs.cbDICSource.Items.Clear()
                DigitalInputs.cbDICSource.Items.AddRange(myDefinitions.Source1_8)
                DigitalInputs.cbDICSource.SelectedItem = "Not used"
                DigitalInputs.cbDICPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDICAction.Items.Clear()
                DigitalInputs.cbDICAction.Items.AddRange(myDefinitions.Warning5)
                DigitalInputs.cbDICAction.SelectedItem = "None"
                DigitalInputs.cbDICActiv.SelectedItem = "From Monitoring On"
                DigitalInputs.cbDIDSource.Items.Clear()
                DigitalInputs.cbDIDSource.Items.AddRange(myDefinitions.Source1_8)
                DigitalInputs.cbDIDSource.SelectedItem = "Not used"
                DigitalInputs.cbDIDPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDIDAction.Items.Clear()
                DigitalInputs.cbDIDAction.Items.AddRange(myDefinitions.Warning5)
                DigitalInputs.cbDIDAction.SelectedItem = "None"
                DigitalInputs.cbDIDActiv.SelectedItem = "From Monitoring On"
                DigitalInputs.cbDIESource.Items.Clear()
                DigitalInputs.cbDIESource.Items.AddRange(myDefinitions.Source1_8)
                DigitalInputs.cbDIESource.SelectedItem = "Not used"
                DigitalInputs.cbDIEPolarity.SelectedItem = "Close to Activate"
                DigitalInputs.cbDIEAction.Items.Clear()
                DigitalInputs.cbDIEAction.Items.AddRange(myDefinitions.Warning5)
                DigitalInputs.cbDIEAction.SelectedItem = "None"
                DigitalInputs.cbDIEActiv.SelectedItem = "From Monitoring On"

                'InputSensorCalib
                InputSensorCalib.cbLOPResistiveDISource.Items.Clear()
                InputSensorCalib.cbLOPResistiveDISource.Items.AddRange(myDefinitions.Source1_8)
                InputSensorCalib.cbLOPResistiveDISource.SelectedItem = "Not used"
                InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = "Close to Activate"
                InputSensorCalib.cbLOPResistiveDIAction.Items.Clear()
                InputSensorCalib.cbLOPResistiveDIAction.Items.AddRange(myDefinitions.Warning5)
                InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = "None"
                InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = "From Monitoring On"
                InputSensorCalib.cbEngineTempDISource.Items.Clear()
                InputSensorCalib.cbEngineTempDISource.Items.AddRange(myDefinitions.Source1_8)
                InputSensorCalib.cbEngineTempDISource.SelectedItem = "Not used"
                InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = "Close to Activate"
                InputSensorCalib.cbEngineTempDIAction.Items.Clear()
                InputSensorCalib.cbEngineTempDIAction.Items.AddRange(myDefinitions.Warning5)
                InputSensorCalib.cbEngineTempDIAction.SelectedItem = "None"
                InputSensorCalib.cbEngineTempDIActivation.SelectedItem = "From Monitoring On"
                InputSensorCalib.cbDIHSource.Items.Clear()
                InputSensorCalib.cbDIHSource.Items.AddRange(myDefinitions.Source1_8)
                InputSensorCalib.cbDIHSource.SelectedItem = "Not used"
                InputSensorCalib.cbDIHPolarity.SelectedItem = "Close to Activate"
                InputSensorCalib.cbDIHAction.Items.Clear()
                InputSensorCalib.cbDIHAction.Items.AddRange(myDefinitions.Warning5)
                InputSensorCalib.cbDIHAction.SelectedItem = "None"
                InputSensorCalib.cbDIHActiv.SelectedItem = "From Monitoring On"
            End If
            '=========================frmOutput=========================


            frmOutputs.cbDOAPol.SelectedItem = "De-energise"
            ' Outputs A to F all default to "De-energise"; output G and the Pfc outputs keep their
            ' existing polarity.
            frmOutputs.cbDOBPol.SelectedItem = "De-energise"


            frmOutputs.cbDOCPol.SelectedItem = "De-energise"
            frmOutputs.cbDODPol.SelectedItem = "De-energise"
            frmOutputs.cbDOEPol.SelectedItem = "De-energise"
            frmOutputs.cbDOFPol.SelectedItem = "De-energise"

            '==========================sensor=========================================
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = 0
            ' The LOP and FLS source combos were not refilled earlier, so their index 0 depends on
            ' items already present.
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = 0 'S3 temp Sensor
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = 0

            '========================Digital input=========================================
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            ' Default display names for inputs A to E; the ones labelled F to H follow on
            ' InputSensorCalib.
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            ' ''------------------------13-11-2018---------------------------------------
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            ' tbEngTempDIName carries the "G" label and tbDIHName the "H" label, next to
            ' tbDIFName's "F".
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            ''-------------------------------------------------------------------------

            frmTimers.udCrankTime.Value = 5
            ' Each timer default is written to its numeric box and to its trackbar as separate
            ' lines with the same number, so changing a default means editing both lines.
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
            ' The eco timer controls still receive values although tpEcoGenTimers was removed from
            ' tcTimer earlier.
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
            frmTimers.udAviatnStart.Value = 18
            frmTimers.udAviatnStop.Value = 6
            frmTimers.udBTSlowTimer.Value = 5
            frmTimers.udBTSlowTimer.Value = 5
            frmTimers.trAviatnStart.Value = 18
            frmTimers.trAviatnStop.Value = 6
            frmTimers.trBTSlowTimer.Value = 5
            frmTimers.trBTSlowTimer.Value = 5

            ' Reached only when every assignment above ran without an exception.
            Return True

        Catch ex As Exception
            ' The exception is discarded, so the caller learns nothing beyond False about which
            ' step failed.
            Return False
        End Try
    End Function

End Module
