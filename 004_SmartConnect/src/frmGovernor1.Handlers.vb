''' <summary>
''' Handlers of the governor screen's engine PID, eco mode, paralleling, step-rate and speed/load
''' table controls, in the pattern of GenPIDud_ValueChanged and GenPIDtr_Scroll (frmGovernor1.GeneralGenPIDHandlers).
''' </summary>
Partial Public Class frmGovernor1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only once f_frmGovernor1_init_complete is set does an edit mark frmMain.f_save_changes,
    ''' which New, Open and Read check before discarding the configuration.
    ''' </summary>
    Private Sub MarkChanged()
        If f_frmGovernor1_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub EngPIDud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEngSetSpeed.ValueChanged, udEngPIDKp.ValueChanged, udEngPIDKd.ValueChanged, udEngPIDKi.ValueChanged, udEngDither.ValueChanged, udEngLoadFact.ValueChanged, udEngUnloadFact.ValueChanged
        ' The first event after f_first_entry_engud is set only clears the flag, without syncing
        ' the bar or marking a change; each handler group below has its own such flag.
        If f_first_entry_engud Then
            f_first_entry_engud = False
            Exit Sub
        End If
        ' The arrays are filled in Load; mono raises ValueChanged already inside InitializeComponent.
        If EngPIDud Is Nothing Then Exit Sub
        ' EngPIDud and EngPIDtr are paired by index, so the sender's position in one picks its
        ' partner in the other.
        Dim objIndex As Integer = Array.IndexOf(EngPIDud, sender)
        ' TrackBar.Value throws outside Minimum to Maximum, so an up-down value beyond the bar's
        ' range leaves the bar unmoved; inside it Convert.ToInt32 rounds half to even, e.g. 7.5
        ' gives 8 and 6.5 gives 6.
        If EngPIDud(objIndex).Value >= EngPIDtr(objIndex).Minimum And EngPIDud(objIndex).Value <= EngPIDtr(objIndex).Maximum Then EngPIDtr(objIndex).Value = Convert.ToInt32(EngPIDud(objIndex).Value)
        MarkChanged()
    End Sub

    ''' <summary>
    ''' Only trEngSetSpeed is wired through Scroll; the other six bars come in through ValueChanged,
    ''' so this also runs when EngPIDud_ValueChanged moves them, and then writes the bar's
    ''' whole-number value back into the up-down.
    ''' </summary>
    Private Sub EngPIDtr_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trEngSetSpeed.Scroll, trEngPIDKp.ValueChanged, trEngPIDKd.ValueChanged, trEngPIDKi.ValueChanged, trEngDither.ValueChanged, trEngLoadFact.ValueChanged, trEngUnloadFact.ValueChanged
        If f_first_entry_engtr Then
            f_first_entry_engtr = False
            Exit Sub
        End If
        If EngPIDtr Is Nothing Then Exit Sub
        Dim objIndex As Integer = Array.IndexOf(EngPIDtr, sender)
        ' No MarkChanged here: writing the up-down raises its ValueChanged, which marks the
        ' change, and the bar's range must fit inside the up-down's, since NumericUpDown.Value
        ' throws outside its Minimum to Maximum.
        EngPIDud(objIndex).Value = EngPIDtr(objIndex).Value
    End Sub

    Private Sub Ecoud_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEcoIdle.ValueChanged, udEcoSetSpeed.ValueChanged, udEcoRPMRecovery.ValueChanged, udEcoLowVoltRec.ValueChanged, udEcoLowLoadEntry.ValueChanged, udEcoLowLoadExit.ValueChanged, udEcoRecovTime.ValueChanged, udEcoLowSatuVolt.ValueChanged
        ' Same scheme as the engine pair, with its own first-entry flag and the index-paired Ecoud
        ' and Ecotr arrays.
        If f_first_entry_ecoud Then
            f_first_entry_ecoud = False
            Exit Sub
        End If
        ' The arrays are filled in Load; mono raises ValueChanged already inside InitializeComponent.
        If Ecoud Is Nothing Then Exit Sub
        Dim objIndex As Integer = Array.IndexOf(Ecoud, sender)
        If Ecoud(objIndex).Value >= Ecotr(objIndex).Minimum And Ecoud(objIndex).Value <= Ecotr(objIndex).Maximum Then Ecotr(objIndex).Value = Convert.ToInt32(Ecoud(objIndex).Value)
        MarkChanged()
    End Sub

    Private Sub Ecotr_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trEcoIdle.Scroll, trEcoSetSpeed.Scroll, trEcoRPMRecovery.Scroll, trEcoLowVoltRec.Scroll, trEcoLowLoadEntry.Scroll, trEcoLowLoadExit.Scroll, trEcoRecovTime.Scroll, trEcoLowSatuVolt.Scroll
        ' Every eco bar is wired through Scroll, so a programmatic move does not reach this
        ' handler.
        If f_first_entry_ecotr Then
            f_first_entry_ecotr = False
            Exit Sub
        End If
        If Ecotr Is Nothing Then Exit Sub
        Dim objIndex As Integer = Array.IndexOf(Ecotr, sender)
        Ecoud(objIndex).Value = Ecotr(objIndex).Value
    End Sub

    Private Sub udParaHigh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udParaHigh.ValueChanged
        ' These pairs name their controls directly, so they need no lookup or Nothing guard; each
        ' Scroll handler below relies on this ValueChanged to mark the change.
        If udParaHigh.Value >= trParaHigh.Minimum And udParaHigh.Value <= trParaHigh.Maximum Then trParaHigh.Value = Convert.ToInt32(udParaHigh.Value)
        MarkChanged()
    End Sub

    Private Sub trParaHigh_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trParaHigh.Scroll
        udParaHigh.Value = trParaHigh.Value
    End Sub

    Private Sub udParaLow_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udParaLow.ValueChanged
        If udParaLow.Value >= trParaLow.Minimum And udParaLow.Value <= trParaLow.Maximum Then trParaLow.Value = Convert.ToInt32(udParaLow.Value)
        MarkChanged()
    End Sub

    Private Sub trParaLow_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trParaLow.Scroll
        udParaLow.Value = trParaLow.Value
    End Sub

    Private Sub udStepUpRate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udStepUpRate.ValueChanged
        If udStepUpRate.Value >= trStepUpRate.Minimum And udStepUpRate.Value <= trStepUpRate.Maximum Then trStepUpRate.Value = Convert.ToInt32(udStepUpRate.Value)
        MarkChanged()
    End Sub

    Private Sub trStepUpRate_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trStepUpRate.Scroll
        udStepUpRate.Value = trStepUpRate.Value
    End Sub

    Private Sub udStepDownRate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udStepDownRate.ValueChanged
        If udStepDownRate.Value >= trStepDownRate.Minimum And udStepDownRate.Value <= trStepDownRate.Maximum Then trStepDownRate.Value = Convert.ToInt32(udStepDownRate.Value)
        MarkChanged()
    End Sub

    Private Sub trStepDownRate_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trStepDownRate.Scroll
        udStepDownRate.Value = trStepDownRate.Value
    End Sub

    ''' <summary>
    ''' Clearing an up-down's text leaves its Value unchanged, so an emptied box is refilled from it.
    ''' </summary>
    Private Sub UpDown_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEngSetSpeed.Leave, udEngPIDKp.Leave, udEngPIDKd.Leave, udEngPIDKi.Leave, udEngDither.Leave, udEngLoadFact.Leave, udEngUnloadFact.Leave, udEngGSTrigger.Leave, udGenSetSpeed.Leave, udGenPIDKp.Leave, udGenPIDKd.Leave, udGenPIDKi.Leave, udGenDither.Leave, udGenLoadFact.Leave, udGenUnloadFact.Leave, udGenGSTrigger.Leave, udEcoRPMRecovery.Leave, udEcoLowVoltRec.Leave, udEcoLowLoadEntry.Leave, udEcoLowLoadExit.Leave, udEcoRecovTime.Leave, udEcoLowSatuVolt.Leave, cbEcoIdle.Leave, udParaHigh.Leave, udParaLow.Leave, udStepUpRate.Leave, udStepDownRate.Leave
        Dim ud As NumericUpDown = CType(sender, NumericUpDown)
        ' The text comes from the up-down's own Value, not a track bar, so up-downs outside the
        ' sync code above, such as udEngGSTrigger, can share this handler; every wired sender must
        ' be a NumericUpDown for the cast.
        If ud.Controls(1).Text = "" Then ud.Controls(1).Text = ud.Value.ToString()
    End Sub

    Private Sub cbGovMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbGovMode.SelectedIndexChanged
        ' The first selection change after f_first_entry_govMode is set is ignored; later ones
        ' mark the configuration changed.
        If f_first_entry_govMode Then
            f_first_entry_govMode = False
            Exit Sub
        End If
        MarkChanged()
    End Sub

    Private Sub Setting_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbSetSpeedSel.SelectedIndexChanged, chEcoVarSpeed.CheckedChanged, udDroop.ValueChanged
        ' None of these has a paired control, so only the change is marked.
        MarkChanged()
    End Sub

    ''' <summary>
    ''' Speed/load table cells: digits only; Enter moves to the next cell of the row.
    ''' </summary>
    Private Sub RpmLoad_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tbRpmLoadx1.KeyPress, tbRpmLoadx2.KeyPress, tbRpmLoadx3.KeyPress, tbRpmLoadx4.KeyPress, tbRpmLoadx5.KeyPress, tbRpmLoadx6.KeyPress, tbRpmLoadx7.KeyPress, tbRpmLoadx8.KeyPress, tbRpmLoadx9.KeyPress, tbRpmLoadx10.KeyPress, tbRpmLoadx11.KeyPress, tbRpmLoady1.KeyPress, tbRpmLoady2.KeyPress, tbRpmLoady3.KeyPress, tbRpmLoady4.KeyPress, tbRpmLoady5.KeyPress, tbRpmLoady6.KeyPress, tbRpmLoady7.KeyPress, tbRpmLoady8.KeyPress, tbRpmLoady9.KeyPress, tbRpmLoady10.KeyPress, tbRpmLoady11.KeyPress
        Dim c As Integer = Asc(e.KeyChar)
        ' 13 is the Enter key's carriage return, 8 is Backspace, and 48 to 57 are the digits 0 to
        ' 9.
        If c = 13 Then
            ' A sender not in tbRpmLoadx is taken to be in tbRpmLoady. The array order sets the
            ' Enter order; on the last cell Enter moves nowhere but is still consumed.
            Dim row As TextBox() = If(Array.IndexOf(tbRpmLoadx, sender) >= 0, tbRpmLoadx, tbRpmLoady)
            Dim idx As Integer = Array.IndexOf(row, sender)
            If idx < row.Length - 1 Then row(idx + 1).Focus()
            ' Handled keeps the Enter character out of the text box.
            e.Handled = True
        ElseIf c <> 8 And (c < 48 Or c > 57) Then
            MessageBox.Show("Please enter numeric value")
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub RpmLoad_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbRpmLoadx1.Leave, tbRpmLoadx2.Leave, tbRpmLoadx3.Leave, tbRpmLoadx4.Leave, tbRpmLoadx5.Leave, tbRpmLoadx6.Leave, tbRpmLoadx7.Leave, tbRpmLoadx8.Leave, tbRpmLoadx9.Leave, tbRpmLoadx10.Leave, tbRpmLoadx11.Leave, tbRpmLoady1.Leave, tbRpmLoady2.Leave, tbRpmLoady3.Leave, tbRpmLoady4.Leave, tbRpmLoady5.Leave, tbRpmLoady6.Leave, tbRpmLoady7.Leave, tbRpmLoady8.Leave, tbRpmLoady9.Leave, tbRpmLoady10.Leave, tbRpmLoady11.Leave
        Dim tb As TextBox = CType(sender, TextBox)
        ' Blank or whitespace-only cells become 0, so the table is never left empty; every Leave
        ' marks a change even when the text is unchanged.
        If tb.Text.Trim() = "" Then tb.Text = "0"
        MarkChanged()
    End Sub
End Class
