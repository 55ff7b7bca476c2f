' Keeps each numeric up-down paired with a track bar for the idle-run threshold, idle-run delay,
' gross overload and gross overcurrent settings, so moving either control updates the other. The
' idle-run selector turns the threshold, delay and action controls on or off together. Every value
' change marks unsaved work through frmMain.f_save_changes, but only once
' f_frmGenerator1_init_complete is set, so values loaded during form setup are not counted as user
' edits.
Partial Public Class frmGenerator
    Inherits System.Windows.Forms.Form

#Region "Generator configuration"
    ' Generator Idle Run Threshold
    Private Sub cbDGIdleRun_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDGIdleRun.SelectedIndexChanged
        ' Index 0 is the only choice that disables the five dependent controls; any later index
        ' enables them all.
        If cbDGIdleRun.SelectedIndex > 0 Then
            udDGIdleRunThresh.Enabled = True
            trDGIdleRunThresh.Enabled = True
            udDGIdleRunDelay.Enabled = True
            trDGIdleRunDelay.Enabled = True
            cbDGIdleRunAction.Enabled = True
        Else
            udDGIdleRunThresh.Enabled = False
            trDGIdleRunThresh.Enabled = False
            udDGIdleRunDelay.Enabled = False
            trDGIdleRunDelay.Enabled = False
            cbDGIdleRunAction.Enabled = False
        End If
    End Sub
    Private Sub udDGIdleRunThresh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udDGIdleRunThresh.ValueChanged
        ' CInt rounds any fractional up-down value to the nearest integer. Setting a track bar's
        ' Value in code raises no Scroll event, so the sync does not loop back. The track bar's
        ' range must cover the up-down's range, or this assignment throws.
        trDGIdleRunThresh.Value = CInt(udDGIdleRunThresh.Value)

        ' Without this guard, loading stored values would flag the configuration as changed.
        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trDGIdleRunThresh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trDGIdleRunThresh.Scroll
        ' This raises the up-down's ValueChanged, which writes the same value back to the track
        ' bar and sets the flag a second time.
        udDGIdleRunThresh.Value = trDGIdleRunThresh.Value

        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub udDGIdleRunDelay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udDGIdleRunDelay.ValueChanged
        trDGIdleRunDelay.Value = CInt(udDGIdleRunDelay.Value)

        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trDGIdleRunDelay_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trDGIdleRunDelay.Scroll
        udDGIdleRunDelay.Value = trDGIdleRunDelay.Value

        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub udGrossOverLoadUpDn_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udGrossOverLoadUpDn.ValueChanged
        ' Uses the same up-down and track bar sync as the idle-run threshold pair.
        trGrossOverLoadUpDn.Value = CInt(udGrossOverLoadUpDn.Value)

        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trGrossOverLoadUpDn_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trGrossOverLoadUpDn.Scroll
        udGrossOverLoadUpDn.Value = trGrossOverLoadUpDn.Value

        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub udGrossOverCurrent_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udGrossOverCurrent.ValueChanged
        trGrossOverCurrent.Value = CInt(udGrossOverCurrent.Value)

        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trGrossOverCurrent_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trGrossOverCurrent.Scroll
        ' This feeds the up-down's ValueChanged handler, as in the other pairs.
        udGrossOverCurrent.Value = trGrossOverCurrent.Value

        If f_frmGenerator1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
#End Region

End Class
