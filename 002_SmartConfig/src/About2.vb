Option Strict Off
Option Explicit On

''' <summary>
''' About box of the program (Help menu of frmMain): title, version, description and copyright of
''' the assembly.
''' </summary>
Public Class About2
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTitle As Label
    Friend WithEvents lblVersion As Label
    Friend WithEvents lblCopyright As Label
    Friend WithEvents lblDescription As Label
    Friend WithEvents OKButton As Button

    ''' <summary>
    ''' Builds the dialog in code: four labels stacked at y 12, 42, 66 and 90 inside a 380 by 190
    ''' client area, with OK at the bottom right. Their text stays empty until the Load handler
    ''' fills it.
    ''' </summary>
    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(380, 190)

        lblTitle = New Label With {.Location = New Point(12, 12), .Size = New Size(356, 24), .Font = New Font(Me.Font, FontStyle.Bold)}
        lblVersion = New Label With {.Location = New Point(12, 42), .Size = New Size(356, 20)}
        lblCopyright = New Label With {.Location = New Point(12, 66), .Size = New Size(356, 20)}
        lblDescription = New Label With {.Location = New Point(12, 90), .Size = New Size(356, 52)}
        ' Because DialogResult is OK, clicking the button closes a dialog shown with ShowDialog
        ' and returns OK, with no click handler needed.
        OKButton = New Button With {.Location = New Point(288, 152), .Size = New Size(80, 26), .Text = "OK", .DialogResult = DialogResult.OK}
        Me.Controls.AddRange(New Control() {lblTitle, lblVersion, lblCopyright, lblDescription, OKButton})
        Me.AcceptButton = OKButton
        ' Enter and Esc both act as OK, so the box has a single way out.
        Me.CancelButton = OKButton
    End Sub

    Private Sub About2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With My.Application.Info
            Me.Text = "About " & .Title
            lblTitle.Text = .ProductName
            lblVersion.Text = "Version " & .Version.ToString()
            lblCopyright.Text = .Copyright
            lblDescription.Text = .Description
        End With
    End Sub

End Class
