' Reconfigures the application's shared forms (main, module, inputs, sensor calibration, timers,
' generator, mains, engine, maintenance and governor) for the GC1211 R7 variant. It removes tab
' pages this variant does not offer and shows, hides, relabels and moves controls. It pairs each
' up-down with its trackbar under the same bounds. Bulk setup is handed to
' M_Initilization_Controls helpers, which receive the variant's option lists. Steps run strictly
' in order inside one Try, so a failure part-way leaves every earlier change in place and the
' function reports only True or False.
Imports iTextSharp.text
Imports iTextSharp
Imports iTextSharp.text.pdf


Partial Module M_GC1211__R7
    ''' <summary>
    ''' Initilizes the controls of the Application based on the product 
    ''' </summary>
    ''' <returns>Boolean value</returns>
    ''' <remarks></remarks>
    Public Function InitilizeControls_GC1211R7()
        ' Any exception from any step lands in the Catch and becomes a False return. Nothing done
        ' before the failing line is undone, so a caller that sees False gets forms in a partly
        ' configured state.
        Try
            ' Empties the main list area and shows the start label, so the main form begins from a
            ' blank view before the per-form setup below.
            frmMain.lbMain.Controls.Clear()
            frmMain.lblStart.Show()
            frmMain.tsUpdateFacProfiles.Visible = False
            frmMain.UpdateFirmwareToolStripMenuItem.Visible = False
            frmMain.SetDateAndTimeToolStripMenuItem.Visible = True

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''FORM MODULE'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            frmModule.tcMod.TabPages.Remove(frmModule.tpBTS)
            frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
            frmModule.tcMod.TabPages.Remove(frmModule.tpNightModeRestrict)

            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            frmModule.lblFuelSaverMode.Visible = False
            frmModule.cbFuelSaverMode.Visible = False

            '''''''''''''''''''Module module tab'''''''''''''''''''''''''''''
            frmModule.pEngSerNum.Location = New System.Drawing.Point(0, 63)
            frmModule.tbEngineSerNum.Clear()
            frmModule.tbEngineSerNum.Text = "blank.id"
            frmModule.pLanguage.Hide()
            frmModule.pModGen.Location = New System.Drawing.Point(0, 83)
            frmModule.pGeneral.Height = 220
            frmModule.pModGen.Height = 191
            frmModule.pModGenlampnDeep.Height = 153
            frmModule.lbDeepSleepEn.Visible = True
            frmModule.chDeepSleepEn.Visible = True
            frmModule.lbDeepSleepEn.Enabled = True
            frmModule.chDeepSleepEn.Enabled = True
            frmModule.lblPowerOnMode.Visible = True
            frmModule.cbPowerOnMode.Visible = True


            ' Start_Mode and Communication_Mode are passed through as the option lists for the
            ' general and communication sections. The parity controls are hidden and disabled
            ' afterwards, so that hiding is not undone by the comm helper call.
            M_Initilization_Controls.SetModuleGeneral(Start_Mode)
            M_Initilization_Controls.SetModuleDisp()
            M_Initilization_Controls.SetModuleComm(Communication_Mode)
            frmModule.lblParityBit.Visible = False
            frmModule.cbParityBit.Visible = False
            frmModule.lblParityBit.Enabled = False
            frmModule.cbParityBit.Enabled = False

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''FORM INPUTS'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
            DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)

            ' Both the plain digital inputs and the analog-as-digital inputs receive the same
            ' DigitalInputSources_GC1211R7 list, so the two sets offer identical source choices.
            M_Initilization_Controls.SetDigitalInputSources(DigitalInputSources_GC1211R7)
            M_Initilization_Controls.SetAnalogAsDigitalInputSources(DigitalInputSources_GC1211R7)
            M_Initilization_Controls.SetDigitalInputPolarities()
            ' Warning5 is the action list for the digital inputs. The same list is passed to the
            ' analog-as-digital action setup below, keeping actions consistent across all
            ' auxiliary inputs.
            M_Initilization_Controls.SetDigitalInputAction(Warning5)
            M_Initilization_Controls.SetDigitalInputActivation()
            DigitalInputs.tbDIAName.Text = "Auxiliary Input A"
            DigitalInputs.tbDIBName.Text = "Auxiliary Input B"
            DigitalInputs.tbDICName.Text = "Auxiliary Input C"
            DigitalInputs.tbDIDName.Text = "Auxiliary Input D"
            DigitalInputs.tbDIEName.Text = "Auxiliary Input E"

            M_Initilization_Controls.SetAnalogInputAsDigitalPolarities()
            M_Initilization_Controls.SetAnalogInputAsDigitalAction(Warning5)
            M_Initilization_Controls.SetAnalogInputAsDigitalActivation()

            '''''''''''''''insert sensors'''''''''''''''''''
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPInput)
            InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS4Sensor)
            InputSensorCalib.tcInputAna.TabPages.Insert(0, InputSensorCalib.tpLOPInput)

            ''''''''' Input 3 '''''''''''
            InputSensorCalib.tbDIFName.Text = "Auxiliary Input F"

            ''''''''' Input 4 '''''''''''
            InputSensorCalib.tbEngTempDIName.Text = "Auxiliary Input G"

            ''''''''' Input 5 '''''''''''
            InputSensorCalib.tbDIHName.Text = "Auxiliary Input H"

            '''''''' Engine Temp input '''''''''
            InputSensorCalib.tpEngTempInput.Text = "Engine Temp Sensor"
            InputSensorCalib.lblHWTSensorPanelHeader.Text = "Engine Temp Sensor / Dig Input G"
            ' Each analog input's source combo is filled from its own selection list:
            ' Sensor_Selection5 here, then 38, 23 and 35 for the LOP, fuel and 4-20mA inputs.
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogHwtSource, Sensor_Selection5)
            InputSensorCalib.pHwtShtWar.Visible = False
            InputSensorCalib.chHwtCircuitFaultWarningAlarm.Visible = True
            InputSensorCalib.cbEngineTempCktFaultAction.Visible = False
            InputSensorCalib.lbTempAlarm.Visible = True
            InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Warning"
            ' Selecting index 0 needs at least one item in cbTempAction. An empty list throws
            ' here, which the Catch turns into a False return.
            InputSensorCalib.cbTempAction.SelectedIndex = 0
            ' On a NumericUpDown, raising Minimum also raises a lower current Value. A threshold
            ' sitting at 5 becomes 10, and one above 250 is pulled down to 250 when Maximum is
            ' set.
            InputSensorCalib.udTempThres.Minimum = 10
            InputSensorCalib.udTempThres.Maximum = 250

            '''''''''''''''' LOP sensor '''''''''''''''
            InputSensorCalib.tpLOPInput.Text = "LOP / Fuel Sensor"
            InputSensorCalib.lblLOPSensorPanelHeader.Text = "LOP Sensor/ Fuel Sensor / Dig Input F"
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogLOPResSource, Sensor_Selection38)
            InputSensorCalib.chOilAlarm.Visible = True
            InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Warning"
            ' The LOP short-warning panel is kept on the tab but sent behind other controls,
            ' disabled and moved to a fixed point, so it takes no input for this variant.
            InputSensorCalib.pLOPShtWar.SendToBack()
            InputSensorCalib.cbLOPResCircuitFaultAction.Visible = False
            InputSensorCalib.pLOPShtWar.Enabled = False
            InputSensorCalib.pLOPShtWar.Location = New System.Drawing.Point(620, 144)
            ' Like cbTempAction above, this requires cbLowAction to hold at least one item or the
            ' whole routine returns False.
            InputSensorCalib.cbLowAction.SelectedIndex = 0

            ''''''''''''''''' Fuel sensor '''''''''''''''''''''''
            InputSensorCalib.tpFuelLvlInput.Text = "Fuel Level Sensor"
            InputSensorCalib.lblFLSSensorPanelHeader.Text = "Fuel Level Sensor/Fuel 0-5V/ Dig Input H"
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbAnalogFLSSource, Sensor_Selection23)
            InputSensorCalib.chFlsShutdownEnable.Checked = True
            InputSensorCalib.chFlsWarningEnable.Checked = True
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFuelAction, Warning5)
            InputSensorCalib.cbFuelAction.Visible = True
            InputSensorCalib.chFuelTheftAlarm.Checked = True
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbFlsReference, Sensor_Reference)
            InputSensorCalib.chFuelCktOpenAlarm.Visible = False
            InputSensorCalib.pFuelSenRef.Visible = False
            InputSensorCalib.lbFuelTheftTh.Text = "Fuel Theft Alarm Threshold"
            InputSensorCalib.lbFuelTheftThUnit.Text = "% / hour"
            InputSensorCalib.udFuelCap.Visible = True
            InputSensorCalib.subpFuelTankCap.Visible = True
            InputSensorCalib.subpFuelConsumption.Visible = False
            InputSensorCalib.lblFuelCktOpenAlarm.Visible = False
            InputSensorCalib.cbFuelAction.Visible = False

            ' Both tank capacity up-downs get the same 500 ceiling, so the value can be carried
            ' between the two without clamping.
            InputSensorCalib.udFuelCap.Maximum = 500
            InputSensorCalib.UdAn3FlTankCap.Maximum = 500

            ' All tank geometry controls are made visible, including the second length and height
            ' pair. Whether that pair is editable is decided just below.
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
            ' Reads the tank type checkbox as it stands at initialization. The second length and
            ' height inputs are enabled only when it is checked, meaning a single-section tank
            ' leaves them greyed out.
            If InputSensorCalib.chTankTyp.Checked = True Then
                InputSensorCalib.udTankLen2.Enabled = True
                InputSensorCalib.udTankHeight2.Enabled = True
            Else
                InputSensorCalib.udTankLen2.Enabled = False
                InputSensorCalib.udTankHeight2.Enabled = False
            End If
            ' These three fixed positions lay out the capacity panel, the tank model panel and the
            ' fuel level group for the controls made visible above.
            InputSensorCalib.subpFuelTankCap.Location = New System.Drawing.Point(378, 64)
            InputSensorCalib.FuelTankMod.Location = New System.Drawing.Point(6, 140)
            InputSensorCalib.gbFuellvl.Location = New System.Drawing.Point(0, 137)
            InputSensorCalib.lblNote.Visible = True

            '''''''''' Engine Temp LOP 4-20mA ''''''''''
            InputSensorCalib.tpLOPCurrSens.Text = "LOP 4-20mA / 0-5V"
            ' The header names the three roles this input can take; the combo filled on the next
            ' line offers the choices.
            InputSensorCalib.lblLOPCurrSensHeader.Text = "LOP 4-20mA / LOP 0-5V / Dig Input I"
            M_Initilization_Controls.SetDropDownProperties(InputSensorCalib.cbLOPCurrSelectn, Sensor_Selection35)
            InputSensorCalib.tbDIOName.Text = "Auxiliary Input I"
            InputSensorCalib.lblLOPCurCktAlarm.Text = "Circuit Fault Warning"
            InputSensorCalib.chLOPCurCktAlarm.Visible = True
            InputSensorCalib.chLOPCurWarnEn.Visible = False
            InputSensorCalib.cbS3ThresholdType.Visible = False
            InputSensorCalib.tbS3AuxSensorAlarmName.Visible = False
            InputSensorCalib.pS3ShtWar.Visible = False

            ' Needs at least one item in cbS3LOPAction, as with the other SelectedIndex = 0 calls.
            ' The threshold up-down is disabled right after, so the threshold is not user-editable
            ' in this setup.
            InputSensorCalib.cbS3LOPAction.SelectedIndex = 0
            InputSensorCalib.udS3LOPThreshold.Enabled = False
            ' MaxLength only limits what a user types. The programmatic Text assignments below are
            ' not cut by it, so defaults longer than three characters would still be stored.
            InputSensorCalib.tbLOPCurrx1.MaxLength = 3
            InputSensorCalib.tbLOPCurry1.MaxLength = 3
            ' Integer literals are converted to text on assignment. The ten current points run 4,
            ' 6, 7, 9, 10, 12, 14, 15, 17 and 20, spanning the 4 to 20 range named on the tab.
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

            ' Double counter for the default pressure column. Each value is converted to text as
            ' it is assigned, giving "0", "1" and so on.
            Dim defaultPressure As Double = 0
            Dim i As Integer

            ' Fills tbLOPCurry(0) through tbLOPCurry(9) with 0 to 9 in steps of 1, giving a linear
            ' default column paired with the current points above. tbLOPCurry10 is then set to 10
            ' on its own line.
            For i = 0 To 9
                InputSensorCalib.tbLOPCurry(i).Text = defaultPressure
                defaultPressure = defaultPressure + 1
            Next
            InputSensorCalib.tbLOPCurry10.Text = 10

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''FORM OUTPUTS'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            M_Initilization_Controls.SetOutputs(DigitalOutputSources_GC1211R7)

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''FORM TIMERS'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
            frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
            ' The cranking helper runs first and the double-crank panel is hidden after it, so the
            ' hide is not undone by that call.
            M_Initilization_Controls.SetTimerCranking()
            frmTimers.p2xCrank.Visible = False
            M_Initilization_Controls.SetTimerGeneral()
            frmTimers.pMonitoring.Height = 440
            frmTimers.lbFailStop.Text = "Stop Hold Delay"
            frmTimers.ttTimer.SetToolTip(frmTimers.lbFailStop, "Additional time duration for which the engine stop action continues when the engine is detected as stopped.")
            ' Up-down and trackbar share a 0 to 120 range so either control can reach any value
            ' the other shows.
            frmTimers.udFailStop.Minimum = 0
            frmTimers.udFailStop.Maximum = 120
            frmTimers.trFailStop.Minimum = 0
            frmTimers.trFailStop.Maximum = 120
            frmTimers.lbStopSol.Text = "Stop Fail Alarm Delay"
            frmTimers.ttTimer.SetToolTip(frmTimers.lbStopSol, "Time duration for which engine executes stop action..")
            ' Stop fail alarm delay is floored at 10. Setting Minimum first pulls any lower
            ' current value up to 10 on both the up-down and the trackbar.
            frmTimers.udStopSol.Minimum = 10
            frmTimers.udStopSol.Maximum = 120
            frmTimers.trStopSol.Minimum = 10
            frmTimers.trStopSol.Maximum = 120

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''FORM GENERATOR'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            ''''''''''' Generator alternator Config'''''''''''''
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpEarthCurrMon)
            frmGenerator.tcGenrator.TabPages.Remove(frmGenerator.tpGenConfig)
            M_Initilization_Controls.SetGeneratorAlternatorConfig(No_Of_Poles, AC_System, Warning1)
            frmGenerator.pAltConfig.Height = 235

            ''''''''''' Generator voltage monitoring'''''''''''''
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadVolt, 90, 450)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadVolt, 90, 450)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadFreq, 40, 65)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadFreq, 40, 65)
            M_Initilization_Controls.SetGeneratorVoltageMonitoring()

            ' Warning range sits 5 above the shutdown range at both ends: shutdown 0 to 395,
            ' warning 5 to 400. At the highest shutdown value of 395 there is still room for a
            ' warning up to 400.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUVShutTh, 0, 395)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUVShutTh, 0, 395)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUVWarTh, 5, 400)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUVWarTh, 5, 400)

            ' Over voltage mirrors the same offset the other way: warning 100 to 795 sits 5 below
            ' shutdown 105 to 800.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOVShutTh, 105, 800)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOVShutTh, 105, 800)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOVWarTh, 100, 795)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOVWarTh, 100, 795)

            ''''''''''' Generator Frequency monitoring'''''''''''''''

            frmGenerator.generatorFrequencyScale = 1
            frmGenerator.udUFShutTh.DecimalPlaces = 0
            frmGenerator.udUFWarTh.DecimalPlaces = 0
            frmGenerator.udOFShutTh.DecimalPlaces = 0
            frmGenerator.udOFWarTh.DecimalPlaces = 0
            frmGenerator.udUFShutTh.Increment = 1
            frmGenerator.udUFWarTh.Increment = 1
            frmGenerator.udOFShutTh.Increment = 1
            frmGenerator.udOFWarTh.Increment = 1

            ' Under frequency warning (11 to 60) is offset 1 above shutdown (10 to 59). Over
            ' frequency warning (25 to 74) is offset 1 below shutdown (26 to 75).
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUFShutTh, 10, 59)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUFShutTh, 10, 59)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udUFWarTh, 11, 60)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trUFWarTh, 11, 60)

            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOFShutTh, 26, 75)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOFShutTh, 26, 75)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOFWarTh, 25, 74)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOFWarTh, 25, 74)

            ' Called only after the frequency scale, decimals, steps and ranges are all in place.
            M_Initilization_Controls.SetGeneratorFrequencyMonitoring()

            ''''''''''''' Current Monitoring '''''''''''''
            frmGenerator.pEngCTcorrectn.Visible = False
            ' Warning2 and CT_Location feed the current monitoring helper. The CT location panel
            ' is then hidden below, so the location choice is not shown for this variant.
            M_Initilization_Controls.SetGeneratorCurrentMon(Warning2, CT_Location)

            M_Initilization_Controls.SetDropDownProperties(frmGenerator.cbLoadUnbalAction, Warning2)
            frmGenerator.pCM.Visible = True
            frmGenerator.pCM.Location = New System.Drawing.Point(0, 112)
            frmGenerator.pCurrMon.Height = 317
            ' Unit label for the unbalance threshold, which the tooltip below defines as a
            ' percentage of full load rating.
            frmGenerator.Label17.Text = "%"

            frmGenerator.pCTLocation.Visible = False 'pctlocation
            ' Over current delay and, further down, overload delay both allow up to 7200 on
            ' up-down and trackbar alike.
            frmGenerator.udOCDelay.Maximum = 7200
            frmGenerator.trOCDelay.Maximum = 7200

            frmGenerator.udLoadUnbalTh.Visible = True
            frmGenerator.udLoadUnbalDelay.Visible = True
            frmGenerator.trLoadUnbalTh.Visible = True
            frmGenerator.trLoadUnbalDelay.Visible = True
            frmGenerator.udLoadMonTh.Enabled = True
            frmGenerator.udOLDelay.Enabled = True
            frmGenerator.trLoadMonTh.Enabled = True
            frmGenerator.trOLDelay.Enabled = True

            ' Worked example of the tooltip rule: phase currents 100, 90 and 80 with a full load
            ' rating of 200 give 100 × (100 − 80) / 200 = 10. That triggers the event when the
            ' threshold is below 10, within the 5 to 200 threshold range set further down.
            frmGenerator.ttGenerator.SetToolTip(frmGenerator.lbLoadUnbalTh, "The Unbalance Load event gets trigerred when 100 x [ ( (max current from R/Y/B) -(min current from R/Y/B) ) / Full Load Rating ] is greater than the set threshold.")
            ''''''''''Load Unbalance '''''''''''''
            frmGenerator.lbLoadUnbalAction.Visible = True
            frmGenerator.lbLoadUnbalTh.Visible = True
            frmGenerator.lbLoadUnbalDelay.Visible = True
            frmGenerator.lbLoadUnbalThUnit.Visible = True
            frmGenerator.lbLoadUnbalDelayUnit.Visible = True

            frmGenerator.cbLoadUnbalAction.Enabled = True
            frmGenerator.cbLoadUnbalAction.Visible = True

            frmGenerator.udOLDelay.Maximum = 7200
            frmGenerator.trOLDelay.Maximum = 7200

            ' Over current and unbalance ranges are set after all related controls are shown and
            ' enabled, so every ud/tr pair shares the same bounds.
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udOCTh, 50, 130)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trOCTh, 50, 130)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadUnbalTh, 5, 200)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadUnbalTh, 5, 200)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadUnbalDelay, 1, 600)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadUnbalDelay, 1, 600)

            ''''''''''' Generator Load monitoring'''''''''''''''
            M_Initilization_Controls.SetGeneratorLoadMon(Warning1, Warning1)
            frmGenerator.pLoadMon.Height = 200

            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udGenRate, 0, 800)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trGenRate, 0, 800)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.udLoadMonTh, 50, 130)
            M_Initilization_Controls.SetMinMaxValues(frmGenerator.trLoadMonTh, 50, 130)
            ''''''''''''''''''''''''''''''''''''''''''''End of Frmgenerator'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''FORM MAINS'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            frmMains.tcMains.TabPages.Remove(frmMains.tppMainsMon)


            M_Initilization_Controls.SetMainsConfig11Config(AC_System, Warning4)

            M_Initilization_Controls.SetMainsVoltageMonitoring()
            ' Under voltage trip 0 to 398 sits 2 below return 2 to 400. Over voltage return 100 to
            ' 798 sits 2 below trip 102 to 800. The trip and return ranges are staggered the same
            ' way on both sides.
            M_Initilization_Controls.SetMinMaxValues(frmMains.udUVTrip, 0, 398)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trUVTrip, 0, 398)
            M_Initilization_Controls.SetMinMaxValues(frmMains.udUVReturn, 2, 400)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trUVReturn, 2, 400)

            M_Initilization_Controls.SetMinMaxValues(frmMains.udOVReturn, 100, 798)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trOVReturn, 100, 798)
            M_Initilization_Controls.SetMinMaxValues(frmMains.udOVTrip, 102, 800)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trOVTrip, 102, 800)

            'Frm Mains  Frequency monitoring
            frmMains.mainsFrequencyScale = 1
            frmMains.udUFTrip.DecimalPlaces = 0
            frmMains.udUFReturn.DecimalPlaces = 0
            frmMains.udOFReturn.DecimalPlaces = 0
            frmMains.udOFTrip.DecimalPlaces = 0
            frmMains.udUFTrip.Increment = 1
            frmMains.udUFReturn.Increment = 1
            frmMains.udOFTrip.Increment = 1
            frmMains.udOFReturn.Increment = 1

            ' The four frequency ranges step up by 1 at each end: UF trip 0 to 67, UF return 1 to
            ' 68, OF return 2 to 69, OF trip 3 to 70. The monitoring helper is called only after
            ' all of them are set.
            M_Initilization_Controls.SetMinMaxValues(frmMains.udUFTrip, 0, 67)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trUFTrip, 0, 67)
            M_Initilization_Controls.SetMinMaxValues(frmMains.udUFReturn, 1, 68)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trUFReturn, 1, 68)
            M_Initilization_Controls.SetMinMaxValues(frmMains.udOFReturn, 2, 69)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trOFReturn, 2, 69)
            M_Initilization_Controls.SetMinMaxValues(frmMains.udOFTrip, 3, 70)
            M_Initilization_Controls.SetMinMaxValues(frmMains.trOFTrip, 3, 70)
            M_Initilization_Controls.SetMainsFrequencyMonitoring()

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''FORM ENGINE'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            frmEngine.pCrankDis.Height = 355
            frmEngine.lblPresMonStartSensor.Enabled = False
            frmEngine.chPresMonStartSensor.Enabled = False
            frmEngine.lblPresMonStartSensor.Text = "Reserved"
            frmEngine.pSpeedMon.Height = 320
            frmEngine.cbEngineSpeed.Enabled = True
            frmEngine.pEgOvrSpeed.Location = New System.Drawing.Point(3, 105)
            frmEngine.pUnderOverSpeed.Location = New System.Drawing.Point(3, 148)

            frmEngine.udWpointFreq.Minimum = 0
            frmEngine.udWpointFreq.Maximum = 500
            frmEngine.trWpointFreq.Minimum = 0
            frmEngine.trWpointFreq.Maximum = 500

            ' Panel positions and the 0 to 500 range for the W point frequency are set before the
            ' speed monitoring helper receives Engine_Speed_Sense.
            M_Initilization_Controls.SetEngSpeedMon(Engine_Speed_Sense)

            M_Initilization_Controls.SetEngCrankDisconnect()
            M_Initilization_Controls.SetEngBattMon(Warning1, Warning1)
            M_Initilization_Controls.SetEngChrgAlt(Warning1)
            ' Charging alternator fail threshold ceiling is raised to 360 on both controls after
            ' SetEngChrgAlt has run.
            frmEngine.udCAFailTh.Maximum = 360
            frmEngine.trCAFailTh.Maximum = 360
            M_Initilization_Controls.SetEngPreheat()
            frmEngine.pPreheat.Height = 162

            M_Initilization_Controls.SetMinMaxValues(frmEngine.udPHTemp, 10, 60)
            M_Initilization_Controls.SetMinMaxValues(frmEngine.trPHTemp, 10, 60)

            ''''''''''''''''''''''''''''''''''FORM MAINTENANCE''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            M_Initilization_Controls.SetMaintenance()
            frmMaintenance.pMaintenance12.Visible = False
            frmMaintenance.pMaintenance.Visible = True

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''FORM GOVERNOR'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEngStartStrategy)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovStartStop)
            frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEco)
            frmGovernor.pGen1.Visible = False
            frmGovernor.pGeneral.Visible = True
            frmGovernor.pGeneral.Height = 293

            frmGovernor.cbActDir.SelectedItem = "Anti clockwise"
            frmGovernor.lbSetSpeedSel.Visible = False
            frmGovernor.cbSetSpeedSel.Visible = False

            frmGovernor.cpGovParalleling.Visible = True
            frmGovernor.cpGovParalleling.Location = New System.Drawing.Point(1, 155)

            frmGovernor.pGovGenGCUtility.Location = New System.Drawing.Point(1, 220)
            frmGovernor.udDroop.Enabled = True


            'Gov Gen Mode
            frmGovernor.cbGovMode.Items.Clear()
            M_Initilization_Controls.SetDropDownProperties(frmGovernor.cbGovMode, Gov_Modes)
            frmGovernor.cbGovMode.Items.Remove("Universal isochronous")
            frmGovernor.cbGovMode.Items.Remove("Universal paralleling")
            frmGovernor.cbGovMode.Items.Remove("Universal droop")
            frmGovernor.cbGovMode.SelectedItem = frmGovernor.cbGovMode.Items(0)

            ' Called after pGeneral's visibility and height are final, so it works from the
            ' panel's settled size and the tab page it belongs to.
            M_Initilization_Controls.CenterPanelinTabpage(frmGovernor.tpGovGen, frmGovernor.pGeneral)

            M_Initilization_Controls.SetMinMaxValues(frmGovernor.udParaLow, 500, 4000)
            M_Initilization_Controls.SetMinMaxValues(frmGovernor.trParaLow, 500, 4000)

            frmGovernor.pGenEgovEcono.Location = New System.Drawing.Point(3, 55)
            frmGovernor.pGenGains.Height = 320

            ' Set_Point_Selection12 is the list for the generator governor setup. Selecting index
            ' 1 after the engine governor setup requires at least two items in cbGovActApp,
            ' otherwise the routine returns False.
            M_Initilization_Controls.SetGovernorGenEgov(Set_Point_Selection12)
            M_Initilization_Controls.SetGovernorEngEgov()
            frmGovernor.cbGovActApp.SelectedIndex = 1


            ' Reached only when every step above completed without an exception.
            Return True
        Catch ex As Exception
            ' The exception is discarded, so a caller learns only that some step failed, not which
            ' one or why.
            Return False
        End Try
    End Function

End Module
