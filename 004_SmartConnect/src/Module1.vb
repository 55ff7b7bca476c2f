''' <summary>
''' The Module settings panel (general, display, IDs, phone numbers, communication), docked into
''' frmMain.lbMain. Handlers follow 002_SmartConfig's frmModule.
''' </summary>
Public Class Module1

    ''' <summary>
    ''' Set by frmMain once the panel has been filled; only later changes mark the configuration
    ''' changed.
    ''' </summary>
    Public f_frmModule1_init_complete As Boolean = False

    Private Sub MarkChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbLanguage.SelectedIndexChanged, cbSMode.SelectedIndexChanged, chLTest.CheckedChanged, chExtEventLog.CheckedChanged, chDeepSleepEn.CheckedChanged, chPSave.CheckedChanged, udContrast.ValueChanged, cbMBBaudrate.SelectedIndexChanged, cbParityBit.SelectedIndexChanged, mtServerPh.Leave, mtDealerPh.Leave, mtOwnerPh.Leave
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udContrast_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles udContrast.Leave
        ' Clearing the text does not change Value, so an emptied field is refilled from it.
        If (udContrast.Controls.Item(1).Text = "") Then udContrast.Controls.Item(1).Text = CStr(udContrast.Value)
    End Sub

    Private Sub cbCommMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCommMode.SelectedIndexChanged
        ' The MODBUS fields are only editable in MODBUS mode.
        Dim modbus As Boolean = (cbCommMode.SelectedItem IsNot Nothing AndAlso cbCommMode.SelectedItem.ToString().Equals("MODBUS"))
        tbMBSlave.Enabled = modbus
        cbMBBaudrate.Enabled = modbus
        If f_frmModule1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub mtEngNo_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles mtEngNo.KeyPress
        e.KeyChar = UCase(e.KeyChar) ' change lower case to upper case
    End Sub

    Private Sub mtEngNo_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles mtEngNo.Leave
        If (mtEngNo.Text.Contains("_")) Then
            MsgBox("Engine number must be 11 characters long.", MsgBoxStyle.OkOnly, "Engine number")
            mtEngNo.Focus()
        End If
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub tbMBSlave_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbMBSlave.KeyPress
        If Asc(e.KeyChar) = 13 Then 'enter key
            If (Val(tbMBSlave.Text) < 1 Or Val(tbMBSlave.Text) > 247) Then
                MsgBox("Value out of range." + vbCrLf + "Valid range: 1 to 247", MsgBoxStyle.OkOnly, "Invalid Range")
                tbMBSlave.Focus()
                tbMBSlave.Text = ""
            End If
            e.Handled = True
        ElseIf (Asc(e.KeyChar) = 8) Then 'Back space
            Exit Sub
        ElseIf (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then 'Accept only numeric values
            MessageBox.Show("Please enter numeric value")
            e.KeyChar = ChrW(0)
        End If
    End Sub

    Private Sub tbMBSlave_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMBSlave.Leave
        Dim slavevalue As Integer = CInt(Val(tbMBSlave.Text))
        If (slavevalue < 1 Or slavevalue > 247) Then
            MsgBox("Value out of range." + vbCrLf + "Valid range: 1 to 247", MsgBoxStyle.OkOnly, "Invalid Range")
            tbMBSlave.Focus()
            tbMBSlave.Text = "1"
        End If
        If (f_frmModule1_init_complete = True) Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub tbProfileId_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbProfileId.KeyPress
        If Asc(e.KeyChar) = 13 Then 'enter key
            e.Handled = True
        ElseIf (Asc(e.KeyChar) = 8) Or (Asc(e.KeyChar) = 3) Then 'Back space and Ctr  C Keys
        ElseIf Asc(e.KeyChar) < 32 Or (Asc(e.KeyChar) > 32 And Asc(e.KeyChar) < 46) Or (Asc(e.KeyChar) > 57 And Asc(e.KeyChar) < 65) Or (Asc(e.KeyChar) > 90 And Asc(e.KeyChar) < 97) Or Asc(e.KeyChar) > 122 Then
            'allow alphanumeric, space and . only
            MsgBox("Please enter alphanumeric characters viz. A-Z, a-z, 0-9 and .", vbInformation)
            e.KeyChar = ChrW(0)
        End If
        frmMain.f_save_changes = True
    End Sub

    Private Sub tbProfileId_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles tbProfileId.Leave
        ' An empty profile id is never kept; it falls back to "Profile 1".
        If (tbProfileId.Text = "") Then tbProfileId.Text = "Profile 1"
    End Sub
End Class
