Partial Module M_Initilization_Controls

    ''' <summary>
    ''' Gives every digital input the same list of source choices and selects the first one.
    ''' SourceReference must be an Object array: any other type makes CType throw
    ''' InvalidCastException, and an empty array makes SelectedIndex = 0 throw because there is
    ''' nothing to select.
    ''' </summary>
    Public Function SetDigitalInputSources(ByVal SourceReference As Object) As Boolean
        'Fill control with value from reference 
        DigitalInputs.cbDIASource.Items.Clear()
        ' The list is cleared first so that repeated calls replace the items instead of adding
        ' duplicates.
        DigitalInputs.cbDIASource.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDIASource.SelectedIndex = 0
        'Fill control with value from reference 
        DigitalInputs.cbDIBSource.Items.Clear()
        DigitalInputs.cbDIBSource.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDIBSource.SelectedIndex = 0
        'Fill control with value from reference 
        DigitalInputs.cbDICSource.Items.Clear()
        DigitalInputs.cbDICSource.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDICSource.SelectedIndex = 0
        'Fill control with value from reference 
        DigitalInputs.cbDIDSource.Items.Clear()
        DigitalInputs.cbDIDSource.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDIDSource.SelectedIndex = 0
        'Fill control with value from reference 
        DigitalInputs.cbDIESource.Items.Clear()
        DigitalInputs.cbDIESource.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDIESource.SelectedIndex = 0
        'Fill control with value from reference 
        DigitalInputs.cbDI2FSource.Items.Clear()
        DigitalInputs.cbDI2FSource.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDI2FSource.SelectedIndex = 0
        'Fill control with value from reference 
        DigitalInputs.cbDI2GSource.Items.Clear()
        DigitalInputs.cbDI2GSource.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDI2GSource.SelectedIndex = 0
        'Fill control with value from reference 
        DigitalInputs.cbDI2HSource.Items.Clear()
        DigitalInputs.cbDI2HSource.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDI2HSource.SelectedIndex = 0
        'Fill control with value from reference 
        DigitalInputs.cbDI2ISource.Items.Clear()
        DigitalInputs.cbDI2ISource.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDI2ISource.SelectedIndex = 0
        ' The function always returns True; any failure shows up as an exception rather than as
        ' False.
        Return True
    End Function

    ''' <summary>
    ''' SelectedItem matches against the items already in each list, so the polarity lists must
    ''' contain this exact text for the default to be selected.
    ''' </summary>
    Public Function SetDigitalInputPolarities() As Boolean

        DigitalInputs.cbDIAPolarity.SelectedItem = "Close to Activate"
        DigitalInputs.cbDIBPolarity.SelectedItem = "Close to Activate"
        DigitalInputs.cbDICPolarity.SelectedItem = "Close to Activate"
        DigitalInputs.cbDIDPolarity.SelectedItem = "Close to Activate"
        DigitalInputs.cbDIEPolarity.SelectedItem = "Close to Activate"

        DigitalInputs.cbDI2FPolarity.SelectedItem = "Close to Activate"
        DigitalInputs.cbDI2GPolarity.SelectedItem = "Close to Activate"
        DigitalInputs.cbDI2HPolarity.SelectedItem = "Close to Activate"
        DigitalInputs.cbDI2IPolarity.SelectedItem = "Close to Activate"
        Return True
    End Function

    ''' <summary>
    ''' Fills every digital input's action list from one Object array and selects its first entry.
    ''' The same rules as for sources apply: the reference must be an Object array and must not be
    ''' empty.
    ''' </summary>
    Public Function SetDigitalInputAction(ByVal SourceReference As Object) As Boolean

        'Fill control with value from reference 
        DigitalInputs.cbDIAAction.Items.Clear()
        DigitalInputs.cbDIAAction.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDIAAction.SelectedIndex = 0
        'Fill control with value from reference 
        DigitalInputs.cbDIBAction.Items.Clear()
        DigitalInputs.cbDIBAction.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDIBAction.SelectedIndex = 0
        'Fill control with value from reference 
        DigitalInputs.cbDICAction.Items.Clear()
        DigitalInputs.cbDICAction.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDICAction.SelectedIndex = 0
        'Fill control with value from reference 
        DigitalInputs.cbDIDAction.Items.Clear()
        DigitalInputs.cbDIDAction.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDIDAction.SelectedIndex = 0
        'Fill control with value from reference 
        DigitalInputs.cbDIEAction.Items.Clear()
        DigitalInputs.cbDIEAction.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDIEAction.SelectedIndex = 0
        'Fill control with value from reference 
        DigitalInputs.cbDI2FAction.Items.Clear()
        DigitalInputs.cbDI2FAction.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDI2FAction.SelectedIndex = 0
        'Fill control with value from reference 
        DigitalInputs.cbDI2GAction.Items.Clear()
        DigitalInputs.cbDI2GAction.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDI2GAction.SelectedIndex = 0
        'Fill control with value from reference 
        DigitalInputs.cbDI2HAction.Items.Clear()
        DigitalInputs.cbDI2HAction.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDI2HAction.SelectedIndex = 0
        'Fill control with value from reference 
        DigitalInputs.cbDI2IAction.Items.Clear()
        DigitalInputs.cbDI2IAction.Items.AddRange(CType(SourceReference, Object()))
        DigitalInputs.cbDI2IAction.SelectedIndex = 0
        Return True
    End Function
    ''' <summary>
    ''' Works only when "From Monitoring On" is already one of the items in each activation list.
    ''' </summary>
    Public Function SetDigitalInputActivation() As Boolean
        DigitalInputs.cbDIAActiv.SelectedItem = "From Monitoring On"
        DigitalInputs.cbDIBActiv.SelectedItem = "From Monitoring On"
        DigitalInputs.cbDICActiv.SelectedItem = "From Monitoring On"
        DigitalInputs.cbDIDActiv.SelectedItem = "From Monitoring On"
        DigitalInputs.cbDIEActiv.SelectedItem = "From Monitoring On"
        DigitalInputs.cbDI2FActiv.SelectedItem = "From Monitoring On"
        DigitalInputs.cbDI2GActiv.SelectedItem = "From Monitoring On"
        DigitalInputs.cbDI2HActiv.SelectedItem = "From Monitoring On"
        DigitalInputs.cbDI2IActiv.SelectedItem = "From Monitoring On"
        Return True
    End Function

    ''' <summary>
    ''' Fills the source lists of the analog inputs used as digital inputs. SourceReference must be
    ''' a non-empty Object array, or the cast or the index assignment throws.
    ''' </summary>
    Public Function SetAnalogAsDigitalInputSources(ByVal SourceReference As Object) As Boolean
        'Fill control with value from reference 
        InputSensorCalib.cbLOPResistiveDISource.Items.Clear()
        InputSensorCalib.cbLOPResistiveDISource.Items.AddRange(CType(SourceReference, Object()))
        InputSensorCalib.cbLOPResistiveDISource.SelectedIndex = 0
        'Fill control with value from reference 
        InputSensorCalib.cbEngineTempDISource.Items.Clear()
        InputSensorCalib.cbEngineTempDISource.Items.AddRange(CType(SourceReference, Object()))
        InputSensorCalib.cbEngineTempDISource.SelectedIndex = 0
        'Fill control with value from reference 
        InputSensorCalib.cbDIHSource.Items.Clear()
        InputSensorCalib.cbDIHSource.Items.AddRange(CType(SourceReference, Object()))
        InputSensorCalib.cbDIHSource.SelectedIndex = 0
        'Fill control with value from reference 
        InputSensorCalib.cbDIMSource.Items.Clear()
        InputSensorCalib.cbDIMSource.Items.AddRange(CType(SourceReference, Object()))
        InputSensorCalib.cbDIMSource.SelectedIndex = 0
        'Fill control with value from reference 
        InputSensorCalib.cbDINSource.Items.Clear()
        InputSensorCalib.cbDINSource.Items.AddRange(CType(SourceReference, Object()))
        InputSensorCalib.cbDINSource.SelectedIndex = 0
        'Fill control with value from reference 
        InputSensorCalib.cbDIOSource.Items.Clear()
        InputSensorCalib.cbDIOSource.Items.AddRange(CType(SourceReference, Object()))
        InputSensorCalib.cbDIOSource.SelectedIndex = 0
        'Fill control with value from reference 
        InputSensorCalib.cbS4DigitalInputSource.Items.Clear()
        InputSensorCalib.cbS4DigitalInputSource.Items.AddRange(CType(SourceReference, Object()))
        InputSensorCalib.cbS4DigitalInputSource.SelectedIndex = 0
        Return True
    End Function

    ''' <summary>
    ''' The polarity text must match an existing item in each list for it to be selected.
    ''' </summary>
    Public Function SetAnalogInputAsDigitalPolarities() As Boolean

        InputSensorCalib.cbLOPResistiveDIPolarity.SelectedItem = "Close to Activate"
        InputSensorCalib.cbEngineTempDIPolarity.SelectedItem = "Close to Activate"
        InputSensorCalib.cbDIHPolarity.SelectedItem = "Close to Activate"
        InputSensorCalib.cbDIMPolarity.SelectedItem = "Close to Activate"
        InputSensorCalib.cbDINPolarity.SelectedItem = "Close to Activate"
        InputSensorCalib.cbDIOPolarity.SelectedItem = "Close to Activate"
        InputSensorCalib.cbS4DigitalInputPolarity.SelectedItem = "Close to Activate"

        Return True
    End Function

    ''' <summary>
    ''' Fills the action lists of the analog inputs used as digital inputs and selects the first
    ''' action. The reference must be a non-empty Object array.
    ''' </summary>
    Public Function SetAnalogInputAsDigitalAction(ByVal SourceReference As Object) As Boolean

        'Fill control with value from reference 
        InputSensorCalib.cbLOPResistiveDIAction.Items.Clear()
        InputSensorCalib.cbLOPResistiveDIAction.Items.AddRange(CType(SourceReference, Object()))
        InputSensorCalib.cbLOPResistiveDIAction.SelectedIndex = 0
        'Fill control with value from reference 
        InputSensorCalib.cbEngineTempDIAction.Items.Clear()
        InputSensorCalib.cbEngineTempDIAction.Items.AddRange(CType(SourceReference, Object()))
        InputSensorCalib.cbEngineTempDIAction.SelectedIndex = 0
        'Fill control with value from reference 
        InputSensorCalib.cbDIHAction.Items.Clear()
        InputSensorCalib.cbDIHAction.Items.AddRange(CType(SourceReference, Object()))
        InputSensorCalib.cbDIHAction.SelectedIndex = 0
        'Fill control with value from reference 
        InputSensorCalib.cbDIMAction.Items.Clear()
        InputSensorCalib.cbDIMAction.Items.AddRange(CType(SourceReference, Object()))
        InputSensorCalib.cbDIMAction.SelectedIndex = 0
        'Fill control with value from reference 
        InputSensorCalib.cbDINAction.Items.Clear()
        InputSensorCalib.cbDINAction.Items.AddRange(CType(SourceReference, Object()))
        InputSensorCalib.cbDINAction.SelectedIndex = 0
        'Fill control with value from reference 
        InputSensorCalib.cbDIOAction.Items.Clear()
        InputSensorCalib.cbDIOAction.Items.AddRange(CType(SourceReference, Object()))
        InputSensorCalib.cbDIOAction.SelectedIndex = 0
        'Fill control with value from reference 
        InputSensorCalib.cbS4DigitalInputAction.Items.Clear()
        InputSensorCalib.cbS4DigitalInputAction.Items.AddRange(CType(SourceReference, Object()))
        InputSensorCalib.cbS4DigitalInputAction.SelectedIndex = 0

        Return True
    End Function
    ''' <summary>
    ''' Some of these controls are named Activ and others Activation; each name is used exactly as
    ''' it stands on the form.
    ''' </summary>
    Public Function SetAnalogInputAsDigitalActivation() As Boolean
        InputSensorCalib.cbLOPResistiveDIActivation.SelectedItem = "From Monitoring On"
        InputSensorCalib.cbEngineTempDIActivation.SelectedItem = "From Monitoring On"
        InputSensorCalib.cbDIHActiv.SelectedItem = "From Monitoring On"
        InputSensorCalib.cbDIMActiv.SelectedItem = "From Monitoring On"
        InputSensorCalib.cbDINActiv.SelectedItem = "From Monitoring On"
        InputSensorCalib.cbDIOActivation.SelectedItem = "From Monitoring On"
        InputSensorCalib.cbS4DigitalInputActivation.SelectedItem = "From Monitoring On"
        Return True
    End Function


    ''' <summary>
    ''' Loads the default cranking timers without touching ranges. Each value must already fit the
    ''' range the control has, or the assignment throws.
    ''' </summary>
    Public Function SetTimerCranking() As Boolean
        'Control: Cranking Time
        frmTimers.udCrankTime.Value = 5
        frmTimers.trCrankTime.Value = 5
        'Control: Cranking Rest
        frmTimers.udCrankRest.Value = 5
        frmTimers.trCrankRest.Value = 5
        'Control: Start Delay
        frmTimers.udStartDelay.Value = 3
        frmTimers.trStartDelay.Value = 3
        'Control: End Cranking ManStart
        frmTimers.udManStartDelay.Value = 3
        frmTimers.trManStartDelay.Value = 3
        'Control: Start Drop-Out
        frmTimers.udAutoStartDelay.Value = 3
        frmTimers.trAutoStartDelay.Value = 3
        Return True
    End Function
    ''' <summary>
    ''' Loads the default general timers. Every up-down and its slider get the same number so both
    ''' show one default, and each value must fit the control's current range.
    ''' </summary>
    Public Function SetTimerGeneral() As Boolean
        'Control: Monitor On 
        frmTimers.udMonOn.Value = 10
        frmTimers.trMonOn.Value = 10
        'Control: Transfer Mains
        frmTimers.udMainsTrans.Value = 2
        frmTimers.trMainsTrans.Value = 2
        'Control: Transfer Generators
        frmTimers.udGenTrans.Value = 3
        frmTimers.trGenTrans.Value = 3
        'Control: Warm-Up Delay
        frmTimers.udWarmUpDelay.Value = 3
        frmTimers.trWarmUpDelay.Value = 3
        'Control: Return Delay
        frmTimers.udReturnDelay.Value = 5
        frmTimers.trReturnDelay.Value = 5
        'Control: Cool Time Before Stop
        frmTimers.udCoolTime.Value = 5
        frmTimers.trCoolTime.Value = 5
        'Control: Fail To Stop Delay
        frmTimers.udFailStop.Value = 30
        frmTimers.trFailStop.Value = 30
        'Control: Stop Solenoid Pulse
        frmTimers.udStopSol.Value = 10
        frmTimers.trStopSol.Value = 10
        'Control: Not Settable
        frmTimers.udTransTime.Value = 1
        frmTimers.trTransTime.Value = 1
        'Control: Not Settable
        frmTimers.udPowerSave.Value = 30
        frmTimers.trPowerSave.Value = 30
        'Control: Not Settable
        frmTimers.udPageDisplay.Value = 3
        frmTimers.trPageDisplay.Value = 3
        'Control: Not Settable
        frmTimers.udDeepSleep.Value = 10
        frmTimers.trDeepSleep.Value = 10
        'Control: Not Settable
        frmTimers.udAudAlarm.Value = 5
        frmTimers.trAudAlarm.Value = 5
        'Control: Not Settable
        frmTimers.udTestMode.Value = 10
        frmTimers.trTestMode.Value = 10

        Return True
    End Function

    ''' <summary>
    ''' Narrows several timer ranges for this controller model and then loads its defaults. The
    ''' generic timer routines only set values and never restore ranges, so calling them after this
    ''' one keeps these limits.
    ''' </summary>
    Public Function SetTimerCrankingGC2111R5() As Boolean
        'Control: Cranking Time
        frmTimers.udCrankTime.Maximum = 10
        frmTimers.trCrankTime.Maximum = 10
        frmTimers.udCrankTime.Value = 4
        frmTimers.trCrankTime.Value = 4
        'Control: Cranking Rest
        frmTimers.udCrankRest.Value = 10
        frmTimers.trCrankRest.Value = 10
        'Control: Start Delay
        frmTimers.udStartDelay.Value = 3
        frmTimers.trStartDelay.Value = 3
        'Control: End Cranking ManStart
        frmTimers.udManStartDelay.Minimum = 1
        frmTimers.udManStartDelay.Maximum = 10
        frmTimers.trManStartDelay.Minimum = 1
        frmTimers.trManStartDelay.Maximum = 10
        frmTimers.udManStartDelay.Value = 3
        frmTimers.trManStartDelay.Value = 3
        'Control: Start Drop-Out
        frmTimers.udAutoStartDelay.Minimum = 1
        frmTimers.udAutoStartDelay.Maximum = 10
        frmTimers.trAutoStartDelay.Minimum = 1
        frmTimers.trAutoStartDelay.Maximum = 10
        frmTimers.udAutoStartDelay.Value = 5
        frmTimers.trAutoStartDelay.Value = 5
        Return True
    End Function
    ''' <summary>
    ''' General timer defaults for the same controller model. Which ranges apply depends on the
    ''' service password at the moment this runs.
    ''' </summary>
    Public Function SetTimerGeneralGC2111R5() As Boolean
        'Control: Monitor On 
        frmTimers.udMonOn.Value = 10
        frmTimers.trMonOn.Value = 10

        'Control: Transfer Mains

        If (frmPassword.Password = "2019") Then
            frmTimers.udMainsTrans.Minimum = 1
            frmTimers.udMainsTrans.Maximum = 30
            frmTimers.trMainsTrans.Minimum = 1
            frmTimers.trMainsTrans.Maximum = 30
            frmTimers.udMainsTrans.Value = 5
            frmTimers.trMainsTrans.Value = 5
            'Control: Return Delay
            frmTimers.udReturnDelay.Minimum = 59
            frmTimers.trReturnDelay.Minimum = 59
            frmTimers.udReturnDelay.Value = 60
            frmTimers.trReturnDelay.Value = 60
        Else
            frmTimers.udMainsTrans.Minimum = 1
            frmTimers.udMainsTrans.Maximum = 20
            frmTimers.trMainsTrans.Minimum = 1
            frmTimers.trMainsTrans.Maximum = 20
            frmTimers.udMainsTrans.Value = 5
            frmTimers.trMainsTrans.Value = 5
            'Control: Return Delay
            frmTimers.udReturnDelay.Minimum = 0
            frmTimers.trReturnDelay.Minimum = 0
            frmTimers.udReturnDelay.Maximum = 600
            frmTimers.trReturnDelay.Maximum = 600
            frmTimers.udReturnDelay.Value = 60
            frmTimers.trReturnDelay.Value = 60
        End If

        frmTimers.udGenTrans.Value = 5
        frmTimers.trGenTrans.Value = 5
        'Control: Warm-Up Delay
        frmTimers.udWarmUpDelay.Minimum = 10
        frmTimers.udWarmUpDelay.Maximum = 60
        frmTimers.trWarmUpDelay.Minimum = 10
        frmTimers.trWarmUpDelay.Maximum = 60
        frmTimers.udWarmUpDelay.Value = 30
        frmTimers.trWarmUpDelay.Value = 30
        'Control: Cool Time Before Stop
        frmTimers.udCoolTime.Minimum = 59
        frmTimers.trCoolTime.Minimum = 59
        frmTimers.udCoolTime.Value = 60
        frmTimers.trCoolTime.Value = 60
        'Control: Fail To Stop Delay
        frmTimers.udFailStop.Value = 30
        frmTimers.trFailStop.Value = 30
        'Control: Stop Solenoid Pulse
        frmTimers.udStopSol.Value = 10
        frmTimers.trStopSol.Value = 10
        'Control: Not Settable
        frmTimers.udTransTime.Value = 5
        frmTimers.trTransTime.Value = 5
        'Control: Not Settable
        frmTimers.udPowerSave.Minimum = 0
        frmTimers.udPowerSave.Maximum = 120
        frmTimers.trPowerSave.Minimum = 0
        frmTimers.trPowerSave.Maximum = 120
        frmTimers.udPowerSave.Value = 60
        frmTimers.trPowerSave.Value = 60
        'Control: Not Settable
        frmTimers.udPageDisplay.Minimum = 0
        frmTimers.udPageDisplay.Maximum = 60
        frmTimers.trPageDisplay.Minimum = 0
        frmTimers.trPageDisplay.Maximum = 60
        frmTimers.udPageDisplay.Value = 30
        frmTimers.trPageDisplay.Value = 30
        'Control: Not Settable
        frmTimers.udDeepSleep.Value = 10
        frmTimers.trDeepSleep.Value = 10
        'Control: Not Settable
        frmTimers.udAudAlarm.Value = 60
        frmTimers.trAudAlarm.Value = 60
        'Control: Not Settable
        frmTimers.udTestMode.Value = 1
        frmTimers.trTestMode.Value = 1

        Return True
    End Function

    ''' <summary>
    ''' Loads the eco-mode timer defaults. As elsewhere, each value must lie within the range the
    ''' control already has.
    ''' </summary>
    Public Function SetTimerEGGeneral() As Boolean
        'Control: Monitor On 
        frmTimers.udEcoMonOn.Value = 10
        frmTimers.trEcoMonOn.Value = 10
        'Control: Stop Hold 
        frmTimers.udEcoStopHold.Value = 1
        frmTimers.trEcoStopHold.Value = 1
        'Control: Fail To Stop 
        frmTimers.udEcoStopFail.Value = 30
        frmTimers.trEcoStopFail.Value = 30
        'Control: Power Save 
        frmTimers.udEcoPowerSave.Value = 30
        frmTimers.trEcoPowerSave.Value = 30
        'Control: Change Over 
        frmTimers.udEcoChangeOver.Value = 5
        frmTimers.trEcoChangeOver.Value = 5
        'Control: Deep Sleep 
        frmTimers.udEcoDeepSleep.Value = 5
        frmTimers.trEcoDeepSleep.Value = 5
        Return True
    End Function

    ''' <summary>
    ''' Loads the aviation-light and BT timer defaults, with each up-down and its slider kept in
    ''' step.
    ''' </summary>
    Public Function SetTimerPIU() As Boolean
        'Control: Aviation Start
        frmTimers.udAviatnStart.Value = 18
        frmTimers.trAviatnStart.Value = 18
        'Control: Aviation Stop
        frmTimers.udAviatnStop.Value = 6
        frmTimers.trAviatnStop.Value = 6
        'Control: BT Slow Timer
        frmTimers.udBTSlowTimer.Value = 5
        frmTimers.trBTSlowTimer.Value = 5
        'Control: BT Slow Timer
        frmTimers.udBTSlowTimer.Value = 5
        frmTimers.trBTSlowTimer.Value = 5
        Return True
    End Function

End Module
