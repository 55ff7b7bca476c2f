''' <summary>
''' Start screen whose label, when clicked, replaces frmMain.lbMain's contents with frmModule,
''' checks frmMain.tsModule and focuses lbMain; the label turns teal while the pointer is over it
''' and orange otherwise.
''' </summary>
Public Class frmStart

    Private Sub lblStart_Click(sender As Object, e As EventArgs) Handles lblStart.Click
        frmMain.lbMain.Controls.Clear()
        frmMain.lbMain.Controls.Add(frmModule)
        frmMain.tsModule.Checked = True
        frmMain.lbMain.Focus()
    End Sub

    Private Sub lblStart_MouseEnter(sender As Object, e As EventArgs) Handles lblStart.MouseEnter
        Me.lblStart.ForeColor = Color.FromArgb(45, 128, 128)
    End Sub

    Private Sub lblStart_MouseLeave(sender As Object, e As EventArgs) Handles lblStart.MouseLeave
        Me.lblStart.ForeColor = Color.FromArgb(255, 150, 50)
    End Sub

End Class
