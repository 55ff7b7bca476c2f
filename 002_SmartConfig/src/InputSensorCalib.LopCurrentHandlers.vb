' Validates and reacts to edits in the lube oil pressure calibration part of the form: ten x-axis
' text boxes (sensor output), ten y-axis text boxes (pressure or units), and the shutdown and
' warning threshold spinners with their enable boxes. One shared handler serves all x boxes and
' another serves all y boxes. Each finds the sender's position in the tbLOPCurrx or tbLOPCurry
' array, parses its text, and applies limits chosen by the sensor type in cbLOPCurrSelectn and by
' frmMain.Parameter_set. Accepted edits set frmMain.f_save_changes, while rejected ones refocus or
' reset the box. The two threshold handlers adjust each other so that shutdown stays below
' warning, and the text checks and threshold ordering only run once
' f_InputSensorCalib_init_complete is true.
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each edit ends in one of three ways: f_save_changes is set, focus returns to the box, or the
    ''' box is overwritten with a default after a message.
    ''' </summary>
    Private Sub tbLOPCurrx_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLOPCurrx10.TextChanged, tbLOPCurrx9.TextChanged, tbLOPCurrx8.TextChanged, tbLOPCurrx7.TextChanged, tbLOPCurrx6.TextChanged, tbLOPCurrx5.TextChanged, tbLOPCurrx4.TextChanged, tbLOPCurrx3.TextChanged, tbLOPCurrx2.TextChanged, tbLOPCurrx1.TextChanged
        If f_InputSensorCalib_init_complete Then
            ' The loop matches the sender by reference, and i_index stays 0 if no array element
            ' matches.
            Dim i_index As UInt16
            For i = 0 To tbLOPCurrx.GetUpperBound(0)
                If sender Is tbLOPCurrx(i) Then
                    i_index = i
                    Exit For
                End If
            Next i

            Dim Temp_Val As Double
            ' For these parameter sets the value is cut to one decimal before the range checks,
            ' for example "12.37" gives 123.7, truncated to 123, then 12.3. The box text itself is
            ' left as typed. Val reads only the leading numeric part and gives 0 when the text
            ' starts with no number.
            If (frmMain.Parameter_set = "GC1200_R6") Or (frmMain.Parameter_set = "GC1100_R6") Or (frmMain.Parameter_set = "GC500_R3") Or (frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC120_R2") Or (frmMain.Parameter_set = "SGC110_R2") Or (frmMain.Parameter_set = "SGC110_R3") Or (frmMain.Parameter_set = "SGC120_R3") Or (frmMain.Parameter_set = "SGC421_R3") Then
                Temp_Val = Val(CType(sender, System.Windows.Forms.TextBox).Text)
                Temp_Val = Math.Round(Math.Truncate(Temp_Val * 10) / 10, 1)
            Else
                Temp_Val = Val(CType(sender, System.Windows.Forms.TextBox).Text)
            End If

            ' Empty text skips every check and leaves f_save_changes untouched.
            If tbLOPCurrx(i_index).Text <> String.Empty Then
                ' Sensor names are compared case-insensitively by lowering both sides, and these
                ' current-type sensors share the 4 to 20 range.
                If cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("S3 Sensor".ToLower) Or _
                   cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("4-20mA Sensor".ToLower) Or _
                   cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower) Or _
                   cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 4-20mA Sensor".ToLower) Then
                    ' For these sets the allowed length grows once the value reaches 10, so
                    ' "12.50" fits in 5 characters while values below 10 are held to 4, as in
                    ' "4.50".
                    If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC1211_R7" Or _
                                                                 frmMain.Parameter_set = "GC1111_R2" Or _
                                                                 frmMain.Parameter_set = "GC1211_R8" Or _
                                                                 frmMain.Parameter_set = "GC2113_R1" Or _
                                                                 frmMain.Parameter_set = "GC2111_R6" Then
                        If Temp_Val >= 10 Then
                            tbLOPCurrx(i_index).MaxLength = 5
                        Else
                            tbLOPCurrx(i_index).MaxLength = 4
                        End If
                    End If
                    ' An out-of-range value such as 3.9 or 20.1 shows no message and is not reset.
                    ' Focus returns to the box and the save flag is not set.
                    If Temp_Val < 4 Or Temp_Val > 20 Or tbLOPCurrx(i_index).Text = String.Empty Then
                        tbLOPCurrx(i_index).Focus() : Exit Sub
                    End If
                    frmMain.f_save_changes = True
                ElseIf cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("0-5V Sensor".ToLower) Or _
                       cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP (0-5V) Sensor".ToLower) Or _
                       cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 0-5V Sensor".ToLower) Then
                    ' A leading dot gets "0" prepended, so ".5" becomes "0.5". Setting Text raises
                    ' TextChanged again, so the handler reruns on the new text, which no longer
                    ' starts with a dot. The outer call then continues with the Temp_Val it
                    ' already parsed.
                    If (frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC1211_R7" Or _
                                                                   frmMain.Parameter_set = "GC1111_R2" Or _
                                                                   frmMain.Parameter_set = "GC1211_R8" Or _
                                                                   frmMain.Parameter_set = "GC2113_R1" Or _
                                                                   frmMain.Parameter_set = "GC2111_R6") AndAlso tbLOPCurrx(i_index).Text.Trim.StartsWith(".") Then
                        tbLOPCurrx(i_index).Text = "0" & tbLOPCurrx(i_index).Text
                    End If
                    ' Voltage limits depend on the parameter set: 0.5 to 4.5 V for these three
                    ' sets and 0 to 5 V for all others.
                    If frmMain.Parameter_set = "88" Or frmMain.Parameter_set = "GC711_R2" _
                    Or frmMain.Parameter_set = "GC611_R2" Then
                        If Temp_Val < 0.5 Or Temp_Val > 4.5 Or tbLOPCurrx(i_index).Text = String.Empty Then
                            MsgBox("Value out of range." & vbCrLf & "Valid range : 0.5 - 4.5 Volt.", MsgBoxStyle.Exclamation)
                            ' The number is converted to the string "0.5". Because the assignment
                            ' raises TextChanged, the rerun sees an in-range value and sets
                            ' f_save_changes.
                            tbLOPCurrx(i_index).Text = 0.5
                            tbLOPCurrx(i_index).Focus() : Exit Sub
                        End If
                    Else
                        If Temp_Val < 0 Or Temp_Val > 5 Or tbLOPCurrx(i_index).Text = String.Empty Then
                            MsgBox("Value out of range." & vbCrLf & "Valid range : 0 - 5 Volt.", MsgBoxStyle.Exclamation)
                            ' Writing "0" reruns the handler the same way, and 0 passes the 0 to 5
                            ' check.
                            tbLOPCurrx(i_index).Text = 0
                            tbLOPCurrx(i_index).Focus() : Exit Sub
                        End If
                    End If
                    frmMain.f_save_changes = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same sender lookup and one-decimal truncation as the x handler, but the y limits
    ''' depend on sensor type and parameter set. Only an upper limit is tested, and a rejected value
    ''' is reset to 0, which reruns the handler and passes.
    ''' </summary>
    Private Sub tbLOPCurry_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbLOPCurry10.TextChanged, tbLOPCurry9.TextChanged, tbLOPCurry8.TextChanged, tbLOPCurry7.TextChanged, tbLOPCurry6.TextChanged, tbLOPCurry5.TextChanged, tbLOPCurry4.TextChanged, tbLOPCurry3.TextChanged, tbLOPCurry2.TextChanged, tbLOPCurry1.TextChanged
        If f_InputSensorCalib_init_complete Then
            Dim i_index As UInt16
            For i = 0 To tbLOPCurry.GetUpperBound(0)
                If sender Is tbLOPCurry(i) Then
                    i_index = i
                    Exit For
                End If
            Next i

            Dim Temp_Val As Double
            If (frmMain.Parameter_set = "GC1200_R6") Or (frmMain.Parameter_set = "GC1100_R6") Or (frmMain.Parameter_set = "GC500_R3") Or (frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC120_R2") Or (frmMain.Parameter_set = "SGC110_R2") Or (frmMain.Parameter_set = "SGC110_R3") Or (frmMain.Parameter_set = "SGC120_R3") Or (frmMain.Parameter_set = "SGC421_R3") Then
                Temp_Val = Val(CType(sender, System.Windows.Forms.TextBox).Text)
                Temp_Val = Math.Round(Math.Truncate(Temp_Val * 10) / 10, 1)
            Else
                Temp_Val = Val(CType(sender, System.Windows.Forms.TextBox).Text)
            End If

            If tbLOPCurry(i_index).Text <> String.Empty Then
                ' Here "S3 Sensor" and "4-20mA Sensor" fall into the second branch, even though
                ' the x handler groups them with the pressure sensors.
                If cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower) Or _
                   cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 4-20mA Sensor".ToLower) Then
                    If Temp_Val > 10 Or tbLOPCurry(i_index).Text = String.Empty Then
                        MsgBox("Value out of range." & vbCrLf & "Valid range : 0 - 10 bar", MsgBoxStyle.Exclamation)
                        tbLOPCurry(i_index).Text = 0
                        tbLOPCurry(i_index).Focus() : Exit Sub
                    End If
                    frmMain.f_save_changes = True
                ElseIf cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("S3 Sensor".ToLower) Or _
                       cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("4-20mA Sensor".ToLower) Or _
                       cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("0-5V Sensor".ToLower) Or _
                       cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP (0-5V) Sensor".ToLower) Or _
                       cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 0-5V Sensor".ToLower) Then
                    ' These sets allow up to 10 bar and all others allow up to 1000 units, so 1200
                    ' is rejected and reset to 0 while 800 is accepted.
                    If frmMain.Parameter_set = "88" Or frmMain.Parameter_set = "GC711_R2" Or _
                                                       frmMain.Parameter_set = "GC2111_R5" Or _
                                                       frmMain.Parameter_set = "GC611_R2" Or _
                                                       frmMain.Parameter_set = "GC1111_R2" Or _
                                                       frmMain.Parameter_set = "GC1211_R7" Or _
                                                       frmMain.Parameter_set = "GC1211_R8" Or _
                                                       frmMain.Parameter_set = "GC2113_R1" Or _
                                                       frmMain.Parameter_set = "GC2111_R6" Then
                        If Temp_Val > 10 Or tbLOPCurry(i_index).Text = String.Empty Then
                            MsgBox("Value out of range." & vbCrLf & "Valid range : 0 - 10 bar", MsgBoxStyle.Exclamation)
                            tbLOPCurry(i_index).Text = 0
                            tbLOPCurry(i_index).Focus() : Exit Sub
                        End If
                    Else
                        If Temp_Val > 1000 Or tbLOPCurry(i_index).Text = String.Empty Then
                            MsgBox("Value out of range." & vbCrLf & "Valid range : 0 - 1000 units", MsgBoxStyle.Exclamation)
                            tbLOPCurry(i_index).Text = 0
                            tbLOPCurry(i_index).Focus() : Exit Sub
                        End If
                    End If
                    frmMain.f_save_changes = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The spinner is enabled to match the box before InputSensorCalibSaveChanges is called. This
    ''' handler is not gated by f_InputSensorCalib_init_complete.
    ''' </summary>
    Private Sub chLOPCurShtEn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chLOPCurShtEn.CheckedChanged
        If chLOPCurShtEn.Checked Then
            udLOPCurShtThresh.Enabled = True
        Else
            udLOPCurShtThresh.Enabled = False
        End If
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub udLOPCurShtThresh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udLOPCurShtThresh.ValueChanged
        ' For these sets, and for SGC421_R3 with either listed sensor, the ordering is skipped and
        ' only InputSensorCalibSaveChanges runs. Otherwise warning is kept 0.2 above shutdown:
        ' raising shutdown to 1.5 while warning is 1.4 sets warning to 1.7. That assignment raises
        ' warning's ValueChanged, which finds 1.7 above 1.5 and leaves shutdown alone, so the
        ' handlers do not loop. No push happens while warning sits at its Maximum.
        If Not (((frmMain.Parameter_set = "20") Or (frmMain.Parameter_set = "GC2X_R1") Or (frmMain.Parameter_set = "GC2X_R2") Or (frmMain.Parameter_set = "GC2X_R3") Or (frmMain.Parameter_set = "GC2X_R4")) Or ((frmMain.Parameter_set = "SGC421_R3") And ((cbLOPCurrSelectn.SelectedItem = "4-20mA Sensor") Or (cbLOPCurrSelectn.SelectedItem = "0-5V Sensor")))) Then
            If f_InputSensorCalib_init_complete Then
                If udLOPCurShtThresh.Value >= udLOPCurWarnThresh.Value And udLOPCurWarnThresh.Value <> udLOPCurWarnThresh.Maximum Then
                    udLOPCurWarnThresh.Value = udLOPCurShtThresh.Value + 0.2
                End If
                frmMain.f_save_changes = True
            End If
        Else
            InputSensorCalibSaveChanges()
        End If
    End Sub

    Private Sub chLOPCurWarnEn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chLOPCurWarnEn.CheckedChanged
        If chLOPCurWarnEn.Checked Then
            udLOPCurWarnThresh.Enabled = True
        Else
            udLOPCurWarnThresh.Enabled = False
        End If
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub udLOPCurWarnThresh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udLOPCurWarnThresh.ValueChanged
        If Not (((frmMain.Parameter_set = "20") Or (frmMain.Parameter_set = "GC2X_R1") Or (frmMain.Parameter_set = "GC2X_R2") Or (frmMain.Parameter_set = "GC2X_R3") Or (frmMain.Parameter_set = "GC2X_R4")) Or ((frmMain.Parameter_set = "SGC421_R3") And ((cbLOPCurrSelectn.SelectedItem = "4-20mA Sensor") Or (cbLOPCurrSelectn.SelectedItem = "0-5V Sensor")))) Then
            If f_InputSensorCalib_init_complete Then
                ' This mirrors the shutdown handler: lowering warning to 1.0 while shutdown is 1.2
                ' sets shutdown to 0.8. That change re-enters the shutdown handler, which finds
                ' 0.8 below 1.0 and stops. No push happens while shutdown is 0.
                If udLOPCurWarnThresh.Value <= udLOPCurShtThresh.Value And udLOPCurShtThresh.Value <> 0 Then
                    udLOPCurShtThresh.Value = udLOPCurWarnThresh.Value - 0.2
                End If
                frmMain.f_save_changes = True
            End If
        Else
            InputSensorCalibSaveChanges()
        End If
    End Sub

    Private Sub chLOPCurCktAlarm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chLOPCurCktAlarm.CheckedChanged
        ' Any change to the alarm box goes straight to InputSensorCalibSaveChanges.
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub udLOPCurShtThresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udLOPCurShtThresh.Leave
        ' Controls(1) is the NumericUpDown's edit box. If the user leaves it blank, Minimum + 0.2
        ' is written back as text, so a Minimum of 0 gives "0.2".
        If udLOPCurShtThresh.Controls(1).Text = String.Empty Then
            udLOPCurShtThresh.Controls(1).Text = (udLOPCurShtThresh.Minimum) + 0.2
        End If
    End Sub

    Private Sub udLOPCurWarnThresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udLOPCurWarnThresh.Leave
        If udLOPCurWarnThresh.Controls(1).Text = String.Empty Then
            ' A blank warning box is refilled with Minimum + 2.
            udLOPCurWarnThresh.Controls(1).Text = (udLOPCurWarnThresh.Minimum) + 2
        End If
    End Sub

    Private Sub udS3LOPThreshold_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udS3LOPThreshold.Leave
        If udS3LOPThreshold.Controls(1).Text = String.Empty Then
            ' A blank S3 threshold box is refilled with Minimum + 1.2.
            udS3LOPThreshold.Controls(1).Text = (udS3LOPThreshold.Minimum) + 1.2
        End If
    End Sub

End Class
