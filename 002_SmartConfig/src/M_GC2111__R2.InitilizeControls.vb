' Sets up the shared configuration forms for the GC-2111 R2 controller model. It clears the main
' list and removes tabs this model does not use, then calls the shared Set* routines to fill
' drop-downs, limits and defaults. After that it overrides values, labels, tab order and panel
' layout for this model. Order matters: a list must be filled before items are removed or selected
' from it, and a NumericUpDown maximum must be raised before a larger value is assigned. The two
' source arrays are copies of the R5 arrays, so the R2 lists can change without altering R5's
' arrays.
Partial Module M_GC2111__R2

    ''' <summary>
    ''' Clone makes a new array, so replacing an element here leaves the R5 array unchanged; the
    ''' strings themselves are shared, which is harmless because strings are immutable.
    ''' </summary>
    Friend DigitalInputSources_GC2111_R2() As String = CType(M_GC2111__R5.DigitalInputSources_GC2111_R5.Clone(), String())
    Friend DigitalOutputSources_GC2111_R2() As String = CType(M_GC2111__R5.DigitalOutputSources_GC2111_R5.Clone(), String())

    ''' <summary>
    ''' Returns True only when every step finishes. Any exception ends the setup at that point and
    ''' returns False, with no rollback, so earlier changes to the forms stay in place.
    ''' </summary>
    Public Function InitilizeControlsGC_2111_R2() As Boolean
        Try

            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            '********************************Model specific Coding starts Here********************************
            NewTabPagesToBeHidden()
            frmMain.tsGovernor.Visible = False
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.pGeneral.Height = 187
            ' The deep sleep label and tooltip are reused to show a password lock option on this
            ' model.
            frmModule.lbDeepSleepEn.Text = "Password Lock"
            frmModule.ttModule.SetToolTip(frmModule.lbDeepSleepEn, "If enabled only some of the parameters can be edited using  controller.")
            'Protection_inhibit
            frmModule.chBtsEn.Checked = True
            '******************************GC-2110 R2 specific Coding ends Here******************************

        '**********************************************************************************************************************
        'Constructors for setting controls are called here. All the numerical updown box should be empty before calling these
        'constructors for safety.
        '*************************************************************************************************************************
            SetModuleGeneral(Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            SetModuleBTS()
            SetModuleCyclic()

            'Digital Input (Basic)******************************************
            DigitalInputs.udDIADelay.Maximum = 180
            ' These caps, together with the A delay above, limit all nine basic digital input
            ' delays to 180. They are set before the Set* routines so that defaults up to 180 are
            ' accepted, because assigning a NumericUpDown value above its Maximum throws.
            DigitalInputs.udDIBDelay.Maximum = 180
            DigitalInputs.udDICDelay.Maximum = 180
            DigitalInputs.udDIDDelay.Maximum = 180
            DigitalInputs.udDIEDelay.Maximum = 180
            DigitalInputs.udDI2FDelay.Maximum = 180
            DigitalInputs.udDI2GDelay.Maximum = 180
            DigitalInputs.udDI2HDelay.Maximum = 180
            DigitalInputs.udDI2IDelay.Maximum = 180
            'FSK
            SetDigitalInputSources(DigitalInputSources_GC2111_R2)
            ' Runs after SetDigitalInputSources, so polarity, action (from the Warning7 list) and
            ' activation are applied to inputs whose sources are already set.
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning7)
            SetDigitalInputActivation()

            ' Default names for the nine basic inputs run in letter order from A to I. The
            ' analog-as-digital inputs below continue the lettering from J.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            DigitalInputs.tbDI2FName.Text = "Auxiliary Input F"
            DigitalInputs.tbDI2GName.Text = "Auxiliary Input G"
            DigitalInputs.tbDI2HName.Text = "Auxiliary Input H"
            DigitalInputs.tbDI2IName.Text = "Auxiliary Input I"
            'Input Sensor Calibration*******************************************
            InputSensorCalib.udLOPResistiveDIDelay.Maximum = 180
            ' The analog inputs used as digital inputs get the same 180 delay cap as the basic
            ' inputs.
            InputSensorCalib.udEngineTempDIDelay.Maximum = 180
            InputSensorCalib.udDIHDelay.Maximum = 180
            InputSensorCalib.udDIMDelay.Maximum = 180
            InputSensorCalib.udDINDelay.Maximum = 180
            InputSensorCalib.udS4DigitalInputDelay.Maximum = 180

            ' The same R2 source list is used for the analog-as-digital inputs, so both groups
            ' offer the same choices.
            SetAnalogAsDigitalInputSources(DigitalInputSources_GC2111_R2)
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning7)
            SetAnalogInputAsDigitalActivation()
            '******************************GC-2110 GC 2111 specific changes starts here*************************

            InputSensorCalib.tbDIFName.Text = "Auxiliary Input J"
            ' The letters do not follow the control order: engine temperature gets L and DIH gets
            ' K.
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input L"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input K"
            InputSensorCalib.tbDIMName.Text = "Auxiliary Input M"
            InputSensorCalib.tbDINName.Text = "Auxiliary Input N"
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input O" 'End
            'Air Flow Sensor As DI
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "Auxiliary Input P"
            'Shelter Sensor Alarm*************************************************
            InputSensorCalib.tbS2AuxName.Text = "S2 Sensor"
            'Rad Mon
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)

            ' Both pages are removed and inserted again to fix their order: LOP first and engine
            ' temperature third. Index 2 counts the LOP page that was just inserted at 0.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpEngTempInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(2, InputSensorCalib.tpEngTempInput)

            '*************************************************************************
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 1"
            ' Panel headers match the tab titles set below, so each input shows the same name in
            ' both places.
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Analog Input 3"

            InputSensorCalib.tpLOPInput.Text = "Analog Input 1"
            InputSensorCalib.tpEngTempInput.Text = "Analog Input 3"

            ' Selects the LOP tab so it is the page shown first after the reorder.
            InputSensorCalib.tcInputAna.SelectedTab = InputSensorCalib.tpLOPInput

            '*************************************************************************


            'Input Anlaog*******************************************************

            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection18)
            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection19)
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection20)
            SetDropDownProperties(InputSensorCalib.cbS1SensorSelection, Sensor_Selection29)
            SetDropDownProperties(InputSensorCalib.cbS2SensorSelection, Sensor_Selection16)
            SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection27)
            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection28)
            SetDropDownProperties(InputSensorCalib.cbTempAction, Warning1)
            SetDropDownProperties(InputSensorCalib.cbS2Action, Warning2)

            ' Items are removed from the highest index down, so each index still points to its
            ' original entry. For example, a five-item list (0–4) loses items 4, 3 and 2 and keeps
            ' the original 0 and 1. The list needs at least five items, or RemoveAt throws.
            InputSensorCalib.cbLOPCurrSelectn.Items.RemoveAt(4)  ' GC-2110
            InputSensorCalib.cbLOPCurrSelectn.Items.RemoveAt(3)
            InputSensorCalib.cbLOPCurrSelectn.Items.RemoveAt(2)
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Warning"
            '************************************************************************ R5
            InputSensorCalib.cbS4SensorSelection.Items.RemoveAt(3)
            ' The same descending order is used here, removing the original items 3 and 2; the
            ' list needs at least four items.
            InputSensorCalib.cbS4SensorSelection.Items.RemoveAt(2)

            ' These defaults must lie inside each control's Minimum and Maximum. A value outside
            ' that range throws, and the method then returns False.
            InputSensorCalib.udFuelShutThresh.Value = 10
            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Warning"
            InputSensorCalib.lbFuelWarThresh.Text = "Warning Threshold"
            InputSensorCalib.udFuelNotThresh.Value = 12
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            InputSensorCalib.udFuelTheftTh.Value = 50
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.chFuelCktOpenAlarm.Enabled = False
            ' Moves the tank capacity subpanel to a fixed position and brings it to the front so
            ' it draws over any panel it overlaps.
            InputSensorCalib.subpFuelTankCap.Location = New Point(384, 64)
            InputSensorCalib.subpFuelTankCap.BringToFront()
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.udFuelCap.Value = 100
            InputSensorCalib.subpFuelConsumption.Visible = True
            InputSensorCalib.pFuelInLtrs.Visible = False

            ' Selecting by text depends on the list holding exactly "Shutdown".
            InputSensorCalib.cbLowAction.SelectedItem = "Shutdown"
            InputSensorCalib.udLowThres.Value = 2
            InputSensorCalib.chOilAlarm.Checked = True
            InputSensorCalib.udTempThres.Value = 110
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Checked = True
            InputSensorCalib.cbRadAction.SelectedItem = "Shutdown"
            '******************************GC-2110 GC 2111 specific changes ends here*************************
            InputSensorCalib.cbS1Action.SelectedIndex = 0
            InputSensorCalib.cbS1ThresholdType.SelectedIndex = 0

            InputSensorCalib.pS1ShelterCktFaultNot.Visible = True
            InputSensorCalib.lbl1ShelterCktFaultAction.Text = "Circuit Fault Notification"
            InputSensorCalib.cbS2ThresholdType.SelectedIndex = 0
            ' The basic S2 panel is shown and brought forward. Its circuit fault option is offered
            ' as a checkbox, and the action drop-down is hidden.
            InputSensorCalib.pS2Basic.Visible = True
            InputSensorCalib.pS2Basic.BringToFront()
            InputSensorCalib.lblS2CircuitFaultAction.Text = "Circuit Fault Warning"
            InputSensorCalib.cbS2CircuitFaultAction.Visible = False
            InputSensorCalib.chS2CktAlarm.Visible = True

            '*******************************************************************************
            frmOutputs.pOutputs.Height = 357
            ' Fills the outputs from the R2 output source copy after the panel height is set.
            SetOutputs(DigitalOutputSources_GC2111_R2)
            ' For Shelter Alarm
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            'Shelter Timer
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            ' After the two timer tabs are removed, the crank and audible timer panels are moved
            ' and the panel heights changed to close the gaps.
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.pAudTim.Location = New Point(0, 60)
            frmTimers.pMonitoring.Height = 471
            frmTimers.pGenRestOfBasic.Height = 254
            'Shelter Timer
            frmTimers.udTransTime.Minimum = (1)
            ' The track bar minimum is raised with the up-down minimum so the two paired controls
            ' keep the same range.
            frmTimers.trTransTime.Minimum = 1
            'GC2110 R2
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            '************************************************************************************************
            SetTimerCranking()
            SetTimerGeneral()
            '************************************************************************************************
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            ' Three tabs are removed and two are added back at the end. Generator config is
            ' dropped, and earth current then load monitoring move to the last places, in that
            ' order.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenLoadMon)

            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpGenLoadMon)

            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()
            ' Current and load monitoring use the Warning2 action list, and fan current monitoring
            ' uses Warning7.
            SetGeneratorCurrentMon(Warning2, CT_Location)
            SetGeneratorLoadMon(Warning2, Warning2)
            SetGenrFanCurrMon(Warning7, Warning7)

            frmGenerator.pCurrMon.Height = 223
            frmGenerator.pLoadMon.Height = 312
            frmGenerator.pCTLocation.Location = New Point(0, 182)

            'Alternator*******************************************************
            frmGenerator.pAltConfig.Height = 374
            SetDropDownProperties(frmGenerator.cbACSys, AC_System_1_2)   'GC2110
            SetDropDownProperties(frmGenerator.cbDGPhaseRotAct, Warning2)
            '**************************************
            frmGenerator.udCTPri.Value = 200
            frmGenerator.udFLRate.Value = 100
            frmGenerator.udOCTh.Value = 120
            frmGenerator.udOCDelay.Value = 5
            frmGenerator.cbOCAction.SelectedItem = "None"
            frmGenerator.udOCTh.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True

            frmGenerator.lbCTLoc.Visible = False
            frmGenerator.cbCTLoc.Visible = False
            frmGenerator.cbCTLocation.SelectedItem = "On Alt Output Cable"
            frmGenerator.pEngCTcorrectn.Visible = False

            SetDropDownProperties(frmGenerator.cbOCAction, Warning2)

            frmGenerator.udGenRate.Value = 10
            ' The value 10 is assigned before the maximum is raised, so it must already fit the
            ' earlier range. The track bar maximum is raised together with the up-down maximum.
            frmGenerator.udGenRate.Maximum = 800
            frmGenerator.trGenRate.Maximum = 800
            frmGenerator.udLoadMonTh.Value = 110

            frmGenerator.udOLDelay.Value = 30
            '***************************************************************GC2110 changes
            SetDropDownProperties(frmGenerator.cbOLAction, Warning2)
            SetDropDownProperties(frmGenerator.cbLoadUnbalAction1, Warning2)
            SetDropDownProperties(frmGenerator.cbECMCurrActn, Warning1)
            '**************************************************************
            '************************GC-2111 R2 *************************************
            '************************************************************//GC-2111 R2
            frmGenerator.pEarthCurrMon.Visible = False
            frmGenerator.pFanCurrentMon.Visible = True
            frmGenerator.tpEarthCurrMon.Text = "Fan Current Monitoring"
            '*****************************************************************

            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            SetDropDownProperties(frmMains.cbMainsSys11, AC_System_1_2)

            frmMains.cbMainsPhaseRotAct.SelectedItem = "None"
            frmMains.chMainsMonEn.Checked = True

            ' GC2110 Under Over Speed Layout Changes

            frmEngine.pUnderOverSpeed.Location = New Point(0, 91)
            frmEngine.pSpeedMon.Height = 303
            ' These speed-sense controls are disabled, so the speed-sense choice made further down
            ' cannot be changed by the user.
            frmEngine.lblWpointFreq.Enabled = False
            frmEngine.cbEngineSpeed.Enabled = False
            frmEngine.udTeeth.Enabled = False
            frmEngine.trTeeth.Enabled = False
            frmEngine.udWpointFreq.Enabled = False

            '**********************************************************
            SetDropDownProperties(frmEngine.cbLowBatAction, Warning7)
            SetDropDownProperties(frmEngine.cbHighBatAction, Warning7)
            SetDropDownProperties(frmEngine.cbCAAction, Warning7)

            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbBattCharg.Checked = False
            frmEngine.udWpointFreq.Minimum = 0
            ' The W-point frequency up-down and its track bar share the range 0–500.
            frmEngine.udWpointFreq.Maximum = (500)
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = (500)

            '@Engine - GC2110 R2_Added the  panels inside Engine
            frmEngine.pPreheat.Height = 232
            '***************************************************************GC-2110 R2 Changes
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            ' This height replaces the 303 set earlier; the last assignment is the one kept.
            frmEngine.pSpeedMon.Height = 331
            SetDropDownProperties(frmEngine.cbEngineSpeed, Engine_Speed_Sense1_2)
            'GC2110 only Default Change 099
            frmEngine.cbEngineSpeed.SelectedIndex = 1
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' The under-speed action drop-down is hidden and the under-speed shutdown checkbox is
            ' shown instead. The enabled states set below do not change what the user can see.
            frmEngine.lblUnderSpdAction.Visible = False
            frmEngine.cbUnderSpdAction.Visible = False
            'GC2110
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Enabled = True
            ' This overrides the 232 set earlier, so the preheat panel ends up 162 high.
            frmEngine.pPreheat.Height = 162

            SetMaintenance()

            ' Reached only when no step above threw.
            InitilizeControlsGC_2111_R2 = True

        Catch ex As Exception
            ' The exception is discarded, so the caller learns only that setup failed, not which
            ' step caused it.
            InitilizeControlsGC_2111_R2 = False
        End Try
    End Function

End Module
