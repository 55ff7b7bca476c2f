' Configures the application's shared forms for the GC1111 R2 controller by changing their default
' instances in place. It runs panel by panel: main window, install, digital inputs, analog
' sensors, outputs, timers, generator, mains, engine, maintenance and governor. For each panel it
' removes tab pages this controller does not use, shows, hides, relabels and moves controls, and
' sets numeric limits. It also calls shared helpers in M_Initilization_Controls, passing them
' option lists such as DigitalInputSources_GC1111R2 and Warning5. Statements run top to bottom, so
' an assignment placed after a helper call acts on whatever that call left behind. The function
' returns True on completion and False if any step throws, and the steps already applied are not
' undone.
Partial Module M_GC1111_R2

#Region "Initilize GC1111 Controls for project specific requirements"
    Public Function InitilizeControls_GC1111R2()
        Try

            ' Removes every child control from lbMain so no content from an earlier configuration
            ' stays on screen; Controls.Clear detaches the children but does not dispose them.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = False
            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.SetDateAndTimeToolStripMenuItem.Visible = True
            frmMain.tsGovernor.Visible = False

#Region "Install Panel"
            ' Removing a tab page that is not in the collection is a no-op, so these removals do
            ' no harm if the function runs again on the same form instances.
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpNightModeRestrict)
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            '------------------------
            frmModule.pEngSerNum.Location = New System.Drawing.Point(0, 63)
            frmModule.tbEngineSerNum.Clear()
            ' Seeds the engine identifier box with a placeholder. The Clear call just before it
            ' empties any text left from an earlier setup.
            frmModule.tbEngineSerNum.Text = "blank.id"
            frmModule.lbEngineType.Text = "Engine ID"

            ' Fills the three masked phone fields with ten zeros so each starts fully populated
            ' rather than empty.
            frmModule.mtServerPh.Text = "0000000000"
            frmModule.mtDealerPh.Text = "0000000000"
            frmModule.mtOwnerPh.Text = "0000000000"



            frmModule.pLanguage.Hide()
            ' pLanguage is hidden at the line above, so the general-module panel is moved to y=83
            ' and its containers are resized to match.
            frmModule.pModGen.Location = New System.Drawing.Point(0, 83)
            frmModule.pGeneral.Height = 220
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True


            ' The Start_Mode and Communication_Mode lists are handed to the shared helpers, which
            ' set up the general and communication controls for this variant.
            M_Initilization_Controls.SetModuleGeneral(Start_Mode)
            M_Initilization_Controls.SetModuleDisp()

            M_Initilization_Controls.SetModuleComm(Communication_Mode)
            ' Runs after SetModuleComm so it acts on the items that call leaves in cbCommMode.
            ' Only the first "GSM" entry is removed, and nothing happens if none is present.
            frmModule.cbCommMode.Items.Remove("GSM") 'Remove GSM from Modbus & RTU

            ' Parity selection is both hidden and disabled, so it can't be reached through the
            ' keyboard either.
            frmModule.lblParityBit.Visible = False
            frmModule.cbParityBit.Visible = False
            frmModule.lblParityBit.Enabled = False
            frmModule.cbParityBit.Enabled = False


#End Region

#Region "Digital input panel"

            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)


            ''--Digital input Source
            M_Initilization_Controls.SetDigitalInputSources(DigitalInputSources_GC1111R2)
            ''--Analog input as Digital input Source
            M_Initilization_Controls.SetAnalogAsDigitalInputSources(DigitalInputSources_GC1111R2)

            ''--Digital input Polarities
            M_Initilization_Controls.SetDigitalInputPolarities()
            ' The same Warning5 action list is passed here and to SetAnalogInputAsDigitalAction,
            ' so plain digital inputs and sensor-based digital inputs offer the same action
            ' choices.
            M_Initilization_Controls.SetDigitalInputAction(Warning5)
            M_Initilization_Controls.SetDigitalInputActivation()

            ' Default names for inputs A to E. They continue the lettering that the sensor tabs
            ' carry on with F to I.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            '-----------Analog input as Digital input 
            M_Initilization_Controls.SetAnalogInputAsDigitalPolarities()
            M_Initilization_Controls.SetAnalogInputAsDigitalAction(Warning5)
            M_Initilization_Controls.SetAnalogInputAsDigitalActivation()
#End Region

