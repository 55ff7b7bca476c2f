' Drives the night-mode and automatic-exercise controls of the form. The night-mode duration
' up-down and trackbar are kept in step. Exercise tab pages are shown or hidden to match the
' chosen mode, and some inputs are enabled or disabled by other selections. The CAN J1939 checkbox
' toggles the ECU alarm settings and adds or removes J1939 source options on InputSensorCalib and
' frmEngine. Tab pages are re-added from tabPageDictionary by key ("StandardCycle3", "Ecocise",
' "45min") and removed through the tpstandrdCy, tpeco and tpmin45c fields. Most handlers end by
' setting frmMain.f_save_changes, but only once f_frmModule1_init_complete is True, so loading
' values during initialisation does not mark the configuration as changed.
Partial Public Class frmModule
    Inherits System.Windows.Forms.Form


    Private Sub udNIghtModeOffDuration_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udNIghtModeOffDuration.ValueChanged
        ' Assigning the trackbar in code does not raise its Scroll event, so the two handlers that
        ' copy values between the controls do not call each other in a loop.
        trNIghtModeOffDuration.Value = udNIghtModeOffDuration.Value
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trNIghtModeOffDuration_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trNIghtModeOffDuration.Scroll
        ' Writing the up-down value raises its ValueChanged handler, which sets the save flag, so
        ' dragging the trackbar is also recorded as a change.
        udNIghtModeOffDuration.Value = trNIghtModeOffDuration.Value
    End Sub

    Private Sub udNIghtModeOffDuration_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udNIghtModeOffDuration.Leave
        ' The child control at index 1 is treated as the up-down's text box; if the user clears it
        ' and leaves, the trackbar value is written back so the field is not left blank.
        If udNIghtModeOffDuration.Controls.Item(1).Text = "" Then
            udNIghtModeOffDuration.Controls.Item(1).Text = trNIghtModeOffDuration.Value
        End If
    End Sub

    ''' <summary>
    ''' Moves the 45min page, if shown, to the last tab by removing it and re-adding the dictionary
    ''' entry; this runs after a standard or Ecocise page is added so the 45min page stays after it.
    ''' Always returns True.
    ''' </summary>
    Public Function add45mintoend()
        If tcAutoEx.TabPages.Contains(tpmin45c) Then
            tcAutoEx.TabPages.Remove(tpmin45c)
            Dim p As TabPage = Nothing
            tabPageDictionary.TryGetValue("45min", p)
            tcAutoEx.TabPages.Add(p)
        End If
        Return True
    End Function

    Private Sub cbexOption_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbexOption.SelectedIndexChanged
        ' The selected text picks the mode; text matching no case leaves the tabs unchanged and
        ' only the save flag is set.
        Select Case CType(sender, ComboBox).SelectedItem.ToString
            Case "No Exercise"
                ' Resetting to the first item can raise cb45minBO_SelectedIndexChanged, which may
                ' remove the 45min page before all pages are cleared.
                cb45minBO.SelectedIndex = 0
                cb45minBO.Enabled = False
                tcAutoEx.TabPages.Clear()
            Case "Standard Exercise"
                ' The 45min combo is enabled and the 45min page moved to the end only when the
                ' standard page is newly added; the ECOcise page is removed in either case.
                If tcAutoEx.TabPages.Contains(tpstandrdCy) = False Then
                    Dim p As TabPage = Nothing
                    tabPageDictionary.TryGetValue("StandardCycle3", p)
                    tcAutoEx.TabPages.Add(p)
                    cb45minBO.Enabled = True
                    add45mintoend()
                End If

                tcAutoEx.TabPages.Remove(tpeco)
            Case "ECOcise"

                If tcAutoEx.TabPages.Contains(tpeco) = False Then
                    Dim p As TabPage = Nothing
                    tabPageDictionary.TryGetValue("Ecocise", p)
                    tcAutoEx.TabPages.Add(p)
                End If

                ' Unlike the standard branch, this branch enables the 45min combo and moves the
                ' 45min page to the end on every selection, not only when the Ecocise page was
                ' just added.
                tcAutoEx.TabPages.Remove(tpstandrdCy)
                cb45minBO.Enabled = True
                add45mintoend()
        End Select

        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbEvOcc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEvOcc.SelectedIndexChanged
        ' "Weekly" shows the day-of-week combo; any other occurrence shows the numeric day input
        ' instead.
        If CType(sender, ComboBox).SelectedItem.ToString = "Weekly" Then
            cbEvDay.Visible = True
            ndEvDay.Visible = False
        Else
            cbEvDay.Visible = False
            ndEvDay.Visible = True
        End If
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cb45minBO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb45minBO.SelectedIndexChanged
        ' "Enabled" appends the 45min page if absent; any other item removes it.
        If CType(sender, ComboBox).SelectedItem.ToString = "Enabled" Then

            If tcAutoEx.TabPages.Contains(tpmin45c) = False Then
                Dim p As TabPage = Nothing
                tabPageDictionary.TryGetValue("45min", p)
                tcAutoEx.TabPages.Add(p)
            End If
        Else
            tcAutoEx.TabPages.Remove(tpmin45c)
        End If

        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub chbDaylight_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbDaylight.CheckedChanged
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub chbECOcise_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbECOcise.CheckedChanged
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub


    Private Sub cbCycl_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCycl.SelectedIndexChanged
        ' "No run" disables the four panels and any other cycle enables them.
        If (cbCycl.SelectedItem = "No run") Then
            Panel5.Enabled = False
            panel18.Enabled = False
            panel19.Enabled = False
            panel16.Enabled = False
        Else
            Panel5.Enabled = True
            panel18.Enabled = True
            panel19.Enabled = True
            panel16.Enabled = True
        End If
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbEvDay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEvDay.SelectedIndexChanged
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbEvMon1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEvMon1.SelectedIndexChanged

        ' Item index 3 disables both the day and start-date inputs of event 1; cbEvMon2 applies
        ' the same rule to event 2.
        If cbEvMon1.SelectedIndex = 3 Then
            ndEvDay1.Enabled = False
            dpEvStart1.Enabled = False
        Else
            ndEvDay1.Enabled = True
            dpEvStart1.Enabled = True
        End If
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub cbEvMon2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEvMon2.SelectedIndexChanged
        If cbEvMon2.SelectedIndex = 3 Then
            ndEvDay2.Enabled = False
            dpEvStart2.Enabled = False
        Else
            ndEvDay2.Enabled = True
            dpEvStart2.Enabled = True
        End If
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Shared by seven controls that need no side effects beyond setting the save flag.
    ''' </summary>
    Private Sub EvDayAndStart_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ndEvDay.ValueChanged, dpStart.ValueChanged, ndEvDay1.ValueChanged, dpEvStart1.ValueChanged, ndEvDay2.ValueChanged, dpEvStart2.ValueChanged, dpNIghtModeStartTime.ValueChanged
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub chCANJ1939_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCANJ1939.CheckedChanged
        ' Checked enables the four ECU alarm pages with their action, activation and delay
        ' controls, and offers J1939 sources on the other forms.
        If chCANJ1939.Checked = True Then

            tpECUAmber.Enabled = True
            cbAmberAction.Enabled = True
            cbAmberActiv.Enabled = True
            udAmberDelay.Enabled = True

            tpECURed.Enabled = True
            cbRedAction.Enabled = True
            cbRedActiv.Enabled = True
            udRedDelay.Enabled = True

            tpECUMalfunction.Enabled = True
            cbMalfunAction.Enabled = True
            cbMalfunActiv.Enabled = True
            udMalfunDelay.Enabled = True

            tpECUProtect.Enabled = True
            cbProAction.Enabled = True
            cbProActiv.Enabled = True
            udProDelay.Enabled = True

            ' The lube-oil source list is only changed once InputSensorCalib has finished
            ' initialising; the J1939 option is removed when either analogue LOP sensor type is
            ' selected and added otherwise, compared without regard to case.
            If (InputSensorCalib.f_InputSensorCalib_init_complete = True) Then
                If (InputSensorCalib.cbLOPCurrSelectn.SelectedItem.ToString.ToLower().Equals("LOP 4-20mA Sensor".ToLower()) Or InputSensorCalib.cbLOPCurrSelectn.SelectedItem.ToString.ToLower().Equals("LOP 0-5V Sensor".ToLower())) Then
                    InputSensorCalib.cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure By J1939")
                Else
                    InputSensorCalib.cbAnalogLOPResSource.Items.Add("Lube Oil Pressure By J1939")
                End If
            End If

            ' Each time the box is checked, the J1939 coolant and speed options are appended to
            ' the end of their lists.
            InputSensorCalib.cbAnalogHwtSource.Items.Add("Coolent Temperature By J1939")

            frmEngine.cbEngineSpeed.Items.Add("Speed Monitoring By J1939")

            frmEngine.lblBattCharge.Enabled = True
            frmEngine.cbBattCharg.Enabled = True
            frmEngine.lblChargAlter.Enabled = True
            frmEngine.chChargAlter.Enabled = True
        Else
            ' Unchecking reverses the enabling above and removes the J1939 entries from the other
            ' forms.
            tpECUAmber.Enabled = False
            cbAmberAction.Enabled = False
            cbAmberActiv.Enabled = False
            udAmberDelay.Enabled = False

            tpECURed.Enabled = False
            cbRedAction.Enabled = False
            cbRedActiv.Enabled = False
            udRedDelay.Enabled = False

            tpECUMalfunction.Enabled = False
            cbMalfunAction.Enabled = False
            cbMalfunActiv.Enabled = False
            udMalfunDelay.Enabled = False

            tpECUProtect.Enabled = False
            cbProAction.Enabled = False
            cbProActiv.Enabled = False
            udProDelay.Enabled = False

            InputSensorCalib.cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure By J1939")
            ' Each list's selection is set back to a non-J1939 item after its J1939 entry is
            ' removed, so no removed option stays selected.
            InputSensorCalib.cbAnalogLOPResSource.SelectedItem = "Not used"

            InputSensorCalib.cbAnalogHwtSource.Items.Remove("Coolent Temperature By J1939")
            InputSensorCalib.cbAnalogHwtSource.SelectedItem = "Not used"

            frmEngine.cbEngineSpeed.Items.Remove("Speed Monitoring By J1939")
            frmEngine.cbEngineSpeed.SelectedItem = "Alternator frequency"

            frmEngine.lblBattCharge.Enabled = False
            ' Both charge checkboxes are cleared before they are disabled so they do not stay set
            ' while unavailable.
            frmEngine.cbBattCharg.Checked = False
            frmEngine.cbBattCharg.Enabled = False
            frmEngine.lblChargAlter.Enabled = False
            frmEngine.chChargAlter.Checked = False
            frmEngine.chChargAlter.Enabled = False
        End If

        ' This runs for both checked and unchecked states.
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub
End Class
