' Handles typing and focus-leave events for a calibration table of ten x boxes, holding sensor
' input in mA or volts, and ten y boxes, holding the matching output values. The KeyPress handlers
' filter keys as they are typed and chain Enter from x1 through x10 and on to y1 through y10. The
' Leave handlers parse the finished text, truncate it to one decimal for some parameter sets, and
' check it against a range chosen by the sensor type in cbLOPCurrSelectn. Every handler finds the
' sending box by its position in the tbLOPCurrx or tbLOPCurry array, so those arrays must hold the
' boxes in table order. The rules follow frmMain.Parameter_set and the selected sensor text, and a
' value that passes its range check sets frmMain.f_save_changes.
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

#Region "Calib input coord"

    ''' <summary>
    ''' Shared KeyPress handler for all ten x boxes; it either moves focus on Enter or decides
    ''' whether the key reaches the box.
    ''' </summary>
    Private Sub tbLOPCurrx_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbLOPCurrx1.KeyPress, tbLOPCurrx2.KeyPress,
    tbLOPCurrx3.KeyPress, tbLOPCurrx4.KeyPress, tbLOPCurrx5.KeyPress, tbLOPCurrx6.KeyPress, tbLOPCurrx7.KeyPress,
    tbLOPCurrx8.KeyPress, tbLOPCurrx9.KeyPress, tbLOPCurrx10.KeyPress
        ' j stays 0 if the sender is not found in tbLOPCurrx, so Enter would then move focus to
        ' the second x box.
        Dim i As Integer, j As UShort
        If Asc(e.KeyChar) = 13S Then
            For i = 0 To tbLOPCurrx.GetUpperBound(0)
                If sender Is tbLOPCurrx(i) Then
                    j = i
                    Exit For
                End If
            Next
            ' Boxes 0 to 8 pass focus to the next x box, and the tenth hands it to the first y
            ' box, so Enter walks the whole table.
            If j < 9 Then
                tbLOPCurrx(j + 1).Focus()
            Else
                tbLOPCurry1.Focus()
            End If
            e.Handled = True
        Else
            ' Backspace and Ctrl+C pass through unfiltered.
            If Not ((Asc(e.KeyChar) = 8S) Or (Asc(e.KeyChar) = 3S)) Then
                ' Escape or space empties the box instead of typing into it.
                If Asc(e.KeyChar) = 27S Or Asc(e.KeyChar) = 32S Then
                    e.Handled = True
                    CType(sender, System.Windows.Forms.TextBox).Clear()
                Else
                    If Asc(e.KeyChar) = 45S Then
                        If e.KeyChar = "-"c Then
                            ' A minus is accepted only while the box is empty, so it can only be a
                            ' leading sign.
                            If TryCast(sender, System.Windows.Forms.TextBox).Text.Length > 0 Then
                                e.Handled = True
                            End If
                        End If
                    ElseIf Not ((Asc(e.KeyChar) = 8S) Or (Asc(e.KeyChar) = 127S)) Then
                        ' For these three parameter sets with a 0-5V sensor, either '.' or ',' may
                        ' serve as the decimal separator, but only one of them may appear in the
                        ' box.
                        If ((frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC421_R3")) _
                        And (cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("0-5V Sensor".ToLower)) Then

                            ' Setting KeyChar to ChrW(0) turns the refused key into a null
                            ' character, so nothing is inserted after the message.
                            If (Asc(e.KeyChar) < 48S Or Asc(e.KeyChar) > 57S) And (Asc(e.KeyChar) <> 46S) And (Asc(e.KeyChar) <> 44S) Then
                                System.Windows.Forms.MessageBox.Show("Please enter numeric value")
                                e.KeyChar = ChrW(0)
                            ElseIf (Asc(e.KeyChar) = 46S Or Asc(e.KeyChar) = 44S) _
                                AndAlso (TryCast(sender, System.Windows.Forms.TextBox).Text.IndexOf("."c) > -1 _
                                Or TryCast(sender, System.Windows.Forms.TextBox).Text.IndexOf(","c) > -1) Then
                                e.Handled = True
                            End If
                        Else
                            ' In every other case only digits and '.' are accepted, and a comma
                            ' brings up the message.
                            If (Asc(e.KeyChar) < 48S Or Asc(e.KeyChar) > 57S) And (Asc(e.KeyChar) <> 46S) Then
                                System.Windows.Forms.MessageBox.Show("Please enter numeric value")
                                e.KeyChar = ChrW(0)
                            ElseIf (frmMain.Parameter_set = "20" And cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("S3 Sensor".ToLower)) Or (frmMain.Parameter_set = "20" And cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower)) _
                            Or (frmMain.Parameter_set = "GC2X_R1" And cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("S3 Sensor".ToLower)) Or (frmMain.Parameter_set = "GC2X_R1" And cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower)) _
                            Or (frmMain.Parameter_set = "GC2X_R2" And cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("S3 Sensor".ToLower)) Or (frmMain.Parameter_set = "GC2X_R3" And cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("S3 Sensor".ToLower)) Or ((frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3") And cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("4-20mA Sensor".ToLower)) _
                            Or (frmMain.Parameter_set = "GC2111_R3" And cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower)) Or ((frmMain.Parameter_set = "GC2111_R4" Or frmMain.Parameter_set = "GC2112_R40") And cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower)) _
                             Or (frmMain.Parameter_set = "GC2X_R2" And cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower)) Or (frmMain.Parameter_set = "GC2X_R3" And cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower)) Or ((frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3") And cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower)) Then
                                ' For the parameter-set and sensor pairs listed above, any dot is
                                ' swallowed, so the box takes digits only.
                                If Asc(e.KeyChar) = 46S Then
                                    e.Handled = True
                                End If
                            ElseIf Asc(e.KeyChar) = 46S Then
                                ' Elsewhere a single dot is allowed and a second one is swallowed.
                                If TryCast(sender, System.Windows.Forms.TextBox).Text.IndexOf("."c) > -1 Then
                                    e.Handled = True
                                ElseIf Asc(e.KeyChar) = 46S Then
                                    If TryCast(sender, System.Windows.Forms.TextBox).Text.Length < 0 Then
                                        e.Handled = True
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like the x handler, except that a minus gets no special case: it fails the digit test
    ''' and is refused with the message.
    ''' </summary>
    Private Sub tbLOPCurry_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbLOPCurry1.KeyPress, tbLOPCurry2.KeyPress,
    tbLOPCurry3.KeyPress, tbLOPCurry4.KeyPress, tbLOPCurry5.KeyPress, tbLOPCurry6.KeyPress, tbLOPCurry7.KeyPress,
    tbLOPCurry8.KeyPress, tbLOPCurry9.KeyPress, tbLOPCurry10.KeyPress
        Dim i As Integer, j As UShort
        If Asc(e.KeyChar) = 13S Then
            For i = 0 To tbLOPCurry.GetUpperBound(0)
                If sender Is tbLOPCurry(i) Then
                    j = i
                    Exit For
                End If
            Next
            ' On the last y box Enter is only swallowed, and focus stays put.
            If j < 9 Then
                tbLOPCurry(j + 1).Focus()
            End If
            e.Handled = True
        Else
            If Asc(e.KeyChar) <> 8S Then
                If Asc(e.KeyChar) = 27S Or Asc(e.KeyChar) = 32S Then
                    e.Handled = True
                    CType(sender, System.Windows.Forms.TextBox).Clear()
                ElseIf Not ((Asc(e.KeyChar) = 8S) Or (Asc(e.KeyChar) = 127S)) Then
                    ' Here the choice of accepting a comma depends on the parameter set alone, not
                    ' on the selected sensor.
                    If (frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC421_R3") Then
                        If (Asc(e.KeyChar) < 48S Or Asc(e.KeyChar) > 57S) And (Asc(e.KeyChar) <> 46S) And (Asc(e.KeyChar) <> 44S) Then
                            System.Windows.Forms.MessageBox.Show("Please enter numeric value")
                            e.KeyChar = ChrW(0)
                        ElseIf (Asc(e.KeyChar) = 46S Or Asc(e.KeyChar) = 44S) _
                            AndAlso (TryCast(sender, System.Windows.Forms.TextBox).Text.IndexOf("."c) > -1 _
                            Or TryCast(sender, System.Windows.Forms.TextBox).Text.IndexOf(","c) > -1) Then
                            e.Handled = True
                        End If
                    Else
                        If (Asc(e.KeyChar) < 48S Or Asc(e.KeyChar) > 57S) And (Asc(e.KeyChar) <> 46S) Then
                            System.Windows.Forms.MessageBox.Show("Please enter numeric value")
                            e.KeyChar = ChrW(0)
                        ElseIf Asc(e.KeyChar) = 46S AndAlso
                            TryCast(sender, System.Windows.Forms.TextBox).Text.IndexOf("."c) > -1 Then
                            e.Handled = True
                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Parses the x box the user is leaving, normalises its text, and range-checks it against the
    ''' selected sensor type.
    ''' </summary>
    Private Sub tbLOPCurrx_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbLOPCurrx1.Leave, tbLOPCurrx2.Leave,
    tbLOPCurrx3.Leave, tbLOPCurrx4.Leave, tbLOPCurrx5.Leave, tbLOPCurrx6.Leave, tbLOPCurrx7.Leave,
    tbLOPCurrx8.Leave, tbLOPCurrx9.Leave, tbLOPCurrx10.Leave
        Dim i As Integer, j As UShort
        Dim value As Double
        Dim number As String
        For i = 0 To tbLOPCurrx.GetUpperBound(0)
            If sender Is tbLOPCurrx(i) Then
                j = i
                Exit For
            End If
        Next
        number = CType(sender, System.Windows.Forms.TextBox).Text
        ' A lone "." or "," is replaced by "0", and value keeps its default of 0.
        If (number.Contains(",") Or number.Contains(".")) And (number.Length = 1) Then
            tbLOPCurrx(j).Text = 0
        Else
            If number.Contains(",") Then
                ' Val reads only a dot, for example Val("12,5") gives 12. So text with a comma is
                ' parsed with the user's culture instead. Text that does not parse gives 0, as Val does.
                Double.TryParse(CType(sender, System.Windows.Forms.TextBox).Text, System.Globalization.NumberStyles.Float Or System.Globalization.NumberStyles.AllowThousands, frmMain.userCulture.NumberFormat, value)
            Else
                value = Val(CType(sender, System.Windows.Forms.TextBox).Text)
            End If
        End If
        ' Truncates toward zero to one decimal: 12.37 becomes 123.7, then 123, then 12.3.
        ' Math.Round then removes binary residue such as 12.299999.
        If (frmMain.Parameter_set = "GC1200_R6") Or (frmMain.Parameter_set = "GC1100_R6") Or (frmMain.Parameter_set = "GC500_R3") Or (frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC120_R2") Or (frmMain.Parameter_set = "SGC110_R2") Or (frmMain.Parameter_set = "SGC110_R3") Or (frmMain.Parameter_set = "SGC120_R3") Or (frmMain.Parameter_set = "SGC421_R3") Then
            value = Math.Round(((Math.Truncate(value * 10) / 10)), 1)
            tbLOPCurrx(j).Text = Convert.ToString(value)
            ' Convert.ToString writes with the current culture, so a comma the user typed is put
            ' back. With a comma-decimal user culture, "12,37" is written back as "12,3".
            If number.Contains(",") Then
                tbLOPCurrx(j).Text = tbLOPCurrx(j).Text.Replace(".", ",")
            End If
        Else
            ' For the other parameter sets, value is read again with Val and the box text is left
            ' as typed.
            value = Val(CType(sender, System.Windows.Forms.TextBox).Text)
        End If

        ' The four 4-20 mA sensor names share a 4-20 range. An empty box gives value 0 from Val
        ' and already fails that range.
        If cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("S3 Sensor".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("4-20mA Sensor".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 4-20mA Sensor".ToLower) Then
            If (value < 4) Or (value > 20) Or tbLOPCurrx(j).Text = String.Empty Then
                MsgBox("Value out of range." + vbCrLf + "Valid range : 4-20 mA.", vbExclamation)
                ' An out-of-range value is reset to 4 and focus is put back into the box.
                tbLOPCurrx(j).Text = 4
                tbLOPCurrx(j).Focus()
            Else
                ' Only a passing value marks the form as changed. If the sensor text matches none
                ' of the names, nothing is checked or flagged.
                frmMain.f_save_changes = True
            End If
        ElseIf cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("0-5V Sensor".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP (0-5V) Sensor".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 0-5V Sensor".ToLower) Then
            ' These three parameter sets use a 0.5-4.5 V window, and all other sets use 0-5 V.
            ' Because 0 lies inside 0-5, the String.Empty test is what rejects an empty box there.
            If frmMain.Parameter_set = "88" Or frmMain.Parameter_set = "GC711_R2" Or frmMain.Parameter_set = "GC611_R2" Then
                If (value < 0.5) Or (value > 4.5) Or tbLOPCurrx(j).Text = String.Empty Then
                    MsgBox("Value out of range." + vbCrLf + "Valid range : 0.5-4.5 Volt.", vbExclamation)
                    tbLOPCurrx(j).Text = 4
                    tbLOPCurrx(j).Focus()
                Else
                    frmMain.f_save_changes = True
                End If
            Else
                If (value < 0.0) Or (value > 5.0) Or tbLOPCurrx(j).Text = String.Empty Then
                    MsgBox("Value out of range." + vbCrLf + "Valid range : 0-5 Volt.", vbExclamation)
                    tbLOPCurrx(j).Text = 4
                    tbLOPCurrx(j).Focus()
                Else
                    frmMain.f_save_changes = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the x Leave handler, but checks the y values against output ranges, and resets
    ''' a failing box to 0 instead of 4.
    ''' </summary>
    Private Sub tbLOPCurry_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbLOPCurry1.Leave, tbLOPCurry2.Leave,
tbLOPCurry3.Leave, tbLOPCurry4.Leave, tbLOPCurry5.Leave, tbLOPCurry6.Leave, tbLOPCurry7.Leave,
tbLOPCurry8.Leave, tbLOPCurry9.Leave, tbLOPCurry10.Leave
        Dim i As Integer, j As UShort
        Dim value As Double
        Dim number As String
        For i = 0 To tbLOPCurry.GetUpperBound(0)
            If sender Is tbLOPCurry(i) Then
                j = i
                Exit For
            End If
        Next
        number = CType(sender, System.Windows.Forms.TextBox).Text
        ' A lone separator becomes "0", and value stays 0.
        If (number.Contains(",") Or number.Contains(".")) And (number.Length = 1) Then
            tbLOPCurry(j).Text = 0
        Else
            If number.Contains(",") Then
                ' Text with a comma is parsed with the user's culture through Double.Parse.
                value = Double.Parse(CType(sender, System.Windows.Forms.TextBox).Text, frmMain.userCulture.NumberFormat)
            Else
                value = Val(CType(sender, System.Windows.Forms.TextBox).Text)
            End If
        End If
        ' Same one-decimal truncation and comma restoration as for the x boxes: with a
        ' comma-decimal user culture, "5,67" ends as "5,6".
        If (frmMain.Parameter_set = "GC1200_R6") Or (frmMain.Parameter_set = "GC1100_R6") Or (frmMain.Parameter_set = "GC500_R3") Or (frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC120_R2") Or (frmMain.Parameter_set = "SGC110_R2") Or (frmMain.Parameter_set = "SGC110_R3") Or (frmMain.Parameter_set = "SGC120_R3") Or (frmMain.Parameter_set = "SGC421_R3") Then
            value = Math.Round(((Math.Truncate(value * 10) / 10)), 1)
            tbLOPCurry(j).Text = Convert.ToString(value)
            If number.Contains(",") Then
                tbLOPCurry(j).Text = tbLOPCurry(j).Text.Replace(".", ",")
            End If
        Else
            value = Val(CType(sender, System.Windows.Forms.TextBox).Text)
        End If

        ' Lube-oil-pressure sensors allow 0-10 bar. Only the upper bound is tested here; a typed
        ' minus is already refused by the y KeyPress handler.
        If cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 4-20mA Sensor".ToLower) Then
            If (value > 10.0) Or tbLOPCurry(j).Text = String.Empty Then
                MsgBox("Value out of range." + vbCrLf + "Valid range : 0 - 10 bar", vbExclamation)
                tbLOPCurry(j).Text = 0
                tbLOPCurry(j).Focus()
            Else
                frmMain.f_save_changes = True
            End If
        ElseIf cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("S3 Sensor".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("4-20mA Sensor".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("0-5V Sensor".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP (0-5V) Sensor".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 0-5V Sensor".ToLower) Then
            ' These parameter sets keep the 0-10 bar limit for the remaining sensor types. All
            ' others allow up to 1000 units, so for example 250 passes here but would fail the 10
            ' bar check.
            If (frmMain.Parameter_set = "88") Or (frmMain.Parameter_set = "GC711_R2") Or (frmMain.Parameter_set = "GC2111_R5") Or (frmMain.Parameter_set = "GC611_R2") Or (frmMain.Parameter_set = "GC1111_R2") Or (frmMain.Parameter_set = "GC1211_R7") Or (frmMain.Parameter_set = "GC1211_R8") Or (frmMain.Parameter_set = "GC2113_R1") Or (frmMain.Parameter_set = "GC2111_R6") Then
                If (value > 10.0) Or tbLOPCurry(j).Text = String.Empty Then
                    MsgBox("Value out of range." + vbCrLf + "Valid range : 0 - 10 bar", vbExclamation)
                    tbLOPCurry(j).Text = 0
                    tbLOPCurry(j).Focus()
                Else
                    frmMain.f_save_changes = True
                End If
            Else
                If (value > 1000.0) Or tbLOPCurry(j).Text = String.Empty Then
                    MsgBox("Value out of range." + vbCrLf + "Valid range : 0 - 1000 units", vbExclamation)
                    ' A value above 1000 or an empty box is reset to 0 and keeps the focus.
                    tbLOPCurry(j).Text = 0
                    tbLOPCurry(j).Focus()
                Else
                    frmMain.f_save_changes = True
                End If
            End If
        End If
    End Sub

#End Region

End Class
