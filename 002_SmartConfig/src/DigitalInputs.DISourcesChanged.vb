' Sets which settings controls of one digital-input row can be edited, and presets some of their
' values, according to the source chosen in that row's source dropdown. The handler takes the
' row's source combo and its name, polarity, action, active and delay controls, and does nothing
' unless both form flags it checks are set. It compares the selected source text, ignoring case,
' against fixed groups of source names. Each group sets the Enabled state of the other controls
' and sometimes fixes SelectedItem or Value, with some results depending on frmMain.Parameter_set.
' After any branch it sets frmMain.f_save_changes and calls Update_In_Sources.
Partial Class DigitalInputs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The parameters are declared without As, so they are Object and every member access below is
    ''' late bound; any control passed in must have the members used (SelectedItem, Enabled, Value).
    ''' There is no Handles clause, so this runs only when called directly with one row's controls.
    ''' </summary>
    Private Sub cbDISources_SelectedIndexChanged(ByVal sourceName, ByVal tbDIName, ByVal cbDIPolarity, ByVal cbDIAction, ByVal cbDIActive, ByVal udDIDelay)

        ' And evaluates both flags; if either is False, no control changes and the save flag is
        ' left alone. A source item must be selected, because a Nothing SelectedItem fails at the
        ' first ToString.
        If (f_DigitalInputs_init_complete And f_change_in_source) Then
            ' Both sides are lowercased, so the match ignores case ("NOT USED" still matches).
            ' Branches are tried in order, the first match wins, and any name not listed falls
            ' through to the final Else.
            If sourceName.SelectedItem.ToString.ToLower.Equals("Not used".ToLower) Then
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = False
                cbDIAction.Enabled = False
                cbDIActive.Enabled = False
                udDIDelay.Enabled = False
            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("User configured".ToLower) Then
                tbDIName.Enabled = True
                cbDIPolarity.Enabled = True
                cbDIAction.Enabled = True
                ' Only for parameter set "SGC421_R3", the action combo is passed to
                ' SetDropDownProperties with myDefinitions.Warning5. The same call is repeated in
                ' several later branches.
                If (frmMain.Parameter_set = "SGC421_R3") Then
                    M_Initilization_Controls.SetDropDownProperties(cbDIAction, myDefinitions.Warning5)
                End If
                cbDIActive.Enabled = True
                udDIDelay.Enabled = True
            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Stop and Panel Lock".ToLower) Or
                sourceName.SelectedItem.ToString.ToLower.Equals("External Panel Lock".ToLower) Or
                sourceName.SelectedItem.ToString.ToLower.Equals("External Auto Panel Lock".ToLower) Or
                sourceName.SelectedItem.ToString.ToLower.Equals("Generator Load Inihibit".ToLower) Or
                sourceName.SelectedItem.ToString.ToLower.Equals("Mains Load Inihibit".ToLower) Then
                ' Lock and inhibit sources. Item text must match these strings exactly apart from
                ' case, including the spelling "Inihibit".
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = True

                ' For the GC2X_R1 to R4 and SGC421_R2/R3 parameter sets the action is forced to
                ' "Notification" and locked. For all other sets the action stays editable and
                ' keeps its current selection.
                If (frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3") Then

                    cbDIAction.SelectedItem = "Notification"
                    cbDIAction.Enabled = False
                Else
                    cbDIAction.Enabled = True
                End If

                cbDIActive.Enabled = False
                ' The active condition is locked, and its preset depends on the parameter set. For
                ' example, "GC2111_R4" gets "From Monitoring On", while "SGC421_R3" or "GC2X_R1"
                ' gets "Always". The same list appears in the fuel-switch branch, so the two lists
                ' must be kept in step.
                If (frmMain.Parameter_set = "21" Or
                    frmMain.Parameter_set = "23" Or
                    frmMain.Parameter_set = "GC2111_R2" Or
                    frmMain.Parameter_set = "GC2111_R3" Or
                    frmMain.Parameter_set = "GC2111_R4" Or
                    frmMain.Parameter_set = "GC2111_R5" Or
                    frmMain.Parameter_set = "GC2113_R1" Or
                    frmMain.Parameter_set = "GC2112_R40" Or
                    frmMain.Parameter_set = "GC2111_R6") Then
                    cbDIActive.SelectedItem = "From Monitoring On"
                Else
                    cbDIActive.SelectedItem = "Always"
                End If

                udDIDelay.Enabled = True
            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Low Fuel Level Switch".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Low Fuel LVL Switch".ToLower) Then

                ' Fuel-level switches share the active-condition rule of the lock group above, but
                ' the action stays user-editable.
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = True
                cbDIAction.Enabled = True
                If (frmMain.Parameter_set = "SGC421_R3") Then
                    M_Initilization_Controls.SetDropDownProperties(cbDIAction, myDefinitions.Warning5)
                End If

                cbDIActive.Enabled = False
                If (frmMain.Parameter_set = "21" Or
                    frmMain.Parameter_set = "23" Or
                    frmMain.Parameter_set = "GC2111_R2" Or
                    frmMain.Parameter_set = "GC2111_R3" Or
                    frmMain.Parameter_set = "GC2111_R4" Or
                    frmMain.Parameter_set = "GC2111_R5" Or
                    frmMain.Parameter_set = "GC2113_R1" Or
                    frmMain.Parameter_set = "GC2112_R40" Or
                    frmMain.Parameter_set = "GC2111_R6") Then
                    cbDIActive.SelectedItem = "From Monitoring On"
                Else
                    cbDIActive.SelectedItem = "Always"
                End If

                udDIDelay.Enabled = True
            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Mode Selector Switch".ToLower) Then
                ' Only polarity stays editable. Action is fixed to "None" and active to "Always".
                ' The delay is disabled, but unlike the Emergency Stop branch its current value is
                ' kept.
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = True
                cbDIAction.Enabled = False
                cbDIAction.SelectedItem = "None"
                cbDIActive.Enabled = False
                cbDIActive.SelectedItem = "Always"
                udDIDelay.Enabled = False
            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Low Lube Oil Pressure Switch".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Lube Oil Press Switch".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("High Temp Switch".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("High Engine Temp Switch".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Low Lube Oil Press Switch".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("High Canopy Temp Switch".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Low Water LVL Switch".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Water LVL Switch".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Low Water Level Switch".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("High Engine Coolant Temp Switch".ToLower) Then
                ' Engine and water protection switches. Unlike the fuel branch, the active
                ' condition is always "From Monitoring On" whatever the parameter set.
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = True
                cbDIAction.Enabled = True
                If (frmMain.Parameter_set = "SGC421_R3") Then
                    M_Initilization_Controls.SetDropDownProperties(cbDIAction, myDefinitions.Warning5)
                End If
                cbDIActive.Enabled = False
                cbDIActive.SelectedItem = "From Monitoring On"
                udDIDelay.Enabled = True
            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("V-Belt Broken Switch".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Battery Charger Fail".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Smoke Fire".ToLower) Then
                ' Only the name is locked here, and the active condition keeps whatever the user
                ' chose, because nothing is preset.
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = True
                cbDIAction.Enabled = True
                If (frmMain.Parameter_set = "SGC421_R3") Then
                    M_Initilization_Controls.SetDropDownProperties(cbDIAction, myDefinitions.Warning5)
                End If
                cbDIActive.Enabled = True
                udDIDelay.Enabled = True
            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Emergency Stop".ToLower) Then
                ' The delay is set to 1 before its control is disabled, so the value that is kept
                ' is always 1. NumericUpDown.Value throws if 1 lies outside the control's
                ' Minimum..Maximum range, so that range must include 1.
                udDIDelay.Value = 1
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = True
                cbDIAction.SelectedItem = "Shutdown"
                cbDIActive.SelectedItem = "Always"
                cbDIAction.Enabled = False
                cbDIActive.Enabled = False
                udDIDelay.Enabled = False
            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Ambient Temp Switch".ToLower) Then
                ' Same result as Emergency Stop except that the action is fixed to "None" instead
                ' of "Shutdown".
                udDIDelay.Value = 1
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = True
                cbDIAction.SelectedItem = "None"
                cbDIActive.SelectedItem = "Always"
                cbDIAction.Enabled = False
                cbDIActive.Enabled = False
                udDIDelay.Enabled = False
            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Simulate Start".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Simulate Stop".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Simulate Auto".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Close Gen/Open Mains Switch".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Close Mains/Open Gen Switch".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Simulate Mains".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Gen Paralleling Enable".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Remote Alarm Mute".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Remote Alarm Acknowledge".ToLower) Then
                ' Command-type sources get the same locked settings as Ambient Temp Switch: delay
                ' 1, action "None", active "Always", with only polarity editable.
                udDIDelay.Value = 1
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = True
                cbDIAction.SelectedItem = "None"
                cbDIAction.Enabled = False
                cbDIActive.Enabled = False
                cbDIActive.SelectedItem = "Always"
                udDIDelay.Enabled = False
            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Reserved".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Reserved1".ToLower) Or
                    sourceName.SelectedItem.ToString.ToLower.Equals("Reserved2".ToLower) Then
                ' Reserved sources lock every control like "Not used" does, and they also disable
                ' polarity. No values are preset, so earlier selections remain.
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = False
                cbDIAction.Enabled = False
                cbDIActive.Enabled = False
                udDIDelay.Enabled = False
            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Canopy Temp".ToLower) Then
                ' Same enabling as the V-Belt group, plus the SGC421_R3 action setup.
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = True
                cbDIAction.Enabled = True
                If (frmMain.Parameter_set = "SGC421_R3") Then
                    M_Initilization_Controls.SetDropDownProperties(cbDIAction, myDefinitions.Warning5)
                End If
                cbDIActive.Enabled = True
                udDIDelay.Enabled = True
            Else
                ' The contactor-latched names are recognised only under "SGC421_R3". For example,
                ' "Mains Contactor Latched" under "GC2X_R1" takes the outer Else, with polarity
                ' and delay editable and the action locked.
                If (frmMain.Parameter_set = "SGC421_R3") Then
                    If sourceName.SelectedItem.ToString.ToLower.Equals("Mains Contactor Latched".ToLower) Then
                        tbDIName.Enabled = False
                        cbDIPolarity.Enabled = True
                        cbDIAction.Enabled = True
                        ' The mains contactor uses Warning4, whereas every other SGC421_R3 branch
                        ' uses Warning5.
                        M_Initilization_Controls.SetDropDownProperties(cbDIAction, myDefinitions.Warning4)
                        cbDIActive.Enabled = False
                        udDIDelay.Enabled = True


                    ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Genset Contactor Latched".ToLower) Then
                        tbDIName.Enabled = False
                        cbDIPolarity.Enabled = True
                        cbDIAction.Enabled = True
                        M_Initilization_Controls.SetDropDownProperties(cbDIAction, myDefinitions.Warning5)
                        cbDIActive.Enabled = False
                        udDIDelay.Enabled = True
                    Else
                        ' For SGC421_R3, any other unlisted source gets the same settings as the
                        ' non-SGC421_R3 default below.
                        tbDIName.Enabled = False
                        cbDIPolarity.Enabled = True
                        cbDIAction.Enabled = False
                        cbDIActive.Enabled = False
                        udDIDelay.Enabled = True
                    End If
                Else
                    tbDIName.Enabled = False
                    cbDIPolarity.Enabled = True
                    cbDIAction.Enabled = False
                    cbDIActive.Enabled = False
                    udDIDelay.Enabled = True
                End If
            End If
            sourceName.SelectedItem.ToString.ToLower()
            ' The save flag is raised on every pass that gets past the guard, even when the same
            ' source is chosen again.
            frmMain.f_save_changes = True
            ' This call comes after the branch, so it runs with the Enabled, SelectedItem and
            ' Value settings just made.
            Update_In_Sources()
        End If

    End Sub

End Class
