Partial Module M_GC701__R1
    ''' <summary>
    ''' Limits table. Row 209 supplies the test-mode bounds, with column 2 as the minimum and column
    ''' 3 as the maximum.
    ''' </summary>
    Public Parameter_array_GC701_R1(,) As Integer
    Friend DigitalInputSources_GC701_R1() As String
    Public DigitalOutputSources_GC701_R1() As String

    ''' <summary>
    ''' Returns True only when every step below finishes. Any exception ends setup early and returns
    ''' False, and forms already changed stay as they are. With no As clause the result is an Object
    ''' holding a Boolean.
    ''' </summary>
    Public Function InitilizeControls_GC701_R1()
        Try
            ' Clears what the previous model left on the start panel before anything else is set
            ' up.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()

            frmMain.tsUpdateFacProfiles.Visible = True '[10Jan12][Marine Definition]
            ' Generator and governor toolstrip items are disabled for this model.
            frmMain.tsGenerator.Enabled = False    '[22Jun11] To disable the Generator tool strip
            frmMain.tsGovernor.Enabled = False     '[22Jun11] To disable the Governor tool strip
            ' Pages removed here stay removed, because nothing in this function adds a tab page
            ' back.
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2) 'WOBUS
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.lbDeepSleepEn.Visible = True 'ECO sprint4
            frmModule.chDeepSleepEn.Visible = True 'ECO sprint4
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True
            M_Initilization_Controls.SetModuleGeneral(myDefinitions.Power_On_Modes_1_2)  '[07Aug12] Defect_ID:0004957
            M_Initilization_Controls.SetModuleDisp()
            M_Initilization_Controls.SetModuleComm(myDefinitions.Communication_Mode)
            M_Initilization_Controls.SetModuleSheduler()
            M_Initilization_Controls.SetModuleBTS() 'wobus
            M_Initilization_Controls.SetModuleCyclic()

            'Input DropDowns Initializing Code 
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF) '[Digital input Definiitions]
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG) '[Digital input Definiitions]
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH) '[Digital input Definiitions]
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI) '[Digital input Definiitions]
            ' Digital inputs and analog-as-digital inputs draw on the same source array, so both
            ' offer the same choices.
            M_Initilization_Controls.SetDigitalInputSources(DigitalInputSources_GC701_R1)
            M_Initilization_Controls.SetAnalogAsDigitalInputSources(DigitalInputSources_GC701_R1)
            'to fill DigitalInputPolarities dropdown
            M_Initilization_Controls.SetDigitalInputPolarities()
            M_Initilization_Controls.SetDigitalInputAction(myDefinitions.Warning5)
            M_Initilization_Controls.SetDigitalInputActivation()

            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            '[Added to avoid hardcoded values ] [26-10-11]
            M_Initilization_Controls.SetAnalogInputAsDigitalPolarities()
            M_Initilization_Controls.SetAnalogInputAsDigitalAction(myDefinitions.Warning5)
            M_Initilization_Controls.SetAnalogInputAsDigitalActivation()

            'Input Sensor-Calib  Code
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon) '[22Jun11] 
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor) '[22Jun11] 
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor) '[22Jun11] 
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens) '[22Jun11] 
            ' Analog inputs used as digital inputs keep the Auxiliary Input lettering that
            ' continues from the digital page.
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            InputSensorCalib.tpS4Sensor.Text = "Analog Input 4"                '[Added to avoid hardcoded values ] [26-10-11]
            InputSensorCalib.lblS4SensorPanelName.Text = "Analog Input 4"    '[10Jan12][Marine Definition]
            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input I"
            '[Added to avoid hardcoded values ] [26-10-11]
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, myDefinitions.Sensor_Selection5)
            ' Every sensor shutdown and warning alarm starts off, and the user turns on the ones
            ' needed.
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, myDefinitions.Warning5)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"     '[Added to avoid hardcoded values ] [26-10-11]
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, myDefinitions.Sensor_Selection4)
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, myDefinitions.Warning5)
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, myDefinitions.Sensor_Selection6)
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFuelAction, myDefinitions.Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = False

            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFlsReference, myDefinitions.Sensor_Reference)  '[Added to avoid hardcoded values ] [26-10-11]
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            ' The fuel theft threshold is expressed as percent of tank per hour.
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True                         'Sprint4_ECO
            InputSensorCalib.subpFuelTankCap.Visible = True                   'Sprint4_ECO
            InputSensorCalib.subpFuelConsumption.Visible = False              'Sprint4_ECO

            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, myDefinitions.Sensor_Selection32)     'WOBUS
            M_Initilization_Controls.SetAnalogSensor4Properties()       'WOBUS
            InputSensorCalib.chS4ShutdownEnable.Checked = False                'WOBUS
            InputSensorCalib.chS4WarningEnable.Checked = False                 'WOBUS
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, myDefinitions.Threshold_Type)             'WOBUS
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, myDefinitions.Warning5)              'WOBUS
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"            'WOBUS
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"                         'WOBUS
            ' The threshold type list is filled above, then disabled and hidden along with its
            ' label, so it can't be changed on this screen.
            InputSensorCalib.cbS4ThresholdType.Enabled = False             'WOBUS
            InputSensorCalib.Label143.Enabled = False                      'WOBUS
            InputSensorCalib.cbS4ThresholdType.Visible = False             'WOBUS    
            InputSensorCalib.Label143.Visible = False                      'WOBUS   

            'Output Code
            M_Initilization_Controls.SetOutputs(DigitalOutputSources_GC701_R1)
            M_Initilization_Controls.SetOutputPFCApplicationSettings()
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers) '[Timers sprint2]

            'Timers Code
            frmTimers.udTransTime.Enabled = False
            frmTimers.trTransTime.Enabled = False
            frmTimers.lbTransTime.Enabled = False
            frmTimers.udGenTrans.Enabled = False
            frmTimers.trGenTrans.Enabled = False
            frmTimers.lbGenTrans.Enabled = False  '[01Feb12][FSA]
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            frmTimers.pMonitoring.Height = 502
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True

            frmTimers.pCranking.Height = 195  '16 Apr 08
            ' Each limit is set on both the up-down and the slider so the pair allow the same
            ' range. A current value above the new maximum is lowered to it.
            frmTimers.udMainsTrans.Maximum = 300  '[10Jan12][Marine Definition]
            frmTimers.trMainsTrans.Maximum = 300  '[10Jan12][Marine Definition]
            frmTimers.udManStartDelay.Maximum = 30  '[10Jan12][Marine Definition]
            frmTimers.trManStartDelay.Maximum = 30  '[10Jan12][Marine Definition]  
            ' The auto-start delay can go up to 43200, far beyond the manual-start limit of 30.
            frmTimers.udAutoStartDelay.Maximum = 43200 '[sprint-1_eco]
            frmTimers.trAutoStartDelay.Maximum = 43200 '[sprint-1_eco]

            M_Initilization_Controls.SetTimerCranking()
            M_Initilization_Controls.SetTimerGeneral()
            M_Initilization_Controls.SetTimerEGGeneral1() '[sprint-1_eco]

            'Generator Module 
            frmGenerator.pCurrMon.Height = 315      '18 Apr 08
            frmGenerator.pLoadMon.Height = 201      '18 Apr 08
            frmGenerator.pEngCTcorrectn.Visible = False

            '[HFC-PD_2]
            frmGenerator.cbLoadUnbalAction.Enabled = True
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True
            frmGenerator.udOCTh.Enabled = True
            frmGenerator.udOCTh.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True
            frmGenerator.udLoadMonTh.Enabled = True
            frmGenerator.udOLDelay.Enabled = True
            frmGenerator.trLoadMonTh.Enabled = True
            frmGenerator.trOLDelay.Enabled = True
            ' Fuel-level rate controls are disabled for this model.
            frmGenerator.udFLRate.Enabled = False    'Alignment
            frmGenerator.trFLRate.Enabled = False    'Alignment

            frmGenerator.pAltConfig.Height = 297    'Alignment(SE) [Idlemode Timers Gov]
            frmGenerator.pAltConfig.Height = 335    'Alignment(SE) [Idlemode Timers Gov]

            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215) 'DeFecto
            frmGenerator.pCM.Height = 139
            frmGenerator.pEngCTcorrectn.Visible = True
            frmGenerator.pCurrMon.Height = 254
            frmGenerator.pLoadMon.Height = 374
            frmGenerator.lbLoadUnbalAction.Visible = True
            frmGenerator.lbLoadUnbalTh.Visible = True
            frmGenerator.lbLoadUnbalDelay.Visible = True
            frmGenerator.lbLoadUnbalThUnit.Visible = True
            frmGenerator.lbLoadUnbalDelayUnit.Visible = True
            frmGenerator.cbLoadUnbalAction.Visible = True
            frmGenerator.udLoadUnbalTh.Visible = True
            frmGenerator.trLoadUnbalTh.Visible = True
            frmGenerator.udLoadUnbalDelay.Visible = True
            frmGenerator.trLoadUnbalDelay.Visible = True
            M_Initilization_Controls.SetGeneratorAlternatorConfig(myDefinitions.No_Of_Poles, myDefinitions.AC_System_1_2, myDefinitions.Warning5)  '[07Aug12] Defect_ID:0004956
            ' Both buttons are set explicitly so the default is "not fitted" whatever the previous
            ' model left.
            frmGenerator.rbAltFitYes.Checked = False
            frmGenerator.rbAltFitNo.Checked = True
            M_Initilization_Controls.SetGeneratorVoltageMonitoring()
            frmGenerator.chUVShut.Checked = False
            frmGenerator.chUVWar.Checked = False
            frmGenerator.chOVShut.Checked = False
            frmGenerator.chOVWar.Checked = False
            M_Initilization_Controls.SetGeneratorFrequencyMonitoring()
            frmGenerator.chOFShut.Checked = False
            frmGenerator.chOFWar.Checked = False
            frmGenerator.chUFShut.Checked = False
            frmGenerator.chUFWar.Checked = False
            M_Initilization_Controls.SetGeneratorCurrentMon(myDefinitions.Warning5, myDefinitions.CT_Location)            'Defacto

            M_Initilization_Controls.SetGeneratorLoadMon(myDefinitions.Warning5, myDefinitions.Warning5)
            M_Initilization_Controls.SetGenrEarthCurrMon(myDefinitions.Warning5)


            'Mains Module
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 249      '18 Apr 08
            ' The mains alarm list is Warning4, while every other action list in this setup uses
            ' Warning5.
            M_Initilization_Controls.SetMainsConfig11Config(myDefinitions.AC_System_1_2, myDefinitions.Warning4)  '[07Aug12] Defect_ID:0004956
            M_Initilization_Controls.SetMainsVoltageMonitoring()
            M_Initilization_Controls.SetMainsFrequencyMonitoring()
            M_Initilization_Controls.SetMainsApplicationSettings()
            ' Mains trip and return thresholds are shown as phase-to-neutral volts.
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"
            frmMains.chMainsMonEn.Checked = False 'Indicator project CR changes

            '-------------------------ObjectModify_Engine---------------------
            '[01Feb12][ObjectModify_Engine]
            frmEngine.lbDisFreq.Enabled = False
            frmEngine.udDisFreq.Enabled = False
            frmEngine.trDisFreq.Enabled = False
            '[01Feb12][ObjectName_NewScreenshot]
            frmEngine.trChrgAltVoltThresh.Enabled = True
            frmEngine.udChrgAltVoltThresh.Enabled = True
            frmEngine.udTeeth.Enabled = True

            frmEngine.cbBattCharg.Checked = False       'Eco_Sprint3
            frmEngine.cbChrgAltVolten.Checked = True      'Eco_Sprint3
            M_Initilization_Controls.SetDropDownProperties(frmEngine.cbEngineSpeed, myDefinitions.EngineSpeedSenseSource)
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pUnderOverSpeed.Location = New Point(3, 148)
            frmEngine.pSpeedMon.Height = 361

            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' Matches by item value, so "Shutdown" has to be one of the entries. The drop-down is
            ' then hidden and only the shutdown checkbox is shown.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            ' The over-speed action is fixed at Shutdown and disabled so the user can't change it.
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162
            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            ' The range is set before the value because a value outside the current range throws.
            ' 274 lies inside 0 to 1000.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 1000
            ' Slider and up-down use the same 0 to 1000 range so they can track each other.
            frmEngine.trWpointFreq.Minimum = 0       '[10Jan12][Slider minimum set to 0]
            frmEngine.trWpointFreq.Maximum = 1000    '[10Jan12]
            frmEngine.udWpointFreq.Value = 274
            frmEngine.trWpointFreq.Value = 274       '[10Jan12]


            M_Initilization_Controls.SetEngCrankDisconnect()
            M_Initilization_Controls.SetEngSpeedMon(myDefinitions.EngineSpeedSenseSource)
            M_Initilization_Controls.SetEngBattMon(myDefinitions.Warning5, myDefinitions.Warning5)
            M_Initilization_Controls.SetEngChrgAlt(myDefinitions.Warning5)
            M_Initilization_Controls.SetEngPreheat()
            M_Initilization_Controls.SetMaintenance()

            '[10Jan12][Marine Definition]
            M_Initilization_Controls.SetDropDownProperties(frmMaintenance.cbMnanceAction, myDefinitions.MaintenanceActionGC1X)

            'Governer Module
            '[HFC_PD1]
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)      '[01Feb11]
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)      '[01Feb11]
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)      '[01Feb11]
            ' Matches by item text, so this needs "Anti clockwise" to be an entry in the list. The
            ' same applies to cbActDir1 below.
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"          '[15Jan12]
            frmGovernor.lblEcoVarSpeed.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.chEcoVarSpeed.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.lblStepUpRate.Visible = False        '[09Jan2012]_[EconomyMode]
            frmGovernor.udStepUpRate.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.lblStepUpRateUnit.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.trStepUpRate.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.udStepDownRate.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.lblStepDownRate.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.lblStepDownRateUnit.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.trStepDownRate.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.lblEcoSetSpeed.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.udEcoSetSpeed.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.lblEcoSetSpeedUnit.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.trEcoSetSpeed.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.lbSetSpeedSel.Visible = False           '[09Jan2012]_[EconomyMode]
            frmGovernor.cbSetSpeedSel.Visible = False           '[09Jan2012]_[EconomyMode]
            ' Droop can't be edited for this model.
            frmGovernor.udDroop.Enabled = False          '[10Jan12][Marine Definition] Droop set to disable
            'Panel T R
            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            frmGovernor.pGenGains.Height = 393
            frmGovernor.pEngStrtStrtgy.Height = 260
            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 93)

            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"

            'Disabling Supervision & showing Only Isoch and Droop
            frmGovernor.cbGovMode.Items.Clear()      '[01Feb11]
            frmGovernor.cbGovMode.Items.AddRange(myDefinitions.Gov_Modes_1_2)    '[01Feb11] [07Aug12] Defect_ID:0004956
            ' Selects the first mode. An empty Gov_Modes_1_2 makes Items(0) throw, and setup
            ' returns False.
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)  '[01Feb11] 

            M_Initilization_Controls.SetGovernorGenEgov(myDefinitions.Set_Point_Selection12)
            M_Initilization_Controls.SetGovernorEngEgov()
            ' Needs at least two entries in the list. Otherwise SelectedIndex throws and setup
            ' returns False.
            frmGovernor.cbGovActApp.SelectedIndex = 1            '[ADmode]
            M_Initilization_Controls.SetGovernorApplicationSettings()

            ' These shared routines run after the model-specific values above. Anything they set
            ' on the same controls replaces those values, so a value that must win goes after
            ' them, as pOutputs and cbEngineSpeed do.
            M_Initilization_Controls.Module1X_R1()
            M_Initilization_Controls.NewTabPagesToBeHidden()
            M_Initilization_Controls.AnalogInputs1X_R1()
            M_Initilization_Controls.Timers1X_R1()
            frmOutputs.pOutputs.Height = 325  '[1031 model FSA]
            M_Initilization_Controls.Generator1X_R1()
            M_Initilization_Controls.Maintenance1X_R1()
            M_Initilization_Controls.Governer1X_R1()
            ' Chosen after all engine and governor setup so the first entry is the one left
            ' selected. An empty list makes this throw, and setup returns False.
            frmEngine.cbEngineSpeed.SelectedIndex = 0
            M_Initilization_Controls.GC1X_application_settings()
            ' Runs after the shared timer setup, so this label, tooltip and range are what stay on
            ' the test-mode controls.
            GC701_TestMode_to_AutoExit()  '[06Dec2018,HFC]
            Return True

        Catch ex As Exception
            ' The exception is dropped here, so the caller learns only that setup failed, not
            ' which step failed. Tab pages already removed and values already set are not undone.
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Has no Try of its own, so an exception here passes to the caller. It always returns True
    ''' when it completes.
    ''' </summary>
    Public Function GC701_TestMode_to_AutoExit()
        frmTimers.lblTestMode.Text = "Auto Exit Config Mode"
        frmTimers.lblTestModeUnit.Text = "sec"
        frmTimers.ttTimer.SetToolTip(frmTimers.lblTestMode, "Time duration for which if the controller is idle, it saves the changes and automatically exits the configuration mode")
        ' Row 209 of the parameter table gives the test-mode limits: column 3 is the maximum and
        ' column 2 the minimum. The table must be assigned before setup runs, or this line throws
        ' and the whole setup returns False.
        frmTimers.udTestMode.Maximum = Parameter_array_GC701_R1(209, 3)
        frmTimers.udTestMode.Minimum = Parameter_array_GC701_R1(209, 2)
        ' Setting Maximum before Minimum works whether the new range lies above or below the old
        ' one, because each control moves its other bound rather than rejecting the value. A
        ' current value outside the range is pulled to the nearest bound.
        frmTimers.trTestMode.Maximum = Parameter_array_GC701_R1(209, 3)
        frmTimers.trTestMode.Minimum = Parameter_array_GC701_R1(209, 2)
        Return True
    End Function
End Module
