' Reconfigures the shared configuration forms for the GC2X R2 controller by hiding, showing,
' renaming, resizing and re-ranging controls and tab pages, and by calling the per-page Set
' helpers with R2 option lists. The one function walks the pages in a fixed sequence (module,
' digital inputs, analog inputs and sensors, outputs, timers, generator, mains, engine,
' maintenance, governor) and changes the global form instances directly. Its result therefore
' depends on the state those forms are in when it is called. On several pages, limits are set
' before the Set helpers run, and captions are overwritten after them. Any exception stops the
' sequence and yields False, and the changes already made stay in place.
Partial Module M_GC2X__R2


#Region "Preset Configuration for GC2X_R2"

    ' This function is used to set Control for R2 Version  
    Public Function InitilizeControlsGC2X_R2() As Boolean

        ' Every step runs inside one Try. A failure at any point skips the remaining pages and
        ' returns False. Nothing is rolled back, so the forms can be left partly configured.
        Try

            ' Clear Controls from Module Signature Page 
            frmMain.lbMain.Controls.Clear()

            ' Show Start Page 
            frmMain.lblStart.Show()


            ' To hide Tab pages 
            NewTabPagesToBeHidden()



            ' To Show Write to Controller Button
            frmMain.tsUpdateFacProfiles.Visible = True

            ' Remove Tab Pages 

            '< Deleting Eco Mode for gc2x R2 >
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            '< Added for adding schedular mode at the end >
            frmModule.tcMod.TabPages.Add(frmModule.tpSchedulerMode)
            'Remove auto exercise for R2
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)

            'Fuel saver mode 
            frmModule.lblFuelSaverMode.Visible = False
            ' The fuel saver selector is hidden together with its label, so R2 shows no fuel saver
            ' option on the module page.
            frmModule.cbFuelSaverMode.Visible = False

            'General Panel
            frmModule.pModGen.Location = New Point(0, 83)
            ' The general panel and its sub-panels are resized after pModGen is moved to y = 83,
            ' so the lamp and deep-sleep block fits below it.
            frmModule.pGeneral.Height = 279
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153

            'Lamp test Label - ModGen Lamp And Deep SleepEn for R2
            frmModule.lbDeepSleepEn.Visible = True
            ' Deep sleep enable is both shown and enabled, so it is usable on R2 even if an
            ' earlier preset left it hidden or disabled.
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True

            'LED Power ON Mode
            frmModule.lblPowerOnMode.Visible = True
            ' The power-on mode selector is made visible before SetModuleGeneral fills it from
            ' Power_On_Modes_1_2.
            frmModule.cbPowerOnMode.Visible = True

            'Function Called to set Module Page Controls 
            SetModuleGeneral(Power_On_Modes_1_2)     ' Power on Modes 
            ' The remaining module sub-pages are populated here. Communication_Mode supplies the
            ' options for the communication selector.
            SetModuleDisp()                'Display 
            SetModuleComm(Communication_Mode) ' GenComm 
            SetModuleSheduler()            ' Sheduler 
            SetModuleBTS()                 ' BTS
            SetModuleCyclic()              ' Cyclic
            SetNightMode()
            ' Disable Auto Exercise Example-Running duration spin counter 
            frmModule.udSchedDurationMins1.Minimum = 2
            ' These minimums are assigned after SetModuleSheduler, so both scheduler duration
            ' spinners end at a floor of 2 minutes. Because NumericUpDown raises Value to a new
            ' Minimum, a current value of 0 or 1 becomes 2.
            frmModule.udSchedDurationMins2.Minimum = 2

            'Restriction in Night mode
            frmModule.tcMod.TabPages.Add(frmModule.tpNightModeRestrict)

            ' Function Called to set Input Digital Source 
            SetDigitalInputSources(M_GC2100_R1.Source2_0)
            ' The digital inputs are configured in the order sources, polarities, action and
            ' activation. The action list is Warning5, so the actions offered come from that list.
            SetDigitalInputPolarities()
            SetDigitalInputAction(Warning5)
            SetDigitalInputActivation()

            'Rename DI sources for GC2x R2
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            DigitalInputs.tbDI2FName.Text = "Auxiliary Input F"
            DigitalInputs.tbDI2GName.Text = "Auxiliary Input G"
            DigitalInputs.tbDI2HName.Text = "Auxiliary Input H"
            DigitalInputs.tbDI2IName.Text = "Auxiliary Input I"


            'Max Value for Delays
            DigitalInputs.udDIADelay.Maximum = 180
            ' Every digital input delay spinner on this page is capped at 180, so a user cannot
            ' enter a larger delay for inputs A to I.
            DigitalInputs.udDIBDelay.Maximum = 180
            DigitalInputs.udDICDelay.Maximum = 180
            DigitalInputs.udDIDDelay.Maximum = 180
            DigitalInputs.udDIEDelay.Maximum = 180
            DigitalInputs.udDI2FDelay.Maximum = 180
            DigitalInputs.udDI2GDelay.Maximum = 180
            DigitalInputs.udDI2HDelay.Maximum = 180
            DigitalInputs.udDI2IDelay.Maximum = 180

            'Function Called to set Input Analog As Digital Source 
            SetAnalogAsDigitalInputSources(M_GC2X__R1.DigitalInputSources_2X_R1)  ' Digital Input Sources                        
            ' Analog inputs used as digital follow the same four-step sequence, using the digital
            ' input source list defined in M_GC2X__R1.
            SetAnalogInputAsDigitalPolarities()
            SetAnalogInputAsDigitalAction(Warning5)
            SetAnalogInputAsDigitalActivation()

            'Rename DI sources for GC2x R2
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input J"
            ' The letters follow the order written here, not the field names: the engine
            ' temperature input is labelled L and the H input is labelled K.
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input L"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input K"
            InputSensorCalib.tbDIMName.Text = "Auxiliary Input M"
            InputSensorCalib.tbDINName.Text = "Auxiliary Input N"
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input O"
            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input P"

            'Max Value for Delays
            InputSensorCalib.udLOPResistiveDIDelay.Maximum = 180
            InputSensorCalib.udEngineTempDIDelay.Maximum = 180
            InputSensorCalib.udDIHDelay.Maximum = 180
            InputSensorCalib.udDIMDelay.Maximum = 180
            InputSensorCalib.udDINDelay.Maximum = 180
            InputSensorCalib.udDIODelay.Maximum = 180
            InputSensorCalib.udS4DigitalInputDelay.Maximum = 180

            'Only Resistive Option Should be available for DI F, L and M 
            InputSensorCalib.cbFlsReference.SelectedIndex = 0
            ' The fuel reference index is set to 0 and its panel is shown, so the first reference
            ' option is selected before the list is rebuilt further down.
            InputSensorCalib.pFuelSenRef.Visible = True

            'Rad Monitoring page should not be available 
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            ' These three pages are removed so they can be reinserted at fixed positions. The
            ' radiator monitoring page is not added back.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpEngTempInput)


            ' The pages are inserted in this order because the second index counts the page just
            ' added. For example, with remaining pages [X, Y], the first insert gives [LOP, X, Y]
            ' and the second gives [LOP, X, EngTemp, Y].
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(2, InputSensorCalib.tpEngTempInput)

            ' The panel headers and tab captions present these inputs generically as Analog Input
            ' 1 and Analog Input 3.
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 1"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Analog Input 3"


            InputSensorCalib.tpLOPInput.Text = "Analog Input 1"

            InputSensorCalib.tpEngTempInput.Text = "Analog Input 3"
            ' The LOP page is selected so the analog input tab control opens on Analog Input 1.
            InputSensorCalib.tcInputAna.SelectedTab = InputSensorCalib.tpLOPInput

            'Engine Temp - Sensor Measurement
            SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection20)
            ' The temperature shutdown and warning checkboxes are cleared, so the preset starts
            ' with both disabled until the user enables them.
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False

            'Only Warning and alarm Option should be available 
            SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            ' The circuit fault checkbox is hidden and the action combo, filled from Warning5,
            ' takes its place under the relabelled caption.
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"

            'Fuel Level Panel
            SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection19)
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            ' The fuel theft checkbox is cleared here but set again further down, so it ends
            ' checked. Each change can raise its CheckedChanged event.
            InputSensorCalib.chFuelTheftAlarm.Checked = False
            ' The reference list is rebuilt from Sensor_Reference after index 0 was chosen above.
            SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            InputSensorCalib.chDispInLitre.Checked = False

            'Only Warning and alarm Option should be available 
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            ' The fuel page uses the same swap as the temperature page: the open-circuit checkbox
            ' is hidden and the Warning5 action combo is shown instead.
            InputSensorCalib.cbFuelAction.Visible = True

            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Warning"
            InputSensorCalib.lbFuelWarThresh.Text = "Warning Threshold"
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            ' The theft threshold is labelled as a rate in percent per hour.
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            ' The fuel level is shown only in relation to tank capacity: the litre panel and the
            ' consumption sub-panel are hidden, and the tank capacity sub-panel is shown.
            InputSensorCalib.pFuelInLtrs.Visible = False
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            ' This final assignment leaves fuel theft alarm enabled by default for R2.
            InputSensorCalib.chFuelTheftAlarm.Checked = True


            'LOP Resistive Sensor Measurement
            SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection18)
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False

            'Only Warning or Alarm Option should be available 
            SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)
            ' The LOP resistive circuit fault also switches from a checkbox to the Warning5 action
            ' combo.
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"


            'Sensor 1 Changed to Auxiliary Threshold selection Panel
            SetDropDownProperties(InputSensorCalib.cbS1SensorSelection, Sensor_Selection30)
            InputSensorCalib.chS1AuxShutdownEnable.Checked = False
            InputSensorCalib.chS1AuxWarningEnable.Checked = False
            ' S1, S2, S3 and S4 each get a threshold type list from Threshold_Type and a circuit
            ' fault action list from Warning5, so their option lists match.
            SetDropDownProperties(InputSensorCalib.cbS1AuxThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS1AuxCircuitFaultAction, Warning5)
            'S1 Shelter Hysteresis value
            InputSensorCalib.lblS1SheltThresh2.Text = "Shelter temp hysteresis"
            'Notification for S1 shelter Temp
            InputSensorCalib.pS1ShelterCktFaultNot.Visible = True
            ' The shelter fault action is visible but disabled with index 1 preselected, so the
            ' user sees the action but cannot change it. The notification checkbox is hidden.
            InputSensorCalib.pS1ShelterCktFaultAction.Visible = True
            InputSensorCalib.pS1ShelterCktFaultAction.Enabled = False
            InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex = 1
            InputSensorCalib.chS1ShelterNotification.Visible = False
            ' The shelter thresholds are limited to 25–300 for high and 1–100 for low.
            ' NumericUpDown clamps any current value that falls outside its new range.
            InputSensorCalib.udS1ShelterHighThreshold.Minimum = 25
            InputSensorCalib.udS1ShelterHighThreshold.Maximum = 300
            InputSensorCalib.udS1ShelterLowThreshold.Minimum = 1
            InputSensorCalib.udS1ShelterLowThreshold.Maximum = 100
            InputSensorCalib.tbS1AuxName.Text = "S1 Sensor"
            ' Both S1 name boxes get the same caption, so the alarm name matches the sensor name.
            InputSensorCalib.tbS1AuxiliaryName.Text = "S1 Sensor"
            'Sensor 2 Changed to Auxiliary Sensor Selection Panel
            SetDropDownProperties(InputSensorCalib.cbS2SensorSelection, Sensor_Selection16)
            InputSensorCalib.chS2ShutdownEnable.Checked = False
            InputSensorCalib.chS2WarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS2ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS2CircuitFaultAction, Warning5)
            ' The advanced auxiliary panel replaces the basic S2 panel.
            InputSensorCalib.pS2AuxAdvanced.Visible = True
            InputSensorCalib.pS2Basic.Visible = False
            InputSensorCalib.tbS2AuxName.Text = "S2 Sensor"
            'LOP Current Sensor Measurement Panel
            SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection27)
            InputSensorCalib.chLOPCurShtEn.Checked = False
            InputSensorCalib.chLOPCurWarnEn.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS3ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS3CircuitFaultAction, Warning5)

            'LOP Current Circuit Fault Action changed to LOP Current Circuit Fault Alarm with only warning and alarm Option 
            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Action"
            ' S3 and S4 are renamed to the same pattern as S1 and S2.
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = "S3 Sensor"
            'Sensor 4 Changed to Auxiliary Sensor 
            SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection28)
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
            SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)
            'LOP Current Circuit Fault Action changed to S4 Circuit Fault Action with only warning and alarm Option 
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"

            'Auxiliary Sensor S4 CALIBRATION TOOL-TIP(6175)
            Dim strS4Tooltip As String = "Sensor S4 will be disabled if governor's 'Set Speed Selection' " _
                                            & "is set to 'Speed Bias Input(0-5V)'."
            ' The same text is attached to the governor set-speed selector further down, so the S4
            ' and set-speed coupling is explained on both pages.
            InputSensorCalib.ttIpSenseCalib.SetToolTip(InputSensorCalib.cbS4SensorSelection, strS4Tooltip)

            'Function Called to set Output 
            SetOutputs(M_GC2X__R1.DigitalOutputSources_2X_R1)

            'Start Relay Configuration Set
            frmOutputs.cbDOASource.SelectedItem = "Start Relay"

            'Function Called to set Outputs Applications
            SetOutputPFCApplicationSettings()

            'function Called to set Timers 
            '<To hide PIU Timers page for 1156>
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            ' === 26039 - Set Timers UI for GC2X
            frmTimers.pEcoGenTimers.Visible = False
            ' The eco generator timer panel is hidden and the module timer panel is shown.
            frmTimers.pModuleTimers.Visible = True

            ' The deep sleep timer is enabled through both its spinner and its trackbar, matching
            ' the deep-sleep enable made usable on the module page.
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True

            ' The crank panel is moved to y = 123 and the cranking group is given height 195 so
            ' the panel fits inside it.
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195

            ' Each spinner and its trackbar get the same maximum so the two controls stay in step.
            ' These limits are set before the timer Set helpers run.
            frmTimers.udMainsTrans.Maximum = 300                      ' in sec
            frmTimers.trMainsTrans.Maximum = 300                      ' in sec

            frmTimers.udAutoStartDelay.Maximum = 300                      ' in sec
            frmTimers.trAutoStartDelay.Maximum = 300                      ' in sec

            ' Spinners and trackbars throw when given a Value outside Minimum to Maximum. Any
            ' value these helpers assign must therefore fit the limits above, or the Catch returns
            ' False.
            SetTimerCranking()
            SetTimerGeneral()
            SetTimerEGGeneral1()
            ' The general timer tab and the monitoring header are both renamed "Start/Stop".
            frmTimers.tpTimerGen.Text = "Start/Stop"
            frmTimers.lbMonitoring.Text = "Start/Stop"
            frmTimers.pNoLoadTransfer.Visible = False
            frmTimers.pAudTim.Location = New Point(0, 60)
            frmTimers.pGenRestOfBasic.Height = 254
            ' The transfer time spinner and trackbar both get a lower limit of 1 second.
            frmTimers.udTransTime.Minimum = 1                      '1 sec
            frmTimers.trTransTime.Minimum = 1                                      '1 sec
            ' The height is set before centring because the next lines read pMonitoring.Height.
            frmTimers.pMonitoring.Height = 346
            center_point = New Point(frmTimers.tpTimerGen.Width / 2, frmTimers.tpTimerGen.Height / 2)
            ' The panel is centred on the tab page by subtracting half its size from the page
            ' centre. For a 600×400 page and a 500-wide, 346-high panel, the centre is (300, 200)
            ' and the location is (50, 27).
            frmTimers.pMonitoring.Location = New Point(center_point.X - frmTimers.pMonitoring.Width / 2, center_point.Y - frmTimers.pMonitoring.Height / 2)

            'function Called to set Generator 
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            'Engine Phase Rotation is not available in GC2x
            frmGenerator.pEngCTcorrectn.Visible = True
            'to enable/disable load unbalance
            frmGenerator.cbLoadUnbalAction.Enabled = True
            ' Load unbalance action, threshold and delay are enabled on both spinners and
            ' trackbars.
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True
            'Di over current should be constant
            frmGenerator.udOCTh.Enabled = True
            ' The over-current threshold and delay are enabled through both controls.
            frmGenerator.udOCDelay.Enabled = True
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

            'NRS timer not available for use 6213.
            frmGenerator.udFLRate.Enabled = False
            ' Both controls for the rate are disabled, so the value can only stay at what
            ' SetGenerator helpers put there.
            frmGenerator.trFLRate.Enabled = False

            ' These heights and locations lay out the alternator, current and load monitoring
            ' panels for the R2 set of visible controls.
            frmGenerator.pAltConfig.Height = 370
            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215)
            frmGenerator.pCM.Height = 139
            frmGenerator.pCurrMon.Height = 254
            frmGenerator.pLoadMon.Height = 309





            ' Every label, unit, combo, spinner and trackbar of the load unbalance block is made
            ' visible, matching the enabling done above.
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


            ' Alternator configuration takes No_Of_Poles and AC_System_1_2 as option lists.
            SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)      ' Alternator Configuration 
            '"Warning"-So that Voltage Surge dont go to Shutdown Action 
            SetGeneratorVoltageMonitoring()
            SetGeneratorFrequencyMonitoring()                           'Frequency Monitoring 
            ' Current and load monitoring use Warning5 for their actions, and current monitoring
            ' also takes CT_Location.
            SetGeneratorCurrentMon(Warning5, CT_Location)
            SetGeneratorLoadMon(Warning5, Warning5)
            ' The earth current panel is hidden and the fan panel is shown. Together with the
            ' captions below, this presents earth and fan monitoring through the fan panel.
            frmGenerator.pEarthCurrMon.Visible = False
            frmGenerator.pFanCurrentMon.Visible = True
            frmGenerator.pFanCurrentMon.Height = 254
            ' The enable checkbox is replaced by a combo with its first entry selected.
            frmGenerator.chFanCurrMonEnable.Visible = False
            frmGenerator.cbFanEarthCurrentMonitoring.Visible = True
            frmGenerator.cbFanEarthCurrentMonitoring.SelectedIndex = 0
            ' The delay, action and threshold sub-panels are stacked 40 pixels apart, at y = 210,
            ' 250 and 290.
            frmGenerator.cpFanEarthCurrentDelay.Location = New Point(0, 210)
            frmGenerator.cpFanEarthLowCurrentAction.Location = New Point(0, 250)
            frmGenerator.cpFanEarthLowCurrentThreshold.Location = New Point(0, 290)
            frmGenerator.tpEarthCurrMon.Text = "Earth/Fan Current Monitoring"
            frmGenerator.lbEarthFanCurrMon.Text = "Earth/Fan Current Monitoring"
            ' Each spinner and trackbar pair lines up by a factor of ten: 9.9 matches trackbar 99
            ' and 0.1 matches 1.
            frmGenerator.udFanLowThreshold.Maximum = 9.9D
            frmGenerator.trFanLowThreshold.Maximum = 99
            frmGenerator.udFanHighThreshold.Minimum = 0.1D
            frmGenerator.trFanHighThreshold.Minimum = 1
            ' The fan current monitoring Set helper runs after the fan threshold limits are in
            ' place.
            SetGenrFanCurrMon(Warning5, Warning5)

            ' The mains monitoring tab is removed, and mains configuration uses the Warning4 list
            ' rather than Warning5.
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)

            'function Called to set Mains 
            frmMains.pMainsMon11.Height = 241
            SetMainsConfig11Config(AC_System_1_2, Warning4)            ' Configuration 
            SetMainsVoltageMonitoring()              ' Voltage Monitoring 
            SetMainsFrequencyMonitoring()            'Frequency Monitoring 


            'Function Called to set Engine 
            'remove battery charging alarm for R2
            frmEngine.cbBattCharg.Checked = False
            ' The over-speed panel is moved to y = 105, and the remaining engine controls are
            ' arranged for R2.
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True
            ' The under-speed action is fixed to Shutdown and its combo hidden, while the
            ' under-speed shutdown checkbox is shown.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            ' The over-speed action is set to Shutdown and the combo disabled, so the user can see
            ' it but not change it.
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True
            frmEngine.pPreheat.Height = 162
            ' The W-point frequency spinner and trackbar share the range 0–500 before the engine
            ' Set helpers run.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            SetEngCrankDisconnect()                   'Crank Disconnect 
            ' Speed sensing uses the EngineSpeedSense_GC2X list, and battery and charging
            ' alternator actions use Warning5.
            SetEngSpeedMon(EngineSpeedSense_GC2X)     'Engine Speed Monitoring 
            SetEngBattMon(Warning5, Warning5)                'Battery Voltage Monitoring 
            SetEngChrgAlt(Warning5)                      'Alternator Charging 
            SetEngPreheat()
            SetEngMPUApplicationSettings()

            'Function Called to set Maintenance 
            SetMaintenance()

            'Function Called to set Governor 
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovEngPID)
            ' Both PID tabs and the eco tab are removed, and their remaining settings are handled
            ' on the EGOV panels below.
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovGenPID)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)
            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"
            ' Variable speed, step rates and eco set speed are hidden, each with its label, unit
            ' and trackbar. The set-speed selector on this page is hidden too.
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
            ' Droop is disabled.
            frmGovernor.udDroop.Enabled = False

            '==== 26276 - New Governor panels Eng EGOV and Gen EGOV
            '============================== Gen PID ================================================
            frmGovernor.pGenPIDEco.Location = New Point(0, 36)
            frmGovernor.pGenGains.Height = 393
            ' pGen1 replaces pGeneral on the governor page, and its actuator direction is set to
            ' the same value as cbActDir.
            frmGovernor.pGen1.Visible = True
            frmGovernor.pGeneral.Visible = False
            frmGovernor.cbActDir1.SelectedItem = "Anti clockwise"
            frmGovernor.pGen1.Height = 204
            'By Defalut selected = "Constant Speed"(Added through 26178 ) 
            SetDropDownProperties(frmGovernor.cbGoverningModepGen1, Governing_Modes)
            ' The governing mode list is filled first, then the Gen EGOV panel is configured with
            ' Set_Point_Selection12.
            SetGovernorGenEgov(Set_Point_Selection12)

            'Set Speed Selection Tool-tip fix(6081).
            Dim strToolTip As String = "Sensor S4 will be disabled if governor's 'Set Speed Selection' is " _
                                        & "set to 'Speed Bias Input(0-5V)'."
            frmGovernor.ttGov.SetToolTip(frmGovernor.cbSetSpeedSel1, strToolTip)
            '============================== Gen PID End ================================================

            '============================== Eng PID ================================================
            SetGovernorEngEgov()
            ' This index is assigned after SetGovernorEngEgov, so it is the actuator application
            ' that remains.
            frmGovernor.cbGovActApp.SelectedIndex = 1

            frmGovernor.flpVariableSpeed.Location = New Point(139, 51)
            frmGovernor.flpVariableSpeed.Height = 285
            ' Removing the idle time control makes the flow layout panel move the following
            ' controls up into its place.
            frmGovernor.flpVariableSpeed.Controls.Remove(frmGovernor.cpInitialIdleTime)
            '============================== Eng EGOV End ================================================
            'Function Called to set Governor Application
            SetGovernorApplicationSettings()

            ' True is returned only when every step above has finished without an exception.
            Return True

        Catch ex As Exception
            ' The exception is discarded. The caller sees only False and has to deal with forms
            ' left in a partly configured state.
            Return False

        End Try
    End Function
#End Region

End Module
