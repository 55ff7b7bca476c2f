' Event handlers for the generator current-sharing and eco settings: they keep each numeric
' up-down box and its track bar showing the same value, enable or disable dependent controls, and
' set frmMain.f_save_changes to mark unsaved edits. Each pair syncs both ways. A user scroll
' writes the up-down, whose ValueChanged writes the track bar back. A programmatic track bar Value
' does not raise Scroll, so the exchange stops after one round. The dirty flag is set only once
' f_frmGenerator1_init_complete is True, so values loaded while the form opens do not count as
' user edits.
Partial Public Class frmGenerator1
    Inherits System.Windows.Forms.Form

    Private Sub cbLoadUnbalAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLoadUnbalAction.SelectedIndexChanged

        ' The match is on the item's text. Only the exact entry "None" disables the threshold and
        ' delay inputs; every other action enables them.
        If cbLoadUnbalAction.SelectedItem.ToString .Equals("None") Then

            udLoadUnbalTh.Enabled = False
            udLoadUnbalDelay.Enabled = False
            trLoadUnbalTh.Enabled = False
            trLoadUnbalDelay.Enabled = False

        Else
            udLoadUnbalTh.Enabled = True
            udLoadUnbalDelay.Enabled = True
            trLoadUnbalTh.Enabled = True
            trLoadUnbalDelay.Enabled = True

        End If

        ' The enable state is updated even during initialisation, so loaded settings show the
        ' right state, but only a change made after init marks the settings dirty.
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True

    End Sub

    Private Sub udLoadUnbalTh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLoadUnbalTh.ValueChanged
        ' Unlike the eco pairs, syncing here is gated on init as well, so while loading, the track
        ' bar is not moved by this handler.
        If f_frmGenerator1_init_complete = True Then
            ' The Decimal value converts to the track bar's Integer Value with rounding, e.g. 12.6
            ' becomes 13.
            trLoadUnbalTh.Value = udLoadUnbalTh.Value
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trLoadUnbalTh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trLoadUnbalTh.Scroll
        If f_frmGenerator1_init_complete = True Then
            ' Setting the up-down raises its ValueChanged, which copies the same value back to the
            ' track bar and sets the dirty flag again, with no further effect.
            udLoadUnbalTh.Value = trLoadUnbalTh.Value
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udLoadUnbalDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLoadUnbalDelay.ValueChanged
        If f_frmGenerator1_init_complete = True Then
            trLoadUnbalDelay.Value = udLoadUnbalDelay.Value
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trLoadUnbalDelay_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trLoadUnbalDelay.Scroll
        If f_frmGenerator1_init_complete = True Then
            udLoadUnbalDelay.Value = trLoadUnbalDelay.Value
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trCTCalibFac_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trCTCalibFac.Scroll

        ' The track bar holds the factor times 1000, so position 1250 shows 1.25. The dirty flag
        ' is set by the up-down's ValueChanged raised here, not by this handler.
        udCTCalibFac.Value = (trCTCalibFac.Value / 1000)

    End Sub

    Private Sub udCTCalibFac_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udCTCalibFac.ValueChanged
        ' This reverses the scaling: 1.25 * 1000 gives 1250. It is not gated on init, so the track
        ' bar follows values loaded during setup.
        trCTCalibFac.Value = udCTCalibFac.Value * 1000
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True
    End Sub

    Private Sub udCTCalibFac_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udCTCalibFac.Leave
        ' A cleared text entry is refilled with "1.0" when focus leaves, so the box does not stay
        ' blank.
        If udCTCalibFac.Controls.Item(1).Text = "" Then
            udCTCalibFac.Controls.Item(1).Text = "1.0"
        End If

    End Sub

    Private Sub udEcoCTPrim_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEcoCTPrim.ValueChanged
        ' This has no init gate, so the track bar tracks the up-down during loading too, while
        ' only the dirty flag waits for init.
        trEcoCTPrim.Value = udEcoCTPrim.Value
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True
    End Sub

    Private Sub trEcoCTPrim_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trEcoCTPrim.Scroll
        ' The dirty flag comes from udEcoCTPrim_ValueChanged, raised by this assignment.
        udEcoCTPrim.Value = trEcoCTPrim.Value
    End Sub

    Private Sub udEcoLoadRating_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEcoLoadRating.ValueChanged
        ' Mono raises ValueChanged inside InitializeComponent (.NET defers it), before the track bar has its range.
        If udEcoLoadRating.Value >= trEcoLoadRating.Minimum And udEcoLoadRating.Value <= trEcoLoadRating.Maximum Then trEcoLoadRating.Value = udEcoLoadRating.Value
        ' Values outside the track bar's range leave the bar where it was, but still count as an
        ' edit after init.
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True
    End Sub

    Private Sub trEcoLoadRating_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trEcoLoadRating.Scroll
        ' The dirty flag comes from udEcoLoadRating_ValueChanged, raised by this assignment.
        udEcoLoadRating.Value = trEcoLoadRating.Value
    End Sub

    ''' <summary>
    ''' This has no Handles clause, so it runs only if attached with AddHandler. While it runs,
    ''' checking the box enables the phase rotation action selector and unchecking it disables it.
    ''' </summary>
    Private Sub cbAltPhRevDetection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If cbAltPhRevDetection.Checked = True Then
            cbDGPhaseRotAct.Enabled = True
        ElseIf cbAltPhRevDetection.Checked = False Then
            cbDGPhaseRotAct.Enabled = False
        End If

        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True

    End Sub

    ''' <summary>
    ''' This and the handlers below only mark the settings dirty after init; they move no other
    ''' control.
    ''' </summary>
    Private Sub cbDGPhaseSeq_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDGPhaseSeq.SelectedIndexChanged
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True
    End Sub

    Private Sub cbDGPhaseRotAct_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDGPhaseRotAct.SelectedIndexChanged
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True
    End Sub

    Private Sub cbCTLoc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCTLoc.SelectedIndexChanged
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True
    End Sub

    Private Sub cbLoadSharing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLoadSharing.CheckedChanged
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True
    End Sub
    Private Sub cbFailSyncAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFailSyncAction.SelectedIndexChanged
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True
    End Sub

    Private Sub cbStartDGSeq_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbStartDGSeq.SelectedIndexChanged
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True
    End Sub

    Private Sub udLoadSharThres_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLoadSharThres.ValueChanged
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True
    End Sub

    Private Sub cbEcoPoles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEcoPoles.SelectedIndexChanged
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True
    End Sub

    Private Sub cbEcoAcSys_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEcoAcSys.SelectedIndexChanged
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True
    End Sub

    Private Sub udEcoGenRating_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEcoGenRating.ValueChanged
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' Like the two handlers after it, this has no Handles clause, so it fires only if attached
    ''' with AddHandler.
    ''' </summary>
    Private Sub chAltVoltLostShtEn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True
    End Sub

    Private Sub cbLMAutoLoadTfr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If f_frmGenerator1_init_complete = True Then frmMain.f_save_changes = True
    End Sub
End Class
