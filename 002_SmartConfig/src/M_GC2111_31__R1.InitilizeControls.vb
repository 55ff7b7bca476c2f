' Sets up the configuration screens for one controller model by changing the shared forms in
' place. It hides, reorders or re-adds tab pages, sets control limits, labels and default values,
' passes option lists to dropdown helpers, and resizes or moves panels to fixed pixel positions.
' All of this runs top to bottom in a single function, so a later assignment to the same property
' replaces an earlier one. The two arrays declared at module level are the option lists handed to
' the input-source and output helpers. The function returns True when every step completes; the
' first exception stops the remaining steps and makes it return False.
Partial Module M_GC2111_31__R1

    ''' <summary>
    ''' Two-entry source list, shared by the auxiliary digital inputs and by the analog inputs used
    ''' as digital inputs.
    ''' </summary>
    Friend Source2_1() As String = {"Not Used", "User Configured"}
    ''' <summary>
    ''' Single option, so SetOutputs receives only "Disable" as an output source choice.
    ''' </summary>
    Friend Output_Source2_1() As String = {"Disable"}

#Region "Initialize "


    ''' <summary>
    ''' Returns True only if every assignment and helper call below finishes. Changes made before a
    ''' failure are not undone, so a False result can leave the forms partly configured.
    ''' </summary>
    Public Function InitilizeControlsGC_2111() As Boolean
        Try

            ' Empties the main list container before the start label is shown.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()


            '' Modification in Controller 
            NewTabPagesToBeHidden()
            ' The governor strip is hidden for this model.
            frmMain.tsGovernor.Visible = False

            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.pGeneral.Height = 157

            frmModule.tbProfileId.Text = "profile 1"

            ' Sets default values before calling SetModuleComm, so these defaults are in place
            ' when communication is configured.
            SetDropDownProperties(frmModule.cbPowerOnMode, Power_On_Modes_1_2)
            frmModule.chPowerOnLampTest.Checked = True
            frmModule.chPowerSaveMode.Checked = True
            frmModule.udContrast.Value = 50

            SetModuleComm(Communication_Mode)
            frmModule.chBtsEn.Checked = True

            '' Modification in  Digital inputs

            DigitalInputs.udDIADelay.Maximum = 180
            ' All nine auxiliary input delays share a 180 upper limit, which matches the
            ' sensor-input delays set further down.
            DigitalInputs.udDIBDelay.Maximum = 180
            DigitalInputs.udDICDelay.Maximum = 180
            DigitalInputs.udDIDDelay.Maximum = 180
            DigitalInputs.udDIEDelay.Maximum = 180
            DigitalInputs.udDI2FDelay.Maximum = 180
            DigitalInputs.udDI2GDelay.Maximum = 180
            DigitalInputs.udDI2HDelay.Maximum = 180
            DigitalInputs.udDI2IDelay.Maximum = 180

            ' Source options must be applied before polarity, action and activation are
            ' configured.
            SetDigitalInputSources(Source2_1)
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

            '' Modification in  Sensor inputs

            InputSensorCalib.udLOPResistiveDIDelay.Maximum = 180
            InputSensorCalib.udEngineTempDIDelay.Maximum = 180
            InputSensorCalib.udDIHDelay.Maximum = 180
            InputSensorCalib.udDIMDelay.Maximum = 180
            InputSensorCalib.udDINDelay.Maximum = 180

            ''Analog Inputs
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)

            ' The removals here and the inserts below move the pages into a new order. LOP goes
            ' first (index 0), and engine temperature goes to index 2, after LOP and whatever page
            ' follows it.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpEngTempInput)


            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(2, InputSensorCalib.tpEngTempInput)

            ' S4 is removed after the inserts. If it sat before index 2, the engine-temperature
            ' page moves up one position.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)

            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 1"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Analog Input 3"

            ' The tab captions repeat the panel headers so that the page and panel read "Analog
            ' Input 1" and "Analog Input 3".
            InputSensorCalib.tpLOPInput.Text = "Analog Input 1"

            InputSensorCalib.tpEngTempInput.Text = "Analog Input 3"

            InputSensorCalib.tcInputAna.SelectedTab = InputSensorCalib.tpLOPInput

            'Define Analog Input as Digital Input J To N

            'Digital inputs
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input J"
            ' The letters do not follow control order: the engine-temperature input is named L and
            ' DIH is named K.
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input L"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input K"
            InputSensorCalib.tbDIMName.Text = "Auxiliary Input M"
            InputSensorCalib.tbDINName.Text = "Auxiliary Input N"


            ' Same two-entry source list as the auxiliary inputs, followed by the same polarity,
            ' action and activation sequence.
            SetAnalogAsDigitalInputSources(Source2_1)
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning7)
            SetAnalogInputAsDigitalActivation()

            'Analog inputs
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection18)
            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection19)
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection20)

            SetDropDownProperties(InputSensorCalib.cbTempAction, Warning1)

            'Fuel Settings
            InputSensorCalib.udFuelShutThresh.Value = 10
            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Warning"
            InputSensorCalib.lbFuelWarThresh.Text = "Warning Threshold"
            InputSensorCalib.udFuelNotThresh.Value = 12

            InputSensorCalib.udFuelCap.Value = 100

            InputSensorCalib.chFuelTheftAlarm.Checked = True
            InputSensorCalib.udFuelTheftTh.Value = 50
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            ' Fixed position (384, 64); BringToFront keeps the tank-capacity panel above
            ' overlapping panels.
            InputSensorCalib.subpFuelTankCap.Location = New Point(384, 64)
            InputSensorCalib.subpFuelTankCap.BringToFront()
            InputSensorCalib.subpFuelTankCap.Visible = True


            InputSensorCalib.chFuelCktOpenAlarm.Enabled = False

            InputSensorCalib.subpFuelConsumption.Visible = True

            InputSensorCalib.pFuelInLtrs.Visible = False

            'Low Oil 
            InputSensorCalib.cbLowAction.SelectedItem = "Shutdown"
            InputSensorCalib.udLowThres.Value = 2
            InputSensorCalib.chOilAlarm.Checked = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Warning"
            InputSensorCalib.udTempThres.Value = 110

            '' HWT 
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Checked = True
            InputSensorCalib.cbRadAction.SelectedItem = "Shutdown"

            'S1 and S2 sensor settings
            InputSensorCalib.cbS1SensorSelection.SelectedIndex = 0
            InputSensorCalib.cbS2SensorSelection.SelectedIndex = 0
            InputSensorCalib.cbS1Action.SelectedIndex = 0
            InputSensorCalib.cbS1ThresholdType.SelectedIndex = 0
            InputSensorCalib.cbS2Action.SelectedIndex = 0
            InputSensorCalib.cbS2ThresholdType.SelectedIndex = 0

            'Sensor 2 Circuit fault actions
            InputSensorCalib.pS2Basic.Visible = True
            InputSensorCalib.pS2Basic.BringToFront()
            InputSensorCalib.lblS2CircuitFaultAction.Text = "Circuit Fault Warning"
            ' The S2 circuit fault is set with the checkbox instead of the hidden action combo.
            InputSensorCalib.cbS2CircuitFaultAction.Visible = False
            InputSensorCalib.chS2CktAlarm.Visible = True

            '' Modification in output files
            frmOutputs.pOutputs.Height = 357
            SetOutputs(Output_Source2_1)

            '' Modification in Timer files
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)


            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.pAudTim.Location = New Point(0, 60)
            frmTimers.pMonitoring.Height = 471
            frmTimers.pGenRestOfBasic.Height = 254
            ' Raising Minimum to 1 on both the up-down and the track bar keeps their ranges the
            ' same. A current value of 0 is raised to the new minimum.
            frmTimers.udTransTime.Minimum = 1
            frmTimers.trTransTime.Minimum = 1

            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195


            '' Modification in Generator files
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenLoadMon)

            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpGenLoadMon)

            frmGenerator.pCurrMon.Height = 223
            frmGenerator.pLoadMon.Height = 312
            frmGenerator.pCTLocation.Location = New Point(0, 182)

            ''GP Side changes  ( Smart view 3.2 MR 1.30)
            ''Day 1

            frmGenerator.pAltConfig.Height = 297
            frmGenerator.rbAltFitYes.Checked = True
            ' SelectedItem only selects an entry that already exists in the combo's list. The
            ' combos filled just below are set before their lists are applied.
            frmGenerator.cbPoles.SelectedItem = "4"
            frmGenerator.cbEcoPoles.SelectedItem = "4"
            frmGenerator.cbACSys.SelectedItem = "1 Ph 2 Wire"
            frmGenerator.cbDGPhaseSeq.SelectedItem = "Clockwise"
            frmGenerator.cbDGPhaseRotAct.SelectedItem = "None"

            SetDropDownProperties(frmGenerator.cbACSys, AC_System_1_2)
            SetDropDownProperties(frmGenerator.cbDGPhaseRotAct, Warning2)

            ' Final alternator configuration panel height.
            frmGenerator.pAltConfig.Height = 335
            frmGenerator.udCTPri.Value = 200
            frmGenerator.udFLRate.Value = 100
            frmGenerator.udOCTh.Value = 120
            frmGenerator.udOCDelay.Value = 5
            frmGenerator.cbOCAction.SelectedItem = "None"
            frmGenerator.udOCTh.Enabled = True
            frmGenerator.udOCDelay.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True

            ' Only the label and the cbCTLoc combo are hidden; the default is set on the separate
            ' cbCTLocation control.
            frmGenerator.lbCTLoc.Visible = False
            frmGenerator.cbCTLoc.Visible = False

            frmGenerator.cbCTLocation.SelectedItem = "On Alt Output Cable"

            frmGenerator.pEngCTcorrectn.Visible = False

            SetDropDownProperties(frmGenerator.cbOCAction, Warning2)

            ' Value 10 is assigned before Maximum is raised to 800, so it only has to fit the
            ' range already in place.
            frmGenerator.udGenRate.Value = 10
            frmGenerator.udGenRate.Maximum = 800
            frmGenerator.trGenRate.Maximum = 800
            frmGenerator.udLoadMonTh.Value = 110
            frmGenerator.udOLDelay.Value = 30
            SetDropDownProperties(frmGenerator.cbOLAction, Warning2)
            SetDropDownProperties(frmGenerator.cbLoadUnbalAction1, Warning2)
            SetDropDownProperties(frmGenerator.cbECMCurrActn, Warning1)

            '' Modification in Engine files
            frmEngine.pUnderOverSpeed.Location = New Point(0, 91)
            frmEngine.pSpeedMon.Height = 303

            ' Speed-sense controls are disabled here, but cbEngineSpeed is still filled and set to
            ' index 1 further down.
            frmEngine.lblWpointFreq.Enabled = False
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

            ' Up-down and track bar get the same 0–500 range so the two controls stay within the
            ' same limits.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            ' Overwritten by 162 in the over-speed section; the later height wins.
            frmEngine.pPreheat.Height = 232

            '' Modification in Mains files
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            SetDropDownProperties(frmMains.cbMainsSys11, AC_System_1_2)

            frmMains.cbMainsPhaseRotAct.SelectedItem = "None"
            frmMains.chMainsMonEn.Checked = True

            'Over Speed Tab 

            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            ' Replaces the 303 height set earlier, leaving room for the relocated over-speed panel
            ' at (3, 105).
            frmEngine.pSpeedMon.Height = 331

            SetDropDownProperties(frmEngine.cbEngineSpeed, Engine_Speed_Sense1_2)
            ' Index 1 needs at least two entries from the list applied on the previous line,
            ' otherwise the assignment throws.
            frmEngine.cbEngineSpeed.SelectedIndex = 1

            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' Under-speed uses the visible chUSShut checkbox; the action combo is hidden even
            ' though it is enabled below.
            frmEngine.lblUnderSpdAction.Visible = False
            frmEngine.cbUnderSpdAction.Visible = False

            ' Over-speed action stays fixed at the "Shutdown" selected earlier because its combo
            ' is disabled.
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.Enabled = False

            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Enabled = True

            frmEngine.pPreheat.Height = 162

            'Initilazation of Timer and Maintinance
            SetTimerCranking()
            SetTimerGeneral()
            SetMaintenance()

            Return True
        Catch ex As Exception
            ' The exception is discarded; callers only see False and cannot tell which step
            ' failed.
            Return False
        End Try
    End Function

#End Region

End Module
