Partial Module M_Initilization_Controls

    ''' <summary>
    ''' Fills one drop-down from an option list and selects its first entry, so repeated calls
    ''' replace the items instead of adding to them.
    ''' </summary>
    Public Function SetDropDownProperties(ByVal Control As ComboBox, ByVal SourceReference As Object) As Boolean
        ' Clearing first means the list holds only the new options. CType needs SourceReference to
        ' be an array whose elements are reference types: a String() converts, but an Integer() or
        ' a single value throws InvalidCastException.
        Control.Items.Clear()
        Control.Items.AddRange(CType(SourceReference, Object()))
        ' An empty option list leaves SelectedIndex at -1 instead of throwing. Setting index 0
        ' raises SelectedIndexChanged, so any handlers on the combo box run during initialisation.
        If Control.Items.Count > 0 Then Control.SelectedIndex = 0
        Return True
    End Function

    ''' <summary>
    ''' Sets the range of an up-down box or a track bar. A minimum above the old maximum raises
    ''' the maximum first, and a value outside the new range moves to the nearest limit.
    ''' </summary>
    Public Function SetMinMaxValues(ByVal Control As Object, ByVal MinValue As Object, ByVal MaxValue As Object) As Boolean
        ' Both calls are late-bound through Object, so any control with Minimum and Maximum
        ' members works. Anything else fails at run time. Minimum goes first; for example, going
        ' from 0..10 to 20..30, the library pushes Maximum up to 20 and the next line sets it to
        ' 30.
        Control.Minimum = MinValue
        Control.Maximum = MaxValue
        Return True
    End Function

    ''' <summary>
    ''' Hides the pages that only later models use; a model that has one adds it back after
    ''' this call.
    ''' </summary>
    Public Function NewTabPagesToBeHidden() As Boolean
        ' Removed pages stay alive on their forms, so later model code can put them back with
        ' TabPages.Add. Removing a page that is already gone, such as the scheduler page also
        ' taken out elsewhere, does nothing.
        frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
        frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
        frmModule.tcMod.TabPages.Remove(frmModule.tpNightModeRestrict)
        frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpGovStartStop)
        frmGovernor.tcGovernor.TabPages.Remove(frmGovernor.tpEngStartStrategy)
        frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngOilPressure)
        frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngCoolTemp)
        Return True
    End Function

    ''' <summary>
    ''' Centres a panel horizontally in its tab page.
    ''' </summary>
    Public Function CenterPanelinTabpage(ByVal Page As TabPage, ByVal Panel As Panel) As Boolean
        ' Integer division keeps X whole, and Math.Max stops a negative X. For example, a page 600
        ' wide and a panel 400 wide gives X = 100, while a panel 700 wide gives (600 - 700) \ 2 =
        ' -50, which becomes 0. Y is kept as it is.
        center_point = New Point(Math.Max(0, (Page.Width - Panel.Width) \ 2), Panel.Location.Y)
        Panel.Location = center_point
        Return True
    End Function

#Region "Engine"
    Public Function SetEngCrankDisconnect() As Boolean
        ' The value 3 must lie inside the up-down's current range or the assignment throws. Every
        ' other field is set to its own Minimum, which always fits.
        frmEngine.udStartAttempts.Value = 3
        frmEngine.chDisOil.Checked = False
        frmEngine.chDisOilSwitch.Checked = False
        frmEngine.chPresMonStartSwitch.Checked = False
        ' Each up-down and its trackbar are set separately, each to its own Minimum, so the two
        ' show the same number only when their ranges match.
        frmEngine.udDisOilTh.Value = frmEngine.udDisOilTh.Minimum
        frmEngine.trDisOilTh.Value = frmEngine.trDisOilTh.Minimum
        frmEngine.udDisSpeed.Value = frmEngine.udDisSpeed.Minimum
        frmEngine.trDisSpeed.Value = frmEngine.trDisSpeed.Minimum
        frmEngine.udDisFreq.Value = frmEngine.udDisFreq.Minimum
        frmEngine.trDisFreq.Value = frmEngine.trDisFreq.Minimum
        Return True
    End Function

    Public Function SetEngSpeedMon(ByVal SourceReference1 As Object) As Boolean
        SetDropDownProperties(frmEngine.cbEngineSpeed, SourceReference1)
        ' SelectedItem is matched against the list items by equality, so the list must already
        ' hold the exact text "Shutdown".
        frmEngine.cbUnderSpdAction.SelectedItem = "Shutdown"
        frmEngine.cbOverSpdAction.SelectedItem = "Shutdown"
        frmEngine.udTeeth.Value = frmEngine.udTeeth.Minimum
        frmEngine.trTeeth.Value = frmEngine.trTeeth.Minimum
        Return True
    End Function

    Public Function SetEngBattMon(ByVal SourceReference1 As Object, ByVal SourceReference2 As Object) As Boolean
        SetDropDownProperties(frmEngine.cbLowBatAction, SourceReference1)
        SetDropDownProperties(frmEngine.cbHighBatAction, SourceReference2)
        ' Low battery starts at the bottom of its range and high battery at the top, so the
        ' defaults leave the widest band before either alarm.
        frmEngine.udLowBatTh.Value = frmEngine.udLowBatTh.Minimum
        frmEngine.trLowBatTh.Value = frmEngine.trLowBatTh.Minimum
        frmEngine.udHighBatTh.Value = frmEngine.udHighBatTh.Maximum
        frmEngine.trHighBatTh.Value = frmEngine.trHighBatTh.Maximum
        Return True
    End Function

    Public Function SetEngChrgAlt(ByVal SourceReference1 As Object) As Boolean
        SetDropDownProperties(frmEngine.cbCAAction, SourceReference1)
        frmEngine.cbBattCharg.Checked = False
        frmEngine.udCAFailTh.Value = frmEngine.udCAFailTh.Minimum
        frmEngine.trCAFailTh.Value = frmEngine.trCAFailTh.Minimum
        Return True
    End Function

    Public Function SetEngPreheat() As Boolean
        frmEngine.chPHTempEn.Checked = False
        frmEngine.udPHTime.Value = frmEngine.udPHTime.Minimum
        frmEngine.trPHTime.Value = frmEngine.trPHTime.Minimum
        frmEngine.udPHTemp.Value = frmEngine.udPHTemp.Minimum
        frmEngine.trPHTemp.Value = frmEngine.trPHTemp.Minimum
        Return True
    End Function

    ''' <summary>
    ''' A product without a speed pick-up senses speed from the alternator only.
    ''' </summary>
    Public Function SetEngMPUApplicationSettings() As Boolean
        ' Equals(0) compares against a boxed Integer zero, so the check depends on both the type
        ' and the value of MPUSupport. The controls are only ever disabled here; nothing in this
        ' function enables them.
        If frmMain.ProductProperties.MPUSupport.Equals(0) Then
            frmEngine.cbEngineSpeed.Enabled = False
            frmEngine.udTeeth.Enabled = False
            frmEngine.trTeeth.Enabled = False
        End If
        Return True
    End Function
