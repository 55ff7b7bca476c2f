' Sets up the program's configuration screens for this controller model: the main window, module,
' digital and analog inputs, outputs, timers, generator, mains and engine forms. One long function
' does it in order. It hides, reorders and renames tab pages and controls. It passes shared list
' arrays such as Warning1, Warning2, Warning7 and the sensor and source tables to helper routines
' in M_Initilization_Controls. It then writes defaults directly onto the same forms. Many settings
' use a ud control paired with a tr control, and several pairs keep the tr side at ten times the
' ud value. Two blocks take their limits from the password held on frmPassword, so that value must
' be set before this runs.
Partial Module M_GC2111__R6
    ''' <summary>
    ''' Returns True only after every step below has run. An exception in any step skips all the
    ''' remaining steps and returns False. The screens then keep whatever had been set up to that
    ''' point, and the caller learns nothing beyond the Boolean.
    ''' </summary>
    Function InitilizeControlsGC_2111_R6() As Boolean
        Try

            ' Clears whatever lbMain was holding and shows lblStart, which resets the main window
            ' before the module screens are rebuilt. The tsGovernor strip is hidden for this
            ' model.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsGovernor.Visible = False

            ' These two tab pages are taken out of tcMod and are not added back anywhere in this
            ' function, so they stay hidden from the user.
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)

            'For GC2111
            frmModule.pGeneral.Height = 187
            ' The deep-sleep label and checkbox are reused for a password lock option. Both are
            ' disabled, so the option can be seen with its tooltip but cannot be changed on this
            ' screen.
            frmModule.lbDeepSleepEn.Text = "Password Lock"

            frmModule.lbDeepSleepEn.Enabled = False
            frmModule.chDeepSleepEn.Enabled = False
            frmModule.ttModule.SetToolTip(frmModule.lbDeepSleepEn, "If enabled only some of the parameters can be edited using controller.")
            ' chBtsEn is also checked again in the BTS block further down, where its ranges and
            ' defaults are set.
            frmModule.chBtsEn.Checked = True

            ' The helpers fill the general, display, communication, cyclic and night mode groups
            ' first. The direct assignments further down then write onto the same frmModule form.
            ' Where both touch the same property, the later assignment here is the value left in
            ' place.
            M_Initilization_Controls.SetModuleGeneral(Power_On_Modes_1_2)
            M_Initilization_Controls.SetModuleDisp()
            M_Initilization_Controls.SetModuleComm(Communication_Mode)
            M_Initilization_Controls.SetModuleCyclic()
            M_Initilization_Controls.SetNightMode()

            frmModule.pCommunication.Location = New System.Drawing.Point(210, 101)
            frmModule.chCANJ1939.Checked = False

            ' All six Modbus slave, baud rate and parity controls are made visible first. The
            ' check below then only decides whether they can be edited.
            frmModule.lbMBSlave.Visible = True
            frmModule.udMBSlave.Visible = True
            frmModule.lbMBBaudrate.Visible = True
            frmModule.cbMBBaudrate.Visible = True
            frmModule.lblParityBit.Visible = True
            frmModule.cbParityBit.Visible = True


            ' This needs cbCommMode to have a selected item at this point. With none, SelectedItem
            ' is Nothing, ToString throws, and the Catch returns False. Only the exact,
            ' case-sensitive text "None" disables the six Modbus controls; any other mode enables
            ' them.
            If frmModule.cbCommMode.SelectedItem.ToString.Equals("None") Then
                frmModule.lbMBSlave.Enabled = False
                frmModule.udMBSlave.Enabled = False
                frmModule.lbMBBaudrate.Enabled = False
                frmModule.cbMBBaudrate.Enabled = False
                frmModule.lblParityBit.Enabled = False
                frmModule.cbParityBit.Enabled = False
            Else
                frmModule.lbMBSlave.Enabled = True
                frmModule.udMBSlave.Enabled = True
                frmModule.lbMBBaudrate.Enabled = True
                frmModule.cbMBBaudrate.Enabled = True
                frmModule.lblParityBit.Enabled = True
                frmModule.cbParityBit.Enabled = True
            End If

            'J1939 tab for 2111
            frmModule.cbAmberAction.SelectedIndex = 0
            ' Each J1939 action and activation list, including cbAmberAction above, is set to its
            ' first entry. Every one of these lists must already hold at least one item, or
            ' setting index 0 throws and the function returns False.
            frmModule.cbAmberActiv.SelectedIndex = 0
            frmModule.cbRedAction.SelectedIndex = 0
            frmModule.cbRedActiv.SelectedIndex = 0
            frmModule.cbMalfunAction.SelectedIndex = 0
            frmModule.cbMalfunActiv.SelectedIndex = 0
            frmModule.cbProAction.SelectedIndex = 0
            frmModule.cbProActiv.SelectedIndex = 0

            frmModule.tpModComm.Text = "Modbus Communication"


            frmModule.chBtsEn.Checked = True
            ' The BTS threshold limits are set before the values, so each value falls inside its
            ' new range. The tr control runs at ten times the ud control: 40 to 55 on ud maps to
            ' 400 to 550 on tr, and the default 46.5 is written as 465.
            frmModule.udBtsTh.Minimum = 40
            frmModule.udBtsTh.Maximum = 55
            frmModule.trBtsTh.Minimum = 400
            frmModule.trBtsTh.Maximum = 550

            frmModule.udBtsTh.Value = 46.5D
            frmModule.trBtsTh.Value = 465
            ' The delay, duration and cyclic pairs use the same scale on both controls, so the
            ' same number goes to each: 10 and 270 here, 240 for both cyclic periods, and 480 for
            ' the night mode off duration.
            frmModule.udBtsDelay.Value = 10
            frmModule.trBtsDelay.Value = 10
            frmModule.udBtsDGDuratn.Value = 270
            frmModule.trBtsDGDuratn.Value = 270

            frmModule.udCyclicDGModeOff.Value = 240
            frmModule.trCyclicDGModeOff.Value = 240

            frmModule.udCyclicDGModeOn.Value = 240
            frmModule.trCyclicDGModeOn.Value = 240
            frmModule.udNIghtModeOffDuration.Value = 480
            frmModule.trNIghtModeOffDuration.Value = 480

            ' Each of the nine digital input delay fields gets a maximum of 180 before the source,
            ' polarity, action and activation lists are filled. The analog-as-digital inputs
            ' further down receive the same 180 maximum.
            DigitalInputs.udDIADelay.Maximum = 180
            DigitalInputs.udDIBDelay.Maximum = 180
            DigitalInputs.udDICDelay.Maximum = 180
            DigitalInputs.udDIDDelay.Maximum = 180
            DigitalInputs.udDIEDelay.Maximum = 180
            DigitalInputs.udDI2FDelay.Maximum = 180
            DigitalInputs.udDI2GDelay.Maximum = 180
            DigitalInputs.udDI2HDelay.Maximum = 180
            DigitalInputs.udDI2IDelay.Maximum = 180

            '======================================================================================
            M_Initilization_Controls.SetDigitalInputSources(DigitalInputSources_GC2111_R6)
            '=======================================================================================
            M_Initilization_Controls.SetDigitalInputPolarities()
            ' The digital input actions are built from Warning7. The same array is used later for
            ' the analog-as-digital inputs, both fan current monitors, and the battery and charge
            ' alternator actions.
            M_Initilization_Controls.SetDigitalInputAction(Warning7)
            M_Initilization_Controls.SetDigitalInputActivation()

            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            DigitalInputs.tbDI2FName.Text = "Auxiliary Input F"
            DigitalInputs.tbDI2GName.Text = "Auxiliary Input G"
            DigitalInputs.tbDI2HName.Text = "Auxiliary Input H"
            DigitalInputs.tbDI2IName.Text = "Auxiliary Input I"

            '---------------------------------------------------------------------------------------------------------------------------------
            'For Analog as Digital Input
            InputSensorCalib.udLOPResistiveDIDelay.Maximum = 180
            InputSensorCalib.udEngineTempDIDelay.Maximum = 180
            InputSensorCalib.udDIHDelay.Maximum = 180
            InputSensorCalib.udDIMDelay.Maximum = 180
            InputSensorCalib.udDINDelay.Maximum = 180
            InputSensorCalib.udDIODelay.Maximum = 180
            InputSensorCalib.udS4DigitalInputDelay.Maximum = 180

            '======================================================================================
            M_Initilization_Controls.SetAnalogAsDigitalInputSources(DigitalInputSources_GC2111_R6)
            '=======================================================================================

            M_Initilization_Controls.SetAnalogInputAsDigitalPolarities()
            M_Initilization_Controls.SetAnalogInputAsDigitalAction(Warning7)
            M_Initilization_Controls.SetAnalogInputAsDigitalActivation()

            ' The letters do not follow control order here: the engine temperature input is named
            ' L while DIH is named K. The S2 input keeps a sensor name instead of a letter.
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input J"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input L"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input K"
            InputSensorCalib.tbDIMName.Text = "Auxiliary Input M"
            InputSensorCalib.tbDINName.Text = "Auxiliary Input N"
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input O"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "Auxiliary Input P"
            InputSensorCalib.tbS2AuxName.Text = "S2 Sensor"

            '-------------------------------------
            'Analog input tabs
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            ' Three analog tabs are removed, then two are put back at fixed indexes. tpRadMon is
            ' not re-added, so it stays hidden. Insert at 0 makes LOP the first tab, and Insert at
            ' 2 makes engine temperature the third tab, after whichever page now sits at index 1.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpEngTempInput)

            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(2, InputSensorCalib.tpEngTempInput)

            ' The LOP and HWT panels are relabelled as Analog Input 1 and 3. Selecting tpLOPInput
            ' makes the tab control open on Analog Input 1.
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 1"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Analog Input 3"
            InputSensorCalib.tpLOPInput.Text = "Analog Input 1"
            InputSensorCalib.tpEngTempInput.Text = "Analog Input 3"

            InputSensorCalib.tcInputAna.SelectedTab = InputSensorCalib.tpLOPInput

            '---------------------------------------------------------------
            'ANAlOG INPUT 5------- BUSBAR TEMP
            '------------------------------------------
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbTempAction, Warning1)

            '---------------------------------------------------------------
            'Analog input 2 
            '-------------------------------------------------------------------
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS2Action, Warning2)

            ' cbLowAction is chosen by its text, so "Shutdown" is selected only if the list
            ' already holds an entry with exactly that text.
            InputSensorCalib.udLowThres.Value = 2
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.cbLowAction.SelectedItem = "Shutdown"
            'Polarity Not Required

            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_SelectionJ1939)
            ' After the list is filled from Sensor_SelectionJ1939, the J1939 lube oil entry is
            ' removed by exact text. If the string does not match an entry character for
            ' character, the list keeps it. The coolant source and engine speed lists below are
            ' trimmed the same way.
            InputSensorCalib.cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure By J1939")
            InputSensorCalib.chOilAlarm.Visible = False
            ' For this input the circuit fault is an action list filled from Warning1, shown in
            ' place of chOilAlarm, which is hidden.
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning1)
            '---------------------------------------------------------------------------------------
            'Fuel Level Sensor
            '---------------------------------------------------------------------------------------
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection19)
            ' The notification threshold, 12, is set above the shutdown threshold, 10. The labels
            ' are renamed to describe a notification rather than a warning.
            InputSensorCalib.udFuelShutThresh.Value = 10
            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Notification"
            InputSensorCalib.lbFuelWarThresh.Text = "Notification Threshold"
            InputSensorCalib.udFuelNotThresh.Value = 12

            ' The tank capacity sub-panel is shown with 100 as its default. The theft alarm is
            ' enabled at 50, and the unit label reads percent per hour.
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.udFuelCap.Value = 100
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            InputSensorCalib.udFuelTheftTh.Value = 50
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"

            ' The circuit-open checkbox is disabled and hidden along with its label, and the fuel
            ' action list is hidden too.
            InputSensorCalib.chFuelCktOpenAlarm.Enabled = False
            InputSensorCalib.lblFuelCktOpenAlarm.Visible = False
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.cbFuelAction.Visible = False

            '---------------------
            InputSensorCalib.subpFuelConsumption.Visible = True
            ' The fuel consumption panel is shown at a fixed point and the liters panel is hidden.
            ' The heights of pAIC and pFLS and the gbFuellvl position are fixed pixel values and
            ' do not adjust if sub-panels are shown or hidden later.
            InputSensorCalib.subpFuelConsumption.Location = New System.Drawing.Point(383, 59)
            InputSensorCalib.pFuelInLtrs.Visible = False
            InputSensorCalib.pAIC.Height = 407
            InputSensorCalib.pFLS.Height = 313
            InputSensorCalib.gbFuellvl.Location = New System.Drawing.Point(0, 160)

            '-------------------------------------------------------------------------------
            'Analog Input 3
            '-----------------------------------------------------
            InputSensorCalib.udTempThres.Value = 110
            ' With the temperature threshold at 110, the HWT circuit fault warning starts enabled.
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Checked = True

            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection21)
            ' The J1939 coolant entry is removed by its exact text, spelling included, so this
            ' string must match the Sensor_Selection21 entry for the removal to take effect.
            InputSensorCalib.cbAnalogHwtSource.Items.Remove("Coolent Temperature By J1939")

            '-------------------------------------------------------------------------------
            'Analog Input 4 -- S1 Sensor 'firstly for Digital Zone

            InputSensorCalib.cbS1Action.SelectedIndex = 0
            ' The S1 action and threshold type both take their first entry, so each list needs at
            ' least one item here or the Catch returns False.
            InputSensorCalib.cbS1ThresholdType.SelectedIndex = 0

            ' The S1 shelter circuit fault panel, its thresholds, monitoring delay, DG run
            ' duration and notification checkbox are all shown and enabled before the sensor list
            ' is filled from Sensor_Selection29.
            InputSensorCalib.pS1ShelterCktFaultNot.Visible = True

            InputSensorCalib.udS1ShelterHighThreshold.Enabled = True
            InputSensorCalib.udS1ShelterLowThreshold.Enabled = True
            InputSensorCalib.udS1ShelterMonitoringDelay.Enabled = True
            InputSensorCalib.udS1ShelterDGRunDuration.Enabled = True
            InputSensorCalib.lbl1ShelterCktFaultAction.Text = "Circuit Fault Notification"

            InputSensorCalib.chS1ShelterNotification.Visible = True
            InputSensorCalib.chS1ShelterNotification.Enabled = True
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS1SensorSelection, Sensor_Selection29)

            '---------------------------------------------------------------------------------------------
            'S2 SENSOR  '' NOW THEME FIRST FOR DIGITAL ZONE
            '--------------------------------------------------------------------
            InputSensorCalib.cbS2ThresholdType.SelectedIndex = 0

            ' BringToFront raises pS2Basic in the z-order, so it is drawn over any other S2 panel
            ' sharing its area.
            InputSensorCalib.pS2Basic.Visible = True
            InputSensorCalib.pS2Basic.BringToFront()

            InputSensorCalib.lblS2CircuitFaultAction.Text = "Circuit Fault Warning"
            ' For S2 the circuit fault is a checkbox, chS2CktAlarm, and the action list is hidden.
            ' The current LOP sensor below does the reverse.
            InputSensorCalib.cbS2CircuitFaultAction.Visible = False
            InputSensorCalib.chS2CktAlarm.Visible = True
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS2SensorSelection, Sensor_Selection16)

            '--------------------------------------
            '3Q LOE PRESSURE Sensor
            '-------------------------------------

            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection37)

            ' For the current LOP sensor, the circuit fault checkbox is hidden.
            ' cbS3CircuitFaultAction, filled from Warning1, is shown instead.
            InputSensorCalib.chLOPCurCktAlarm.Visible = False

            InputSensorCalib.cbS3CircuitFaultAction.Visible = True
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS3CircuitFaultAction, Warning1)
            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Action"

            '------------------------------

            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection36)

            ' Every S4 shutdown and warning control, with its label, is hidden, and so is the S4
            ' circuit fault action. Panel2 is then given a fixed height of 403.
            InputSensorCalib.Label88.Visible = False
            InputSensorCalib.chS4ShutdownEnable.Visible = False
            InputSensorCalib.lblS4ShutdownThreshold.Visible = False
            InputSensorCalib.udS4ShutdownThreshold.Visible = False

            InputSensorCalib.Label87.Visible = False
            InputSensorCalib.chS4WarningEnable.Visible = False

            InputSensorCalib.lblS4WarningThreshold.Visible = False
            InputSensorCalib.udS4WarningThreshold.Visible = False
            InputSensorCalib.lblS4CircuitFaultAction.Visible = False
            InputSensorCalib.cbS4CircuitFaultAction.Visible = False
            InputSensorCalib.Panel2.Height = 403

            '------------------------------------------------- for basic fuel amp ana input 7------------------------------------------------------------

            InputSensorCalib.GroupBox4.Location = New System.Drawing.Point(3, 140)
            ' GroupBox4 and gbS4FuelTankMod are placed at fixed coordinates that match the fixed
            ' panel heights set around them.
            InputSensorCalib.GroupBox4.Width = 799
            InputSensorCalib.GroupBox4.Height = 143

            InputSensorCalib.pS4AuxSensor.Height = 395
            InputSensorCalib.lblS4FuelVoltInLiter.Visible = False
            InputSensorCalib.chS4FuelVoltInLiter.Visible = False

            InputSensorCalib.Panel3.Height = 120
            InputSensorCalib.gbS4FuelTankMod.Location = New System.Drawing.Point(2, 117)

            InputSensorCalib.Label150.Visible = True
            ' The S4 tank type is checked and the S4 voltage warning label is renamed to a fuel
            ' theft alarm. The capacity field, its label and Label83 are hidden.
            InputSensorCalib.chS4_TankTyp.Checked = True
            InputSensorCalib.lblS4FuelVoltWar.Text = "Fuel Theft Alarm"

            InputSensorCalib.lblS4FuelVoltCap.Visible = False
            InputSensorCalib.udS4FuelVoltCap.Visible = False
            InputSensorCalib.Label83.Visible = False

            ' These two controls were hidden a few lines above. This later assignment wins, so
            ' they end up visible.
            InputSensorCalib.lblS4FuelVoltInLiter.Visible = True
            InputSensorCalib.chS4FuelVoltInLiter.Visible = True


            InputSensorCalib.lblS4FuelVoltNoti.Text = "Low Fuel Level Notification"
            InputSensorCalib.lblS4FuelVoltNotiThre.Text = "Notification Threshold"


            frmOutputs.pOutputs.Height = 357
            ' The outputs panel height is set before SetOutputs fills the outputs from the
            ' DigitalOutputSources_GC2111_R6 table.
            M_Initilization_Controls.SetOutputs(DigitalOutputSources_GC2111_R6)

            ' The PIU and EcoGen timer tabs are removed. The crank and audible alarm panels are
            ' moved to fixed points, and the monitoring, general, load and cranking panels get
            ' fixed heights.
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            frmTimers.p2xCrank.Location = New System.Drawing.Point(0, 123) ''for cranking and stoping timer
            frmTimers.pAudTim.Location = New System.Drawing.Point(0, 60) 'for audible alarm timer
            frmTimers.pMonitoring.Height = 471

            frmTimers.pGenRestOfBasic.Height = 288  'for general timer
            frmTimers.pNoLoadTransfer.Height = 164   'For load timer
            ' Both controls of the transfer time pair get a minimum of 1 on the same scale.
            frmTimers.udTransTime.Minimum = 1
            frmTimers.trTransTime.Minimum = 1

            frmTimers.p2xCrank.Visible = True  'for cranking timer
            frmTimers.pCranking.Height = 195

            ' The cranking and general timer helpers run after the timer panels are laid out and
            ' p2xCrank is made visible.
            M_Initilization_Controls.SetTimerCrankingGC2111R5()
            M_Initilization_Controls.SetTimerGeneralGC2111R5()

            ' Three generator tabs are removed and two are added back with Add, which appends
            ' them. tpGenConfig is left out, and the earth current and load monitoring tabs move
            ' to the end in that order.
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenLoadMon)

            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Add(frmGenerator.tpGenLoadMon)
            frmGenerator.pAltConfig.Height = 374 ' For Altenator Config Function
            M_Initilization_Controls.SetDropDownProperties(frmGenerator.cbACSys, AC_System_1_2) 'For Alterator Configuration
            M_Initilization_Controls.SetDropDownProperties(frmGenerator.cbDGPhaseRotAct, Warning2) 'For Alterator Configuration
            ' Generator voltage runs from 180 to 270 with a default of 185, and frequency runs
            ' from 44 to 56 with a default of 47. Both controls of each pair use the same scale
            ' here, unlike the mains frequency pairs below.
            frmGenerator.udLoadVolt.Minimum = 180 'For Gen Volt
            frmGenerator.udLoadVolt.Maximum = 270
            frmGenerator.trLoadVolt.Minimum = 180
            frmGenerator.trLoadVolt.Maximum = 270
            frmGenerator.udLoadVolt.Value = 185
            frmGenerator.trLoadVolt.Value = 185
            frmGenerator.udLoadFreq.Minimum = 44   'For Gen Freq
            frmGenerator.udLoadFreq.Maximum = 56
            frmGenerator.trLoadFreq.Minimum = 44
            frmGenerator.trLoadFreq.Maximum = 56
            frmGenerator.udLoadFreq.Value = 47
            frmGenerator.trLoadFreq.Value = 47

            '=========================================================
            M_Initilization_Controls.SetGeneratorVoltageMonitoringGC2111R5() ' For Generator Voltage Monitering 
            '=========================================================
            M_Initilization_Controls.SetGeneratorFrequencyMonitoringGC2111R5() 'For Generator Frequency Monitoring
            '---------------------------------------------------------

            frmGenerator.pCurrMon.Height = 255 'For Current Monitoring
            ' cbOCAction is filled before SetGeneratorCurrentMon runs. The CT primary, CT location
            ' and over current values written after the helper are the ones left wherever they
            ' touch the same controls.
            M_Initilization_Controls.SetDropDownProperties(frmGenerator.cbOCAction, Warning2)
            '=============================================================================================
            M_Initilization_Controls.SetGeneratorCurrentMon(Warning2, CT_Location) 'For Current Monitoring
            '=============================================================================================

            frmGenerator.udCTPri.Value = 100
            frmGenerator.pCTLocation.Location = New System.Drawing.Point(-1, 218)
            ' The CT location is chosen by the text "On Load Cable". cbCTLocation stays visible
            ' while the other CT location label and list are hidden.
            frmGenerator.cbCTLocation.SelectedItem = "On Load Cable"
            frmGenerator.cbCTLocation.Visible = True
            frmGenerator.lbCTLoc.Visible = False
            frmGenerator.cbCTLoc.Visible = False

            frmGenerator.pEngCTcorrectn.Visible = True
            frmGenerator.cbOCAction.SelectedItem = "Shutdown"
            frmGenerator.udOCTh.Enabled = True 'For Over Current Monitoring 
            frmGenerator.trOCTh.Enabled = True
            frmGenerator.udOCTh.Value = 44
            frmGenerator.trOCTh.Value = 44
            frmGenerator.trOCDelay.Enabled = True
            ' The over current delay maximum is raised to 600 on both controls before the delay is
            ' set to 3. The threshold is set to 44 after both threshold controls are enabled.
            frmGenerator.udOCDelay.Maximum = 600
            frmGenerator.trOCDelay.Maximum = 600
            frmGenerator.udOCDelay.Value = 3
            frmGenerator.trOCDelay.Value = 3
            frmGenerator.pLoadMon.Height = 342   'to show Generator Rate of Change

            '---------------------------------
            'ol
            '----------------------------------
            M_Initilization_Controls.SetDropDownProperties(frmGenerator.cbOLAction1, Warning2)
            M_Initilization_Controls.SetDropDownProperties(frmGenerator.cbLoadUnbalAction11, Warning2)

            ' udGenRate and trGenRate are written twice. First they are set to 15; then, after the
            ' maximum is raised to 800, they are set to 8, which is the value that remains.
            frmGenerator.udGenRate.Value = 15
            frmGenerator.trGenRate.Value = 15
            ' Both lists were just filled by SetDropDownProperties. Clear and AddRange rebuild
            ' each one from Warning2, so each holds the Warning2 entries once. Clear also drops
            ' any selection, which is why cbLoadUnbalAction11 gets index 0 again and cbOLAction1
            ' gets its selection set further down.
            frmGenerator.cbOLAction1.Items.Clear()
            frmGenerator.cbOLAction1.Items.AddRange(Warning2)
            frmGenerator.cbLoadUnbalAction11.Items.Clear()
            frmGenerator.cbLoadUnbalAction11.Items.AddRange(Warning2)
            frmGenerator.cbLoadUnbalAction11.SelectedIndex = 0
            frmGenerator.udGenRate.Maximum = 800
            frmGenerator.trGenRate.Maximum = 800
            frmGenerator.udGenRate.Value = 8
            frmGenerator.trGenRate.Value = 8

            frmGenerator.pFullLoadRating.Visible = True
            frmGenerator.udFullLoadCurr.Value = 1
            frmGenerator.trFullLoadCurr.Value = 1

            frmGenerator.cbOLAction1.SelectedItem = "Shutdown"
            ' The overload threshold minimum is raised to 100 before the value 111 is written. The
            ' overload delay is capped at 60 and set to 3, and load imbalance is set to 60.
            frmGenerator.udLoadMonTh1.Minimum = 100 'For Over Load And under Load Monitoring
            frmGenerator.trLoadMonTh1.Minimum = 100
            frmGenerator.udLoadMonTh1.Value = 111
            frmGenerator.trLoadMonTh1.Value = 111

            frmGenerator.udOLDelay1.Maximum = 60
            frmGenerator.trOLDelay1.Maximum = 60
            frmGenerator.udOLDelay1.Value = 3
            frmGenerator.trOLDelay1.Value = 3
            frmGenerator.udUnbalLoadActThresh11.Value = 60 'For Load Imbalance
            '------------------------------------------
            'Genrator fan current monitoring
            '------------------------------------------
            M_Initilization_Controls.SetGenrFanCurrMon(Warning7, Warning7)
            ' Both fan current actions take Warning7. The earth current panel is hidden and the
            ' fan panel shown, and the tab is renamed, so tpEarthCurrMon now carries fan current
            ' monitoring.
            M_Initilization_Controls.SetDropDownProperties(frmGenerator.cbECMCurrActn, Warning1) 'For Screen Earth current monitoring
            frmGenerator.pEarthCurrMon.Visible = False
            frmGenerator.pFanCurrentMon.Visible = True
            frmGenerator.tpEarthCurrMon.Text = "Fan Current Monitoring"


            ' The fan threshold tr controls run at ten times the ud side: the minimum 0.1 maps to
            ' 1, the default 0.2 maps to 2, and the low threshold maximum 9.9 maps to 99. Both fan
            ' delay controls get a minimum of 1.
            frmGenerator.udFanHighThreshold.Minimum = 0.1D
            frmGenerator.trFanHighThreshold.Minimum = 1
            frmGenerator.udFanHighThreshold.Value = 0.2D
            frmGenerator.trFanHighThreshold.Value = 2

            frmGenerator.udFanLowThreshold.Maximum = 9.9D
            frmGenerator.trFanLowThreshold.Maximum = 99

            frmGenerator.udFanCurrDelay.Minimum = 1
            frmGenerator.trFanCurrDelay.Minimum = 1

            'Main's

            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            ' The tppMainsMon tab is removed and the mains system list is filled from
            ' AC_System_1_2. Mains monitoring is then enabled and "3 Phase" is chosen by text,
            ' which selects it only if that array holds that exact entry.
            M_Initilization_Controls.SetDropDownProperties(frmMains.cbMainsSys11, AC_System_1_2)

            frmMains.chMainsMonEn.Checked = True

            frmMains.pMainsMon11.Height = 243
            frmMains.lblMainsPartialHealthyDetect.Text = "3Ph Calculation EN For 1Ph"
            frmMains.cbMainsSys11.SelectedItem = "3 Phase"
            frmMains.cbMainsPhRevDetection.Checked = False
            frmMains.cbMainsPhaseRotAct.SelectedItem = "None"

            ' When frmPassword.Password equals this fixed string, the mains voltage pairs get the
            ' first, wider set of limits; any other value gets the second set. In both sets, each
            ' pair has its limits written before its value, and the ud and tr controls share one
            ' scale.
            If frmPassword.Password = "2019" Then
                ' Under-voltage defaults put return above trip, 130 over 100 here and 165 over 160
                ' in the other branch. Over-voltage return ranges sit 2 below the trip ranges: 248
                ' to 283 against 250 to 285, and 200 to 272 against 202 to 274.
                frmMains.udUVTrip.Minimum = 99
                frmMains.udUVTrip.Maximum = 228
                frmMains.trUVTrip.Minimum = 99
                frmMains.trUVTrip.Maximum = 228
                frmMains.udUVTrip.Value = 100
                frmMains.trUVTrip.Value = 100

                frmMains.udUVReturn.Minimum = 124
                frmMains.udUVReturn.Maximum = 230
                frmMains.trUVReturn.Minimum = 124
                frmMains.trUVReturn.Maximum = 230
                frmMains.udUVReturn.Value = 130
                frmMains.trUVReturn.Value = 130

                frmMains.udOVTrip.Minimum = 250
                frmMains.udOVTrip.Maximum = 285
                frmMains.trOVTrip.Minimum = 250
                frmMains.trOVTrip.Maximum = 285
                frmMains.udOVTrip.Value = 280
                frmMains.trOVTrip.Value = 280

                frmMains.udOVReturn.Minimum = 248
                frmMains.udOVReturn.Maximum = 283
                frmMains.trOVReturn.Minimum = 248
                frmMains.trOVReturn.Maximum = 283
                frmMains.udOVReturn.Value = 278
                frmMains.trOVReturn.Value = 278

            Else
                frmMains.udUVTrip.Minimum = 156
                frmMains.udUVTrip.Maximum = 240
                frmMains.trUVTrip.Minimum = 156
                frmMains.trUVTrip.Maximum = 240
                frmMains.udUVTrip.Value = 160
                frmMains.trUVTrip.Value = 160

                frmMains.udUVReturn.Minimum = 158
                frmMains.udUVReturn.Maximum = 242
                frmMains.trUVReturn.Minimum = 158
                frmMains.trUVReturn.Maximum = 242
                frmMains.udUVReturn.Value = 165
                frmMains.trUVReturn.Value = 165

                frmMains.udOVTrip.Minimum = 202
                frmMains.udOVTrip.Maximum = 274
                frmMains.trOVTrip.Minimum = 202
                frmMains.trOVTrip.Maximum = 274
                frmMains.udOVTrip.Value = 270
                frmMains.trOVTrip.Value = 270

                frmMains.udOVReturn.Minimum = 200
                frmMains.udOVReturn.Maximum = 272
                frmMains.trOVReturn.Minimum = 200
                frmMains.trOVReturn.Maximum = 272
                frmMains.udOVReturn.Value = 265
                frmMains.trOVReturn.Value = 265
            End If
            ' The mains frequency tr controls run at ten times the ud side. Under frequency trip
            ' is 40 to 48, which maps to 400 to 480, with 45 mapping to 450. Its return range of
            ' 41 to 49 sits 1 above. Over frequency trip is 52 to 60 with a default of 54, and its
            ' return range of 51 to 59 sits 1 below, with a default of 53.
            frmMains.udUFTrip.Minimum = 40 'For Under Frequency Monitoring of Mains
            frmMains.udUFTrip.Maximum = 48
            frmMains.trUFTrip.Minimum = 400
            frmMains.trUFTrip.Maximum = 480
            frmMains.udUFTrip.Value = 45
            frmMains.trUFTrip.Value = 450
            frmMains.udUFReturn.Minimum = 41
            frmMains.udUFReturn.Maximum = 49
            frmMains.trUFReturn.Minimum = 410
            frmMains.trUFReturn.Maximum = 490
            frmMains.udUFReturn.Value = 46
            frmMains.trUFReturn.Value = 460

            frmMains.udOFTrip.Minimum = 52
            frmMains.udOFTrip.Maximum = 60
            frmMains.trOFTrip.Minimum = 520
            frmMains.trOFTrip.Maximum = 600
            frmMains.udOFTrip.Value = 54
            frmMains.trOFTrip.Value = 540
            frmMains.udOFReturn.Minimum = 51
            frmMains.udOFReturn.Maximum = 59
            frmMains.trOFReturn.Minimum = 510
            frmMains.trOFReturn.Maximum = 590
            frmMains.udOFReturn.Value = 53
            frmMains.trOFReturn.Value = 530

            '---------------------------------------------------------------------------------

            'Engine Tab


            frmEngine.udStartAttempts.Maximum = 10
            ' Start attempts are capped at 10 before the value 3 is written. The preferred
            ' transfer time default is 0.1.
            frmEngine.udStartAttempts.Value = 3  'For Start Attempts
            frmEngine.udPresTranTime.Value = 0.1D 'For Preferred Transfer Time
            ' The protection-disable limits are set on both controls: 25 for frequency and 800 for
            ' speed.
            frmEngine.udDisFreq.Maximum = 25    'For Disable protection upto 
            frmEngine.trDisFreq.Maximum = 25
            frmEngine.udDisSpeed.Maximum = 800
            frmEngine.trDisSpeed.Maximum = 800
            '---------------------------------------------------------

            frmEngine.udChrgAltVoltThresh.Value = 8    ' For Charg Alternator Voltage Tab
            ' The charge alternator threshold uses the ten-to-one scale, so 8 on the ud side is 80
            ' on the tr side.
            frmEngine.trChrgAltVoltThresh.Value = 80   'For Charg Alternator Voltage Tab
            frmEngine.cbEngineSpeed.Width = 225

            M_Initilization_Controls.SetDropDownProperties(frmEngine.cbEngineSpeed, Engine_Speed_SenseJ1939) 'For Eng Speed Sense
            ' The J1939 speed monitoring entry is removed by its exact text after the list is
            ' filled, and the list is widened to 225 beforehand.
            frmEngine.cbEngineSpeed.Items.Remove("Speed Monitoring By J1939")
            '=========================================================
            frmEngine.udTeeth.Enabled = False
            ' The teeth count and W point frequency controls stay visible but are disabled, so
            ' they cannot be edited here.
            frmEngine.trTeeth.Enabled = False
            frmEngine.lblWpointFreq.Enabled = False
            frmEngine.udWpointFreq.Enabled = False
            frmEngine.trWpointFreq.Enabled = False

            frmEngine.pUnderOverSpeed.Location = New System.Drawing.Point(0, 91)
            frmEngine.pSpeedMon.Height = 331   'For Under Speeed Monitoring

            frmEngine.pEgOvrSpeed.Location = New System.Drawing.Point(0, 105)  ' For Over Speed Monitoring
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True

            ' The under speed shutdown range is 1300 to 1500 with a default of 1380. The over
            ' speed range below is 1500 to 1680 with a default of 1650. The two ranges meet at
            ' 1500, and both delays are set to 10.
            frmEngine.udUSShutTh.Minimum = 1300
            frmEngine.udUSShutTh.Maximum = 1500
            frmEngine.trUSShutTh.Minimum = 1300
            frmEngine.trUSShutTh.Maximum = 1500
            frmEngine.udUSShutTh.Value = 1380
            frmEngine.trUSShutTh.Value = 1380
            frmEngine.udUSShutDelay.Value = 10
            frmEngine.trUSShutDelay.Value = 10
            frmEngine.udOSShutTh.Minimum = 1500
            frmEngine.udOSShutTh.Maximum = 1680
            frmEngine.trOSShutTh.Minimum = 1500
            frmEngine.trOSShutTh.Maximum = 1680
            frmEngine.udOSShutTh.Value = 1650
            frmEngine.trOSShutTh.Value = 1650
            frmEngine.udOSShutDelay.Value = 10
            frmEngine.trOSShutDelay.Value = 10
            '----for Engine Battery Monitoring - Rest all for M25 and above not here ---------------------------

            frmEngine.pBatMon.Height = 293

            ' The low battery action comes from Warning7, with "Notification" chosen by text. Its
            ' ud maximum of 12 maps to 120 on tr, and the default 10 maps to 100.
            M_Initilization_Controls.SetDropDownProperties(frmEngine.cbLowBatAction, Warning7)
            frmEngine.cbLowBatAction.SelectedItem = "Notification"
            frmEngine.udLowBatTh.Maximum = 12
            frmEngine.trLowBatTh.Maximum = 120
            frmEngine.udLowBatTh.Value = 10
            frmEngine.trLowBatTh.Value = 100
            frmEngine.udLowBatDelay.Value = 60
            frmEngine.trLowBatDelay.Value = 60
            '----------------------------------
            M_Initilization_Controls.SetDropDownProperties(frmEngine.cbHighBatAction, Warning7)

            frmEngine.cbHighBatAction.SelectedItem = "Warning"
            ' The same password test as for mains decides the high battery maximum: 15, or 150 on
            ' tr, when it matches, and 17, or 170, otherwise. The minimum of 12 (120) and the
            ' default of 14 (140) are the same in both branches, and the default fits either
            ' range.
            If frmPassword.Password = "2019" Then
                frmEngine.udHighBatTh.Minimum = 12
                frmEngine.udHighBatTh.Maximum = 15
                frmEngine.trHighBatTh.Minimum = 120
                frmEngine.trHighBatTh.Maximum = 150
                frmEngine.udHighBatTh.Value = 14
                frmEngine.trHighBatTh.Value = 140
            Else
                frmEngine.udHighBatTh.Minimum = 12
                frmEngine.udHighBatTh.Maximum = 17
                frmEngine.trHighBatTh.Minimum = 120
                frmEngine.trHighBatTh.Maximum = 170
                frmEngine.udHighBatTh.Value = 14
                frmEngine.trHighBatTh.Value = 140
            End If

            frmEngine.udHighBatDelay.Value = 30
            frmEngine.trHighBatDelay.Value = 30
            frmEngine.lblBattCharge.Text = "Battery Monitoring By J1939"
            '-------------------------------------------------------------------------------------------------
            frmEngine.pCAMon.Height = 194
            ' Charge alternator monitoring uses Warning7 with "Notification" selected. The fail
            ' threshold of 4 maps to 40 on tr, and the delay is 60 on both controls.
            M_Initilization_Controls.SetDropDownProperties(frmEngine.cbCAAction, Warning7)
            frmEngine.cbCAAction.SelectedItem = "Notification"
            frmEngine.udCAFailTh.Value = 4
            frmEngine.trCAFailTh.Value = 40
            frmEngine.udCADelay.Value = 60
            frmEngine.trCADelay.Value = 60

            frmEngine.pPreheat.Height = 192

            frmEngine.lblAmbienttemp.Visible = True
            frmEngine.chAmbienttemp.Visible = True
            ' SetMaintenance runs after every form has been set. The True result below is reached
            ' only if it and every earlier step finished without an exception.
            M_Initilization_Controls.SetMaintenance()
            Return True
        Catch ex As Exception
            ' The exception is discarded here: nothing is shown or logged, and controls changed
            ' before the failing step stay changed.
            Return False

        End Try
    End Function

End Module