#Region "Input Sensor and calibration"
            ''''------------
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            ' Together with the removal at the line above, this drops the S1, S2,
            ' radiator-monitor, LOP and S4 pages from the analog tab control.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)
            ' Re-adds the LOP page at index 0, so the net effect of its removal just above is to
            ' move it to the front rather than drop it.
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)


            ''''**********************Aux Inputs************************
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            ' The engine-temperature sensor's digital-input name box is given the letter G,
            ' matching the header text set just below.
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"

            ''''********************HWT***************************

            InputSensorCalib.tpEngTempInput.Text = "Engine Temp Sensor"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Engine Temp Sensor / Dig Input G"

            'Active
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)

            ' Sets the engine-temperature panel to show a circuit-fault warning checkbox with its
            ' own label, while the shutdown/warning subpanel and the circuit-fault action combo
            ' are hidden.
            InputSensorCalib.pHwtShtWar.Visible = False
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = True
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = False
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Warning"
            ' Throws ArgumentOutOfRangeException if cbTempAction has no items, which ends the
            ' whole setup through the Catch block with False.
            InputSensorCalib.cbTempAction.SelectedIndex = 0
            ' Minimum is set before Maximum. If the old Maximum were below 10, NumericUpDown
            ' raises it to 10 and the next line then lifts it to 250.
            InputSensorCalib.udTempThres.Minimum = 10
            InputSensorCalib.udTempThres.Maximum = 250

#Region "LOP Panel"
            InputSensorCalib.tpLOPInput.Text = "LOP Sensor"
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "LOP Sensor / Dig Input F"

            ' The LOP resistive source uses the Sensor_Selection4 list, while engine temperature
            ' uses Sensor_Selection5 and fuel level uses Sensor_Selection23.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)
            InputSensorCalib.chOilAlarm.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Warning"
            ' The LOP shutdown/warning panel stays on the form but is sent behind other controls,
            ' disabled and moved to (620, 144), so the user cannot change its settings.
            InputSensorCalib.pLOPShtWar.SendToBack()
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = False
            InputSensorCalib.pLOPShtWar.Enabled = False

            InputSensorCalib.pLOPShtWar.Location = New System.Drawing.Point(620, 144)

            ' Like cbTempAction above, this needs at least one item in cbLowAction or the setup
            ' returns False.
            InputSensorCalib.cbLowAction.SelectedIndex = 0

#End Region

            ''''--- Fuel Level
            InputSensorCalib.tpFuelLvlInput.Text = "Fuel Lvl Sensor"
            InputSensorCalib.lblFLSSensorPanelHeader.Text = "Fuel Level Sensor / Dig Input H"

            'Active
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection23)

            ' Fuel-level shutdown, warning and theft alarm start out checked. The theft threshold
            ' is labelled in percent per hour.
            InputSensorCalib.chFlsShutdownEnable.Checked = True
            InputSensorCalib.chFlsWarningEnable.Checked = True
            ' cbFuelAction is filled from Warning5 here. It is shown at the next line and then
            ' hidden again further down, so the later assignment decides its final visibility.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = False
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            InputSensorCalib.lblFuelCktOpenAlarm.Visible = False
            InputSensorCalib.cbFuelAction.Visible = False
            ' If udFuelCap currently holds more than 500, NumericUpDown clamps its Value down to
            ' 500 when the new Maximum is applied.
            InputSensorCalib.udFuelCap.Maximum = 500

            InputSensorCalib.lblSenLowVolt.Visible = True
            InputSensorCalib.udSenLowVolt.Visible = True
            InputSensorCalib.lblSenHighVolt.Visible = True
            InputSensorCalib.udSenHighVolt.Visible = True


            ' Every tank-geometry field is shown. The second length and height are then enabled or
            ' disabled according to chTankTyp.
            InputSensorCalib.lblTankTyp.Visible = True
            InputSensorCalib.chTankTyp.Visible = True
            InputSensorCalib.lblTankWidth.Visible = True
            InputSensorCalib.udTankWidth.Visible = True
            InputSensorCalib.lblTankLen1.Visible = True
            InputSensorCalib.udTankLen1.Visible = True
            InputSensorCalib.lblTankHeight1.Visible = True
            InputSensorCalib.udTankHeight1.Visible = True
            InputSensorCalib.lblTankLen2.Visible = True
            InputSensorCalib.udTankLen2.Visible = True
            InputSensorCalib.lblTankHeight2.Visible = True
            InputSensorCalib.udTankHeight2.Visible = True
            ' Reads chTankTyp's state only once, at the time this function runs. Toggling the
            ' checkbox afterwards is not handled here.
            If InputSensorCalib.chTankTyp.Checked Then
                InputSensorCalib.udTankLen2.Enabled = True
                InputSensorCalib.udTankHeight2.Enabled = True
            Else
                InputSensorCalib.udTankLen2.Enabled = False
                InputSensorCalib.udTankHeight2.Enabled = False
            End If

            ' Fixed pixel positions for the tank-capacity subpanel, the tank model group and the
            ' fuel-level group, matching the controls made visible above.
            InputSensorCalib.subpFuelTankCap.Location = New System.Drawing.Point(378, 64)
            InputSensorCalib.FuelTankMod.Location = New System.Drawing.Point(6, 140)
            InputSensorCalib.gbFuellvl.Location = New System.Drawing.Point(0, 137)
            InputSensorCalib.lblNote.Visible = True


            ''''---LOP 4-20mA / 0-5V


            InputSensorCalib.tpLOPCurrSens.Text = "LOP 4-20mA / 0-5V"
            InputSensorCalib.lblLOPCurrSensHeader.Text = "(LOP 4-20mA/0-5V) / Dig Input I"

            'Active

            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection35)


            ' The 4–20 mA / 0–5 V LOP input doubles as digital input I. The shutdown/warning
            ' panel, threshold type and auxiliary alarm name are hidden, and the threshold is
            ' disabled.
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input I"
            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Warning"
            InputSensorCalib.chLOPCurCktAlarm.Visible = True
            InputSensorCalib.chLOPCurWarnEn.Visible = False
            InputSensorCalib.cbS3ThresholdType.Visible = False
            InputSensorCalib.tbS3AuxSensorAlarmName.Visible = False
            InputSensorCalib.pS3ShtWar.Visible = False

            ' Needs at least one item in cbS3LOPAction, or the Catch path returns False.
            InputSensorCalib.cbS3LOPAction.SelectedIndex = 0

            InputSensorCalib.udS3LOPThreshold.Enabled = False

            ' Limits typed input in each of the ten LOP calibration boxes to three characters.
            ' MaxLength does not shorten text that is assigned in code.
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

#End Region

#Region "Output Panel"
            ' The digital outputs are populated from the GC1111 R2-specific source list.
            M_Initilization_Controls.SetOutputs(DigitalOutputSources_GC1111R2)

#End Region

#Region "Timer Panel"
            ' The PIU and EcoGen timer tabs are removed before SetTimerCranking and
            ' SetTimerGeneral configure the remaining timer pages.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)

            M_Initilization_Controls.SetTimerCranking()

            frmTimers.p2xCrank.Visible = False
            frmTimers.ttTimer.SetToolTip(frmTimers.lbStartDelay, "When preheat output is configured, then this timer will start after Preheat timer in Manual mode & this timer will not execute in Auto when preheat is configured")
            M_Initilization_Controls.SetTimerGeneral()
            ' Set after SetTimerGeneral, so this height is the one the monitoring panel keeps.
            frmTimers.pMonitoring.Height = 440

            ''''Stop Solenoid Hold Time
            frmTimers.lbFailStop.Text = "Stop Hold Delay"
            ' The up-down and trackbar for this delay get the same 0–120 range, so either control
            ' can show any value the other accepts.
            frmTimers.ttTimer.SetToolTip(frmTimers.lbFailStop, "Additional time duration for which the engine stop action continues when the engine is detected as stopped.")
            frmTimers.udFailStop.Minimum = 0
            frmTimers.udFailStop.Maximum = 120
            frmTimers.trFailStop.Minimum = 0
            frmTimers.trFailStop.Maximum = 120

            '''''Stop fail alarm delay
            frmTimers.lbStopSol.Text = "Stop Fail Alarm Delay"
            ' Repurposes the lbStopSol row as the stop-fail alarm delay. The up-down is limited to
            ' 10–120.
            frmTimers.ttTimer.SetToolTip(frmTimers.lbStopSol, "Time duration for which engine executes stop action..")
            frmTimers.udStopSol.Minimum = 10
            frmTimers.udStopSol.Maximum = 120
            frmTimers.trStopSol.Minimum = NumberOfAuxiliaryStings
            frmTimers.trStopSol.Maximum = 120

#End Region

#Region "Generator Panel"

            ' Earth-current monitoring and generator configuration pages are dropped.
            ' Alternator-fitted Yes/No is disabled, so neither radio button can be changed.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            M_Initilization_Controls.SetGeneratorAlternatorConfig(No_Of_Poles, AC_System, Warning1)

            frmGenerator.rbAltFitYes.Enabled = False
            frmGenerator.rbAltFitNo.Enabled = False
            frmGenerator.pAltConfig.Height = 235
            ' Each limit is applied to both the up-down and its paired trackbar so the two stay in
            ' step. Load voltage is 90–450 and load frequency 40–65.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadVolt, 90, 450)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadVolt, 90, 450)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadFreq, 40, 65)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadFreq, 40, 65)

            ' The voltage limits below are set after SetGeneratorVoltageMonitoring, so they apply
            ' on top of whatever it configures.
            M_Initilization_Controls.SetGeneratorVoltageMonitoring()
            ' Warning and shutdown ranges are offset by 5. For example, the under-voltage shutdown
            ' maximum of 395 is 5 below the warning maximum of 400, and the over-voltage warning
            ' maximum of 795 is 5 below the shutdown maximum of 800.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUVShutTh, 0, 395)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUVShutTh, 0, 395)

            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUVWarTh, 5, 400)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUVWarTh, 5, 400)

            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOVShutTh, 105, 800)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOVShutTh, 105, 800)


            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOVWarTh, 100, 795)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOVWarTh, 100, 795)

            '''' -------Frequency Monitoring-----------

            frmGenerator.generatorFrequencyScale = 1
            ' With frequency scale 1, zero decimal places and a step of 1, the frequency
            ' thresholds move in whole units.
            frmGenerator.udUFShutTh.DecimalPlaces = 0
            frmGenerator.udUFWarTh.DecimalPlaces = 0
            frmGenerator.udOFShutTh.DecimalPlaces = 0
            frmGenerator.udOFWarTh.DecimalPlaces = 0
            frmGenerator.udUFShutTh.Increment = 1
            frmGenerator.udUFWarTh.Increment = 1
            frmGenerator.udOFShutTh.Increment = 1
            frmGenerator.udOFWarTh.Increment = 1

            ' Warning and shutdown ranges here are offset by 1, for example over-frequency warning
            ' 25–74 against shutdown 26–75. These limits are set before
            ' SetGeneratorFrequencyMonitoring runs.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUFShutTh, NumberOfAuxiliaryStings, 59)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUFShutTh, NumberOfAuxiliaryStings, 59)

            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUFWarTh, 11, 60)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUFWarTh, 11, 60)

            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOFShutTh, 26, 75)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOFShutTh, 26, 75)

            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOFWarTh, 25, 74)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOFWarTh, 25, 74)


            M_Initilization_Controls.SetGeneratorFrequencyMonitoring()

            frmGenerator.pEngCTcorrectn.Visible = False
            ' Current monitoring uses the Warning2 action list. The CT-location panel is hidden
            ' afterwards, so the CT_Location choices passed in are not shown.
            M_Initilization_Controls.SetGeneratorCurrentMon(Warning2, CT_Location)
            M_Initilization_Controls.SetDropDownProperties(frmGenerator.cbLoadUnbalAction, Warning2)
            frmGenerator.pCM.Visible = True
            frmGenerator.pCM.Location = New System.Drawing.Point(0, 112)
            frmGenerator.pCurrMon.Height = 317
            frmGenerator.pCTLocation.Visible = False ''''--------------- only for GC1111

            frmGenerator.Label17.Text = "%"

            ' The full-load rate can go up to 8000, and the over-current delay on both the up-down
            ' and the trackbar up to 7200.
            frmGenerator.udFLRate.Maximum = 8000
            ''----End-----

            frmGenerator.udOCDelay.Maximum = 7200
            frmGenerator.trOCDelay.Maximum = 7200

            'Load Unbalanced protection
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

            '-------------Load Monitoring-----------
            frmGenerator.udOLDelay.Maximum = 7200
            frmGenerator.trOLDelay.Maximum = 7200
            ''----End-----


            '''''------------------Over Current Monitoring-----------------
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOCTh, 50, 130)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOCTh, 50, 130)

            ''''''-----------
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadUnbalTh, 5, 200)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadUnbalTh, 5, 200)

            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadUnbalDelay, 1, 600)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadUnbalDelay, 1, 600)
            ' Called after the load-unbalance limits are set. The panel height and
            ' generator-rating limits that follow are applied after it returns.
            M_Initilization_Controls.SetGeneratorLoadMon(Warning1, Warning1)
            frmGenerator.pLoadMon.Height = 200

            '''Load Monitoring
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udGenRate, 0, 800)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trGenRate, 0, 800)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadMonTh, 50, 130)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadMonTh, 50, 130)

            '---End
            '''---------End Generator--------------
