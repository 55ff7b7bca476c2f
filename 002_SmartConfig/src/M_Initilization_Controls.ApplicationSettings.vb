' Adapts the already-built configuration forms to particular controller variants, changing only
' their user interface. Each function works directly on the shared form instances. It hides,
' disables or removes controls, resizes and moves panels, and relabels controls or sets their
' tooltips. It also resets the ranges of paired ud/tr controls so both halves of each pair get the
' same limits. Two of the functions fill the ten-point engine-temperature curve text boxes from a
' variant parameter table. None of the functions reads back what it sets, and each returns True.
Partial Module M_Initilization_Controls
#Region "GC1031 R5"

    ''' <summary>
    ''' Application Setting form Initialiaztion due to UI change
    ''' </summary>
    ''' <remarks></remarks>

    Public Function GC1031_R5_Application_Settings()

        ' The panel heights are fixed pixel values that fit the controls left visible below them.
        ' Changing which controls are shown here means revisiting these numbers.
        frmModule.pGeneral.Height = 315
        frmModule.pModGenlampnDeep.Height = 188
        frmModule.pModGen.Height = 228

        ' Hidden controls keep their current values. Only whether they are drawn changes.
        frmModule.panelDayLightSavings.Visible = True
        frmModule.chbDaylight.Visible = False
        frmModule.lblDaylight.Visible = False
        frmModule.Label12.Visible = False
        frmModule.chbECOcise.Visible = False

        ' Removing pages only detaches them from the tab control. The page objects and their child
        ' controls still exist and could be added back with TabPages.Add.
        frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
        frmModule.tcMod.TabPages.Remove(frmModule.tpCyclicMode)

        frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngChAltMon)
        frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngPreheat)

        ' The charge-alternator controls are disabled rather than hidden, so they stay in the
        ' layout but cannot be edited.
        frmEngine.pCrankDis.Height = 358
        frmEngine.cbChrgAltVolten.Enabled = False
        frmEngine.lblChrgAltVolten.Enabled = False
        frmEngine.lblChrgAltVoltThresh.Enabled = False
        frmEngine.udChrgAltVoltThresh.Enabled = False
        frmEngine.trChrgAltVoltThresh.Enabled = False

        ' Raising Minimum on a NumericUpDown pulls any lower current value up to it. For example,
        ' a speed of 500 becomes 700 here.
        frmEngine.udOSShutTh.Minimum = 700
        frmEngine.udOSShutTh.Maximum = 4500
        frmEngine.trOSShutTh.Minimum = 700
        frmEngine.trOSShutTh.Maximum = 4500

        frmMaintenance.lblm2SerDueDate.Width = 247
        frmMaintenance.lblm2SerDueDate.Text = "Alarm Due Date(dd\mm\yyyy)"

        frmGovernor.udGenLoadFact.Maximum = 10000
        frmGovernor.trGenLoadFact.Maximum = 10000
        frmGovernor.udGenUnloadFact.Maximum = 10000
        frmGovernor.trGenUnloadFact.Maximum = 10000

        ' Add appends the new entry at the end of an unsorted list, so the ambient entry may not
        ' take the index the removed engine entry had.
        InputSensorCalib.cbAnalogHwtSource.Items.Remove("Engine Temperature Sensor")
        InputSensorCalib.cbAnalogHwtSource.Items.Add("Ambient Temperature Sensor")

        frmTimers.udCrankRest.Minimum = 2
        frmTimers.trCrankRest.Minimum = 2

        frmTimers.udCrankTime.Minimum = 3
        frmTimers.trCrankTime.Minimum = 3

        ' Lowering Maximum clamps any larger current value down, so a value of 90 becomes 60.
        frmTimers.udGenTrans.Maximum = 60
        frmTimers.trGenTrans.Maximum = 60

        ' The page-display timer controls are greyed out together, so this setting stays visible
        ' but cannot be edited.
        frmTimers.lbPageDisplay.Enabled = False
        frmTimers.udPageDisplay.Enabled = False
        frmTimers.trPageDisplay.Enabled = False

        ' The ranges match if the track bar counts tenths of the up-down value. The minimum 0.1
        ' maps to 1, the maximum 20 maps to 200, and 2.5 maps to 25.
        frmEngine.udOSShutDelay.DecimalPlaces = 1
        frmEngine.udOSShutDelay.Minimum = 0.1D
        frmEngine.udOSShutDelay.Increment = 0.1D
        frmEngine.udOSShutDelay.Maximum = 20
        frmEngine.trOSShutDelay.Maximum = 200
        frmEngine.trOSShutDelay.Minimum = 1

        frmGovernor.udCrankBoost1.Minimum = 5
        frmGovernor.trCrankBoost1.Minimum = 5

        frmGovernor.udInitLowSpd.Maximum = 3600
        frmGovernor.trInitLowSpd.Maximum = 3600
        frmGovernor.udGenLoadFact.Maximum = 10000
        frmGovernor.trGenLoadFact.Maximum = 10000

        frmGovernor.udGenUnloadFact.Maximum = 10000
        frmGovernor.udGenUnloadFact.Maximum = 10000

        ' Curve points sit in interleaved rows of column 1. Point i takes x from row 56+2i and y
        ' from row 57+2i, so i=0 reads rows 56/57 and i=9 reads rows 74/75.
        For i As Integer = 0 To 9

            InputSensorCalib.tbETx(i).Text = Parameter_array_GC1031_R5(56 + (2 * i), 1).ToString()
            InputSensorCalib.tbETy(i).Text = Parameter_array_GC1031_R5(57 + (2 * i), 1).ToString()

        Next
        Return True
    End Function

