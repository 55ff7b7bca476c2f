' Prepares the configuration screens for one controller family by reshaping and resetting controls
' on the shared form instances (frmMain, frmModule, DigitalInputs, InputSensorCalib, frmTimers,
' frmGenerator, frmMains, frmEngine and frmGovernor). InitilizeControlsGC1200R4And1100R4 works
' through these forms one at a time. For each form it detaches tab pages, toggles visibility and
' enabled state, moves and resizes panels, and sets numeric ranges. It then calls Set* helpers
' with option arrays that fill drop-downs and pick defaults. The frmModule helpers defined below
' write fixed defaults straight into controls and always return True. They have no error handling,
' so an exception they raise is caught by the initializer, which returns False and leaves the
' forms partly configured.
Partial Module M_Initilization_Controls

    ''' <summary>
    ''' Returns True only if every step runs without an exception. There is no rollback, so on False
    ''' the forms keep whatever changes ran before the failing statement.
    ''' </summary>
    Public Function InitilizeControlsGC1200R4And1100R4() As Boolean

        Try
            'Hide PIU16 tab
            NewTabPagesToBeHidden()

            'Remove generator alternator PICTURE CASES  by clearing the controls
            frmMain.lbMain.Controls.Clear()
            ' Shows the start label and the factory-profile update menu item once the picture
            ' controls are cleared from lbMain.
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = True


            'Module
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            ' Panel positions and heights are hard-coded pixel values that match this controller's
            ' set of visible module controls; they are set before the helpers fill the controls
            ' in.
            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.pGeneral.Height = 279
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True

            ' Power_On_Modes_1_2 becomes the power-on-mode list, and its first entry is selected,
            ' so the array must not be empty or the indexing inside SetModuleGeneral throws.
            SetModuleGeneral(Power_On_Modes_1_2)
            SetModuleDisp()
            SetModuleComm(Communication_Mode)
            SetModuleSheduler()
            SetModuleBTS()
            SetModuleCyclic()

            '------------------------------Remove DropDown Item in Digital Inputs-------------------------------------
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            'Changing Input Source based on Parameter Set Selection
            If (frmMain.Parameter_set = 124) Then
                SetDigitalInputSources(Source1_2)
                SetAnalogAsDigitalInputSources(Source1_2)
            ElseIf (frmMain.Parameter_set = 184) Then
                ' Only for 184 is the governor menu item hidden, and the wider Source1_8 list is
                ' used instead of Source1_2.
                frmMain.tsGovernor.Visible = False
                SetDigitalInputSources(Source1_8)
                SetAnalogAsDigitalInputSources(Source1_8)
            End If

            'Digital Inputs
            SetDigitalInputPolarities()
            ' The digital-input action drop-downs and the analog-as-digital ones further down both
            ' draw on the same Warning5 action list.
            SetDigitalInputAction(Warning5)
            SetDigitalInputActivation()
            ' Default display names run A to E here and continue F to H on InputSensorCalib,
            ' giving one lettered sequence across both forms.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            'Remaining Analog Inputs
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning5)
            SetAnalogInputAsDigitalActivation()
            '----------------------------------------------Input/Sensor/Calibration----------------------------------------------------------
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)
            '-----------------------------------Input/Sensor/Calibration-----------------------------------------------------------------------
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            ' Each sensor block follows the same pattern: fill the source list, clear the shutdown
            ' and warning enables, and replace the circuit-fault checkbox with a Warning5 action
            ' drop-down labelled "Circuit Fault Action".
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection6)
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = False
            ' The fuel sensor alone also gets a reference drop-down, and its panel pFuelSenRef is
            ' made visible so the choice can be seen.
            SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            ' Fuel theft is expressed as a rate, so the threshold label and unit read as percent
            ' per hour, and the tank capacity panel is shown in place of consumption.
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False


            '----------------------------------------------------------------------------------------------------------------
            'Output Source
            SetOutputs(M_1200_R4.Output_Source1_24)
            '-------------------------------------------------------------------------------------------------------

            'Engine Type set
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            'Timers

            frmTimers.pMonitoring.Height = 476
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            ' Each up-down and its trackbar get the same Maximum so the two controls share one
            ' range; a current value above the new maximum is pulled down to it by the controls
            ' themselves.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udManStartDelay.Maximum = 30
            frmTimers.trManStartDelay.Maximum = 30
            ' The auto start delay is allowed up to 43200, against 30 for the manual start delay.
            frmTimers.udAutoStartDelay.Maximum = 43200
            frmTimers.trAutoStartDelay.Maximum = 43200
            SetTimerCranking()
            SetTimerGeneral()


            'Generator
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            ' Generator alternator
            frmGenerator.pCurrMon.Height = 315
            frmGenerator.pLoadMon.Height = 201
            'Generator current monitoring
            frmGenerator.pEngCTcorrectn.Visible = False

            'Generator Load Unbalance
            frmGenerator.cbLoadUnbalAction.Enabled = True
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True

            frmGenerator.udOCTh.Enabled = True
            frmGenerator.udOCDelay.Enabled = True
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.trOCDelay.Enabled = True


            'Generator Load Monitoring
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True
            frmGenerator.udLoadMonTh.Enabled = True
            frmGenerator.udOLDelay.Enabled = True
            frmGenerator.trLoadMonTh.Enabled = True
            frmGenerator.trOLDelay.Enabled = True


            'Generator Uaux FL Monitoring GC1100_R4/GC1200_R4
            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False

            'Set Generator Alternator Config
            frmGenerator.pAltConfig.Height = 297


            frmGenerator.pAltConfig.Height = 335

            ' Generator current monitoring
            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215)
            frmGenerator.pCM.Height = 139
            frmGenerator.pEngCTcorrectn.Visible = True

            'Generator Load Unbalance
            frmGenerator.pCurrMon.Height = 254

            'Generator Load Monitoring
            frmGenerator.pLoadMon.Height = 374

            'Generator Loud Unbalance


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

            ' Called only after all generator panels are sized and shown, so the helpers fill
            ' controls that are already laid out.
            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)
            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()
            SetGeneratorCurrentMon(Warning5, CT_Location)
            SetGeneratorLoadMon(Warning5, Warning5)
            SetGenrEarthCurrMon(Warning5)

            'Mains
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            ' With tppMainsMon detached, the remaining mains panel is shrunk to 215 before its
            ' config and monitoring values are set.
            frmMains.pMainsMon11.Height = 215
            SetMainsConfig11Config(AC_System_1_2, Warning4)
            SetMainsVoltageMonitoring()
            SetMainsFrequencyMonitoring()

            ' All four under- and over-voltage trip and return units are labelled
            ' phase-to-neutral.
            frmMains.lbUVTripUnit.Text = "Volt Ph-N"
            frmMains.lbUVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVReturnUnit.Text = "Volt Ph-N"
            frmMains.lbOVTripUnit.Text = "Volt Ph-N"

            'Engine
            frmEngine.lblWpointFreq.Enabled = True
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.udTeeth.Enabled = True
            frmEngine.udWpointFreq.Enabled = True
            'Engine Battery Monitorring
            frmEngine.cbBattCharg.Checked = False
            'Engine Overspeed Monitorring

            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pSpeedMon.Height = 331
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' Under-speed action is forced to "Shutdown" and then hidden, so the value stays fixed
            ' at Shutdown while the user cannot see or change the choice.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            ' Over-speed action is likewise fixed to "Shutdown", and both the drop-down and its
            ' label are disabled.
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162
            ' Minimum is set before Maximum on both paired controls so each ends up with the range
            ' 0 to 500.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            SetEngCrankDisconnect()
            SetEngSpeedMon(Engine_Speed_Sense1_2)

            SetEngBattMon(Warning5, Warning5)
            'generator Charge Alt Condition
            SetEngChrgAlt(Warning5)

            'Preheat
            SetEngPreheat()
            SetMaintenance()

            'Governor
            frmGovernor.tcGovernor.TabPages.Remove((frmGovernor.tpGovEngPID))
            frmGovernor.tcGovernor.TabPages.Remove((frmGovernor.tpGovGenPID))
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)

            'Engine Application Selection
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
            frmGovernor.pEngStrtStrtgy.Height = 228
            frmGovernor.pGovEngStrtStrtgy.Location = New Point(0, 93)

            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"

            ' The governor mode list is cleared before the new range is added, so repeated runs do
            ' not pile up duplicate modes; the first mode then becomes the default selection.
            frmGovernor.cbGovMode.Items.Clear()
            frmGovernor.cbGovMode.Items.AddRange(Gov_Modes_1_2)
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)
            SetGovernorGenEgov(Set_Point_Selection12)
            SetGovernorEngEgov()
            ' Index 1 needs at least two items in cbGovActApp, otherwise an exception is raised
            ' and the method returns False.
            frmGovernor.cbGovActApp.SelectedIndex = 1
            Return True
        Catch ex As Exception
            ' The exception is discarded, so callers learn of a failure only through this False
            ' result.
            Return False
        End Try

    End Function

    'M_Initilization_Controls_GC1200R4_1100R4
    'for setting up
    Public Function SetModuleGeneral(ByVal SourceReference1) As Boolean
        ' Resets the profile name, power-on mode, lamp test, deep sleep, histogram, auto-clear and
        ' language to defaults; the list passed in replaces any earlier items, and its first entry
        ' becomes the selection.
        frmModule.tbProfileId.Text = "profile 1"
        frmModule.cbPowerOnMode.Items.Clear()
        frmModule.cbPowerOnMode.Items.AddRange(SourceReference1)
        frmModule.cbPowerOnMode.SelectedItem = frmModule.cbPowerOnMode.Items(0)
        frmModule.chPowerOnLampTest.Checked = False
        frmModule.chDeepSleepEn.Checked = False
        frmModule.chHistogramEn.Checked = False
        frmModule.chAutoClearWarningEnable.Checked = False
        frmModule.cbLanguage.SelectedIndex = 0
        Return True
    End Function

    ''' <summary>
    ''' Turns display power saving off and puts the contrast up-down and trackbar both at 50; it
    ''' throws if 50 lies outside either control's range.
    ''' </summary>
    Public Function SetModuleDisp() As Boolean
        frmModule.chPowerSaveMode.Checked = False
        frmModule.udContrast.Value = 50
        frmModule.trContrast.Value = 50
        Return True
    End Function

    ''' <summary>
    ''' The list is loaded and "None" selected before "GSM" is removed, so GSM never remains
    ''' selectable afterwards.
    ''' </summary>
    Public Function SetModuleComm(ByVal SourceReference1) As Boolean

        frmModule.cbCommMode.Items.Clear()
        frmModule.cbCommMode.Items.AddRange(SourceReference1)
        frmModule.cbCommMode.SelectedItem = "None"
        frmModule.cbCommMode.Items.Remove("GSM")
        ' The Modbus slave id defaults to 26 only when Parameter_set equals "GC2111_R5" and to 2
        ' for any other value.
        If frmMain.Parameter_set = "GC2111_R5" Then
            frmModule.udMBSlave.Text = "26"
        Else
            frmModule.udMBSlave.Text = "2"
        End If

        frmModule.cbMBBaudrate.SelectedItem = "9600"
        frmModule.cbParityBit.SelectedItem = "None"
        Return True
    End Function

    ''' <summary>
    ''' Both schedule slots get identical defaults: disabled, first occurrence and weekday, month
    ''' day 1, 10 h 10 min duration, and the load option disabled.
    ''' </summary>
    Public Function SetModuleSheduler() As Boolean

        frmModule.cbSchedEnable1.Checked = False
        frmModule.cbShedOccur1.SelectedIndex = 0
        frmModule.cbSchedulerWeekDay1.SelectedIndex = 0
        frmModule.udSchedulerMonthDay1.Value = 1
        frmModule.udSchedDurationHrs1.Value = 10
        frmModule.udSchedDurationMins1.Value = 10
        frmModule.chSchdLoadEn1.Enabled = False

        frmModule.cbSchedEnable2.Checked = False
        frmModule.cbShedOccur2.SelectedIndex = 0
        frmModule.cbSchedulerWeekDay2.SelectedIndex = 0
        frmModule.udSchedulerMonthDay2.Value = 1
        frmModule.udSchedDurationHrs2.Value = 10
        frmModule.udSchedDurationMins2.Value = 10
        frmModule.chSchdLoadEn2.Enabled = False

        Return True
    End Function

    Public Function SetModuleBTS() As Boolean

        'Engine OH/Routine Maintenance
        frmModule.chBtsEn.Checked = True
        ' The threshold up-down and its trackbar receive different values, 60 and 600, while the
        ' delay and duration pairs receive equal values; each assignment throws if it lies outside
        ' its control's range.
        frmModule.udBtsTh.Value = 60
        frmModule.trBtsTh.Value = 600
        frmModule.udBtsDelay.Value = 20
        frmModule.trBtsDelay.Value = 20
        frmModule.udBtsDGDuratn.Value = 270
        frmModule.trBtsDGDuratn.Value = 270

        Return True
    End Function
    Public Function SetModuleCyclic() As Boolean
        ' Cyclic mode starts disabled, with both the off and on periods set to 15 on the paired
        ' up-down and trackbar.
        frmModule.cbCyclicDGMode.Checked = False
        frmModule.udCyclicDGModeOff.Value = 15
        frmModule.trCyclicDGModeOff.Value = 15
        frmModule.udCyclicDGModeOn.Value = 15
        frmModule.trCyclicDGModeOn.Value = 15
        Return True
    End Function
    ''' <summary>
    ''' This helper is not called by the initializer above; it turns night mode off and sets the
    ''' start time and off duration defaults.
    ''' </summary>
    Public Function SetNightMode() As Boolean
        frmModule.chNightModeEnable.Checked = False
        ' Today gives midnight of the current date, so adding 9 hours and then 59 minutes yields
        ' 09:59 on that date.
        frmModule.dpNIghtModeStartTime.Value = Today.AddHours(9).AddMinutes(59)
        frmModule.udNIghtModeOffDuration.Value = 10
        frmModule.trNIghtModeOffDuration.Value = 10
        Return True
    End Function
End Module
