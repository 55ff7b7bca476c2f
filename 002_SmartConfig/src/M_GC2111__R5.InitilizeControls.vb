' Resets the shared configuration forms to the layout, ranges and defaults this module applies,
' working through the module, digital input, analog input, output, timer, generator, mains and
' engine screens in that order. Most numeric settings come in pairs that must agree: a ud-prefixed
' control and its tr-prefixed partner get the same value, or the value times ten. Limits are set
' before values so each default lands inside its new range. Dropdown contents come from shared
' string arrays passed to helpers such as SetDropDownProperties, and later selections by text rely
' on those arrays holding the named entries.
Partial Module M_GC2111__R5

    ''' <summary>
    ''' Returns True only after every step, SetMaintenance included, has run; any exception yields
    ''' False, and the changes already made stay applied.
    ''' </summary>
    Function InitilizeControlsGC_2111_R5() As Boolean
        Try
            ' Clear Existing Controls
            frmMain.lbMain.Controls.Clear()
            ' lbMain is emptied before lblStart is shown, so nothing from a previously loaded
            ' layout stays on the main form.
            frmMain.lblStart.Show()
            frmMain.tsGovernor.Visible = False
            ' The scheduler and auto-exercise pages are removed here, and the general panel is
            ' shortened to 187 to match the reduced content.
            Call frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            Call frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.pGeneral.Height = 187
            ' The deep-sleep label and checkbox are reused as a disabled "Password Lock" entry,
            ' and the tooltip is moved with them.
            frmModule.lbDeepSleepEn.Text = "Password Lock"
            frmModule.lbDeepSleepEn.Enabled = False
            frmModule.chDeepSleepEn.Enabled = False
            frmModule.ttModule.SetToolTip(frmModule.lbDeepSleepEn, "If enabled only some of the parameters can be edited using controller.")
            frmModule.chBtsEn.Checked = True
            ' The module helpers run before the communication controls below, because the Modbus
            ' enable state reads cbCommMode after SetModuleComm has filled it.
            Call SetModuleGeneral(Power_On_Modes_1_2)
            Call SetModuleDisp()
            Call SetModuleComm(Communication_Mode)
            Call SetModuleCyclic()
            Call SetNightMode()

            frmModule.pCommunication.Location = New System.Drawing.Point(210, 101)
            frmModule.chCANJ1939.Checked = False
            frmModule.lbMBSlave.Visible = True
            frmModule.udMBSlave.Visible = True
            frmModule.lbMBBaudrate.Visible = True
            frmModule.cbMBBaudrate.Visible = True
            frmModule.lblParityBit.Visible = True
            frmModule.cbParityBit.Visible = True
            ' If cbCommMode has no selected item, ToString throws and the Catch makes the function
            ' return False. "None" disables all six Modbus fields, and any other mode enables
            ' them.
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

            ' Every alarm action and activation dropdown starts on its first entry, whatever a
            ' previous layout selected.
            frmModule.cbAmberAction.SelectedIndex = 0
            frmModule.cbAmberActiv.SelectedIndex = 0
            frmModule.cbRedAction.SelectedIndex = 0
            frmModule.cbRedActiv.SelectedIndex = 0
            frmModule.cbMalfunAction.SelectedIndex = 0
            frmModule.cbMalfunActiv.SelectedIndex = 0
            frmModule.cbProAction.SelectedIndex = 0
            frmModule.cbProActiv.SelectedIndex = 0

            frmModule.tpModComm.Text = "Modbus Communication" 'String 511
            frmModule.chBtsEn.Checked = True 'Battery Test System (BTS)

            'Battery Test System 
            frmModule.udBtsTh.Minimum = CDec(40)
            ' The threshold pair uses a ten-times scale: the 40–55 range maps to 400–550, and the
            ' default 46.5 maps to 465. The minimum is set before the maximum and value so the
            ' 46.5 default falls inside the new limits.
            frmModule.udBtsTh.Maximum = CDec(55)
            frmModule.trBtsTh.Minimum = 400
            frmModule.trBtsTh.Maximum = 550
            frmModule.udBtsTh.Value = CDec(46.5)
            frmModule.trBtsTh.Value = 465

            ' The delay, DG duration, cyclic and night-mode pairs below share one scale, so each
            ' tr value equals its ud value (10, 270, 240, 240, 480).
            frmModule.udBtsDelay.Value = CDec(10)
            frmModule.trBtsDelay.Value = 10

            frmModule.udBtsDGDuratn.Value = CDec(270)
            frmModule.trBtsDGDuratn.Value = 270

            'Cyclic DG modes
            frmModule.udCyclicDGModeOff.Value = CDec(240)
            frmModule.trCyclicDGModeOff.Value = 240

            frmModule.udCyclicDGModeOn.Value = CDec(240)
            frmModule.trCyclicDGModeOn.Value = 240

            'Night Mode
            frmModule.udNIghtModeOffDuration.Value = CDec(480)
            frmModule.trNIghtModeOffDuration.Value = 480

            'Inputs
            DigitalInputs.udDIADelay.Maximum = 180
            ' All nine auxiliary digital input delays, A through I, are capped at 180.
            DigitalInputs.udDIBDelay.Maximum = 180
            DigitalInputs.udDICDelay.Maximum = 180
            DigitalInputs.udDIDDelay.Maximum = 180
            DigitalInputs.udDIEDelay.Maximum = 180
            DigitalInputs.udDI2FDelay.Maximum = 180
            DigitalInputs.udDI2GDelay.Maximum = 180
            DigitalInputs.udDI2HDelay.Maximum = 180
            DigitalInputs.udDI2IDelay.Maximum = 180
            ''Inputs
            SetDigitalInputSources(DigitalInputSources_GC2111_R5)
            ' The inputs are set up in a fixed order: sources from DigitalInputSources_GC2111_R5,
            ' then polarities, then actions from Warning7, then activation.
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning7)
            SetDigitalInputActivation()


            DigitalInputs.tbDIAName.Text = "Auxiliary Input A" 'String 594
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B" 'String 595
            DigitalInputs.tbDICName.Text = "Auxiliary Input C" 'String 596
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D" 'String 597
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E" 'String 598
            DigitalInputs.tbDI2FName.Text = "Auxiliary Input F" 'String 599
            DigitalInputs.tbDI2GName.Text = "Auxiliary Input G" 'String 600
            DigitalInputs.tbDI2HName.Text = "Auxiliary Input H" 'String 601
            DigitalInputs.tbDI2IName.Text = "Auxiliary Input I" 'String 602

            'Input/Output
            InputSensorCalib.udLOPResistiveDIDelay.Maximum = 180
            ' The analog inputs that can act as digital inputs get the same 180 delay cap and the
            ' same four-step setup. They share the digital source list and the Warning7 action
            ' list.
            InputSensorCalib.udEngineTempDIDelay.Maximum = 180
            InputSensorCalib.udDIHDelay.Maximum = 180
            InputSensorCalib.udDIMDelay.Maximum = 180
            InputSensorCalib.udDINDelay.Maximum = 180
            InputSensorCalib.udDIODelay.Maximum = 180
            InputSensorCalib.udS4DigitalInputDelay.Maximum = 180
            SetAnalogAsDigitalInputSources(DigitalInputSources_GC2111_R5)
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning7)
            SetAnalogInputAsDigitalActivation()


            ' The letters continue from the digital inputs, J to P. tbDIHName takes K while
            ' tbEngTempDIName takes L, so the letters do not follow field order.
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input J" 'String 573
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input L" 'String 576
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input K" 'String 574
            InputSensorCalib.tbDIMName.Text = "Auxiliary Input M" 'String 577
            InputSensorCalib.tbDINName.Text = "Auxiliary Input N" 'String 578
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input O" 'String 579
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "Auxiliary Input P" 'Auxiliary Input S4
            InputSensorCalib.tbS2AuxName.Text = "S2 Sensor" 'Auxiliary Input S2

            ' The three pages are removed first so the two analog pages can be put back at fixed
            ' positions, and tpRadMon is not re-added. LOP goes in at index 0. Index 2 is counted
            ' after that insert, so exactly one remaining page sits between LOP and engine
            ' temperature.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpEngTempInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(2, InputSensorCalib.tpEngTempInput)

            'Change 'LOP Sensor' to 'Input 1'
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 1"
            ' Only the display text changes to "Analog Input 1/3"; the controls and pages keep
            ' their sensor-specific names.
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Analog Input 3"
            InputSensorCalib.tpLOPInput.Text = "Analog Input 1"
            InputSensorCalib.tpEngTempInput.Text = "Analog Input 3"
            InputSensorCalib.tcInputAna.SelectedTab = InputSensorCalib.tpLOPInput

            ' The temperature action uses Warning1 and the S2 action uses Warning2.
            SetDropDownProperties(InputSensorCalib.cbTempAction, Warning1)
            SetDropDownProperties(InputSensorCalib.cbS2Action, Warning2)

            InputSensorCalib.udLowThres.Value = 2
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            ' Selecting by text works only if the list currently in cbLowAction contains
            ' "Shutdown".
            InputSensorCalib.cbLowAction.SelectedItem = "Shutdown"

            ' The J1939 list is loaded and then its J1939 entry is removed by exact text. The
            ' string must match the array entry character for character, or the entry stays in the
            ' list.
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_SelectionJ1939)
            InputSensorCalib.cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure By J1939")

            ' For this input the circuit-fault checkbox is hidden and a Warning1 dropdown takes
            ' its place, so the fault gets a selectable action instead of an on/off switch.
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True

            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning1)

            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection19)

            ' The shutdown level is 10 and the notification level is 12, which keeps notification
            ' above shutdown so it is reached first as the level falls.
            InputSensorCalib.udFuelShutThresh.Value = 10
            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Notification"
            InputSensorCalib.lbFuelWarThresh.Text = "Notification Threshold"
            InputSensorCalib.udFuelNotThresh.Value = 12


            InputSensorCalib.subpFuelTankCap.Visible = True
            ' The tank capacity panel is shown with 100 as the default. Fuel theft is enabled with
            ' a threshold of 50, whose unit label reads "% / hour".
            InputSensorCalib.udFuelCap.Value = 100
            InputSensorCalib.chFuelTheftAlarm.Checked = True


            InputSensorCalib.udFuelTheftTh.Value = 50
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            ' The circuit-open alarm is disabled and its label, checkbox and action are all
            ' hidden, so it cannot be changed from this layout.
            InputSensorCalib.chFuelCktOpenAlarm.Enabled = False

            InputSensorCalib.lblFuelCktOpenAlarm.Visible = False
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.cbFuelAction.Visible = False

            ' These sizes and positions fit the consumption sub-panel into the space freed by
            ' hiding pFuelInLtrs. Changing one of them may need the others adjusted.
            InputSensorCalib.subpFuelConsumption.Visible = True
            InputSensorCalib.subpFuelConsumption.Location = New System.Drawing.Point(383, 59)
            InputSensorCalib.pFuelInLtrs.Visible = False
            InputSensorCalib.pAIC.Height = 407
            InputSensorCalib.pFLS.Height = 313
            InputSensorCalib.gbFuellvl.Location = New System.Drawing.Point(0, 160)

            ' The coolant temperature threshold defaults to 110, with the circuit fault warning
            ' ticked.
            InputSensorCalib.udTempThres.Value = 110
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Checked = True


            ' This uses the same load-then-remove pattern as the LOP source, leaving the J1939
            ' coolant entry out of this dropdown.
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection21)
            InputSensorCalib.cbAnalogHwtSource.Items.Remove("Coolent Temperature By J1939")

            ' S1 starts on its first action and threshold type. Its threshold, delay and
            ' run-duration fields are enabled, and circuit faults are shown as a notification
            ' checkbox.
            InputSensorCalib.cbS1Action.SelectedIndex = 0
            InputSensorCalib.cbS1ThresholdType.SelectedIndex = 0
            InputSensorCalib.pS1ShelterCktFaultNot.Visible = True
            InputSensorCalib.udS1ShelterHighThreshold.Enabled = True
            InputSensorCalib.udS1ShelterLowThreshold.Enabled = True
            InputSensorCalib.udS1ShelterMonitoringDelay.Enabled = True
            InputSensorCalib.udS1ShelterDGRunDuration.Enabled = True
            InputSensorCalib.lbl1ShelterCktFaultAction.Text = "Circuit Fault Notification"
            InputSensorCalib.chS1ShelterNotification.Visible = True
            InputSensorCalib.chS1ShelterNotification.Enabled = True

            SetDropDownProperties(InputSensorCalib.cbS1SensorSelection, Sensor_Selection29)

            ' S2 does the reverse of LOP: its circuit fault dropdown is hidden and the checkbox is
            ' shown, labelled as a warning.
            InputSensorCalib.cbS2ThresholdType.SelectedIndex = 0

            InputSensorCalib.pS2Basic.Visible = True
            InputSensorCalib.pS2Basic.BringToFront()
            InputSensorCalib.lblS2CircuitFaultAction.Text = "Circuit Fault Warning"
            InputSensorCalib.cbS2CircuitFaultAction.Visible = False
            InputSensorCalib.chS2CktAlarm.Visible = True

            SetDropDownProperties(InputSensorCalib.cbS2SensorSelection, Sensor_Selection16)

            ' The S3/LOP current input follows the LOP resistive pattern, with the checkbox hidden
            ' and a Warning1 action dropdown shown.
            SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection37)

            InputSensorCalib.chLOPCurCktAlarm.Visible = False
            InputSensorCalib.cbS3CircuitFaultAction.Visible = True
            SetDropDownProperties(InputSensorCalib.cbS3CircuitFaultAction, Warning1)
            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Action"

            ' S4 keeps only its sensor selection. Its shutdown, warning and circuit-fault rows are
            ' all hidden, and the panels below are resized to close the gap.
            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection36)

            InputSensorCalib.Label88.Visible = False
            InputSensorCalib.chS4ShutdownEnable.Visible = False
            InputSensorCalib.lblS4ShutdownThreshold.Visible = False
            InputSensorCalib.udS4ShutdownThreshold.Visible = False
            InputSensorCalib.Label87.Visible = False            'Notification threshold
            InputSensorCalib.chS4WarningEnable.Visible = False
            InputSensorCalib.lblS4WarningThreshold.Visible = False
            InputSensorCalib.udS4WarningThreshold.Visible = False
            InputSensorCalib.lblS4CircuitFaultAction.Visible = False
            InputSensorCalib.cbS4CircuitFaultAction.Visible = False

            InputSensorCalib.Panel2.Height = 403
            InputSensorCalib.GroupBox4.Location = New System.Drawing.Point(3, 140)
            InputSensorCalib.GroupBox4.Width = 799
            InputSensorCalib.GroupBox4.Height = 143
            InputSensorCalib.pS4AuxSensor.Height = 395

            ' These two controls are hidden here and shown again a few lines later, so they end up
            ' visible.
            InputSensorCalib.lblS4FuelVoltInLiter.Visible = False
            InputSensorCalib.chS4FuelVoltInLiter.Visible = False
            InputSensorCalib.Panel3.Height = 120
            InputSensorCalib.gbS4FuelTankMod.Location = New System.Drawing.Point(2, 117)
            InputSensorCalib.Label150.Visible = True
            ' The S4 tank-type box is ticked. Its capacity field and label are hidden, and the
            ' warning text is relabelled as a fuel theft alarm.
            InputSensorCalib.chS4_TankTyp.Checked = True
            InputSensorCalib.lblS4FuelVoltWar.Text = "Fuel Theft Alarm"
            InputSensorCalib.lblS4FuelVoltCap.Visible = False
            InputSensorCalib.udS4FuelVoltCap.Visible = False
            InputSensorCalib.Label83.Visible = False

            InputSensorCalib.lblS4FuelVoltInLiter.Visible = True
            InputSensorCalib.chS4FuelVoltInLiter.Visible = True
            InputSensorCalib.lblS4FuelVoltNoti.Text = "Low Fuel Level Notification"
            InputSensorCalib.lblS4FuelVoltNotiThre.Text = "Notification Threshold"


            ''Outputs
            frmOutputs.pOutputs.Height = 357
            ' The outputs panel height is set before SetOutputs fills it from
            ' DigitalOutputSources_GC2111_R5.
            SetOutputs(DigitalOutputSources_GC2111_R5)


            ''Timers
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            ' The PIU and EcoGen timer pages are removed, and the remaining panels are moved and
            ' resized to fill the space.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)

            frmTimers.p2xCrank.Location = New System.Drawing.Point(0, 123)
            frmTimers.pAudTim.Location = New System.Drawing.Point(0, 60)
            frmTimers.pMonitoring.Height = 471
            frmTimers.pGenRestOfBasic.Height = 288
            frmTimers.pNoLoadTransfer.Height = 164

            ''No Load 1x
            frmTimers.udTransTime.Minimum = 1
            ' The transfer time minimum of 1 is applied to both controls, so zero cannot be chosen
            ' on either one.
            frmTimers.trTransTime.Minimum = 1

            ''Cranking 2x
            frmTimers.p2xCrank.Visible = True
            ' The double-crank panel is shown and pCranking is enlarged to 195 before the cranking
            ' defaults are loaded.
            frmTimers.pCranking.Height = 195
            ' The cranking timer defaults come first, then the general timer defaults.
            SetTimerCrankingGC2111R5()
            'Rest of Basics
            SetTimerGeneralGC2111R5()

            ''Generator
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            ' tpGenConfig is dropped. The other two pages are removed and added back so they sit
            ' last, earth current before load monitoring.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenLoadMon)

            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpGenLoadMon)
            frmGenerator.pAltConfig.Height = 374

            ' Both the AC system and phase rotation dropdowns are filled here; phase rotation uses
            ' the Warning2 action list.
            SetDropDownProperties(frmGenerator.cbACSys, AC_System_1_2)
            SetDropDownProperties(frmGenerator.cbDGPhaseRotAct, Warning2)

            ''Volt
            frmGenerator.udLoadVolt.Minimum = 180
            ' Voltage and frequency use a one-to-one scale. Voltage is 180–270 with a default of
            ' 185, and frequency is 44–56 with a default of 47.
            frmGenerator.udLoadVolt.Maximum = 270
            frmGenerator.trLoadVolt.Minimum = 180
            frmGenerator.trLoadVolt.Maximum = 270
            frmGenerator.udLoadVolt.Value = 185
            frmGenerator.trLoadVolt.Value = 185

            ''Freq
            frmGenerator.udLoadFreq.Minimum = 44
            frmGenerator.udLoadFreq.Maximum = 56
            frmGenerator.trLoadFreq.Minimum = 44
            frmGenerator.trLoadFreq.Maximum = 56
            frmGenerator.udLoadFreq.Value = 47
            frmGenerator.trLoadFreq.Value = 47
            ' The variant's voltage and frequency monitoring helpers run after the load limits
            ' above are in place.
            SetGeneratorVoltageMonitoringGC2111R5()
            SetGeneratorFrequencyMonitoringGC2111R5()

            ''Current Monitoring
            frmGenerator.pCurrMon.Height = 255

            ' SetGeneratorCurrentMon receives the same Warning2 list and the CT_Location list, so
            ' the "On Load Cable" and "Shutdown" selections below depend on those arrays.
            SetDropDownProperties(frmGenerator.cbOCAction, Warning2)
            SetGeneratorCurrentMon(Warning2, CT_Location)
            frmGenerator.udCTPri.Value = 100
            ' Only cbCTLocation is used for the CT position here; the second location pair,
            ' lbCTLoc and cbCTLoc, is hidden.
            frmGenerator.pCTLocation.Location = New System.Drawing.Point(-1, 218)
            frmGenerator.cbCTLocation.SelectedItem = "On Load Cable"
            frmGenerator.cbCTLocation.Visible = True
            frmGenerator.lbCTLoc.Visible = False
            frmGenerator.cbCTLoc.Visible = False
            frmGenerator.pEngCTcorrectn.Visible = True

            ' Over-current is set to shutdown at 44 with a 3 second delay. The delay maximum is
            ' raised to 600 on both controls before the value is set.
            frmGenerator.cbOCAction.SelectedItem = "Shutdown"
            frmGenerator.udOCTh.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.udOCTh.Value = 44
            frmGenerator.trOCTh.Value = 44

            frmGenerator.trOCDelay.Enabled = True
            frmGenerator.udOCDelay.Maximum = 600
            frmGenerator.trOCDelay.Maximum = 600
            frmGenerator.udOCDelay.Value = 3
            frmGenerator.trOCDelay.Value = 3

            'Sec Current mon
            frmGenerator.pLoadMon.Height = 342

            ' The overload and load-unbalance dropdowns are filled here and then cleared and
            ' refilled from Warning2. Only load unbalance gets a fixed first-entry selection;
            ' overload is set by text further down.
            SetDropDownProperties(frmGenerator.cbOLAction1, Warning2)
            SetDropDownProperties(frmGenerator.cbLoadUnbalAction11, Warning2)
            ' The value set here is temporary. After the maximum is raised to 800 further down,
            ' the final rating value is 8.
            frmGenerator.udGenRate.Value = 15
            frmGenerator.trGenRate.Value = 15


            frmGenerator.cbOLAction1.Items.Clear()
            frmGenerator.cbOLAction1.Items.AddRange(Warning2)        'Overload Action
            frmGenerator.cbLoadUnbalAction11.Items.Clear()
            frmGenerator.cbLoadUnbalAction11.Items.AddRange(Warning2)        'Load Unbalance Action
            frmGenerator.cbLoadUnbalAction11.SelectedIndex = 0

            frmGenerator.udGenRate.Maximum = 800
            frmGenerator.trGenRate.Maximum = 800
            frmGenerator.udGenRate.Value = 8
            frmGenerator.trGenRate.Value = 8

            frmGenerator.pFullLoadRating.Visible = True
            frmGenerator.udFullLoadCurr.Value = 1
            frmGenerator.trFullLoadCurr.Value = 1

            ' The overload threshold minimum is raised to 100 before the value, so 111 fits the
            ' new range.
            frmGenerator.cbOLAction1.SelectedItem = "Shutdown"
            frmGenerator.udLoadMonTh1.Minimum = 100
            frmGenerator.trLoadMonTh1.Minimum = 100
            frmGenerator.udLoadMonTh1.Value = 111
            frmGenerator.trLoadMonTh1.Value = 111

            'Overload Delay
            frmGenerator.udOLDelay1.Maximum = 60
            ' The overload delay is capped at 60 seconds on both controls, with a default of 3.
            frmGenerator.trOLDelay1.Maximum = 60
            frmGenerator.udOLDelay1.Value = 3
            frmGenerator.trOLDelay1.Value = 3


            'Load Unbalance Threshold
            frmGenerator.udUnbalLoadActThresh11.Value = 60

            'Earthing Current
            SetGenrFanCurrMon(Warning7, Warning7)

            SetDropDownProperties(frmGenerator.cbECMCurrActn, Warning1)
            ' The earth current page is reused for fan current: its earth panel is hidden, the fan
            ' panel is shown and the page title is changed.
            frmGenerator.pEarthCurrMon.Visible = False
            frmGenerator.pFanCurrentMon.Visible = True
            frmGenerator.tpEarthCurrMon.Text = "Fan Current Monitoring"

            ' Fan current uses a ten-times scale: 0.1 maps to 1, 0.2 to 2, and the 9.9 maximum to
            ' 99.
            frmGenerator.udFanHighThreshold.Minimum = 0.1D
            frmGenerator.trFanHighThreshold.Minimum = 1
            frmGenerator.udFanHighThreshold.Value = 0.2D
            frmGenerator.trFanHighThreshold.Value = 2

            frmGenerator.udFanLowThreshold.Maximum = 9.9D
            frmGenerator.trFanLowThreshold.Maximum = 99

            frmGenerator.udFanCurrDelay.Minimum = 1
            frmGenerator.trFanCurrDelay.Minimum = 1

            ''Mains
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            ' The separate mains monitoring page is removed and the main mains panel is configured
            ' as 3-phase, with reverse-phase detection off and phase rotation action "None".
            SetDropDownProperties(frmMains.cbMainsSys11, AC_System_1_2)

            frmMains.chMainsMonEn.Checked = True
            frmMains.pMainsMon11.Height = 243
            frmMains.lblMainsPartialHealthyDetect.Text = "3Ph Calculation EN For 1Ph"
            frmMains.cbMainsSys11.SelectedItem = "3 Phase"
            frmMains.cbMainsPhRevDetection.Checked = False
            frmMains.cbMainsPhaseRotAct.SelectedItem = "None"

            ' The mains voltage ranges depend on whether frmPassword.Password equals this fixed
            ' value. Both branches set every minimum, maximum and value, so nothing from a
            ' previous layout carries over.
            If frmPassword.Password = "2019" Then
                'UV
                frmMains.udUVTrip.Minimum = 99
                ' In this branch undervoltage trips at 100 with a return of 130, and overvoltage
                ' trips at 280 with a return of 278.
                frmMains.udUVTrip.Maximum = 228
                frmMains.trUVTrip.Minimum = 99
                frmMains.trUVTrip.Maximum = 228
                frmMains.udUVTrip.Value = 100
                frmMains.trUVTrip.Value = 100

                frmMains.udUVReturn.Minimum = 124
                frmMains.udUVReturn.Maximum = 230
                frmMains.trUVReturn.Minimum = 124
                frmMains.trUVReturn.Maximum = 230
                frmMains.udUVReturn.Value = 130
                frmMains.trUVReturn.Value = 130

                'OV
                frmMains.udOVTrip.Minimum = 250
                frmMains.udOVTrip.Maximum = 285
                frmMains.trOVTrip.Minimum = 250
                frmMains.trOVTrip.Maximum = 285
                frmMains.udOVTrip.Value = 280
                frmMains.trOVTrip.Value = 280

                frmMains.udOVReturn.Minimum = 248
                frmMains.udOVReturn.Maximum = 283
                frmMains.trOVReturn.Minimum = 248
                frmMains.trOVReturn.Maximum = 283
                frmMains.udOVReturn.Value = 278
                frmMains.trOVReturn.Value = 278


            Else
                'UV
                frmMains.udUVTrip.Minimum = 156
                ' In this branch each return range is offset by 2 from its trip range:
                ' undervoltage return is 158–242 over a 156–240 trip range, and overvoltage return
                ' is 200–272 under a 202–274 trip range. The defaults are 160/165 and 270/265.
                frmMains.udUVTrip.Maximum = 240
                frmMains.trUVTrip.Minimum = 156
                frmMains.trUVTrip.Maximum = 240
                frmMains.udUVTrip.Value = 160
                frmMains.trUVTrip.Value = 160

                frmMains.udUVReturn.Minimum = 158
                frmMains.udUVReturn.Maximum = 242
                frmMains.trUVReturn.Minimum = 158
                frmMains.trUVReturn.Maximum = 242
                frmMains.udUVReturn.Value = 165
                frmMains.trUVReturn.Value = 165

                'OV
                frmMains.udOVTrip.Minimum = 202
                frmMains.udOVTrip.Maximum = 274
                frmMains.trOVTrip.Minimum = 202
                frmMains.trOVTrip.Maximum = 274
                frmMains.udOVTrip.Value = 270
                frmMains.trOVTrip.Value = 270

                frmMains.udOVReturn.Minimum = 200
                frmMains.udOVReturn.Maximum = 272
                frmMains.trOVReturn.Minimum = 200
                frmMains.trOVReturn.Maximum = 272
                frmMains.udOVReturn.Value = 265
                frmMains.trOVReturn.Value = 265
            End If

            'UF
            frmMains.udUFTrip.Minimum = 40
            ' Frequency limits use a ten-times scale, so a ud range of 40–48 maps to 400–480 and
            ' the default 45 maps to 450. Each underfrequency return range sits one step above its
            ' trip range.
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

            'OF
            frmMains.udOFTrip.Minimum = 52
            ' Each overfrequency return range sits one step below its trip range. With the
            ' defaults, the return of 53 is below the trip of 54.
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

            'Engine
            frmEngine.udStartAttempts.Maximum = 10
            ' Start attempts are capped at 10 with a default of 3; the companion value is set to
            ' 0.1 through CDec.
            frmEngine.udStartAttempts.Value = 3
            frmEngine.udPresTranTime.Value = CDec(0.1)

            ' crank disconnect
            frmEngine.udDisFreq.Maximum = 25
            ' The crank disconnect frequency and speed caps are raised on both controls of each
            ' pair.
            frmEngine.trDisFreq.Maximum = 25
            frmEngine.udDisSpeed.Maximum = 800
            frmEngine.trDisSpeed.Maximum = 800

            frmEngine.udChrgAltVoltThresh.Value = 8
            ' The charge alternator threshold uses the ten-times scale: 8 maps to 80.
            frmEngine.trChrgAltVoltThresh.Value = 80

            frmEngine.cbEngineSpeed.Width = 225

            ' The J1939 entry is removed from the speed sense list, and the teeth and W-point
            ' fields are disabled.
            SetDropDownProperties(frmEngine.cbEngineSpeed, Engine_Speed_SenseJ1939)
            frmEngine.cbEngineSpeed.Items.Remove("Speed Monitoring By J1939")
            frmEngine.udTeeth.Enabled = False
            frmEngine.trTeeth.Enabled = False
            frmEngine.lblWpointFreq.Enabled = False
            frmEngine.udWpointFreq.Enabled = False
            frmEngine.trWpointFreq.Enabled = False
            ' Over under speed
            frmEngine.pUnderOverSpeed.Location = New System.Drawing.Point(0, 91)
            ' The speed panels are moved and resized so the under/overspeed panel sits under the
            ' sensing options.
            frmEngine.pSpeedMon.Height = 331
            frmEngine.pEgOvrSpeed.Location = New System.Drawing.Point(0, 105)

            'Underspeed
            frmEngine.lbUSShut.Visible = True
            ' Underspeed is 1300–1500 and overspeed is 1500–1680, so the two ranges meet at 1500.
            ' The defaults are 1380 and 1650, each with a 10 second delay.
            frmEngine.chUSShut.Visible = True
            frmEngine.udUSShutTh.Minimum = 1300
            frmEngine.udUSShutTh.Maximum = 1500
            frmEngine.trUSShutTh.Minimum = 1300
            frmEngine.trUSShutTh.Maximum = 1500
            frmEngine.udUSShutTh.Value = 1380
            frmEngine.trUSShutTh.Value = 1380
            frmEngine.udUSShutDelay.Value = 10
            frmEngine.trUSShutDelay.Value = 10

            'Overspeed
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
            ' Battery voltages use the ten-times scale: the low-battery maximum of 12 maps to 120,
            ' and the default of 10 maps to 100.
            frmEngine.udLowBatTh.Maximum = 12
            frmEngine.trLowBatTh.Maximum = 120
            frmEngine.udLowBatTh.Value = 10
            frmEngine.trLowBatTh.Value = 100
            frmEngine.udLowBatDelay.Value = 60
            frmEngine.trLowBatDelay.Value = 60

            SetDropDownProperties(frmEngine.cbHighBatAction, Warning7)
            frmEngine.cbHighBatAction.SelectedItem = "Warning"

            ' The password branch changes only the high-battery maximum, 15 or 17 (150 or 170 on
            ' the tr scale). The default of 14 (140) is the same in both branches.
            If frmPassword.Password = "2019" Then
                frmEngine.udHighBatTh.Minimum = 12
                frmEngine.udHighBatTh.Maximum = 15
                frmEngine.trHighBatTh.Minimum = 120
                frmEngine.trHighBatTh.Maximum = 150
                frmEngine.udHighBatTh.Value = 14
                frmEngine.trHighBatTh.Value = 140
            Else
                frmEngine.udHighBatTh.Minimum = 12
                frmEngine.udHighBatTh.Maximum = 17
                frmEngine.trHighBatTh.Minimum = 120
                frmEngine.trHighBatTh.Maximum = 170
                frmEngine.udHighBatTh.Value = 14
                frmEngine.trHighBatTh.Value = 140
            End If

            frmEngine.udHighBatDelay.Value = 30
            frmEngine.trHighBatDelay.Value = 30

            frmEngine.lblBattCharge.Text = "Battery Monitoring By J1939"
            frmEngine.pCAMon.Height = 194

            ' The charge alternator action is set to "Notification" from the Warning7 list, with a
            ' threshold of 4 (40 on the tr scale) and a 60 second delay.
            SetDropDownProperties(frmEngine.cbCAAction, Warning7)
            frmEngine.cbCAAction.SelectedItem = "Notification"
            frmEngine.udCAFailTh.Value = 4
            frmEngine.trCAFailTh.Value = 40
            frmEngine.udCADelay.Value = 60
            frmEngine.trCADelay.Value = 60

            frmEngine.pPreheat.Height = 192
            frmEngine.lblAmbienttemp.Visible = True
            frmEngine.chAmbienttemp.Visible = True

            ' SetMaintenance is the final step, so the function returns True only if it also
            ' completes without an exception.
            SetMaintenance()
            Return True
        Catch ex As Exception
            ' The exception is discarded. The caller sees only False and cannot tell which step
            ' failed or how much had already been applied.
            Return False
        End Try

    End Function
End Module
