' Configures the shared configuration forms for the GC1213_R1 product by hiding or removing tab
' pages and controls, renaming inputs, moving and resizing panels, and setting numeric limits.
' Drop-down contents come from shared Set* helpers, fed with lists from myDefinitions or with the
' module-level source arrays declared here. InitilizeControlsGC1213_R1 runs every step inside a
' single Try block. The first exception skips all remaining steps and makes the function return
' False. Controls changed before the failure keep their new state, and True comes back only when
' every step has run.
Partial Module M_GC1213_R1

    ''' <summary>
    ''' Besides its name, the value 10 is used as the lower limit of the stop fail track bar, both
    ''' under-frequency shutdown controls and both preheat temperature controls.
    ''' </summary>
    Private Const NumberOfAuxiliaryStings As Integer = 10
#Region "Initilisation"

    'Initialize digital input sources specific to this product
    Friend DigitalInputSources_GC1213_R1() As String = {"Not Used", "User Configured"}

    'Initialize digital output sources specific to this product
    Public DigitalOutputSources_GC1213_R1() As String = {"Disable"}

    ''' <summary>
    ''' Declared without a return type, so the Boolean result is returned as Object. It reports
    ''' whether the whole setup sequence finished without an exception.
    ''' </summary>
    Function InitilizeControlsGC1213_R1()

        Try

            ' Runs before any form is touched, ahead of all the per-form steps that follow.
            SetProductFunctionNames()

            'Main page

            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()

            'frmMain
            frmMain.tsUpdateFacProfiles.Visible = False
            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.SetDateAndTimeToolStripMenuItem.Visible = True

            'frmModule
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpNightModeRestrict)
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            ' Moves the engine serial number panel to the top of the general area. The general
            ' panel is placed directly below it at y = 83, which is 20 pixels lower.
            frmModule.pEngSerNum.Location = New Point(0, 63)
            frmModule.tbEngineSerNum.Clear()
            ' Seeds the serial number and the three phone fields with fixed defaults, so each new
            ' configuration starts from the same values.
            frmModule.tbEngineSerNum.Text = "blank.id"
            frmModule.mtServerPh.Text = "0000000000"
            frmModule.mtDealerPh.Text = "0000000000"
            frmModule.mtOwnerPh.Text = "0000000000"
            frmModule.pLanguage.Hide()
            ' These heights shrink the general panels to fit the layout left after the language
            ' panel is hidden.
            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.pGeneral.Height = 220
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True

            'Basic Mode
            SetModuleGeneral(myDefinitions.Start_Mode)
            SetModuleDisp()
            SetModuleComm(myDefinitions.Communication_Mode)
            ' Added after SetModuleComm has run, so "GSM" sits after any entries that call placed
            ' in the list.
            frmModule.cbCommMode.Items.Add("GSM")

            'frmInput
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            'Digital Inputs
            SetDigitalInputSources(DigitalInputSources_GC1213_R1)
            SetAnalogAsDigitalInputSources(DigitalInputSources_GC1213_R1)
            SetDigitalInputPolarities()
            SetDigitalInputAction(myDefinitions.Warning5)
            SetDigitalInputActivation()
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(myDefinitions.Warning5)
            SetAnalogInputAsDigitalActivation()

            'Input Calib
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)

            ' Names the three analog-as-digital inputs F, G and H to continue the A to E naming
            ' used on the digital input form.
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"

            InputSensorCalib.tpLOPInput.Text = "LOP Sensor"
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "LOP Sensor / Dig Input F"

            InputSensorCalib.tpEngTempInput.Text = "Engine Temp Sensor"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Engine Temp Sensor / Dig Input G"

            InputSensorCalib.tpFuelLvlInput.Text = "Fuel Lvl Sensor"
            InputSensorCalib.lblFLSSensorPanelHeader.Text = "Fuel Level Sensor / Dig Input H"


            'Engine Temp Sensor config
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, myDefinitions.Sensor_Selection5)
            InputSensorCalib.pHwtShtWar.Visible = False
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = True
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = False
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"
            ' Setting SelectedIndex to 0 needs the combo box to already hold at least one item. An
            ' empty list throws here, which ends the setup and returns False.
            InputSensorCalib.cbTempAction.SelectedIndex = 0
            ' Engine temperature threshold limited to 10 through 250.
            InputSensorCalib.udTempThres.Minimum = 10
            InputSensorCalib.udTempThres.Maximum = 250

            'LOP Sensor config
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, myDefinitions.Sensor_Selection4)
            InputSensorCalib.chOilAlarm.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.pLOPShtWar.SendToBack()
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = False
            InputSensorCalib.pLOPShtWar.Enabled = False
            ' The short warning panel is disabled, sent behind the other controls and moved to a
            ' fixed spot, so it stays on the form but cannot be used.
            InputSensorCalib.pLOPShtWar.Location = New System.Drawing.Point(620, 144)
            InputSensorCalib.cbLowAction.SelectedIndex = 0

            'Fuel Level Sensor config
            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, myDefinitions.Sensor_Selection6)
            InputSensorCalib.chFlsShutdownEnable.Checked = True
            InputSensorCalib.chFlsWarningEnable.Checked = True
            SetDropDownProperties(InputSensorCalib.cbFuelAction, myDefinitions.Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            SetDropDownProperties(InputSensorCalib.cbFlsReference, myDefinitions.Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = False
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            InputSensorCalib.lblFuelCktOpenAlarm.Visible = False
            InputSensorCalib.cbFuelAction.Visible = False
            ' Fuel tank capacity capped at 500.
            InputSensorCalib.udFuelCap.Maximum = 500

            InputSensorCalib.cbRadAction.SelectedIndex = 0

            'Define Output Sources
            SetOutputs(DigitalOutputSources_GC1213_R1)

            'Timers
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)

            'Cranking Timers
            SetTimerCranking()
            ' Hides the panel only after SetTimerCranking has run, so whatever that call sets on
            ' it does not overrule the hidden state.
            frmTimers.p2xCrank.Visible = False

            'General Timers
            SetTimerGeneral()
            ' Enlarged monitoring panel to fit the relabelled stop hold and stop fail controls
            ' below.
            frmTimers.pMonitoring.Height = 440
            frmTimers.lbFailStop.Text = "Stop Hold Delay"
            'If the hold time in Sec sets to 0 and start is removed, the genset keeps cranked until the set hold time is elapsed even after the engine stops
            frmTimers.ttTimer.SetToolTip(frmTimers.lbFailStop, "Additional time duration for which the engine stop action continues when the engine is detected as stopped.")
            ' The up-down and track bar for stop hold delay share the range 0 to 120, so either
            ' control can show any value the other holds.
            frmTimers.udFailStop.Minimum = 0
            frmTimers.udFailStop.Maximum = 120
            frmTimers.trFailStop.Minimum = 0
            frmTimers.trFailStop.Maximum = 120

            'If the fail stop time sets to 10Sec and Ch5 of engine goes off after 20Sec then the alarm will be issued after 10Sec
            frmTimers.lbStopSol.Text = "Stop Fail Alarm Delay"
            frmTimers.ttTimer.SetToolTip(frmTimers.lbStopSol, "Time duration for which engine executes stop action..")
            frmTimers.udStopSol.Minimum = 10
            frmTimers.udStopSol.Maximum = 120
            ' The constant gives 10 here, which matches the up-down minimum set two lines above.
            frmTimers.trStopSol.Minimum = NumberOfAuxiliaryStings
            frmTimers.trStopSol.Maximum = 120

            'Generator
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            'Gen Conf
            SetGeneratorAlternatorConfig(myDefinitions.No_Of_Poles, myDefinitions.AC_System, myDefinitions.Warning1)
            frmGenerator.pAltConfig.Height = 235

            'Gen Voltage Mon
            SetMinMaxValues(frmGenerator.udLoadVolt, 90, 450)
            SetMinMaxValues(frmGenerator.trLoadVolt, 90, 450)
            SetMinMaxValues(frmGenerator.udLoadFreq, 40, 65)
            SetMinMaxValues(frmGenerator.trLoadFreq, 40, 65)

            SetGeneratorVoltageMonitoring()

            'Gen Under voltage thresholds
            SetMinMaxValues(frmGenerator.udUVShutTh, 0, 395)
            SetMinMaxValues(frmGenerator.trUVShutTh, 0, 395)
            SetMinMaxValues(frmGenerator.udUVWarTh, 5, 400)
            SetMinMaxValues(frmGenerator.trUVWarTh, 5, 400)

            'Gen Over voltage thresholds
            SetMinMaxValues(frmGenerator.udOVShutTh, 105, 800)
            SetMinMaxValues(frmGenerator.trOVShutTh, 105, 800)
            SetMinMaxValues(frmGenerator.udOVWarTh, 100, 795)
            SetMinMaxValues(frmGenerator.trOVWarTh, 100, 795)

            ' The scale is set to 1 and the four frequency threshold up-downs are set to whole
            ' numbers before any frequency range is applied and before
            ' SetGeneratorFrequencyMonitoring runs.
            frmGenerator.generatorFrequencyScale = 1

            frmGenerator.udUFShutTh.DecimalPlaces = 0
            frmGenerator.udUFWarTh.DecimalPlaces = 0

            frmGenerator.udOFShutTh.DecimalPlaces = 0
            frmGenerator.udOFWarTh.DecimalPlaces = 0

            'Gen Under frequency thresholds
            SetMinMaxValues(frmGenerator.udUFShutTh, NumberOfAuxiliaryStings, 59)
            SetMinMaxValues(frmGenerator.trUFShutTh, NumberOfAuxiliaryStings, 59)
            SetMinMaxValues(frmGenerator.udUFWarTh, 11, 60)
            SetMinMaxValues(frmGenerator.trUFWarTh, 11, 60)

            'Gen Over frequency thresholds
            SetMinMaxValues(frmGenerator.udOFShutTh, 26, 75)
            SetMinMaxValues(frmGenerator.trOFShutTh, 26, 75)
            SetMinMaxValues(frmGenerator.udOFWarTh, 25, 74)
            SetMinMaxValues(frmGenerator.trOFWarTh, 25, 74)

            SetGeneratorFrequencyMonitoring()

            'Gen Curr mon
            frmGenerator.pEngCTcorrectn.Visible = False

            SetGeneratorCurrentMon(myDefinitions.Warning2, myDefinitions.CT_Location)
            SetDropDownProperties(frmGenerator.cbLoadUnbalAction, myDefinitions.Warning2)
            frmGenerator.pCM.Visible = True
            frmGenerator.pCM.Location = New Point(0, 112)
            frmGenerator.pCurrMon.Height = 317
            ' Hides CT location even though its list was passed to SetGeneratorCurrentMon, so the
            ' user cannot change it on this product.
            frmGenerator.pCTLocation.Visible = False
            frmGenerator.udLoadUnbalTh.Visible = True
            frmGenerator.udLoadUnbalDelay.Visible = True
            frmGenerator.trLoadUnbalTh.Visible = True
            frmGenerator.trLoadUnbalDelay.Visible = True

            ' Enables the load and overload controls explicitly so that none of them are left
            ' disabled after the helpers above have run.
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

            SetMinMaxValues(frmGenerator.udOCTh, 50, 130)
            SetMinMaxValues(frmGenerator.trOCTh, 50, 130)

            ' Unbalance threshold is limited to 5 through 200 and its delay to 1 through 600.
            SetMinMaxValues(frmGenerator.udLoadUnbalTh, 5, 200)
            SetMinMaxValues(frmGenerator.trLoadUnbalTh, 5, 200)
            SetMinMaxValues(frmGenerator.udLoadUnbalDelay, 1, 600)
            SetMinMaxValues(frmGenerator.trLoadUnbalDelay, 1, 600)

            'Gen Load mon
            SetGeneratorLoadMon(myDefinitions.Warning1, myDefinitions.Warning1)
            frmGenerator.pLoadMon.Height = 200

            'Gen over current thresholds and rated current
            SetMinMaxValues(frmGenerator.udGenRate, 0, 800)
            SetMinMaxValues(frmGenerator.trGenRate, 0, 800)
            SetMinMaxValues(frmGenerator.udLoadMonTh, 50, 130)
            SetMinMaxValues(frmGenerator.trLoadMonTh, 50, 130)

            'Mains
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)

            'Main Config
            SetMainsConfig11Config(myDefinitions.AC_System, myDefinitions.Warning4)

            'Mains voltage monitoring
            SetMainsVoltageMonitoring()

            'UV thresholds
            SetMinMaxValues(frmMains.udUVTrip, 0, 398)
            SetMinMaxValues(frmMains.trUVTrip, 0, 398)
            SetMinMaxValues(frmMains.udUVReturn, 2, 400)
            SetMinMaxValues(frmMains.trUVReturn, 2, 400)

            'OV thresholds
            SetMinMaxValues(frmMains.udOVReturn, 100, 798)
            SetMinMaxValues(frmMains.trOVReturn, 100, 798)
            SetMinMaxValues(frmMains.udOVTrip, 102, 800)
            SetMinMaxValues(frmMains.trOVTrip, 102, 800)

            ' As with the generator, the mains frequency scale is set to 1 and its up-downs to
            ' whole numbers before the frequency ranges are applied and
            ' SetMainsFrequencyMonitoring runs.
            frmMains.mainsFrequencyScale = 1

            frmMains.udUFTrip.DecimalPlaces = 0
            frmMains.udUFReturn.DecimalPlaces = 0

            frmMains.udOFReturn.DecimalPlaces = 0
            frmMains.udOFTrip.DecimalPlaces = 0

            'UF thresholds
            SetMinMaxValues(frmMains.udUFTrip, 0, 67)
            SetMinMaxValues(frmMains.trUFTrip, 0, 67)
            SetMinMaxValues(frmMains.udUFReturn, 1, 68)
            SetMinMaxValues(frmMains.trUFReturn, 1, 68)

            'OF thresholds
            SetMinMaxValues(frmMains.udOFReturn, 2, 69)
            SetMinMaxValues(frmMains.trOFReturn, 2, 69)
            SetMinMaxValues(frmMains.udOFTrip, 3, 70)
            SetMinMaxValues(frmMains.trOFTrip, 3, 70)

            SetMainsFrequencyMonitoring()

            'Engine
            frmEngine.pCrankDis.Height = 355      'Increasing this panel height to accomodate crank dis by = 2

            'Speed Sense Mon
            frmEngine.lblPresMonStartSensor.Enabled = False
            frmEngine.chPresMonStartSensor.Enabled = False
            frmEngine.lblPresMonStartSensor.Text = "Reserved"
            frmEngine.pSpeedMon.Height = 320
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)         'Moved f = 43 down beacuse opening speed ctrls
            frmEngine.pUnderOverSpeed.Location = New Point(3, 148)   'Moved f = 43 down beacuse opening speed ctrls
            ' The frequency up-down and track bar share the range 0 to 500.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500
            SetEngSpeedMon(myDefinitions.Engine_Speed_Sense)

            'Crank dis
            SetEngCrankDisconnect()

            'Battery Mon
            SetEngBattMon(myDefinitions.Warning1, myDefinitions.Warning1)

            'Charge Alternator
            SetEngChrgAlt(myDefinitions.Warning1)

            'Preheat
            SetEngPreheat()
            ' The preheat temperature range starts at 10, taken from the constant, and ends at 60.
            frmEngine.pPreheat.Height = 162
            SetMinMaxValues(frmEngine.udPHTemp, NumberOfAuxiliaryStings, 60)
            SetMinMaxValues(frmEngine.trPHTemp, NumberOfAuxiliaryStings, 60)

            'Maintenance
            SetMaintenance()

            'Maintenance

            frmMaintenance.pMaintenance12.Visible = False
            frmMaintenance.pMaintenance.Visible = True

            'Governor
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEngStartStrategy)  'removing this tab as engine start stratergy is not changeable
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovStartStop)   'changing it to optional
            ' The eco tab is removed together with the two tabs noted above.
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)
            frmGovernor.pGen1.Visible = False
            frmGovernor.pGeneral.Visible = True
            frmGovernor.pGeneral.Height = 293
            ' Selects the default actuator direction by its display text, so the string must match
            ' an item in the list exactly.
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"
            frmGovernor.lbSetSpeedSel.Visible = False
            frmGovernor.cbSetSpeedSel.Visible = False
            frmGovernor.cpGovParalleling.Visible = True
            frmGovernor.cpGovParalleling.Location = New Point(1, 155)
            frmGovernor.pGovGenGCUtility.Location = New Point(1, 220)
            ' The list is cleared before loading so that running the setup again does not add the
            ' modes twice. Selecting Items.Item(0) throws if Gov_Modes is empty, which ends the
            ' setup and returns False.
            frmGovernor.cbGovMode.Items.Clear()
            frmGovernor.cbGovMode.Items.AddRange(myDefinitions.Gov_Modes)
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items.Item(0)

            'GovGEN

            CenterPanelinTabpage(frmGovernor.tpGovGen, frmGovernor.pGeneral)
            ' Paralleling low limit ranges from 500 to 4000.
            SetMinMaxValues(frmGovernor.udParaLow, 500, 4000)
            SetMinMaxValues(frmGovernor.trParaLow, 500, 4000)
            frmGovernor.pGenEgovEcono.Location = New Point(3, 55)
            frmGovernor.pGenGains.Height = 320


            SetGovernorGenEgov(myDefinitions.Set_Point_Selection12)
            SetGovernorEngEgov()
            ' Index 1 requires the combo box to hold at least two items. Otherwise this last step
            ' throws and the function returns False.
            frmGovernor.cbGovActApp.SelectedIndex = 1

            Return True
        Catch ex As Exception
            ' Any exception from any step ends up here. It is not logged or rethrown, so the
            ' caller sees only False.
            Return False
        End Try

    End Function
#End Region
End Module
