' Keeps the LOP shutdown and warning thresholds ordered and flags edits for saving. Once
' initialisation is complete, each threshold's ValueChanged handler pushes the other spinner so
' the warning stays above shutdown, then sets frmMain.f_save_changes. The checkbox handlers enable
' or disable the matching spinner and call InputSensorCalibSaveChanges.
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    Private Sub udLOPLevelWarningThresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udLOPWarningThreshold.Leave
        ' Controls(1) is read as the spinner's edit text; a blank entry is refilled with Minimum +
        ' 2.
        If Me.udLOPWarningThreshold.Controls(1).Text = String.Empty Then
            udLOPWarningThreshold.Controls(1).Text = CStr(Me.udLOPWarningThreshold.Minimum + 2)
        End If
    End Sub

    Private Sub udLOPShutDwnThresh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udLOPShutDownThreshold.ValueChanged
        ' The flag guard skips adjustment and change-marking while the form is still loading its
        ' values.
        If f_InputSensorCalib_init_complete = True Then
            ' Example: shutdown raised to 3.0 with warning at 2.9 sets warning to 3.2. That change
            ' re-enters the warning handler, where 3.2 <= 3.0 fails, so it stops.
            If Me.udLOPShutDownThreshold.Value >= Me.udLOPWarningThreshold.Value Then
                Me.udLOPWarningThreshold.Value = CType(Me.udLOPShutDownThreshold.Value + 0.2, System.Decimal)
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udLOPLevelWarningThresh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udLOPWarningThreshold.ValueChanged
        If f_InputSensorCalib_init_complete = True Then
            ' Mirror of the shutdown handler: a warning lowered to 2.0 with shutdown at 2.0 sets
            ' shutdown to 1.8.
            If Me.udLOPWarningThreshold.Value <= Me.udLOPShutDownThreshold.Value Then
                Me.udLOPShutDownThreshold.Value = CType(Me.udLOPWarningThreshold.Value - 0.2, System.Decimal)
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub chLOPShutDwnEn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chLOPShutDownEnable.CheckedChanged
        If Me.chLOPShutDownEnable.Checked Then
            Me.udLOPShutDownThreshold.Enabled = True
        Else
            Me.udLOPShutDownThreshold.Enabled = False
        End If
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub chLOPLevelWarning_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chLOPLevelWarningEnable.CheckedChanged
        If Me.chLOPLevelWarningEnable.Checked Then
            Me.udLOPWarningThreshold.Enabled = True
        Else
            Me.udLOPWarningThreshold.Enabled = False
        End If
        InputSensorCalibSaveChanges()
    End Sub
End Class
