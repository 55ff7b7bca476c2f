' Handles the engine temperature and shelter temperature calibration sections of the input sensor
' calibration form, plus the engine temperature warning, shutdown and alarm controls. Each
' calibration has two parallel arrays of ten text boxes (x and y), which are validated as they are
' edited, saved as a named two-row DataTable in frmMain.dsET or frmMain.dsShlt and written to XML.
' Picking a saved name in the combo box loads those rows back into the boxes. Several handlers do
' nothing until f_InputSensorCalib_init_complete is set, so values loaded while the form is being
' set up are not checked or marked as changes. Edits are recorded through frmMain.f_save_changes
' or InputSensorCalibSaveChanges.
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks an engine temperature y box on every keystroke, against a range chosen by
    ''' frmMain.Parameter_set. Because partial input is checked, typing "30" under "GC1203_R3" fails
    ''' at the "3" (below 25) and resets the box before the "0" is typed. Under "GC1031_R2", typing
    ''' "250" passes at "2" and "25", then fails at "250" (above 200) and resets the box to 20.
    ''' </summary>
    Private Sub ETy_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbETy10.TextChanged, tbETy9.TextChanged, tbETy8.TextChanged, tbETy7.TextChanged, tbETy6.TextChanged, tbETy5.TextChanged, tbETy4.TextChanged, tbETy3.TextChanged, tbETy2.TextChanged, tbETy1.TextChanged
        If f_InputSensorCalib_init_complete Then
            Dim i As UInt16
            ' Finds the sender's position in tbETy by reference, so one handler can reset and
            ' refocus the right box.
            For j As Integer = 0 To tbETy.GetUpperBound(0)
                If sender Is tbETy(j) Then
                    i = CUShort(j)
                    Exit For
                End If
            Next
            Dim temp As Double
            ' Val reads the leading numeric part of the text: "12abc" gives 12 and "-" gives 0.
            temp = Val(CType(sender, TextBox).Text)
            ' An empty box is skipped, so the user may clear a box before typing a new value.
            If tbETy(i).Text <> String.Empty Then
                ' These parameter sets allow -5 to 300 °C and reset a bad value to 25.
                If frmMain.Parameter_set = "21" Or frmMain.Parameter_set = "23" Or
                    frmMain.Parameter_set = "GC2111_R2" Or frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or
                    frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2112_R40" Or
                    frmMain.Parameter_set = "GC2111_R6" Then
                    If CType(sender, TextBox).TextLength > 0 AndAlso (temp < (-5) Or temp > 300) Then
                        MsgBox("Value out of range." + vbNewLine + "Valid range : -5 to 300 °C.", MsgBoxStyle.Exclamation)
                        ' The integer is converted to the string "25". Setting Text raises this
                        ' handler again, but 25 is in range, so no second message appears.
                        tbETy(i).Text = 25
                        tbETy(i).Focus()
                    End If
                ElseIf frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC2X_R3" Or
                    frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC600_R1" Or
                    frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Or frmMain.Parameter_set = "SGC120_R2" Or
                    frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Then
                    If CType(sender, TextBox).TextLength > 0 AndAlso (temp < (-25) Or temp > 300) Then
                        MsgBox("Value out of range." + vbNewLine + "Valid range : -25 to 300 °C.", MsgBoxStyle.Exclamation)
                        tbETy(i).Text = 25
                        tbETy(i).Focus()
                    End If
                ElseIf frmMain.Parameter_set = "GC1031_R2" Or frmMain.Parameter_set = "GC1031_R3" Or frmMain.Parameter_set = "GC1031_R4" Or
                    frmMain.Parameter_set = "GC1031_R5" Or frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC1031_R7" Then
                    If CType(sender, TextBox).TextLength > 0 AndAlso (temp < (-20) Or temp > 200) Then
                        MsgBox("Value out of range." + vbNewLine + "Valid range : -20 to 200 °C.", MsgBoxStyle.Exclamation)
                        tbETy(i).Text = 20
                        tbETy(i).Focus()
                    End If
                ElseIf frmMain.Parameter_set = "GC1213_R1" Or frmMain.Parameter_set = "GC1211_R6" Or frmMain.Parameter_set = "GC1111_R1" Or
                    frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC1211_R8" Then
                    If CType(sender, TextBox).TextLength > 0 AndAlso (temp < 10 Or temp > 250) Then
                        MsgBox("Value out of range." + vbNewLine + "Valid range : 10 to 250 °C.", MsgBoxStyle.Exclamation)
                        tbETy(i).Text = 20
                        tbETy(i).Focus()
                    End If
                ElseIf frmMain.Parameter_set = "GC1203_R3" Or frmMain.Parameter_set = "GC1204_R1" Then
                    If CType(sender, TextBox).TextLength > 0 AndAlso (temp < 25 Or temp > 300) Then
                        MsgBox("Value out of range." + vbNewLine + "Valid range : 25 to 300 °C.", MsgBoxStyle.Exclamation)
                        tbETy(i).Text = 25
                        tbETy(i).Focus()
                    End If
                Else
                    If CType(sender, TextBox).TextLength > 0 AndAlso (temp < 0 Or temp > 300) Then
                        MsgBox("Value out of range." + vbNewLine + "Valid range : 0 to 300 °C.", MsgBoxStyle.Exclamation)
                        tbETy(i).Text = 25
                        tbETy(i).Focus()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asks for a name and resolves clashes with existing tables. It then stores the x boxes as row
    ''' 0 and the y boxes as row 1, writes the whole data set to disk and selects the new entry. Any
    ''' exception in these steps shows one generic message.
    ''' </summary>
    Private Sub btETSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btETSave.Click
        Try
            Dim cal_name As String
            Dim i As Integer
            Dim dt As DataTable
            cal_name = InputBox("Please enter name for new calibration.", MsgBoxStyle.Exclamation)
            ' InputBox returns an empty string on Cancel, so nothing is saved then.
            If Not String.IsNullOrEmpty(cal_name) Then
                While i < frmMain.dsET.Tables.Count
                    If frmMain.dsET.Tables(i).TableName.Equals(cal_name) Then
                        Select Case MsgBox("File already exists. Would you like to replace this?", MsgBoxStyle.YesNo)
                            Case MsgBoxResult.Yes
                                ' Replacing removes both the table and its combo entry, so the
                                ' re-added name is not listed twice.
                                frmMain.dsET.Tables.Remove(cal_name)
                                cbETSensors.Items.Remove(cal_name)
                                Exit While
                            Case MsgBoxResult.No
                                cal_name = InputBox("Please enter name for new calibration.", MsgBoxStyle.Information)
                                If String.IsNullOrEmpty(cal_name) Then Exit Sub
                                ' Setting -1 makes the increment below restart the scan at table
                                ' 0, because the newly typed name may match any table.
                                i = -1
                        End Select
                    End If
                    i = i + 1
                End While
                ' Clone copies only the template's columns, not its rows. Each Rows.Add call below
                ' supplies ten values in box order.
                dt = sensor_table_template.Clone
                dt.TableName = cal_name
                dt.Rows.Add(tbETx1.Text, tbETx2.Text, tbETx3.Text, tbETx4.Text, tbETx5.Text, tbETx6.Text, tbETx7.Text, tbETx8.Text, tbETx9.Text, tbETx10.Text)
                dt.Rows.Add(tbETy1.Text, tbETy2.Text, tbETy3.Text, tbETy4.Text, tbETy5.Text, tbETy6.Text, tbETy7.Text, tbETy8.Text, tbETy9.Text, tbETy10.Text)
                frmMain.dsET.Tables.Add(dt)
                ' Every table in dsET is written to "et_calib.cfs" in the current working
                ' directory.
                frmMain.dsET.WriteXml("ET_calib.cfs".ToLower)
                cbETSensors.Items.Add(cal_name)
                ' Setting SelectedItem raises cbETSensors_SelectedIndexChanged, which reloads the
                ' boxes from the table just added.
                cbETSensors.SelectedItem = cal_name
            End If
        Catch ex As Exception
            MsgBox("Cannot access sensor calibation file.", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Copies row 0 of the selected table into tbETx and row 1 into tbETy, for indices 0 to 9. The
    ''' selected name must match a table in dsET. Writing to tbETy raises ETy_TextChanged, so loaded
    ''' values are range-checked once init is complete.
    ''' </summary>
    Private Sub cbETSensors_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbETSensors.SelectedIndexChanged
        Dim i As Integer
        For i = 0 To 9
            tbETx(i).Text = frmMain.dsET.Tables.Item(cbETSensors.SelectedItem.ToString).Rows(0).Item(i).ToString
            tbETy(i).Text = frmMain.dsET.Tables.Item(cbETSensors.SelectedItem.ToString).Rows(1).Item(i).ToString
        Next
        frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' The shutdown threshold can be edited only while shutdown is enabled.
    ''' InputSensorCalibSaveChanges is called on every toggle, without the init guard that the
    ''' spinner handlers use.
    ''' </summary>
    Private Sub chHwtShtEn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEngineTempShutdownEnable.CheckedChanged
        If chEngineTempShutdownEnable.Checked = True Then
            udEngineTempShutdownThreshold.Enabled = True
        Else
            udEngineTempShutdownThreshold.Enabled = False
        End If
        InputSensorCalibSaveChanges()
    End Sub

    ''' <summary>
    ''' Keeps the warning threshold 2 below the shutdown threshold. With warning at 90, lowering
    ''' shutdown to 90 sets warning to 88. The warning handler then sees 88 &lt; 90 and leaves
    ''' shutdown alone, so the pair does not bounce.
    ''' </summary>
    Private Sub udHwtShtThresh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEngineTempShutdownThreshold.ValueChanged
        If f_InputSensorCalib_init_complete Then
            If udEngineTempShutdownThreshold.Value <= udEngineTempWarningThreshold.Value Then
                udEngineTempWarningThreshold.Value = udEngineTempShutdownThreshold.Value - 2
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udHwtShtThresh_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEngineTempShutdownThreshold.Leave
        ' Controls(1) is the spinner's text part. If the user cleared it, it is refilled with
        ' warning + 2, the same gap the ValueChanged handlers keep.
        If udEngineTempShutdownThreshold.Controls(1).Text = String.Empty Then
            udEngineTempShutdownThreshold.Controls(1).Text = udEngineTempWarningThreshold.Value + 2
        End If
    End Sub

    ''' <summary>
    ''' The warning threshold can be edited only while the warning is enabled, and each toggle is
    ''' passed to InputSensorCalibSaveChanges.
    ''' </summary>
    Private Sub chHwtWarEn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEngineTempWarningEnable.CheckedChanged
        If chEngineTempWarningEnable.Checked = True Then
            udEngineTempWarningThreshold.Enabled = True
        Else
            udEngineTempWarningThreshold.Enabled = False
        End If
        InputSensorCalibSaveChanges()
    End Sub

    ''' <summary>
    ''' Mirrors the shutdown handler: with shutdown at 95, raising warning to 95 sets shutdown to
    ''' 97.
    ''' </summary>
    Private Sub udHwtWarThresh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEngineTempWarningThreshold.ValueChanged
        If f_InputSensorCalib_init_complete Then
            If udEngineTempWarningThreshold.Value >= udEngineTempShutdownThreshold.Value Then
                udEngineTempShutdownThreshold.Value = udEngineTempWarningThreshold.Value + 2
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udHwtWarThresh_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEngineTempWarningThreshold.Leave
        ' A cleared warning spinner is refilled with shutdown − 2.
        If udEngineTempWarningThreshold.Controls(1).Text = String.Empty Then
            udEngineTempWarningThreshold.Controls(1).Text = udEngineTempShutdownThreshold.Value - 2
        End If
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached with AddHandler.
    ''' </summary>
    Private Sub cbTempAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub chTempAlarm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' The handler bound to cbTempAction only marks a change after init. It does not call
    ''' InputSensorCalibSaveChanges.
    ''' </summary>
    Private Sub cbTempAction_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTempAction.SelectedIndexChanged
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udTempThres_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTempThres.Leave
        ' A cleared threshold is refilled with Minimum + 2; with a Minimum of 0 the text becomes
        ' "2".
        If udTempThres.Controls(1).Text = String.Empty Then
            udTempThres.Controls(1).Text = udTempThres.Minimum + 2
        End If
        InputSensorCalibSaveChanges()
    End Sub

    ''' <summary>
    ''' Toggling the circuit fault warning alarm is passed straight to InputSensorCalibSaveChanges.
    ''' </summary>
    Private Sub chTempAlarm_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chHwtCircuitFaultWarningAlarm.CheckedChanged
        InputSensorCalibSaveChanges()
    End Sub

    ''' <summary>
    ''' Filters keys in the shelter x boxes. Enter moves focus to the next x box, and from the last
    ''' x box (index 9) to tbShlty1. Enter also flags a difference from the stored value as a
    ''' user-defined calibration.
    ''' </summary>
    Private Sub Validate_keypress_Sheltx(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tbShltx9.KeyPress, tbShltx8.KeyPress, tbShltx7.KeyPress, tbShltx6.KeyPress, tbShltx5.KeyPress, tbShltx4.KeyPress, tbShltx3.KeyPress, tbShltx2.KeyPress, tbShltx10.KeyPress, tbShltx1.KeyPress
        If Asc(e.KeyChar) = 13 Then
            Dim i As UInt16
            For j As Integer = 0 To tbShltx.GetUpperBound(0)
                If sender Is tbShltx(j) Then
                    i = CUShort(j)
                    Exit For
                End If
            Next
            If i < 9 Then
                tbShltx(i + 1).Focus()
            Else
                tbShlty1.Focus()
            End If
            ' The stored row 0 value is lowercased before it is compared with the raw box text.
            ' Any difference enables saving and shows "User Defined" in the combo.
            If cbShltSensors.SelectedItem IsNot Nothing AndAlso frmMain.dsShlt.Tables.Item(cbShltSensors.SelectedItem.ToString).Rows(0).Item(i).ToString.ToLower.Equals(tbShltx(i).Text) = False Then
                btnShltSave.Enabled = True
                cbShltSensors.Text = "User Defined"
            End If
            ' Marks the Enter key as handled, so the carriage return is not processed further by
            ' the text box.
            e.Handled = True
        Else
            ' The empty branch lets Backspace through unchanged.
            If Asc(e.KeyChar) = 8 Then
            ElseIf Asc(e.KeyChar) = 27 Or Asc(e.KeyChar) = 32 Then
                e.Handled = True
                CType(sender, TextBox).Clear()
            ElseIf Not (Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 127) AndAlso (Asc(e.KeyChar) < Keys.D0 Or Asc(e.KeyChar) > Keys.D9) Then
                MessageBox.Show("Please enter numeric value")
                ' Replacing the key with Chr(0) means nothing is inserted.
                e.KeyChar = Chr(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same filtering as the x boxes, applied to the shelter y boxes. Enter in the last y box
    ''' (index 9) moves focus nowhere.
    ''' </summary>
    Private Sub Validate_keypress_Shelty(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles tbShlty9.KeyPress, tbShlty8.KeyPress, tbShlty7.KeyPress, tbShlty6.KeyPress, tbShlty5.KeyPress, tbShlty4.KeyPress, tbShlty3.KeyPress, tbShlty2.KeyPress, tbShlty10.KeyPress, tbShlty1.KeyPress
        If Asc(e.KeyChar) = 13 Then
            Dim i As UInt16
            For j As Integer = 0 To tbShlty.GetUpperBound(0)
                If sender Is tbShlty(j) Then
                    i = CUShort(j)
                    Exit For
                End If
            Next
            If i < 9 Then
                tbShlty(i + 1).Focus()
            End If
            If cbShltSensors.SelectedItem IsNot Nothing AndAlso frmMain.dsShlt.Tables.Item(cbShltSensors.SelectedItem.ToString).Rows(1).Item(i).ToString.ToLower.Equals(tbShlty(i).Text) = False Then
                btnShltSave.Enabled = True
                cbShltSensors.Text = "User Defined"
            End If
            e.Handled = True
        Else
            If Asc(e.KeyChar) = 8 Then
            ElseIf Asc(e.KeyChar) = 27 Or Asc(e.KeyChar) = 32 Then
                e.Handled = True
                CType(sender, TextBox).Clear()
            ElseIf Not (Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 127) AndAlso (Asc(e.KeyChar) < Keys.D0 Or Asc(e.KeyChar) > Keys.D9) Then
                MsgBox("Please enter numeric value.", MsgBoxStyle.Exclamation)
                e.KeyChar = Chr(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Range-checks a shelter x box when focus leaves it. An out-of-range value clears and
    ''' refocuses the box. Otherwise the edit is marked for saving and compared with the stored row
    ''' 0 value.
    ''' </summary>
    Private Sub Sheltx_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles tbShltx9.Leave, tbShltx7.Leave, tbShltx8.Leave, tbShltx6.Leave, tbShltx5.Leave, tbShltx4.Leave, tbShltx3.Leave, tbShltx2.Leave, tbShltx10.Leave, tbShltx1.Leave
        Dim i As UInt16
        For j As Integer = 0 To tbShltx.GetUpperBound(0)
            If sender Is tbShltx(j) Then
                i = CUShort(j)
                Exit For
            End If
        Next
        ' An empty box parses as 0 and passes. The value is rounded, so "1000.4" becomes 1000 and
        ' passes.
        If Math.Round(Val(CType(sender, TextBox).Text)) < 0 Or Math.Round(Val(CType(sender, TextBox).Text)) > 1000 Then
            MsgBox("Value out of range." + vbNewLine + "Valid range : 0 - 1000 ohm.", MsgBoxStyle.Exclamation)
            tbShltx(i).Text = String.Empty
            tbShltx(i).Focus()
        Else
            frmMain.f_save_changes = True
            If cbShltSensors.SelectedItem IsNot Nothing AndAlso frmMain.dsShlt.Tables.Item(cbShltSensors.SelectedItem.ToString).Rows(0).Item(i).ToString.ToLower.Equals(tbShltx(i).Text) = False Then
                btnShltSave.Enabled = True
                cbShltSensors.Text = "User Defined"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Range-checks a shelter y box against 0 to 60 °C when focus leaves it, in the same way as the
    ''' x boxes.
    ''' </summary>
    Private Sub Shelty_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles tbShlty9.Leave, tbShlty8.Leave, tbShlty7.Leave, tbShlty6.Leave, tbShlty5.Leave, tbShlty4.Leave, tbShlty3.Leave, tbShlty2.Leave, tbShlty10.Leave, tbShlty1.Leave
        Dim i As UInt16
        Dim j As Double
        For k As Integer = 0 To tbShlty.GetUpperBound(0)
            If sender Is tbShlty(k) Then
                i = CUShort(k)
                Exit For
            End If
        Next
        ' Math.Round rounds half to even: 60.5 becomes 60 and passes, while 60.6 becomes 61 and
        ' fails.
        j = Math.Round(Val(CType(sender, TextBox).Text))
        ' Unlike the x boxes, an empty y box is skipped completely: no message and no change is
        ' marked.
        If CType(sender, TextBox).TextLength > 0 Then
            ' Both the lower and the upper bound are checked here.
            If j < 0 Or j > 60 Then
                MsgBox("Value out of range." + vbNewLine + "Valid range : 0 - 60 deg. Cel.", MsgBoxStyle.Exclamation)
                tbShlty(i).Text = String.Empty
                tbShlty(i).Focus()
            Else
                frmMain.f_save_changes = True
                ' Compares against row 1, which holds the y values of the selected calibration.
                If cbShltSensors.SelectedItem IsNot Nothing AndAlso frmMain.dsShlt.Tables.Item(cbShltSensors.SelectedItem.ToString).Rows(1).Item(i).ToString.ToLower.Equals(tbShlty(i).Text) = False Then
                    btnShltSave.Enabled = True
                    cbShltSensors.Text = "User Defined"
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Saves the shelter calibration by the same steps as the engine temperature save. Name clashes
    ''' are checked against dsShlt and the file written is "shlt_calib.cfs".
    ''' </summary>
    Private Sub btnShltSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShltSave.Click
        Try
            Dim cal_name As String
            Dim i As Integer
            Dim dt As DataTable
            cal_name = InputBox("Please enter name for new calibration.", MsgBoxStyle.Exclamation)
            If Not String.IsNullOrEmpty(cal_name) Then
                While i < frmMain.dsShlt.Tables.Count
                    If frmMain.dsShlt.Tables(i).TableName.Equals(cal_name) Then
                        Select Case MsgBox("Calibration with name you specified already exists. Would you like to replace this?", MsgBoxStyle.YesNo)
                            Case MsgBoxResult.Yes
                                frmMain.dsShlt.Tables.Remove(cal_name)
                                cbShltSensors.Items.Remove(cal_name)
                                Exit While
                            Case MsgBoxResult.No
                                cal_name = InputBox("Please enter name for new calibration.", MsgBoxStyle.Exclamation)
                                ' Restarts the scan at table 0 with the newly entered name.
                                i = -1
                        End Select
                    End If
                    i = i + 1
                End While
                ' The shelter tables share sensor_table_template with the engine temperature
                ' tables, so both have the same column layout.
                dt = sensor_table_template.Clone
                dt.TableName = cal_name
                dt.Rows.Add(tbShltx1.Text, tbShltx2.Text, tbShltx3.Text, tbShltx4.Text, tbShltx5.Text, tbShltx6.Text, tbShltx7.Text, tbShltx8.Text, tbShltx9.Text, tbShltx10.Text)
                dt.Rows.Add(tbShlty1.Text, tbShlty2.Text, tbShlty3.Text, tbShlty4.Text, tbShlty5.Text, tbShlty6.Text, tbShlty7.Text, tbShlty8.Text, tbShlty9.Text, tbShlty10.Text)
                frmMain.dsShlt.Tables.Add(dt)
                frmMain.dsShlt.WriteXml("Shlt_calib.cfs".ToLower)
                cbShltSensors.Items.Add(cal_name)
                cbShltSensors.SelectedItem = cal_name
            End If
        Catch ex As Exception
            MsgBox("Cannot access sensor calibation file.".ToLower)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected shelter calibration: row 0 into tbShltx and row 1 into tbShlty. The
    ''' selected name must exist in dsShlt.
    ''' </summary>
    Private Sub cbShltSensors_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbShltSensors.SelectedIndexChanged
        Dim i As Integer
        For i = 0 To 9
            tbShltx(i).Text = frmMain.dsShlt.Tables.Item(cbShltSensors.SelectedItem.ToString).Rows(0).Item(i).ToString
            tbShlty(i).Text = frmMain.dsShlt.Tables.Item(cbShltSensors.SelectedItem.ToString).Rows(1).Item(i).ToString
        Next
        frmMain.f_save_changes = True
    End Sub

    Private Sub udS1ShelterHighThreshold_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udS1ShelterHighThreshold.Leave
        ' A cleared high threshold is refilled with its spinner's Minimum + 2.
        If udS1ShelterHighThreshold.Controls(1).Text = String.Empty Then
            udS1ShelterHighThreshold.Controls(1).Text = udS1ShelterHighThreshold.Minimum + 2
        End If
    End Sub

    Private Sub udS1ShelterLowThreshold_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udS1ShelterLowThreshold.Leave
        ' A cleared low threshold gets the same Minimum + 2 refill.
        If udS1ShelterLowThreshold.Controls(1).Text = String.Empty Then
            udS1ShelterLowThreshold.Controls(1).Text = udS1ShelterLowThreshold.Minimum + 2
        End If
    End Sub

    Private Sub udS1ShelterMonitoringDelay_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udS1ShelterMonitoringDelay.Leave
        ' The monitoring delay is refilled with Minimum + 2 when its text is cleared.
        If udS1ShelterMonitoringDelay.Controls(1).Text = String.Empty Then
            udS1ShelterMonitoringDelay.Controls(1).Text = udS1ShelterMonitoringDelay.Minimum + 2
        End If
    End Sub

    Private Sub udS1ShelterDGRunDuration_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udS1ShelterDGRunDuration.Leave
        ' The run duration is refilled with Minimum + 2 when its text is cleared. Unlike
        ' udTempThres, these four shelter handlers do not call InputSensorCalibSaveChanges.
        If udS1ShelterDGRunDuration.Controls(1).Text = String.Empty Then
            udS1ShelterDGRunDuration.Controls(1).Text = udS1ShelterDGRunDuration.Minimum + 2
        End If
    End Sub

End Class
