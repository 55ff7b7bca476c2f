' Sets up the shared configuration forms for one controller variant in a single pass. It resets
' the main form, removes or reorders tab pages, relabels, shows, hides and resizes controls, and
' loads ranges and defaults on the module, digital input, sensor, output, timer, generator, mains
' and engine forms. Much of the work goes to module-level Set* helpers, many of which take option
' arrays, and the direct assignments that follow them are the last to touch those properties.
' Paired up-down and track-bar controls are kept in step, with the track bar at ten times the
' up-down value where the setting has tenths, as in 46.5 and 465.
Partial Module M_GC2113__R1

    ''' <summary>
    ''' Returns a Boolean instead of raising, so callers must check it. On False, the forms keep
    ''' whatever the steps before the failure had already applied, because nothing is rolled back.
    ''' </summary>
    Function InitilizeControlsGC_2113_R1() As Boolean

        Try

            ' Puts the main form back to its start state by clearing the list panel, showing the
            ' start label and hiding the governor strip.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsGovernor.Visible = False
            ' Removes two module tab pages that this variant does not use, so they stay hidden
            ' until other code adds them back.
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.pGeneral.Height = 187
            ' The deep-sleep label and checkbox are reused as a "Password Lock" entry, shown but
            ' greyed out. The tooltip explains the lock.
            frmModule.lbDeepSleepEn.Text = "Password Lock"
            frmModule.lbDeepSleepEn.Enabled = False
            frmModule.chDeepSleepEn.Enabled = False
            frmModule.ttModule.SetToolTip(frmModule.lbDeepSleepEn, "If enabled only some of the parameters can be edited using controller.")

            ' The checkbox is checked here, before the helper calls, and again further down after
            ' them. Its final state is checked whatever those helpers do in between.
            frmModule.chBtsEn.Checked = True

            SetModuleGeneral(Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            SetModuleCyclic()
            SetNightMode()
            'Setting the Initials of the Communication module
            ' >>> Modbus Communication
            frmModule.pCommunication.Location = New Point(210, 101)
            ' Sets the starting state of the Modbus communication panel: the CAN J1939 box is
            ' cleared and the slave, baud rate and parity controls are made visible.
            frmModule.chCANJ1939.Checked = False
            frmModule.lbMBSlave.Visible = True
            frmModule.udMBSlave.Visible = True
            frmModule.lbMBBaudrate.Visible = True
            frmModule.cbMBBaudrate.Visible = True

            frmModule.lblParityBit.Visible = True
            frmModule.cbParityBit.Visible = True
            ' Reads the mode that SetModuleComm has just put in the combo. If no item is selected,
            ' SelectedItem is Nothing, the ToString call throws, and the function returns False.
            ' "None" greys out all six Modbus controls, and any other mode enables them.
            If frmModule.cbCommMode.SelectedItem.ToString.Equals("None") Then
                frmModule.lbMBSlave.Enabled = False
                frmModule.udMBSlave.Enabled = False
                frmModule.lbMBBaudrate.Enabled = False
                frmModule.cbMBBaudrate.Enabled = False
                frmModule.lblParityBit.Enabled = False
                frmModule.cbParityBit.Enabled = False
            Else
                frmModule.lbMBSlave.Enabled = True
                frmModule.udMBSlave.Enabled = True
                frmModule.lbMBBaudrate.Enabled = True
                frmModule.cbMBBaudrate.Enabled = True
                frmModule.lblParityBit.Enabled = True
                frmModule.cbParityBit.Enabled = True
            End If
            ' Resets the action and activation choices for the amber, red, malfunction and
            ' protection entries to their first item. Setting SelectedIndex to 0 on an empty combo
            ' throws, so these lists must already hold items.
            frmModule.cbAmberAction.SelectedIndex = 0
            frmModule.cbAmberActiv.SelectedIndex = 0
            frmModule.cbRedAction.SelectedIndex = 0
            frmModule.cbRedActiv.SelectedIndex = 0
            frmModule.cbMalfunAction.SelectedIndex = 0
            frmModule.cbMalfunActiv.SelectedIndex = 0
            frmModule.cbProAction.SelectedIndex = 0
            frmModule.cbProActiv.SelectedIndex = 0

            frmModule.tpModComm.Text = "Modbus Communication"

            frmModule.chBtsEn.Checked = True
            ' Minimum and Maximum are set before Value because both controls throw when a value
            ' falls outside their current range. The track bar works in tenths: the 40–55 range
            ' becomes 400–550, and 46.5 becomes 465.
            frmModule.udBtsTh.Minimum = 40
            frmModule.udBtsTh.Maximum = 55
            frmModule.trBtsTh.Minimum = 400
            frmModule.trBtsTh.Maximum = 550
            frmModule.udBtsTh.Value = 46.5
            frmModule.trBtsTh.Value = 465

            ' These pairs share one scale, so both controls get the same number: 10 and 270 here,
            ' 240 for the cyclic on and off times, and 480 for the night-mode off time.
            frmModule.udBtsDelay.Value = 10
            frmModule.trBtsDelay.Value = 10
            frmModule.udBtsDGDuratn.Value = 270
            frmModule.trBtsDGDuratn.Value = 270

            frmModule.udCyclicDGModeOff.Value = 240
            frmModule.trCyclicDGModeOff.Value = 240
            frmModule.udCyclicDGModeOn.Value = 240
            frmModule.trCyclicDGModeOn.Value = 240

            frmModule.udNIghtModeOffDuration.Value = 480
            frmModule.trNIghtModeOffDuration.Value = 480

            ' Caps the delay of each of the nine auxiliary digital inputs, A to I, at 180 before
            ' the input helpers run.
            DigitalInputs.udDIADelay.Maximum = 180
            DigitalInputs.udDIBDelay.Maximum = 180
            DigitalInputs.udDICDelay.Maximum = 180
            DigitalInputs.udDIDDelay.Maximum = 180
            DigitalInputs.udDIEDelay.Maximum = 180
            DigitalInputs.udDI2FDelay.Maximum = 180
            DigitalInputs.udDI2GDelay.Maximum = 180
            DigitalInputs.udDI2HDelay.Maximum = 180
            DigitalInputs.udDI2IDelay.Maximum = 180

            ' Input sources come from this variant's source list, and actions come from the
            ' Warning7 list.
            SetDigitalInputSources(DigitalInputSources_GC2113_R1)
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning7)
            SetDigitalInputActivation()

            ' Default names run A to I, in the same order as the delay controls above.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            DigitalInputs.tbDI2FName.Text = "Auxiliary Input F"
            DigitalInputs.tbDI2GName.Text = "Auxiliary Input G"
            DigitalInputs.tbDI2HName.Text = "Auxiliary Input H"
            DigitalInputs.tbDI2IName.Text = "Auxiliary Input I"

            ' Input/Sensor Calibration
            'Resistive Inputs/ LOP Sensor panel

            InputSensorCalib.udLOPResistiveDIDelay.Maximum = 180
            ' Gives the analog inputs that can act as digital inputs the same 180 cap as the plain
            ' digital inputs.
            InputSensorCalib.udEngineTempDIDelay.Maximum = 180
            InputSensorCalib.udDIHDelay.Maximum = 180
            InputSensorCalib.udDIMDelay.Maximum = 180
            InputSensorCalib.udDINDelay.Maximum = 180
            InputSensorCalib.udDIODelay.Maximum = 180
            InputSensorCalib.udS4DigitalInputDelay.Maximum = 180

            SetAnalogAsDigitalInputSources(DigitalInputSources_GC2113_R1)
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning7)
            SetAnalogInputAsDigitalActivation()

            ' The naming continues after I: J for input F, K for input H, L for the engine
            ' temperature input, then M, N, O, and P for the S4 auxiliary input.
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input J"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input L"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input K"
            InputSensorCalib.tbDIMName.Text = "Auxiliary Input M"
            InputSensorCalib.tbDINName.Text = "Auxiliary Input N"
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input O"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "Auxiliary Input P"

            InputSensorCalib.tbS2AuxName.Text = "S2 Sensor"

            ' Reorders the tab pages by removing three and inserting two back. LOP goes to index 0
            ' and engine temperature to index 2, so the latter lands third. This needs at least
            ' one other page left after the removals, or index 2 is out of range. The radiator
            ' page is not re-added.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpEngTempInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(2, InputSensorCalib.tpEngTempInput)
            ' The LOP and engine-temperature panels are relabelled as Analog Input 1 and Analog
            ' Input 3, both in their headers and on their tabs. The LOP tab is then brought to the
            ' front.
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 1"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Analog Input 3"
            InputSensorCalib.tpLOPInput.Text = "Analog Input 1"
            InputSensorCalib.tpEngTempInput.Text = "Analog Input 3"
            InputSensorCalib.tcInputAna.SelectedTab = InputSensorCalib.tpLOPInput

            SetDropDownProperties(InputSensorCalib.cbTempAction, Warning1)
            SetDropDownProperties(InputSensorCalib.cbS2Action, Warning2)

            InputSensorCalib.udLowThres.Value = 2

            ' Low LOP uses "Shutdown", which must be an item the earlier dropdown setup placed in
            ' cbLowAction.
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.cbLowAction.SelectedItem = "Shutdown"

            ' After the list is loaded from the J1939-aware selection, its J1939 entry is taken
            ' out, so that source cannot be chosen. The oil alarm checkbox gives way to a
            ' circuit-fault action combo.
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_SelectionJ1939)
            InputSensorCalib.cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure By J1939")
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning1)

            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection19)

            ' Sets the fuel defaults. Shutdown is at 10 and notification at 12, so the
            ' notification fires first as the level falls. Capacity is 100, and theft is flagged
            ' at 50 % per hour.
            InputSensorCalib.udFuelShutThresh.Value = 10

            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Notification"
            InputSensorCalib.lbFuelWarThresh.Text = "Notification Threshold"
            InputSensorCalib.udFuelNotThresh.Value = 12
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.udFuelCap.Value = 100
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            InputSensorCalib.udFuelTheftTh.Value = 50
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            ' Hides the fuel open-circuit alarm and its action combo. The consumption sub-panel is
            ' shown and moved, and the panel heights and group position are changed to fit the new
            ' layout.
            InputSensorCalib.chFuelCktOpenAlarm.Enabled = False
            InputSensorCalib.lblFuelCktOpenAlarm.Visible = False
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.cbFuelAction.Visible = False
            InputSensorCalib.subpFuelConsumption.Visible = True
            InputSensorCalib.subpFuelConsumption.Location = New Point(383, 59)
            InputSensorCalib.pFuelInLtrs.Visible = False
            InputSensorCalib.pAIC.Height = 407
            InputSensorCalib.pFLS.Height = 313
            InputSensorCalib.gbFuellvl.Location = New Point(0, 160)

            ' Sets the temperature threshold to 110 and turns on the circuit-fault warning. The
            ' coolant J1939 source is removed from the list, as the LOP J1939 source was.
            InputSensorCalib.udTempThres.Value = 110
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Checked = True

            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection21)
            InputSensorCalib.cbAnalogHwtSource.Items.Remove("Coolent Temperature By J1939")

            ' Both S1 combos start on their first item, which requires their lists to be filled.
            InputSensorCalib.cbS1Action.SelectedIndex = 0
            InputSensorCalib.cbS1ThresholdType.SelectedIndex = 0

            ' Shows and enables the S1 shelter thresholds, delays and notification, and relabels
            ' its circuit-fault row as a notification.
            InputSensorCalib.pS1ShelterCktFaultNot.Visible = True
            InputSensorCalib.udS1ShelterHighThreshold.Enabled = True
            InputSensorCalib.udS1ShelterLowThreshold.Enabled = True
            InputSensorCalib.udS1ShelterMonitoringDelay.Enabled = True
            InputSensorCalib.udS1ShelterDGRunDuration.Enabled = True
            InputSensorCalib.lbl1ShelterCktFaultAction.Text = "Circuit Fault Notification"
            InputSensorCalib.chS1ShelterNotification.Visible = True
            InputSensorCalib.chS1ShelterNotification.Enabled = True
            SetDropDownProperties(InputSensorCalib.cbS1SensorSelection, Sensor_Selection29)


            ' For S2, the basic panel is shown and brought to the front. The circuit-fault action
            ' combo is swapped for a plain alarm checkbox, under a "Warning" label.
            InputSensorCalib.cbS2ThresholdType.SelectedIndex = 0
            InputSensorCalib.pS2Basic.Visible = True
            InputSensorCalib.pS2Basic.BringToFront()
            InputSensorCalib.lblS2CircuitFaultAction.Text = "Circuit Fault Warning"
            InputSensorCalib.cbS2CircuitFaultAction.Visible = False
            InputSensorCalib.chS2CktAlarm.Visible = True
            SetDropDownProperties(InputSensorCalib.cbS2SensorSelection, Sensor_Selection16)

            ' For the LOP current input, the circuit-fault checkbox is swapped for an action combo
            ' filled from Warning1.
            SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection37)
            InputSensorCalib.chLOPCurCktAlarm.Visible = False
            InputSensorCalib.cbS3CircuitFaultAction.Visible = True
            SetDropDownProperties(InputSensorCalib.cbS3CircuitFaultAction, Warning1)
            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Action"

            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection36)

            ' Hides the S4 shutdown, warning and circuit-fault rows. The panel and group box are
            ' then resized and moved up to close the gap.
            InputSensorCalib.Label88.Visible = False
            InputSensorCalib.chS4ShutdownEnable.Visible = False
            InputSensorCalib.lblS4ShutdownThreshold.Visible = False
            InputSensorCalib.udS4ShutdownThreshold.Visible = False

            InputSensorCalib.Label87.Visible = False
            InputSensorCalib.chS4WarningEnable.Visible = False
            InputSensorCalib.lblS4WarningThreshold.Visible = False
            InputSensorCalib.udS4WarningThreshold.Visible = False
            InputSensorCalib.lblS4CircuitFaultAction.Visible = False
            InputSensorCalib.cbS4CircuitFaultAction.Visible = False
            InputSensorCalib.Panel2.Height = 403
            InputSensorCalib.GroupBox4.Location = New Point(3, 140)
            InputSensorCalib.GroupBox4.Width = 799
            InputSensorCalib.GroupBox4.Height = 143
            InputSensorCalib.pS4AuxSensor.Height = 395


            ' These two controls are hidden here and shown again a few lines below, so they end up
            ' visible.
            InputSensorCalib.lblS4FuelVoltInLiter.Visible = False
            InputSensorCalib.chS4FuelVoltInLiter.Visible = False
            InputSensorCalib.Panel3.Height = 120
            InputSensorCalib.gbS4FuelTankMod.Location = New Point(2, 117)
            InputSensorCalib.Label150.Visible = True
            InputSensorCalib.chS4_TankTyp.Checked = True

            ' Relabels the S4 fuel-voltage rows for theft alarm and notification use, and hides
            ' the capacity field and its label.
            InputSensorCalib.lblS4FuelVoltWar.Text = "Fuel Theft Alarm"
            InputSensorCalib.lblS4FuelVoltCap.Visible = False
            InputSensorCalib.udS4FuelVoltCap.Visible = False
            InputSensorCalib.Label83.Visible = False
            InputSensorCalib.lblS4FuelVoltInLiter.Visible = True
            InputSensorCalib.chS4FuelVoltInLiter.Visible = True
            InputSensorCalib.lblS4FuelVoltNoti.Text = "Low Fuel Level Notification"
            InputSensorCalib.lblS4FuelVoltNotiThre.Text = "Notification Threshold"


            ' Outputs are loaded from this variant's digital output source list.
            frmOutputs.pOutputs.Height = 357

            SetOutputs(DigitalOutputSources_GC2113_R1)

            ' Removes two timer tabs and moves or resizes the cranking, audible and monitoring
            ' panels to fit.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.pAudTim.Location = New Point(0, 60)
            frmTimers.pMonitoring.Height = 471
            frmTimers.pGenRestOfBasic.Height = 288
            frmTimers.pNoLoadTransfer.Height = 164

            ' Raising the Minimum to 1 pulls a current value of 0 up to 1 on both controls, so no
            ' exception is thrown.
            frmTimers.udTransTime.Minimum = 1
            frmTimers.trTransTime.Minimum = 1

            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195

            SetTimerCrankingGC2111R5()
            SetTimerGeneralGC2111R5()

            ' These minimums are applied after the two timer helpers have run, so whatever value
            ' those helpers leave is raised to at least 1.
            frmTimers.udReturnDelay.Minimum = 1
            frmTimers.trReturnDelay.Minimum = 1

            ' All three generator tabs are removed, and only two are added back, at the end and in
            ' this order. The general configuration page stays out.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenLoadMon)
            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpGenLoadMon)
            frmGenerator.pAltConfig.Height = 374

            SetDropDownProperties(frmGenerator.cbACSys, AC_System_1_2)
            SetDropDownProperties(frmGenerator.cbDGPhaseRotAct, Warning2)


            ' Load voltage and frequency share a scale between the up-down and the track bar. The
            ' defaults are 185 within 45–250, and 47 within 44–56.
            frmGenerator.udLoadVolt.Minimum = 45
            frmGenerator.udLoadVolt.Maximum = 250
            frmGenerator.trLoadVolt.Minimum = 45
            frmGenerator.trLoadVolt.Maximum = 250
            frmGenerator.udLoadVolt.Value = 185
            frmGenerator.trLoadVolt.Value = 185

            frmGenerator.udLoadFreq.Minimum = 44
            frmGenerator.udLoadFreq.Maximum = 56
            frmGenerator.trLoadFreq.Minimum = 44
            frmGenerator.trLoadFreq.Maximum = 56
            frmGenerator.udLoadFreq.Value = 47
            frmGenerator.trLoadFreq.Value = 47

            ' Under-voltage warning sits just above shutdown, at 185 against 184. Each warning
            ' range is the shutdown range shifted up by 5: 50–230 against 45–225.
            frmGenerator.chUVShut.Checked = True
            frmGenerator.udUVShutTh.Minimum = 45
            frmGenerator.udUVShutTh.Maximum = 225
            frmGenerator.trUVShutTh.Minimum = 45
            frmGenerator.trUVShutTh.Maximum = 225
            frmGenerator.udUVShutTh.Value = 184
            frmGenerator.trUVShutTh.Value = 184


            frmGenerator.chUVWar.Checked = True
            frmGenerator.udUVWarTh.Minimum = 50
            frmGenerator.udUVWarTh.Maximum = 230
            frmGenerator.trUVWarTh.Minimum = 50
            frmGenerator.trUVWarTh.Maximum = 230
            frmGenerator.udUVWarTh.Value = 185
            frmGenerator.trUVWarTh.Value = 185

            ' Over-voltage warning sits just below shutdown, at 263 against 264. The warning range
            ' is 55–265, against 60–270 for shutdown.
            frmGenerator.chOVShut.Checked = True
            frmGenerator.udOVShutTh.Minimum = 60
            frmGenerator.udOVShutTh.Maximum = 270
            frmGenerator.trOVShutTh.Minimum = 60
            frmGenerator.trOVShutTh.Maximum = 270
            frmGenerator.udOVShutTh.Value = 264
            frmGenerator.trOVShutTh.Value = 264


            frmGenerator.chOVWar.Checked = True
            frmGenerator.udOVWarTh.Minimum = 55
            frmGenerator.udOVWarTh.Maximum = 265
            frmGenerator.trOVWarTh.Minimum = 55
            frmGenerator.trOVWarTh.Maximum = 265
            frmGenerator.udOVWarTh.Value = 263
            frmGenerator.trOVWarTh.Value = 263

            SetGeneratorFrequencyMonitoringGC2111R5()

            frmGenerator.pCurrMon.Height = 295

            SetDropDownProperties(frmGenerator.cbOCAction, Warning2)

            ' The current-monitoring defaults are a CT primary of 100 on the load cable and
            ' over-current shutdown at 44. The delay maximum is raised to 3600 before its value is
            ' set to 3.
            SetGeneratorCurrentMon(Warning2, CT_Location)
            frmGenerator.udCTPri.Value = 100
            frmGenerator.pCTLocation.Location = New Point(-1, 218)
            frmGenerator.cbCTLocation.SelectedItem = "On Load Cable"
            frmGenerator.cbCTLocation.Visible = True
            frmGenerator.lbCTLoc.Visible = False
            frmGenerator.cbCTLoc.Visible = False
            frmGenerator.pEngCTcorrectn.Visible = True
            frmGenerator.cbOCAction.SelectedItem = "Shutdown"
            frmGenerator.udOCTh.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.udOCTh.Value = 44
            frmGenerator.trOCTh.Value = 44
            frmGenerator.trOCDelay.Enabled = True
            frmGenerator.udOCDelay.Maximum = 3600
            frmGenerator.trOCDelay.Maximum = 3600
            frmGenerator.udOCDelay.Value = 3
            frmGenerator.trOCDelay.Value = 3

            frmGenerator.GrossOverCurrentPanel.Visible = True


            ' This height is changed again further down to 502, and the later value is the one
            ' that stays.
            frmGenerator.pLoadMon.Height = 368

            SetDropDownProperties(frmGenerator.cbOLAction1, Warning2)
            SetDropDownProperties(frmGenerator.cbLoadUnbalAction11, Warning2)

            ' The rating is first set to 15 within the old maximum. The maximum is then raised to
            ' 800 and the value set to 8, so the final value is 8.
            frmGenerator.udGenRate.Value = 15
            frmGenerator.trGenRate.Value = 15

            ' The overload action list is cleared and reloaded straight from Warning2, and the
            ' unbalance list is reloaded the same way before its first item is selected.
            frmGenerator.cbOLAction1.Items.Clear()
            frmGenerator.cbOLAction1.Items.AddRange(Warning2)

            frmGenerator.cbLoadUnbalAction11.Items.Clear()
            frmGenerator.cbLoadUnbalAction11.Items.AddRange(Warning2)
            frmGenerator.cbLoadUnbalAction11.SelectedIndex = 0

            frmGenerator.udGenRate.Maximum = 800
            frmGenerator.trGenRate.Maximum = 800
            frmGenerator.udGenRate.Value = 8
            frmGenerator.trGenRate.Value = 8

            frmGenerator.pFullLoadRating.Visible = True
            frmGenerator.udFullLoadCurr.Value = 1
            frmGenerator.trFullLoadCurr.Value = 1
            frmGenerator.cbOLAction1.SelectedItem = "Shutdown"
            ' Overload starts at 111 within a minimum of 100, so shutdown follows a load above the
            ' full rating. The delay maximum is raised to 3600 before the delay is set to 3.
            frmGenerator.udLoadMonTh1.Minimum = 100
            frmGenerator.trLoadMonTh1.Minimum = 100
            frmGenerator.udLoadMonTh1.Value = 111
            frmGenerator.trLoadMonTh1.Value = 111
            frmGenerator.udOLDelay1.Maximum = 3600
            frmGenerator.trOLDelay1.Maximum = 3600
            frmGenerator.udOLDelay1.Value = 3
            frmGenerator.trOLDelay1.Value = 3


            frmGenerator.udUnbalLoadActThresh11.Value = 60

            frmGenerator.pLoadMon.Location = New Point(161, 4)
            frmGenerator.pLoadMon.Height = 502
            frmGenerator.pFullLoadRating.Height = 406
            ' Idle run starts on its first choice, with its threshold and delay controls disabled.
            frmGenerator.cbDGIdleRun.SelectedIndex = 0
            frmGenerator.udDGIdleRunThresh.Enabled = False
            frmGenerator.trDGIdleRunThresh.Enabled = False
            frmGenerator.udDGIdleRunDelay.Enabled = False
            frmGenerator.trDGIdleRunDelay.Enabled = False
            frmGenerator.cbDGIdleRunAction.SelectedIndex = 0
            SetGenrFanCurrMon(Warning7, Warning7)

            SetDropDownProperties(frmGenerator.cbECMCurrActn, Warning1)

            ' The earth-current tab is reused for fan current: its earth panel is hidden, the fan
            ' panel is shown, and the tab is renamed.
            frmGenerator.pEarthCurrMon.Visible = False
            frmGenerator.pFanCurrentMon.Visible = True
            frmGenerator.tpEarthCurrMon.Text = "Fan Current Monitoring"
            ' The fan track bars work in tenths: 0.1 maps to 1, 0.2 to 2, and 9.9 to 99.
            frmGenerator.udFanHighThreshold.Minimum = 0.1
            frmGenerator.trFanHighThreshold.Minimum = 1
            frmGenerator.udFanHighThreshold.Value = 0.2
            frmGenerator.trFanHighThreshold.Value = 2
            frmGenerator.udFanLowThreshold.Maximum = 9.9
            frmGenerator.trFanLowThreshold.Maximum = 99
            frmGenerator.udFanCurrDelay.Minimum = 1
            frmGenerator.trFanCurrDelay.Minimum = 1

            ' Drops the extra mains tab. Monitoring is enabled on a 3 Phase system, and
            ' phase-reversal detection is turned off with its action set to "None".
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            SetDropDownProperties(frmMains.cbMainsSys11, AC_System_1_2)
            frmMains.chMainsMonEn.Checked = True
            frmMains.pMainsMon11.Height = 243
            frmMains.lblMainsPartialHealthyDetect.Text = "3Ph Calculation EN For 1Ph"
            frmMains.cbMainsSys11.SelectedItem = "3 Phase"
            frmMains.cbMainsPhRevDetection.Checked = False
            frmMains.cbMainsPhaseRotAct.SelectedItem = "None"



            ' Each return threshold lies inside its trip limit so the mains can recover.
            ' Under-voltage trips at 100 and returns at 125. Over-voltage trips at 270 and returns
            ' at 265. Return ranges are offset from trip ranges by 5.
            frmMains.udUVTrip.Minimum = 45
            frmMains.udUVTrip.Maximum = 225
            frmMains.trUVTrip.Minimum = 45
            frmMains.trUVTrip.Maximum = 225
            frmMains.udUVTrip.Value = 100
            frmMains.trUVTrip.Value = 100

            frmMains.udUVReturn.Minimum = 50
            frmMains.udUVReturn.Maximum = 230
            frmMains.trUVReturn.Minimum = 50
            frmMains.trUVReturn.Maximum = 230
            frmMains.udUVReturn.Value = 125
            frmMains.trUVReturn.Value = 125

            frmMains.udOVTrip.Minimum = 60
            frmMains.udOVTrip.Maximum = 270
            frmMains.trOVTrip.Minimum = 60
            frmMains.trOVTrip.Maximum = 270
            frmMains.udOVTrip.Value = 270
            frmMains.trOVTrip.Value = 270

            frmMains.udOVReturn.Minimum = 55
            frmMains.udOVReturn.Maximum = 265
            frmMains.trOVReturn.Minimum = 55
            frmMains.trOVReturn.Maximum = 265
            frmMains.udOVReturn.Value = 265
            frmMains.trOVReturn.Value = 265


            ' The frequency track bars work in tenths: 40–48 becomes 400–480, and 45 becomes 450.
            ' Under-frequency returns at 46 after tripping at 45, and over-frequency returns at 53
            ' after tripping at 54.
            frmMains.udUFTrip.Minimum = 40
            frmMains.udUFTrip.Maximum = 48
            frmMains.trUFTrip.Minimum = 400
            frmMains.trUFTrip.Maximum = 480
            frmMains.udUFTrip.Value = 45
            frmMains.trUFTrip.Value = 450

            frmMains.udUFReturn.Minimum = 41
            frmMains.udUFReturn.Maximum = 49
            frmMains.trUFReturn.Minimum = 410
            frmMains.trUFReturn.Maximum = 490
            frmMains.udUFReturn.Value = 46
            frmMains.trUFReturn.Value = 460

            frmMains.udOFTrip.Minimum = 52
            frmMains.udOFTrip.Maximum = 60
            frmMains.trOFTrip.Minimum = 520
            frmMains.trOFTrip.Maximum = 600
            frmMains.udOFTrip.Value = 54
            frmMains.trOFTrip.Value = 540

            frmMains.udOFReturn.Minimum = 51
            frmMains.udOFReturn.Maximum = 59
            frmMains.trOFReturn.Minimum = 510
            frmMains.trOFReturn.Maximum = 590
            frmMains.udOFReturn.Value = 53
            frmMains.trOFReturn.Value = 530

            ' Sets the starting defaults. The start attempt maximum is raised to 10 before the
            ' value of 3 is set. The charge-alternator threshold of 8 appears as 80 on its
            ' tenth-scale track bar.
            frmEngine.udStartAttempts.Maximum = 10
            frmEngine.udStartAttempts.Value = 3
            frmEngine.udPresTranTime.Value = 0.1
            frmEngine.udDisFreq.Maximum = 25
            frmEngine.trDisFreq.Maximum = 25
            frmEngine.udDisSpeed.Maximum = 800
            frmEngine.trDisSpeed.Maximum = 800
            frmEngine.udChrgAltVoltThresh.Value = 8
            frmEngine.trChrgAltVoltThresh.Value = 80
            ' The speed-sense list loses its J1939 entry, and the teeth and W-point frequency
            ' controls are disabled.
            frmEngine.cbEngineSpeed.Width = 225
            SetDropDownProperties(frmEngine.cbEngineSpeed, Engine_Speed_SenseJ1939)
            frmEngine.cbEngineSpeed.Items.Remove("Speed Monitoring By J1939")
            frmEngine.udTeeth.Enabled = False
            frmEngine.trTeeth.Enabled = False
            frmEngine.lblWpointFreq.Enabled = False
            frmEngine.udWpointFreq.Enabled = False
            frmEngine.trWpointFreq.Enabled = False
            frmEngine.pUnderOverSpeed.Location = New Point(0, 91)
            frmEngine.pSpeedMon.Height = 310
            frmEngine.pEgOvrSpeed.Location = New Point(0, 105)
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' Under-speed shutdown spans 1300–1500 and over-speed shutdown spans 1500–1680, so the
            ' two ranges meet at 1500. The defaults are 1380 and 1650, each with a 10 delay.
            frmEngine.udUSShutTh.Minimum = 1300
            frmEngine.udUSShutTh.Maximum = 1500
            frmEngine.trUSShutTh.Minimum = 1300
            frmEngine.trUSShutTh.Maximum = 1500
            frmEngine.udUSShutTh.Value = 1380
            frmEngine.trUSShutTh.Value = 1380
            frmEngine.udUSShutDelay.Value = 10
            frmEngine.trUSShutDelay.Value = 10
            frmEngine.udOSShutTh.Minimum = 1500
            frmEngine.udOSShutTh.Maximum = 1680
            frmEngine.trOSShutTh.Minimum = 1500
            frmEngine.trOSShutTh.Maximum = 1680
            frmEngine.udOSShutTh.Value = 1650
            frmEngine.trOSShutTh.Value = 1650
            frmEngine.udOSShutDelay.Value = 10
            frmEngine.trOSShutDelay.Value = 10
            frmEngine.pBatMon.Height = 293
            SetDropDownProperties(frmEngine.cbLowBatAction, Warning7)
            frmEngine.cbLowBatAction.SelectedItem = "Notification"
            ' Battery voltages work in tenths on the track bar: 6–24 becomes 60–240, and the low
            ' default of 10 becomes 100. High battery is 14 within 12–32, shown as 140.
            frmEngine.udLowBatTh.Minimum = 6
            frmEngine.trLowBatTh.Minimum = 60
            frmEngine.udLowBatTh.Maximum = 24
            frmEngine.trLowBatTh.Maximum = 240
            frmEngine.udLowBatTh.Value = 10
            frmEngine.trLowBatTh.Value = 100
            frmEngine.udLowBatDelay.Value = 60
            frmEngine.trLowBatDelay.Value = 60
            SetDropDownProperties(frmEngine.cbHighBatAction, Warning7)
            frmEngine.cbHighBatAction.SelectedItem = "Warning"
            frmEngine.udHighBatTh.Minimum = 12
            frmEngine.udHighBatTh.Maximum = 32
            frmEngine.trHighBatTh.Minimum = 120
            frmEngine.trHighBatTh.Maximum = 320
            frmEngine.udHighBatTh.Value = 14
            frmEngine.trHighBatTh.Value = 140
            frmEngine.udHighBatDelay.Value = 30
            frmEngine.trHighBatDelay.Value = 30



            frmEngine.lblBattCharge.Text = "Battery Monitoring By J1939"
            frmEngine.pCAMon.Height = 194
            SetDropDownProperties(frmEngine.cbCAAction, Warning7)
            frmEngine.cbCAAction.SelectedItem = "Notification"
            ' The charge-alternator failure threshold starts at its minimum, 4, which is 40 on the
            ' track bar.
            frmEngine.udCAFailTh.Minimum = 4
            frmEngine.trCAFailTh.Minimum = 40
            frmEngine.udCAFailTh.Maximum = 36
            frmEngine.trCAFailTh.Maximum = 360
            frmEngine.udCAFailTh.Value = 4
            frmEngine.trCAFailTh.Value = 40
            frmEngine.udCADelay.Value = 60
            frmEngine.trCADelay.Value = 60

            frmEngine.pPreheat.Height = 192
            frmEngine.lblAmbienttemp.Visible = True
            frmEngine.chAmbienttemp.Visible = True
            ' Runs last, and True is returned only once every step above has completed without an
            ' exception.
            SetMaintenance()
            Return True

        Catch ex As Exception
            ' Any exception from any step ends up here. It is discarded, so the caller sees only
            ' False and not its type or message.
            Return False

        End Try

    End Function

End Module
