' Handles key filtering, leave-time validation and live change tracking for the two parallel
' arrays of ten text boxes, tbS4x and tbS4y, that make up the S4 sensor calibration table. Each
' handler first finds the sender's index by scanning its array, then reads the text as a number,
' using frmMain.userCulture when the text holds a comma and Val otherwise. The allowed range
' depends on frmMain.Parameter_set and on the sensor type chosen in cbS4SensorSelection. On leave,
' out-of-range entries are reset and refocused, and valid x entries set frmMain.f_save_changes. X
' text changes are ignored until f_InputSensorCalib_init_complete is set, and after that each
' change calls InputSensorCalibSaveChanges.
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

#Region " subs - S4 X1-X10 Console"

    ''' <summary>
    ''' Enter moves focus to the next y box. Backspace passes through unchanged. Escape and space
    ''' empty the box, and Delete (127) is accepted without checks. Any other key must be a digit or
    ''' a decimal separator.
    ''' </summary>
    Private Sub tbS4y_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbS4y9.KeyPress, tbS4y8.KeyPress, tbS4y7.KeyPress, tbS4y6.KeyPress, tbS4y5.KeyPress, tbS4y4.KeyPress, tbS4y3.KeyPress, tbS4y2.KeyPress, tbS4y1.KeyPress, tbS4y10.KeyPress
        Dim Id As Integer
        Dim bb As UInt16

        If Asc(e.KeyChar) = 13 Then
            For Id = 0 To tbS4y.GetUpperBound(0)
                If sender Is tbS4y(Id) Then
                    bb = Id
                    Exit For
                End If
            Next Id

            ' The tenth box, index 9, has no successor, so Enter there only swallows the key. If
            ' the sender is not found, bb keeps its default 0 and focus goes to tbS4y(1).
            If bb < 9 Then tbS4y(bb + 1).Focus()
            e.Handled = True
        ElseIf Asc(e.KeyChar) = 8 Then
        ElseIf Asc(e.KeyChar) = 27 Or Asc(e.KeyChar) = 32 Then
            ' Marking the key handled keeps the space from being inserted before the box is
            ' cleared.
            e.Handled = True
            CType(sender, TextBox).Clear()
        ElseIf Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 127 Then
        Else
            ' For these parameter sets both '.' and ',' are accepted as the decimal separator. For
            ' all other sets only '.' is accepted.
            If (frmMain.Parameter_set = "GC1100_R6") Or (frmMain.Parameter_set = "GC1200_R6") Or (frmMain.Parameter_set = "GC2X_R4") _
            Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC120_R2") Or (frmMain.Parameter_set = "SGC110_R2") _
            Or (frmMain.Parameter_set = "SGC110_R3") Or (frmMain.Parameter_set = "SGC120_R3") Or (frmMain.Parameter_set = "SGC421_R3") Then

                If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) And Not (Asc(e.KeyChar) = 46) And Not (Asc(e.KeyChar) = 44) Then  '46 = '.' , 44 = ','
                    MessageBox.Show("Please enter numeric value")
                    ' The rejected character is replaced by Nothing (Chr(0)) after the message is
                    ' shown.
                    e.KeyChar = Nothing
                    Exit Sub
                Else
                    ' Only one separator of either kind is allowed per box. For example, with
                    ' "1.5" already typed, a following ',' is swallowed.
                    If ((e.KeyChar = "."c) Or (e.KeyChar = ","c)) AndAlso (TryCast(sender, TextBox).Text.IndexOf("."c) > -1 Or TryCast(sender, TextBox).Text.IndexOf(","c) > -1) Then

                        e.Handled = True    'Check if there is already one dot or comma in textbox.
                    End If
                End If

            Else
                ' Here a comma counts as non-numeric and triggers the message.
                If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) And Not (Asc(e.KeyChar) = 46) Then
                    MessageBox.Show("Please enter numeric value")
                    e.KeyChar = Nothing
                    Exit Sub
                Else
                    If (e.KeyChar = "."c) AndAlso TryCast(sender, TextBox).Text.IndexOf("."c) > -1 Then
                        e.Handled = True    'Check if there is already one dot in textbox.
                    End If
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs when focus leaves an x box. It parses, normalises and range-checks the value against
    ''' the selected sensor type.
    ''' </summary>
    Private Sub tbS4x_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbS4x9.Leave, tbS4x8.Leave, tbS4x7.Leave, tbS4x6.Leave, tbS4x5.Leave, tbS4x4.Leave, tbS4x3.Leave, tbS4x2.Leave, tbS4x1.Leave, tbS4x10.Leave
        Dim Id As Integer
        Dim bb As UInt16
        Dim testval As Double
        For Id = 0 To tbS4x.GetUpperBound(0)
            If sender Is tbS4x(Id) Then
                bb = Id
                Exit For
            End If
        Next Id

        Dim str As String = CType(sender, TextBox).Text
        ' A lone separator becomes "0", and testval keeps its default of 0.
        If (str.Contains(",") Or str.Contains(".")) And str.Length = 1 Then
            tbS4x(bb).Text = 0
        Else
            If str.Contains(",") Then
                ' Val would stop at the comma, so Val("4,5") gives 4. The culture parse is used
                ' instead to read the full value.
                testval = Double.Parse(CType(sender, TextBox).Text, frmMain.userCulture.NumberFormat)
            Else
                testval = Val(CType(sender, TextBox).Text)
            End If
        End If

        If (frmMain.Parameter_set = "GC1200_R6") Or (frmMain.Parameter_set = "GC1100_R6") Or (frmMain.Parameter_set = "GC500_R3") Or (frmMain.Parameter_set = "GC2X_R4") _
       Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC120_R2") Or (frmMain.Parameter_set = "SGC110_R2") _
       Or (frmMain.Parameter_set = "SGC110_R3") Or (frmMain.Parameter_set = "SGC120_R3") Or (frmMain.Parameter_set = "SGC421_R3") Then

            ' Truncation rather than rounding keeps one decimal toward zero: 4.57 becomes 45.7,
            ' then 45, then 4.5. The following Round only removes binary noise from the division.
            testval = Math.Truncate(testval * 10D) / 10D
            testval = Math.Round(testval, 1)
            tbS4x(bb).Text = Convert.ToString(testval)
        Else
            ' For the remaining parameter sets, testval is re-read with Val and the text is not
            ' rewritten. A comma value is therefore taken only up to the comma.
            testval = Val(CType(sender, TextBox).Text)
        End If

        If str.Contains(",") Then
            ' Convert.ToString follows the current culture, so a comma typed by the user is put
            ' back if the rewrite produced a dot.
            tbS4x(bb).Text = tbS4x(bb).Text.Replace(".", ",")
        End If


        ' Current-loop sensors accept 4–20 and voltage sensors accept 0–5. Both reset a bad entry
        ' to 4. Sensor types not named here get no check and leave f_save_changes untouched.
        If cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor".ToLower) Or cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("4-20mA Sensor".ToLower) _
            Or cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor (4-20 mA LOP)".ToLower) Or cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("LOP 4-20mA Sensor".ToLower) Then

            ' Empty text counts as out of range, so a cleared box is refilled rather than left
            ' blank.
            If testval < 4 Or testval > 20 Or tbS4x(bb).Text = String.Empty Then
                MsgBox("Value out of range." & vbNewLine & "Valid range : 4-20 mA.", MsgBoxStyle.Exclamation)
                tbS4x(bb).Text = 4
                tbS4x(bb).Focus()
            Else
                frmMain.f_save_changes = True
            End If

        ElseIf cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("0-5V Sensor".ToLower) Or cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("LOP (0-5V) Sensor".ToLower) Or cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("Fuel 0-5V Sensor".ToLower) Then
            If testval < 0 Or testval > 5 Or tbS4x(bb).Text = String.Empty Then
                MsgBox("Value out of range." & vbNewLine & "Valid range : 0-5 V.", MsgBoxStyle.Exclamation)
                tbS4x(bb).Text = 4
                tbS4x(bb).Focus()
            Else
                frmMain.f_save_changes = True
            End If
        ElseIf cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("Coolant Temp Sensor".ToLower) Then
            ' For Coolant Temp Sensor a bad value is reset to 4 with no message. A good value is
            ' shown with two decimals, so 2.3 becomes "2.30".
            If (testval < 0 Or testval > 5) Or tbS4x(bb).Text = String.Empty Then
                tbS4x(bb).Text = 4
                tbS4x(bb).Focus()
            Else
                tbS4x(bb).Text = testval.ToString("#,0.00")
                frmMain.f_save_changes = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs when focus leaves a y box. It uses the same parsing and one-decimal truncation as
    ''' tbS4x_Leave, but the range is chosen mainly by parameter set. Unlike the x handler, it never
    ''' sets f_save_changes.
    ''' </summary>
    Private Sub tbS4y_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbS4y9.Leave, tbS4y8.Leave, tbS4y7.Leave, tbS4y6.Leave, tbS4y5.Leave, tbS4y4.Leave, tbS4y3.Leave, tbS4y2.Leave, tbS4y1.Leave, tbS4y10.Leave
        Dim Id As Integer
        Dim bb As UInt16
        Dim testval As Double
        For Id = 0 To tbS4y.GetUpperBound(0)
            If sender Is tbS4y(Id) Then
                bb = Id
                Exit For
            End If
        Next Id

        Dim str As String = CType(sender, TextBox).Text
        If (str.Contains(",") Or str.Contains(".")) And str.Length = 1 Then
            tbS4y(bb).Text = 0
        Else
            If str.Contains(",") Then
                testval = Double.Parse(CType(sender, TextBox).Text, frmMain.userCulture.NumberFormat)
            Else
                testval = Val(CType(sender, TextBox).Text)
            End If
        End If

        If (frmMain.Parameter_set = "GC1200_R6") Or (frmMain.Parameter_set = "GC1100_R6") Or (frmMain.Parameter_set = "GC500_R3") Or (frmMain.Parameter_set = "GC2X_R4") _
        Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC120_R2") Or (frmMain.Parameter_set = "SGC110_R2") _
        Or (frmMain.Parameter_set = "SGC110_R3") Or (frmMain.Parameter_set = "SGC120_R3") Or (frmMain.Parameter_set = "SGC421_R3") Then

            testval = Math.Truncate(testval * 10D) / 10D
            testval = Math.Round(testval, 1)
            tbS4y(bb).Text = Convert.ToString(testval)
        Else
            testval = Val(CType(sender, TextBox).Text)
        End If

        If str.Contains(",") Then
            tbS4y(bb).Text = tbS4y(bb).Text.Replace(".", ",")
        End If

        ' Only the upper limit is tested, so a negative value passes. Exit Sub skips the
        ' sensor-specific checks below for these sets.
        If (frmMain.Parameter_set.Equals("GC1X_R1") Or frmMain.Parameter_set.Equals("GC1031_R1") Or frmMain.Parameter_set.Equals("GC1031_R2") Or frmMain.Parameter_set.Equals("GC701_R1") Or frmMain.Parameter_set = "GC500_R2" Or _
            frmMain.Parameter_set.Equals("GC700_R1") Or frmMain.Parameter_set = "GC1031_R3" Or frmMain.Parameter_set = "GC1031_R4" Or _
            frmMain.Parameter_set = "GC1031_R5" Or frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC1200_R6" Or _
            frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "GC500_R3" Or frmMain.Parameter_set = "GC1100_R6" Or _
            frmMain.Parameter_set = "GC1031_R7" Or frmMain.Parameter_set = "SGC120_R2" Or _
            frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3") Then
            If testval > 10 Or tbS4y(bb).Text = String.Empty Then
                MsgBox("Value out of range." & vbNewLine & "Valid range : 0 - 10 bar", MsgBoxStyle.Exclamation)
                tbS4y(bb).Text = 0
                tbS4y(bb).Focus()
            End If
            Exit Sub
        ElseIf (frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6") Then
            If testval > 100 Or tbS4y(bb).Text = String.Empty Then
                MsgBox("Value out of range." & vbNewLine & "Valid range : 0 - 100 %", MsgBoxStyle.Exclamation)
                tbS4y(bb).Text = 0
                tbS4y(bb).Focus()
            End If
            Exit Sub
        Else
            If cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("Coolant Temp Sensor".ToLower) Then
                ' A lone "-" must be rejected explicitly because Val("-") returns 0, which would
                ' otherwise pass the range test.
                If (testval < -50 Or testval > 250) Or tbS4y(bb).Text = String.Empty Or tbS4y(bb).Text = "-" Then
                    MsgBox("Value out of range." & vbNewLine & "Valid range : -50 to 250 °C.", MsgBoxStyle.Exclamation)
                    tbS4y(bb).Text = "0"
                    tbS4y(bb).Focus()
                Else
                    ' Convert.ToInt16 rounds half to even, so 12.5 shows as 12 and 13.5 as 14.
                    tbS4y(bb).Text = Convert.ToInt16(testval).ToString
                End If
                Exit Sub
            End If

            ' This is the fallback for every other parameter set and sensor type, again with only
            ' an upper limit.
            If testval > 1000 Or tbS4y(bb).Text = String.Empty Then
                MsgBox("Value out of range." & vbNewLine & "Valid range : 0 to 1000.", MsgBoxStyle.Exclamation)
                tbS4y(bb).Text = 0
                tbS4y(bb).Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The init flag keeps the handler from reacting while the form fills the boxes during loading.
    ''' </summary>
    Private Sub tbS4x_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbS4x9.TextChanged, tbS4x8.TextChanged, tbS4x7.TextChanged, tbS4x6.TextChanged, tbS4x5.TextChanged, tbS4x4.TextChanged, tbS4x3.TextChanged, tbS4x2.TextChanged, tbS4x1.TextChanged, tbS4x10.TextChanged
        If f_InputSensorCalib_init_complete Then
            Dim Id As Integer
            Dim bb As UInt16
            Dim testval As Double
            For Id = 0 To tbS4x.GetUpperBound(0)
                If sender Is tbS4x(Id) Then
                    bb = Id
                    Exit For
                End If
            Next Id
            ' testval is truncated to one decimal for the range test only. The box text itself is
            ' not rewritten while typing.
            If (frmMain.Parameter_set = "GC1200_R6") Or (frmMain.Parameter_set = "GC1100_R6") Or (frmMain.Parameter_set = "GC500_R3") Or (frmMain.Parameter_set = "GC2X_R4") _
            Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC120_R2") Or (frmMain.Parameter_set = "SGC110_R2") _
            Or (frmMain.Parameter_set = "SGC110_R3") Or (frmMain.Parameter_set = "SGC120_R3") Or (frmMain.Parameter_set = "SGC421_R3") Then

                testval = Val(CType(sender, TextBox).Text)
                testval = Math.Truncate(testval * 10D) / 10D
                testval = Math.Round(testval, 1)
            Else
                testval = Val(CType(sender, TextBox).Text)
            End If

            ' Empty text skips the checks, but InputSensorCalibSaveChanges is still called below.
            If tbS4x(bb).Text = String.Empty Then

            Else
                If cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor".ToLower) Or cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("4-20mA Sensor".ToLower) _
                    Or cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor (4-20 mA LOP)".ToLower) Or cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("LOP 4-20mA Sensor".ToLower) Then

                    ' While typing, an out-of-range value only keeps focus in the box. There is no
                    ' message and no reset; those happen on Leave.
                    If testval < 4 Or testval > 20 Or tbS4x(bb).Text = String.Empty Then
                        tbS4x(bb).Focus()
                    Else
                        frmMain.f_save_changes = True
                    End If

                ElseIf cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("0-5V Sensor".ToLower) Or cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("LOP (0-5V) Sensor".ToLower) Or cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("Fuel 0-5V Sensor".ToLower) Then

                    ' Coolant Temp Sensor has no branch here, so its values are checked only on
                    ' Leave.
                    If testval < 0 Or testval > 5 Or tbS4x(bb).Text = String.Empty Then
                        tbS4x(bb).Focus()
                    Else
                        frmMain.f_save_changes = True
                    End If
                End If
            End If
            ' This is called on every change after initialisation, whether or not the value passed
            ' the range test.
            InputSensorCalibSaveChanges()

        End If

    End Sub


#End Region

End Class
