' Adapts the shared configuration forms to the GC811 R1 model. It removes tab pages and panels
' this model does not use, resizes and moves the panels that remain, and renames the inputs and
' sensor tabs. It also fills drop-downs through the shared routines in M_Initilization_Controls,
' passing lists such as the two arrays declared here. A single function does the work form by
' form, and several later steps rely on values set just before them, such as sizes, selections and
' list contents. The function returns True only if every step completes; otherwise it returns
' False.
Partial Module M_GC811__R1
    ''' <summary>
    ''' These two entries are the only source choices offered to the GC811 R1. The same array feeds
    ''' both the plain digital inputs and the analog inputs that can act as digital inputs.
    ''' </summary>
    Friend DigitalInputSources_GC811_R1() As String = {"Not Used", "User Configured"}
    ''' <summary>
    ''' Holds a single entry, so every digital output on this model can only be set to "Disable"
    ''' when the array is handed to SetOutputs.
    ''' </summary>
    Public DigitalOutputSources_GC811_R1() As String = {"Disable"}
#Region "Initilization of Controls"
    ''' <summary>
    ''' No return type is declared, so the Boolean result comes back as Object. Any exception thrown
    ''' along the way jumps straight to the Catch and returns False. Steps that ran before the
    ''' failure stay applied, and the ones after it never run, so the forms can be left half
    ''' configured.
    ''' </summary>
    Public Function InitilizeControlsGC811_R1()
        Try

            '*************** frmMain *****************

            frmMain.lbMain.Controls.Clear()
            ' Clearing lbMain and then showing lblStart leaves the main list empty, with only the
            ' start label visible until a profile is loaded.
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = True
            frmMain.SetDateAndTimeToolStripMenuItem.Visible = True
            ' These pages are removed from the module tab control rather than hidden, so this
            ' model's user never sees them.
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpNightModeRestrict)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            ' Fixed pixel positions that close the gap left by the hidden language panel and the
            ' removed tabs. The heights of pGeneral, pModGen and pModGenlampnDeep below are tuned
            ' to match these positions.
            frmModule.pAutoClrWar.Location = New Point(0, 63)
            frmModule.pEngSerNum.Location = New Point(0, 94)
            frmModule.tbEngineSerNum.Clear()
            ' The engine serial number box starts from this fixed default text instead of staying
            ' empty.
            frmModule.tbEngineSerNum.Text = "blank.id"

            frmModule.pLanguage.Hide()

            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.pGeneral.Height = 259
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            ' Shared setup routines, each given the GC811-specific choice list for its drop-down.
            M_Initilization_Controls.SetModuleGeneral(Power_On_Modes_1_2)
            M_Initilization_Controls.SetModuleDisp()
            M_Initilization_Controls.SetModuleComm(Communication_Mode)
            '***************** DigitalInputs *****************
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)
            ' The sources are loaded first, and the polarity, action and activation lists follow.
            ' Every action drop-down gets the same Warning5 list.
            M_Initilization_Controls.SetDigitalInputSources(DigitalInputSources_GC811_R1)
            M_Initilization_Controls.SetAnalogAsDigitalInputSources(DigitalInputSources_GC811_R1)
            M_Initilization_Controls.SetDigitalInputPolarities()
            M_Initilization_Controls.SetDigitalInputAction(Warning5)
            M_Initilization_Controls.SetDigitalInputActivation()

            ' Default names for the five pure digital inputs A to E.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"


            ' The analog-as-digital inputs get the same polarity, action and activation setup as
            ' the plain digital inputs above. This keeps both kinds of input consistent.
            M_Initilization_Controls.SetAnalogInputAsDigitalPolarities()
            M_Initilization_Controls.SetAnalogInputAsDigitalAction(Warning5)
            M_Initilization_Controls.SetAnalogInputAsDigitalActivation()

            '***************** InputSensorCalib *****************
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)

            ' Removing tpLOPInput and inserting it again at index 0 moves the LOP sensor tab to
            ' the front of the analog input tabs.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)

            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"

            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input I"

            InputSensorCalib.tpS4Sensor.Text = "Coolant Temperature"
            InputSensorCalib.lblS4SensorPanelName.Text = "Coolant Temperature / Dig Input I"

            InputSensorCalib.tpLOPInput.Text = "LOP Sensor"
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "LOP Sensor / Dig Input F"
            InputSensorCalib.tpEngTempInput.Text = "Eng Temp Sensor"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Engine Temp Sensor / Dig Input G"
            InputSensorCalib.tpFuelLvlInput.Text = "Fuel Lvl Sensor"
            InputSensorCalib.lblFLSSensorPanelHeader.Text = "Fuel Level Sensor / Dig Input H"


            ' Each sensor block below follows the same pattern: fill the source list, clear the
            ' shutdown and warning checkboxes, then fill the circuit fault action list with
            ' Warning5.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False

            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)


            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            ' The checkbox for circuit fault alarms is hidden and the action drop-down is shown in
            ' its place. The label is renamed to "Circuit Fault Action" to match.
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"


            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False

            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)

            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"

            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection6)
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False

            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)

            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = False

            ' Fills the fuel sensor reference list. The reference panel is made visible just
            ' below.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)

            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            ' Fuel tank capacity is shown and the fuel consumption subpanel is hidden.
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False

            '******* S4 Sensor *******
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection33)

            M_Initilization_Controls.SetAnalogSensor4Properties()
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False

            ' The threshold type list is filled even though the drop-down and Label143 are
            ' disabled and hidden just below. Any code that reads cbS4ThresholdType still finds
            ' its items there.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
            InputSensorCalib.cbS4ThresholdType.Enabled = False
            InputSensorCalib.Label143.Enabled = False
            InputSensorCalib.cbS4ThresholdType.Visible = False
            InputSensorCalib.Label143.Visible = False

            ' Default coolant temperature table values are loaded only after the S4 selection and
            ' threshold lists are in place.
            InputSensorCalib.LoadDefaultTableCellValuesForS4CoolantTemp()

            ' Every output gets the one-entry "Disable" list.
            M_Initilization_Controls.SetOutputs(DigitalOutputSources_GC811_R1)

            '***************** frmTimers *****************

            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.pEcoGenTimers.Visible = False

            frmTimers.pModuleTimers.Visible = True
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True

            ' The 2x crank panel is placed at Y = 123 inside pCranking, which is then enlarged to
            ' 195 so the panel fits.
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True

            frmTimers.pCranking.Height = 195

            ' Each numeric up-down and its paired track bar get the same maximum of 300, so the
            ' two controls agree on the range.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udAutoStartDelay.Maximum = 300
            frmTimers.trAutoStartDelay.Maximum = 300

            M_Initilization_Controls.SetTimerCranking()

            '***************** frmTimers - Gen *****************
            M_Initilization_Controls.SetTimerGeneral()
            M_Initilization_Controls.SetTimerEGGeneral1()
            frmTimers.tpTimerGen.Text = "Start/Stop"
            frmTimers.lbMonitoring.Text = "Start/Stop"
            frmTimers.pNoLoadTransfer.Visible = False


            frmTimers.pAudTim.Location = New Point(0, 60)

            frmTimers.pGenRestOfBasic.Height = 254

            ' Setting the minimum of both transfer time controls to 1 rules out a zero transfer
            ' time.
            frmTimers.udTransTime.Minimum = 1
            frmTimers.trTransTime.Minimum = 1
            ' On this model the fifth module timer is relabelled as the radiator fan start delay.
            ' Its tooltip and unit are set to match.
            frmTimers.lbl5ModuleTimers.Text = "Radiator Fan Control"
            frmTimers.ttTimer.SetToolTip(frmTimers.lbl5ModuleTimers, "Time duration after which the radiator fan will start.")
            frmTimers.lbl5ModuleTimersUnit.Text = "sec"
            frmTimers.pMonitoring.Height = 346

            ' The height is set to 346 before centring, because the centring uses the panel's
            ' current height. Example: with a 600 × 400 tab page the centre is (300, 200), so the
            ' panel's top lands at 200 − 346/2 = 27. Under implicit conversion, a division giving
            ' x.5 becomes a whole-number pixel value.
            center_point = New Point(frmTimers.tpTimerGen.Width / 2, frmTimers.tpTimerGen.Height / 2)
            frmTimers.pMonitoring.Location = New Point(center_point.X - frmTimers.pMonitoring.Width / 2, center_point.Y - frmTimers.pMonitoring.Height / 2)

            '***************** frmGenerator *****************

            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            frmGenerator.pEngCTcorrectn.Visible = False

            '***************** Generator2 *****************

            frmGenerator.cbLoadUnbalAction.Enabled = True
            frmGenerator.cbLoadUnbalAction.Visible = True
            frmGenerator.udOCTh.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True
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

            ' The controls for this rate setting stay disabled on this model.
            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False

            ' Pixel layout for the alternator, current monitoring and load monitoring panels. It
            ' matches the controls enabled above.
            frmGenerator.pCTLocation.Location = New Point(0, 182)
            frmGenerator.pAltConfig.Height = 335
            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCM.Height = 139
            frmGenerator.pCurrMon.Height = 224
            frmGenerator.pLoadMon.Height = 374

            frmGenerator.lbLoadUnbalAction.Visible = True
            frmGenerator.lbLoadUnbalTh.Visible = True
            frmGenerator.lbLoadUnbalDelay.Visible = True
            frmGenerator.lbLoadUnbalThUnit.Visible = True
            frmGenerator.lbLoadUnbalDelayUnit.Visible = True

            ' Generator setup passes Warning5 for every action list, along with this model's pole
            ' count, AC system and CT location lists.
            M_Initilization_Controls.SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)
            M_Initilization_Controls.SetGeneratorVoltageMonitoring()
            M_Initilization_Controls.SetGeneratorFrequencyMonitoring()
            M_Initilization_Controls.SetGeneratorCurrentMon(Warning5, CT_Location)
            M_Initilization_Controls.SetGeneratorLoadMon(Warning5, Warning5)
            M_Initilization_Controls.SetGenrEarthCurrMon(Warning5)
            '***************** frmMains *****************

            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)


            M_Initilization_Controls.SetMainsConfig11Config(AC_System_1_2, Warning4)
            M_Initilization_Controls.SetMainsVoltageMonitoring()
            M_Initilization_Controls.SetMainsFrequencyMonitoring()

            '***************** frmEngine *****************
            frmEngine.udTeeth.Enabled = True

            frmEngine.cbBattCharg.Checked = False
            frmEngine.cbEngineSpeed.Enabled = True

            ' The overspeed and under/overspeed panels are moved up, and the speed monitoring
            ' panel height is tuned to match.
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pUnderOverSpeed.Location = New Point(3, 148)

            frmEngine.pSpeedMon.Height = 361

            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True

            ' Both speed actions are preselected as "Shutdown". The under-speed drop-down is
            ' enabled but hidden. The over-speed drop-down and its label are disabled, so the
            ' choice cannot be changed there.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True

            frmEngine.pPreheat.Height = 162

            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            ' The numeric and track bar controls for the speed setting both get the same 0 to 500
            ' range.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            ' Engine setup uses Warning5 for both battery monitor actions and for the charging
            ' alternator action.
            M_Initilization_Controls.SetEngCrankDisconnect()
            M_Initilization_Controls.SetEngSpeedMon(Engine_Speed_Sense)
            M_Initilization_Controls.SetEngBattMon(Warning5, Warning5)
            M_Initilization_Controls.SetEngChrgAlt(Warning5)
            M_Initilization_Controls.SetEngPreheat()

            '***************** frmMaintenance *****************

            M_Initilization_Controls.SetMaintenance()

            ' pMaintenance is shown in place of pMaintenance12.
            frmMaintenance.pMaintenance12.Visible = False
            frmMaintenance.pMaintenance.Visible = True

            '***************** frmGovernor *****************

            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)

            ' The actuator direction is set to "Anti clockwise" on both cbActDir and cbActDir1.
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"

            frmGovernor.lblEcoVarSpeed.Visible = False
            frmGovernor.chEcoVarSpeed.Visible = False
            frmGovernor.lblStepUpRate.Visible = False
            frmGovernor.udStepUpRate.Visible = False
            frmGovernor.lblStepUpRateUnit.Visible = False
            frmGovernor.trStepUpRate.Visible = False
            frmGovernor.udStepDownRate.Visible = False
            frmGovernor.lblStepDownRate.Visible = False
            frmGovernor.lblStepDownRateUnit.Visible = False
            frmGovernor.trStepDownRate.Visible = False
            frmGovernor.lblEcoSetSpeed.Visible = False
            frmGovernor.udEcoSetSpeed.Visible = False
            frmGovernor.lblEcoSetSpeedUnit.Visible = False
            frmGovernor.trEcoSetSpeed.Visible = False
            frmGovernor.lbSetSpeedSel.Visible = False
            frmGovernor.cbSetSpeedSel.Visible = False

            frmGovernor.udDroop.Enabled = False
            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            frmGovernor.pGenGains.Height = 393
            frmGovernor.pEngStrtStrtgy.Height = 260
            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 93)
            frmGovernor.pGen1.Visible = True
            ' pGen1 is shown in place of pGeneral, with its gain and start strategy panels resized
            ' and moved to fit.
            frmGovernor.pGeneral.Visible = False
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"

            ' The governor mode list is rebuilt from Gov_Modes_1_2, and its first entry is
            ' selected. An empty list makes Items(0) throw, which ends the function with False.
            frmGovernor.cbGovMode.Items.Clear()
            frmGovernor.cbGovMode.Items.AddRange(Gov_Modes_1_2)
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)
            M_Initilization_Controls.SetGovernorGenEgov(Set_Point_Selection12)
            M_Initilization_Controls.SetGovernorEngEgov()

            ' Selects the second entry, so this drop-down must already hold at least two items.
            ' With fewer, an out-of-range exception makes the function return False.
            frmGovernor.cbGovActApp.SelectedIndex = 1

            Return (True)
        Catch ex As Exception
            Return (False)
        End Try
    End Function
#End Region
End Module
