''' <summary>
''' Clicking lblStart shows Module1 in frmMain.lbMain and checks tsModule, and hovering changes the
''' label's colour.
''' </summary>
Public Class frmStart


    Private Sub lblStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStart.Click
        ' Clearing first leaves Module1 as the only control in lbMain.
        frmMain.lbMain.Controls.Clear()
        frmMain.lbMain.Controls.Add(Module1)

        frmMain.tsModule.Checked = True
        frmMain.lbMain.Focus()

    End Sub
    Private Sub lblStart_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart.MouseEnter
        lblStart.ForeColor = Color.FromArgb(45, 128, 128)
    End Sub

    Private Sub lblStart_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblStart.MouseLeave
        lblStart.ForeColor = Color.Blue
    End Sub
End Class