#End Region

    Public Function SetMaintenance() As Boolean
        frmMaintenance.pMaintenance12.Visible = True
        frmMaintenance.pMaintenance.Visible = False
        ' The guard avoids the ArgumentOutOfRangeException that index 0 would throw on an empty
        ' list.
        If frmMaintenance.cbMnanceAction.Items.Count > 0 Then frmMaintenance.cbMnanceAction.SelectedIndex = 0
        ' 250 must be within both controls' ranges, which are set before this call.
        frmMaintenance.udMnanceHrsValue.Value = 250
        frmMaintenance.trMnanceHrsValue.Value = 250
        ' The due date is 90 days after the moment this runs, in local time, so it changes each
        ' time the defaults are applied.
        frmMaintenance.dpMnanceSerDueDate.Value = DateTime.Now.AddDays(90)
        Return True
    End Function

    Public Function SetMainsFrequencyMonitoring() As Boolean
        frmMains.chUFEnable.Checked = True
        ' Trip and return both sit 5 units above the bottom of their ranges. For example, a
        ' minimum of 40 gives 45 for each. A range narrower than 5 would throw here.
        frmMains.udUFTrip.Value = frmMains.udUFTrip.Minimum + 5
        frmMains.trUFTrip.Value = frmMains.trUFTrip.Minimum + 5
        frmMains.udUFReturn.Value = frmMains.udUFReturn.Minimum + 5
        frmMains.trUFReturn.Value = frmMains.trUFReturn.Minimum + 5

        frmMains.chOFEnable.Checked = True
        ' Over-frequency mirrors under-frequency from the top. For example, a maximum of 60 gives
        ' 55 for both the return and the trip values.
        frmMains.udOFReturn.Value = frmMains.udOFReturn.Maximum - 5
        frmMains.trOFReturn.Value = frmMains.trOFReturn.Maximum - 5
        frmMains.udOFTrip.Value = frmMains.udOFTrip.Maximum - 5
        frmMains.trOFTrip.Value = frmMains.trOFTrip.Maximum - 5
        Return True
    End Function

