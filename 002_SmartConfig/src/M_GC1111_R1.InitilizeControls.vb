Imports System.IO.Ports
Imports System.Math

Partial Module M_GC1111_R1

    ''' <summary>
    ''' Runs the whole GC1111 screen setup in one pass. It returns True when every step completes.
    ''' Any exception returns False, and steps already done stay applied while the rest are skipped.
    ''' </summary>
    Public Function InitilizeControls_GC1111R1() As Object

        Try
            'UI related changes are coded in this function
            'NOTE: Whenever required, some UI names are replaced with respect to controller type

            'Main form UI changes
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()

            frmMain.tsUpdateFacProfiles.Visible = False 'Factory profile update not applicable for GC1111
            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.SetDateAndTimeToolStripMenuItem.Visible = True
            frmMain.tsGovernor.Visible = False ' Governor is present only in GC1000 and GC11111


            '---------------------------------------------------------------------------------------------------------
            'Module general page changes
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode) 'This tab page is not applicable for PIU mode hence removing in ConfigMode
            frmModule.tcMod.TabPages.Remove(frmModule.tpNightModeRestrict)
            'LCD contrast and fuel saver mode option is not available , so making it as invisible States on tab charts 
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            ' The serial-number panel goes to y=63, and the general panel below starts at y=83, 20
            ' px lower.
            frmModule.pEngSerNum.Location = New Point(0, 63)
            frmModule.tbEngineSerNum.Clear()
            frmModule.tbEngineSerNum.Text = "blank.id"
            frmModule.lbEngineType.Text = "Engine ID"

            'Make the phone numbers as default value
            frmModule.mtServerPh.Text = "0000000000"
            frmModule.mtDealerPh.Text = "0000000000"
            frmModule.mtOwnerPh.Text = "0000000000"
            frmModule.pLanguage.Hide()

            'To align entire chart Panel positions are getting changed.
            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.pGeneral.Height = 220
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153

            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True

            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True

            'Module general
            SetModuleGeneral(myDefinitions.Start_Mode)
            'Display
            SetModuleDisp()
            'Communication
            SetModuleComm(myDefinitions.Communication_Mode)

            ' Removal matches the exact item text. If no entry equals "GSM", the list is left
            ' unchanged.
            frmModule.cbCommMode.Items.Remove("GSM")

            frmModule.lblParityBit.Visible = False
            frmModule.cbParityBit.Visible = False
            frmModule.lblParityBit.Enabled = False
            frmModule.cbParityBit.Enabled = False

            '---------------------------------------------------------------------------------------------------------------'

            'Digital inputs
            'removing unwanted tabpages from Configuration
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF) 'remove unwanted tab pages for GC1111
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            'Digital inputs changes common functions used here
            SetDigitalInputSources(DigitalInputSources_GC1111R1)
            SetAnalogAsDigitalInputSources(DigitalInputSources_GC1111R1)
            SetDigitalInputPolarities()
            SetDigitalInputAction(myDefinitions.Warning5)
            SetDigitalInputActivation()

            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            'Analog as digital inputs
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(myDefinitions.Warning5)
            SetAnalogInputAsDigitalActivation()

            'Analog inputs
            'Remove all tab pages from Configuration and insert the required tab pages in sequence.
            'Insert is used to place the tab pages in required sequence
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor) 'remove unwanted tab pages for GC1111
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)

            ' The LOP page was removed just above. Inserting it at index 0 makes it the first
            ' analog tab. The other removed pages stay off the control.
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)

            'Name assigned to analog as digital depending on hardware (Dig inputs F,G and H can be configured as sensors in GC1222)
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"

            'Engine Temp Sensor config
            'ReDefine the sensors selection options
            InputSensorCalib.tpEngTempInput.Text = "Engine Temp Sensor"
            ' The header pairs this sensor with digital input G, matching the "Auxiliary Input G"
            ' name above. Both texts should change together.
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Engine Temp Sensor / Dig Input G"
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, myDefinitions.Sensor_Selection5)

            'ReDefine the online action options for high water temp sensor
            InputSensorCalib.pHwtShtWar.Visible = False
            'The below parameters are defined to set the positions of the circuit fault warning for GC11xx- the warning is not needed
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = True
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = False
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Warning"
            ' SelectedIndex 0 needs a non-empty list. An empty list throws, and the function
            ' returns False with the later screens left unadjusted.
            InputSensorCalib.cbTempAction.SelectedIndex = 0
            ' Raising Minimum or lowering Maximum on a NumericUpDown clamps its current Value into
            ' the new range. A value loaded earlier outside 10-250 changes silently.
            InputSensorCalib.udTempThres.Minimum = 10
            InputSensorCalib.udTempThres.Maximum = 250

            'LOP voltage analog config - redefining the options
            InputSensorCalib.tpLOPInput.Text = "LOP Sensor"
            ' The header pairs the LOP sensor with digital input F, in step with the tbDIFName
            ' text above.
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "LOP Sensor / Dig Input F"
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, myDefinitions.Sensor_Selection4)
            InputSensorCalib.chOilAlarm.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Warning"
            ' The shutdown/warning panel stays on the form but goes behind other panels. It is
            ' disabled so it takes no input, and it is placed at 620,144.
            InputSensorCalib.pLOPShtWar.SendToBack()
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = False
            InputSensorCalib.pLOPShtWar.Enabled = False
            InputSensorCalib.pLOPShtWar.Location = New Point(620, 144)
            InputSensorCalib.cbLowAction.SelectedIndex = 0

            'Fuel level sensor
            'ReDefine Fuel Level Sensor  option
            InputSensorCalib.tpFuelLvlInput.Text = "Fuel Lvl Sensor"
            ' The header pairs the fuel level sensor with digital input H, in step with the
            ' tbDIHName text above.
            InputSensorCalib.lblFLSSensorPanelHeader.Text = "Fuel Level Sensor / Dig Input H"
            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, myDefinitions.Sensor_Selection23)
            ' Removal matches the exact text put in by Sensor_Selection23. A mismatch would leave
            ' the 0-5V choice selectable.
            InputSensorCalib.cbAnalogFLSSource.Items.Remove("Fuel Lvl 0-5V Sensor") 'GC1111 support only for 4-20mA sensor
            ' Shutdown, warning and theft alarms start enabled for the fuel level sensor.
            InputSensorCalib.chFlsShutdownEnable.Checked = True
            InputSensorCalib.chFlsWarningEnable.Checked = True
            SetDropDownProperties(InputSensorCalib.cbFuelAction, myDefinitions.Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            SetDropDownProperties(InputSensorCalib.cbFlsReference, myDefinitions.Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = False
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            InputSensorCalib.lblFuelCktOpenAlarm.Visible = False
            InputSensorCalib.cbFuelAction.Visible = False
            ' Fuel tank capacity is capped at 500. The minimum stays as set elsewhere.
            InputSensorCalib.udFuelCap.Maximum = 500

            'LOP 4-20mA sensor
            InputSensorCalib.tpLOPCurrSens.Text = "LOP 4-20mA"
            ' The header pairs the LOP 4-20mA sensor with digital input I, in step with tbDIOName
            ' set just below.
            InputSensorCalib.lblLOPCurrSensHeader.Text = "LOP 4-20mA / Dig Input I"
            SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, myDefinitions.Sensor_Selection34)
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input I"

            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Warning"
            InputSensorCalib.chLOPCurCktAlarm.Visible = True
            InputSensorCalib.chLOPCurWarnEn.Visible = False


            'Hiding the user configurable threshold type as above is not configurable in GC1222
            InputSensorCalib.cbS3ThresholdType.Visible = False
            'Hiding the user configurable alarm name
            InputSensorCalib.tbS3AuxSensorAlarmName.Visible = False
            'Hiding the Online Action header and combo box
            InputSensorCalib.pS3ShtWar.Visible = False
            ' The action is pinned to the first entry, because its selector panel is hidden just
            ' above.
            InputSensorCalib.cbS3LOPAction.SelectedIndex = 0
            'For GC11xx Low Threshold Value is fixed and cannot be changed by the end user
            InputSensorCalib.udS3LOPThreshold.Enabled = False


            ' MaxLength only limits typing, so the largest entry a user can type is 999. Text set
            ' in code is not cut to three characters.
            InputSensorCalib.tbLOPCurry1.MaxLength = 3
            InputSensorCalib.tbLOPCurry2.MaxLength = 3
            InputSensorCalib.tbLOPCurry3.MaxLength = 3
            InputSensorCalib.tbLOPCurry4.MaxLength = 3
            InputSensorCalib.tbLOPCurry5.MaxLength = 3
            InputSensorCalib.tbLOPCurry6.MaxLength = 3
            InputSensorCalib.tbLOPCurry7.MaxLength = 3
            InputSensorCalib.tbLOPCurry8.MaxLength = 3
            InputSensorCalib.tbLOPCurry9.MaxLength = 3
            InputSensorCalib.tbLOPCurry10.MaxLength = 3
            'outputs UI changes

            'Defining digital output sources
            SetOutputs(DigitalOutputSources_GC1111R1)

            'Timers common changes and some UI changes and Parameter min max calculations
            'PIU timers not there for GC30 Hardware so removing the tab page and adding only required tab pages
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)

            SetTimerCranking()
            ' The double-crank option is hidden after SetTimerCranking, so a later visibility
            ' change in that call cannot bring it back.
            frmTimers.p2xCrank.Visible = False

            frmTimers.ttTimer.SetToolTip(frmTimers.lbStartDelay, "When preheat output is configured, then this timer will start after Preheat timer in Manual mode & this timer will not execute in Auto when preheat is configured")

            'NOTE: Fail To stop time is not present in GC1111
            SetTimerGeneral()
            ' The monitoring panel is set to 440 after SetTimerGeneral, so this height is the one
            ' that sticks.
            frmTimers.pMonitoring.Height = 440
            frmTimers.lbFailStop.Text = "Stop Hold Delay"

            frmTimers.ttTimer.SetToolTip(frmTimers.lbFailStop, "Additional time duration for which the engine stop action continues when the engine is detected as stopped.")


            ' The up-down and the trackbar both span 0-120, so moving either control stays within
            ' the other's range.
            frmTimers.udFailStop.Minimum = 0
            frmTimers.udFailStop.Maximum = 120
            frmTimers.trFailStop.Minimum = 0
            frmTimers.trFailStop.Maximum = 120

            frmTimers.lbStopSol.Text = "Stop Fail Alarm Delay"
            frmTimers.ttTimer.SetToolTip(frmTimers.lbStopSol, "Time duration for which engine executes stop action..")


            frmTimers.udStopSol.Minimum = 10
            frmTimers.udStopSol.Maximum = 120
            frmTimers.trStopSol.Minimum = NumberOfAuxiliaryStings
            frmTimers.trStopSol.Maximum = 120

            'Generator Settings
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            'Generator 1 Configuration
            SetGeneratorAlternatorConfig(myDefinitions.No_Of_Poles, myDefinitions.AC_System, myDefinitions.Warning1)
            ' Both alternator-fitted choices are disabled, so the user cannot change the current
            ' setting.
            frmGenerator.rbAltFitYes.Enabled = False
            frmGenerator.rbAltFitNo.Enabled = False
            frmGenerator.pAltConfig.Height = 235

            ' The up-down and its trackbar get the same limits, so both controls cover one range.
            ' For example, load voltage is 90-450 on both.
            SetMinMaxValues(frmGenerator.udLoadVolt, 90, 450)
            SetMinMaxValues(frmGenerator.trLoadVolt, 90, 450)
            SetMinMaxValues(frmGenerator.udLoadFreq, 40, 65)
            SetMinMaxValues(frmGenerator.trLoadFreq, 40, 65)

            'Generator voltage monitoring
            SetGeneratorVoltageMonitoring() 'Sets all the parameter ranges
            ' Each under/over-voltage pair is offset by 5. Shutdown 0-395 sits below warning
            ' 5-400, and over-voltage warning 100-795 sits below shutdown 105-800, so at the
            ' limits shutdown stays 5 V beyond warning.
            SetMinMaxValues(frmGenerator.udUVShutTh, 0, 395)
            SetMinMaxValues(frmGenerator.trUVShutTh, 0, 395)
            SetMinMaxValues(frmGenerator.udUVWarTh, 5, 400)
            SetMinMaxValues(frmGenerator.trUVWarTh, 5, 400)
            SetMinMaxValues(frmGenerator.udOVShutTh, 105, 800)
            SetMinMaxValues(frmGenerator.trOVShutTh, 105, 800)
            SetMinMaxValues(frmGenerator.udOVWarTh, 100, 795)
            SetMinMaxValues(frmGenerator.trOVWarTh, 100, 795)

            frmGenerator.generatorFrequencyScale = 1 'Set genframes frequency scale to 1
            'decimal places for all the frequency parameters set to 0 for GC1111, because the increment is 1
            frmGenerator.udUFShutTh.DecimalPlaces = 0
            frmGenerator.udUFWarTh.DecimalPlaces = 0
            frmGenerator.udOFShutTh.DecimalPlaces = 0
            frmGenerator.udOFWarTh.DecimalPlaces = 0

            frmGenerator.udUFShutTh.Increment = 1
            frmGenerator.udUFWarTh.Increment = 1
            frmGenerator.udOFShutTh.Increment = 1
            frmGenerator.udOFWarTh.Increment = 1
            SetMinMaxValues(frmGenerator.udUFShutTh, NumberOfAuxiliaryStings, 59)
            SetMinMaxValues(frmGenerator.trUFShutTh, NumberOfAuxiliaryStings, 59)
            ' Frequency ranges are in whole Hz, since the scale is 1 and decimals are 0.
            ' Over-frequency warning 25-74 sits 1 Hz below shutdown 26-75.
            SetMinMaxValues(frmGenerator.udUFWarTh, 11, 60)
            SetMinMaxValues(frmGenerator.trUFWarTh, 11, 60)
            SetMinMaxValues(frmGenerator.udOFShutTh, 26, 75)
            SetMinMaxValues(frmGenerator.trOFShutTh, 26, 75)
            SetMinMaxValues(frmGenerator.udOFWarTh, 25, 74)
            SetMinMaxValues(frmGenerator.trOFWarTh, 25, 74)

            'Generator Frequency Monitoring
            SetGeneratorFrequencyMonitoring()

            'Generator Current Monitoring ,Generator and mains
            frmGenerator.pEngCTcorrectn.Visible = False 'Generator CT correction not supported for GC1111
            SetGeneratorCurrentMon(myDefinitions.Warning2, myDefinitions.CT_Location)

            'Load unbalance alone available in GC1111
            SetDropDownProperties(frmGenerator.cbLoadUnbalAction, myDefinitions.Warning2)
            'Overload monitoring not available
            'Changing Current Monitoring field location as over load monitoring field is invisible
            frmGenerator.pCM.Visible = True
            frmGenerator.pCM.Location = New Point(0, 112)
            ' The current panel is moved up to y=112 and set to height 317 to fill the space left
            ' by the hidden overload section.
            frmGenerator.pCurrMon.Height = 317

            'CT location option make it as in-visible in current monitoring for GC1111
            frmGenerator.pCTLocation.Visible = False

            'Overload monitoring not available, so fault rate parameter available in current monitoring
            'setting the maximum value of  no load fault rate to 8000
            frmGenerator.udFLRate.Maximum = 8000

            'loadunbalance
            'After all parameters can be monitored on load by default
            frmGenerator.udLoadUnbalTh.Visible = True
            frmGenerator.udLoadUnbalDelay.Visible = True
            frmGenerator.trLoadUnbalTh.Visible = True
            frmGenerator.trLoadUnbalDelay.Visible = True
            frmGenerator.udLoadMonTh.Enabled = True
            frmGenerator.udOLDelay.Enabled = True
            frmGenerator.trLoadMonTh.Enabled = True
            frmGenerator.trOLDelay.Enabled = True
            frmGenerator.lbLoadUnbalAction.Visible = True
            frmGenerator.lbLoadUnbalTh.Visible = True
            frmGenerator.lbLoadUnbalDelay.Visible = True
            frmGenerator.lbLoadUnbalThUnit.Visible = True
            frmGenerator.lbLoadUnbalDelayUnit.Visible = True
            frmGenerator.cbLoadUnbalAction.Enabled = True
            frmGenerator.cbLoadUnbalAction.Visible = True
            SetMinMaxValues(frmGenerator.udOCTh, 50, 130)
            SetMinMaxValues(frmGenerator.trOCTh, 50, 130)
            SetMinMaxValues(frmGenerator.udLoadUnbalTh, 5, 200)
            SetMinMaxValues(frmGenerator.trLoadUnbalTh, 5, 200)
            SetMinMaxValues(frmGenerator.udLoadUnbalDelay, 1, 600)
            SetMinMaxValues(frmGenerator.trLoadUnbalDelay, 1, 600)

            'Generator Load Monitoring
            SetGeneratorLoadMon(myDefinitions.Warning1, myDefinitions.Warning1)
            'Only under load monitoring will be there
            frmGenerator.pLoadMon.Height = 200
            ' Generator rating runs 0-800 on both the up-down and the trackbar.
            SetMinMaxValues(frmGenerator.udGenRate, 0, 800)
            SetMinMaxValues(frmGenerator.trGenRate, 0, 800)
            'Updating Under load limit setting
            SetMinMaxValues(frmGenerator.udLoadMonTh, 50, 130)
            SetMinMaxValues(frmGenerator.trLoadMonTh, 50, 130)

            'Mains Settings
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            'Mains configuration
            SetMainsConfig11Config(myDefinitions.AC_System, myDefinitions.Warning4)

            'Mains voltage monitoring
            SetMainsVoltageMonitoring() 'Set all parameter ranges
            ' Mains trip/return ranges are offset by 2 V. For example, under-voltage trip 0-398
            ' against return 2-400 lets return always sit 2 V above the highest trip.
            SetMinMaxValues(frmMains.udUVTrip, 0, 398)
            SetMinMaxValues(frmMains.trUVTrip, 0, 398)

            'USE UVR>= 2V as we dont allow UVTR to be less that 2
            SetMinMaxValues(frmMains.udUVReturn, 2, 400) 'return values changed to starts with 2 as UVTR is 2 always
            SetMinMaxValues(frmMains.trUVReturn, 2, 400)

            SetMinMaxValues(frmMains.udOVReturn, 100, 798)
            SetMinMaxValues(frmMains.trOVReturn, 100, 798)
            SetMinMaxValues(frmMains.udOVTrip, 102, 800)
            SetMinMaxValues(frmMains.trOVTrip, 102, 800)

            'Mains frequency monitoring
            frmMains.mainsFrequencyScale = 1 'Set mains frequency scale to 1
            'decimal places for all the frequency parameters set to 0 for GC1111, because the increment is 1
            frmMains.udUFTrip.DecimalPlaces = 0
            frmMains.udUFReturn.DecimalPlaces = 0
            frmMains.udOFReturn.DecimalPlaces = 0
            frmMains.udOFTrip.DecimalPlaces = 0

            frmMains.udUFTrip.Increment = 1
            frmMains.udUFReturn.Increment = 1
            frmMains.udOFTrip.Increment = 1
            frmMains.udOFReturn.Increment = 1
            'min and max limits
            SetMinMaxValues(frmMains.udUFTrip, 0, 67)
            SetMinMaxValues(frmMains.trUFTrip, 0, 67)
            SetMinMaxValues(frmMains.udUFReturn, 1, 68)
            SetMinMaxValues(frmMains.trUFReturn, 1, 68)

            SetMinMaxValues(frmMains.udOFReturn, 2, 69)
            SetMinMaxValues(frmMains.trOFReturn, 2, 69)
            SetMinMaxValues(frmMains.udOFTrip, 3, 70)
            SetMinMaxValues(frmMains.trOFTrip, 3, 70)

            SetMainsFrequencyMonitoring()

            'Engine Settings
            frmEngine.pCrankDis.Height = 355
            ' The pressure-at-start option is disabled and relabelled "Reserved", so it cannot be
            ' switched on.
            frmEngine.lblPresMonStartSensor.Enabled = False
            frmEngine.chPresMonStartSensor.Enabled = False
            frmEngine.lblPresMonStartSensor.Text = "Reserved"

            'Engine Speed monitoring
            frmEngine.pSpeedMon.Height = 320
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pUnderOverSpeed.Location = New Point(3, 148)

            ' The W-point frequency runs 0-500 on both the up-down and its trackbar.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            SetEngSpeedMon(myDefinitions.Engine_Speed_Sense)
            ' Index 1 is forced while the list is still enabled. It is then locked below, so the
            ' user cannot pick another speed source.
            frmEngine.cbEngineSpeed.SelectedIndex = 1 'Only Alternator Swing is applicable for GC1000; Aux tp speed is not applicable
            frmEngine.cbEngineSpeed.Enabled = False

            'Engine cranking disconnect
            SetEngCrankDisconnect()

            'Engine battery monitoring
            SetEngBattMon(myDefinitions.Warning1, myDefinitions.Warning1)

            'Engine charge alternator monitoring
            SetEngChrgAlt(myDefinitions.Warning1)

            ' Only the maximums change here. The minimums come from SetEngChrgAlt.
            frmEngine.udCAFailTh.Maximum = 360
            frmEngine.trCAFailTh.Maximum = 360

            'Engine preheat 
            SetEngPreheat()
            'Increasing the height of panel to move the UI and place it much below the Logic 1 option
            frmEngine.pPreheat.Height = 162
            SetMinMaxValues(frmEngine.udPHTemp, NumberOfAuxiliaryStings, 60)
            SetMinMaxValues(frmEngine.trPHTemp, NumberOfAuxiliaryStings, 60)

            'Maintenance
            SetMaintenance()
            frmMaintenance.pMaintenance12.Visible = False
            ' Only the single maintenance panel is shown. The pMaintenance12 layout is hidden.
            frmMaintenance.pMaintenance.Visible = True

            'Governor settings
            'Removing the undesired tab pages
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEngStartStrategy)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovStartStop)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)

            'Based on the governor applicable only gen mode will be present
            frmGovernor.pGen1.Visible = False
            frmGovernor.pGeneral.Visible = True
            frmGovernor.pGeneral.Height = 293
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise" 'By default CCW (changed in code gen value is multiplied by-1 and loaded in UI)
            'Set Speed selection is not present for GC1111
            frmGovernor.lbSetSpeedSel.Visible = False
            frmGovernor.cbSetSpeedSel.Visible = False
            'Changing the x and y location to avoid panel overlapping matching with the UI
            'Governor General change UI
            frmGovernor.cpGovParalleling.Visible = True
            ' The paralleling panel at y=155 and the utility panel at y=220 sit below the 293-high
            ' general panel's upper controls, so the two do not overlap.
            frmGovernor.cpGovParalleling.Location = New Point(1, 155)
            frmGovernor.pGovGenGCUtility.Location = New Point(1, 220)
            frmGovernor.udDroop.Enabled = True
            ' Clearing first means only the Gov_Modes entries remain, minus the three universal
            ' modes removed below.
            frmGovernor.cbGovMode.Items.Clear()
            SetDropDownProperties(frmGovernor.cbGovMode, myDefinitions.Gov_Modes)
            ' These removals match exact item text from Gov_Modes. A text change in the
            ' definitions would leave the mode in the list.
            frmGovernor.cbGovMode.Items.Remove("Universal isochronous")
            frmGovernor.cbGovMode.Items.Remove("Universal paralleling")
            frmGovernor.cbGovMode.Items.Remove("Universal droop")
            ' Items.Item(0) throws if all entries were removed above. The Catch then returns False
            ' and skips everything from here on, including centring and the Egov settings.
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items.Item(0)
            ' This runs after pGeneral is made visible and set to height 293, so any size-based
            ' placement uses the final size.
            CenterPanelinTabpage(frmGovernor.tpGovGen, frmGovernor.pGeneral)
            ' The paralleling low limit runs 500-4000 on both controls.
            SetMinMaxValues(frmGovernor.udParaLow, 500, 4000)
            SetMinMaxValues(frmGovernor.trParaLow, 500, 4000)

            'Governor Generator Egov
            frmGovernor.pGenEgovEcono.Location = New Point(3, 55)
            ' The gains panel height is set before SetGovernorGenEgov, which may still adjust it.
            frmGovernor.pGenGains.Height = 320
            SetGovernorGenEgov(myDefinitions.Set_Point_Selection12)

            'Governor Engine Egov
            SetGovernorEngEgov()
            ' Index 1 is chosen after SetGovernorEngEgov, so this selection is the one left
            ' showing.
            frmGovernor.cbGovActApp.SelectedIndex = 1

            ' True is returned boxed as Object, because of the declared return type.
            Return True

        Catch ex As Exception
            Return False
        End Try

    End Function

End Module
