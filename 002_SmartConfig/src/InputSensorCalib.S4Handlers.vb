' Handles edits to the sensor-4 calibration controls on the InputSensorCalib form. Each Y-value
' text box is converted to a number, cut to one decimal for some parameter sets, checked against a
' range chosen by frmMain.Parameter_set, and either accepted by setting frmMain.f_save_changes or
' reset and refocused. The shutdown and warning check boxes enable or disable their threshold spin
' boxes. Every one of these paths except the Leave handlers ends by calling
' InputSensorCalibSaveChanges.
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    Private Sub tbS4y_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles tbS4y10.TextChanged, tbS4y9.TextChanged, tbS4y8.TextChanged, tbS4y7.TextChanged, tbS4y6.TextChanged, _
    tbS4y5.TextChanged, tbS4y4.TextChanged, tbS4y3.TextChanged, tbS4y2.TextChanged, tbS4y1.TextChanged
        'Validate the entry
        Dim index As UInt16
        Dim v As Double

        ' Nothing runs until the init flag is set, so text filled in before then is neither
        ' checked nor saved.
        If f_InputSensorCalib_init_complete Then
            ' Finds the array slot of the box that raised the event; all ten boxes share this one
            ' handler.
            For i As Integer = 0 To tbS4y.GetUpperBound(0)
                If sender Is tbS4y(i) Then
                    index = i
                    Exit For
                End If
            Next

            ' ****************************************
            If frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC1100_R6" Or _
            frmMain.Parameter_set = "GC500_R3" Or frmMain.Parameter_set = "GC2X_R4" Or _
            frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" _
            Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" Then
                ' Val reads only the leading number, so "12abc" gives 12 and non-numeric or empty
                ' text gives 0.
                v = Val(DirectCast(sender, Windows.Forms.TextBox).Text)
                ' Cuts to one decimal toward zero rather than rounding, e.g. "3.47" gives 34.7,
                ' then 34, then 3.4, and "-3.47" gives -3.4.
                v = Math.Round(Math.Truncate((v * 10)) / 10, 1)
            Else
                v = Val(DirectCast(sender, Windows.Forms.TextBox).Text)
            End If
            ' ******************************************

            'Find out If entry was empty

            If tbS4y(index).Text <> String.Empty Then

                ' Blank text skips range checks entirely but still reaches the save call below.
                If frmMain.Parameter_set = "GC1031_R1" Or frmMain.Parameter_set = "GC1031_R2" Or frmMain.Parameter_set = "GC1X_R1" Or _
                   frmMain.Parameter_set = "GC701_R1" Or frmMain.Parameter_set = "GC700_R1" Or frmMain.Parameter_set = "GC500_R2" Or _
                   frmMain.Parameter_set = "GC1031_R3" Or frmMain.Parameter_set = "GC1031_R4" Or frmMain.Parameter_set = "GC1031_R5" Or _
                   frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC500_R3" Or _
                   frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "GC1031_R7" Or _
                    frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Then
                    ' The range here is 0 to 10 inclusive, so 10 passes and 10.1 fails.
                    If v < 0 Or v > 10 Or tbS4y(index).Text = String.Empty Then
                        MsgBox("Value out of range." & vbCrLf & "Valid range : 0 - 10.", MsgBoxStyle.Exclamation)

                        ' Setting Text raises TextChanged again, and the blank value then skips
                        ' validation on that pass.
                        tbS4y(index).Text = ""
                        tbS4y(index).Focus()
                    Else
                        'OK
                        frmMain.f_save_changes = True
                    End If

                ElseIf frmMain.Parameter_set = "GC811_R1" Then
                    ' This set accepts -50 to 250 but gives no message on failure, only clearing
                    ' the box.
                    If v < -50 Or v > 250 Or tbS4y(index).Text = String.Empty Then
                        tbS4y(index).Text = ""
                        tbS4y(index).Focus()
                    Else
                        'OK
                        frmMain.f_save_changes = True
                    End If

                ElseIf frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
                    If v < 0 Or v > 100 Or tbS4y(index).Text = String.Empty Then
                        MsgBox("Value out of range." & vbCrLf & "Valid range : 0 - 100 %", MsgBoxStyle.Exclamation)
                        ' The integer 0 becomes the text "0", which re-enters this handler and
                        ' passes the 0 to 100 check.
                        tbS4y(index).Text = 0
                        tbS4y(index).Focus()
                    Else
                        'OK
                        frmMain.f_save_changes = True
                    End If

                Else
                    If v < 0 Or v > 1000 Or tbS4y(index).Text = String.Empty Then
                        MsgBox("Value out of range." & vbCrLf & "Valid range : 0 - 1000.", MsgBoxStyle.Exclamation)
                        ' Resets to "0", which is in range and so marks changes as unsaved on the
                        ' re-entered call.
                        tbS4y(index).Text = 0
                        tbS4y(index).Focus()
                    Else
                        'OK
                        frmMain.f_save_changes = True
                    End If
                End If

            End If
            ' Runs after every edit once init is done, whether the value passed, failed or was
            ' blank.
            InputSensorCalibSaveChanges()
        End If
    End Sub

    Private Sub chS4ShutdownEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chS4ShutdownEnable.CheckedChanged
        ' The threshold spin box can be edited only while its check box is ticked.
        If chS4ShutdownEnable.Checked Then
            udS4ShutdownThreshold.Enabled = True
        Else
            udS4ShutdownThreshold.Enabled = False
        End If

        InputSensorCalibSaveChanges()
    End Sub

    Private Sub chS4WarningEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chS4WarningEnable.CheckedChanged
        If chS4WarningEnable.Checked Then
            udS4WarningThreshold.Enabled = True
        Else
            udS4WarningThreshold.Enabled = False
        End If

        InputSensorCalibSaveChanges()
    End Sub

    'Validate the entry
    Private Sub udS4ShutdownThreshold_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udS4ShutdownThreshold.Leave
        ' Child control 1 of the up-down box is its editable text part; if the user cleared it, it
        ' is refilled with Minimum plus 2, e.g. Minimum 0 gives "2".
        If udS4ShutdownThreshold.Controls(1).Text = String.Empty Then
            udS4ShutdownThreshold.Controls(1).Text = udS4ShutdownThreshold.Minimum + 2
        End If


    End Sub
    Private Sub udS4WarningThreshold_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udS4WarningThreshold.Leave
        If udS4WarningThreshold.Controls(1).Text = String.Empty Then
            udS4WarningThreshold.Controls(1).Text = udS4WarningThreshold.Minimum + 2
        End If
    End Sub

End Class
