' Prepares the shared configuration forms for the GC2111 R4 controller by hiding, reordering and
' relabelling tab pages and panels, setting control limits and default values, and filling
' drop-downs through the shared Set* helpers and SetDropDownProperties. The digital input and
' output source lists are this module's own copies of the R5 module's arrays, so element changes
' made through them do not reach R5's arrays. InitilizeControlsGC_2111_R4 runs its steps in a
' fixed order, one form at a time, and reports success as a Boolean. Any exception stops the run
' partway and returns False, and nothing that was already changed is undone.
Partial Module M_GC2111__R4
    ''' <summary>
    ''' Clone makes a new array with the same elements as the R5 list when this module's fields are
    ''' initialized; later element assignments here leave the R5 array untouched.
    ''' </summary>
    Friend DigitalInputSources_GC2111_R4() As String = CType(M_GC2111__R5.DigitalInputSources_GC2111_R5.Clone(), String())
    ''' <summary>
    ''' The output source list is copied the same way; SetOutputs receives this copy.
    ''' </summary>
    Friend DigitalOutputSources_GC2111_R4() As String = CType(M_GC2111__R5.DigitalOutputSources_GC2111_R5.Clone(), String())


#Region "INITILIZING ALL CONTROLS"
    'Purpose      : To initilize all controls for 1.2 board
    Public Function InitilizeControlsGC_2111_R4() As Boolean
        ' Applies every R4-specific setting to forms that other variants also use, so a control
        ' this method does not touch keeps whatever state it had before the call.
        Try
            'Input and Output

            frmMain.lbMain.Controls.Clear()
            ' The main list panel is emptied first, then the start label is shown in its place.
            frmMain.lblStart.Show()

            frmMain.tsGovernor.Visible = False

            ' The scheduler-mode and auto-exercise tab pages are taken out because this board has
            ' no use for them, and the general panel is shortened to match.
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)

            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.pGeneral.Height = 187
            frmModule.lbDeepSleepEn.Text = "Password Lock"

            ' The tooltip belongs to the label that was renamed "Password Lock" just above, so the
            ' hover text describes the new meaning.
            frmModule.ttModule.SetToolTip(frmModule.lbDeepSleepEn, "If enabled only some of the parameters can be edited using  controller.")
            ' The BTS option starts enabled.
            frmModule.chBtsEn.Checked = True

            'Modul
            SetModuleGeneral(Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            SetModuleBTS()
            SetModuleCyclic()
            SetNightMode()
            'DigitalInputs

            DigitalInputs.udDIADelay.Maximum = New Decimal(180)
            ' All nine digital input delays get a maximum of 180. A NumericUpDown clamps its
            ' current Value when Maximum drops below it, so any larger existing value becomes 180.
            DigitalInputs.udDIBDelay.Maximum = New Decimal(180)
            DigitalInputs.udDICDelay.Maximum = New Decimal(180)
            DigitalInputs.udDIDDelay.Maximum = New Decimal(180)
            DigitalInputs.udDIEDelay.Maximum = New Decimal(180)
            DigitalInputs.udDI2FDelay.Maximum = New Decimal(180)
            DigitalInputs.udDI2GDelay.Maximum = New Decimal(180)
            DigitalInputs.udDI2HDelay.Maximum = New Decimal(180)
            DigitalInputs.udDI2IDelay.Maximum = New Decimal(180)

            ' The source list given here is the same array passed to
            ' SetAnalogAsDigitalInputSources below, so both sets of inputs offer the same choices.
            SetDigitalInputSources(DigitalInputSources_GC2111_R4)
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning7)
            SetDigitalInputActivation()
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            DigitalInputs.tbDI2FName.Text = "Auxiliary Input F"
            DigitalInputs.tbDI2GName.Text = "Auxiliary Input G"
            DigitalInputs.tbDI2HName.Text = "Auxiliary Input H"
            DigitalInputs.tbDI2IName.Text = "Auxiliary Input I"

            'Digital Input sources
            InputSensorCalib.udLOPResistiveDIDelay.Maximum = New Decimal(180)


            ' Analog inputs used as digital inputs get the same 180 delay ceiling as the true
            ' digital inputs.
            InputSensorCalib.udEngineTempDIDelay.Maximum = New Decimal(180)
            InputSensorCalib.udDIHDelay.Maximum = New Decimal(180)
            InputSensorCalib.udDIMDelay.Maximum = New Decimal(180)
            InputSensorCalib.udDINDelay.Maximum = New Decimal(180)
            InputSensorCalib.udS4DigitalInputDelay.Maximum = New Decimal(180)



            SetAnalogAsDigitalInputSources(DigitalInputSources_GC2111_R4)
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning7)
            SetAnalogInputAsDigitalActivation()
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input J"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input L"
            ' tbDIHName is named "K" and tbEngTempDIName is named "L", so the letters follow these
            ' assignments and not the order of the statements.
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input K"
            InputSensorCalib.tbDIMName.Text = "Auxiliary Input M"
            InputSensorCalib.tbDINName.Text = "Auxiliary Input N"
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input O"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "Auxiliary Input P"
            InputSensorCalib.tbS2AuxName.Text = "S2 Sensor"
            'Analog Inputs
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)

            ' The three analog tab pages are taken out, and only two are put back at fixed
            ' positions; the radiator-monitor page stays hidden.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)

            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpEngTempInput)


            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
            ' Insert indexes count the pages that remain. Example: if one other page is left, LOP
            ' goes to index 0 ahead of it and EngTemp to index 2, after it.
            InputSensorCalib.tcInputAna.TabPages.Insert(2, InputSensorCalib.tpEngTempInput)
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 1"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Analog Input 3"
            InputSensorCalib.tpLOPInput.Text = "Analog Input 1"
            InputSensorCalib.tpEngTempInput.Text = "Analog Input 3"
            ' The tab control opens on the page that was just relabelled "Analog Input 1".
            InputSensorCalib.tcInputAna.SelectedTab = InputSensorCalib.tpLOPInput


            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection18)
            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection19)
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection20)
            SetDropDownProperties(InputSensorCalib.cbS1SensorSelection, Sensor_Selection29)
            SetDropDownProperties(InputSensorCalib.cbS2SensorSelection, Sensor_Selection16)

            SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection17)

            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection28)

            SetDropDownProperties(InputSensorCalib.cbTempAction, Warning1)


            SetDropDownProperties(InputSensorCalib.cbS2Action, Warning2)

            ' Index 3 is removed before index 2 on purpose. If 2 went first, the old item 3 would
            ' slide down to index 2, and the second call would remove the old item 4 instead.
            InputSensorCalib.cbS4SensorSelection.Items.RemoveAt(3)

            InputSensorCalib.cbS4SensorSelection.Items.RemoveAt(2)

            'Sensor Calibration acc to Smart Connect PPD
            InputSensorCalib.udLowThres.Value = New Decimal(2)

            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Warning"
            ' The oil alarm is turned on and its action is set to Shutdown. Below that, the fuel
            ' settings get their shutdown threshold, warning threshold and theft threshold (10, 12
            ' and 50 % per hour).
            InputSensorCalib.chOilAlarm.Checked = True
            InputSensorCalib.cbLowAction.SelectedItem = "Shutdown"
            InputSensorCalib.udFuelShutThresh.Value = New Decimal(10)
            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Warning"
            InputSensorCalib.lbFuelWarThresh.Text = "Warning Threshold"
            InputSensorCalib.udFuelNotThresh.Value = New Decimal(12)
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            InputSensorCalib.udFuelTheftTh.Value = New Decimal(50)
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.chFuelCktOpenAlarm.Enabled = False
            ' The tank capacity sub-panel is moved to a fixed spot and brought to the front so it
            ' is drawn over anything that overlaps it. It is then shown with a default of 100.
            InputSensorCalib.subpFuelTankCap.Location = New System.Drawing.Point(384, 64)
            InputSensorCalib.subpFuelTankCap.BringToFront()
            InputSensorCalib.subpFuelTankCap.Visible = True

            InputSensorCalib.udFuelCap.Value = New Decimal(100)

            InputSensorCalib.subpFuelConsumption.Visible = True
            ' Fuel consumption is shown while the panel in litres stays hidden.
            InputSensorCalib.pFuelInLtrs.Visible = False
            InputSensorCalib.udTempThres.Value = New Decimal(110)
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Checked = True

            ' SelectedIndex 0 needs a non-empty list. An empty list throws, and the Catch then
            ' makes the method return False.
            InputSensorCalib.cbS1Action.SelectedIndex = 0
            InputSensorCalib.cbS1ThresholdType.SelectedIndex = 0
            InputSensorCalib.pS1ShelterCktFaultNot.Visible = True
            InputSensorCalib.udS1ShelterHighThreshold.Enabled = True
            InputSensorCalib.udS1ShelterLowThreshold.Enabled = True
            InputSensorCalib.udS1ShelterMonitoringDelay.Enabled = True
            InputSensorCalib.udS1ShelterDGRunDuration.Enabled = True
            ' The S1 shelter threshold, delay and run-duration controls are all enabled, and the
            ' circuit-fault item is labelled as a notification.
            InputSensorCalib.lbl1ShelterCktFaultAction.Text = "Circuit Fault Notification"

            InputSensorCalib.chS1ShelterNotification.Visible = True
            InputSensorCalib.chS1ShelterNotification.Enabled = True


            InputSensorCalib.cbS2ThresholdType.SelectedIndex = 0


            InputSensorCalib.pS2Basic.Visible = True
            InputSensorCalib.pS2Basic.BringToFront()
            InputSensorCalib.lblS2CircuitFaultAction.Text = "Circuit Fault Warning"

            ' For S2 the circuit-fault action drop-down is hidden and only the alarm checkbox is
            ' shown.
            InputSensorCalib.cbS2CircuitFaultAction.Visible = False


            InputSensorCalib.chS2CktAlarm.Visible = True


            'Outputs


            frmOutputs.pOutputs.Height = 357
            ' The outputs panel height is set first, then SetOutputs fills it from this module's
            ' copied output list.
            SetOutputs(DigitalOutputSources_GC2111_R4)

            'Timers
            'Remove unused TabPage
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)

            ' With the PIU and EcoGen timer pages gone, the crank and audible-timer panels are
            ' moved and several panel heights are reset to fit the remaining layout.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.pAudTim.Location = New Point(0, 60)
            frmTimers.pMonitoring.Height = 471
            frmTimers.pGenRestOfBasic.Height = 288
            frmTimers.pNoLoadTransfer.Height = 164
            ' The numeric box and the trackbar get the same minimum of 1 so the two transfer-time
            ' controls stay in step.
            frmTimers.udTransTime.Minimum = 1
            frmTimers.trTransTime.Minimum = 1
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195

            SetTimerCranking()
            SetTimerGeneral()
            'Generator
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            ' Removing and re-adding the earth-current and load pages places them at the end, in
            ' that order. The generator config page is not re-added.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenLoadMon)

            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpEarthCurrMon)

            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpGenLoadMon)

            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()

            ' Current, load and fan-current monitoring are set up through the shared helpers with
            ' the warning lists and the CT location list.
            SetGeneratorCurrentMon(Warning2, CT_Location)
            SetGeneratorLoadMon(Warning2, Warning2)
            SetGenrFanCurrMon(Warning7, Warning7)
            frmGenerator.pLoadMon.Height = 312
            frmGenerator.pAltConfig.Height = 374
            SetDropDownProperties(frmGenerator.cbACSys, AC_System_1_2)
            SetDropDownProperties(frmGenerator.cbDGPhaseRotAct, Warning2)

            frmGenerator.pCurrMon.Height = 255
            ' The CT location panel is moved and "On Alt Output Cable" is selected. cbCTLocation
            ' stays visible, while the separate cbCTLoc and its label are hidden.
            frmGenerator.pCTLocation.Location = New Point(-1, 218)
            frmGenerator.cbCTLocation.SelectedItem = "On Alt Output Cable"
            frmGenerator.cbCTLocation.Visible = True
            frmGenerator.lbCTLoc.Visible = False
            frmGenerator.cbCTLoc.Visible = False
            frmGenerator.pEngCTcorrectn.Visible = True

            frmGenerator.udOCTh.Enabled = True
            frmGenerator.cbOCAction.SelectedItem = "None"
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True
            SetDropDownProperties(frmGenerator.cbOCAction, Warning2)


            frmGenerator.udGenRate.Value = New Decimal(10)
            ' The rating spin box and its trackbar both get a maximum of 800 so they cover the
            ' same range.
            frmGenerator.udGenRate.Maximum = New Decimal(800)
            frmGenerator.trGenRate.Maximum = 800

            frmGenerator.udLoadMonTh.Value = New Decimal(110)
            frmGenerator.udOLDelay.Value = New Decimal(30)
            SetDropDownProperties(frmGenerator.cbOLAction, Warning2)

            SetDropDownProperties(frmGenerator.cbLoadUnbalAction1, Warning2)
            SetDropDownProperties(frmGenerator.cbECMCurrActn, Warning1)
            ' The earth-current panel is hidden and the fan-current panel is shown, so the renamed
            ' tab page now holds fan current settings.
            frmGenerator.pEarthCurrMon.Visible = False
            frmGenerator.pFanCurrentMon.Visible = True
            frmGenerator.tpEarthCurrMon.Text = "Fan Current Monitoring"

            'Mains
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)

            SetDropDownProperties(frmMains.cbMainsSys11, AC_System_1_2)

            frmMains.cbMainsPhaseRotAct.SelectedItem = "None"
            frmMains.chMainsMonEn.Checked = True
            'Engine
            frmEngine.pUnderOverSpeed.Location = New Point(0, 91)
            ' pSpeedMon.Height is set again further down, and the later value of 331 is the one
            ' that stays. pPreheat works the same way, ending at 192.
            frmEngine.pSpeedMon.Height = 303
            frmEngine.lblWpointFreq.Enabled = False
            ' The speed-sense controls are disabled. cbEngineSpeed is still given its list and
            ' index 1 later on, but it stays disabled because nothing re-enables it.
            frmEngine.cbEngineSpeed.Enabled = False
            frmEngine.udTeeth.Enabled = False
            frmEngine.trTeeth.Enabled = False
            frmEngine.udWpointFreq.Enabled = False
            SetDropDownProperties(frmEngine.cbLowBatAction, Warning7)

            SetDropDownProperties(frmEngine.cbHighBatAction, Warning7)
            SetDropDownProperties(frmEngine.cbCAAction, Warning7)
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"

            frmEngine.cbBattCharg.Checked = False

            ' The W-point frequency box and trackbar both take the range 0 to 500.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500
            frmEngine.pPreheat.Height = 232
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pSpeedMon.Height = 331
            SetDropDownProperties(frmEngine.cbEngineSpeed, Engine_Speed_Sense1_2)
            frmEngine.cbEngineSpeed.SelectedIndex = 1
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' The under-speed action controls are hidden here and enabled further down, so they
            ' stay hidden but usable if made visible elsewhere. Over-speed actions are disabled.
            frmEngine.lblUnderSpdAction.Visible = False
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False

            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 192
            frmEngine.lblAmbienttemp.Visible = True
            frmEngine.chAmbienttemp.Visible = True

            'Maintenance


            SetMaintenance()
            ' True is returned only after SetMaintenance has finished, which means every step
            ' above ran without an exception.
            Return True

        Catch ex As Exception
            ' The exception is dropped without being reported. The caller only sees False, and the
            ' forms keep whatever changes were made before the failure.
            Return False
        End Try
    End Function

#End Region
End Module
