' Handles user input for the fuel-level and S1 sensor sections of the sensor calibration form. The
' fuel handlers enable or disable each threshold box from its check box, refill a number box the
' user left empty, and keep the shutdown threshold at least 2 below the warning threshold. The S1
' handlers show the panels that match the chosen sensor type and filter keystrokes in the two
' arrays of ten calibration boxes, tbS1x and tbS1y. They also range-check those entries as they
' change or lose focus, with limits and decimal rules chosen by frmMain.Parameter_set and the
' sensor type. The check-box and threshold handlers raise frmMain.f_save_changes only once
' f_InputSensorCalib_init_complete is set, so values loaded during setup are not taken as edits;
' the calibration-box leave handlers raise it directly, and the rest call
' InputSensorCalibSaveChanges.
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handler's name says warning threshold, but it is wired to udFuelNotThresh. If the user
    ''' erased the typed text, the child control at index 1 is refilled with Minimum + 2, so the box
    ''' never loses focus blank; for a Minimum of 0 it shows 2.
    ''' </summary>
    Private Sub udFuelWarThresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFuelNotThresh.Leave
        If udFuelNotThresh.Controls.Item(1).Text = String.Empty Then
            udFuelNotThresh.Controls.Item(1).Text = udFuelNotThresh.Minimum + 2
        End If
    End Sub

    Private Sub udFuelCap_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        If udFuelCap.Controls.Item(1).Text = String.Empty Then
            udFuelCap.Controls.Item(1).Text = udFuelCap.Minimum + 2
        End If
    End Sub

    ''' <summary>
    ''' Same empty-text refill as the warning box, applied to the theft threshold.
    ''' </summary>
    Private Sub udFuelTheftTh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFuelTheftTh.Leave
        If udFuelTheftTh.Controls.Item(1).Text = String.Empty Then
            udFuelTheftTh.Controls.Item(1).Text = udFuelTheftTh.Minimum + 2
        End If
    End Sub

    ''' <summary>
    ''' The shutdown threshold box can be edited only while its enable box is ticked. The save flag
    ''' is skipped during initial loading, so ticking the box from stored settings does not count as
    ''' an unsaved change.
    ''' </summary>
    Private Sub chFuelShutdown_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFlsShutdownEnable.CheckedChanged
        If chFlsShutdownEnable.Checked Then
            udFuelShutThresh.Enabled = True
        Else
            udFuelShutThresh.Enabled = False
        End If
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the shutdown threshold below the warning threshold. For example, raising shutdown to
    ''' 20 while warning is 18 pushes warning to 22. The resulting ValueChanged on udFuelNotThresh
    ''' then finds 22 &gt; 20 and changes nothing further, so the two handlers do not bounce.
    ''' </summary>
    Private Sub udFuelShutThresh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFuelShutThresh.ValueChanged
        If f_InputSensorCalib_init_complete Then
            If udFuelShutThresh.Value >= udFuelNotThresh.Value Then
                udFuelNotThresh.Value = udFuelShutThresh.Value + 2
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Refills a blanked shutdown box with Minimum + 2, matching the other threshold boxes.
    ''' </summary>
    Private Sub udFuelShutThresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFuelShutThresh.Leave
        If udFuelShutThresh.Controls.Item(1).Text = String.Empty Then
            udFuelShutThresh.Controls.Item(1).Text = udFuelShutThresh.Minimum + 2
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the shutdown check box: enables the warning threshold box only when ticked, and
    ''' flags a change only after initialisation.
    ''' </summary>
    Private Sub chFuelWarning_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFlsWarningEnable.CheckedChanged
        If chFlsWarningEnable.Checked Then
            udFuelNotThresh.Enabled = True
        Else
            udFuelNotThresh.Enabled = False
        End If
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Counterpart of the shutdown rule. Lowering warning to 10 while shutdown is 12 drops shutdown
    ''' to 8. Shutdown's own ValueChanged then sees 8 &lt; 10 and leaves warning alone.
    ''' </summary>
    Private Sub udFuelNotThresh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFuelNotThresh.ValueChanged
        If f_InputSensorCalib_init_complete Then
            If udFuelNotThresh.Value <= udFuelShutThresh.Value Then
                udFuelShutThresh.Value = udFuelNotThresh.Value - 2
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udFuelCap_ValueChanged_1(ByVal sender As Object, ByVal e As System.EventArgs)
        If f_InputSensorCalib_init_complete Then

            frmMain.f_save_changes = True

        End If
    End Sub

    ''' <summary>
    ''' Theft threshold box follows the theft alarm check box, with the same init-gated change flag.
    ''' </summary>
    Private Sub chFuelAlarm_CheckedChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFuelTheftAlarm.CheckedChanged
        If chFuelTheftAlarm.Checked Then
            udFuelTheftTh.Enabled = True
        Else
            udFuelTheftTh.Enabled = False
        End If
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udFuelTheftTh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFuelTheftTh.ValueChanged
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Only marks a change; the check box enables no other control.
    ''' </summary>
    Private Sub chFuelCktOpenAlarm_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFuelCktOpenAlarm.CheckedChanged

        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Calls InputSensorCalibSaveChanges without testing f_InputSensorCalib_init_complete in this
    ''' handler.
    ''' </summary>
    Private Sub cbFuelAction_SelectedIndexChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFuelAction.SelectedIndexChanged
        InputSensorCalibSaveChanges()
    End Sub

    ''' <summary>
    ''' Unlike the threshold boxes, the capacity box is refilled with Minimum + 1 when left empty.
    ''' </summary>
    Private Sub udFuelCap_Leave_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFuelCap.Leave
        If udFuelCap.Controls.Item(1).Text = String.Empty Then
            udFuelCap.Controls.Item(1).Text = udFuelCap.Minimum + 1
        End If
    End Sub

    ''' <summary>
    ''' Refills with Minimum + 1 if blank, then calls InputSensorCalibSaveChanges on every leave,
    ''' whether or not the value changed.
    ''' </summary>
    Private Sub udFuelConsumptn_Leave_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFuelConsumptn.Leave
        If udFuelConsumptn.Controls.Item(1).Text = String.Empty Then
            udFuelConsumptn.Controls.Item(1).Text = udFuelConsumptn.Minimum + 1
        End If
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub cbFuelSenRef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFlsReference.SelectedIndexChanged
        InputSensorCalibSaveChanges()
    End Sub

    ''' <summary>
    ''' Picks panels by comparing the selected text case-insensitively against four fixed names.
    ''' Each branch first reloads the S1 table defaults, so switching sensor type discards earlier
    ''' calibration entries. flagS1SheltUsed is true only for the shelter sensor.
    ''' InputSensorCalibSaveChanges runs after any selection, including one that matches no branch.
    ''' </summary>
    Private Sub cbS1SensSelectn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbS1SensorSelection.SelectedIndexChanged
        If cbS1SensorSelection.SelectedItem.ToString().ToLower().Equals("Not used".ToLower()) Then
            LoadDefaultTableCellValuesForS1Table()
            pS1Ana.Visible = False
            pS1DiM.Visible = False
            pShelterTemperatureConfig.Visible = False
            cbDIMSource.SelectedIndex = 0
            pS1AuxiliarySensor.Visible = False
            flagS1SheltUsed = False
        ElseIf cbS1SensorSelection.SelectedItem.ToString().ToLower().Equals("Digital Input M".ToLower()) Then
            LoadDefaultTableCellValuesForS1Table()
            pS1DiM.Visible = True
            pS1Ana.Visible = False
            pShelterTemperatureConfig.Visible = False
            pS1AuxiliarySensor.Visible = False
            flagS1SheltUsed = False
        ElseIf cbS1SensorSelection.SelectedItem.ToString().ToLower().Equals("S1 Sensor".ToLower()) Then
            LoadDefaultTableCellValuesForS1Table()
            pS1DiM.Visible = False
            pS1Ana.Visible = True
            cbDIMSource.SelectedIndex = 0
            pShelterTemperatureConfig.Visible = False
            lbltbS1yUnit.Text = "Value"
            ' The auxiliary sensor panel is shown, and its two thresholds limited to 0–1000, only
            ' for the listed parameter sets. For any other set this branch leaves the panel's
            ' visibility unchanged.
            If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                pS1AuxiliarySensor.Visible = True
                pS1AuxiliarySensor.BringToFront()
                udS1AuxShutdownThreshold.Minimum = 0
                udS1AuxShutdownThreshold.Maximum = 1000
                udS1AuxWarningThreshold.Minimum = 0
                udS1AuxWarningThreshold.Maximum = 1000
            End If
            flagS1SheltUsed = False
        ElseIf cbS1SensorSelection.SelectedItem.ToString().ToLower().Equals("Shelter Temperature Sensor".ToLower()) Then
            LoadDefaultTableCellValuesForS1Table()
            pS1DiM.Visible = False
            pS1Ana.Visible = True
            cbDIMSource.SelectedIndex = 0
            pShelterTemperatureConfig.Visible = True
            pShelterTemperatureConfig.BringToFront()
            pS1AuxiliarySensor.Visible = False
            lbltbS1yUnit.Text = "Temperature (°C)"
            flagS1SheltUsed = True
        End If
        InputSensorCalibSaveChanges()

    End Sub

    ''' <summary>
    ''' Enter moves focus along the ten x boxes and from the last one (index 9) to tbS1y1. The loop
    ''' finds the sender's index in tbS1x; if no match is found, x stays 0.
    ''' </summary>
    Private Sub tbS1x_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbS1x1.KeyPress, tbS1x2.KeyPress, tbS1x3.KeyPress, tbS1x4.KeyPress, tbS1x5.KeyPress, tbS1x6.KeyPress, tbS1x7.KeyPress, tbS1x8.KeyPress, tbS1x9.KeyPress, tbS1x10.KeyPress
        Dim x As UInt16
        Dim i As Integer
        If Asc(e.KeyChar) = 13 Then
            For i = 0 To tbS1x.GetUpperBound(0)
                If sender Is tbS1x(i) Then
                    x = i
                    Exit For
                End If
            Next
            If (x < 9) Then
                tbS1x(x + 1).Focus()
            Else
                tbS1y1.Focus()
            End If
            e.Handled = True
            Return
        End If

        ' Backspace and Ctrl+C pass untouched. Escape or space clears the whole box instead of
        ' typing.
        If Not ((Asc(e.KeyChar) = 8) Or (Asc(e.KeyChar) = 3)) Then
            If Asc(e.KeyChar) = 27 Or Asc(e.KeyChar) = 32 Then
                e.Handled = True
                CType(sender, TextBox).Clear()
                Return
            End If
            If Not ((Asc(e.KeyChar) = 8) Or (Asc(e.KeyChar) = 127)) Then
                ' Anything other than the digits 0–9 (and Delete) is shown a message and replaced
                ' by ChrW(0). The x values therefore take whole numbers only.
                If (Asc(e.KeyChar) < &H30) Or (Asc(e.KeyChar) > &H39) Then
                    MessageBox.Show("Please enter numeric value")
                    e.KeyChar = ChrW(0)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter moves to the next y box. On the last box it only swallows the key, so focus stays put.
    ''' </summary>
    Private Sub tbS1y_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbS1y1.KeyPress, tbS1y2.KeyPress, tbS1y3.KeyPress, tbS1y4.KeyPress, tbS1y5.KeyPress, tbS1y6.KeyPress, tbS1y7.KeyPress, tbS1y8.KeyPress, tbS1y9.KeyPress, tbS1y10.KeyPress
        Dim x As UInt16
        Dim i As Integer
        If Asc(e.KeyChar) = 13 Then
            For i = 0 To tbS1y.GetUpperBound(0)
                If sender Is tbS1y(i) Then
                    x = i
                    Exit For
                End If
            Next
            If (x < 9) Then
                tbS1y(x + 1).Focus()
            End If

            e.Handled = True
            Return

        End If
        ' Unlike the x handler, only Backspace is exempt here; Escape or space still clears the
        ' box.
        If Not (Asc(e.KeyChar) = 8) Then
            If Asc(e.KeyChar) = 27 Or Asc(e.KeyChar) = 32 Then
                e.Handled = True
                CType(sender, TextBox).Clear()
                Return
            End If
            If Not ((Asc(e.KeyChar) = 8) Or (Asc(e.KeyChar) = 127)) Then
                ' A minus sign gets past every check below, but it is accepted only as the first
                ' character.
                If (Asc(e.KeyChar) = 45) Then 'Check if negative, if so
                    ' The test is on the whole text length, not the caret position. A '-' is
                    ' refused once anything is typed, even if the caret is at the start.
                    If e.KeyChar = "-"c AndAlso TryCast(sender, TextBox).Text.Length > 0 Then
                        e.Handled = True
                        Return
                    End If
                ElseIf ((frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3") And cbS1SensorSelection.SelectedItem.ToString().ToLower().Equals("S1 Sensor".ToLower())) Then
                    If (Asc(e.KeyChar) < &H30 Or Asc(e.KeyChar) > &H39) And Not (Asc(e.KeyChar) = 46) And Not (Asc(e.KeyChar) = 44) Then
                        MessageBox.Show("Please enter numeric value")
                        e.KeyChar = ChrW(0)
                        Return
                    End If
                    If (e.KeyChar = "."c Or e.KeyChar = ","c) AndAlso ((TryCast(sender, TextBox).Text.IndexOf("."c) > -1) Or _
                            (TryCast(sender, TextBox).Text.IndexOf(","c) > -1)) Then   'Check for decimal condition, if so
                        e.Handled = True
                        Return
                    End If
                Else
                    ' Other cases accept digits and '.', but never ','.
                    If (Asc(e.KeyChar) < &H30 Or Asc(e.KeyChar) > &H39) And Not (Asc(e.KeyChar) = 46) Then
                        MessageBox.Show("Please enter numeric value")
                        e.KeyChar = ChrW(0)
                        Return
                    End If
                    ' And binds tighter than Or here. The eight sets from "23" to "GC2111_R6"
                    ' reject '.' for every sensor type. The GC2X, SGC421 and "20" sets reject it
                    ' only when the shelter sensor is chosen, so those y values stay whole
                    ' numbers.
                    If frmMain.Parameter_set = "23" Or frmMain.Parameter_set = "GC2111_R2" Or frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "GC2111_R6" Or _
                        (frmMain.Parameter_set = "GC2X_R1") And cbS1SensorSelection.SelectedItem.ToString().ToLower().Equals("Shelter Temperature Sensor".ToLower()) Or _
                         (frmMain.Parameter_set = "GC2X_R2") And cbS1SensorSelection.SelectedItem.ToString().ToLower().Equals("Shelter Temperature Sensor".ToLower()) Or _
                         (frmMain.Parameter_set = "GC2X_R3") And cbS1SensorSelection.SelectedItem.ToString().ToLower().Equals("Shelter Temperature Sensor".ToLower()) Or _
                         (frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3") And cbS1SensorSelection.SelectedItem.ToString().ToLower().Equals("Shelter Temperature Sensor".ToLower()) Or _
                          frmMain.Parameter_set = "20" And cbS1SensorSelection.SelectedItem.ToString().ToLower().Equals("Shelter Temperature Sensor".ToLower()) Then 'Check for decimal condition, if so
                        If e.KeyChar = "."c Then
                            e.Handled = True
                            Return
                        End If

                    Else
                        If e.KeyChar = "."c AndAlso (TryCast(sender, TextBox).Text.IndexOf("."c) > -1) Then
                            ' Only if the new character is a decimal point, and 
                            ' the text does not already contain a decimal point.
                            e.Handled = True
                            Return
                        End If

                        If e.KeyChar = "."c AndAlso (TryCast(sender, TextBox).Text.Length = 0) Then
                            ' Prevent the first character as a decimal point.
                            e.Handled = True
                        End If

                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up the sender's index, then converts its text with Val, which reads the leading
    ''' numeric part: "12a" gives 12 and "" gives 0. Because "" also gives 0, a blank box is caught
    ''' separately by the Text test. An out-of-range or blank entry is reset to 0 and focus is
    ''' pulled back to the box.
    ''' </summary>
    Private Sub tbS1x_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbS1x1.Leave, tbS1x2.Leave, tbS1x3.Leave, tbS1x4.Leave, tbS1x5.Leave, tbS1x6.Leave, tbS1x7.Leave, tbS1x8.Leave, tbS1x9.Leave, tbS1x10.Leave
        Dim i As Integer
        Dim x As UInt16

        For i = 0 To tbS1x.GetUpperBound(0)
            If sender Is tbS1x(i) Then
                x = i
                Exit For
            End If
        Next
        Dim value As UInt16
        value = Val(CType(sender, TextBox).Text)

        ' These three sets limit resistance to 0–1000 ohm; all others allow 0–5000. For example,
        ' 1200 is accepted on a 5000 set but rejected on GC2111_R5.
        If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
            If value < 0 Or value > 1000 Or tbS1x(x).Text = String.Empty Then
                MsgBox("Value out of range." & vbNewLine & "Valid range : 0 - 1000 ohm", MsgBoxStyle.Exclamation)
                tbS1x(x).Text = 0
                tbS1x(x).Focus()
            Else
                frmMain.f_save_changes = True
            End If
        Else
            If value < 0 Or value > 5000 Or tbS1x(x).Text = String.Empty Then
                MsgBox("Value out of range." & vbNewLine & "Valid range : 0 - 5000 ohm", MsgBoxStyle.Exclamation)
                tbS1x(x).Text = 0
                tbS1x(x).Focus()
            Else
                frmMain.f_save_changes = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' A lone ',' or '.' is replaced with "0". Text containing a comma is parsed with
    ''' frmMain.userCulture's number format; other text goes through Val, which only knows '.' as a
    ''' decimal point.
    ''' </summary>
    Private Sub tbS1y_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbS1y1.Leave, tbS1y2.Leave, tbS1y3.Leave, tbS1y4.Leave, tbS1y5.Leave, tbS1y6.Leave, tbS1y7.Leave, tbS1y8.Leave, tbS1y9.Leave, tbS1y10.Leave
        Dim value As Double
        Dim i As Integer
        Dim x As UInt16
        Dim stemp As String
        For i = 0 To tbS1y.GetUpperBound(0)
            If sender Is tbS1y(i) Then
                x = i
                Exit For
            End If
        Next
        stemp = CType(sender, TextBox).Text

        If (stemp.Contains(",") Or stemp.Contains(".")) And stemp.Length = 1 Then
            tbS1y(x).Text = 0
        Else
            If stemp.Contains(",") Then
                value = Double.Parse(CType(sender, TextBox).Text, frmMain.userCulture.NumberFormat)
            Else
                value = Val(CType(sender, TextBox).Text)
            End If
        End If

        ' For these sets the value is cut, not rounded, to one decimal: 12.37 becomes
        ' Truncate(123.7)/10 = 12.3, and -3.47 becomes -3.4. The box is rewritten with that value,
        ' and a '.' is turned back into ',' if the user typed a comma.
        If (frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC500_R3" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3") Then
            value = Math.Round((Math.Truncate(value * 10) / 10), 1)
            tbS1y(x).Text = Convert.ToString(value)
            If stemp.Contains(",") Then
                tbS1y(x).Text = tbS1y(x).Text.Replace(".", ",")
            End If
        Else
            ' Other sets re-read the text with Val, which stops at a comma, so "12,5" is checked
            ' as 12.
            value = Val(CType(sender, TextBox).Text)
        End If

        ' S1 Sensor entries must lie in 0–1000. Failures reset the box to 0 and keep focus there.
        If cbS1SensorSelection.SelectedItem.ToString().ToLower().Equals("S1 Sensor".ToLower()) Then
            ' S1 Sensor values are checked against the range 0 to 1000.
            If value < 0 Or value > 1000 Or tbS1y(x).Text = String.Empty Then
                MsgBox("Value out of range." & vbNewLine & "Valid range : 0 - 1000", MsgBoxStyle.Exclamation)
                tbS1y(x).Text = 0
                tbS1y(x).Focus()
            Else
                frmMain.f_save_changes = True
            End If

        ElseIf cbS1SensorSelection.SelectedItem.ToString().ToLower().Equals("Shelter Temperature Sensor".ToLower()) Then

            ' For these eight sets the shelter temperature must lie between -5 and 300 °C. A blank
            ' box or a lone "-" also fails and is reset to 25.
            If (frmMain.Parameter_set = "23" Or frmMain.Parameter_set = "GC2111_R2" Or frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "GC2111_R6") Then

                If value < -5 Or value > 300 Or tbS1y(x).Text = String.Empty Or tbS1y(x).Text = "-" Then
                    MsgBox("Value out of range." & vbNewLine & "Valid range : -5 to 300 °C", MsgBoxStyle.Exclamation)
                    tbS1y(x).Text = 25
                    tbS1y(x).Focus()
                Else
                    frmMain.f_save_changes = True
                End If
            Else
                ' Remaining sets allow -25 to 300 °C and reset failures to 0. Not used and Digital
                ' Input M fall through every branch, so there is no check and no change flag.
                If value < -25 Or value > 300 Or tbS1y(x).Text = String.Empty Then
                    MsgBox("Value out of range." & vbNewLine & "Valid range : -25 to 300 °C", MsgBoxStyle.Exclamation)
                    tbS1y(x).Text = 0
                    tbS1y(x).Focus()
                Else
                    frmMain.f_save_changes = True
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs the same ohm range check as the leave handler on every edit once initialisation is
    ''' done, then calls InputSensorCalibSaveChanges. Blank text is skipped here, so clearing a box
    ''' is only reported on leave.
    ''' </summary>
    Private Sub tbS1x_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbS1x1.TextChanged, tbS1x2.TextChanged, tbS1x3.TextChanged, tbS1x4.TextChanged, tbS1x5.TextChanged, tbS1x6.TextChanged, tbS1x7.TextChanged, tbS1x8.TextChanged, tbS1x9.TextChanged, tbS1x10.TextChanged
        Dim i As Integer
        Dim x As UInt16
        If f_InputSensorCalib_init_complete Then

            For i = 0 To tbS1x.GetUpperBound(0)
                If sender Is tbS1x(i) Then
                    x = i
                    Exit For
                End If
            Next
            Dim value As UInt16
            value = Val(CType(sender, TextBox).Text)
            If tbS1x(x).Text <> String.Empty Then
                If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
                    If value < 0 Or value > 1000 Or tbS1x(x).Text = String.Empty Then
                        MsgBox("Value out of range." & vbNewLine & "Valid range : 0 to 1000 ohm", MsgBoxStyle.Exclamation)
                        ' Setting "0" raises TextChanged again. "0" is in range, so the message
                        ' appears once; typing "5001" on a 5000-ohm set shows it at the last digit
                        ' and leaves "0".
                        tbS1x(x).Text = 0
                        tbS1x(x).Focus()
                    End If
                Else
                    If value < 0 Or value > 5000 Or tbS1x(x).Text = String.Empty Then
                        MsgBox("Value out of range." & vbNewLine & "Valid range : 0 to 5000 ohm", MsgBoxStyle.Exclamation)
                        tbS1x(x).Text = 0
                        tbS1x(x).Focus()
                    End If
                End If
            End If
            InputSensorCalibSaveChanges()
        End If
    End Sub

End Class