#End Region

#Region "Mains Panel"

            ''''''''''''''''''''' Mains'''''''''
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            ' Mains monitoring tab removed. Mains configuration uses the AC_System list and
            ' Warning4 actions.
            M_Initilization_Controls.SetMainsConfig11Config(AC_System, Warning4)

            '''' -------Voltage Monitoring-----------
            M_Initilization_Controls.SetMainsVoltageMonitoring()
            ' Mains voltage ranges are offset by 2: under-voltage trip 0–398 below return 2–400,
            ' and over-voltage return 100–798 below trip 102–800.
            M_Initilization_Controls.SetMinMaxValues(frmMains.udUVTrip, 0, 398)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trUVTrip, 0, 398)

            M_Initilization_Controls.SetMinMaxValues(frmMains.udUVReturn, 2, 400)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trUVReturn, 2, 400)

            M_Initilization_Controls.SetMinMaxValues(frmMains.udOVReturn, 100, 798)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trOVReturn, 100, 798)

            M_Initilization_Controls.SetMinMaxValues(frmMains.udOVTrip, 102, 800)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trOVTrip, 102, 800)

            ' Mains frequency is set up like the generator's: scale 1, whole-unit steps and no
            ' decimals.
            frmMains.mainsFrequencyScale = 1 'default

            frmMains.udUFTrip.DecimalPlaces = 0
            frmMains.udUFReturn.DecimalPlaces = 0
            frmMains.udOFReturn.DecimalPlaces = 0
            frmMains.udOFTrip.DecimalPlaces = 0
            frmMains.udUFTrip.Increment = 1
            frmMains.udUFReturn.Increment = 1
            frmMains.udOFTrip.Increment = 1
            frmMains.udOFReturn.Increment = 1

            ' Each range sits one above the previous one: under-frequency trip 0–67, return 1–68,
            ' over-frequency return 2–69, trip 3–70.
            M_Initilization_Controls.SetMinMaxValues(frmMains.udUFTrip, 0, 67)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trUFTrip, 0, 67)

            M_Initilization_Controls.SetMinMaxValues(frmMains.udUFReturn, 1, 68)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trUFReturn, 1, 68)

            M_Initilization_Controls.SetMinMaxValues(frmMains.udOFReturn, 2, 69)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trOFReturn, 2, 69)

            M_Initilization_Controls.SetMinMaxValues(frmMains.udOFTrip, 3, 70)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trOFTrip, 3, 70)

            M_Initilization_Controls.SetMainsFrequencyMonitoring()

            ''''''''''''''''''''' Engine'''''''''
#End Region

#Region "Engine panel"
            '''''****************          Speed Monitoring
            frmEngine.pCrankDis.Height = 355

            ' The pressure-monitor start-sensor option is disabled and its label is changed to
            ' "Reserved".
            frmEngine.lblPresMonStartSensor.Enabled = False
            frmEngine.chPresMonStartSensor.Enabled = False
            frmEngine.lblPresMonStartSensor.Text = "Reserved"


            frmEngine.pSpeedMon.Height = 320
            frmEngine.cbEngineSpeed.Enabled = True
            ' The overspeed and under/over-speed panels are placed at fixed positions inside
            ' pSpeedMon, which was resized to 320 just above.
            frmEngine.pEgOvrSpeed.Location = New Drawing.Point(3, 105)
            frmEngine.pUnderOverSpeed.Location = New Drawing.Point(3, 148)
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500
            M_Initilization_Controls.SetEngSpeedMon(Engine_Speed_Sense)
            ' Selects the second entry that SetEngSpeedMon put in cbEngineSpeed and then disables
            ' the combo, so the speed-sense source is fixed. Fewer than two items makes this line
            ' throw, and the setup returns False.
            frmEngine.cbEngineSpeed.SelectedIndex = 1
            frmEngine.cbEngineSpeed.Enabled = False
            ''''************************   Overspeed Failstop

            M_Initilization_Controls.SetEngCrankDisconnect()

            ' Battery monitoring gets Warning1 for both of its lists, and the charging alternator
            ' also gets Warning1. The fail threshold can go up to 360.
            M_Initilization_Controls.SetEngBattMon(Warning1, Warning1)
            M_Initilization_Controls.SetEngChrgAlt(Warning1)

            frmEngine.udCAFailTh.Maximum = 360
            frmEngine.trCAFailTh.Maximum = 360

            M_Initilization_Controls.SetEngPreheat()
            frmEngine.pPreheat.Height = 162
            ' Both preheat temperature controls take their lower limit from
            ' NumberOfAuxiliaryStings and have an upper limit of 60.
            M_Initilization_Controls.SetMinMaxValues(frmEngine.udPHTemp, NumberOfAuxiliaryStings, 60)
            M_Initilization_Controls.SetMinMaxValues(frmEngine.trPHTemp, NumberOfAuxiliaryStings, 60)

#End Region

#Region "Maintenance Panel"
            'Maintenance
            M_Initilization_Controls.SetMaintenance()
            ' The variant uses pMaintenance, and pMaintenance12 is hidden.
            frmMaintenance.pMaintenance12.Visible = False
            frmMaintenance.pMaintenance.Visible = True
#End Region

#Region "Governor Panel"

            ' Engine start strategy, governor start/stop and economy tabs are removed, leaving the
            ' general governor page configured below.
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEngStartStrategy)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovStartStop)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)

            frmGovernor.pGen1.Visible = False

            frmGovernor.pGeneral.Visible = True
            frmGovernor.pGeneral.Height = 293
            ' Selects the "Anti clockwise" direction by its exact text in cbActDir.
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"
            frmGovernor.lbSetSpeedSel.Visible = False
            frmGovernor.cbSetSpeedSel.Visible = False
            frmGovernor.cpGovParalleling.Visible = True
            frmGovernor.cpGovParalleling.Location = New Drawing.Point(1, 155)
            frmGovernor.pGovGenGCUtility.Location = New Drawing.Point(1, 220)

            frmGovernor.udDroop.Enabled = True


            ' Clears first so entries from an earlier configuration don't remain next to the
            ' Gov_Modes list that is added next.
            frmGovernor.cbGovMode.Items.Clear()

            M_Initilization_Controls.SetDropDownProperties(frmGovernor.cbGovMode, Gov_Modes)
            ' The three "Universal" modes are removed by exact text, and the first remaining mode
            ' is then selected. If no items were left, Items(0) would throw and the setup would
            ' return False.
            frmGovernor.cbGovMode.Items.Remove("Universal isochronous")
            frmGovernor.cbGovMode.Items.Remove("Universal paralleling")
            frmGovernor.cbGovMode.Items.Remove("Universal droop")
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)

            ' pGeneral has its final height, position and visible children by this point.
            M_Initilization_Controls.CenterPanelinTabpage(frmGovernor.tpGovGen, frmGovernor.pGeneral)


            ' Paralleling low limit ranges from 500 to 4000 on both the up-down and the trackbar.
            M_Initilization_Controls.SetMinMaxValues(frmGovernor.udParaLow, 500, 4000)
            M_Initilization_Controls.SetMinMaxValues(frmGovernor.trParaLow, 500, 4000)

            ''------
            frmGovernor.pGenEgovEcono.Location = New Drawing.Point(3, 55)
            frmGovernor.pGenGains.Height = 320

            ' The generator electronic-governor setup uses the Set_Point_Selection12 list, and
            ' engine electronic-governor setup follows it.
            M_Initilization_Controls.SetGovernorGenEgov(Set_Point_Selection12)
            M_Initilization_Controls.SetGovernorEngEgov()


            ' Selects the second entry in cbGovActApp. This needs at least two items there.
            frmGovernor.cbGovActApp.SelectedIndex = 1

#End Region

            ' Reached only if no step threw. Every panel above has been configured.
            Return True

        Catch ex As Exception
            ' Any exception from any step ends up here and is reported only as False. Changes made
            ' before the failing line stay on the forms.
            Return False
        End Try
    End Function

#End Region


End Module
