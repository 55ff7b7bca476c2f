' Sets up the shared configuration forms for this controller model by hiding, reordering and
' relabelling tab pages and panels, setting numeric limits, default values and input names, and
' filling drop-downs through the shared Set* helpers. The two option arrays declared here are the
' source lists given to the input and output helpers. Control state persists on the forms, so
' later assignments in the function override earlier ones to the same property, and some helpers
' run before the values that follow them are set. The whole sequence runs inside one Try, which
' reports success or failure as a Boolean.
Partial Module M_GC2112__R1
    Friend Source2_3() As String = {"Not Used", "User Configured"}
    ''' <summary>
    ''' Single-entry list handed to SetOutputs, so the output source choices contain only this one
    ''' option.
    ''' </summary>
    Friend Output_Source2_3() As String = {"Disable"}
    ''' <summary>
    ''' Returns True only when every step below completes; any exception stops the sequence and
    ''' returns False, and controls changed before the failure keep their new state.
    ''' </summary>
    Public Function InitilizeControlsGC_2112_R1() As Boolean
        Try
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            ' Resets the start view before the model-specific tab and panel layout below is
            ' applied.
            NewTabPagesToBeHidden()
            frmMain.tsGovernor.Visible = False

            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.pGeneral.Height = 157

            frmModule.chBtsEn.Checked = True
            ' The module sub-settings are applied first, each from its own option list, before any
            ' input, output or timer tab is touched.
            SetModuleGeneral(Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            SetModuleBTS()
            SetModuleCyclic()

            '::::::::::: INPUT TAB :::::::::::


            'DI
            DigitalInputs.udDIADelay.Maximum = 180
            ' Each of the nine digital input delay spinners gets the same upper limit of 180.
            DigitalInputs.udDIBDelay.Maximum = 180
            DigitalInputs.udDICDelay.Maximum = 180
            DigitalInputs.udDIDDelay.Maximum = 180
            DigitalInputs.udDIEDelay.Maximum = 180
            DigitalInputs.udDI2FDelay.Maximum = 180
            DigitalInputs.udDI2GDelay.Maximum = 180
            DigitalInputs.udDI2HDelay.Maximum = 180
            DigitalInputs.udDI2IDelay.Maximum = 180

            ' The source, polarity, action and activation helpers run after the delay limits above
            ' are in place.
            SetDigitalInputSources(Source2_3)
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


            'AIAD
            InputSensorCalib.udLOPResistiveDIDelay.Maximum = 180
            ' The seven analog-as-digital delay spinners share the same 180 limit as the digital
            ' inputs.
            InputSensorCalib.udEngineTempDIDelay.Maximum = 180
            InputSensorCalib.udDIHDelay.Maximum = 180
            InputSensorCalib.udDIMDelay.Maximum = 180
            InputSensorCalib.udDINDelay.Maximum = 180
            InputSensorCalib.udDIODelay.Maximum = 180
            InputSensorCalib.udS4DigitalInputDelay.Maximum = 180

            SetAnalogAsDigitalInputSources(Source2_3)
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning7)
            SetAnalogInputAsDigitalActivation()


            ' The letters do not follow control order: the HWT input gets L and the DIH input gets
            ' K.
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input J"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input L"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input K"
            InputSensorCalib.tbDIMName.Text = "Auxiliary Input M"
            InputSensorCalib.tbDINName.Text = "Auxiliary Input N"
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input O"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "Auxiliary Input P"
            InputSensorCalib.tbS2AuxName.Text = "S2 Sensor"


            ' Three pages are removed and only two are put back, so tpRadMon ends up hidden; LOP
            ' goes to index 0 and engine temperature to index 2, with one remaining page between
            ' them.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpEngTempInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(2, InputSensorCalib.tpEngTempInput)

            ' Panel headers and tab captions are kept matching, both numbered as analog inputs 1
            ' and 3.
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 1"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Analog Input 3"
            InputSensorCalib.tpLOPInput.Text = "Analog Input 1"
            InputSensorCalib.tpEngTempInput.Text = "Analog Input 3"
            ' Makes the first analog input the open page when the tab is shown.
            InputSensorCalib.tcInputAna.SelectedTab = InputSensorCalib.tpLOPInput


            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection18)
            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection19)
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection20)

            SetDropDownProperties(InputSensorCalib.cbS1SensorSelection, Sensor_Selection29)
            SetDropDownProperties(InputSensorCalib.cbS2SensorSelection, Sensor_Selection16)
            SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection27)
            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection28)

            SetDropDownProperties(InputSensorCalib.cbTempAction, Warning1)
            SetDropDownProperties(InputSensorCalib.cbS2Action, Warning2)

            'Aux.Sensor D
            InputSensorCalib.cbLOPCurrSelectn.Items.RemoveAt(4)
            ' Indices are removed from highest to lowest so each index still refers to the
            ' original item; with six items 0 to 5, removing 4, 3 and 2 leaves the original 0, 1
            ' and 5. A list with fewer than five items throws here, and the function returns
            ' False.
            InputSensorCalib.cbLOPCurrSelectn.Items.RemoveAt(3)
            InputSensorCalib.cbLOPCurrSelectn.Items.RemoveAt(2)
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Warning"

            'Aux.Sensor F
            InputSensorCalib.cbS4SensorSelection.Items.RemoveAt(3)
            ' Same descending order: removing 3 then 2 keeps items 0 and 1 plus anything after the
            ' original index 3.
            InputSensorCalib.cbS4SensorSelection.Items.RemoveAt(2)

            'Low fuel level auxiliary sensor setting.
            InputSensorCalib.udFuelShutThresh.Value = 10
            ' Fuel defaults are 10 for shutdown, 12 for the warning, and 50 % per hour for the
            ' theft alarm, which is switched on.
            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Warning"
            InputSensorCalib.lbFuelWarThresh.Text = "Warning Threshold"
            InputSensorCalib.udFuelNotThresh.Value = 12
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            InputSensorCalib.udFuelTheftTh.Value = 50
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            InputSensorCalib.chFuelCktOpenAlarm.Enabled = False

            ' The tank capacity panel is moved to (384, 64) and raised in z-order so it draws over
            ' any sibling panel in that area.
            InputSensorCalib.subpFuelTankCap.Location = New Point(384, 64)
            InputSensorCalib.subpFuelTankCap.BringToFront()
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.udFuelCap.Value = 100
            InputSensorCalib.subpFuelConsumption.Visible = True
            InputSensorCalib.pFuelInLtrs.Visible = False

            'Lop Sensor
            InputSensorCalib.cbLowAction.SelectedItem = "Shutdown"
            ' Low oil pressure defaults to a threshold of 2, with the alarm checkbox on.
            InputSensorCalib.udLowThres.Value = 2
            InputSensorCalib.chOilAlarm.Checked = True

            'Hwt Sensor
            InputSensorCalib.udTempThres.Value = 110
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Checked = True

            InputSensorCalib.cbRadAction.SelectedItem = "Shutdown"
            ' Index 0 selects the first entry of each list the S1 and S2 drop-downs hold at this
            ' point.
            InputSensorCalib.cbS1Action.SelectedIndex = 0


            InputSensorCalib.cbS1ThresholdType.SelectedIndex = 0
            InputSensorCalib.pS1ShelterCktFaultNot.Visible = True
            InputSensorCalib.lbl1ShelterCktFaultAction.Text = "Circuit Fault Notification"
            InputSensorCalib.cbS2ThresholdType.SelectedIndex = 0
            InputSensorCalib.pS2Basic.Visible = True
            InputSensorCalib.pS2Basic.BringToFront()

            InputSensorCalib.lblS2CircuitFaultAction.Text = "Circuit Fault Warning"
            ' For S2 the circuit fault setting is shown as a checkbox, and its action drop-down is
            ' hidden.
            InputSensorCalib.cbS2CircuitFaultAction.Visible = False
            InputSensorCalib.chS2CktAlarm.Visible = True

            '::::::::::: OUTPUT TAB :::::::::::
            frmOutputs.pOutputs.Height = 357

            ' Output height is set before SetOutputs fills the panel using the one-entry source
            ' list.
            SetOutputs(Output_Source2_3)


            '::::::::::: TIMER TAB :::::::::::
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            ' Both timer pages are removed and not re-added here.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.pAudTim.Location = New Point(0, 60)
            frmTimers.pMonitoring.Height = 471
            frmTimers.pGenRestOfBasic.Height = 254
            ' The spinner and its track bar get the same minimum of 1 so they agree on the allowed
            ' range.
            frmTimers.udTransTime.Minimum = 1
            frmTimers.trTransTime.Minimum = 1
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195

            SetTimerCranking()
            SetTimerGeneral()

            '::::::::::::::: GENERATOR TAB ::::::::::::::::::::::
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            ' Removing three pages and re-adding two with Add moves earth-current and load
            ' monitoring to the end of the tab order, in that order, while tpGenConfig stays
            ' removed.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenLoadMon)
            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpGenLoadMon)
            frmGenerator.pCurrMon.Height = 223
            frmGenerator.pLoadMon.Height = 312

            frmGenerator.pCTLocation.Location = New Point(0, 182)
            frmGenerator.pAltConfig.Height = 297
            frmGenerator.rbAltFitYes.Checked = True
            frmGenerator.cbPoles.SelectedItem = "4"
            frmGenerator.cbEcoPoles.SelectedItem = "4"
            frmGenerator.cbACSys.SelectedItem = "1 Ph 2 Wire"
            frmGenerator.cbDGPhaseSeq.SelectedItem = "Clockwise"
            frmGenerator.cbDGPhaseRotAct.SelectedItem = "None"
            ' This later assignment decides the alternator panel height: 335 replaces the 297 set
            ' earlier.
            frmGenerator.pAltConfig.Height = 335


            SetDropDownProperties(frmGenerator.cbACSys, AC_System_1_2)
            SetDropDownProperties(frmGenerator.cbDGPhaseRotAct, Warning2)

            'Current Measurement 
            frmGenerator.udCTPri.Value = 200
            ' Current defaults: CT primary 200, full load 100, over-current threshold 120 with a
            ' delay of 5 and the action set to None; the threshold and delay controls stay
            ' enabled.
            frmGenerator.udFLRate.Value = 100
            frmGenerator.udOCTh.Value = 120
            frmGenerator.udOCDelay.Value = 5
            frmGenerator.cbOCAction.SelectedItem = "None"
            frmGenerator.udOCTh.Enabled = True
            frmGenerator.udOCDelay.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True

            ' The CT location drop-down is hidden, and the other CT location combo is set to the
            ' output-cable option.
            frmGenerator.lbCTLoc.Visible = False
            frmGenerator.cbCTLoc.Visible = False
            frmGenerator.cbCTLocation.SelectedItem = "On Alt Output Cable"
            frmGenerator.pEngCTcorrectn.Visible = False

            SetDropDownProperties(frmGenerator.cbOCAction, Warning2)

            'Load Monitoring
            frmGenerator.udGenRate.Value = 10
            ' The value 10 is set before the limit is raised to 800; the spinner and track bar
            ' share that maximum.
            frmGenerator.udGenRate.Maximum = 800
            frmGenerator.trGenRate.Maximum = 800

            frmGenerator.udLoadMonTh.Value = 110
            frmGenerator.udOLDelay.Value = 30

            SetDropDownProperties(frmGenerator.cbOLAction, Warning2)
            SetDropDownProperties(frmGenerator.cbLoadUnbalAction1, Warning2)

            SetDropDownProperties(frmGenerator.cbECMCurrActn, Warning1)
            '::::::::::::::: MAINS TAB ::::::::::::::::::::::
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)


            ' Mains gets the same AC system list as the generator, and monitoring is switched on
            ' while the mains monitoring page is removed.
            SetDropDownProperties(frmMains.cbMainsSys11, AC_System_1_2)
            frmMains.cbMainsPhaseRotAct.SelectedItem = "None"
            frmMains.chMainsMonEn.Checked = True

            '::::::::::::::: ENGINE TAB ::::::::::::::::::::::
            frmEngine.pUnderOverSpeed.Location = New Point(0, 91)
            frmEngine.pSpeedMon.Height = 303
            frmEngine.lblWpointFreq.Enabled = False
            ' The speed-sensing controls are disabled, yet they are still given lists and ranges
            ' below.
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
            ' The spinner and track bar both cover 0 to 500.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500
            frmEngine.pPreheat.Height = 232
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            ' Final heights for this tab are speed monitoring 331 and, below, preheat 162; they
            ' replace the values 303 and 232 set earlier.
            frmEngine.pSpeedMon.Height = 331


            SetDropDownProperties(frmEngine.cbEngineSpeed, Engine_Speed_Sense1_2)
            ' Index 1 selects the second entry, so the list filled on the line above needs at
            ' least two items, or an exception makes the function return False.
            frmEngine.cbEngineSpeed.SelectedIndex = 1

            ' Under-speed is shown as a shutdown checkbox and its action drop-down is hidden; the
            ' over-speed action stays visible but disabled, fixed at the Shutdown selection made
            ' above.
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            frmEngine.lblUnderSpdAction.Visible = False
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162

            ' Maintenance is set up last, after every tab above.
            SetMaintenance()

            Return True
        Catch ex As Exception
            ' Any failure in the sequence ends up here and is reported only through the False
            ' result.
            Return False
        End Try

    End Function

End Module
