' Fills, checks and stores a ten-point calibration curve for the LOP analog input on this form,
' with ten x boxes (ohms) and ten y boxes (percent or bar). Defaults come from the selected source
' and frmMain.Parameter_set. Key handlers filter typed characters and move focus on Enter. Leave
' and TextChanged handlers check ranges and set frmMain.f_save_changes. Saving copies both rows
' into a new table in frmMain.dsLOP and writes the whole data set to disk; picking an entry in
' cbLOPSensors loads it back into the boxes.
Imports System
Imports System.Data
Imports System.IO
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form


#Region "LOP"

    Private Sub LoadDefaultTableCellValuesForLOP_FUELTable()

        ' Cnt and Cnt2 are form-level counters; Cnt2 starts at 0 here and the final Else branch
        ' relies on that.
        Cnt = 10
        Cnt2 = 0

        ' Fuel Level is tested before any parameter set, so it wins for every set. x runs 10, 27,
        ' 44 … 163 in steps of 17 and y runs 0, 10 … 90; the last point is then overwritten to 180
        ' ohm / 100 %.
        If cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then

            For r = 0 To 9
                tbLOPx(r).Text = Cnt
                tbLOPy(r).Text = Cnt2
                Cnt = Cnt + 17
                Cnt2 = Cnt2 + 10
            Next

            tbLOPx(9).Text = 180
            tbLOPy(9).Text = 100

        ElseIf frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then

            ' For these sets, any other source leaves the boxes unchanged.
            If cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower) Or _
            cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Digital Input J".ToLower) Or _
            cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Not Used".ToLower) Then


                ' Gives x = 10, 20 … 100 and y = 1, 2 … 10.
                Cnt = 10
                Cnt1 = 1
                For pointer = 0 To 9
                    tbLOPx(pointer).Text = Cnt
                    tbLOPy(pointer).Text = Cnt1
                    Cnt = Cnt + 10
                    Cnt1 = Cnt1 + 1
                Next
            End If


        ElseIf frmMain.Parameter_set = "GC1200_R6" Or _
        frmMain.Parameter_set = "GC1100_R6" Or _
        frmMain.Parameter_set = "GC500_R3" Or _
        frmMain.Parameter_set = "GC600_R1" Or _
        frmMain.Parameter_set = "SGC120_R2" Or _
        frmMain.Parameter_set = "SGC110_R2" Or _
        frmMain.Parameter_set = "SGC110_R3" Or _
        frmMain.Parameter_set = "SGC120_R3" Then


            If cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower) Or _
                        cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Digital Input F".ToLower) Or _
                        cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Not Used".ToLower) Then

                Cnt = 10
                Cnt1 = 1
                For pointer = 0 To 9
                    tbLOPx(pointer).Text = Cnt
                    tbLOPy(pointer).Text = Cnt1
                    Cnt = Cnt + 10
                    Cnt1 = Cnt1 + 1
                Next
            End If


        Else

            ' Array entries 0 to 5 get y = 0 to 5. The boxes numbered 7 to 10 are then held at 5,
            ' and their x values at 96, which flattens the end of the curve.
            For pointer = 0 To 5
                tbLOPy(pointer).Text = Cnt2
                Cnt2 = Cnt2 + 1
            Next

            tbLOPy7.Text = 5
            tbLOPy8.Text = 5
            tbLOPy9.Text = 5
            tbLOPy10.Text = 5

            tbLOPx1.Text = 10
            tbLOPx2.Text = 30
            tbLOPx3.Text = 40
            tbLOPx4.Text = 64
            tbLOPx5.Text = 80
            tbLOPx6.Text = 96
            tbLOPx7.Text = 96
            tbLOPx8.Text = 96
            tbLOPx9.Text = 96
            tbLOPx10.Text = 96

        End If

    End Sub

    ''' <summary>
    ''' Shared by all ten x boxes. The sender's position in tbLOPx picks the next box; if the sender
    ''' is not found, idx stays 0.
    ''' </summary>
    Private Sub Validate_keypress_LOPx(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
    tbLOPx1.KeyPress, tbLOPx2.KeyPress, tbLOPx3.KeyPress, tbLOPx4.KeyPress, tbLOPx5.KeyPress, tbLOPx6.KeyPress, tbLOPx7.KeyPress, tbLOPx8.KeyPress, tbLOPx9.KeyPress, tbLOPx10.KeyPress

        Dim idx As UInt16
        ' Enter is consumed (Handled) so it is not typed into the box.
        If Asc(e.KeyChar) = 13 Then 'if return entered

            For i As Integer = 0 To tbLOPx.GetUpperBound(0)
                If sender Is tbLOPx(i) Then
                    idx = i
                    Exit For
                End If
            Next

            ' Enter on the last x box (index 9) moves to the first y box, so the user can key in
            ' all twenty values in one pass.
            If idx < 9 Then
                tbLOPx(idx + 1).Focus() 'move to next textbox

            Else
                tbLOPy1.Focus()
            End If

            e.Handled = True

        ElseIf Not (Asc(e.KeyChar) = 8 _
            Or Asc(e.KeyChar) = 3) Then

            ' Escape or space clears the whole box instead of being typed.
            If Asc(e.KeyChar) = 27 Or Asc(e.KeyChar) = 32 Then
                e.Handled = True
                CType(sender, System.Windows.Forms.TextBox).Clear()
                Return
            End If

            If Not (Asc(e.KeyChar) = 8 _
                Or Asc(e.KeyChar) = 127) Then
                ' Only digits 0 to 9 are accepted, so x values are whole numbers. Setting KeyChar
                ' to Chr(0) discards the key after the message.
                If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                    MessageBox.Show("Please enter numeric value")
                    e.KeyChar = Chr(0)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Same focus logic as the x handler, except that Enter on the last y box keeps focus there.
    ''' </summary>
    Private Sub Validate_keypress_LOPy(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
    tbLOPy1.KeyPress, tbLOPy2.KeyPress, tbLOPy3.KeyPress, tbLOPy4.KeyPress, tbLOPy5.KeyPress, tbLOPy6.KeyPress, tbLOPy7.KeyPress, tbLOPy8.KeyPress, tbLOPy9.KeyPress, tbLOPy10.KeyPress

        Dim idx As UInt16
        If Asc(e.KeyChar) = 13 Then 'if return entered

            For i As Integer = 0 To tbLOPy.GetUpperBound(0)
                If sender Is tbLOPy(i) Then
                    idx = i
                    Exit For
                End If
            Next

            If idx < 9 Then
                tbLOPy(idx + 1).Focus()

            End If
            e.Handled = True

        ElseIf Not (Asc(e.KeyChar) = 8) Then

            If Asc(e.KeyChar) = 27 Or Asc(e.KeyChar) = 32 Then
                e.Handled = True
                CType(sender, System.Windows.Forms.TextBox).Clear()
                Return
            End If

            If Not (Asc(e.KeyChar) = 8 _
                Or Asc(e.KeyChar) = 127) Then

                ' For these sets a decimal separator is allowed, either comma (44) or period (46).
                If frmMain.Parameter_set = "GC500_R3" Or _
                frmMain.Parameter_set = "GC1100_R6" Or _
                frmMain.Parameter_set = "GC1200_R6" Or _
                frmMain.Parameter_set = "GC2X_R4" Or _
                frmMain.Parameter_set = "SGC421_R2" Or _
                frmMain.Parameter_set = "SGC120_R2" Or _
                frmMain.Parameter_set = "SGC110_R2" Or _
                frmMain.Parameter_set = "SGC110_R3" Or _
                frmMain.Parameter_set = "SGC120_R3" Or _
                frmMain.Parameter_set = "SGC421_R3" Then

                    If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) And _
                    Not Asc(e.KeyChar) = 44 And Not Asc(e.KeyChar) = 46 Then
                        MessageBox.Show("Please enter numeric value")
                        e.KeyChar = Chr(0)
                        Return
                    End If

                    ' A second separator is swallowed if the text already holds either one. For
                    ' example, "2." then "," is rejected, so at most one separator reaches
                    ' LOPy_Leave.
                    If (e.KeyChar = "."c Or e.KeyChar = ","c) AndAlso _
                    (TryCast(sender, System.Windows.Forms.TextBox).Text.IndexOf("."c) > -1 Or _
                    TryCast(sender, System.Windows.Forms.TextBox).Text.IndexOf(","c) > -1) Then

                        e.Handled = True
                    End If

                Else


                    ' Other sets accept only the period as separator.
                    If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) And _
                    Not Asc(e.KeyChar) = 46 Then
                        MessageBox.Show("Please enter numeric value")
                        e.KeyChar = Chr(0)
                        Return
                    End If

                    ' For Fuel Level on these sets the period is rejected too, so percentages are
                    ' whole numbers.
                    If cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
                        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                            MessageBox.Show("Please enter numeric value")
                            e.KeyChar = Chr(0)
                        End If
                    End If
                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Range check when focus leaves an x box. A bad value is replaced and focus returns to the
    ''' box; only an accepted value sets the save flag.
    ''' </summary>
    Private Sub LOPx_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    tbLOPx1.Leave, tbLOPx2.Leave, tbLOPx3.Leave, tbLOPx4.Leave, tbLOPx5.Leave, tbLOPx6.Leave, tbLOPx7.Leave, tbLOPx8.Leave, tbLOPx9.Leave, tbLOPx10.Leave

        Dim idx As UInt16
        Dim value As UInt16

        For i As Integer = 0 To tbLOPx.GetUpperBound(0)
            If (sender Is tbLOPx(i)) Then
                idx = i
                Exit For
            End If
        Next

        ' Val reads an empty box as 0, so the explicit empty-text tests below are what reject a
        ' blank entry.
        value = (Val(CType(sender, System.Windows.Forms.TextBox).Text))

        ' These sets allow 0 to 5000 ohm. For example, 5200 is reset to 0 and refocused.
        If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "21" Or frmMain.Parameter_set = "23" Or frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or _
                frmMain.Parameter_set = "GC2111_R2" Or frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or _
                frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC2112_R40" Or _
                frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then

            If value < 0 Or value > 5000 Or tbLOPx(idx).Text = String.Empty Then
                MsgBox("Value out of range." + Chr(13) + Chr(10) + "Valid range : 0 - 5000 ohm.", MsgBoxStyle.Exclamation)
                tbLOPx(idx).Text = 0
                tbLOPx(idx).Focus()
            Else
                frmMain.f_save_changes = True

            End If
        Else
            ' Fuel Level on GC1211_R7 or GC1211_R8 needs 10 to 1000 ohm, so a rejected value is
            ' reset to 10 rather than 0.
            If ((cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) And frmMain.Parameter_set = "GC1211_R7") Or _
            (cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) And frmMain.Parameter_set = "GC1211_R8")) Then
                If value < 10 Or value > 1000 Or tbLOPx(idx).Text = String.Empty Then
                    MsgBox("Value out of range." + Chr(13) + Chr(10) + "Valid range : 10 - 1000 ohm.", MsgBoxStyle.Exclamation)
                    tbLOPx(idx).Text = 10
                    tbLOPx(idx).Focus()
                Else
                    frmMain.f_save_changes = True

                End If
            Else
                ' value is unsigned, so only the upper bound of 1000 is tested here.
                If value > 1000 Or tbLOPx(idx).Text = String.Empty Then
                    MsgBox("Value out of range." + Chr(13) + Chr(10) + "Valid range : 0 - 1000 ohm.", MsgBoxStyle.Exclamation)
                    tbLOPx(idx).Text = 0
                    tbLOPx(idx).Focus()
                Else
                    frmMain.f_save_changes = True

                End If
            End If

        End If

    End Sub

    Private Sub LOPy_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    tbLOPy1.Leave, tbLOPy2.Leave, tbLOPy3.Leave, tbLOPy4.Leave, tbLOPy5.Leave, tbLOPy6.Leave, tbLOPy7.Leave, tbLOPy8.Leave, tbLOPy9.Leave, tbLOPy10.Leave

        Dim idx As UInt16
        Dim value As Double


        For i As Integer = 0 To tbLOPy.GetUpperBound(0)
            If (sender Is tbLOPy(i)) Then
                idx = i
                Exit For
            End If
        Next

        ' A lone "," or "." becomes "0"; value keeps 0 and the check below accepts it.
        Dim s As String = CType(sender, System.Windows.Forms.TextBox).Text
        If (s.Contains(",") Or s.Contains(".")) And s.Length = 1 Then
            tbLOPy(idx).Text = 0
        ElseIf s.Contains(",") Then

            ' Text with a comma is parsed with frmMain.userCulture, because Val stops at a comma
            ' ("2,5" would read as 2).
            value = Double.Parse(CType(sender, System.Windows.Forms.TextBox).Text, frmMain.userCulture.NumberFormat)
        Else
            value = (Val(CType(sender, System.Windows.Forms.TextBox).Text))
        End If

        ' The y limit depends on the source: 0 to 100 % for Fuel Level, otherwise 0 to 10 bar.
        ' The save flag is set only when the value is accepted.
        If cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
            If value < 0 Or value > 100 Or tbLOPy(idx).Text = String.Empty Then
                MsgBox("Value out of range." + Chr(13) + Chr(10) + "Valid range : 0 - 100 %.", MsgBoxStyle.Exclamation)
                tbLOPy(idx).Text = 0
                tbLOPy(idx).Focus()
            Else
                frmMain.f_save_changes = True
            End If
        Else
            If value < 0 Or value > 10 Or tbLOPy(idx).Text = String.Empty Then
                MsgBox("Value out of range." + Chr(13) + Chr(10) + "Valid range : 0 - 10 bar.", MsgBoxStyle.Exclamation)
                tbLOPy(idx).Text = 0
                tbLOPy(idx).Focus()
            Else
                frmMain.f_save_changes = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Live check while typing, active only once f_InputSensorCalib_init_complete is set, so
    ''' filling the boxes during form setup raises no messages.
    ''' </summary>
    Private Sub LOPx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    tbLOPx1.TextChanged, tbLOPx2.TextChanged, tbLOPx3.TextChanged, tbLOPx4.TextChanged, tbLOPx5.TextChanged, tbLOPx6.TextChanged, tbLOPx7.TextChanged, tbLOPx8.TextChanged, tbLOPx9.TextChanged, tbLOPx10.TextChanged

        If f_InputSensorCalib_init_complete Then
            Dim idx As UInt16
            Dim value As Double

            For i As Integer = 0 To tbLOPx.GetUpperBound(0)
                If (sender Is tbLOPx(i)) Then
                    idx = i
                    Exit For
                End If
            Next

            value = (Val(CType(sender, System.Windows.Forms.TextBox).Text))

            ' An empty box is skipped so the user can clear it and retype; LOPx_Leave rejects it
            ' if it is left empty.
            If Not tbLOPx(idx).Text = String.Empty Then
                If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "21" Or frmMain.Parameter_set = "23" Or frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or _
                frmMain.Parameter_set = "GC2111_R2" Or frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or _
                frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC2112_R40" Or _
                frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then


                    If value < 0 Or value > 5000 Or tbLOPx(idx).Text = String.Empty Then
                        MsgBox("Value out of range." + Chr(13) + Chr(10) + "Valid range : 0 - 5000 ohm.", MsgBoxStyle.Exclamation)
                        ' Writing "0" here raises TextChanged again, and 0 passes the check, so
                        ' the handler does not loop.
                        tbLOPx(idx).Text = 0
                        tbLOPx(idx).Focus()

                    End If

                Else

                    ' Only the upper bound is tested while typing, since partial entries such as
                    ' "5" on the way to "50" are below 10; LOPx_Leave enforces the lower bound.
                    ' Only this branch sets the save flag during typing.
                    If (cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) And frmMain.Parameter_set = "GC1211_R7") Or _
                    (cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) And frmMain.Parameter_set = "GC1211_R8") Then

                        If value > 1000 Or tbLOPx(idx).Text = String.Empty Then
                            MsgBox("Value out of range." + Chr(13) + Chr(10) + "Valid range : 10 - 1000 ohm.", MsgBoxStyle.Exclamation)
                            tbLOPx(idx).Text = 10
                            tbLOPx(idx).Focus()

                        Else
                            frmMain.f_save_changes = True

                        End If
                    Else
                        If value < 0 Or value > 1000 Or tbLOPx(idx).Text = String.Empty Then
                            MsgBox("Value out of range." + Chr(13) + Chr(10) + "Valid range : 0 - 1000 ohm.", MsgBoxStyle.Exclamation)
                            tbLOPx(idx).Text = 0
                            tbLOPx(idx).Focus()

                        End If
                    End If

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Also wired to tbLOPy1.Leave, so leaving that box runs this check as well as LOPy_Leave.
    ''' </summary>
    Private Sub LOPy_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    tbLOPy1.TextChanged, tbLOPy2.TextChanged, tbLOPy3.TextChanged, tbLOPy4.TextChanged, tbLOPy5.TextChanged, tbLOPy6.TextChanged, tbLOPy7.TextChanged, tbLOPy8.TextChanged, tbLOPy9.TextChanged, tbLOPy10.TextChanged, tbLOPy1.Leave

        If f_InputSensorCalib_init_complete Then
            Dim idx As UInt16
            Dim value As Double

            For i As Integer = 0 To tbLOPy.GetUpperBound(0)
                If (sender Is tbLOPy(i)) Then
                    idx = i
                    Exit For
                End If
            Next

            ' Val is used even for comma text, so "2,5" is checked as 2 here; LOPy_Leave does the
            ' culture-aware parse.
            value = (Val(CType(sender, System.Windows.Forms.TextBox).Text))

            If Not tbLOPy(idx).Text = String.Empty Then
                ' Same limits as LOPy_Leave: 0 to 100 for Fuel Level, else 0 to 10. No save flag
                ' is set here.
                If cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then

                    If value < 0 Or value > 100 Or tbLOPy(idx).Text = String.Empty Then
                        MsgBox("Value out of range." + Chr(13) + Chr(10) + "Valid range : 0 - 100 %.", MsgBoxStyle.Exclamation)
                        tbLOPy(idx).Text = 0
                        tbLOPy(idx).Focus()
                    End If
                Else
                    If value < 0 Or value > 10 Or tbLOPy(idx).Text = String.Empty Then
                        MsgBox("Value out of range." + Chr(13) + Chr(10) + "Valid range : 0 - 10 bar.", MsgBoxStyle.Exclamation)
                        tbLOPy(idx).Text = 0
                        tbLOPy(idx).Focus()
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Saves the twenty box values as a named table in frmMain.dsLOP and writes the data set to
    ''' disk.
    ''' </summary>
    Private Sub btLOPSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btLOPSave.Click
        Dim idx As Integer
        Try

            Dim cfg_file_name As String = InputBox("Please enter name for new calibration".ToLower)

            ' Cancel or an empty name returns Nothing or "", so nothing is saved.
            If String.IsNullOrEmpty(cfg_file_name) Then Return

            ' Linear scan for a table with the same name; Equals is case-sensitive, so "Tank" and
            ' "tank" are different tables.
            Do While (idx < frmMain.dsLOP.Tables.Count)

                If frmMain.dsLOP.Tables(idx).TableName.Equals(cfg_file_name) Then

                    Dim res As MsgBoxResult = MsgBox("File already exists. Would you like to replace this?", MsgBoxStyle.YesNo)
                    If res = MsgBoxResult.Yes Then
                        ' On Yes, the old table and its combo entry are removed and the scan
                        ' stops; the new table is added below under the same name.
                        frmMain.dsLOP.Tables.Remove(cfg_file_name)
                        cbLOPSensors.Items.Remove(cfg_file_name)
                        Exit Do

                    ElseIf res = MsgBoxResult.No Then
                        cfg_file_name = InputBox("Please enter name for new calibration", 64)
                        If String.IsNullOrEmpty(cfg_file_name) Then Return
                        ' On No, a new name is asked for. Setting idx to -1 makes the increment
                        ' below restart the scan at table 0, so the new name is checked against
                        ' every table.
                        idx = -1
                    End If
                End If

                idx += 1
            Loop

            ' Clone copies the template's columns but no rows; the table gets row 0 = x values and
            ' row 1 = y values, in box order 1 to 10.
            Dim dt As DataTable = sensor_table_template.Clone

            dt.TableName = cfg_file_name

            dt.Rows.Add(New Object() {tbLOPx1.Text, tbLOPx2.Text, tbLOPx3.Text, tbLOPx4.Text, tbLOPx5.Text, tbLOPx6.Text, tbLOPx7.Text, tbLOPx8.Text, tbLOPx9.Text, tbLOPx10.Text})
            dt.Rows.Add(New Object() {tbLOPy1.Text, tbLOPy2.Text, tbLOPy3.Text, tbLOPy4.Text, tbLOPy5.Text, tbLOPy6.Text, tbLOPy7.Text, tbLOPy8.Text, tbLOPy9.Text, tbLOPy10.Text})

            frmMain.dsLOP.Tables.Add(dt)

            ' The whole data set, not just the new table, is written to "lop_calib.cfs", a
            ' relative path resolved against the process's current directory.
            frmMain.dsLOP.WriteXml("LOP_calib.cfs".ToLower)
            cbLOPSensors.Items.Add(cfg_file_name)
            ' Selecting the new entry raises cbLOPSensors_SelectedIndexChanged, which reloads the
            ' boxes from the saved table.
            cbLOPSensors.SelectedItem = cfg_file_name


        Catch ex As Exception
            MsgBox("Cannot access sensor calibation file.".ToLower, MsgBoxStyle.OkOnly)
        End Try

    End Sub

    ''' <summary>
    ''' Looks up the table by the selected item's text and copies columns 0 to 9 of row 0 into the x
    ''' boxes and of row 1 into the y boxes. Once init is complete, each assignment also runs the
    ''' TextChanged range checks.
    ''' </summary>
    Private Sub cbLOPSensors_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLOPSensors.SelectedIndexChanged

        Dim idx As Integer
        Do While (idx < 10)

            tbLOPx(idx).Text = frmMain.dsLOP.Tables(cbLOPSensors.SelectedItem.ToString).Rows.Item(0)(idx).ToString
            tbLOPy(idx).Text = frmMain.dsLOP.Tables(cbLOPSensors.SelectedItem.ToString).Rows.Item(1)(idx).ToString
            idx += 1
        Loop

        ' Loading a stored curve counts as a change to be saved.
        frmMain.f_save_changes = True

    End Sub

    ''' <summary>
    ''' If the spinner's child control at index 1 is left blank, it is filled with Minimum + 2 (for
    ''' example 2 when Minimum is 0), so the field is not left empty.
    ''' </summary>
    Private Sub udLOPShutDwnThresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udLOPShutDownThreshold.Leave
        If udLOPShutDownThreshold.Controls(1).Text = String.Empty Then
            udLOPShutDownThreshold.Controls(1).Text = udLOPShutDownThreshold.Minimum + 2
        End If
    End Sub

#End Region


End Class