#End Region
    ''' <summary>
    ''' Sets hover help text on mains and input-sensor labels. Each vbCr starts a new line in the
    ''' mains tooltip. Label88 and Label87 share one message, and the three circuit-fault labels
    ''' share another.
    ''' </summary>
    Public Function SetToolTipsForCircuitFaultAction()
        frmMains.ttMains.SetToolTip(frmMains.lbMainsMonEn, "If enabled, the controller will start monitoring Mains against its healthy voltage and frequency thresholds." + vbCr + " Once entered in AUTO mode," + vbCr + " Only mains monitoring is enabled, it will act in AMF mode and " + vbCr + " start or stop the genset according to Mains healthy/unhealthy status.")
        InputSensorCalib.ttIpSenseCalib.SetToolTip(InputSensorCalib.Label88, "If the oil pressure is detected below the set threshold, the controller raises an alarm")
        InputSensorCalib.ttIpSenseCalib.SetToolTip(InputSensorCalib.Label87, "If the oil pressure is detected below the set threshold, the controller raises an alarm")
        InputSensorCalib.ttIpSenseCalib.SetToolTip(InputSensorCalib.lblLOPCktFaultAlarm, "If enabled, the controller raises an alarm and takes corrective action if an open circuit is detected")
        InputSensorCalib.ttIpSenseCalib.SetToolTip(InputSensorCalib.lblS4CircuitFaultAction, "If enabled, the controller raises an alarm and takes corrective action if an open circuit is detected")
        InputSensorCalib.ttIpSenseCalib.SetToolTip(InputSensorCalib.lblFuelCktOpenAlarm, "If enabled, the controller raises an alarm and takes corrective action if an open circuit is detected")
        Return True
    End Function
#Region "DF#105"
    ''' <summary>
    ''' Repurposes the test-mode timer as an auto-exit timer. Its limits come from row 209 of the R1
    ''' table, with column 2 as the minimum and column 3 as the maximum, applied to both controls.
    ''' </summary>
    Public Function Gc1031_TestMode_to_AutoExit()
        ' Change the text of Test mode to Auto Exit Config Mode
        frmTimers.lblTestMode.Text = "Auto Exit Config Mode"
        frmTimers.lblTestModeUnit.Text = "sec"
        frmTimers.ttTimer.SetToolTip(frmTimers.lblTestMode, "Time duration for which if the controller is idle, it saves the changes and automatically exits the configuration mode")
        ' Update the limit for the auto exit time
        frmTimers.udTestMode.Maximum = Parameter_array_GC1031_R1(209, 3)
        frmTimers.udTestMode.Minimum = Parameter_array_GC1031_R1(209, 2)
        frmTimers.trTestMode.Maximum = Parameter_array_GC1031_R1(209, 3)
        frmTimers.trTestMode.Minimum = Parameter_array_GC1031_R1(209, 2)
        Return True
    End Function
#End Region

    ''' <summary>
    ''' Prepares the forms for the GC1203 R3 and GC1204 R1 variants. It hides the auto-clear and
    ''' fuel warning/theft inputs and marks unsupported options as reserved. It also gives the
    ''' generic module timers new names, ranges and defaults, and narrows or widens limits on the
    ''' timer, generator, mains and engine forms.
    ''' </summary>
    Public Function ApplicationSettings_GC1203R3_GC1204R1()
        frmModule.chAutoClearWarningEnable.Visible = False
        frmModule.lblAutoClrWarEn.Visible = False
        ' Sets the panel's fixed position at pixel offset (0, 50) within its parent.
        frmModule.pModGen.Location = New Point(0, 50)
        frmModule.tbEngineSerNum.MaxLength = 11 'Upto 10 Characters
        InputSensorCalib.lbFuelWarning.Visible = False
        InputSensorCalib.chFlsWarningEnable.Visible = False
        InputSensorCalib.lbFuelWarThresh.Visible = False
        InputSensorCalib.udFuelNotThresh.Visible = False
        InputSensorCalib.lbFuelWarThreshUnit.Visible = False
        InputSensorCalib.lbFuelTheftTh.Visible = False
        InputSensorCalib.udFuelTheftTh.Visible = False
        InputSensorCalib.lbFuelTheftThUnit.Visible = False
        ' The fuel action label and combo box are placed explicitly and made visible, independent
        ' of the hidden warning controls around them.
        InputSensorCalib.lbFuelAction.Location = New Point(15, 71)
        InputSensorCalib.lbFuelAction.Visible = True
        InputSensorCalib.cbFuelAction.Visible = True
        InputSensorCalib.cbFuelAction.Location = New Point(230, 68)
        ' The fuel shutdown option is kept on screen as "Reserved", with both its label and its
        ' checkbox disabled.
        InputSensorCalib.lbFuelShutdown.Enabled = False 'Currently NotSupported
        InputSensorCalib.lbFuelShutdown.Text = "Reserved"
        InputSensorCalib.lbFuelThres.Text = "Low Fuel Level Threshold"
        InputSensorCalib.lbFuelThres.Width = 211
        InputSensorCalib.chFlsShutdownEnable.Enabled = False
        InputSensorCalib.udTempThres.Minimum = 25
        InputSensorCalib.udFuelShutThresh.Minimum = 0
        InputSensorCalib.udFuelShutThresh.Maximum = 80
        InputSensorCalib.udFuelNotThresh.Maximum = 100
        InputSensorCalib.lblLOPCktFaultAlarm.Text = "Circuit Fault Warning"
        InputSensorCalib.lbTempAlarm.Text = "Circuit Fault Warning"
        ' Same interleaving as in the R5 function, but from rows 82 to 101 of this table. For
        ' example, i=3 reads x from row 88 and y from row 89.
        For i As Integer = 0 To 9
            InputSensorCalib.tbETx(i).Text = ParameterArray_GC1203_R3(82 + (2 * i), 1).ToString()
            InputSensorCalib.tbETy(i).Text = ParameterArray_GC1203_R3(83 + (2 * i), 1).ToString()
        Next

        ' The eco-gen tab is renamed "Engine Start", and the generic module-timer panel replaces
        ' the eco-gen panel.
        frmTimers.pCranking.Height = 124
        frmTimers.tpEcoGenTimers.Text = "Engine Start"
        frmTimers.Label34.Text = "Engine Start"
        frmTimers.pModuleTimers.Visible = True
        frmTimers.pEcoGenTimers.Visible = False

        ' Each ud/tr pair gets Minimum, then Maximum, then Value. A Value outside the current
        ' range throws ArgumentOutOfRangeException, so the default 2 is set only after the new
        ' range that contains it. Setting it on both halves starts the pair in step.
        frmTimers.uClblTimerLabel.Text = "Idle Runtime"
        frmTimers.ud1ModuleTimers.Minimum = 1 : frmTimers.tr1ModuleTimers.Minimum = 1
        frmTimers.ud1ModuleTimers.Maximum = 120 : frmTimers.tr1ModuleTimers.Maximum = 120
        frmTimers.ud1ModuleTimers.Value = 2 : frmTimers.tr1ModuleTimers.Value = 2
        frmTimers.ttTimer.SetToolTip(frmTimers.uClblTimerLabel, "Time duration for which the engine speed must be above Idle Speed before setting the Speed upsignal output.")
        frmTimers.Label21.Text = "Speed below idle delay"
        frmTimers.ud2ModuleTimers.Minimum = 1 : frmTimers.tr2ModuleTimers.Minimum = 1
        frmTimers.ud2ModuleTimers.Maximum = 120 : frmTimers.tr2ModuleTimers.Maximum = 120
        frmTimers.ud2ModuleTimers.Value = 2 : frmTimers.tr2ModuleTimers.Value = 2
        frmTimers.ttTimer.SetToolTip(frmTimers.Label21, "Time duration for which the controller will wait after crank disconnect before declaring the Speed below idle shutdown alarm if the engine speed fails to reach Idle Speed")
        frmTimers.Label26.Text = "Alt excitation pulse"
        frmTimers.ud3ModuleTimers.Minimum = 1 : frmTimers.tr3ModuleTimers.Minimum = 1
        frmTimers.ud3ModuleTimers.Maximum = 10 : frmTimers.tr3ModuleTimers.Maximum = 10
        frmTimers.ud3ModuleTimers.Value = 2 : frmTimers.tr3ModuleTimers.Value = 2
        frmTimers.ttTimer.SetToolTip(frmTimers.Label26, "Time duration for which the Alt Excitation pulse output will stay in logic high state after reaching the Engine target speed.")
        frmTimers.Label28.Text = "Alt excitation act delay"
        frmTimers.ud4ModuleTimers.Minimum = 1 : frmTimers.tr4ModuleTimers.Minimum = 1
        frmTimers.ud4ModuleTimers.Maximum = 120 : frmTimers.tr4ModuleTimers.Maximum = 120
        frmTimers.ud4ModuleTimers.Value = 2 : frmTimers.tr4ModuleTimers.Value = 2
        frmTimers.ttTimer.SetToolTip(frmTimers.Label28, "Time duration for which the engine speed must be above Engine target speed before setting the Alt excitation pulse output.")
        ' Hides two further timer panels.
        frmTimers.Panel10.Visible = False
        frmTimers.Panel5.Visible = False
        frmTimers.udMonOn.Minimum = 0 : frmTimers.udMonOn.Maximum = 1200
        frmTimers.trMonOn.Minimum = 0 : frmTimers.trMonOn.Maximum = 1200
        ' The audible-alarm slot is reused as Crank Start Delay, and its range is narrowed to 0 to
        ' 30.
        frmTimers.lblAudAlarm.Text = "Crank Start Delay"
        frmTimers.udAudAlarm.Minimum = 0 : frmTimers.udAudAlarm.Maximum = 30
        frmTimers.trAudAlarm.Minimum = 0 : frmTimers.trAudAlarm.Maximum = 30
        frmTimers.ttTimer.SetToolTip(frmTimers.lblAudAlarm, "Gets executed only when no output is configured for the engine preheat function.")

        'Generator Configuration Form
        frmGenerator.pAltConfig.Height = 231
        ' The load-unbalance threshold, delay and action stay on screen but are disabled.
        frmGenerator.lbLoadUnbalTh.Enabled = False
        frmGenerator.udLoadUnbalTh.Enabled = False
        frmGenerator.trLoadUnbalTh.Enabled = False
        frmGenerator.lbLoadUnbalDelay.Enabled = False
        frmGenerator.udLoadUnbalDelay.Enabled = False
        frmGenerator.trLoadUnbalDelay.Enabled = False
        frmGenerator.lbLoadUnbalAction.Enabled = False
        frmGenerator.cbLoadUnbalAction.Enabled = False

        frmGenerator.pCurrMon.Height = 250
        frmGenerator.pCTLocation.Location = New Point(0, 212)
        ' The first entry is selected before the combo box is locked, so the CT location stays
        ' fixed at index 0. This line throws if the list has no items.
        frmGenerator.cbCTLocation.SelectedIndex = 0
        frmGenerator.cbCTLocation.Enabled = False
        frmGenerator.pLoadMon.Height = 306

        'Mains Configuration Form
        frmMains.udMainsLow.Minimum = 0 : frmMains.udMainsLow.Maximum = 400
        frmMains.trMainsLow.Minimum = 0 : frmMains.trMainsLow.Maximum = 400
        frmMains.udMainsHigh.Minimum = 100 : frmMains.udMainsHigh.Maximum = 800
        frmMains.trMainsHigh.Minimum = 100 : frmMains.trMainsHigh.Maximum = 800

        'Engine Configuration Form
        frmEngine.pSpeedMon.Height = 390
        frmEngine.pUnderOverSpeed.Height = 262
        frmEngine.pEgOvrSpeed.Height = 155
        frmEngine.udHealthySpdThresh.Minimum = 500
        frmEngine.udHealthySpdThresh.Maximum = 3000
        frmEngine.trHealthySpdThresh.Minimum = 500
        frmEngine.trHealthySpdThresh.Maximum = 3000
        frmEngine.lblHealthySpdThresh.Text = "Idle Speed"
        frmEngine.ttEngine.SetToolTip(frmEngine.lblHealthySpdThresh, "The minimum speed that the engine must achieve to set the Speed Up Signal output.")
        ' The second overspeed limit stays visible as "Reserved" but cannot be edited.
        frmEngine.lblOvrSpdLmit2.Text = "Reserved" : frmEngine.lblOvrSpdLmit2.Enabled = False
        frmEngine.udOvrSpdLmit2.Enabled = False : frmEngine.trOvrSpdLmit2.Enabled = False
        ' A minimum of 0 allows the battery alarm delays to be set to no delay at all.
        frmEngine.udHighBatDelay.Minimum = 0
        frmEngine.trHighBatDelay.Minimum = 0
        frmEngine.udLowBatDelay.Minimum = 0
        frmEngine.trLowBatDelay.Minimum = 0

        'Governor Parallel Config Currently not supported
        frmGovernor.cpGovParalleling.Enabled = False
        frmGovernor.lbl0Volt.Text = "Reserved"
        frmGovernor.lbl5Volt.Text = "Reserved"

        ' With no As clause on the function, True is returned as a boxed Boolean in an Object.
        Return True
    End Function

End Module
