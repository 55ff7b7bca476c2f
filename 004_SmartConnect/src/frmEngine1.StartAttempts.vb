' Sets frmMain.f_save_changes whenever udStartAttempts changes value, but only once
' f_frmEngine1_init_complete is True.
Partial Public Class frmEngine1
    Inherits System.Windows.Forms.Form

    Private Sub udStartAttempts_ValueChanged(sender As Object, e As System.EventArgs) Handles udStartAttempts.ValueChanged

        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

End Class
