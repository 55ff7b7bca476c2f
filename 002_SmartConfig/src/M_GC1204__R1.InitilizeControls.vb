' Configures the shared configuration forms for one product by removing tab pages, hiding,
' showing, relabelling and moving controls, and setting value ranges, then reports success as True
' or False. Control runs top to bottom through a single function in fixed sections: module,
' inputs, outputs, timers, generator, mains, engine and maintenance, governor. Most filling of
' controls is handed to M_Initilization_Controls helpers, which receive product option arrays such
' as DigitalInputSources_GC1204_R1, Warning1 and Warning2, while the literal bounds given here are
' applied to matching up-down and track-bar pairs. The forms are shared instances, so every change
' stays on them after the call, and the governor section also rewrites the shared Gov_Modes array.
' An exception stops the sequence where it happens and yields False, and changes made before that
' point stay in place.
Partial Module M_GC1204__R1
    ''' <summary>
    ''' The function has no declared return type, so its Boolean result comes back as Object. True
    ''' means every section finished. False means some step threw and the forms are only partly set
    ''' up, so callers have to check the result.
    ''' </summary>
    Public Function InitilizeControls_GC1204_R1()

        'Setting pruduct specific parameters
        Try
            ' Product function names are set before any control is touched, so if this call
            ' throws, no form has been changed yet and the result is False.
            SetProductFunctionNames()
            'Common initilization for all products
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = False
            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.SetDateAndTimeToolStripMenuItem.Visible = True


            '--------------------------------------------------------------------------------------------------------------------------

            'Start of Modime Initilization
            '-----------------------------------------------------------------------------------------
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            ' Removing a tab page that is not in the collection has no effect, so these removals
            ' do not fail when a page is already gone.
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpNightModeRestrict)

            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            ' The engine serial number panel is moved to y 63, and its text box is cleared and
            ' then given a fixed default text.
            frmModule.pEngSerNum.Location = New Point(0, 63)
            frmModule.tbEngineSerNum.Clear()
            frmModule.tbEngineSerNum.Text = "blank.id"
            ' Each of the three phone number boxes gets ten zeros as its default entry.
            frmModule.mtServerPh.Text = "0000000000"
            frmModule.mtDealerPh.Text = "0000000000"
            frmModule.mtOwnerPh.Text = "0000000000"

            ''Language Selection is not available for GC1203 R3
            frmModule.pLanguage.Hide()

            'adjust panels and tab page 
            frmModule.pModGen.Location = New Point(0, 83)
            frmModule.pGeneral.Height = 220

            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153

            'Common initilization for GC1203 and GC1201
            frmModule.lbDeepSleepEn.Visible = True
            ' Deep sleep needs both its label and its checkbox to be visible and enabled, because
            ' other products may have hidden or disabled either one.
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True
            'special startup mode enable for gc1203 R3
            frmModule.lblPowerOnMode.Visible = True
            ' Power-on mode is shown here. Its entries come from SetModuleGeneral just below,
            ' which is passed Start_Mode.
            frmModule.cbPowerOnMode.Visible = True


            'set values of control
            M_Initilization_Controls.SetModuleGeneral(Start_Mode)
            M_Initilization_Controls.SetModuleDisp()
            M_Initilization_Controls.SetModuleComm(Communication_Mode)
            ' GSM is added after SetModuleComm has filled the communication mode box, so it goes
            ' to the end of the existing entries and does not replace them.
            frmModule.cbCommMode.Items.Add("GSM")
            '-----------------------------------------------------------------------------------------
            'End of Modime Initilization

            'Start of Input Initilization
            ''---------------------------------------------------------------------------------------------------
            'Removing Config Flags
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            'Set Values of Digital Inputs
            M_Initilization_Controls.SetDigitalInputSources(DigitalInputSources_GC1204_R1)

            ' The same source array is passed for the analog-as-digital inputs, so those inputs
            ' offer the same source choices as the plain digital inputs.
            M_Initilization_Controls.SetAnalogAsDigitalInputSources(DigitalInputSources_GC1204_R1)
            M_Initilization_Controls.SetDigitalInputPolarities()
            M_Initilization_Controls.SetDigitalInputAction(Warning2)
            M_Initilization_Controls.SetDigitalInputActivation()

            ' Default names for the five plain digital inputs. The user can change these names
            ' later.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            ' Polarity, action and activation for the analog-as-digital inputs use Warning2, the
            ' same action list given to the plain digital inputs above.
            M_Initilization_Controls.SetAnalogInputAsDigitalPolarities()
            M_Initilization_Controls.SetAnalogInputAsDigitalAction(Warning2)
            M_Initilization_Controls.SetAnalogInputAsDigitalActivation()

            'Remove all sensor tabpages as this is Digital only product
            'And Generate New pages as required
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            ' Every sensor page listed here is removed. The engine temperature and fuel level
            ' pages are not in this list, so they stay on the tab control.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            'For GC1204 Sensors are
            'LOP , ENG TEMP and Fuel level
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)

            ' Inputs F, G and H are named on the three sensor pages. The panel headers below show
            ' which sensor doubles as which digital input.
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"

            InputSensorCalib.tpLOPInput.Text = "LOP Sensor"
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "LOP Sensor / Dig Input F"

            InputSensorCalib.tpEngTempInput.Text = "Engine Temp Sensor"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Engine Temp Sensor / Dig Input G"

            InputSensorCalib.tpFuelLvlInput.Text = "Fuel Lvl Sensor"
            InputSensorCalib.lblFLSSensorPanelHeader.Text = "Fuel Level Sensor / Dig Input H"
            ' End of Removing confog tabs
            '
            ' Setting Values for Analog Senors (Press (S4),Temp (S3) )
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)
            ' The engine temperature source list comes from Sensor_Selection5. The short and
            ' warning panel is hidden, and the circuit fault warning checkbox and alarm label are
            ' shown.
            InputSensorCalib.pHwtShtWar.Visible = False
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = True
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = False 'not shown for digital input
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.lbTempAlarm.Text() = "Circuit Fault Action"
            ' Setting SelectedIndex to 0 needs at least one item in the box. With an empty list it
            ' throws, and the function returns False.
            InputSensorCalib.cbTempAction.SelectedIndex = 0

            ' If the current value is below the new Minimum of 10, NumericUpDown raises it to 10.
            ' A value above 250 is lowered to 250.
            InputSensorCalib.udTempThres.Minimum = 10
            InputSensorCalib.udTempThres.Maximum = 250

            ' The LOP source list comes from Sensor_Selection4. Its circuit fault action box is
            ' hidden, like the engine temperature one above.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection4)
            InputSensorCalib.chOilAlarm.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            ' The LOP short and warning panel is sent behind other controls, disabled and moved to
            ' (620, 144), so it stays out of use on this page.
            InputSensorCalib.pLOPShtWar.SendToBack()
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = False
            InputSensorCalib.pLOPShtWar.Enabled = False
            InputSensorCalib.pLOPShtWar.Location = New Point(620, 144)
            InputSensorCalib.cbLowAction.SelectedIndex = 0

            'Fuel level Thresold and parameters 
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection6)
            ' Fuel level shutdown, warning and theft alarm start out checked. The fuel action list
            ' is Warning1 and the reference list is Sensor_Reference.
            InputSensorCalib.chFlsShutdownEnable.Checked = True
            InputSensorCalib.chFlsWarningEnable.Checked = True
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning1)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            ' The open-circuit alarm and the sensor reference panel are hidden. Tank capacity is
            ' shown and fuel consumption is hidden.
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = False
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            InputSensorCalib.lblFuelCktOpenAlarm.Visible = False
            ' Tank capacity is capped at 500. A current value above 500 is lowered to it.
            InputSensorCalib.udFuelCap.Maximum = 500

            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Warning"
            InputSensorCalib.lbFuelWarThresh.Text = "Warning Threshold"

            '----------------------------------------------------------------
            'Start of Digital Outputs
            M_Initilization_Controls.SetOutputs(DigitalOutputSources_GC1204_R1)

            'End of output intilization
            '----------------------------------------------------------------

            'Start of Timer Intilization
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            ' The PIU timer tab is removed, the cranking and general timer helpers are run, and
            ' the double-crank panel is hidden.
            M_Initilization_Controls.SetTimerCranking()
            frmTimers.p2xCrank.Visible = False
            M_Initilization_Controls.SetTimerGeneral()
            ' The monitoring panel height is set to 475 after SetTimerGeneral has run.
            frmTimers.pMonitoring.Height = 475
            '
            frmTimers.lbFailStop.Text = "Stop Hold Delay"
            ' The fail-stop label and tooltip now describe a stop hold delay. Its up-down and
            ' track bar both run from 0 to 120.
            frmTimers.ttTimer.SetToolTip(frmTimers.lbFailStop, "Additional time duration for which the engine stop action continues when the engine is detected as stopped.")
            frmTimers.udFailStop.Minimum = 0
            frmTimers.udFailStop.Maximum = 120
            frmTimers.trFailStop.Minimum = 0
            frmTimers.trFailStop.Maximum = 120
            '
            frmTimers.lbStopSol.Text = "Stop Fail Alarm Delay"
            frmTimers.ttTimer.SetToolTip(frmTimers.lbStopSol, "Time duration for which engine executes stop action..")
            ' Raising Minimum to 10 lifts any lower current value of the stop solenoid up-down to
            ' 10.
            frmTimers.udStopSol.Minimum = 10
            frmTimers.udStopSol.Maximum = 120
            frmTimers.trStopSol.Minimum = NumberOfAuxiliaryStings
            frmTimers.trStopSol.Maximum = 120

            'end of timer intilization
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


            'start of generator intilization
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            ' The earth current and generator config tabs are removed before the alternator helper
            ' runs with No_Of_Poles, AC_System and Warning5.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)

            M_Initilization_Controls.SetGeneratorAlternatorConfig(No_Of_Poles, AC_System, Warning5)
            'change group box height
            frmGenerator.pAltConfig.Height = 310
            ' SetMinMaxValues is called with the same bounds for each up-down and its track bar,
            ' so the pair keeps one range. Load voltage is 90 to 450 and load frequency is 40 to
            ' 65.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadVolt, 90, 450)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadVolt, 90, 450)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadFreq, 40, 65)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadFreq, 40, 65)
            ' The voltage monitoring helper runs before the threshold bounds below, so if it also
            ' sets ranges, the bounds set here are the ones that remain.
            M_Initilization_Controls.SetGeneratorVoltageMonitoring()
            ' The warning ranges are the shutdown ranges moved by 5. Under-voltage shutdown is 0
            ' to 395 and its warning is 5 to 400. Over-voltage shutdown is 105 to 800 and its
            ' warning is 100 to 795.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUVShutTh, 0, 395)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUVShutTh, 0, 395)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUVWarTh, 5, 400)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUVWarTh, 5, 400)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOVShutTh, 105, 800)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOVShutTh, 105, 800)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOVWarTh, 100, 795)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOVWarTh, 100, 795)

            'Frequency
            frmGenerator.generatorFrequencyScale = 1
            'Setting Frequecy Vlaues of underfrequency and overfrequency shutdown and warning threshold placing flag in proper place
            frmGenerator.udUFShutTh.DecimalPlaces = 0
            ' All four frequency thresholds show whole numbers only. The generator frequency scale
            ' is set to 1 just above them.
            frmGenerator.udUFWarTh.DecimalPlaces = 0
            frmGenerator.udOFShutTh.DecimalPlaces = 0
            frmGenerator.udOFWarTh.DecimalPlaces = 0
            ' The under-frequency shutdown maximum is 59 and the warning range is 11 to 60, so the
            ' warning range ends one step higher.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUFShutTh, NumberOfAuxiliaryStings, 59)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUFShutTh, NumberOfAuxiliaryStings, 59)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUFWarTh, 11, 60)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUFWarTh, 11, 60)
            ' Over-frequency shutdown is 26 to 75 and its warning is 25 to 74, so the warning
            ' range sits one step below the shutdown range.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOFShutTh, 26, 75)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOFShutTh, 26, 75)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOFWarTh, 25, 74)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOFWarTh, 25, 74)
            ' Unlike the voltage helper, the frequency monitoring helper runs after its bounds
            ' have been set.
            M_Initilization_Controls.SetGeneratorFrequencyMonitoring()
            'Setting Current Transformer Correction to false because of special monitoring configuration which cannot be altered
            'seeting imvisible ct correction
            frmGenerator.pEngCTcorrectn.Visible = False
            'Configuring Generator Current Monitoring
            'GC1201M3, GC1201M4 and GC1203K1 products will not conatin this function
            'For these products Anticipation and Overcurremt Monitoring will be done by Trip Oriented Options
            M_Initilization_Controls.SetGeneratorCurrentMon(Warning2, CT_Location)
            M_Initilization_Controls.SetDropDownProperties(frmGenerator.cbLoadUnbalAction1, Warning1)

            ' The current monitoring panel is shown at (0, 112) inside a parent panel of height
            ' 317.
            frmGenerator.pCM.Visible = True
            frmGenerator.pCM.Location = New Point(0, 112)
            frmGenerator.pCurrMon.Height = 317

            ' Every load unbalance and overload control is made visible and enabled, because other
            ' products may have hidden or disabled any of them.
            frmGenerator.udLoadUnbalTh1.Visible = True
            frmGenerator.udLoadUnbalDelay1.Visible = True
            frmGenerator.trLoadUnbalTh1.Visible = True
            frmGenerator.trLoadUnbalDelay1.Visible = True
            frmGenerator.udLoadMonTh.Enabled = True
            frmGenerator.udOLDelay.Enabled = True
            frmGenerator.trLoadMonTh.Enabled = True
            frmGenerator.trOLDelay.Enabled = True
            frmGenerator.lbLoadUnbalAction.Visible = True
            frmGenerator.lbLoadUnbalTh.Visible = True
            frmGenerator.lbLoadUnbalDelay.Visible = True
            frmGenerator.lbLoadUnbalThUnit.Visible = True
            frmGenerator.lbLoadUnbalDelayUnit.Visible = True
            frmGenerator.cbLoadUnbalAction1.Enabled = True
            frmGenerator.cbLoadUnbalAction1.Visible = True

            ' The overcurrent threshold uses 50 to 130, the same range as the load monitoring
            ' threshold set further down.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOCTh, 50, 130)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOCTh, 50, 130)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadUnbalTh1, 5, 200)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadUnbalTh1, 5, 200)
            ' The load unbalance delay runs from 1 to 600. Its threshold runs from 5 to 200.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadUnbalDelay1, 1, 600)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadUnbalDelay1, 1, 600)

            'Configuring Generator Load Monitoring
            M_Initilization_Controls.SetGeneratorLoadMon(Warning1, Warning1)
            ' Load monitoring takes Warning1 for both of its action lists. The panel height is set
            ' after that helper call.
            frmGenerator.pLoadMon.Height = 200


            'Just setting visiblitiy this control is in GS module which has exavtly same physical address
            'here no updation will be done...only show control
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udGenRate, 0, 800)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trGenRate, 0, 800)

            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadMonTh, 50, 130)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadMonTh, 50, 130)

            'end of generator intilization
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            'start of mains intilization
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            frmMains.tcMains.TabPages.Remove(frmMains.tpVoltMon)
            ' The voltage, frequency and mains monitoring tabs are removed. The mains panel height
            ' is then set to 276.
            frmMains.tcMains.TabPages.Remove(frmMains.tpFreqMon)
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon11)

            'change group box height
            frmMains.pMainsMon.Height = 276

            ' The mains system and phase reversal action default to their first entries, which
            ' throws if either list is empty. Mains is enabled by default.
            frmMains.cbMainsSys.SelectedIndex = 0
            frmMains.cbPhaseRevAction.SelectedIndex = 0

            frmMains.chMainsEnable.Checked = True

            ' The mains configuration helper gets AC_System and Warning4, and the mains voltage
            ' helper runs before the bounds below.
            M_Initilization_Controls.SetMainsConfig11Config(AC_System, Warning4)
            M_Initilization_Controls.SetMainsVoltageMonitoring()

            ' The return ranges are the trip ranges moved by 2. Under-voltage trip is 0 to 398 and
            ' return is 2 to 400. Over-voltage return is 100 to 798 and trip is 102 to 800.
            M_Initilization_Controls.SetMinMaxValues(frmMains.udUVTrip, 0, 398)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trUVTrip, 0, 398)
            M_Initilization_Controls.SetMinMaxValues(frmMains.udUVReturn, 2, 400)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trUVReturn, 2, 400)
            M_Initilization_Controls.SetMinMaxValues(frmMains.udOVReturn, 100, 798)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trOVReturn, 100, 798)
            M_Initilization_Controls.SetMinMaxValues(frmMains.udOVTrip, 102, 800)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trOVTrip, 102, 800)

            ' The mains frequency helper runs before the scale and bounds are set, the reverse of
            ' the generator frequency order.
            M_Initilization_Controls.SetMainsFrequencyMonitoring()
            'Setting Frequecy Vlaues of underfrequency and overfrequency shutdown and warning threshold placing flag in proper place
            frmMains.mainsFrequencyScale = 1
            'Setting Frequecy Vlaues of underfrequency and overfrequency shutdown and warning threshold placing flag in proper place
            frmMains.udUFTrip.DecimalPlaces = 0
            ' Mains frequency thresholds show whole numbers only, and the mains frequency scale is
            ' 1.
            frmMains.udUFReturn.DecimalPlaces = 0
            frmMains.udOFReturn.DecimalPlaces = 0
            frmMains.udOFTrip.DecimalPlaces = 0
            ' The ranges shift by 1. Under-frequency trip is 0 to 67 and return is 1 to 68.
            ' Over-frequency return is 2 to 69 and trip is 3 to 70.
            M_Initilization_Controls.SetMinMaxValues(frmMains.udUFTrip, 0, 67)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trUFTrip, 0, 67)
            M_Initilization_Controls.SetMinMaxValues(frmMains.udUFReturn, 1, 68)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trUFReturn, 1, 68)
            M_Initilization_Controls.SetMinMaxValues(frmMains.udOFTrip, 3, 70)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trOFTrip, 3, 70)
            M_Initilization_Controls.SetMinMaxValues(frmMains.udOFReturn, 2, 69)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trOFReturn, 2, 69)
            'end of mains intilization
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            'start of engine intilization
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            frmEngine.pCrankDis.Height = 355
            ' The pressure monitor start switch is disabled and labelled Reserved, and the crank
            ' disconnect panel height is set to 355.
            frmEngine.lbPresMonStartSwitch.Enabled = False
            frmEngine.chPresMonStartSwitch.Enabled = False
            frmEngine.lbPresMonStartSwitch.Text = "Reserved"

            'setting height of pSpellMon because of zon unchecking flag for GC-1203 R3 (pot5)
            frmEngine.pSpeedMon.Height = 320
            ' Engine speed selection is enabled. The speed monitoring panel above is 320 high.
            frmEngine.cbEngineSpeed.Enabled = True


            'setting location of pEgOvrSpeed because of fist showing pSpeedMon which is hide for GC1700
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            ' The over-speed panel is placed at (3, 105) and the under/over speed panel at (3,
            ' 148), below the speed monitoring controls.
            frmEngine.pUnderOverSpeed.Location = New Point(3, 148)
            'setting maximum and minimum values for waurening point frequency field
            frmEngine.udWpointFreq.Minimum = 0
            ' The W point frequency up-down and track bar both run from 0 to 500.
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500


            ' The speed monitoring helper gets Engine_Speed_Sense. Crank disconnect setup follows
            ' without parameters.
            M_Initilization_Controls.SetEngSpeedMon(Engine_Speed_Sense)

            M_Initilization_Controls.SetEngCrankDisconnect()


            ' Battery monitoring and charging alternator use Warning1 for their actions.
            M_Initilization_Controls.SetEngBattMon(Warning1, Warning1)
            M_Initilization_Controls.SetEngChrgAlt(Warning1)
            M_Initilization_Controls.SetEngPreheat()
            frmEngine.pPreheat.Height = 162 'change group box height
            ' The preheat temperature minimum comes from NumberOfAuxiliaryStings and its maximum
            ' is 60, for both the up-down and the track bar.
            M_Initilization_Controls.SetMinMaxValues(frmEngine.udPHTemp, NumberOfAuxiliaryStings, 60)
            M_Initilization_Controls.SetMinMaxValues(frmEngine.trPHTemp, NumberOfAuxiliaryStings, 60)
            M_Initilization_Controls.SetMaintenance()
            ' After SetMaintenance runs, the alternative maintenance panel is hidden and the
            ' standard one is shown.
            frmMaintenance.pMaintenance12.Visible = False
            frmMaintenance.pMaintenance.Visible = True


            ' The oil, air and fuel maintenance action boxes all get the same
            ' MaintenanceActionGC1X list.
            M_Initilization_Controls.SetDropDownProperties(frmMaintenance.cbOilAction, MaintenanceActionGC1X)
            M_Initilization_Controls.SetDropDownProperties(frmMaintenance.cbAirAction, MaintenanceActionGC1X)
            M_Initilization_Controls.SetDropDownProperties(frmMaintenance.cbFuelAction, MaintenanceActionGC1X)


            'end of engine intilization
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            'start of Governor intilization
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEngStartStrategy)
            ' Three governor tabs are removed. pGen1 is hidden and the general panel is shown with
            ' height 293.
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovStartStop)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)
            frmGovernor.pGen1.Visible = False
            frmGovernor.pGeneral.Visible = True
            frmGovernor.pGeneral.Height = 293
            'By default Direction should be anticlockwise
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"

            ' The set-speed selection label and box are hidden for this product.
            frmGovernor.lbSetSpeedSel.Visible = False
            frmGovernor.cbSetSpeedSel.Visible = False

            ' The paralleling panel sits at y 155 and the utility panel at y 220, which is 65
            ' below it.
            frmGovernor.cpGovParalleling.Visible = True
            frmGovernor.cpGovParalleling.Location = New Point(1, 155)
            frmGovernor.pGovGenGCUtility.Location = New Point(1, 155 + 65)

            'Temporary fix because of frmGovernor.cbGovMode.SelectedIndexChanged in GC1X01
            frmGovernor.cbGovMode.Items.Clear()
            ' The mode names are copied into a list so single entries can be removed. List.Remove
            ' returns False and changes nothing when a name is absent.
            Dim governorModes = Gov_Modes.ToList()
            governorModes.Remove("Universal isochronous")
            governorModes.Remove("Universal paralleling")
            governorModes.Remove("Universal droop")
            ' Gov_Modes is a shared field, so after this line any other code reading it sees the
            ' shortened array. Running this again removes nothing more.
            Gov_Modes = governorModes.ToArray
            frmGovernor.cbGovMode.Items.AddRange(Gov_Modes)
            'End of Temporary fix
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)

            ' Centering runs after pGeneral has been made visible and given its final height of
            ' 293.
            M_Initilization_Controls.CenterPanelinTabpage(frmGovernor.tpGovGen, frmGovernor.pGeneral)

            ' The lower paralleling limit ranges from 500 to 4000, which is 3000 + 1000.
            M_Initilization_Controls.SetMinMaxValues(frmGovernor.udParaLow, 500, 3000 + 1000)
            M_Initilization_Controls.SetMinMaxValues(frmGovernor.trParaLow, 500, 3000 + 1000)


            ' The economy panel is moved to (3, 55) and the gains panel height is set to 320,
            ' before the governor helpers fill them.
            frmGovernor.pGenEgovEcono.Location = New Point(3, 55)
            frmGovernor.pGenGains.Height = 320

            ' The generator governor helper gets Set_Point_Selection12. The engine governor helper
            ' takes no list.
            M_Initilization_Controls.SetGovernorGenEgov(Set_Point_Selection12)
            M_Initilization_Controls.SetGovernorEngEgov()

            ' SelectedIndex 1 needs at least two items in the actuator application box, otherwise
            ' it throws.
            frmGovernor.cbGovActApp.SelectedIndex = 1

            'common code for both engine and generator
            M_Initilization_Controls.ApplicationSettings_GC1203R3_GC1204R1()
            'end of Governor intilization
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            'Intilization completed
            '--------------------------------------------------------------------------------------
            Return True

        Catch ex As Exception
            ' The exception is dropped and nothing is logged. Changes made before the failing step
            ' stay on the forms.
            Return False
        End Try
    End Function

End Module
