' Keeps the editable fields of one digital-input row consistent with the source chosen for it. The
' handler receives the source combo box and the five dependent controls as arguments, so one
' routine can serve any input row. It acts only after form initialisation is complete and while
' DigitalInputs flags a source change. It then matches the selected source text against fixed name
' groups, enabling or locking each field and forcing defaults where a source fixes them, with some
' branches also depending on frmMain.Parameter_set. Afterwards it marks the configuration as
' changed and calls DigitalInputs.Update_In_Sources.
Partial Public Class InputSensorCalib
    Inherits Form

    ''' <summary>
    ''' The parameters are declared without types, so they are Object and every property access
    ''' below is late-bound. sourceName must expose SelectedItem, the combo arguments must expose
    ''' Enabled and SelectedItem, and udDIDelay must expose Value.
    ''' </summary>
    Private Sub cbDISources_SelectedIndexChanged(ByVal sourceName, ByVal tbDIName, ByVal cbDIPolarity, ByVal cbDIAction, ByVal cbDIActive, ByVal udDIDelay)

        ' Both flags must be True, and And evaluates both sides, unlike AndAlso. Events raised
        ' while the form is still being filled, or with no pending source change, leave the
        ' controls untouched and do not mark changes.
        If f_InputSensorCalib_init_complete = True And DigitalInputs.f_change_in_source Then
            ' Every test lowercases both the selected text and the literal, so matching ignores
            ' case. The first matching branch wins. "Not used" disables all five fields of the
            ' row.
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
                ' For SGC421_R3 the action list is reconfigured through SetDropDownProperties with
                ' Warning5; other parameter sets leave the list as it is.
                If frmMain.Parameter_set = "SGC421_R3" Then
                    SetDropDownProperties(cbDIAction, Warning5)
                End If
                cbDIActive.Enabled = True
                udDIDelay.Enabled = True
            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Stop and Panel Lock".ToLower) Or sourceName.SelectedItem.ToString.ToLower.Equals("External Panel Lock".ToLower) Or sourceName.SelectedItem.ToString.ToLower.Equals("External Auto Panel Lock".ToLower) Or sourceName.SelectedItem.ToString.ToLower.Equals("Generator Load Inihibit".ToLower) Or sourceName.SelectedItem.ToString.ToLower.Equals("Mains Load Inihibit".ToLower) Then
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = True
                ' On these six parameter sets the action is forced to "Notification" and locked;
                ' any other set lets the user pick it.
                If frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                    cbDIAction.SelectedItem = "Notification"
                    cbDIAction.Enabled = False
                Else
                    cbDIAction.Enabled = True
                End If

                cbDIActive.Enabled = False

                ' The activation default depends on the parameter set. With "GC2111_R2" it becomes
                ' "From Monitoring On", and with "SGC421_R3" it becomes "Always". The field stays
                ' disabled either way, so the user cannot override it.
                If frmMain.Parameter_set = "21" Or frmMain.Parameter_set = "23" Or frmMain.Parameter_set = "GC2111_R2" Or frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "GC2111_R6" Then
                    cbDIActive.SelectedItem = "From Monitoring On"
                Else
                    cbDIActive.SelectedItem = "Always"
                End If

                udDIDelay.Enabled = True
            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Low Fuel Level Switch".ToLower) Or sourceName.SelectedItem.ToString.ToLower.Equals("Low Fuel LVL Switch".ToLower) Then
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = True
                cbDIAction.Enabled = True
                If frmMain.Parameter_set = "SGC421_R3" Then
                    SetDropDownProperties(cbDIAction, Warning5)
                End If
                cbDIActive.Enabled = False
                If frmMain.Parameter_set = "21" Or frmMain.Parameter_set = "23" Or frmMain.Parameter_set = "GC2111_R2" Or frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "GC2111_R6" Then
                    cbDIActive.SelectedItem = "From Monitoring On"
                Else
                    cbDIActive.SelectedItem = "Always"
                End If
                udDIDelay.Enabled = True

            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Mode Selector Switch".ToLower) Then
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = True
                cbDIAction.Enabled = False
                cbDIAction.SelectedItem = "None"
                cbDIActive.Enabled = False
                cbDIActive.SelectedItem = "Always"
                udDIDelay.Enabled = False

            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Low Lube Oil Pressure Switch".ToLower) Or sourceName.SelectedItem.ToString.ToLower.Equals("Low Lube Oil Press Switch".ToLower) Or sourceName.SelectedItem.ToString.ToLower.Equals("Lube Oil Press Switch".ToLower) Or sourceName.SelectedItem.ToString.ToLower.Equals("High Engine Temp Switch".ToLower) Or sourceName.SelectedItem.ToString.ToLower.Equals("High Temp Switch".ToLower) Or sourceName.SelectedItem.ToString.ToLower.Equals("High Engine Coolant Temp Switch".ToLower) Or sourceName.SelectedItem.ToString.ToLower.Equals("High Canopy Temp Switch".ToLower) Or sourceName.SelectedItem.ToString.ToLower.Equals("Low Water LVL Switch".ToLower) Or sourceName.SelectedItem.ToString.ToLower.Equals("Water LVL Switch".ToLower) Or sourceName.SelectedItem.ToString.ToLower.Equals("Low Water Level Switch".ToLower) Then
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = True
                cbDIAction.Enabled = True
                If frmMain.Parameter_set = "SGC421_R3" Then
                    SetDropDownProperties(cbDIAction, Warning5)
                End If
                cbDIActive.Enabled = False
                cbDIActive.SelectedItem = "From Monitoring On"
                udDIDelay.Enabled = True
            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("V-Belt Broken Switch".ToLower) _
            Or sourceName.SelectedItem.ToString.ToLower.Equals("Battery Charger Fail".ToLower) _
            Or sourceName.SelectedItem.ToString.ToLower.Equals("Smoke Fire".ToLower) Then
                ' V-belt, charger fail and smoke/fire sources leave activation, action and delay
                ' editable. No values change apart from the SGC421_R3 action-list setup.
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = True
                cbDIAction.Enabled = True
                If frmMain.Parameter_set = "SGC421_R3" Then
                    SetDropDownProperties(cbDIAction, Warning5)
                End If
                cbDIActive.Enabled = True
                udDIDelay.Enabled = True

            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Emergency Stop".ToLower) Then
                ' The delay is set to 1 before the spinner is disabled, so a locked Emergency Stop
                ' row still carries a defined delay. Action is fixed to "Shutdown" and activation
                ' to "Always".
                udDIDelay.Value = 1
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = True
                cbDIAction.SelectedItem = "Shutdown"
                cbDIActive.SelectedItem = "Always"
                cbDIAction.Enabled = False
                cbDIActive.Enabled = False
                udDIDelay.Enabled = False

            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Simulate Start".ToLower) Or _
                   sourceName.SelectedItem.ToString.ToLower.Equals("Simulate Stop".ToLower) Or _
                   sourceName.SelectedItem.ToString.ToLower.Equals("Simulate Auto".ToLower) Or _
                   sourceName.SelectedItem.ToString.ToLower.Equals("Close Gen/Open Mains Switch".ToLower) Or _
                   sourceName.SelectedItem.ToString.ToLower.Equals("Close Mains/Open Gen Switch".ToLower) Or _
                   sourceName.SelectedItem.ToString.ToLower.Equals("Simulate Mains".ToLower) Or _
                   sourceName.SelectedItem.ToString.ToLower.Equals("Gen Paralleling Enable".ToLower) Or _
                   sourceName.SelectedItem.ToString.ToLower.Equals("Remote Alarm Mute".ToLower) Or _
                   sourceName.SelectedItem.ToString.ToLower.Equals("Remote Alarm Acknowledge".ToLower) Then
                ' Simulate, switch-command and remote alarm sources get the same fixed delay of 1
                ' as Emergency Stop, but their action is fixed to "None".
                udDIDelay.Value = 1
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = True
                cbDIAction.SelectedItem = "None"
                cbDIAction.Enabled = False
                cbDIActive.Enabled = False
                cbDIActive.SelectedItem = "Always"
                udDIDelay.Enabled = False

            ElseIf sourceName.SelectedItem.ToString.ToLower.Equals("Reserved".ToLower) Or sourceName.SelectedItem.ToString.ToLower.Equals("Reserved1".ToLower) Or sourceName.SelectedItem.ToString.ToLower.Equals("Reserved2".ToLower) Then
                tbDIName.Enabled = False
                cbDIPolarity.Enabled = False
                cbDIAction.Enabled = False
                cbDIActive.Enabled = False
                udDIDelay.Enabled = False


            ElseIf frmMain.Parameter_set = "SGC421_R3" Then
                If (sourceName.SelectedItem.ToString.ToLower.Equals("Mains Contactor Latched".ToLower)) Then
                    tbDIName.Enabled = False
                    cbDIPolarity.Enabled = True
                    cbDIAction.Enabled = True
                    SetDropDownProperties(cbDIAction, Warning4)
                    cbDIActive.Enabled = False
                    udDIDelay.Enabled = True
                ElseIf (sourceName.SelectedItem.ToString.ToLower.Equals("Genset Contactor Latched".ToLower)) Then
                    tbDIName.Enabled = False
                    cbDIPolarity.Enabled = True
                    cbDIAction.Enabled = True
                    SetDropDownProperties(cbDIAction, Warning5)
                    cbDIActive.Enabled = False
                    udDIDelay.Enabled = True
                Else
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

            ' The changes flag is set first and Update_In_Sources runs after it. Both happen for
            ' every source, including "Not used" and Reserved.
            frmMain.f_save_changes = True
            DigitalInputs.Update_In_Sources()

        End If
    End Sub

End Class
