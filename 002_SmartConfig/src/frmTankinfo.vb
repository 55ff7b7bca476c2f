Option Strict Off
Option Explicit On

''' <summary>
''' Help window of the fuel tank parameters on the analog input screen: it shows how the width and
''' the two steps of a stepped tank are measured. InputSensorCalib opens it modeless from the
''' "Help" labels.
''' </summary>
Public Class frmTankinfo
    Inherits System.Windows.Forms.Form

    Friend WithEvents pbTankInfo As PictureBox
    Friend WithEvents lblTankInfo As Label
    Friend WithEvents btClose As Button

    Public Sub New()
        Me.Text = "Tank Information"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(420, 380)

        pbTankInfo = New PictureBox With {.Location = New Point(10, 10), .Size = New Size(400, 240),
            .SizeMode = PictureBoxSizeMode.Zoom, .Image = My.Resources.TankInfo}
        lblTankInfo = New Label With {.Location = New Point(10, 258), .Size = New Size(400, 80),
            .Text = "Tank Width is the same for both steps." & vbCrLf &
                    "Step 1 is the lower, longer part of the tank: enter its length and height." & vbCrLf &
                    "Step 2 sits on top of step 1: enter its length and height." & vbCrLf &
                    "Length 1 should be greater than Length 2. A tank without a step uses step 1 only."}
        btClose = New Button With {.Location = New Point(330, 345), .Size = New Size(80, 26), .Text = "Close",
            .DialogResult = DialogResult.Cancel}
        Me.Controls.AddRange(New Control() {pbTankInfo, lblTankInfo, btClose})
        Me.CancelButton = btClose
    End Sub

    Private Sub btClose_Click(sender As Object, e As EventArgs) Handles btClose.Click
        Me.Close()
    End Sub

End Class
