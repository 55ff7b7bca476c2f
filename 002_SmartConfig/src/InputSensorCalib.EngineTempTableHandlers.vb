' Validates the engine-temperature table on this form, where the tbETx boxes hold resistances in
' ohm and the tbETy boxes hold temperatures in °C. KeyPress handlers filter keystrokes and move
' focus along each row when Enter is pressed. Leave handlers range-check the finished value and
' set frmMain.f_save_changes when it is accepted. ETx_TextChanged also checks resistances while
' they are typed, but only once f_InputSensorCalib_init_complete is set. The limits depend on the
' string in frmMain.Parameter_set, and each handler finds its box by comparing the sender against
' the tbETx or tbETy arrays by reference.
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

#Region "txtbox_keypress_validation"
    ''' <summary>
    ''' Filters keys for the resistance boxes: Enter moves on, Backspace edits, Esc or space clears,
    ''' and only the digits 0 to 9 are otherwise let through.
    ''' </summary>
    Private Sub Validate_keypress_ETx(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbETx10.KeyPress, tbETx9.KeyPress, tbETx8.KeyPress, tbETx7.KeyPress, tbETx6.KeyPress, tbETx5.KeyPress, tbETx4.KeyPress, tbETx3.KeyPress, tbETx2.KeyPress, tbETx1.KeyPress
        Dim Index As UInt16
        If Asc(e.KeyChar) = 13 Then
            ' Finds the sender's position in tbETx by reference, so the same handler serves all
            ' ten boxes and knows which one fired.
            For Index = 0 To tbETx.GetUpperBound(0)
                If sender Is tbETx(Index) Then
                    Exit For
                End If
            Next

            ' Enter walks down the resistance row. From the last box (index 9) it jumps to tbETy1,
            ' so the user continues into the temperature row.
            If Index < 9 Then
                tbETx(Index + 1).Focus()
            Else
                tbETy1.Focus()
            End If

            ' Marking the key handled keeps the Enter character out of the text box.
            e.Handled = True
            Exit Sub
        End If

        ' Backspace returns untouched, so the control deletes the character as usual.
        If Asc(e.KeyChar) = 8 Then
            Exit Sub
        End If

        ' Esc or space empties the whole box. Handled is set so the space itself is not inserted
        ' afterwards.
        If Asc(e.KeyChar) = 27 Or Asc(e.KeyChar) = 32 Then
            e.Handled = True
            CType(sender, TextBox).Clear()
            Exit Sub
        End If

        If Asc(e.KeyChar) <> 8 And Asc(e.KeyChar) <> 127 Then
            ' Any key outside 0 to 9 gets a warning, so a resistance can never carry a sign or
            ' decimal point. ETx_Leave relies on this when it reads the value into an unsigned
            ' number.
            If Asc(e.KeyChar) < Asc("0") Or Asc(e.KeyChar) > Asc("9") Then
                MessageBox.Show("Please enter numeric value")
                ' Replacing the character with Chr(0) stands in for the rejected key.
                e.KeyChar = Chr(0)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Filters keys for the temperature boxes the same way as the resistance boxes, except that a
    ''' minus sign is allowed, because some parameter sets accept temperatures below zero.
    ''' </summary>
    Private Sub Validate_keypress_ETy(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbETy10.KeyPress, tbETy9.KeyPress, tbETy8.KeyPress, tbETy7.KeyPress, tbETy6.KeyPress, tbETy5.KeyPress, tbETy4.KeyPress, tbETy3.KeyPress, tbETy2.KeyPress, tbETy1.KeyPress
        Dim Index As UInt16
        If Asc(e.KeyChar) = 13 Then
            For Index = 0 To tbETy.GetUpperBound(0)
                If sender Is tbETy(Index) Then
                    Exit For
                End If
            Next
            ' Enter moves to the next temperature box. In the last box it is only consumed, and
            ' focus stays where it is.
            If Index < 9 Then
                tbETy(Index + 1).Focus()
            End If
            e.Handled = True
            Exit Sub
        End If

        If Asc(e.KeyChar) = 8 Then
            Exit Sub
        End If

        If Asc(e.KeyChar) = 27 Or Asc(e.KeyChar) = 32 Then
            e.Handled = True
            CType(sender, TextBox).Clear()
            Exit Sub
        End If

        If Asc(e.KeyChar) <> 8 And Asc(e.KeyChar) <> 127 Then
            ' A minus sign returns without being blocked, whether or not the box already holds
            ' text. ETy_Leave later decides whether the resulting number is acceptable.
            If Asc(e.KeyChar) = 45 Then
                If e.KeyChar = "-"c Then
                    If TryCast(sender, TextBox).Text.Length > 0 Then
                        e.Handled = False
                        Exit Sub
                    End If
                End If
            Else
                ' Every other character that is not a digit is refused with a message and marked
                ' handled, so it never reaches the box.
                If (Asc(e.KeyChar) < Asc("0") Or Asc(e.KeyChar) > Asc("9")) And Asc(e.KeyChar) <> 45 Then
                    e.Handled = True
                    MessageBox.Show("Please enter numeric value")
                    e.KeyChar = Chr(0)
                    Exit Sub
                End If

                '### FORCE total 1 '.' only
                If e.KeyChar = "."c Then
                    If TryCast(sender, TextBox).Text.IndexOf("."c) > -1 Then
                        e.Handled = True
                    End If
                End If
            End If
        End If
    End Sub
#End Region

#Region "txtbox_leave_validation"
    ''' <summary>
    ''' Checks a finished resistance entry when focus leaves its box, against 5000 ohm for the
    ''' listed parameter sets and 1000 ohm for all others.
    ''' </summary>
    Private Sub ETx_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbETx1.Leave, tbETx2.Leave, tbETx3.Leave, tbETx4.Leave, tbETx5.Leave, tbETx6.Leave, tbETx7.Leave, tbETx8.Leave, tbETx9.Leave, tbETx10.Leave
        Dim Val_range As UInt16
        Dim Index As UInt16

        For Index = 0 To tbETx.GetUpperBound(0)
            If sender Is tbETx(Index) Then
                Exit For
            End If
        Next

        ' Val reads the leading number and gives 0 for empty text. The result is stored as UInt16,
        ' so, for example, "1234" becomes 1234.
        Val_range = Val(CType(sender, TextBox).Text)

        '### 20, 21, GC1031_R2, 23, GC2X_R1, GC2X_R2, GC2111_R2, GC2111_R3, GC1211_R6, GC1111_R1, GC2111_R5, GC1031_R5, GC2X_R3, GC1211_R7, GC2X_R4, GC1100_R6, GC1200_R6, GC500_R3, GC600_R1, 
        '### GC1211_R8, GC1031_R7, GC2113_R1, GC2112_R40, SGC421_R2, SGC120_R2, SGC110_R2, SGC421_R3, SGC110_R3, SGC120_R3
        If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "21" Or frmMain.Parameter_set = "GC1031_R2" Or frmMain.Parameter_set = "23" Or frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC2111_R2" Or frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC1213_R1" Or frmMain.Parameter_set = "GC1031_R3" Or frmMain.Parameter_set = "GC1031_R4" Or frmMain.Parameter_set = "GC2111_R4" Or frmMain.Parameter_set = "GC1211_R6" Or frmMain.Parameter_set = "GC1111_R1" Or frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC1031_R5" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC500_R3" Or frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "GC1211_R8" Or frmMain.Parameter_set = "GC1031_R7" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC421_R3" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "GC2111_R6" Then
            ' An empty box counts as invalid as well as a value above the limit. With a 5000-ohm
            ' set, "6000" is rejected while "4999" is accepted and sets the save flag.
            If Val_range > 5000 Or tbETx(Index).Text = String.Empty Then
                MsgBox("Value out of range." & vbCrLf & _
                       "Valid range : 0 - 5000 ohm.", MsgBoxStyle.Exclamation)


                ' A bad entry is reset to 0 and focus is returned, so the user cannot leave the
                ' box with it.
                tbETx(Index).Text = 0
                tbETx(Index).Focus()
            Else
                '### Global Flag ###
                frmMain.f_save_changes = True
            End If
        Else
            ' Parameter sets not named above have the lower 1000-ohm ceiling, so "1200" is
            ' rejected here but would pass for a 5000-ohm set.
            If Val_range > 1000 Or tbETx(Index).Text = String.Empty Then
                MsgBox("Value out of range." & vbCrLf & _
                       "Valid range : 0 - 1000 ohm.", MsgBoxStyle.Exclamation)

                tbETx(Index).Text = 0
                tbETx(Index).Focus()
            Else
                '### Global Flag ###
                frmMain.f_save_changes = True

            End If
        End If
    End Sub
    ''' <summary>
    ''' Checks a finished temperature entry. Each group of parameter sets has its own range and its
    ''' own fallback value, which always lies inside that range.
    ''' </summary>
    Private Sub ETy_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbETy1.Leave, tbETy2.Leave, tbETy3.Leave, tbETy4.Leave, tbETy5.Leave, tbETy6.Leave, tbETy7.Leave, tbETy8.Leave, tbETy9.Leave, tbETy10.Leave
        Dim Val_range As Double
        Dim Index As UInt16

        For Index = 0 To tbETy.GetUpperBound(0)
            If sender Is tbETy(Index) Then
                Exit For
            End If
        Next

        ' Val keeps the leading numeric part, so "12abc" gives 12 and empty text or a lone "-"
        ' gives 0.
        Val_range = Val(CType(sender, TextBox).Text)
        ' The box is rewritten with the parsed number, so what is kept is exactly what was
        ' checked; "025" becomes "25".
        CType(sender, TextBox).Text = Val_range

        '### -5 to 300, 21, 23, GC2111_R2, GC2111_R3, GC2111_R4, GC2111_R5, GC2113_R1, GC2112_R40, GC2111_R6
        If frmMain.Parameter_set = "21" Or frmMain.Parameter_set = "23" Or frmMain.Parameter_set = "GC2111_R2" Or frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "GC2111_R6" Then
            ' Applies to the first group of parameter sets, which accept -5 to 300 °C. For
            ' example, -10 is rejected and 0 is accepted and marks changes for saving.
            If Val_range < -5 Or Val_range > 300 Or tbETy(Index).Text = String.Empty Or tbETy(Index).Text = "-" Then
                MsgBox("Value out of range." & vbCrLf & _
                       "Valid range : -5 to 300 °C.", MsgBoxStyle.Exclamation)

                ' The fallback of 25 lies inside -5 to 300, so the reset value passes the next
                ' check.
                tbETy(Index).Text = 25
                tbETy(Index).Focus()
            Else
                '### Global Flag ###
                frmMain.f_save_changes = True
            End If
            '### -25 to 300, IN[20, GC2X_R1, GC2X_R2, GC2X_R3, GC2X_R4, GC1200_R6, GC600_R1, SGC421_R2, SGC421_R3, SGC120_R2, SGC110_R2, SGC110_R3, SGC120_R3] ###
        ElseIf frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Then
            ' Applies to the second group, which accepts down to -25 °C. Its fallback is also 25.
            If Val_range < -25 Or Val_range > 300 Or tbETy(Index).Text = String.Empty Or tbETy(Index).Text = "-" Then
                MsgBox("Value out of range." & vbCrLf & _
                       "Valid range : -25 to 300 °C.", MsgBoxStyle.Exclamation)

                tbETy(Index).Text = 25
                tbETy(Index).Focus()
            Else
                '### Global Flag ###
                frmMain.f_save_changes = True
            End If
            '### -50 to 100, GC1031_R2, GC1031_R3, GC1031_R4, GC1031_R5, GC1031_R6, GC1031_R7 ###
        ElseIf frmMain.Parameter_set = "GC1031_R2" Or frmMain.Parameter_set = "GC1031_R3" Or frmMain.Parameter_set = "GC1031_R4" Or frmMain.Parameter_set = "GC1031_R5" Or frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC1031_R7" Then
            ' Applies to the third group, which is limited to -50 to 100 °C. 300 is rejected here
            ' even though the other groups accept it.
            If Val_range < -50 Or Val_range > 100 Or tbETy(Index).Text = String.Empty Or tbETy(Index).Text = "-" Then
                MsgBox("Value out of range." & vbCrLf & _
                       "Valid range : -50 to 100 °C.", MsgBoxStyle.Exclamation)

                ' 55 is used as the fallback because the default 25 of other groups would not suit
                ' every range; 55 lies within -50 to 100.
                tbETy(Index).Text = 55
                tbETy(Index).Focus()
            Else
                '### Global Flag ###
                frmMain.f_save_changes = True
            End If
            '### 10 to 250, GC1213_R1, GC1211_R6, GC1111_R1, GC1211_R7, GC1111_R2, GC1211_R8 ###
        ElseIf frmMain.Parameter_set = "GC1213_R1" Or frmMain.Parameter_set = "GC1211_R6" Or frmMain.Parameter_set = "GC1111_R1" Or frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC1211_R8" Then
            ' Applies to the fourth group, with a range of 10 to 250 °C. Its fallback is 20, since
            ' 0 or a negative value would fail.
            If Val_range < 10 Or Val_range > 250 Or tbETy(Index).Text = String.Empty Or tbETy(Index).Text = "-" Then
                MsgBox("Value out of range." & vbCrLf & _
                       "Valid range : 10 to 250 °C.", MsgBoxStyle.Exclamation)

                tbETy(Index).Text = 20
                tbETy(Index).Focus()
            Else
                '### Global Flag ###
                frmMain.f_save_changes = True
            End If
        Else
            '### 25 to 300 ###
            If Val_range < 25 Or Val_range > 300 Or tbETy(Index).Text = String.Empty Then
                ' Any parameter set not listed above, for example GC500_R3, falls here and must be
                ' from 25 to 300 °C. This branch does not test for a lone "-".
                MsgBox("Value out of range." & vbCrLf & _
                       "Valid range : 25 to 300 °C.", MsgBoxStyle.Exclamation)

                tbETy(Index).Text = 25
                tbETy(Index).Focus()
            Else
                '### Global Flag ###
                frmMain.f_save_changes = True
            End If
        End If
    End Sub
#End Region

#Region "Txt_Change"
    ''' <summary>
    ''' Checks a resistance on each edit, so an out-of-range value is caught while it is typed, not
    ''' only on Leave. Accepted values do not set the save flag here.
    ''' </summary>
    Private Sub ETx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbETx1.TextChanged, tbETx2.TextChanged, tbETx3.TextChanged, tbETx4.TextChanged, tbETx5.TextChanged, tbETx6.TextChanged, tbETx7.TextChanged, tbETx8.TextChanged, tbETx9.TextChanged, tbETx10.TextChanged

        Dim Val_range As Double
        Dim Index As UInt16

        ' The check is skipped until the form's initialisation flag is set, so filling the boxes
        ' from stored data raises no messages.
        If f_InputSensorCalib_init_complete Then
            For Index = 0 To tbETx.GetUpperBound(0)
                If sender Is tbETx(Index) Then
                    Exit For
                End If
            Next

            Val_range = Val(CType(sender, TextBox).Text)

            ' An empty box is not checked here, so the user can clear a box and retype it.
            ' ETx_Leave rejects the box if it is still empty on leaving.
            If tbETx(Index).Text <> String.Empty Then

                '### 20, 21, GC1031_R2, 23, GC2X_R1, GC2X_R2, GC2111_R2, GC2111_R3, GC1213_R1, GC1031_R3, GC1031_R4, GC2111_R4, GC1211_R6, GC1111_R1, GC2111_R5, GC1031_R5, GC2X_R3, GC1031_R6, GC1211_R7, GC2X_R4, GC1100_R6, GC1200_R6, GC500_R3, GC600_R1, 
                '### GC1211_R8, GC1031_R7, GC2113_R1, GC2112_R40, SGC421_R2, SGC120_R2, SGC110_R2, SGC421_R3, SGC110_R3, SGC120_R3, GC2111_R6, GC1111_R2
                If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "21" Or frmMain.Parameter_set = "23" Or frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC2111_R2" Or frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC1031_R2" Or frmMain.Parameter_set = "GC1213_R1" Or frmMain.Parameter_set = "GC1031_R3" Or frmMain.Parameter_set = "GC1031_R4" Or frmMain.Parameter_set = "GC2111_R4" Or frmMain.Parameter_set = "GC1031_R5" Or frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC1211_R6" Or frmMain.Parameter_set = "GC1111_R1" Or frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC500_R3" Or frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "GC1211_R8" Or frmMain.Parameter_set = "GC1031_R7" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC421_R3" Or frmMain.Parameter_set = "GC2111_R6" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Then
                    If Val_range < 0 Or Val_range > 5000 Or tbETx(Index).Text = String.Empty Then
                        MsgBox("Value out of range." & vbCrLf & _
                               "Valid range : 0 - 5000 ohm.", MsgBoxStyle.Exclamation)

                        ' Setting the text to 0 fires this handler again with "0", which passes,
                        ' so the reset does not loop.
                        tbETx(Index).Text = 0
                        tbETx(Index).Focus()
                    End If
                Else
                    ' Other parameter sets have a 1000-ohm ceiling, so typing "1200" is rejected
                    ' as soon as the last zero is entered.
                    If Val_range < 0 Or Val_range > 1000 Or tbETx(Index).Text = String.Empty Then
                        MsgBox("Value out of range." & vbCrLf & _
                               "Valid range : 0 - 1000 ohm.", MsgBoxStyle.Exclamation)

                        tbETx(Index).Text = 0
                        tbETx(Index).Focus()
                    End If
                End If
            End If
        End If
    End Sub
#End Region

End Class
