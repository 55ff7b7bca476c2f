''' <summary>
''' Prepares the shared editor forms for one controller variant in a single pass. The pass touches
''' the module, input, sensor, output, timer, generator, mains and engine pages: it shows or hides
''' panels, moves and reorders tab pages, and sets panel sizes, labels, numeric ranges and default
''' check states. Between those edits it passes the variant's option lists (Source2_0,
''' Output_Source2_0, Warning5 and others) to the shared Set* routines. The two module arrays are
''' private clones of the M_GC2X__R1 source lists, so changing them here leaves the shared lists
''' untouched. The function returns True only when every step completes. If any step throws, the
''' steps already applied remain and the rest are skipped.
''' </summary>
Module M_GC2100_R1

#Region "Digital Input"
    ' Digital Input Sources Control 2 
    Friend Source2_0() As String = CType(M_GC2X__R1.DigitalInputSources_2X_R1.Clone(), String())
#End Region
#Region "Digital Output"
    ' Digital Output Source Control
    Public Output_Source2_0() As String = CType(M_GC2X__R1.DigitalOutputSources_2X_R1.Clone(), String())
#End Region


    ''' <summary>
    ''' Runs top to bottom with no branches. The order matters where a control is edited both before
    ''' and after a Set* call, and where tab pages are removed before being re-inserted at fixed
    ''' positions.
    ''' </summary>
    Public Function InitilizeControlsGC_2100_R1() As Boolean
        Try

            ' Clears the main list box's child controls and shows the start label, so the main
            ' view starts empty for this variant.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()

            NewTabPagesToBeHidden()

            frmMain.tsUpdateFacProfiles.Visible = True
            frmMain.tsGovernor.Visible = False

            ' Removing the scheduler page and then adding it back moves it to the end of the tab
            ' collection. It also means the page appears only once, even if it was already
            ' present.
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Add(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.AutoExercise1031_R2)
            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False
            ' These fixed positions and heights close up the space left by the hidden fuel-saver
            ' label and combo.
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
            Call SetModuleGeneral(Power_On_Modes_1_2)
            Call SetModuleDisp()
            Call SetModuleComm(Communication_Mode)
            Call SetModuleSheduler()
            Call SetModuleBTS()
            Call SetModuleCyclic()

            ' On a NumericUpDown, raising Minimum above the current Value also raises Value, so
            ' durations of 0 or 1 become 2.
            frmModule.udSchedDurationMins1.Minimum = 2
            frmModule.udSchedDurationMins2.Minimum = 2

            Call SetDigitalInputSources(Source2_0)
            Call SetDigitalInputPolarities()
            Call SetDigitalInputAction(Warning5)
            Call SetDigitalInputActivation()
            ' Nine plain digital inputs get the default names A to I. Their delays are capped at
            ' 180, which lowers any larger current value.
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"
            DigitalInputs.tbDI2FName.Text = "Auxiliary Input F"
            DigitalInputs.tbDI2GName.Text = "Auxiliary Input G"
            DigitalInputs.tbDI2HName.Text = "Auxiliary Input H"
            DigitalInputs.tbDI2IName.Text = "Auxiliary Input I"
            DigitalInputs.udDIADelay.Maximum = 180
            DigitalInputs.udDIBDelay.Maximum = 180
            DigitalInputs.udDICDelay.Maximum = 180
            DigitalInputs.udDIDDelay.Maximum = 180
            DigitalInputs.udDIEDelay.Maximum = 180
            DigitalInputs.udDI2FDelay.Maximum = 180
            DigitalInputs.udDI2GDelay.Maximum = 180
            DigitalInputs.udDI2HDelay.Maximum = 180
            DigitalInputs.udDI2IDelay.Maximum = 180

            ' The analog-as-digital inputs reuse the same source list and action list as the
            ' digital inputs, and continue the naming from J to P.
            Call SetAnalogAsDigitalInputSources(Source2_0)
            Call SetAnalogInputAsDigitalPolarities()
            Call SetAnalogInputAsDigitalAction(Warning5)
            Call SetAnalogInputAsDigitalActivation()

            InputSensorCalib.tbDIFName.Text = "Auxiliary Input J"
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input L"
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input K"
            InputSensorCalib.tbDIMName.Text = "Auxiliary Input M"
            InputSensorCalib.tbDINName.Text = "Auxiliary Input N"
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input O"
            InputSensorCalib.tbS4DigitalInputName.Text = "Auxiliary Input P"
            InputSensorCalib.udLOPResistiveDIDelay.Maximum = 180
            InputSensorCalib.udEngineTempDIDelay.Maximum = 180
            InputSensorCalib.udDIHDelay.Maximum = 180
            InputSensorCalib.udDIMDelay.Maximum = 180
            InputSensorCalib.udDINDelay.Maximum = 180
            InputSensorCalib.udDIODelay.Maximum = 180
            InputSensorCalib.udS4DigitalInputDelay.Maximum = 180

            'Analog Inputs I
            InputSensorCalib.cbFlsReference.SelectedIndex = 0
            InputSensorCalib.pFuelSenRef.Visible = True
            ' The three pages are removed first so the Inserts below can't add a duplicate, and
            ' the radiator page stays removed. For example, if pages X and Y remain, inserting LOP
            ' at 0 gives LOP, X, Y, and inserting the temperature page at 2 gives LOP, X, EngTemp,
            ' Y. If no other page remains, index 2 is out of range, the Insert throws and the
            ' function returns False.
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpEngTempInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Insert(2, InputSensorCalib.tpEngTempInput)
            ' The header numbers 1 and 3 match the tab positions 0 and 2 that these pages were
            ' just given.
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "Analog Input 1"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Analog Input 3"
            InputSensorCalib.tpLOPInput.Text = "Analog Input 1"
            InputSensorCalib.tpEngTempInput.Text = "Analog Input 3"
            InputSensorCalib.tcInputAna.SelectedTab = InputSensorCalib.tpLOPInput


            'HWT SENSOR 
            Call SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection20)
            InputSensorCalib.chEngineTempShutdownEnable.Checked = False
            InputSensorCalib.chEngineTempWarningEnable.Checked = False
            Call SetDropDownProperties(InputSensorCalib.cbEngineTempCktFaultAction, Warning5)
            InputSensorCalib.pHwtShtWar.Visible = True
            InputSensorCalib.lbTempAlarm.Visible = True
            ' The circuit-fault checkbox is hidden and replaced by the action combo, which was
            ' just filled from Warning5. The label is renamed to match.
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = False
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Action"

            'FLS SENSOR 
            Call SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection19)
            InputSensorCalib.chFlsShutdownEnable.Checked = False
            InputSensorCalib.chFlsWarningEnable.Checked = False
            Call SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            ' Cleared here and set again at the end of the FLS block, so it ends up checked.
            InputSensorCalib.chFuelTheftAlarm.Checked = False
            Call SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            InputSensorCalib.chDispInLitre.Checked = False
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.lblFuelCktOpenAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.lbFuelWarning.Text = "Low Fuel Level Warning"
            InputSensorCalib.lbFuelWarThresh.Text = "Warning Threshold"
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            ' Together with chDispInLitre being unchecked, this hides the litre and consumption
            ' sections and shows the tank capacity section.
            InputSensorCalib.pFuelInLtrs.Visible = False
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            InputSensorCalib.chFuelTheftAlarm.Checked = True

            'LOP SENSOR
            Call SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection18)
            InputSensorCalib.chLOPShutDownEnable.Checked = False
            InputSensorCalib.chLOPLevelWarningEnable.Checked = False
            Call SetDropDownProperties(InputSensorCalib.cbLOPResCircuitFaultAction, Warning5)
            InputSensorCalib.chOilAlarm.Visible = False
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Action"

            'S1 SENSOR 
            Call SetDropDownProperties(InputSensorCalib.cbS1SensorSelection, Sensor_Selection30)
            InputSensorCalib.chS1AuxShutdownEnable.Checked = False
            InputSensorCalib.chS1AuxWarningEnable.Checked = False
            Call SetDropDownProperties(InputSensorCalib.cbS1AuxThresholdType, Threshold_Type)
            Call SetDropDownProperties(InputSensorCalib.cbS1AuxCircuitFaultAction, Warning5)
            InputSensorCalib.lblS1SheltThresh2.Text = "Shelter temp hysteresis"
            InputSensorCalib.pS1ShelterCktFaultNot.Visible = True
            InputSensorCalib.pS1ShelterCktFaultAction.Visible = True
            ' The combo is visible but disabled, so the user can't change it. Its selection is
            ' fixed at index 1, which needs at least two items; with fewer, the assignment throws
            ' and the function returns False.
            InputSensorCalib.pS1ShelterCktFaultAction.Enabled = False
            InputSensorCalib.pS1ShelterCktFaultAction.SelectedIndex = 1
            InputSensorCalib.chS1ShelterNotification.Visible = False

            ' Range 25 to 300 for the high threshold and 1 to 100 for the low threshold. A current
            ' value outside a range is pulled to the nearer bound.
            InputSensorCalib.udS1ShelterHighThreshold.Minimum = 25
            InputSensorCalib.udS1ShelterHighThreshold.Maximum = 300

            InputSensorCalib.udS1ShelterLowThreshold.Minimum = 1
            InputSensorCalib.udS1ShelterLowThreshold.Maximum = 100
            ' Both name boxes get the same text.
            InputSensorCalib.tbS1AuxName.Text = "S1 Sensor"
            InputSensorCalib.tbS1AuxiliaryName.Text = "S1 Sensor"

            'S2 SENSOR 
            Call SetDropDownProperties(InputSensorCalib.cbS2SensorSelection, Sensor_Selection16)
            InputSensorCalib.chS2ShutdownEnable.Checked = False
            InputSensorCalib.chS2WarningEnable.Checked = False
            Call SetDropDownProperties(InputSensorCalib.cbS2ThresholdType, Threshold_Type)
            Call SetDropDownProperties(InputSensorCalib.cbS2CircuitFaultAction, Warning5)
            ' Shows the advanced S2 panel instead of the basic one.
            InputSensorCalib.pS2AuxAdvanced.Visible = True
            InputSensorCalib.pS2Basic.Visible = False
            InputSensorCalib.tbS2AuxName.Text = "S2 Sensor"

            'S3 SENSOR 
            Call SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection27)
            InputSensorCalib.chLOPCurShtEn.Checked = False
            InputSensorCalib.chLOPCurWarnEn.Checked = False
            Call SetDropDownProperties(InputSensorCalib.cbS3ThresholdType, Threshold_Type)

            Call SetDropDownProperties(InputSensorCalib.cbS3CircuitFaultAction, Warning5)
            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Action"
            InputSensorCalib.tbS3AuxSensorAlarmName.Text = "S3 Sensor"

            'S4 SENSOR 
            Call SetDropDownProperties(InputSensorCalib.cbS4SensorSelection, Sensor_Selection28)
            InputSensorCalib.chS4ShutdownEnable.Checked = False
            InputSensorCalib.chS4WarningEnable.Checked = False
            Call SetDropDownProperties(InputSensorCalib.cbS4ThresholdType, Threshold_Type)
            Call SetDropDownProperties(InputSensorCalib.cbS4CircuitFaultAction, Warning5)
            InputSensorCalib.lblS4CircuitFaultAction.Text = "Circuit Fault Action"
            InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"

            ' The panel is sized before SetOutputs fills it with the cloned output sources.
            frmOutputs.pOutputs.Height = 357
            Call SetOutputs(Output_Source2_0)

            'Timers 
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.pEcoGenTimers.Visible = False
            frmTimers.pModuleTimers.Visible = True
            frmTimers.udDeepSleep.Enabled = True
            frmTimers.trDeepSleep.Enabled = True
            frmTimers.p2xCrank.Location = New Point(0, 123)
            frmTimers.p2xCrank.Visible = True
            frmTimers.pCranking.Height = 195
            ' Each up-down box and its track bar get the same maximum so their ranges stay
            ' matched.
            frmTimers.udMainsTrans.Maximum = 300
            frmTimers.trMainsTrans.Maximum = 300
            frmTimers.udAutoStartDelay.Maximum = 300
            frmTimers.trAutoStartDelay.Maximum = 300
            Call SetTimerCranking()
            Call SetTimerGeneral()
            Call SetTimerEGGeneral1()
            frmTimers.tpTimerGen.Text = "Start/Stop"
            frmTimers.lbMonitoring.Text = "Start/Stop"
            frmTimers.pNoLoadTransfer.Visible = False
            frmTimers.pAudTim.Location = New Point(0, 60)
            frmTimers.pGenRestOfBasic.Height = 254
            ' Transfer time can't go below 1 on either the up-down box or the track bar.
            frmTimers.udTransTime.Minimum = 1
            frmTimers.trTransTime.Minimum = 1
            frmTimers.pMonitoring.Height = 346

            ' VB "/" yields a Double, which is converted to Integer when the Point is built. For
            ' example, a 500x400 page gives a center of (250, 200). A 300-wide, 346-high panel is
            ' then placed at (100, 27).
            center_point = New Point((frmTimers.tpTimerGen.Width / 2), (frmTimers.tpTimerGen.Height / 2))
            frmTimers.pMonitoring.Location = New Point((center_point.X - (frmTimers.pMonitoring.Width / 2)), (center_point.Y - (frmTimers.pMonitoring.Height / 2)))

            'Generator
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            frmGenerator.pEngCTcorrectn.Visible = True

            frmGenerator.cbLoadUnbalAction.Enabled = True
            frmGenerator.udLoadUnbalTh.Enabled = True
            frmGenerator.trLoadUnbalTh.Enabled = True
            frmGenerator.udLoadUnbalDelay.Enabled = True
            frmGenerator.trLoadUnbalDelay.Enabled = True

            frmGenerator.udOCTh.Enabled = True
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

            ' The rate controls are left visible but disabled.
            frmGenerator.udFLRate.Enabled = False
            frmGenerator.trFLRate.Enabled = False

            'Total Height = 335 ( Total Height of Alternator Configuration)
            frmGenerator.pAltConfig.Height = 335
            ' These positions and heights fit inside the 335-high alternator panel set just above.
            frmGenerator.pCM.Location = New Point(1, 82)
            frmGenerator.pCTLocation.Location = New Point(0, 215)
            frmGenerator.pCM.Height = 139
            frmGenerator.pCurrMon.Height = 254
            frmGenerator.pLoadMon.Height = 309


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

            ' Warning5 is the action list for every generator alarm.
            Call SetGeneratorAlternatorConfig(No_Of_Poles, AC_System_1_2, Warning5)
            Call SetGeneratorVoltageMonitoring()
            Call SetGeneratorFrequencyMonitoring()
            Call SetGeneratorCurrentMon(Warning5, CT_Location)
            Call SetGeneratorLoadMon(Warning5, Warning5)
            Call SetGenrEarthCurrMon(Warning5)

            'Mains
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)
            frmMains.pMainsMon11.Height = 215

            Call SetMainsConfig11Config(AC_System_1_2, Warning4)
            Call SetMainsVoltageMonitoring()
            Call SetMainsFrequencyMonitoring()

            'Engine 
            frmEngine.pUnderOverSpeed.Location = New Point(0, 91)
            frmEngine.pSpeedMon.Height = 303
            frmEngine.udTeeth.Enabled = False
            frmEngine.cbBattCharg.Checked = False
            frmEngine.pEgOvrSpeed.Location = New Point(3, 105)
            frmEngine.lbUSShut.Visible = True
            frmEngine.chUSShut.Visible = True

            ' Under-speed action is preset to "Shutdown" but its combo is hidden. Over-speed
            ' action is preset to "Shutdown" and disabled, leaving it fixed in the editor.
            frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbUnderSpdAction.Enabled = True
            frmEngine.cbUnderSpdAction.Visible = False
            frmEngine.lblOverSpdAction.Enabled = False
            frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
            frmEngine.cbOverSpdAction.Enabled = False
            frmEngine.lblUnderSpdAction.Enabled = True

            frmEngine.pPreheat.Height = 162
            ' Both the up-down box and the track bar get the same 0 to 500 range.
            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            Call SetEngCrankDisconnect()
            Call SetEngSpeedMon(Engine_Speed_Sense1_2)
            Call SetEngBattMon(Warning5, Warning5)
            Call SetEngChrgAlt(Warning5)
            Call SetEngPreheat()

            ' Set after SetEngSpeedMon, so within this routine this is the last change to the
            ' combo's enabled state.
            frmEngine.cbEngineSpeed.Enabled = False

            Call SetMaintenance()

            ' Reached only after every step above has run without an exception.
            InitilizeControlsGC_2100_R1 = True
        Catch ex As Exception
            ' The exception is discarded. Controls already changed keep their new state and later
            ' steps don't run, so only the return value signals the failure.
            InitilizeControlsGC_2100_R1 = False
        End Try
    End Function
End Module
