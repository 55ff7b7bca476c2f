' Prepares the shared configuration forms for GC1213R1, working screen by screen through module
' settings, inputs, outputs and timers, generator, mains, engine, maintenance and governor. On
' each screen it removes tab pages not offered here, calls the common helpers in
' M_Initilization_Controls to fill drop-downs and defaults, and then overrides visibility,
' captions, positions, panel heights and numeric limits. Most numeric boxes and their matching
' trackbars get the same range through paired SetMinMaxValues calls. The whole sequence runs
' inside one Try block, and the result comes back as a Boolean inside the returned Object.
Partial Public Class GC1213R1

    ''' <summary>
    ''' Returns True once every step has run and False as soon as any step throws. There is no
    ''' rollback, so after False the forms keep every change made before the failing step. The
    ''' Boolean is boxed in the Object return type.
    ''' </summary>
    Public Function InitilizeControlsGC1213_R1() As Object
        Try
            ' Runs first, before any form is touched.
            SetProductFunctionNames()
            ' Empties the main list area so controls from an earlier setup do not stay on screen.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = False
            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.SetDateAndTimeToolStripMenuItem.Visible = True


            '< ----------------------------------- Module Start ---------------------------------->

            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            ' Four module tab pages are taken out of tcMod, so their settings cannot be reached
            ' for this model.
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpNightModeRestrict)

            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            ' The engine serial panel is pinned at y=63, and the general module panel below it is
            ' placed at y=83 once the language panel is hidden.
            frmModule.pEngSerNum.Location = New System.Drawing.Point(0, 63)

            frmModule.tbEngineSerNum.Clear()
            ' Default engine id shown until the user types one.
            frmModule.tbEngineSerNum.Text = "blank.id"

            ' Server, dealer and owner phone boxes start as ten zeros.
            frmModule.mtServerPh.Text = "0000000000"
            frmModule.mtDealerPh.Text = "0000000000"
            frmModule.mtOwnerPh.Text = "0000000000"

            frmModule.pLanguage.Hide()
            frmModule.pModGen.Location = New System.Drawing.Point(0, 83)
            frmModule.pGeneral.Height = 220
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153

            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True

            ' Deep-sleep and power-on mode controls are both shown and enabled, whatever state an
            ' earlier setup left them in.
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True

            ' Start_Mode and Communication_Mode are the source lists passed to the shared module
            ' helpers.
            M_Initilization_Controls.SetModuleGeneral(Start_Mode)
            M_Initilization_Controls.SetModuleDisp()
            M_Initilization_Controls.SetModuleComm(Communication_Mode)

            ' Appended to the communication mode list after SetModuleComm has run, so it comes
            ' after the entries already in the list.
            frmModule.cbCommMode.Items.Add("GSM")

            '< ----------------------------------- Module End ------------------------------------->

            '< ----------------------------------- Inputs Start ---------------------------------->
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            ' Only digital input tabs A to E stay, which matches the five names set below.
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            ' Both the plain digital inputs and the analog-as-digital inputs take their source
            ' list from DigitalInputSources_GC1213_R1.
            M_Initilization_Controls.SetDigitalInputSources(DigitalInputSources_GC1213_R1)
            M_Initilization_Controls.SetAnalogAsDigitalInputSources(DigitalInputSources_GC1213_R1)
            M_Initilization_Controls.SetDigitalInputPolarities()
            M_Initilization_Controls.SetDigitalInputAction(Warning2)
            M_Initilization_Controls.SetDigitalInputActivation()

            ' Default display names for the five auxiliary digital inputs.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            ' Polarity, action (from Warning2) and activation lists for the analog inputs used as
            ' digital inputs are set the same way as for the plain digital inputs.
            M_Initilization_Controls.SetAnalogInputAsDigitalPolarities()
            M_Initilization_Controls.SetAnalogInputAsDigitalAction(Warning2)
            M_Initilization_Controls.SetAnalogInputAsDigitalActivation()

            ' Five sensor tabs are removed, but the engine temperature and fuel level tabs stay in
            ' place.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)

            ' The LOP input page was removed just before, so inserting it at index 0 makes it the
            ' first analog tab instead of adding a second copy.
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)


            ' The three analog sensors double as digital inputs F, G and H, and the panel headers
            ' below name both roles.
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"

            InputSensorCalib.tpLOPInput.Text = "LOP Sensor"
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "LOP Sensor / Dig Input F"
            InputSensorCalib.tpEngTempInput.Text = "Engine Temp Sensor"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Engine Temp Sensor / Dig Input G"
            InputSensorCalib.tpFuelLvlInput.Text = "Fuel Lvl Sensor"
            InputSensorCalib.lblFLSSensorPanelHeader.Text = "Fuel Level Sensor / Dig Input H"

            '--------- Analog GCU Engine Analog Start ------------

            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)

            ' With the dedicated circuit-fault action box hidden, the circuit-fault warning check
            ' box stays visible and the temperature alarm label is reused for the circuit-fault
            ' action.
            InputSensorCalib.pHwtShtWar.Visible = False
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = True
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = False
            '======================================================================
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action" '  This is a work around.
            ' Setting SelectedIndex to 0 throws when the list is empty, which ends setup through
            ' the Catch block. The same holds for every SelectedIndex assignment below.
            InputSensorCalib.cbTempAction.SelectedIndex = 0
            '======================================================================
            InputSensorCalib.udTempThres.Maximum = 250

            ' Oil pressure resistive sensor choices come from Sensor_Selection4.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)

            InputSensorCalib.chOilAlarm.Visible = True

            '======================================================================
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.pLOPShtWar.SendToBack()
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = False
            InputSensorCalib.pLOPShtWar.Enabled = False
            InputSensorCalib.pLOPShtWar.Location = New System.Drawing.Point(620, 144)
            ' Starts the low oil pressure action on its first entry.
            InputSensorCalib.cbLowAction.SelectedIndex = 0
            '======================================================================
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection6)

            ' Fuel level shutdown and warning are both checked by default.
            InputSensorCalib.chFlsShutdownEnable.Checked = True

            InputSensorCalib.chFlsWarningEnable.Checked = True 'This line is added in Version 2.10.0.3. This was reseted to have warning airways checked on startup.

            ' The fuel action list is filled from Warning5 and shown here. A later step in the
            ' fuel block hides it again, so it ends up hidden.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            InputSensorCalib.cbFuelAction.Visible = True

            ' Fuel theft alarm starts enabled.
            InputSensorCalib.chFuelTheftAlarm.Checked = True

            ' The sensor reference list is filled even though its panel is hidden just below.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)

            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = False

            '================================================
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            ' Only the tank capacity sub-panel is shown, and the fuel consumption sub-panel stays
            ' hidden.
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            '================================================

            '================================================
            InputSensorCalib.lblFuelCktOpenAlarm.Visible = False
            InputSensorCalib.cbFuelAction.Visible = False

            ' Tank capacity is capped at 500.
            InputSensorCalib.udFuelCap.Maximum = 500

            '================================================
            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Warning"
            InputSensorCalib.lbFuelWarThresh.Text = "Warning Threshold"

            ' Starts the radiator action on its first entry.
            InputSensorCalib.cbRadAction.SelectedIndex = 0

            '---------- Analog GCU Engine Analog End ------------

            '< ----------------------------------- Inputs End ------------------------------------->

            '< ----------------------------------- Outputs Start ---------------------------------->

            M_Initilization_Controls.SetOutputs(DigitalOutputSources_GC1213_R1)

            ' GC1213 R1 should not have PIU in configuration
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            ' The EcoGen timer tab is removed along with the PIU tab.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)

            M_Initilization_Controls.SetTimerCranking()
            ' Hidden after SetTimerCranking has run, so this line decides the final visibility of
            ' the double-crank panel.
            frmTimers.p2xCrank.Visible = False
            M_Initilization_Controls.SetTimerGeneral()

            '============================================
            frmTimers.pMonitoring.Height = 440

            ' The fail-stop controls are relabelled and given a tooltip for a stop hold delay,
            ' with the box and trackbar both ranging 0 to 120.
            frmTimers.lbFailStop.Text = "Stop Hold Delay"
            frmTimers.ttTimer.SetToolTip(frmTimers.lbFailStop, "Additional time duration for which the engine stop action continues when the engine is detected as stopped.")
            frmTimers.udFailStop.Minimum = 0
            frmTimers.udFailStop.Maximum = 120
            frmTimers.trFailStop.Minimum = 0
            frmTimers.trFailStop.Maximum = 120

            ' The stop solenoid controls become the stop fail alarm delay. The numeric box is
            ' limited to 10 to 120.
            frmTimers.lbStopSol.Text = "Stop Fail Alarm Delay"
            frmTimers.ttTimer.SetToolTip(frmTimers.lbStopSol, "Time duration for which engine executes stop action..")
            frmTimers.udStopSol.Minimum = 10
            frmTimers.udStopSol.Maximum = 120
            ' The trackbar's lower limit is taken from NumberOfAuxiliaryStings, not from a literal
            ' like the box above.
            frmTimers.trStopSol.Minimum = NumberOfAuxiliaryStings
            frmTimers.trStopSol.Maximum = 120

            '< ----------------------------------- Outputs End ------------------------------------>

            '< ----------------------------------- Generator Tab Start ------------------------------>

            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            ' This parameters are added newly to enhance the current functionalities.
            M_Initilization_Controls.SetGeneratorAlternatorConfig(No_Of_Poles, AC_System, Warning5)

            ' Changing the panel height to cover dedicated selction parameter left in the DGPhaseSequence dropdown

            frmGenerator.pAltConfig.Height = 240

            ' Phase sequence starts on its first entry.
            frmGenerator.cbDGPhaseSeq.SelectedIndex = 0

            '<--------- Generator Voltage Monitoring------------------>

            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadVolt, 90, 450)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadVolt, 90, 450)

            '<--------- Generator Frequency Monitoring------------------>

            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadFreq, 40, 65)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadFreq, 40, 65)

            ' Generator voltage thresholds. Each warning limit sits 5 inside its shutdown limit:
            ' under-voltage shutdown 0–395 against warning 5–400, and over-voltage shutdown
            ' 105–800 against warning 100–795.
            M_Initilization_Controls.SetGeneratorVoltageMonitoring()
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUVShutTh, 0, 395)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUVShutTh, 0, 395)

            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUVWarTh, 5, 400)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUVWarTh, 5, 400)

            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOVShutTh, 105, 800)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOVShutTh, 105, 800)

            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOVWarTh, 100, 795)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOVWarTh, 100, 795)

            ' A frequency scale of 1 with zero decimal places makes all four frequency boxes show
            ' whole numbers.
            frmGenerator.generatorFrequencyScale = 1
            frmGenerator.udUFShutTh.DecimalPlaces = 0
            frmGenerator.udUFWarTh.DecimalPlaces = 0
            frmGenerator.udOFShutTh.DecimalPlaces = 0
            frmGenerator.udOFWarTh.DecimalPlaces = 0
            ' The under-frequency shutdown minimum comes from NumberOfAuxiliaryStings, and its
            ' maximum of 59 is one below the warning maximum of 60.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUFShutTh, NumberOfAuxiliaryStings, 59)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUFShutTh, NumberOfAuxiliaryStings, 59)

            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUFWarTh, 11, 60)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUFWarTh, 11, 60)

            ' Over-frequency warning limits sit one below the shutdown limits: shutdown 26–75
            ' against warning 25–74.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOFShutTh, 26, 75)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOFShutTh, 26, 75)

            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOFWarTh, 25, 74)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOFWarTh, 25, 74)

            M_Initilization_Controls.SetGeneratorFrequencyMonitoring()

            ' Engine CT correction is not shown for this model.
            frmGenerator.pEngCTcorrectn.Visible = False

            '<--------- Generator Currect Monitoring------------------>
            M_Initilization_Controls.SetGeneratorCurrentMon(Warning2, CT_Location)

            M_Initilization_Controls.SetDropDownProperties(frmGenerator.cbLoadUnbalAction, Warning2)

            ' The current measurement panel is shown at y=112, and its container is resized to 317
            ' to hold it.
            frmGenerator.pCM.Visible = True
            frmGenerator.pCM.Location = New System.Drawing.Point(0, 112)

            frmGenerator.pCurrMon.Height = 317

            '============================================

            'Moving these items to Current measurement Tab

            frmGenerator.pCTLocation.Visible = False

            ' Unbalance, overload and overcurrent controls are all enabled and shown after
            ' SetGeneratorCurrentMon has run, so their final state is set here.
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalTh.Visible = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.udLoadUnbalDelay.Visible = True

            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalTh.Visible = True
            frmGenerator.trLoadUnbalDelay.Enabled = True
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

            frmGenerator.udOCTh.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True

            ' Overcurrent threshold is limited to 50–130.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOCTh, 50, 130)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOCTh, 50, 130)

            ' as overriding this factory default 100% threshold value for Over load trip and returns
            ' Changing origianl values to min 5% and max 200%. 
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadUnbalTh, 5, 200)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadUnbalTh, 5, 200)

            ' Unbalance delay ranges from 1 to 600.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadUnbalDelay, 1, 600)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadUnbalDelay, 1, 600)

            ' Both load monitoring actions use Warning1.
            M_Initilization_Controls.SetGeneratorLoadMon(Warning1, Warning1)

            frmGenerator.pLoadMon.Height = 200


            ' Generator rating 0–800 and load monitoring threshold 50–130 are set after
            ' SetGeneratorLoadMon has run.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udGenRate, 0, 800)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trGenRate, 0, 800)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadMonTh, 50, 130)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadMonTh, 50, 130)

            '< ----------------------------------- Generator Tab End -------------------------------->
            '< ----------------------------------- Mains and Sync Start --------------------------->

            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)

            'These changes are made for the new GCU functionality

            frmMains.cbMainsPhaseSeq.Visible = True
            frmMains.cbMainsPhaseSeq.SelectedIndex = 0
            frmMains.cbMainsPhRevDetection.Visible = False
            frmMains.Label6.Text = "Phase Sequence"


            ' Mains configuration lists come from AC_System and Warning4.
            M_Initilization_Controls.SetMainsConfig11Config(AC_System, Warning4)

            M_Initilization_Controls.SetMainsVoltageMonitoring()

            M_Initilization_Controls.SetMinMaxValues(frmMains.udUVTrip, 0, 398)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trUVTrip, 0, 398)

            ' Mains return limits sit 2 above the undervoltage trip limits (0–398 against 2–400).
            ' Overvoltage return limits sit 2 below the trip limits (100–798 against 102–800).
            M_Initilization_Controls.SetMinMaxValues(frmMains.udUVReturn, 2, 400)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trUVReturn, 2, 400)

            M_Initilization_Controls.SetMinMaxValues(frmMains.udOVReturn, 100, 798)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trOVReturn, 100, 798)

            M_Initilization_Controls.SetMinMaxValues(frmMains.udOVTrip, 102, 800)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trOVTrip, 102, 800)

            ' Same whole-number frequency setup as the generator. Each return limit sits one
            ' inside its trip limit: under-frequency trip 0–67 against return 1–68, and
            ' over-frequency trip 3–70 against return 2–69.
            M_Initilization_Controls.SetMainsFrequencyMonitoring()
            frmMains.mainsFrequencyScale = 1
            frmMains.udUFTrip.DecimalPlaces = 0
            frmMains.udUFReturn.DecimalPlaces = 0
            frmMains.udOFReturn.DecimalPlaces = 0
            frmMains.udOFTrip.DecimalPlaces = 0
            M_Initilization_Controls.SetMinMaxValues(frmMains.udUFTrip, 0, 67)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trUFTrip, 0, 67)

            M_Initilization_Controls.SetMinMaxValues(frmMains.udUFReturn, 1, 68)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trUFReturn, 1, 68)

            M_Initilization_Controls.SetMinMaxValues(frmMains.udOFTrip, 3, 70)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trOFTrip, 3, 70)

            M_Initilization_Controls.SetMinMaxValues(frmMains.udOFReturn, 2, 69)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trOFReturn, 2, 69)
            '< ----------------------------------- Mains and Sync End ----------------------------->

            '< ----------------------------------- Engine Tab Start ------------------------------->
            frmEngine.pCrankDis.Height = 355
            frmEngine.lblPresMonStartSensor.Enabled = False
            frmEngine.chPresMonStartSensor.Enabled = False
            frmEngine.lblPresMonStartSensor.Text = "Reserved"


            ' Target locations for the overspeed panel at (3,105) and the under/over speed panel
            ' 43 pixels lower at (3,148).
            Dim g As Point
            g = New Point
            g.X = 3
            g.Y = 105


            Dim h As Point
            h = New Point
            h.X = 3
            h.Y = 148

            '============================================
            frmEngine.pSpeedMon.Height = 320

            frmEngine.cbEngineSpeed.Enabled = True

            frmEngine.pEgOvrSpeed.Location = g

            frmEngine.pUnderOverSpeed.Location = h

            ' The W point frequency box and trackbar both range from 0 to 500.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            '============================================

            M_Initilization_Controls.SetEngSpeedMon(Engine_Speed_Sense)

            M_Initilization_Controls.SetEngCrankDisconnect()
            ' Battery monitoring and charging alternator actions use Warning1.
            M_Initilization_Controls.SetEngBattMon(Warning1, Warning1)
            M_Initilization_Controls.SetEngChrgAlt(Warning1)
            M_Initilization_Controls.SetEngPreheat()

            frmEngine.pPreheat.Height = 162

            ' Preheat temperature minimum comes from NumberOfAuxiliaryStings, and its maximum is
            ' 300.
            M_Initilization_Controls.SetMinMaxValues(frmEngine.udPHTemp, NumberOfAuxiliaryStings, 300)
            M_Initilization_Controls.SetMinMaxValues(frmEngine.trPHTemp, NumberOfAuxiliaryStings, 300)

            '< ----------------------------------- Engine Tab End --------------------------------->

            '< ----------------------------------- Maintenance Tab Start -------------------------->
            M_Initilization_Controls.SetMaintenance()
            ' Only one maintenance panel stays visible: pMaintenance is shown and pMaintenance12
            ' is hidden.
            frmMaintenance.pMaintenance12.Visible = False
            frmMaintenance.pMaintenance.Visible = True

            '< ----------------------------------- Maintenance Tab End ---------------------------->
            '< ----------------------------------- Governor Tab Start ----------------------------->
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEngStartStrategy)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovStartStop) ' Governor Start Stop Tab has been deleted due to EcoCuise Deletion
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)
            ' pGeneral takes the place of pGen1 at height 260, and the set speed selector is
            ' hidden.
            frmGovernor.pGen1.Visible = False
            frmGovernor.pGeneral.Visible = True
            frmGovernor.pGeneral.Height = 260
            ' Selects the actuator direction by item text, so it depends on that exact string
            ' being in the list.
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"
            frmGovernor.lbSetSpeedSel.Visible = False
            frmGovernor.cbSetSpeedSel.Visible = False

            ' Paralleling panel at (1,155), with the utility panel 65 pixels below it at (1,220).
            frmGovernor.cpGovParalleling.Visible = True
            frmGovernor.cpGovParalleling.Location = New System.Drawing.Point(1, 155)
            frmGovernor.pGovGenGCUtility.Location = New System.Drawing.Point(1, 220)


            ' The mode list is cleared before AddRange so a repeat run does not duplicate
            ' Gov_Modes entries.
            frmGovernor.cbGovMode.Items.Clear()

            frmGovernor.cbGovMode.Items.AddRange(Gov_Modes)
            ' Items(0) throws when Gov_Modes is empty, and that ends setup with a False result.
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)


            ' Runs after pGeneral has been shown and resized to 260.
            M_Initilization_Controls.CenterPanelinTabpage(frmGovernor.tpGovGen, frmGovernor.pGeneral)

            ' Paralleling low limit ranges from 500 to 4000.
            M_Initilization_Controls.SetMinMaxValues(frmGovernor.udParaLow, 500, 4000)
            M_Initilization_Controls.SetMinMaxValues(frmGovernor.trParaLow, 500, 4000)

            frmGovernor.pGenEgovEcono.Location = New System.Drawing.Point(3, 55)


            frmGovernor.pGenGains.Height = 320 'Changing height back to original
            '< ----------------------------------- Governor Tab End ------------------------------->

            '<-------------------- Eco Setpoint Selecion Tab---------------------->


            M_Initilization_Controls.SetGovernorGenEgov(Set_Point_Selection12)

            M_Initilization_Controls.SetGovernorEngEgov()


            '<-------------------- Eco Setpoint Selecion Tab end ---------------------->


            frmGovernor.cbGovActApp.SelectedIndex = 1

            ' Reached only when no step has thrown.
            InitilizeControlsGC1213_R1 = True

        Catch ex As Exception
            InitilizeControlsGC1213_R1 = False 'Execution failed.
        End Try
    End Function


End Class
