' Prepares the program's shared forms for one device layout. It removes tab pages, shows or hides
' controls, renames inputs and fixes numeric ranges, working form by form: main window, module,
' inputs, sensors, timers, generator, mains, engine, maintenance and governor. Much of the filling
' is handed to M_Initilization_Controls helpers, which receive module-level lists such as
' DigitalInputSources_GC1211R6 or Warning5, and the lines after each helper call adjust what it
' set up. The forms are shared instances used by the rest of the program, so every change here
' persists in them. The single function returns True when every step ran, or False once any step
' throws.
Partial Module M_GC1211_R6

    ''' <summary>
    ''' Declared without an As clause, so the result is an Object holding a Boolean: True after
    ''' every step ran, False if any step raised an exception. Callers should test it rather than
    ''' assume the forms are ready.
    ''' </summary>
    Public Function InitilizeControls_GC1211R6()
        ' Every step sits in one Try. If a step fails, the earlier changes stay in place, all
        ' later ones are skipped, and nothing is rolled back.
        Try
            ' Empties the main panel's controls, so controls from an earlier setup are gone before
            ' the start label is shown.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = False
            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.SetDateAndTimeToolStripMenuItem.Visible = True
            'Modules
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            ' Removing pages takes them out of the tab strip entirely, rather than hiding them, so
            ' a later setup that needs them has to add them back.
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpNightModeRestrict)
            ' Fuel saver label and combo are hidden; the next two assignments repeat the same
            ' values and leave that state unchanged.
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            ' Moves the engine serial panel up to y=63.
            frmModule.pEngSerNum.Location = New Point(0, 63)
            frmModule.tbEngineSerNum.Clear()
            ' Clear followed by a fixed text leaves exactly "blank.id" as the starting serial,
            ' whatever the box held before.
            frmModule.tbEngineSerNum.Text = "blank.id"
            'PH Numbers
            frmModule.mtServerPh.Text = "0000000000"
            ' Each phone field is reset to ten zero digits as its starting value.
            frmModule.mtDealerPh.Text = "0000000000"
            frmModule.mtOwnerPh.Text = "0000000000"

            frmModule.pLanguage.Hide()
            ' With the language panel hidden, the general module panel moves to y=83, and the
            ' three panels get fixed heights of 220, 191 and 153.
            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.pGeneral.Height = 220
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153
            ' Deep sleep controls are made both visible and enabled, so their state no longer
            ' depends on what an earlier setup left on these shared forms.
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True

            ' The three helpers fill the general, display and communication sections from
            ' module-level values; the lines after them adjust the result.
            Call M_Initilization_Controls.SetModuleGeneral(Start_Mode)
            Call M_Initilization_Controls.SetModuleDisp()
            Call M_Initilization_Controls.SetModuleComm(Communication_Mode)
            ' Added after SetModuleComm runs, so "GSM" becomes the last entry of the communication
            ' mode list.
            frmModule.cbCommMode.Items.Add("GSM")
            ' Parity controls are both hidden and disabled, so they can neither be seen nor
            ' changed.
            frmModule.lblParityBit.Visible = False
            frmModule.cbParityBit.Visible = False
            frmModule.lblParityBit.Enabled = False
            frmModule.cbParityBit.Enabled = False


            'Digital Inputs
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            ' The same source list feeds both the plain digital inputs and the analog inputs used
            ' as digital, so both offer the same choices.
            Call M_Initilization_Controls.SetDigitalInputSources(DigitalInputSources_GC1211R6)
            Call M_Initilization_Controls.SetAnalogAsDigitalInputSources(DigitalInputSources_GC1211R6)
            Call M_Initilization_Controls.SetDigitalInputPolarities()
            ' Warning5 supplies the action list for the digital inputs here and again for the
            ' analog-as-digital inputs below.
            Call M_Initilization_Controls.SetDigitalInputAction(Warning5)
            Call M_Initilization_Controls.SetDigitalInputActivation()
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            Call M_Initilization_Controls.SetAnalogInputAsDigitalPolarities()
            Call M_Initilization_Controls.SetAnalogInputAsDigitalAction(Warning5)
            Call M_Initilization_Controls.SetAnalogInputAsDigitalActivation()

            ' Every listed sensor page is removed first and LOP is then put back at index 0, so
            ' the LOP page ends up as the first tab with no duplicate entry.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)

            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)

            'Input F
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            'Input G
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            'Input H
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"

            'Engine Temp Sensor
            InputSensorCalib.tpEngTempInput.Text = "Engine Temp Sensor"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Engine Temp Sensor / Dig Input G"
            ' Fills the engine temperature source list from Sensor_Selection5.
            Call M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)

            ' Fault handling for this sensor is reduced to the circuit fault warning checkbox and
            ' its label; the short warning panel and the fault action combo are hidden.
            InputSensorCalib.pHwtShtWar.Visible = False
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = True
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = False
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Warning"
            ' SelectedIndex 0 needs a non-empty list. On an empty list the assignment throws, and
            ' the Catch turns that into a False result; the same holds for the later SelectedIndex
            ' assignments.
            InputSensorCalib.cbTempAction.SelectedIndex = 0

            ' The temperature threshold box is limited to values from 10 to 250.
            InputSensorCalib.udTempThres.Minimum = 10
            InputSensorCalib.udTempThres.Maximum = 250

            'LOP Sensor
            InputSensorCalib.tpLOPInput.Text = "LOP Sensor"
            ' The LOP page title and header are set before its source list is filled from
            ' Sensor_Selection4.
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "LOP Sensor / Dig Input F"

            Call M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)

            InputSensorCalib.chOilAlarm.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Warning"
            ' The short warning panel is sent behind its neighbours, disabled and moved to (620,
            ' 144), so it stays on the form but takes no input.
            InputSensorCalib.pLOPShtWar.SendToBack()

            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = False
            InputSensorCalib.pLOPShtWar.Enabled = False

            InputSensorCalib.pLOPShtWar.Location = New Point(620, 144)
            InputSensorCalib.cbLowAction.SelectedIndex = 0

            'Fuel Lvl Sensor

            InputSensorCalib.tpFuelLvlInput.Text = "Fuel Lvl Sensor"
            ' The fuel level page and header are renamed before its source list is filled.
            InputSensorCalib.lblFLSSensorPanelHeader.Text = "Fuel Level Sensor / Dig Input H"

            ' The "Fuel Lvl 0-5V Sensor" entry is removed by its text right after the list is
            ' filled from Sensor_Selection23. The removal only takes effect if that text matches a
            ' list entry exactly.
            Call M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection23)
            InputSensorCalib.cbAnalogFLSSource.Items.Remove("Fuel Lvl 0-5V Sensor")

            ' Shutdown, warning and fuel theft alarms all start checked.
            InputSensorCalib.chFlsShutdownEnable.Checked = True
            InputSensorCalib.chFlsWarningEnable.Checked = True

            Call M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            ' cbFuelAction's visibility is assigned again further down; the later False is the
            ' value that stays.
            InputSensorCalib.cbFuelAction.Visible = True

            InputSensorCalib.chFuelTheftAlarm.Checked = True
            Call M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = False
            ' The theft threshold is labelled as a rate in percent per hour.
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            InputSensorCalib.lblFuelCktOpenAlarm.Visible = False
            InputSensorCalib.cbFuelAction.Visible = False
            ' Tank capacity entry is capped at 500.
            InputSensorCalib.udFuelCap.Maximum = 500

            'LOP 4-20 mA

            InputSensorCalib.tpLOPCurrSens.Text = "LOP 4-20mA"
            InputSensorCalib.lblLOPCurrSensHeader.Text = "LOP 4-20mA / Dig Input I"
            ' The 4-20mA LOP page also serves as digital input I, whose default name is set next.
            Call M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection34)

            InputSensorCalib.tbDIOName.Text = "Auxiliary Input I"

            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Warning"
            InputSensorCalib.chLOPCurCktAlarm.Visible = True
            ' For this sensor only the circuit fault alarm stays visible. Warning enable,
            ' threshold type, alarm name and the short warning panel are hidden, and the threshold
            ' box is disabled.
            InputSensorCalib.chLOPCurWarnEn.Visible = False
            InputSensorCalib.cbS3ThresholdType.Visible = False
            InputSensorCalib.tbS3AuxSensorAlarmName.Visible = False
            InputSensorCalib.pS3ShtWar.Visible = False
            InputSensorCalib.cbS3LOPAction.SelectedIndex = 0

            InputSensorCalib.udS3LOPThreshold.Enabled = False

            'Character Limit
            InputSensorCalib.tbLOPCurry1.MaxLength = 3
            ' MaxLength limits what the user can type into each of the ten curve points to three
            ' characters, e.g. at most 999. Text assigned from code is not held to this limit.
            InputSensorCalib.tbLOPCurry2.MaxLength = 3
            InputSensorCalib.tbLOPCurry3.MaxLength = 3
            InputSensorCalib.tbLOPCurry4.MaxLength = 3
            InputSensorCalib.tbLOPCurry5.MaxLength = 3
            InputSensorCalib.tbLOPCurry6.MaxLength = 3
            InputSensorCalib.tbLOPCurry7.MaxLength = 3
            InputSensorCalib.tbLOPCurry8.MaxLength = 3
            InputSensorCalib.tbLOPCurry9.MaxLength = 3
            InputSensorCalib.tbLOPCurry10.MaxLength = 3

            ' Outputs are filled from DigitalOutputSources_GC1211R6.
            Call M_Initilization_Controls.SetOutputs(DigitalOutputSources_GC1211R6)

            'Timers
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            ' Both timer pages are removed before SetTimerCranking runs, and the double-crank
            ' panel is hidden after it.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            Call M_Initilization_Controls.SetTimerCranking()
            frmTimers.p2xCrank.Visible = False

            Call M_Initilization_Controls.SetTimerGeneral()
            ' Fixes the monitoring panel at 440 once SetTimerGeneral has run.
            frmTimers.pMonitoring.Height = 440
            'Stop Hold Delay (Stop Failure Hold Timer)
            frmTimers.lbFailStop.Text = "Stop Hold Delay"
            frmTimers.ttTimer.SetToolTip(frmTimers.lbFailStop, "Additional time duration for which the engine stop action continues when the engine is detected as stopped.")
            ' Each timer has an up-down box and a track bar, and both get the same range (0 to 120
            ' here) so the two controls can show the same value.
            frmTimers.udFailStop.Minimum = 0
            frmTimers.udFailStop.Maximum = 120
            frmTimers.trFailStop.Minimum = 0
            frmTimers.trFailStop.Maximum = 120
            'Stop Fail Alarm Delay (Stop Soleniod Timer)
            frmTimers.lbStopSol.Text = "Stop Fail Alarm Delay"
            frmTimers.ttTimer.SetToolTip(frmTimers.lbStopSol, "Time duration for which engine executes stop action..")
            ' The stop fail alarm delay box allows 10 to 120 seconds of entry.
            frmTimers.udStopSol.Minimum = 10
            frmTimers.udStopSol.Maximum = 120
            frmTimers.trStopSol.Minimum = NumberOfAuxiliaryStings
            frmTimers.trStopSol.Maximum = 120

            'Generator
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            ' Earth current and generator configuration pages are removed before the alternator
            ' section is filled from No_Of_Poles, AC_System and Warning1.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            Call M_Initilization_Controls.SetGeneratorAlternatorConfig(No_Of_Poles, AC_System, Warning1)
            frmGenerator.pAltConfig.Height = 235

            ' Each SetMinMaxValues pair gives an up-down box and its track bar one shared range:
            ' 90 to 450 for load voltage, 40 to 65 for load frequency.
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadVolt, 90, 450)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadVolt, 90, 450)

            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadFreq, 40, 65)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadFreq, 40, 65)

            Call M_Initilization_Controls.SetGeneratorVoltageMonitoring()

            ' Shutdown and warning ranges are offset by 5. Under-voltage shutdown runs 0 to 395
            ' against warning 5 to 400, keeping shutdown below warning; over-voltage shutdown runs
            ' 105 to 800 against warning 100 to 795, keeping it above.
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUVShutTh, 0, 395)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUVShutTh, 0, 395)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUVWarTh, 5, 400)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUVWarTh, 5, 400)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOVShutTh, 105, 800)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOVShutTh, 105, 800)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOVWarTh, 100, 795)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOVWarTh, 100, 795)

            ' A scale of 1, no decimal places and a step of 1 make all four frequency thresholds
            ' whole numbers.
            frmGenerator.generatorFrequencyScale = 1
            frmGenerator.udUFShutTh.DecimalPlaces = 0
            frmGenerator.udUFWarTh.DecimalPlaces = 0
            frmGenerator.udOFShutTh.DecimalPlaces = 0
            frmGenerator.udOFWarTh.DecimalPlaces = 0
            frmGenerator.udUFShutTh.Increment = 1
            frmGenerator.udUFWarTh.Increment = 1
            frmGenerator.udOFShutTh.Increment = 1
            frmGenerator.udOFWarTh.Increment = 1
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUFShutTh, NumberOfAuxiliaryStings, 59)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUFShutTh, NumberOfAuxiliaryStings, 59)
            ' Over-frequency warning (25 to 74) sits one below shutdown (26 to 75).
            ' Under-frequency warning runs 11 to 60, with shutdown topping out at 59.
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUFWarTh, 11, 60)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUFWarTh, 11, 60)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOFShutTh, 26, 75)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOFShutTh, 26, 75)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOFWarTh, 25, 74)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOFWarTh, 25, 74)

            Call M_Initilization_Controls.SetGeneratorFrequencyMonitoring()

            frmGenerator.pEngCTcorrectn.Visible = False
            ' Current monitoring is filled with Warning2 and CT_Location, and the load unbalance
            ' action list also gets Warning2.
            Call M_Initilization_Controls.SetGeneratorCurrentMon(Warning2, CT_Location)
            Call M_Initilization_Controls.SetDropDownProperties(frmGenerator.cbLoadUnbalAction, Warning2)
            ' The current monitoring panel is shown at y=112, and its outer panel grows to 317 to
            ' hold it, while the CT location panel is hidden.
            frmGenerator.pCM.Visible = True
            frmGenerator.pCM.Location = New Point(0, 112)
            frmGenerator.pCurrMon.Height = 317

            frmGenerator.pCTLocation.Visible = False
            ' Load unbalance and overload controls are all explicitly shown and enabled, so their
            ' state no longer depends on an earlier setup of this shared form.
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

            ' Ranges: overcurrent 50 to 130, load unbalance threshold 5 to 200, unbalance delay 1
            ' to 600.
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOCTh, 50, 130)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOCTh, 50, 130)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadUnbalTh, 5, 200)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadUnbalTh, 5, 200)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadUnbalDelay, 1, 600)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadUnbalDelay, 1, 600)

            ' Load monitoring gets Warning1 for both lists; the rating range (0 to 800) and load
            ' threshold range (50 to 130) are set after it.
            Call M_Initilization_Controls.SetGeneratorLoadMon(Warning1, Warning1)
            frmGenerator.pLoadMon.Height = 200

            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.udGenRate, 0, 800)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.trGenRate, 0, 800)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadMonTh, 50, 130)
            Call M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadMonTh, 50, 130)

            'Mains
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            ' With the mains monitoring tab removed, the mains section is filled with AC_System
            ' and Warning4.
            Call M_Initilization_Controls.SetMainsConfig11Config(AC_System, Warning4)

            Call M_Initilization_Controls.SetMainsVoltageMonitoring()

            ' Mains voltage ranges are spaced by 2 so each trip limit sits outside its return
            ' limit. Under-voltage trip runs 0 to 398 against return 2 to 400; over-voltage return
            ' runs 100 to 798 against trip 102 to 800.
            Call M_Initilization_Controls.SetMinMaxValues(frmMains.udUVTrip, 0, 398)
            Call M_Initilization_Controls.SetMinMaxValues(frmMains.trUVTrip, 0, 398)
            Call M_Initilization_Controls.SetMinMaxValues(frmMains.udUVReturn, 2, 400)
            Call M_Initilization_Controls.SetMinMaxValues(frmMains.trUVReturn, 2, 400)
            Call M_Initilization_Controls.SetMinMaxValues(frmMains.udOVReturn, 100, 798)
            Call M_Initilization_Controls.SetMinMaxValues(frmMains.trOVReturn, 100, 798)
            Call M_Initilization_Controls.SetMinMaxValues(frmMains.udOVTrip, 102, 800)
            Call M_Initilization_Controls.SetMinMaxValues(frmMains.trOVTrip, 102, 800)

            ' Mains frequency uses whole numbers like the generator. The four ranges each shift by
            ' one (UF trip 0 to 67, UF return 1 to 68, OF return 2 to 69, OF trip 3 to 70), so
            ' their order holds even at the limits.
            frmMains.mainsFrequencyScale = 1
            frmMains.udUFTrip.DecimalPlaces = 0
            frmMains.udUFReturn.DecimalPlaces = 0
            frmMains.udOFReturn.DecimalPlaces = 0
            frmMains.udOFTrip.DecimalPlaces = 0
            frmMains.udUFTrip.Increment = 1
            frmMains.udUFReturn.Increment = 1
            frmMains.udOFTrip.Increment = 1
            frmMains.udOFReturn.Increment = 1
            Call M_Initilization_Controls.SetMinMaxValues(frmMains.udUFTrip, 0, 67)
            Call M_Initilization_Controls.SetMinMaxValues(frmMains.trUFTrip, 0, 67)
            Call M_Initilization_Controls.SetMinMaxValues(frmMains.udUFReturn, 1, 68)
            Call M_Initilization_Controls.SetMinMaxValues(frmMains.trUFReturn, 1, 68)
            Call M_Initilization_Controls.SetMinMaxValues(frmMains.udOFReturn, 2, 69)
            Call M_Initilization_Controls.SetMinMaxValues(frmMains.trOFReturn, 2, 69)
            Call M_Initilization_Controls.SetMinMaxValues(frmMains.udOFTrip, 3, 70)
            Call M_Initilization_Controls.SetMinMaxValues(frmMains.trOFTrip, 3, 70)

            Call M_Initilization_Controls.SetMainsFrequencyMonitoring()

            'Engine

            frmEngine.pCrankDis.Height = 355
            ' The start pressure monitor option is disabled and relabelled "Reserved", so it stays
            ' on the form but cannot be used.
            frmEngine.lblPresMonStartSensor.Enabled = False
            frmEngine.chPresMonStartSensor.Enabled = False
            frmEngine.lblPresMonStartSensor.Text = "Reserved"

            ' The speed monitoring panel is set to 320 high, the two speed panels inside it are
            ' placed at y=105 and y=148, and the W point frequency pair gets the range 0 to 500.
            frmEngine.pSpeedMon.Height = 320
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pUnderOverSpeed.Location = New Point(3, 148)
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            ' Speed sensing options come from Engine_Speed_Sense. Crank disconnect, battery
            ' (Warning1 for both lists) and SetEngChrgAlt (Warning1) follow.
            Call M_Initilization_Controls.SetEngSpeedMon(Engine_Speed_Sense)
            Call M_Initilization_Controls.SetEngCrankDisconnect()

            Call M_Initilization_Controls.SetEngBattMon(Warning1, Warning1)
            Call M_Initilization_Controls.SetEngChrgAlt(Warning1)

            ' Only the maximum of the CAFailTh pair changes, to 360; its minimum stays as it was.
            frmEngine.udCAFailTh.Maximum = 360
            frmEngine.trCAFailTh.Maximum = 360

            ' The preheat panel height is fixed at 162 after SetEngPreheat, and the preheat
            ' temperature pair then gets its range, with an upper limit of 60.
            Call M_Initilization_Controls.SetEngPreheat()
            frmEngine.pPreheat.Height = 162

            Call M_Initilization_Controls.SetMinMaxValues(frmEngine.udPHTemp, NumberOfAuxiliaryStings, 60)
            Call M_Initilization_Controls.SetMinMaxValues(frmEngine.trPHTemp, NumberOfAuxiliaryStings, 60)

            ' After SetMaintenance, pMaintenance is the visible maintenance panel and
            ' pMaintenance12 is hidden.
            Call M_Initilization_Controls.SetMaintenance()

            frmMaintenance.pMaintenance12.Visible = False
            frmMaintenance.pMaintenance.Visible = True

            'Governor
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEngStartStrategy)
            ' Three governor pages are removed, and pGeneral replaces pGen1 as the visible general
            ' panel, at height 293.
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovStartStop)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)

            frmGovernor.pGen1.Visible = False
            frmGovernor.pGeneral.Visible = True
            frmGovernor.pGeneral.Height = 293

            ' The actuator direction is chosen by its text, so "Anti clockwise" has to match a
            ' list entry exactly.
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"
            frmGovernor.lbSetSpeedSel.Visible = False
            frmGovernor.cbSetSpeedSel.Visible = False

            ' The paralleling panel is shown at (1, 155), the utility panel below it at (1, 220),
            ' and droop entry is enabled.
            frmGovernor.cpGovParalleling.Visible = True
            frmGovernor.cpGovParalleling.Location = New Point(1, 155)
            frmGovernor.pGovGenGCUtility.Location = New Point(1, 220)
            frmGovernor.udDroop.Enabled = True

            ' Emptying the mode list first means it ends up with only what SetDropDownProperties
            ' adds from Gov_Modes, minus the three universal modes removed next.
            frmGovernor.cbGovMode.Items.Clear()

            Call M_Initilization_Controls.SetDropDownProperties(frmGovernor.cbGovMode, Gov_Modes)
            frmGovernor.cbGovMode.Items.Remove("Universal isochronous")
            frmGovernor.cbGovMode.Items.Remove("Universal paralleling")
            frmGovernor.cbGovMode.Items.Remove("Universal droop")
            ' Selects whatever entry is first after the removals. If the list is empty, Items(0)
            ' throws and the function returns False.
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)

            ' Centring runs after pGeneral's visibility and height are set above, so it works from
            ' the panel's final size.
            Call M_Initilization_Controls.CenterPanelinTabpage(frmGovernor.tpGovGen, frmGovernor.pGeneral)

            ' The paralleling low limit gets the range 500 to 4000 on both the up-down box and the
            ' track bar.
            Call M_Initilization_Controls.SetMinMaxValues(frmGovernor.udParaLow, 500, 4000)
            Call M_Initilization_Controls.SetMinMaxValues(frmGovernor.trParaLow, 500, 4000)
            frmGovernor.pGenEgovEcono.Location = New Point(3, 55)
            frmGovernor.pGenGains.Height = 320

            ' The economy panel (3, 55) and gains height (320) are set before the two governor
            ' helpers run; Set_Point_Selection12 supplies the set point options.
            Call M_Initilization_Controls.SetGovernorGenEgov(Set_Point_Selection12)
            Call M_Initilization_Controls.SetGovernorEngEgov()
            ' Index 1 needs at least two entries in the list; with fewer, the assignment throws
            ' and the function returns False.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
