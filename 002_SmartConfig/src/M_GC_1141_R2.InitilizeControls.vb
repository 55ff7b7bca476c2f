' Puts the configuration forms into this controller's default layout and values. It fills
' drop-down lists from shared definition arrays, picks default selections, hides tab pages,
' resizes and moves panels, and loads default timer, protection and maintenance values. The single
' function walks the forms in a fixed order: main, module, digital inputs, outputs, analog inputs,
' timers, generator, mains, engine, maintenance and governor. It then revisits mains, maintenance,
' engine and timers, so later assignments to the same control replace earlier ones. It returns
' True when every step finishes and False if any step throws; controls set before the failure keep
' their new values and nothing is undone.
Partial Module M_GC_1141_R2

    ''' <summary>
    ''' The Catch discards the exception, so a caller learns only that something failed, not which
    ''' control or value caused it. Every SelectedIndex, Items(0) and Value assignment below must
    ''' fit the list contents or control ranges for this to return True.
    ''' </summary>
    Public Function InitilizeControlsGC1141v2() As Boolean
        Try
            ' Controls.Clear removes every child control from lbMain's collection without
            ' disposing them.
            frmMain.lbMain.Controls.Clear()

            '- Start Up Label
            '----------------
            frmMain.lblStart.Show()
            '- Governor Mode
            '---------------
            frmMain.tsGovernor.Visible = False
            ' Removing a tab page takes it out of the tab strip, but the page and its controls
            ' still exist and can still be written to.
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)

            '- Fuel Saver Selection
            '----------------------
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            '- Profile ID 
            '-------------
            frmModule.tbProfileId.Text = "profile 1"
            '- Power Save Mode
            '-----------------
            frmModule.chPowerSaveMode.Checked = True

            '- Communication Mode
            '--------------------
            frmModule.cbCommMode.Items.Clear()
            ' The list is rebuilt from Communication_Mode and "None" is selected by matching an
            ' equal item. "GSM" is removed afterwards; removing an item that is not selected
            ' leaves "None" as the selection.
            frmModule.cbCommMode.Items.AddRange(myDefinitions.Communication_Mode)
            frmModule.cbCommMode.SelectedItem = "None"
            frmModule.cbCommMode.Items.Remove("GSM")

            '- Modbus Slave ID
            '-----------------
            frmModule.udMBSlave.Text = "2"
            ' These two lists are not rebuilt here, so the selections take effect only if the
            ' designer already holds items equal to "9600" and "None".
            frmModule.cbMBBaudrate.SelectedItem = "9600"
            frmModule.cbParityBit.SelectedItem = "None"

            '- change the location purpose
            '---------------
            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.pGeneral.Height = 244
            frmModule.pModGen.Height = 157
            frmModule.pModGenlampnDeep.Height = 120

            '--Deep sleep 
            '-- GC1141E3 - add deepsleep
            frmModule.lbDeepSleepEn.Visible = True            '- Deep Sleep Enable
            ' The label and check box are both made visible and enabled, so the option is shown
            ' and can be edited.
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True

            ''PowerON mode---
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Items.Clear()
            frmModule.cbPowerOnMode.Items.AddRange(myDefinitions.Power_On_Modes_1_2)
            ' Items(0) takes the first Power_On_Modes_1_2 entry; an empty array would throw here
            ' and the function would return False.
            frmModule.cbPowerOnMode.SelectedItem = frmModule.cbPowerOnMode.Items(0)

            ' SelectedIndex = 0 needs each of these four lists to hold at least one designer item;
            ' an empty list throws ArgumentOutOfRangeException and the function returns False.
            frmModule.cbShedOccur1.SelectedIndex = 0
            frmModule.cbSchedulerWeekDay1.SelectedIndex = 0
            frmModule.cbShedOccur2.SelectedIndex = 0
            frmModule.cbSchedulerWeekDay2.SelectedIndex = 0

            '- Digital Inputs Set
            '--------------------
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            '- Digital Input A
            '-----------------
            DigitalInputs.cbDIASource.Items.Clear()
            ' Inputs A to E each follow the same steps: rebuild Source from Source1_8 and pick
            ' "Not used", pick "Close to Activate", rebuild Action from Warning5 and pick "None",
            ' then pick "From Monitoring On".
            DigitalInputs.cbDIASource.Items.AddRange(myDefinitions.Source1_8)
            DigitalInputs.cbDIASource.SelectedItem = "Not used"

            ' Polarity and activation lists are never rebuilt in this function, so these picks
            ' depend on items the designer put there.
            DigitalInputs.cbDIAPolarity.SelectedItem = "Close to Activate"

            DigitalInputs.cbDIAAction.Items.Clear()
            DigitalInputs.cbDIAAction.Items.AddRange(myDefinitions.Warning5)
            DigitalInputs.cbDIAAction.SelectedItem = "None"

            DigitalInputs.cbDIAActiv.SelectedItem = "From Monitoring On"

            '- Digital Input B
            '-----------------
            DigitalInputs.cbDIBSource.Items.Clear()
            DigitalInputs.cbDIBSource.Items.AddRange(myDefinitions.Source1_8)
            DigitalInputs.cbDIBSource.SelectedItem = "Not used"

            DigitalInputs.cbDIBPolarity.SelectedItem = "Close to Activate"

            DigitalInputs.cbDIBAction.Items.Clear()
            DigitalInputs.cbDIBAction.Items.AddRange(myDefinitions.Warning5)
            DigitalInputs.cbDIBAction.SelectedItem = "None"

            DigitalInputs.cbDIBActiv.SelectedItem = "From Monitoring On"

            '- Digital Input C
            '-----------------
            DigitalInputs.cbDICSource.Items.Clear()
            DigitalInputs.cbDICSource.Items.AddRange(myDefinitions.Source1_8)
            DigitalInputs.cbDICSource.SelectedItem = "Not used"
            DigitalInputs.cbDICPolarity.SelectedItem = "Close to Activate"
            DigitalInputs.cbDICAction.Items.Clear()
            DigitalInputs.cbDICAction.Items.AddRange(myDefinitions.Warning5)
            DigitalInputs.cbDICAction.SelectedItem = "None"
            DigitalInputs.cbDICActiv.SelectedItem = "From Monitoring On"

            '- Digital Input D
            '-----------------
            DigitalInputs.cbDIDSource.Items.Clear()
            DigitalInputs.cbDIDSource.Items.AddRange(myDefinitions.Source1_8)
            DigitalInputs.cbDIDSource.SelectedItem = "Not used"
            DigitalInputs.cbDIDPolarity.SelectedItem = "Close to Activate"
            DigitalInputs.cbDIDAction.Items.Clear()
            DigitalInputs.cbDIDAction.Items.AddRange(myDefinitions.Warning5)
            DigitalInputs.cbDIDAction.SelectedItem = "None"
            DigitalInputs.cbDIDActiv.SelectedItem = "From Monitoring On"

            '- Digital Input E
            '-----------------
            DigitalInputs.cbDIESource.Items.Clear()
            DigitalInputs.cbDIESource.Items.AddRange(myDefinitions.Source1_8)
            DigitalInputs.cbDIESource.SelectedItem = "Not used"

            DigitalInputs.cbDIEPolarity.SelectedItem = "Close to Activate"

            DigitalInputs.cbDIEAction.Items.Clear()
            DigitalInputs.cbDIEAction.Items.AddRange(myDefinitions.Warning5)
            DigitalInputs.cbDIEAction.SelectedItem = "None"

            DigitalInputs.cbDIEActiv.SelectedItem = "From Monitoring On"

            '- Digital 2nd Input F
            '---------------------
            DigitalInputs.cbDI2FSource.Items.Clear()
            DigitalInputs.cbDI2FSource.Items.AddRange(myDefinitions.Source1_8)
            DigitalInputs.cbDI2FSource.SelectedItem = "Not used"

            '- Digital 2nd Input G
            '---------------------
            DigitalInputs.cbDI2GSource.Items.Clear()
            DigitalInputs.cbDI2GSource.Items.AddRange(myDefinitions.Source1_8)
            DigitalInputs.cbDI2GSource.SelectedItem = "Not used"

            '- Digital 2nd Input H
            '---------------------
            DigitalInputs.cbDI2HSource.Items.Clear()
            DigitalInputs.cbDI2HSource.Items.AddRange(myDefinitions.Source1_8)
            DigitalInputs.cbDI2HSource.SelectedItem = "Not used"

            '- Digital 2nd Input I
            '---------------------
            DigitalInputs.cbDI2ISource.Items.Clear()
            DigitalInputs.cbDI2ISource.Items.AddRange(myDefinitions.Source1_8)
            DigitalInputs.cbDI2ISource.SelectedItem = "Not used"

            '- User Configured Name
            '----------------------
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            ' Only A to E are named on this form; the F, G and H names are set on the analog-input
            ' form further down.
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            'Digital Ouputs Set
            '----------------
            frmOutputs.cbDOASource.Items.Clear()
            ' All eight output sources, including the two Pfc ones, take their entries from
            ' Output_Source1_22 in the M_GC1200__R2 module and start at index 0, which throws if
            ' that array is empty.
            frmOutputs.cbDOASource.Items.AddRange(M_GC1200__R2.Output_Source1_22)
            frmOutputs.cbDOASource.SelectedIndex = 0

            frmOutputs.cbDOBSource.Items.Clear()
            frmOutputs.cbDOBSource.Items.AddRange(M_GC1200__R2.Output_Source1_22)
            frmOutputs.cbDOBSource.SelectedIndex = 0

            frmOutputs.cbDOCSource.Items.Clear()
            frmOutputs.cbDOCSource.Items.AddRange(M_GC1200__R2.Output_Source1_22)
            frmOutputs.cbDOCSource.SelectedIndex = 0

            frmOutputs.cbDODSource.Items.Clear()
            frmOutputs.cbDODSource.Items.AddRange(M_GC1200__R2.Output_Source1_22)
            frmOutputs.cbDODSource.SelectedIndex = 0

            frmOutputs.cbDOESource.Items.Clear()
            frmOutputs.cbDOESource.Items.AddRange(M_GC1200__R2.Output_Source1_22)
            frmOutputs.cbDOESource.SelectedIndex = 0

            frmOutputs.cbDOFSource.Items.Clear()
            frmOutputs.cbDOFSource.Items.AddRange(M_GC1200__R2.Output_Source1_22)
            frmOutputs.cbDOFSource.SelectedIndex = 0


            '- Restore the digital output source (second)
            '--------------------------------------------
            frmOutputs.cbDOGSource.Items.Clear()
            frmOutputs.cbDOGSource.Items.AddRange(M_GC1200__R2.Output_Source1_22)
            frmOutputs.cbDOGSource.SelectedIndex = 0

            '- Restore the digital output source
            '--------------------------------------------
            frmOutputs.cbDOPfcASource.Items.Clear()
            frmOutputs.cbDOPfcASource.Items.AddRange(M_GC1200__R2.Output_Source1_22)
            frmOutputs.cbDOPfcASource.SelectedIndex = 0

            frmOutputs.cbDOPfcBSource.Items.Clear()
            frmOutputs.cbDOPfcBSource.Items.AddRange(M_GC1200__R2.Output_Source1_22)
            frmOutputs.cbDOPfcBSource.SelectedIndex = 0

            '- Restore the digital output polarity
            '------------------------------------
            frmOutputs.cbDOAPol.SelectedItem = "De-energise"
            ' Only outputs A to F get a polarity. G and the two Pfc outputs keep whatever polarity
            ' they already had.
            frmOutputs.cbDOBPol.SelectedItem = "De-energise"
            frmOutputs.cbDOCPol.SelectedItem = "De-energise"
            frmOutputs.cbDODPol.SelectedItem = "De-energise"
            frmOutputs.cbDOEPol.SelectedItem = "De-energise"
            frmOutputs.cbDOFPol.SelectedItem = "De-energise"

            '- Analog Engine Temperature
            '---------------------------
            InputSensorCalib.cbAnalogHwtSource.Items.Clear()
            ' The HWT source list is filled here, but its index is chosen further down alongside
            ' the other analog sources.
            InputSensorCalib.cbAnalogHwtSource.Items.AddRange(myDefinitions.Sensor_Selection5)
            ' Four analog tabs are hidden; their controls stay in memory.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)

            '- Analog Inputs Set
            '--------------------
            InputSensorCalib.cbLowAction.SelectedItem = "Shutdown"
            ' Setting Value on a NumericUpDown throws if it falls outside that control's Minimum
            ' and Maximum, so these defaults of 2, 10, 100 and 50 must lie within the designer
            ' ranges.
            InputSensorCalib.udLowThres.Value = 2
            InputSensorCalib.chOilAlarm.Checked = True
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Checked = True

            '- Analog Inputs Fuel Level
            '-------------------------
            InputSensorCalib.cbFuelAction.SelectedItem = "Shutdown"
            InputSensorCalib.udFuelShutThresh.Value = 10
            InputSensorCalib.udFuelCap.Value = 100

            '- Analog Inputs Fuel Level
            '-------------------------
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            InputSensorCalib.udFuelTheftTh.Value = 50

            '- System Display -Fuel theft
            '----------------------------
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            ' Both label texts are replaced at run time, so any designer text for them is gone
            ' after this call.
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            '- Analog Inputs Radiator
            '-----------------------
            InputSensorCalib.cbRadAction.SelectedItem = "Shutdown"

            ''LOP resistive DI - GC1141E3
            InputSensorCalib.cbLOPResistiveDISource.Items.Clear()
            ' The LOP resistive, engine temperature, DIH, DIM and DIN inputs use the shorter
            ' Source1_2 list instead of Source1_8. DIM and DIN get only a source, while the other
            ' three also get polarity, action and activation.
            InputSensorCalib.cbLOPResistiveDISource.Items.AddRange(myDefinitions.Source1_2)
            InputSensorCalib.cbLOPResistiveDISource.SelectedItem = "Not used"
            InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = "Close to Activate"

            InputSensorCalib.cbLOPResistiveDIAction.Items.Clear()
            InputSensorCalib.cbLOPResistiveDIAction.Items.AddRange(myDefinitions.Warning5)
            InputSensorCalib.cbLOPResistiveDIAction.SelectedItem = "None"
            InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = "From Monitoring On"

            '- Water temperature DI - GC1141E3
            InputSensorCalib.cbEngineTempDISource.Items.Clear()
            InputSensorCalib.cbEngineTempDISource.Items.AddRange(myDefinitions.Source1_2)
            InputSensorCalib.cbEngineTempDISource.SelectedItem = "Not used"
            InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = "Close to Activate"

            InputSensorCalib.cbEngineTempDIAction.Items.Clear()
            InputSensorCalib.cbEngineTempDIAction.Items.AddRange(myDefinitions.Warning5)
            InputSensorCalib.cbEngineTempDIAction.SelectedItem = "None"
            InputSensorCalib.cbEngineTempDIActivation.SelectedItem = "From Monitoring On"

            '-- Second DIH Input              -------GC1141E3
            InputSensorCalib.cbDIHSource.Items.Clear()
            InputSensorCalib.cbDIHSource.Items.AddRange(myDefinitions.Source1_2)
            InputSensorCalib.cbDIHSource.SelectedItem = "Not used"
            InputSensorCalib.cbDIHPolarity.SelectedItem = "Close to Activate"

            InputSensorCalib.cbDIHAction.Items.Clear()
            InputSensorCalib.cbDIHAction.Items.AddRange(myDefinitions.Warning5)
            InputSensorCalib.cbDIHAction.SelectedItem = "None"
            InputSensorCalib.cbDIHActiv.SelectedItem = "From Monitoring On"

            '-- Second DIM Input              -------GC1141E3
            InputSensorCalib.cbDIMSource.Items.Clear()
            InputSensorCalib.cbDIMSource.Items.AddRange(myDefinitions.Source1_2)
            InputSensorCalib.cbDIMSource.SelectedItem = "Not used"

            '-- Second DIN Input              -------GC1141E3
            InputSensorCalib.cbDINSource.Items.Clear()
            InputSensorCalib.cbDINSource.Items.AddRange(myDefinitions.Source1_2)
            InputSensorCalib.cbDINSource.SelectedItem = "Not used"

            '- Water temperature DI - GC1141E3
            '----------------------------------------
            InputSensorCalib.cbTempAction.Items.Clear()
            InputSensorCalib.cbTempAction.Items.AddRange(myDefinitions.Warning5)
            ' Index 0 is used rather than a name, so the default follows whatever entry comes
            ' first in Warning5.
            InputSensorCalib.cbTempAction.SelectedIndex = 0

            '- User Configured Name
            '----------------------
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            ' The engine-temperature input carries the G name, between F and H.
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"

            ' Of these four lists, only cbAnalogHwtSource was filled in this function; the other
            ' three need designer items for index 0 to exist.
            InputSensorCalib.cbAnalogLOPResSource.SelectedIndex = 0
            InputSensorCalib.cbAnalogHwtSource.SelectedIndex = 0
            InputSensorCalib.cbAnalogFLSSource.SelectedIndex = 0
            InputSensorCalib.cbFlsReference.SelectedIndex = 0
            InputSensorCalib.pFuelSenRef.Visible = True

            '- Timer Set
            '-----------
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            '- deep sleep
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            frmTimers.pMonitoring.Height = 476
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            ' The Maximums are raised before any Value is written to these controls further down,
            ' because NumericUpDown and TrackBar both throw when Value exceeds Maximum. For
            ' example, the mains transfer default of 2 must fit under the new ceiling of 300.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            ' The up-down and track bar are set separately, each to a ceiling of 43200.
            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200

            '- Generator Set
            '---------------
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            ' These heights are replaced further down, 315 by 254 and 201 by 374, so the later
            ' values are the ones shown.
            frmGenerator.pCurrMon.Height = 315
            frmGenerator.pLoadMon.Height = 201

            frmGenerator.rbAltFitYes.Checked = True
            frmGenerator.cbPoles.SelectedItem = "4"
            frmGenerator.cbEcoPoles.SelectedItem = "4"
            ' This pick is replaced when cbACSys is rebuilt from AC_System_1_2 below and set to
            ' its first item.
            frmGenerator.cbACSys.SelectedItem = "1 Ph 2 Wire"
            ' Hidden here and shown again in the Display section below, so the panel ends visible.
            frmGenerator.pEngCTcorrectn.Visible = False
            frmGenerator.cbDGPhaseSeq.SelectedItem = "Clockwise"
            frmGenerator.cbDGPhaseRotAct.SelectedItem = "None"

            '- LoadUnbalance
            '---------------
            frmGenerator.cbLoadUnbalAction.Enabled = True
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True

            ' CT primary 200 and full-load rate 100 are written before the full-load controls are
            ' disabled, so the values stay while the user cannot edit them.
            frmGenerator.udCTPri.Value = 200
            frmGenerator.udFLRate.Value = 100

            '- OverCurrent
            '-------------
            frmGenerator.udOCTh.Value = 120
            frmGenerator.udOCDelay.Value = 5
            frmGenerator.cbOCAction.SelectedItem = "Shutdown"
            frmGenerator.udOCTh.Enabled = True
            frmGenerator.udOCDelay.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True

            '- LoadUnbalance
            '---------------
            frmGenerator.cbLoadUnbalAction.SelectedItem = "Shutdown"
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True

            ' The overload delay of 30 is written before udOLDelay.Minimum is raised to 1 further
            ' down. Since 30 already exceeds 1, raising the minimum leaves it unchanged.
            frmGenerator.udGenRate.Value = 10
            frmGenerator.udLoadMonTh.Value = 110
            frmGenerator.udOLDelay.Value = 30

            '- OverLoad
            '----------
            frmGenerator.cbOLAction.SelectedItem = "Shutdown"
            frmGenerator.udLoadMonTh.Enabled = True
            frmGenerator.udOLDelay.Enabled = True
            frmGenerator.trLoadMonTh.Enabled = True
            frmGenerator.trOLDelay.Enabled = True
            ' Both the up-down and the track bar for the full-load rate are disabled.
            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False

            ' Replaced by 335 a few lines below, after the AC system list is rebuilt.
            frmGenerator.pAltConfig.Height = 297

            '- AC System
            '-----------
            frmGenerator.cbACSys.Items.Clear()
            frmGenerator.cbACSys.Items.AddRange(myDefinitions.AC_System_1_2)
            ' Items(0) takes the first AC_System_1_2 entry, replacing the "1 Ph 2 Wire" pick made
            ' above. An empty array would throw here.
            frmGenerator.cbACSys.SelectedItem = frmGenerator.cbACSys.Items(0)

            frmGenerator.pAltConfig.Height = 335
            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215)
            frmGenerator.pCM.Height = 139
            '- Display
            '---------
            frmGenerator.pEngCTcorrectn.Visible = True
            frmGenerator.pCurrMon.Height = 254
            frmGenerator.pLoadMon.Height = 374

            frmGenerator.cbDGPhaseRotAct.Items.Clear()
            frmGenerator.cbDGPhaseRotAct.Items.AddRange(myDefinitions.Warning5)
            ' The phase-rotation action list becomes Warning5 and starts at its first entry,
            ' replacing the "None" pick made above.
            frmGenerator.cbDGPhaseRotAct.SelectedIndex = 0

            ' cbLoadUnbalAction1 is not rebuilt here, so index 0 relies on designer items.
            frmGenerator.cbLoadUnbalAction1.SelectedIndex = 0
            frmGenerator.udOLDelay.Minimum = 1
            ' Every load-unbalance label, unit, input and track bar is made visible, so the group
            ' appears together.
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

            '- Current Transformers Location
            '-------------------------------
            frmGenerator.cbCTLocation.Items.Clear()
            frmGenerator.cbCTLocation.Items.AddRange(myDefinitions.CT_Location)
            ' The location is picked by its text, so it takes effect only if CT_Location contains
            ' an item equal to "On Alt Output Cable".
            frmGenerator.cbCTLocation.SelectedItem = "On Alt Output Cable"

            '- Mains Set
            '-----------
            frmMains.chMainsMonEn.Checked = True
            ' cbMainsSys11 is rebuilt further down and reset to its first item, so this text pick
            ' does not last.
            frmMains.cbMainsSys.SelectedItem = "3 Ph 4 Wire"
            frmMains.cbMainsSys11.SelectedItem = "3 Ph 4 Wire"
            frmMains.cbMainsPhaseSeq.SelectedItem = "Clockwise"
            frmMains.cbMainsPhaseRotAct.SelectedItem = "None"
            ''TO hide redundant tabs
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon11)
            frmMains.tcMains.TabPages.Remove(frmMains.tpFreqMon)
            frmMains.tcMains.TabPages.Remove(frmMains.tpVoltMon)

            '- Load Sense Enable
            '-------------------
            frmMains.cbLoadSensingEn.Enabled = False
            frmMains.pMainsMon11.Height = 215
            '- Engine Set Point
            '------------------
            frmEngine.pSpeedMon.Height = 350
            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.udTeeth.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            ' These picks are replaced later, when both battery action lists are rebuilt from
            ' Warning5 and set to index 0.
            frmEngine.cbLowBatAction.SelectedItem = "Warning"
            frmEngine.cbHighBatAction.SelectedItem = "Warning"
            frmEngine.cbBattCharg.Checked = False
            frmEngine.cbCAAction.SelectedItem = "None"
            ' The up-down and track bar both get the range 0 to 500; a value outside it makes
            ' either control throw.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500
            frmEngine.pPreheat.Height = 232


            '- Maintenance Services
            '-----------------------
            frmMaintenance.cbAirAction.SelectedItem = "Notification"
            frmMaintenance.cbFuelAction.SelectedItem = "Notification"
            frmMaintenance.cbOilAction.SelectedItem = "Notification"

            ' pMaintenance is shown and pMaintenance12 hidden here. The later maintenance section
            ' swaps them, so pMaintenance12 ends visible.
            frmMaintenance.pMaintenance12.Visible = False
            frmMaintenance.pMaintenance.Visible = True

            ' The due date is 90 days from the moment this runs, with the time of day kept. A run
            ' at 09:30 gives 09:30 on the ninetieth day after.
            frmMaintenance.dpMnanceSerDueDate.Value = DateTime.Now.AddDays(90)
            frmMaintenance.udMnanceHrsValue.Value = 250

            ' Three governor tabs are hidden, along with the eco-speed, step-up, step-down, eco
            ' set-speed and set-speed selection controls.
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
            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            frmGovernor.pGenGains.Height = 393
            frmGovernor.pEngStrtStrtgy.Height = 228
            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 93)
            ' pGen1 takes the place of pGeneral as the visible panel.
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            ' Index 1 is the second entry, so cbGovActApp must already hold at least two designer
            ' items or this throws.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
            frmGovernor.cbGovMode.Items.Clear()
            ' The governor mode and set-point selection lists are rebuilt from definitions and
            ' start at their first entry.
            frmGovernor.cbGovMode.Items.AddRange(myDefinitions.Gov_Modes_1_2)
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)
            frmGovernor.cbSetSpeedSel1.Items.Clear()
            frmGovernor.cbSetSpeedSel1.Items.AddRange(myDefinitions.Set_Point_Selection12)
            frmGovernor.cbSetSpeedSel1.SelectedIndex = 0
            frmTimers.pMonitoring.Height = 476
            ' Add appends each page to the end of the strip. After the earlier removals, the mains
            ' tabs follow any remaining pages in the order monitoring 11, voltage, frequency.
            frmMains.tcMains.TabPages.Add(frmMains.tppMainsMon11)
            frmMains.tcMains.TabPages.Add(frmMains.tpVoltMon)
            frmMains.tcMains.TabPages.Add(frmMains.tpFreqMon)
            frmMains.cbLoadSensingEn.Enabled = True
            frmMains.cbMainsSys11.Items.Clear()
            frmMains.cbMainsSys11.Items.AddRange(myDefinitions.AC_System_1_2)
            frmMains.cbMainsSys11.SelectedItem = frmMains.cbMainsSys11.Items(0)
            frmMains.lbMainsMonEn.Visible = True
            frmMains.chMainsMonEn.Visible = True
            ' The UV, OV, UF and OF check boxes all start checked.
            frmMains.chUVEnable.Checked = True
            frmMains.chOVEnable.Checked = True
            frmMains.chUFEnable.Checked = True
            frmMains.chOFEnable.Checked = True

            frmMaintenance.pMaintenance12.Visible = True
            frmMaintenance.pMaintenance.Visible = False
            ' cbMnanceAction is not rebuilt here, so index 0 relies on designer items.
            frmMaintenance.cbMnanceAction.SelectedIndex = 0

            ' The battery actions are rebuilt from Warning5 and reset to the first entry,
            ' replacing the "Warning" picks above. cbCAAction uses the shorter Warning1 list,
            ' replacing its "None".
            frmEngine.cbLowBatAction.Items.Clear()
            frmEngine.cbLowBatAction.Items.AddRange(myDefinitions.Warning5)
            frmEngine.cbLowBatAction.SelectedIndex = 0
            frmEngine.cbHighBatAction.Items.Clear()
            frmEngine.cbHighBatAction.Items.AddRange(myDefinitions.Warning5)
            frmEngine.cbHighBatAction.SelectedIndex = 0
            frmEngine.cbCAAction.Items.Clear()
            frmEngine.cbCAAction.Items.AddRange(myDefinitions.Warning1)
            frmEngine.cbCAAction.SelectedIndex = 0


            ' The over-speed panel moves to (3, 105), and the speed panel shrinks to 331 pixels
            ' high.
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pSpeedMon.Height = 331

            '- Engine Speed Sense
            '----------------
            frmEngine.cbEngineSpeed.Items.Clear()
            frmEngine.cbEngineSpeed.Items.AddRange(myDefinitions.Engine_Speed_Sense1_2)
            ' Index 1 picks the second Engine_Speed_Sense1_2 entry. The array needs at least two
            ' entries, or this throws and the function returns False.
            frmEngine.cbEngineSpeed.SelectedIndex = 1

            ' The under-speed shutdown check box is shown while the under-speed action combo is
            ' hidden; the combo is re-enabled below but stays hidden.
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True

            frmEngine.lblUnderSpdAction.Visible = False
            frmEngine.cbUnderSpdAction.Visible = False

            ' The over-speed action keeps its "Shutdown" pick but cannot be changed.
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.Enabled = False

            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162


            ' Each timer is written twice, to the up-down and to the track bar, with the same
            ' number. Nothing here ties the two together, so a new default must be changed in both
            ' places, and each value must lie in its control's range or the assignment throws.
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
            '-GC1141E3 revision changes. Deep sleep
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
            '-GC1141E3 revision changes. Deep sleep
            frmTimers.trDeepSleep.Value = 10

            '- Eco generator/generator/Deep sleep value

            frmTimers.udEcoMonOn.Value = 10
            ' The Eco timers follow the same pattern, with matching up-down and track-bar values.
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

            ' The aviation start of 18 and stop of 6 are written to both the up-down and the track
            ' bar.
            frmTimers.udAviatnStart.Value = 18
            frmTimers.udAviatnStop.Value = 6
            frmTimers.udBTSlowTimer.Value = 5
            frmTimers.udBTSlowTimer.Value = 5


            frmTimers.trAviatnStart.Value = 18
            frmTimers.trAviatnStop.Value = 6
            frmTimers.trBTSlowTimer.Value = 5
            frmTimers.trBTSlowTimer.Value = 5

            ' Reached only when no earlier statement threw.
            Return True
        Catch ex As Exception
            ' Any exception ends the sequence early, so controls further down keep the state they
            ' had before this call.
            Return False

        End Try

    End Function

End Module
