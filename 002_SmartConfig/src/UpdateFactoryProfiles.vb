Option Strict Off
Option Explicit On

''' <summary>
''' Writes factory profiles to the connected controller: one configuration file (.smc) can be chosen
''' for each profile, and ReadWriteConfiguration.FlashDataToDevice writes each chosen file to its
''' profile while pbProgressbar shows the progress. frmMain enables btnUpdateFactoryProfiles while
''' a controller is connected.
''' </summary>
Public Class UpdateFactoryProfiles
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the number of profile rows, the size of the text box array and the bounds of both
    ''' loops. With 10 rows the window is 110 + 10 * 30 = 410 pixels high.
    ''' </summary>
    Private Const ProfileCount As Integer = 10

    Friend WithEvents btnUpdateFactoryProfiles As Button
    Friend WithEvents pbProgressbar As ProgressBar
    Friend WithEvents lblStatus As Label
    Friend WithEvents ofdProfile As OpenFileDialog
    ''' <summary>
    ''' Each text box holds the file chosen for one profile, where index i is shown as "Profile
    ''' i+1". An empty text means that profile is skipped when updating.
    ''' </summary>
    Private ReadOnly tbProfileFile(ProfileCount - 1) As TextBox

    Public Sub New()
        Me.Text = "Update Factory Profiles"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ClientSize = New Size(520, 110 + ProfileCount * 30)

        ofdProfile = New OpenFileDialog With {.DefaultExt = "smc", .Filter = "Configuration files(*.smc files)|*.smc",
            .Title = "Select the factory profile"}
        For i As Integer = 0 To ProfileCount - 1
            Dim y As Integer = 12 + i * 30
            Me.Controls.Add(New Label With {.Location = New Point(12, y + 4), .Size = New Size(70, 20), .Text = "Profile " & (i + 1)})
            tbProfileFile(i) = New TextBox With {.Location = New Point(85, y), .Size = New Size(330, 22), .ReadOnly = True}
            ' The row index is stored in Tag so that the single shared btBrowse_Click handler
            ' knows which text box to fill.
            Dim btBrowse As New Button With {.Location = New Point(422, y - 1), .Size = New Size(86, 24), .Text = "Browse...", .Tag = i}
            AddHandler btBrowse.Click, AddressOf btBrowse_Click
            Me.Controls.Add(tbProfileFile(i))
            Me.Controls.Add(btBrowse)
        Next
        ' Places the progress bar just below the last row. The last row sits at y = 12 + 9 * 30 =
        ' 282, so top = 18 + 300 = 318.
        Dim top As Integer = 18 + ProfileCount * 30
        pbProgressbar = New ProgressBar With {.Location = New Point(12, top), .Size = New Size(496, 20), .Minimum = 0, .Maximum = 100}
        lblStatus = New Label With {.Location = New Point(12, top + 28), .Size = New Size(330, 40)}
        ' The connection flag is read only when the form is constructed. After that it is read
        ' again only at the end of an update.
        btnUpdateFactoryProfiles = New Button With {.Location = New Point(358, top + 30), .Size = New Size(150, 28),
            .Text = "Update Profiles", .Enabled = frmMain.f_gcu_connected}
        Me.Controls.AddRange(New Control() {pbProgressbar, lblStatus, btnUpdateFactoryProfiles})
    End Sub

    Private Sub btBrowse_Click(sender As Object, e As EventArgs)
        Dim i As Integer = CInt(CType(sender, Button).Tag)
        ' Clearing FileName stops the dialog from preselecting the file chosen for another row.
        ' Cancelling the dialog keeps the row's earlier choice.
        ofdProfile.FileName = ""
        If ofdProfile.ShowDialog() = DialogResult.OK Then tbProfileFile(i).Text = ofdProfile.FileName
    End Sub

    Private Sub btnUpdateFactoryProfiles_Click(sender As Object, e As EventArgs) Handles btnUpdateFactoryProfiles.Click
        If tbProfileFile.All(Function(tb) tb.Text = "") Then
            MsgBox("Please select at least one profile to update.", MsgBoxStyle.Information)
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' Disabling the button prevents a second run from being started by a click that DoEvents
        ' processes in the middle of the loop.
        btnUpdateFactoryProfiles.Enabled = False
        Dim failed As New List(Of String)
        For i As Integer = 0 To ProfileCount - 1
            If tbProfileFile(i).Text = "" Then Continue For
            lblStatus.Text = "Updating profile " & (i + 1) & "..."
            pbProgressbar.Value = 0
            ' DoEvents lets the status text and the reset progress bar repaint before the flash
            ' call blocks the thread.
            Application.DoEvents()
            ' Profiles are numbered from 0 in the controller's flash.
            If Not ReadWriteConfiguration.FlashDataToDevice(tbProfileFile(i).Text, CShort(i)) Then failed.Add((i + 1).ToString())
        Next
        btnUpdateFactoryProfiles.Enabled = frmMain.f_gcu_connected
        Me.Cursor = Cursors.Default
        If failed.Count = 0 Then
            lblStatus.Text = "Factory profiles updated."
        Else
            ' Failed rows are listed using their one-based numbers. For example, failures on rows
            ' 2 and 5 give "Unable to update profile 2, 5."
            lblStatus.Text = "Unable to update profile " & String.Join(", ", failed) & "."
        End If
    End Sub

End Class