#Region "Governor"
    Public Function SetGovernorGenEgov(ByVal SourceReference1 As Object) As Boolean
        ' The Boolean from SetDropDownProperties is ignored, so the selection speed list always
        ' ends on its first entry, or on none if the list is empty.
        SetDropDownProperties(frmGovernor.cbSetSpeedSel1, SourceReference1)
        frmGovernor.udGenSetSpeed.Value = frmGovernor.udGenSetSpeed.Minimum
        frmGovernor.trGenSetSpeed.Value = frmGovernor.trGenSetSpeed.Minimum
        Return True
    End Function

    Public Function SetGovernorEngEgov() As Boolean
        frmGovernor.udEngSetSpeed.Value = frmGovernor.udEngSetSpeed.Minimum
        frmGovernor.trEngSetSpeed.Value = frmGovernor.trEngSetSpeed.Minimum
        frmGovernor.udInitLowSpd.Value = frmGovernor.udInitLowSpd.Minimum
        frmGovernor.trInitLowSpd.Value = frmGovernor.trInitLowSpd.Minimum
        frmGovernor.udRampUpTime.Value = frmGovernor.udRampUpTime.Minimum
        frmGovernor.trRampUpTime.Value = frmGovernor.trRampUpTime.Minimum
        Return True
    End Function

    ''' <summary>
    ''' Fills the actuator direction, governing mode and set speed lists of the general page.
    ''' </summary>
    Public Function SetGovernorGeneralTwo(ByVal SourceReference1 As Object, ByVal SourceReference2 As Object, ByVal SourceReference3 As Object) As Boolean
        ' Each list is refilled and reset to its first option, so calling this again discards any
        ' earlier user choice.
        SetDropDownProperties(frmGovernor.cbActDir, SourceReference1)
        SetDropDownProperties(frmGovernor.cbGovMode, SourceReference2)
        SetDropDownProperties(frmGovernor.cbSetSpeedSel, SourceReference3)
        Return True
    End Function

    Public Function SetGovernorVariable() As Boolean
        frmGovernor.chEcoVarSpeed.Checked = False
        frmGovernor.udEcoSetSpeed.Value = frmGovernor.udEcoSetSpeed.Minimum
        frmGovernor.trEcoSetSpeed.Value = frmGovernor.trEcoSetSpeed.Minimum
        frmGovernor.udStepUpRate.Value = frmGovernor.udStepUpRate.Minimum
        frmGovernor.trStepUpRate.Value = frmGovernor.trStepUpRate.Minimum
        frmGovernor.udStepDownRate.Value = frmGovernor.udStepDownRate.Minimum
        frmGovernor.trStepDownRate.Value = frmGovernor.trStepDownRate.Minimum
        Return True
    End Function

    Public Function SetGovernorEngStartStrategyNStartStop() As Boolean
        ' Each strategy setting, in both up-down and trackbar, starts at the lowest value its
        ' current range allows.
        frmGovernor.udCrankBoost1.Value = frmGovernor.udCrankBoost1.Minimum
        frmGovernor.trCrankBoost1.Value = frmGovernor.trCrankBoost1.Minimum
        frmGovernor.udInitLowSpdDelay.Value = frmGovernor.udInitLowSpdDelay.Minimum
        frmGovernor.trInitLowSpdDelay.Value = frmGovernor.trInitLowSpdDelay.Minimum
        frmGovernor.udPidTrigSpd.Value = frmGovernor.udPidTrigSpd.Minimum
        frmGovernor.trPidTrigSpd.Value = frmGovernor.trPidTrigSpd.Minimum
        frmGovernor.udRunSteps.Value = frmGovernor.udRunSteps.Minimum
        frmGovernor.trRunSteps.Value = frmGovernor.trRunSteps.Minimum
        Return True
    End Function

    ''' <summary>
    ''' A product without electronic governing gets no governor page.
    ''' </summary>
    Public Function SetGovernorApplicationSettings() As Boolean
        ' Only the toolbar entry is hidden. The governor form and its values are kept, and nothing
        ' here shows the entry again when GoverningMode is not zero.
        If frmMain.ProductProperties.GoverningMode.Equals(0) Then
            frmMain.tsGovernor.Visible = False
        End If
        Return True
    End Function
