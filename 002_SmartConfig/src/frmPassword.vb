''' <summary>
''' Password dialog that lets only digits into the text box and, on OK, matches the entry against
''' fixed codes. A match sets the shared CustomerCode and PasswordRight, which stay readable after
''' the form closes, and then closes the form.
''' </summary>
Public Class frmPassword
    Public Shared PasswordRight As Boolean = False
    Protected sendBuffer(9) As Byte         ' Transmit buffer
    Protected receiveBuffer(64) As Byte     ' Receive buffer
    Public Shared receive_Password As String
    Public Shared Password As String
    Public Shared CustomerCode As String
    Public f_frmPassword_init_complete As Boolean = False
    Private Sub txPassword_KeyPress(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txPassword.KeyPress
        ' Lets through only backspace (8) and ASCII digits 48 to 57; any other key is marked
        ' handled, so it never reaches the text box.
        If (Asc(e.KeyChar) <> 8) AndAlso _
            ((Asc(e.KeyChar) < 48) Or (Asc(e.KeyChar) > 57)) Then
            e.Handled = True
        End If
    End Sub
    Private Sub OKButtonPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButtonPassword.Click
        Password = txPassword.Text
        If Password = "" Then
            MsgBox("Please Enter Password", MsgBoxStyle.Exclamation)
        ElseIf Password = "2019" Then
            CustomerCode = "01"
            PasswordRight = True
            Me.Close()
        ElseIf Password = "0789" Then
            CustomerCode = "03"
            ' This code is refused when frmOpening.value equals this exact string. PasswordRight
            ' is cleared and the form stays open.
            If frmOpening.value = "GC2113 (R1.0)" Then
                PasswordRight = False
                MsgBox("Incorrect Password." & vbCrLf & "Please Enter Correct Password", MsgBoxStyle.Exclamation)
                Return
            End If
            PasswordRight = True
            Me.Close()
        Else
            MsgBox("Incorrect Password." & vbCrLf & "Please Enter Correct Password", MsgBoxStyle.Exclamation)
        End If
    End Sub
End Class
