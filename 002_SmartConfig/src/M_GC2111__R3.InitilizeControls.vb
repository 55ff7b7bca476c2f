' Sets up the configuration screens for the GC2111_R3 model by changing controls on form objects
' it reaches by name. It clears the main list, hides or removes tabs, relabels panels and inputs,
' sets numeric ranges and defaults, and fills dropdowns through SetDropDownProperties and the
' other Set* helpers, passing lists chosen for this model. All of these changes happen in one pass
' over state that other code on those forms also reads. Some steps depend on order: tabs are
' removed before they are reinserted, ranges are set before values, and lists are filled before
' items are removed or selected by index.
Option Strict Off
Option Explicit On

Partial Module M_GC2111__R3

    ''' <summary>
    ''' Returns True only when every step runs without an exception. The first exception stops the
    ''' remaining steps and leaves the forms partly configured. The exception itself is discarded,
    ''' and the caller only sees False.
    ''' </summary>
    Public Function InitilizeControlsGC_2111_R3() As Boolean

        Try
            ' Empties the main list container before the start label is shown, so no controls from
            ' an earlier model setup remain.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsGovernor.Visible = False
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.pGeneral.Height = 187
            ' Reuses the deep-sleep label and its tooltip to describe a password lock for this
            ' model. The control name stays the same.
            frmModule.lbDeepSleepEn.Text = "Password Lock"
            frmModule.ttModule.SetToolTip(frmModule.lbDeepSleepEn, "If enabled only some of the parameters can be edited using  controller.")
            frmModule.chBtsEn.Checked = True
            ' Each helper gets the option list that applies to this model. Power-on modes and
            ' communication mode are passed as arguments, and the other helpers take no list.
            Call SetModuleGeneral(Power_On_Modes_1_2)
            Call SetModuleDisp()
            Call SetModuleComm(Communication_Mode)
            Call SetModuleBTS()
            Call SetModuleCyclic()
            Call SetNightMode()

            'Analog Inputs and Digital Inputs
            DigitalInputs.udDIADelay.Maximum = 180
            DigitalInputs.udDIBDelay.Maximum = 180
            DigitalInputs.udDICDelay.Maximum = 180
            DigitalInputs.udDIDDelay.Maximum = 180
            DigitalInputs.udDIEDelay.Maximum = 180
            DigitalInputs.udDI2FDelay.Maximum = 180
            DigitalInputs.udDI2GDelay.Maximum = 180
            DigitalInputs.udDI2HDelay.Maximum = 180
            DigitalInputs.udDI2IDelay.Maximum = 180

            ' Digital inputs and the analog-as-digital inputs further down use the same source
            ' list, DigitalInputSources_GC2111_R2.
            Call SetDigitalInputSources(DigitalInputSources_GC2111_R2)
            Call SetDigitalInputPolarities()
            Call SetDigitalInputAction(Warning7)
            Call SetDigitalInputActivation()

            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            DigitalInputs.tbDI2FName.Text = "Auxiliary Input F"
            DigitalInputs.tbDI2GName.Text = "Auxiliary Input G"
            DigitalInputs.tbDI2HName.Text = "Auxiliary Input H"
            DigitalInputs.tbDI2IName.Text = "Auxiliary Input I"

            'Analog Input as Digital Input
            InputSensorCalib.udLOPResistiveDIDelay.Maximum = 180
            InputSensorCalib.udEngineTempDIDelay.Maximum = 180
            InputSensorCalib.udDIHDelay.Maximum = 180
            InputSensorCalib.udDIMDelay.Maximum = 180
            InputSensorCalib.udDINDelay.Maximum = 180
            InputSensorCalib.udS4DigitalInputDelay.Maximum = 180

            Call SetAnalogAsDigitalInputSources(DigitalInputSources_GC2111_R2)
            Call SetAnalogInputAsDigitalPolarities()
            Call SetAnalogInputAsDigitalAction(Warning7)
            Call SetAnalogInputAsDigitalActivation()

            InputSensorCalib.tbDIFName.Text = "Auxiliary Input J"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input L"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input K"
            InputSensorCalib.tbDIMName.Text = "Auxiliary Input M"
            InputSensorCalib.tbDINName.Text = "Auxiliary Input N"
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input O"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "Auxiliary Input P"
            InputSensorCalib.tbS2AuxName.Text = "S2 Sensor"

            'Analog Inputs and Digital Inputs
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpEngTempInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(2, InputSensorCalib.tpEngTempInput)

            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 1"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Analog Input 3"

            InputSensorCalib.tpLOPInput.Text = "Analog Input 1"
            InputSensorCalib.tpEngTempInput.Text = "Analog Input 3"

            ' Selects the reinserted LOP page so that it becomes the first tab shown.
            InputSensorCalib.tcInputAna.SelectedTab = InputSensorCalib.tpLOPInput

            Call SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection18)
            Call SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection19)
            Call SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection20)

            Call SetDropDownProperties(InputSensorCalib.cbS1SensorSelection, Sensor_Selection29)
            Call SetDropDownProperties(InputSensorCalib.cbS2SensorSelection, Sensor_Selection16)

            Call SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection17)
            Call SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection28)

            '------------Temp-----------------


            Call SetDropDownProperties(InputSensorCalib.cbTempAction, Warning1)
            Call SetDropDownProperties(InputSensorCalib.cbS2Action, Warning2)

            InputSensorCalib.cbS4SensorSelection.Items.RemoveAt(3)
            InputSensorCalib.cbS4SensorSelection.Items.RemoveAt(2)

            InputSensorCalib.udLowThres.Value = 2
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Warning"
            InputSensorCalib.chOilAlarm.Checked = True


            ' Selecting by text only works when "Shutdown" is one of the entries already in the
            ' list.
            InputSensorCalib.cbLowAction.SelectedItem = "Shutdown"

            ' A NumericUpDown throws when Value is outside its Minimum..Maximum, so 10, 12, 50 and
            ' 100 must fit the ranges these spinners already have.
            InputSensorCalib.udFuelShutThresh.Value = 10
            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Warning" 'Changes due to Gc2111
            InputSensorCalib.lbFuelWarThresh.Text = "Warning Threshold" 'Changes due to Gc2111

            InputSensorCalib.udFuelNotThresh.Value = 12
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            InputSensorCalib.udFuelTheftTh.Value = 50
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            ' The fuel open-circuit checkbox is left visible but cannot be changed by the user.
            InputSensorCalib.chFuelCktOpenAlarm.Enabled = False

            '-------------------------------fuel Gc2111_R3-----------------------------------
            InputSensorCalib.subpFuelTankCap.Location = New Point(384, 64)
            InputSensorCalib.subpFuelTankCap.BringToFront()
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.udFuelCap.Value = 100
            InputSensorCalib.subpFuelConsumption.Visible = True
            InputSensorCalib.pFuelInLtrs.Visible = False
            InputSensorCalib.udTempThres.Value = 110

            '-------------------------end of fuel-------------------------------------

            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Checked = True

            '------------------------------------Changes due to Gc2111_R3 for S1 sensor--------------------------------------------------
            InputSensorCalib.cbS1Action.SelectedIndex = 0
            InputSensorCalib.cbS1ThresholdType.SelectedIndex = 0
            InputSensorCalib.pS1ShelterCktFaultNot.Visible = True
            InputSensorCalib.lbl1ShelterCktFaultAction.Text = "Circuit Fault Notification"   'Changes due to Gc2111
            '------------------------------------Changes due to Gc2111_R3 for S1 sensor--------------------------------------------------

            '------------------------------------Changes due to Gc2111_R3 for S2 sensor--------------------------------------------------
            'Connected R2 in to S2 sensor
            InputSensorCalib.cbS2ThresholdType.SelectedIndex = 0
            ' Brings the basic S2 panel above overlapping siblings. The circuit-fault action combo
            ' is hidden, leaving only the S2 circuit-fault checkbox.
            InputSensorCalib.pS2Basic.Visible = True
            InputSensorCalib.pS2Basic.BringToFront()
            InputSensorCalib.lblS2CircuitFaultAction.Text = "Circuit Fault Warning"   'Changes due to Gc2111
            InputSensorCalib.cbS2CircuitFaultAction.Visible = False
            InputSensorCalib.chS2CktAlarm.Visible = True
            '------------------------------------Changes due to Gc2111_R3 for S2 sensor--------------------------------------------------

            'Outputs
            frmOutputs.pOutputs.Height = 357
            ' The outputs panel height is set before SetOutputs fills it with the GC2111_R2 output
            ' sources.
            Call SetOutputs(DigitalOutputSources_GC2111_R2)

            'Timers
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.pAudTim.Location = New Point(0, 60)
            frmTimers.pMonitoring.Height = 471
            frmTimers.pGenRestOfBasic.Height = 288
            frmTimers.pNoLoadTransfer.Height = 164
            ' The spinner and the track bar for transfer time both get a minimum of 1 so their
            ' ranges match.
            frmTimers.udTransTime.Minimum = 1  'Changes as per test loop
            frmTimers.trTransTime.Minimum = 1

            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            Call SetTimerCranking()
            Call SetTimerGeneral()

            'Generator Tabs
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenLoadMon)

            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpGenLoadMon)
            Call SetGeneratorVoltageMonitoring()
            Call SetGeneratorFrequencyMonitoring()
            ' The alarm helpers take the action lists to offer. Current monitoring also receives
            ' the CT location list.
            Call SetGeneratorCurrentMon(Warning2, CT_Location)
            Call SetGeneratorLoadMon(Warning2, Warning2)
            Call SetGenrFanCurrMon(Warning7, Warning7)

            frmGenerator.pLoadMon.Height = 312
            frmGenerator.pAltConfig.Height = 374

            Call SetDropDownProperties(frmGenerator.cbACSys, AC_System_1_2)
            Call SetDropDownProperties(frmGenerator.cbDGPhaseRotAct, Warning2)

            frmGenerator.pCurrMon.Height = 255
            ' The CT-location panel sits at y = 218, inside the 255-pixel current-monitoring panel
            ' set just above.
            frmGenerator.pCTLocation.Location = New Point(-1, 218)

            ' The CT location is shown through cbCTLocation. The other label and combo for CT
            ' location are hidden.
            frmGenerator.cbCTLocation.SelectedItem = "On Alt Output Cable"
            frmGenerator.cbCTLocation.Visible = True
            frmGenerator.lbCTLoc.Visible = False
            frmGenerator.cbCTLoc.Visible = False

            frmGenerator.pEngCTcorrectn.Visible = True

            frmGenerator.udOCTh.Enabled = True

            frmGenerator.cbOCAction.SelectedItem = "None"
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True

            Call SetDropDownProperties(frmGenerator.cbOCAction, Warning2)

            ' Value 10 already fits the spinner, and the maximum of 800 is then raised on both the
            ' spinner and the track bar.
            frmGenerator.udGenRate.Value = 10
            frmGenerator.udGenRate.Maximum = 800  'changes as per excel
            frmGenerator.trGenRate.Maximum = 800

            frmGenerator.udLoadMonTh.Value = 110
            frmGenerator.udOLDelay.Value = 30
            Call SetDropDownProperties(frmGenerator.cbOLAction, Warning2)

            Call SetDropDownProperties(frmGenerator.cbLoadUnbalAction1, Warning2)

            Call SetDropDownProperties(frmGenerator.cbECMCurrActn, Warning1)

            ' Hides the earth-current panel and shows the fan-current panel in its place. The tab
            ' keeps its control name but its caption is changed to "Fan Current Monitoring".
            frmGenerator.pEarthCurrMon.Visible = False
            frmGenerator.pFanCurrentMon.Visible = True

            frmGenerator.tpEarthCurrMon.Text = "Fan Current Monitoring"

            'Mains Tabs
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            Call SetDropDownProperties(frmMains.cbMainsSys11, AC_System_1_2)
            frmMains.cbMainsPhaseRotAct.SelectedItem = "None"
            frmMains.chMainsMonEn.Checked = True

            'Engine Tabs

            frmEngine.pUnderOverSpeed.Location = New Point(0, 91)
            frmEngine.pSpeedMon.Height = 303

            ' Turns off speed-sensing inputs such as the teeth count and W-point frequency,
            ' together with their label and combo.
            frmEngine.lblWpointFreq.Enabled = False
            frmEngine.cbEngineSpeed.Enabled = False
            frmEngine.udTeeth.Enabled = False
            frmEngine.trTeeth.Enabled = False
            frmEngine.udWpointFreq.Enabled = False

            Call SetDropDownProperties(frmEngine.cbLowBatAction, Warning7)
            Call SetDropDownProperties(frmEngine.cbHighBatAction, Warning7)
            Call SetDropDownProperties(frmEngine.cbCAAction, Warning7)

            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbBattCharg.Checked = False

            ' The W-point frequency spinner and track bar are given the same range of 0 to 500.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            frmEngine.pPreheat.Height = 232

            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pSpeedMon.Height = 331
            Call SetDropDownProperties(frmEngine.cbEngineSpeed, Engine_Speed_Sense1_2)
            frmEngine.cbEngineSpeed.SelectedIndex = 1
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' The under-speed action controls are hidden but enabled. The over-speed action
            ' controls stay visible but disabled, and under-speed shutdown is offered through
            ' chUSShut instead.
            frmEngine.lblUnderSpdAction.Visible = False
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Enabled = True

            frmEngine.pPreheat.Height = 162

            ' Maintenance setup runs last. It is the final step that must succeed before the
            ' function reports True.
            Call SetMaintenance()

            InitilizeControlsGC_2111_R3 = True
        Catch ex As Exception
            InitilizeControlsGC_2111_R3 = False
        End Try
    End Function

End Module