#End Region

#Region "Product properties of the 1X models (as Generator1X_R1, Engine1X_R1)"
    Public Function Module1X_R1() As Boolean
        ' The communication page is removed when RS485Support is zero, and the scheduler page when
        ' RTC is zero. Both removals are harmless if the page was already taken out.
        If frmMain.ProductProperties.RS485Support.Equals(0) Then
            frmModule.tcMod.TabPages.Remove(frmModule.tpModComm)
        End If
        If frmMain.ProductProperties.RTC.Equals(0) Then
            frmModule.tcMod.TabPages.Remove(frmModule.tpSchedulerMode)
        End If
        Return True
    End Function

    Public Function Timers1X_R1() As Boolean
        ' These removals have no product check, so every model that calls this loses both timer
        ' pages.
        frmTimers.tcTimer.TabPages.Remove(frmTimers.tpPIUTimers)
        frmTimers.tcTimer.TabPages.Remove(frmTimers.tpEcoGenTimers)
        Return True
    End Function

    Public Function AnalogInputs1X_R1() As Boolean
        InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpRadMon)
        InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS1Sensor)
        InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpS2Sensor)
        InputSensorCalib.tcInputAna.TabPages.Remove(InputSensorCalib.tpLOPCurrSens)
        Return True
    End Function

    Public Function DigitalInputs1X_R1() As Boolean
        DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigF)
        DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigG)
        DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigH)
        DigitalInputs.tcInputDigi.TabPages.Remove(DigitalInputs.tpDigI)
        Return True
    End Function

    ''' <summary>
    ''' Outputs A to F start de-energised; the power factor relays show only on products that
    ''' have them.
    ''' </summary>
    Public Function Outputs1X_R1() As Boolean
        ' The six polarity lists must each contain the exact text "De-energise" for the selection
        ' to match.
        frmOutputs.cbDOAPol.SelectedItem = "De-energise"
        frmOutputs.cbDOBPol.SelectedItem = "De-energise"
        frmOutputs.cbDOCPol.SelectedItem = "De-energise"
        frmOutputs.cbDODPol.SelectedItem = "De-energise"
        frmOutputs.cbDOEPol.SelectedItem = "De-energise"
        frmOutputs.cbDOFPol.SelectedItem = "De-energise"
        Return True
    End Function

    ''' <summary>
    ''' The S4 sensor page: its name box and alarms start empty and off.
    ''' </summary>
    Public Function SetAnalogSensor4Properties() As Boolean
        ' Both S4 alarms start switched off, and the name box is given the default label text "S4
        ' Sensor".
        InputSensorCalib.chS4ShutdownEnable.Checked = False
        InputSensorCalib.chS4WarningEnable.Checked = False
        InputSensorCalib.tbS4AuxSensorAlarmName.Text = "S4 Sensor"
        Return True
    End Function
#End Region

End Module
