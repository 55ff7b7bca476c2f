' Applies one controller model's layout to the shared configuration forms: it removes tab pages
' the model does not use, hides, shows, renames and moves controls, sets numeric ranges and
' default selections, and calls the shared Set* helpers with the option lists for this model. All
' of the work runs in one function that writes straight to form fields, in a fixed order of
' sections: module, inputs, outputs, timers, generator, mains, engine, maintenance and governor.
' Changes made before an exception stay applied, because nothing is rolled back. Within each
' section, ranges are set before values that must fall inside them.
Imports System.Configuration

Imports System.Security.Permissions

Partial Module M_GC1211__R8
#Region "GC1211_R8 Initialize Control's"
    ''' <summary>
    ''' Has no As clause, so it returns Object: a boxed True after every step has run, or False if
    ''' any step throws.
    ''' </summary>
    Public Function InitilizeControls_GC1211R8()
        Try
            ' Empties the lbMain container of child controls and then shows lblStart on the main
            ' form.
            Call frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = False
            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.SetDateAndTimeToolStripMenuItem.Visible = True
            'Module
            Call frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            Call frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            Call frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            Call frmModule.tcMod.TabPages.Remove(frmModule.tpNightModeRestrict)

            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            ' With pLanguage hidden, pEngSerNum is placed at y=63 and pModGen at y=83. The heights
            ' below are fixed pixel values for this layout.
            frmModule.pEngSerNum.Location = New Point(0, 63)
            frmModule.tbEngineSerNum.Clear()
            frmModule.tbEngineSerNum.Text = "blank.id"
            frmModule.pLanguage.Hide()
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
            ' Each helper receives this model's option list as its argument, for example
            ' Start_Mode and Communication_Mode.
            Call SetModuleGeneral(Start_Mode)
            Call SetModuleDisp()
            Call SetModuleComm(Communication_Mode)

            ' The parity bit row is both hidden and disabled, so it can be neither seen nor
            ' changed.
            frmModule.lblParityBit.Visible = False
            frmModule.cbParityBit.Visible = False
            frmModule.lblParityBit.Enabled = False
            frmModule.cbParityBit.Enabled = False
            'Inputs
            'Digital
            Call DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            Call DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            Call DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            Call DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)
            ' The same DigitalInputSources_GC1211R8 list feeds both the plain digital inputs and
            ' the analog inputs used as digital.
            Call SetDigitalInputSources(DigitalInputSources_GC1211R8)
            Call SetAnalogAsDigitalInputSources(DigitalInputSources_GC1211R8)
            Call SetDigitalInputPolarities()
            ' Warning5 is the action list for plain digital inputs and, a few lines down, for the
            ' analog-as-digital inputs as well.
            Call SetDigitalInputAction(Warning5)
            Call SetDigitalInputActivation()
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            Call SetAnalogInputAsDigitalPolarities()
            Call SetAnalogInputAsDigitalAction(Warning5)
            Call SetAnalogInputAsDigitalActivation()

            'Analog
            Call InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            Call InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            Call InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            Call InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            Call InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)
            Call InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)

            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"
            'Input-EngTemp/Digi-G Configuration
            InputSensorCalib.tpEngTempInput.Text = "Engine Temp Sensor"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Engine Temp Sensor / Dig Input G"
            ' Fills cbAnalogHwtSource from Sensor_Selection5. The header text marks this tab as
            ' the shared engine temperature sensor and digital input G.
            Call SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)

            InputSensorCalib.pHwtShtWar.Visible = False
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = True
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = False
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Warning"
            ' SelectedIndex = 0 throws if cbTempAction has no items, which ends the function
            ' through the Catch with False.
            InputSensorCalib.cbTempAction.SelectedIndex = 0
            ' Range 10 to 250, the same range used later for the engine high temperature threshold
            ' on frmEngine.
            InputSensorCalib.udTempThres.Minimum = 10
            InputSensorCalib.udTempThres.Maximum = 250

            'Input_LOP/FUEL Configuration
            InputSensorCalib.tpLOPInput.Text = "LOP / Fuel Sensor"
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "LOP Sensor/ Fuel Sensor / Dig Input F"

            Call SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection38)
            InputSensorCalib.chOilAlarm.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Warning"
            ' pLOPShtWar is sent behind its siblings, disabled and moved to (620,144), so it stays
            ' in the layout but cannot be used.
            InputSensorCalib.pLOPShtWar.SendToBack()
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = False
            InputSensorCalib.pLOPShtWar.Enabled = False
            InputSensorCalib.pLOPShtWar.Location = New Point(620, 144)
            InputSensorCalib.cbLowAction.SelectedIndex = 0

            ' Fuel Level
            InputSensorCalib.tpFuelLvlInput.Text = "Fuel Level Sensor"
            InputSensorCalib.lblFLSSensorPanelHeader.Text = "Fuel Level Sensor/Fuel 0-5V/ Dig Input H"

            Call SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection23)
            ' Both fuel level shutdown and warning start out checked, as does the fuel theft alarm
            ' below.
            InputSensorCalib.chFlsShutdownEnable.Checked = True
            InputSensorCalib.chFlsWarningEnable.Checked = True

            Call SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            Call SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = False
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            InputSensorCalib.lblFuelCktOpenAlarm.Visible = False
            ' This later assignment overrides the one above, so cbFuelAction ends up hidden even
            ' though its list was filled from Warning5.
            InputSensorCalib.cbFuelAction.Visible = False
            ' Tank capacity is limited to 500 on both udFuelCap and UdAn3FlTankCap.
            InputSensorCalib.udFuelCap.Maximum = 500
            InputSensorCalib.UdAn3FlTankCap.Maximum = 500
            InputSensorCalib.lblSenLowVolt.Visible = True
            InputSensorCalib.udSenLowVolt.Visible = True
            InputSensorCalib.lblSenHighVolt.Visible = True
            InputSensorCalib.udSenHighVolt.Visible = True
            InputSensorCalib.lblTankTyp.Visible = True
            InputSensorCalib.chTankTyp.Visible = True
            InputSensorCalib.lblTankWidth.Visible = True
            InputSensorCalib.udTankWidth.Visible = True
            InputSensorCalib.lblTankLen1.Visible = True
            InputSensorCalib.udTankLen1.Visible = True

            InputSensorCalib.lblTankHeight1.Visible = True
            InputSensorCalib.udTankHeight1.Visible = True
            InputSensorCalib.lblTankLen2.Visible = True
            InputSensorCalib.udTankLen2.Visible = True
            InputSensorCalib.lblTankHeight2.Visible = True
            InputSensorCalib.udTankHeight2.Visible = True
            ' The second length and height boxes are enabled only when chTankTyp is checked at the
            ' moment this runs. Unchecked, only the first dimensions stay editable.
            If InputSensorCalib.chTankTyp.Checked = True Then
                InputSensorCalib.udTankLen2.Enabled = True
                InputSensorCalib.udTankHeight2.Enabled = True
            Else
                InputSensorCalib.udTankLen2.Enabled = False
                InputSensorCalib.udTankHeight2.Enabled = False
            End If
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.FuelTankMod.Visible = True

            InputSensorCalib.lblNote.Visible = True
            InputSensorCalib.pumpstart.Visible = True
            InputSensorCalib.pumpstop.Visible = True
            InputSensorCalib.pLOPFUELpumpstart.Visible = True
            InputSensorCalib.pLOPFUELpumpstop.Visible = True

            ' LOP 4-20mA/5V
            InputSensorCalib.tpLOPCurrSens.Text = "LOP 4-20mA / 0-5V"
            InputSensorCalib.lblLOPCurrSensHeader.Text = "LOP 4-20mA / LOP 0-5V / Dig Input I"

            Call SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection35)
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input I"
            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Warning"
            InputSensorCalib.chLOPCurCktAlarm.Visible = True
            InputSensorCalib.chLOPCurWarnEn.Visible = False
            InputSensorCalib.cbS3ThresholdType.Visible = False
            InputSensorCalib.tbS3AuxSensorAlarmName.Visible = False
            InputSensorCalib.pS3ShtWar.Visible = False
            InputSensorCalib.cbS3LOPAction.SelectedIndex = 0
            InputSensorCalib.udS3LOPThreshold.Enabled = False

            ' MaxLength limits only what the user types, to three characters such as "20". The
            ' Text values set below are not clipped by it.
            InputSensorCalib.tbLOPCurrx1.MaxLength = 3
            InputSensorCalib.tbLOPCurry1.MaxLength = 3
            ' Ten x-points from 4 to 20 span the 4-20mA range named in the tab title. Integers are
            ' converted to strings implicitly.
            InputSensorCalib.tbLOPCurrx1.Text = 4
            InputSensorCalib.tbLOPCurrx2.Text = 6
            InputSensorCalib.tbLOPCurrx3.Text = 7
            InputSensorCalib.tbLOPCurrx4.Text = 9
            InputSensorCalib.tbLOPCurrx5.Text = 10
            InputSensorCalib.tbLOPCurrx6.Text = 12
            InputSensorCalib.tbLOPCurrx7.Text = 14
            InputSensorCalib.tbLOPCurrx8.Text = 15
            InputSensorCalib.tbLOPCurrx9.Text = 17
            InputSensorCalib.tbLOPCurrx10.Text = 20

            ' Writes "0" through "9" into tbLOPCurry(0) to tbLOPCurry(9): j starts at 0 and rises
            ' by 1 on each of the ten passes while i counts 0 to 9.
            Dim i As Integer = 0
            Dim j As Double = 0
            While i < 10
                InputSensorCalib.tbLOPCurry(i).Text = j
                j = j + 1
                i = i + 1
            End While
            ' The Double 10.0 converts to the text "10" when assigned to this box.
            InputSensorCalib.tbLOPCurry10.Text = 10.0

            'Output
            Call SetOutputs(DigitalOutputSources_GC1211R8)

            'Timers
            Call frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            Call frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)

            Call SetTimerCranking()
            frmTimers.p2xCrank.Visible = False
            Call SetTimerGeneral()

            'genfails
            frmTimers.pMonitoring.Height = 440
            frmTimers.lbFailStop.Text = "Stop Hold Delay"
            ' Renames the fail stop row to a stop hold delay with a 0 to 120 range, applied the
            ' same way to both the up-down box and its track bar.
            frmTimers.ttTimer.SetToolTip(frmTimers.lbFailStop, "Additional time duration for which the engine stop action continues when the engine is detected as stopped.")
            frmTimers.udFailStop.Minimum = 0
            frmTimers.udFailStop.Maximum = 120
            frmTimers.trFailStop.Minimum = 0
            frmTimers.trFailStop.Maximum = 120

            'For StopMode Timers
            frmTimers.lbStopSol.Text = "Stop Fail Alarm Delay"
            frmTimers.ttTimer.SetToolTip(frmTimers.lbStopSol, "Time duration for which engine executes stop action..")
            ' The stop fail alarm delay cannot go below 10, unlike the stop hold delay, which
            ' starts at 0.
            frmTimers.udStopSol.Minimum = 10
            frmTimers.udStopSol.Maximum = 120
            frmTimers.trStopSol.Minimum = 10
            frmTimers.trStopSol.Maximum = 120

            'Generator
            Call frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            Call frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            Call SetGeneratorAlternatorConfig(No_Of_Poles, AC_System, Warning1)
            frmGenerator.pAltConfig.Height = 235

            'Voltage
            Call SetMinMaxValues(frmGenerator.udLoadVolt, (90), (450))
            Call SetMinMaxValues(frmGenerator.trLoadVolt, (90), (450))
            Call SetMinMaxValues(frmGenerator.udLoadFreq, (40), (65))
            Call SetMinMaxValues(frmGenerator.trLoadFreq, (40), (65))

            Call SetGeneratorVoltageMonitoring()

            ' Each shutdown and warning pair is offset by 5. Under-voltage shutdown is 0 to 395
            ' against warning 5 to 400, and over-voltage shutdown is 105 to 800 against warning
            ' 100 to 795, so a shutdown range sits 5 beyond its warning range.
            Call SetMinMaxValues(frmGenerator.udUVShutTh, 0, 395)
            Call SetMinMaxValues(frmGenerator.trUVShutTh, 0, 395)
            Call SetMinMaxValues(frmGenerator.udUVWarTh, 5, 400)
            Call SetMinMaxValues(frmGenerator.trUVWarTh, 5, 400)
            Call SetMinMaxValues(frmGenerator.udOVShutTh, 105, 800)
            Call SetMinMaxValues(frmGenerator.trOVShutTh, 105, 800)
            Call SetMinMaxValues(frmGenerator.udOVWarTh, 100, 795)
            Call SetMinMaxValues(frmGenerator.trOVWarTh, 100, 795)

            'frequency
            frmGenerator.generatorFrequencyScale = 1
            frmGenerator.udUFShutTh.DecimalPlaces = 0
            frmGenerator.udUFWarTh.DecimalPlaces = 0
            frmGenerator.udOFShutTh.DecimalPlaces = 0
            frmGenerator.udOFWarTh.DecimalPlaces = 0

            frmGenerator.udUFShutTh.Increment = 1
            frmGenerator.udUFWarTh.Increment = 1
            frmGenerator.udOFShutTh.Increment = 1
            frmGenerator.udOFWarTh.Increment = 1

            ' Offset by 1: under-frequency shutdown is 10 to 59 and warning 11 to 60, while
            ' over-frequency shutdown is 26 to 75 and warning 25 to 74.
            Call SetMinMaxValues(frmGenerator.udUFShutTh, 10, 59)
            Call SetMinMaxValues(frmGenerator.trUFShutTh, 10, 59)
            Call SetMinMaxValues(frmGenerator.udUFWarTh, 11, 60)
            Call SetMinMaxValues(frmGenerator.trUFWarTh, 11, 60)
            Call SetMinMaxValues(frmGenerator.udOFShutTh, 26, 75)
            Call SetMinMaxValues(frmGenerator.trOFShutTh, 26, 75)
            Call SetMinMaxValues(frmGenerator.udOFWarTh, 25, 74)
            Call SetMinMaxValues(frmGenerator.trOFWarTh, 25, 74)

            Call SetGeneratorFrequencyMonitoring()

            'current
            frmGenerator.pEngCTcorrectn.Visible = False
            ' Current monitoring uses Warning2 both in the helper and for cbLoadUnbalAction. The
            ' CT correction and CT location panels are hidden.
            Call SetGeneratorCurrentMon(Warning2, CT_Location)
            Call SetDropDownProperties(frmGenerator.cbLoadUnbalAction, Warning2)
            frmGenerator.pCM.Visible = True
            frmGenerator.pCM.Location = New Point(1, 112)
            frmGenerator.pCurrMon.Height = 351

            frmGenerator.Label17.Text = "%"
            frmGenerator.pCTLocation.Visible = False

            'Overload

            frmGenerator.udOCDelay.Maximum = 7200
            frmGenerator.trOCDelay.Maximum = 7200

            'new
            frmGenerator.UnbalancedLoad.Visible = True
            frmGenerator.UnbalancedLoad.Location = New Point(1, 310)
            frmGenerator.udLoadUnbalTh.Visible = True
            frmGenerator.udLoadUnbalDelay.Visible = True
            frmGenerator.trLoadUnbalTh.Visible = True
            frmGenerator.trLoadUnbalDelay.Visible = True

            frmGenerator.udLoadMonTh.Enabled = True
            frmGenerator.udOLDelay.Enabled = True
            frmGenerator.trLoadMonTh.Enabled = True
            frmGenerator.trOLDelay.Enabled = True

            ' For example, with phase currents of 100, 90 and 80 A and a full load rating of 200
            ' A, the tooltip's formula gives 100 × (100 − 80) / 200 = 10 percent. That value is
            ' compared with the 5 to 200 threshold range set below.
            frmGenerator.ttGenerator.SetToolTip(frmGenerator.lbLoadUnbalTh, "The Unbalance Load event gets trigerred when 100 x [ ( (max current from R/Y/B) -(min current from R/Y/B) ) / Full Load Rating ] is greater than the set threshold.")

            frmGenerator.lbLoadUnbalAction.Visible = True
            frmGenerator.lbLoadUnbalTh.Visible = True
            frmGenerator.lbLoadUnbalDelay.Visible = True
            frmGenerator.lbLoadUnbalThUnit.Visible = True
            frmGenerator.lbLoadUnbalDelayUnit.Visible = True

            frmGenerator.cbLoadUnbalAction.Enabled = True
            frmGenerator.cbLoadUnbalAction.Visible = True
            frmGenerator.udOLDelay.Maximum = 7200
            frmGenerator.trOLDelay.Maximum = 7200

            ' The range has to come before the value, because a NumericUpDown throws when Value is
            ' set outside Minimum to Maximum. Here 120 is the top of the 101 to 120 range.
            Call SetMinMaxValues(frmGenerator.udOCTh, (101), (120))
            Call SetMinMaxValues(frmGenerator.trOCTh, (101), (120))
            frmGenerator.udOCTh.Value = 120
            frmGenerator.trOCTh.Value = 120
            Call SetMinMaxValues(frmGenerator.udLoadUnbalTh, (5), (200))
            Call SetMinMaxValues(frmGenerator.trLoadUnbalTh, (5), (200))
            Call SetMinMaxValues(frmGenerator.udLoadUnbalDelay, (1), (600))
            Call SetMinMaxValues(frmGenerator.trLoadUnbalDelay, (1), (600))

            ' The unbalance activation threshold runs from 50 to 100 and defaults to its lowest
            ' value, 50.
            Call SetMinMaxValues(frmGenerator.udLoadUnbalActThresh, (50), (100))
            Call SetMinMaxValues(frmGenerator.trLoadUnbalActThresh, (50), (100))
            frmGenerator.udLoadUnbalActThresh.Value = 50
            frmGenerator.trLoadUnbalActThresh.Value = 50

            Call SetGeneratorLoadMon(Warning1, Warning1)
            frmGenerator.pLoadMon.Height = 200
            Call SetMinMaxValues(frmGenerator.udGenRate, (0), (800))
            Call SetMinMaxValues(frmGenerator.trGenRate, (0), (800))

            ' The load monitoring threshold gets the 101 to 120 range and then the value 110,
            ' which lies inside it.
            Call SetMinMaxValues(frmGenerator.udLoadMonTh, (101), (120))
            Call SetMinMaxValues(frmGenerator.trLoadMonTh, (101), (120))
            frmGenerator.udLoadMonTh.Value = 110
            frmGenerator.trLoadMonTh.Value = 110
            'Mains
            Call frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            Call SetMainsConfig11Config(AC_System, Warning4)
            Call SetMainsVoltageMonitoring()

            ' Trip and return ranges are offset by 2. Under-voltage trip is 0 to 398 against
            ' return 2 to 400, and over-voltage return is 100 to 798 against trip 102 to 800.
            Call SetMinMaxValues(frmMains.udUVTrip, 0, 398)
            Call SetMinMaxValues(frmMains.trUVTrip, 0, 398)
            Call SetMinMaxValues(frmMains.udUVReturn, 2, 400)
            Call SetMinMaxValues(frmMains.trUVReturn, 2, 400)
            Call SetMinMaxValues(frmMains.udOVReturn, 100, 798)
            Call SetMinMaxValues(frmMains.trOVReturn, 100, 798)
            Call SetMinMaxValues(frmMains.udOVTrip, 102, 800)
            Call SetMinMaxValues(frmMains.trOVTrip, 102, 800)

            'frequency
            frmMains.mainsFrequencyScale = 1

            frmMains.udUFTrip.DecimalPlaces = 0
            frmMains.udUFReturn.DecimalPlaces = 0
            frmMains.udOFReturn.DecimalPlaces = 0
            frmMains.udOFTrip.DecimalPlaces = 0

            frmMains.udUFTrip.Increment = 1
            frmMains.udUFReturn.Increment = 1
            frmMains.udOFTrip.Increment = 1
            frmMains.udOFReturn.Increment = 1

            ' The four frequency ranges step up by 1 each, from under-frequency trip (0 to 67)
            ' through under-frequency return and over-frequency return to over-frequency trip (3
            ' to 70).
            Call SetMinMaxValues(frmMains.udUFTrip, 0, 67)
            Call SetMinMaxValues(frmMains.trUFTrip, 0, 67)
            Call SetMinMaxValues(frmMains.udUFReturn, 1, 68)
            Call SetMinMaxValues(frmMains.trUFReturn, 1, 68)
            Call SetMinMaxValues(frmMains.udOFReturn, 2, 69)
            Call SetMinMaxValues(frmMains.trOFReturn, 2, 69)
            Call SetMinMaxValues(frmMains.udOFTrip, 3, 70)
            Call SetMinMaxValues(frmMains.trOFTrip, 3, 70)

            Call SetMainsFrequencyMonitoring()

            'Engine
            'Start/Stop

            frmEngine.pCrankDis.Height = 355
            ' The pressure monitor start sensor row is disabled and relabelled "Reserved".
            frmEngine.lblPresMonStartSensor.Enabled = False
            frmEngine.chPresMonStartSensor.Enabled = False
            frmEngine.lblPresMonStartSensor.Text = "Reserved"
            'Speed_Monitoring
            frmEngine.pSpeedMon.Height = 320
            frmEngine.cbEngineSpeed.Enabled = True
            ' Panels are repositioned to fit inside pSpeedMon's new height of 320 before the speed
            ' sensing list is applied.
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.pUnderOverSpeed.Location = New Point(3, 148)
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            Call SetEngSpeedMon(Engine_Speed_Sense)

            Call SetEngCrankDisconnect()
            Call SetEngBattMon(Warning1, Warning1)
            Call SetEngChrgAlt(Warning1)

            'Connection fail
            frmEngine.udCAFailTh.Maximum = 360
            frmEngine.trCAFailTh.Maximum = 360


            'Preheat
            Call SetEngPreheat()
            frmEngine.pPreheat.Height = 162
            Call SetMinMaxValues(frmEngine.udPHTemp, (10), (60))
            Call SetMinMaxValues(frmEngine.trPHTemp, (10), (60))

            'ECO
            'Comonent3
            frmEngine.gbEngCntrlToECU.Visible = False
            frmEngine.gbEngNewComSetup.Visible = False

            'Component4
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngOilPressure)
            frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngCoolTemp)

            frmEngine.lblEngNewEngType.Text = "J1939 Communication"
            ' cbEngNewEngType is refilled from J1939_Enable and set to its first entry. The
            ' following SelectedIndex = 0 calls each require a non-empty list.
            Call SetDropDownProperties(frmEngine.cbEngNewEngType, J1939_Enable)
            frmEngine.cbEngNewEngType.SelectedIndex = 0
            frmEngine.chEngNewEngSpeed.Checked = False
            frmEngine.lblEngNewRunHrs.Text = "Total Run Hours"
            frmEngine.lblEngNewBattVolt.Visible = False
            frmEngine.chEngNewBattVolt.Visible = False
            frmEngine.cbEngNewComFailAct.SelectedIndex = 0
            Call SetDropDownProperties(frmEngine.cbEngNewComFailActiv, Activation_Choices)
            frmEngine.cbEngNewComFailActiv.SelectedIndex = 0
            ' The communication fail activation delay defaults to 1, while the amber, red,
            ' malfunction and protect delays below default to 0.
            frmEngine.udEngNewComFailActivDelay.Value = 1

            frmEngine.cbEngNewAmberAct.SelectedIndex = 0
            frmEngine.cbEngNewAmberActiv.SelectedIndex = 0
            frmEngine.udEngNewAmberDelay.Value = 0
            frmEngine.cbEngNewRedAct.SelectedIndex = 0
            frmEngine.cbEngNewRedActiv.SelectedIndex = 0
            frmEngine.udEngNewRedDelay.Value = 0
            frmEngine.cbEngNewMalfunAct.SelectedIndex = 0
            frmEngine.cbEngNewMalfunActiv.SelectedIndex = 0
            frmEngine.udEngNewMalfunDelay.Value = 0
            frmEngine.cbEngNewProtectAct.SelectedIndex = 0
            frmEngine.cbEngNewProtectActiv.SelectedIndex = 0
            frmEngine.udEngNewProtectDelay.Value = 0

            frmEngine.lblEngLowLvlShut.Text = "Low LOP Action"
            frmEngine.chEngLowLvlShut.Visible = False

            frmEngine.cbLOPAction.Visible = True
            ' Selection is made by item text, so it only takes effect if "None" is one of
            ' cbLOPAction's items.
            frmEngine.cbLOPAction.SelectedItem = "None"

            frmEngine.lblEngLowLvlShutThresh.Text = "Low LOP Threshold"

            frmEngine.udEngLowLvlShutThresh.Minimum = 0
            frmEngine.udEngLowLvlShutThresh.Maximum = 5
            ' 1.2D is a Decimal literal within the 0 to 5 range that was just set.
            frmEngine.udEngLowLvlShutThresh.Value = 1.2D

            frmEngine.lblEngLowLvlWar.Visible = False
            frmEngine.chEngLowLvlWar.Visible = False
            frmEngine.lblEngLowLvlWarThresh.Visible = False
            frmEngine.udEngLowLvlWarThresh.Visible = False
            frmEngine.Label43.Visible = False
            frmEngine.pEngOilPressure.Height = 130

            frmEngine.lblEngHighLvlShut.Text = "High Temp Action"
            frmEngine.chEngHighLvlShut.Visible = False
            frmEngine.cbCoolTempAction.Visible = True
            frmEngine.cbCoolTempAction.SelectedItem = "None"

            frmEngine.lblEngHighLvlShutThresh.Text = "High Temp Threshold"

            frmEngine.udEngHighLvlShutThresh.Minimum = 10
            frmEngine.udEngHighLvlShutThresh.Maximum = 250
            ' The high temperature threshold defaults to 25, inside its 10 to 250 range.
            frmEngine.udEngHighLvlShutThresh.Value = 25

            frmEngine.lblEngHighLvlWar.Visible = False
            frmEngine.chEngHighLvlWar.Visible = False
            frmEngine.lblEngHighLvlWarThresh.Visible = False
            frmEngine.udEngHighLvlWarThresh.Visible = False
            frmEngine.Label50.Visible = False
            frmEngine.pEngCoolantTemp.Height = 130

            'Maintenance
            Call SetMaintenance()
            frmMaintenance.pMaintenance12.Visible = False
            frmMaintenance.pMaintenance.Visible = True

            'Governor

            Call frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEngStartStrategy)
            Call frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovStartStop)
            Call frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)
            frmGovernor.pGen1.Visible = False
            frmGovernor.pGeneral.Visible = True
            frmGovernor.pGeneral.Height = 293

            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"

            frmGovernor.lbSetSpeedSel.Visible = False
            frmGovernor.cbSetSpeedSel.Visible = False
            frmGovernor.cpGovParalleling.Visible = True
            frmGovernor.cpGovParalleling.Location = New Point(1, 155)

            frmGovernor.pGovGenGCUtility.Location = New Point(1, 220)

            frmGovernor.udDroop.Enabled = True

            ' The list is cleared and refilled from Gov_Modes, then the three Universal modes are
            ' removed by their text.
            frmGovernor.cbGovMode.Items.Clear()
            Call SetDropDownProperties(frmGovernor.cbGovMode, Gov_Modes)
            frmGovernor.cbGovMode.Items.Remove("Universal isochronous")
            frmGovernor.cbGovMode.Items.Remove("Universal paralleling")
            frmGovernor.cbGovMode.Items.Remove("Universal droop")

            ' Items(0) throws if no modes are left after the removals, and the Catch then returns
            ' False.
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)

            ' Centering runs after pGeneral's height and the panels inside it have been set.
            Call CenterPanelinTabpage(frmGovernor.tpGovGen, frmGovernor.pGeneral)

            Call SetMinMaxValues(frmGovernor.udParaLow, (500), (4000))
            Call SetMinMaxValues(frmGovernor.trParaLow, (500), (4000))

            frmGovernor.pGenEgovEcono.Location = New Point(3, 55)
            frmGovernor.pGenGains.Height = 320
            ' The governor gains panel is resized before the helper receives
            ' Set_Point_Selection12.
            Call SetGovernorGenEgov(Set_Point_Selection12)

            Call SetGovernorEngEgov()

            'Default values to frmGovernor.cbGovActApp
            frmGovernor.cbGovActApp.SelectedIndex = 1

            Return True
        Catch ex As Exception
            ' Any exception from any step lands here. Steps already run stay applied, and the
            ' exception detail is not passed on.
            Return False
        End Try
    End Function
#End Region

End Module
