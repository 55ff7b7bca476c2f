' Runs the fuel level part of the calibration form: choosing the analog fuel source, editing a
' ten-point table of x values (resistance or 0-5V) against y values (0-100 %), saving and
' recalling named tables, and setting the fuel alarm thresholds. The source combo box decides
' which panels show, moves and resizes controls for some parameter sets, and keeps
' cbS4SensorSelection in step by removing or restoring its "Fuel 0-5V Sensor" item. It then
' reloads default table values and saves. Each table cell is found by searching the tbFLSx or
' tbFLSy array for the sender, and it is checked on key press, text change and leave against a
' range picked from frmMain.Parameter_set and the source. Most handlers set frmMain.f_save_changes
' only after f_InputSensorCalib_init_complete is true, so filling the form in code does not mark
' it changed. Named tables are kept as DataTables in frmMain.dsFS, with one row of x values and
' one of y values, and written out as XML.
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sources are told apart by a lower-cased text match on the selected item. "Not used" and the
    ''' two digital inputs hide the table panel pFLS, while a resistive or a 0-5V sensor shows it
    ''' with the matching x-axis unit label.
    ''' </summary>
    Private Sub cbAICSource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAnalogFLSSource.SelectedIndexChanged
        If (cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("Not used".ToLower)) Then
            pFLSDigIn.Visible = False
            pFLS.Visible = False
            ' Resetting the digital input source to its first entry means the analog and digital
            ' paths are never both selected.
            cbDIHSource.SelectedIndex = 0
            ' For these three parameter sets, flagFuelAsVoltageRemoved records that the 0-5V fuel
            ' item was taken out of cbS4SensorSelection. The item is therefore added back only
            ' once, and repeated changes do not leave duplicates in the list.
            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
                flagFuelAsResistiveUsed = False
                If flagFuelAsVoltageRemoved Then
                    cbS4SensorSelection.Items.Add("Fuel 0-5V Sensor")
                    flagFuelAsVoltageRemoved = False
                End If
            End If
        ElseIf (cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("Digital Input H".ToLower) Or cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("Digital Input K".ToLower)) Then
            ' A digital input shows pFLSDigIn and, unlike the other branches, leaves cbDIHSource
            ' as it is.
            pFLSDigIn.Visible = True
            pFLS.Visible = False
            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
                flagFuelAsResistiveUsed = False
                If flagFuelAsVoltageRemoved Then
                    cbS4SensorSelection.Items.Add("Fuel 0-5V Sensor")
                    flagFuelAsVoltageRemoved = False
                End If
            End If
        ElseIf (cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("Fuel Level Sensor".ToLower) Or cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("ANLG_IN Fuel_Level".ToLower)) Then
            pFLSDigIn.Visible = False
            pFLS.Visible = True
            cbDIHSource.SelectedIndex = 0
            lblFLSTablexUnit.Text = "Resistance (Ω)"
            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
                flagFuelAsResistiveUsed = True
                flagFuelAsVoltageRemoved = True
                ' Removing an item that is already absent does nothing, and the flag set just
                ' above tells the other branches to restore it later.
                cbS4SensorSelection.Items.Remove("Fuel 0-5V Sensor")
            End If
            If frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1211_R8" Then
                ' With the fuel sensor on this input, cbAnalogLOPResSource moves to index 2 if it
                ' showed "Lube Oil Pressure", and otherwise to index 0.
                If cbAnalogLOPResSource.SelectedItem.Equals("Lube Oil Pressure") Then
                    cbAnalogLOPResSource.SelectedIndex = 2
                Else
                    cbAnalogLOPResSource.SelectedIndex = 0
                End If
            End If
            ' A resistive source shows the capacity group gbFuellvl and hides FuelTankMod. The
            ' 0-5V branch below does the reverse and hides subpFuelTankCap.
            If frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1211_R8" Then

                gbFuellvl.Visible = True
                FuelTankMod.Visible = False
                lbFuelCap.Enabled = True
                udFuelCap.Enabled = True
                lbFuelCapUnit.Enabled = True
                subpFuelTankCap.Visible = True
                If frmMain.Parameter_set = "GC1211_R8" Then
                    ' These are fixed pixel sizes and positions for one parameter set. The 0-5V
                    ' branch uses slightly taller values (425/330 instead of 411/317) and places
                    ' FuelTankMod where gbFuellvl sits here.
                    pAIC.Height = 411
                    pFLS.Height = 317
                    gbFuellvl.Location = New Point(2, 155)
                    pumpstart.Visible = True
                    pumpstart.Location = New Point(377, 56)
                    udPumpStrThresh.Location = New Point(223, 3)
                    pumpstop.Visible = True
                    pumpstop.Location = New Point(378, 86)
                    lblPumpStopThresh.Location = New Point(6, 3)
                End If

            End If
        ElseIf cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("Fuel 0-5V Sensor".ToLower) Or cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("Fuel Lvl 0-5V Sensor".ToLower) Then
            pFLSDigIn.Visible = False
            pFLS.Visible = True
            cbDIHSource.SelectedIndex = 0
            lblFLSTablexUnit.Text = "0-5V"
            If frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1211_R8" Then
                If cbAnalogLOPResSource.SelectedItem.Equals("Lube Oil Pressure") Then
                    cbAnalogLOPResSource.SelectedIndex = 2
                Else
                    cbAnalogLOPResSource.SelectedIndex = 0
                End If
            End If
            If frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1211_R8" Then

                gbFuellvl.Visible = False
                FuelTankMod.Visible = True
                subpFuelTankCap.Visible = False
                If frmMain.Parameter_set = "GC1211_R8" Then
                    pAIC.Height = 425
                    pFLS.Height = 330
                    FuelTankMod.Location = New Point(6, 152)
                    pumpstart.Visible = True
                    pumpstart.Location = New Point(377, 56)
                    udPumpStrThresh.Location = New Point(223, 3)
                    pumpstop.Visible = True
                    pumpstop.Location = New Point(378, 86)
                    lblPumpStopThresh.Location = New Point(6, 3)
                End If
            End If
        End If
        ' These two calls run after every branch, so any change of source overwrites the table
        ' cells with defaults and then saves.
        LoadDefaultTableCellValuesForFLSTable()
        InputSensorCalibSaveChanges()
        ' When both the fuel source and cbLOPCurrSelectn are in use on these parameter sets, the
        ' governor mode is kept at load share (index 2) if it already is. Any other mode is set to
        ' ISO (index 0).
        If cbAnalogFLSSource.SelectedIndex <> 0 And cbLOPCurrSelectn.SelectedIndex <> 0 And (frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1211_R8") Then
            If frmGovernor.cbGovMode.SelectedIndex = 2 Then 'Load Share
                frmGovernor.cbGovMode.SelectedIndex = 2
            Else 'ISO
                frmGovernor.cbGovMode.SelectedIndex = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Asc codes are compared with Keys values; for Enter, Escape, Space and D0-D9 these equal the
    ''' ASCII codes. Only the digits 0-9 get through, so a decimal point or minus sign is rejected
    ''' with a message, and setting KeyChar to 0 discards the key. Backspace and Delete (127) pass
    ''' untouched.
    ''' </summary>
    Private Sub Validate_keypress_FLSx(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbFLSx1.KeyPress, tbFLSx2.KeyPress, tbFLSx3.KeyPress, tbFLSx4.KeyPress, tbFLSx5.KeyPress, tbFLSx6.KeyPress, tbFLSx7.KeyPress, tbFLSx8.KeyPress, tbFLSx9.KeyPress, tbFLSx10.KeyPress
        Dim j As UInt16 = 0
        If Asc(e.KeyChar) = Keys.Enter Then
            ' A single handler serves all ten boxes, so the sender's position is found by
            ' reference identity in tbFLSx.
            For i As Integer = 0 To tbFLSx.GetUpperBound(0)
                If sender Is tbFLSx(i) Then
                    j = i
                    Exit For
                End If
            Next i
            ' Index 9 is the last x cell. Enter there carries on into the first y cell, so the
            ' whole table can be filled with Enter alone.
            If j < 9 Then tbFLSx(j + 1).Focus() Else tbFLSy1.Focus()
            e.Handled = True
        ElseIf Asc(e.KeyChar) <> Keys.Back Then
            If (Asc(e.KeyChar) = Keys.Escape) Or (Asc(e.KeyChar) = Keys.Space) Then
                e.Handled = True
                DirectCast(sender, TextBox).Clear()
            ElseIf (Asc(e.KeyChar) <> Keys.Back) And (Asc(e.KeyChar) <> 127) Then ' Handling Letters
                If (Asc(e.KeyChar) < Keys.D0 Or Asc(e.KeyChar) > Keys.D9) Then
                    MessageBox.Show("Please enter numeric value") ' inform user to press number not letters
                    e.KeyChar = ChrW(0) ' clear invalid data 
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as Validate_keypress_FLSx, except that Enter on the last y cell (index 9)
    ''' leaves focus where it is.
    ''' </summary>
    Private Sub Validate_keypress_FLSy(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbFLSy1.KeyPress, tbFLSy2.KeyPress, tbFLSy3.KeyPress, tbFLSy4.KeyPress, tbFLSy5.KeyPress, tbFLSy6.KeyPress, tbFLSy7.KeyPress, tbFLSy8.KeyPress, tbFLSy9.KeyPress, tbFLSy10.KeyPress
        Dim j As UInt16
        If Asc(e.KeyChar) = Keys.Enter Then
            For i As Integer = 0 To tbFLSy.GetUpperBound(0)
                If sender Is tbFLSy(i) Then
                    j = i
                    Exit For
                End If
            Next i
            If j < 9 Then tbFLSy(j + 1).Focus()
            e.Handled = True
        ElseIf Asc(e.KeyChar) <> Keys.Back Then
            If (Asc(e.KeyChar) = Keys.Escape) Or (Asc(e.KeyChar) = Keys.Space) Then
                e.Handled = True
                DirectCast(sender, TextBox).Clear()
            ElseIf (Asc(e.KeyChar) <> Keys.Back) And (Asc(e.KeyChar) <> 127) Then ' Handling Letters
                If (Asc(e.KeyChar) < Keys.D0 Or Asc(e.KeyChar) > Keys.D9) Then
                    MessageBox.Show("Please enter numeric value") ' inform user to press number not letters
                    e.KeyChar = ChrW(0) ' clear invalid data 
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ranges depend on the parameter set and the source. The listed sets allow 0-5000 ohm, a "Fuel
    ''' Level Sensor" source on the two sets named below allows 10-1000 ohm, and everything else
    ''' allows 0-1000 ohm. An out-of-range or empty cell is reset to its low bound and refocused;
    ''' otherwise the form is marked changed.
    ''' </summary>
    Private Sub FLSx_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbFLSx1.Leave, tbFLSx2.Leave, tbFLSx3.Leave, tbFLSx4.Leave, tbFLSx5.Leave, tbFLSx6.Leave, tbFLSx7.Leave, tbFLSx8.Leave, tbFLSx9.Leave, tbFLSx10.Leave
        Dim i As UInt16
        Dim j As UInt16
        For k As Integer = 0 To tbFLSx.GetUpperBound(0)
            If sender Is tbFLSx(k) Then
                j = k
                Exit For
            End If
        Next k
        ' Val parses the leading number and gives 0 for empty or non-numeric text, so "12a" gives
        ' 12. That is why a blank cell is caught by the separate empty-text test and not by the
        ' range test.
        i = Val(DirectCast(sender, TextBox).Text)
        If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "21" Or frmMain.Parameter_set = "23" Or _
           frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or _
           frmMain.Parameter_set = "GC2111_R2" Or frmMain.Parameter_set = "GC2111_R3" Or _
           frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" Or _
           frmMain.Parameter_set = "GC2111_R4" Or frmMain.Parameter_set = "GC2112_R40" Or _
           frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
            ' i is a UInt16 and cannot be negative, so only the upper bound needs testing.
            If i > 5000 Or tbFLSx(j).Text = String.Empty Then
                MsgBox("Value out of range." + vbNewLine & _
                              "Valid range : 0 - 5000 ohm", MsgBoxStyle.Exclamation, )
                tbFLSx(j).Text = 0
                tbFLSx(j).Focus()
            Else
                frmMain.f_save_changes = True
            End If
        ElseIf (cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("Fuel Level Sensor".ToLower) And frmMain.Parameter_set = "GC1211_R7") Or (cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("Fuel Level Sensor".ToLower) And frmMain.Parameter_set = "GC1211_R8") Then
            If (i < 10 Or i > 1000) Or tbFLSx(j).Text = String.Empty Then
                MsgBox("Value out of range." + vbNewLine & "Valid range : 10 - 1000 ohm", MsgBoxStyle.Exclamation)
                tbFLSx(j).Text = 10
                tbFLSx(j).Focus()
            Else
                frmMain.f_save_changes = True
            End If
        Else
            If (i < 0 Or i > 1000) Or tbFLSx(j).Text = String.Empty Then
                MsgBox("Value out of range." + vbNewLine & "Valid range : 0 - 1000 ohm", MsgBoxStyle.Exclamation, )
                tbFLSx(j).Text = 0
                tbFLSx(j).Focus()
            Else
                frmMain.f_save_changes = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' The y column holds a percentage from 0 to 100. A blank or larger value is reset to 0 and
    ''' refocused.
    ''' </summary>
    Private Sub FLSy_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbFLSy1.Leave, tbFLSy2.Leave, tbFLSy3.Leave, tbFLSy4.Leave, tbFLSy5.Leave, tbFLSy6.Leave, tbFLSy7.Leave, tbFLSy8.Leave, tbFLSy9.Leave, tbFLSy10.Leave
        Dim i As UInt16
        Dim j As UInt16
        For k As Integer = 0 To tbFLSy.GetUpperBound(0)
            If sender Is tbFLSy(k) Then
                j = k
                Exit For
            End If
        Next k
        i = Val(DirectCast(sender, TextBox).Text)
        If i > 100 Or tbFLSy(j).Text = String.Empty Then
            MsgBox("Value out of range." + vbNewLine & _
                          "Valid range : 0 - 100 %", MsgBoxStyle.Exclamation, )
            tbFLSy(j).Text = 0
            tbFLSy(j).Focus()
        Else
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Applies the same ranges as FLSx_Leave while the user types, but only after initialisation,
    ''' so loading values in code raises no messages.
    ''' </summary>
    Private Sub FLSx_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbFLSx1.TextChanged, tbFLSx2.TextChanged, tbFLSx3.TextChanged, tbFLSx4.TextChanged, tbFLSx5.TextChanged, tbFLSx6.TextChanged, tbFLSx7.TextChanged, tbFLSx8.TextChanged, tbFLSx9.TextChanged, tbFLSx10.TextChanged
        Dim i, j As UInt16
        If f_InputSensorCalib_init_complete Then
            For k As Integer = 0 To tbFLSx.GetUpperBound(0)
                If sender Is tbFLSx(k) Then
                    i = k
                    Exit For
                End If
            Next k
            ' Math.Min caps the parsed Double at 65535 before it goes into the UInt16. For
            ' example, typing 99999 gives 65535, which then fails the range test and does not
            ' overflow.
            j = Math.Min(Val(DirectCast(sender, TextBox).Text), UInt16.MaxValue)
            ' A cleared cell is skipped here so the user can delete and retype; FLSx_Leave catches
            ' a cell left blank.
            If tbFLSx(i).Text <> String.Empty Then
                If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "21" Or frmMain.Parameter_set = "23" Or _
                   frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or _
                   frmMain.Parameter_set = "GC2111_R2" Or frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or _
                   frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC2112_R40" Or _
                   frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                    If (j < 0 Or j > 5000) Or tbFLSx(i).Text = String.Empty Then
                        MsgBox("Value out of range." + vbNewLine & "Valid range : 0 - 5000 ohm", MsgBoxStyle.Exclamation, )
                        ' Setting Text raises this handler again, but the reset value 0 passes the
                        ' check, so it does not loop.
                        tbFLSx(i).Text = 0
                        tbFLSx(i).Focus()
                    End If
                ElseIf (cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("Fuel Level Sensor".ToLower) And frmMain.Parameter_set = "GC1211_R7") Or (cbAnalogFLSSource.SelectedItem.ToString.ToLower.Equals("Fuel Level Sensor".ToLower) And frmMain.Parameter_set = "GC1211_R8") Then
                    If (j > 1000) Or tbFLSx(i).Text = String.Empty Then
                        MsgBox("Value out of range." + vbNewLine & "Valid range : 10 - 1000 ohm", MsgBoxStyle.Exclamation, )
                        tbFLSx(i).Text = 10
                        tbFLSx(i).Focus()
                    Else
                        ' Only this branch marks changes while typing. In the other two branches
                        ' f_save_changes is set by FLSx_Leave.
                        frmMain.f_save_changes = True
                    End If
                Else
                    If (j < 0 Or j > 1000) Or tbFLSx(i).Text = String.Empty Then
                        MsgBox("Value out of range." + vbNewLine & "Valid range : 0 - 1000 ohm", MsgBoxStyle.Exclamation, )
                        tbFLSx(i).Text = 0
                        tbFLSx(i).Focus()
                    End If

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works like FLSx_TextChanged for the percentage column: a value above 100 is reset to 0, and
    ''' a blank cell is left for FLSy_Leave to handle.
    ''' </summary>
    Private Sub FLSy_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbFLSy1.TextChanged, tbFLSy2.TextChanged, tbFLSy3.TextChanged, tbFLSy4.TextChanged, tbFLSy5.TextChanged, tbFLSy6.TextChanged, tbFLSy7.TextChanged, tbFLSy8.TextChanged, tbFLSy9.TextChanged, tbFLSy10.TextChanged
        Dim i, j As UInt16
        If f_InputSensorCalib_init_complete Then
            For k As Integer = 0 To tbFLSy.GetUpperBound(0)
                If sender Is tbFLSy(k) Then
                    i = k
                    Exit For
                End If
            Next k
            j = Val(DirectCast(sender, TextBox).Text)
            If tbFLSy(i).Text <> String.Empty Then
                If (j > 100) Or tbFLSy(i).Text = String.Empty Then
                    MsgBox("Value out of range." + vbNewLine & _
                                  "Valid range : 0 - 100 %", MsgBoxStyle.Exclamation, )
                    ' The reset value 0 raises this handler again and passes, so it does not loop.
                    tbFLSy(i).Text = 0
                    tbFLSy(i).Focus()
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Asks for a name and resolves clashes with existing tables in frmMain.dsFS. Yes replaces the
    ''' old table and its combo box entry, while No asks for a new name and rescans. An empty answer
    ''' or Cancel ends the process without saving.
    ''' </summary>
    Private Sub btFSSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btFSSave.Click
        Try
            ' InputBox returns an empty string on Cancel, so the IsNullOrEmpty test covers both a
            ' cancel and an empty name.
            Dim SensorName As String = InputBox("Please enter name for new calibration.", 48)
            If String.IsNullOrEmpty(SensorName) = False Then
                Dim i As Integer = 0
                While i < frmMain.dsFS.Tables.Count ' first delete "new calibration" table if exists
                    If frmMain.dsFS.Tables(i).TableName.Equals(SensorName) Then
                        ' the name is already in use, ask the user whether to replace it
                        Dim userChoice As MsgBoxResult = MsgBox("File already exists. Would you like to replace this?", MsgBoxStyle.YesNo)
                        If userChoice = MsgBoxResult.Yes Then
                            frmMain.dsFS.Tables.Remove(SensorName)
                            cbFSSensors.Items.Remove(SensorName)
                            Exit While
                        ElseIf userChoice = MsgBoxResult.No Then
                            SensorName = InputBox("Please enter name for new calibration.", 48)
                            If String.IsNullOrEmpty(SensorName) Then Exit Sub
                            ' After the increment below, i = -1 becomes 0, so the whole table list
                            ' is checked again against the new name.
                            i = -1
                        End If
                    End If
                    i += 1
                End While
                ' Update user defined table
                Dim ds_table As DataTable = sensor_table_template.Clone
                ds_table.TableName = SensorName
                ds_table.Rows.Add(tbFLSx1.Text, tbFLSx2.Text, tbFLSx3.Text, tbFLSx4.Text, tbFLSx5.Text, tbFLSx6.Text, tbFLSx7.Text, tbFLSx8.Text, _
                                  tbFLSx9.Text, tbFLSx10.Text)
                ds_table.Rows.Add(tbFLSy1.Text, tbFLSy2.Text, tbFLSy3.Text, tbFLSy4.Text, tbFLSy5.Text, tbFLSy6.Text, tbFLSy7.Text, tbFLSy8.Text, _
                                  tbFLSy9.Text, tbFLSy10.Text)
                frmMain.dsFS.Tables.Add(ds_table)
                ' The whole DataSet, holding every named table, is rewritten to a relative file
                ' name, so the file lands in the current working directory.
                frmMain.dsFS.WriteXml("FS_calib.cfs".ToLower)
                cbFSSensors.Items.Add(SensorName)
                ' Selecting the new name raises cbFSSensors_SelectedIndexChanged, which reloads
                ' the cells from the table just stored and marks the form changed.
                cbFSSensors.SelectedItem = SensorName
            End If
        Catch ex As System.Exception
            ' Any exception in the block, including one from the file write, ends in this single
            ' message.
            MsgBox("Cannot access sensor calibation file.".ToLower)
        End Try

    End Sub

    ''' <summary>
    ''' The selected item's text is used as a table name in dsFS, and btFSSave_Click keeps the two
    ''' in step. Each assignment raises the TextChanged handlers, so loaded values are range-checked
    ''' as well.
    ''' </summary>
    Private Sub cbFSSensors_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFSSensors.SelectedIndexChanged
        ' 0 To 9 matches the ten columns of each stored row and the ten cells of each array.
        For i As Integer = 0 To 9
            tbFLSx(i).Text = frmMain.dsFS.Tables(cbFSSensors.SelectedItem.ToString).Rows(0)(i).ToString
            tbFLSy(i).Text = frmMain.dsFS.Tables(cbFSSensors.SelectedItem.ToString).Rows(1)(i).ToString
        Next
        frmMain.f_save_changes = True
    End Sub

    Private Sub cbFuelAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps the shutdown threshold at or below the notification threshold by raising notification.
    ''' For example, shutdown 20 with notification 15 moves notification up to 20. The adjustment
    ''' runs even before initialisation completes.
    ''' </summary>
    Private Sub udFuelThres_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (udFuelShutThresh.Value > udFuelNotThresh.Value) Then
            udFuelNotThresh.Value = udFuelShutThresh.Value
        End If
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub


    ''' <summary>
    ''' The theft threshold is enabled only while the theft alarm is checked. Unlike the shutdown
    ''' and warning boxes, this change happens only after initialisation, so the state loaded at
    ''' startup stays as it was set.
    ''' </summary>
    Private Sub chFuelAlarm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If f_InputSensorCalib_init_complete Then
            If chFuelTheftAlarm.Checked = True Then
                udFuelTheftTh.Enabled = True
            Else
                udFuelTheftTh.Enabled = False
            End If
            frmMain.f_save_changes = True
        End If
    End Sub


    Private Sub udFuelCap_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Mirrors udFuelThres_ValueChanged from the other side: lowering notification below shutdown
    ''' drags shutdown down to match. For example, notification 10 with shutdown 12 sets shutdown to
    ''' 10.
    ''' </summary>
    Private Sub udFuelWarThresh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If udFuelNotThresh.Value < udFuelShutThresh.Value Then
            udFuelShutThresh.Value = udFuelNotThresh.Value
        End If
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub chFuelShutdown_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The enabled state follows the check box whether or not initialisation is complete; only
        ' the change flag waits for it.
        If chFlsShutdownEnable.Checked = True Then
            udFuelShutThresh.Enabled = True
        Else
            udFuelShutThresh.Enabled = False
        End If
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub chFuelWarning_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The enabled state follows the check box whether or not initialisation is complete; only
        ' the change flag waits for it.
        If chFlsWarningEnable.Checked = True Then
            udFuelNotThresh.Enabled = True
        Else
            udFuelNotThresh.Enabled = False
        End If
        If f_InputSensorCalib_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub


    ''' <summary>
    ''' Reads and writes the text of the inner control at index 1 of the up-down box, so even an
    ''' empty entry can be caught. An empty entry, or a shutdown value not below notification,
    ''' becomes notification minus 2; notification 30 gives shutdown 28.
    ''' </summary>
    Private Sub udFuelThresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFuelShutThresh.Leave
        If udFuelShutThresh.Controls(1).Text = String.Empty Or udFuelShutThresh.Value >= udFuelNotThresh.Value Then
            udFuelShutThresh.Controls(1).Text = udFuelNotThresh.Value - 2
        End If
    End Sub

End Class
