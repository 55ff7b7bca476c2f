''' <summary>
''' Load and event handlers of the analog input screen: the sensor tables (LOP, ET, FLS, shelter), the
''' inputs used as digital inputs F/G/H/P/Q/R, the fuel and under-voltage fields. Pattern: 002_SmartConfig's
''' InputSensorCalib (Load, LOP table, ET table and save, fuel).
''' </summary>
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load groups the per-point boxes into arrays of ten, one array per curve row, so every other
    ''' method can reach point i through index i. SaveSensorTable, ShowSensorTable, TableRow and
    ''' FinaliseConfiguration_103 (through tbLOPx(j) and the others) all rely on each array listing
    ''' points 1 to 10 in order.
    ''' </summary>
    Private Sub InputSensorCalib_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tbLOPx = {tbLOPx1, tbLOPx2, tbLOPx3, tbLOPx4, tbLOPx5, tbLOPx6, tbLOPx7, tbLOPx8, tbLOPx9, tbLOPx10}
        tbLOPy = {tbLOPy1, tbLOPy2, tbLOPy3, tbLOPy4, tbLOPy5, tbLOPy6, tbLOPy7, tbLOPy8, tbLOPy9, tbLOPy10}
        tbETx = {tbETx1, tbETx2, tbETx3, tbETx4, tbETx5, tbETx6, tbETx7, tbETx8, tbETx9, tbETx10}
        tbETy = {tbETy1, tbETy2, tbETy3, tbETy4, tbETy5, tbETy6, tbETy7, tbETy8, tbETy9, tbETy10}
        tbShltx = {tbShltx1, tbShltx2, tbShltx3, tbShltx4, tbShltx5, tbShltx6, tbShltx7, tbShltx8, tbShltx9, tbShltx10}
        tbShlty = {tbShlty1, tbShlty2, tbShlty3, tbShlty4, tbShlty5, tbShlty6, tbShlty7, tbShlty8, tbShlty9, tbShlty10}
        tbFLSx = {tbFLSx1, tbFLSx2, tbFLSx3, tbFLSx4, tbFLSx5, tbFLSx6, tbFLSx7, tbFLSx8, tbFLSx9, tbFLSx10}
        tbFLSy = {tbFLSy1, tbFLSy2, tbFLSy3, tbFLSy4, tbFLSy5, tbFLSy6, tbFLSy7, tbFLSy8, tbFLSy9, tbFLSy10}
        tbTPx = {tbTPx1, tbTPx2, tbTPx3, tbTPx4, tbTPx5, tbTPx6, tbTPx7, tbTPx8, tbTPx9, tbTPx10}
        tbTPy = {tbTPy1, tbTPy2, tbTPy3, tbTPy4, tbTPy5, tbTPy6, tbTPy7, tbTPy8, tbTPy9, tbTPy10}
        tbINLx = {tbINLx1, tbINLx2, tbINLx3, tbINLx4, tbINLx5, tbINLx6, tbINLx7, tbINLx8, tbINLx9, tbINLx10}
        tbINLy = {tbINLy1, tbINLy2, tbINLy3, tbINLy4, tbINLy5, tbINLy6, tbINLy7, tbINLy8, tbINLy9, tbINLy10}
        tbEGx = {tbEGx1, tbEGx2, tbEGx3, tbEGx4, tbEGx5, tbEGx6, tbEGx7, tbEGx8, tbEGx9, tbEGx10}
        tbEGy = {tbEGy1, tbEGy2, tbEGy3, tbEGy4, tbEGy5, tbEGy6, tbEGy7, tbEGy8, tbEGy9, tbEGy10}
        tbXAnax = {tbXAnax1, tbXAnax2, tbXAnax3, tbXAnax4, tbXAnax5, tbXAnax6, tbXAnax7, tbXAnax8, tbXAnax9, tbXAnax10}
        tbXAnay = {tbXAnay1, tbXAnay2, tbXAnay3, tbXAnay4, tbXAnay5, tbXAnay6, tbXAnay7, tbXAnay8, tbXAnay9, tbXAnay10}
        tbYAnax = {tbYAnax1, tbYAnax2, tbYAnax3, tbYAnax4, tbYAnax5, tbYAnax6, tbYAnax7, tbYAnax8, tbYAnax9, tbYAnax10}
        tbYAnay = {tbYAnay1, tbYAnay2, tbYAnay3, tbYAnay4, tbYAnay5, tbYAnay6, tbYAnay7, tbYAnay8, tbYAnay9, tbYAnay10}
        tbZVoltx = {tbZVoltx1, tbZVoltx2, tbZVoltx3, tbZVoltx4, tbZVoltx5, tbZVoltx6, tbZVoltx7, tbZVoltx8, tbZVoltx9, tbZVoltx10}
        tbZVolty = {tbZVolty1, tbZVolty2, tbZVolty3, tbZVolty4, tbZVolty5, tbZVolty6, tbZVolty7, tbZVolty8, tbZVolty9, tbZVolty10}
        ' Both arrays list inputs F, G, H, P, Q and R in the same order.
        DigitalIpDelayud = {udDIFDelay, udDIGDelay, udDIHDelay, udDIPDelay, udDIQDelay, udDIRDelay}
        tbDixName = {tbDIFName, tbDIGName, tbDIHName, tbDIPName, tbDIQName, tbDIRName}

        ' The template has ten columns added by name only, so each one holds strings.
        ' SaveSensorTable clones it so every saved calibration has the same ten-column shape, one
        ' column per point.
        sensor_table_template = New DataTable()
        For i As Integer = 1 To 10
            sensor_table_template.Columns.Add("value " & i)
        Next
        ' The stored calibrations (read by frmMain_Load) are offered by name.
        For Each pair In {New Object() {cbLOPSensors, frmMain.dsLOP}, New Object() {cbETSensors, frmMain.dsET}, New Object() {cbFSSensors, frmMain.dsFS}, New Object() {cbShltSensors, frmMain.dsET}}
            ' The shelter list is filled from dsET, the same data set as engine temperature, so
            ' both lists start with the same calibrations.
            For Each table As DataTable In CType(pair(1), DataSet).Tables
                CType(pair(0), ComboBox).Items.Add(table.TableName)
            Next
        Next
    End Sub

    Private Sub MarkChanged()
        ' Changes made while f_InputSensorCalib_init_complete is False, such as controls being
        ' filled at start-up, do not set frmMain.f_save_changes.
        If f_InputSensorCalib_init_complete Then frmMain.f_save_changes = True
    End Sub

    Private Sub Selection_Changed(sender As Object, e As EventArgs) Handles cbAIESource.SelectedIndexChanged, cbAIFSource.SelectedIndexChanged, cbAnaFLSSource.SelectedIndexChanged, cbAnaLOPSource.SelectedIndexChanged, cbEngTempSource.SelectedIndexChanged, cbTurboPresSource.SelectedIndexChanged, cbFuelAction.SelectedIndexChanged, cbLowAction.SelectedIndexChanged, cbRadAction.SelectedIndexChanged, cbTempAction.SelectedIndexChanged, cbDIFAction.SelectedIndexChanged, cbDIFActiv.SelectedIndexChanged, cbDIFPolarity.SelectedIndexChanged, cbDIFSource.SelectedIndexChanged, cbDIGAction.SelectedIndexChanged, cbDIGActiv.SelectedIndexChanged, cbDIGPolarity.SelectedIndexChanged, cbDIGSource.SelectedIndexChanged, cbDIHAction.SelectedIndexChanged, cbDIHActiv.SelectedIndexChanged, cbDIHPolarity.SelectedIndexChanged, cbDIHSource.SelectedIndexChanged, cbDIPAction.SelectedIndexChanged, cbDIPActiv.SelectedIndexChanged, cbDIPPolarity.SelectedIndexChanged, cbDIPSource.SelectedIndexChanged, cbDIQAction.SelectedIndexChanged, cbDIQActiv.SelectedIndexChanged, cbDIQPolarity.SelectedIndexChanged, cbDIQSource.SelectedIndexChanged, cbDIRAction.SelectedIndexChanged, cbDIRActiv.SelectedIndexChanged, cbDIRPolarity.SelectedIndexChanged, cbDIRSource.SelectedIndexChanged, chOilAlarm.CheckedChanged, chFuelAlarm.CheckedChanged, chFuelCktOpenAlarm.CheckedChanged, udDIFDelay.ValueChanged, udDIGDelay.ValueChanged, udDIHDelay.ValueChanged, udDIPDelay.ValueChanged, udDIQDelay.ValueChanged, udDIRDelay.ValueChanged, udFuelCap.ValueChanged, udFuelTheftTh.ValueChanged, udFuelThresh.ValueChanged, udFuelWarThresh.ValueChanged
        ' This handler is shared by every combo box, check box and up-down whose only side effect
        ' is to flag unsaved changes.
        MarkChanged()
    End Sub

    Private Sub chFuelShutdown_CheckedChanged(sender As Object, e As EventArgs) Handles chFuelShutdown.CheckedChanged
        ' The threshold box is locked while shutdown is off, but its value is kept and still read
        ' when the configuration is built.
        udFuelThresh.Enabled = chFuelShutdown.Checked
        MarkChanged()
    End Sub

    Private Sub chFuelWarning_CheckedChanged(sender As Object, e As EventArgs) Handles chFuelWarning.CheckedChanged
        udFuelWarThresh.Enabled = chFuelWarning.Checked
        MarkChanged()
    End Sub

    ''' <summary>
    ''' Clearing an up-down's text leaves its Value unchanged, so an emptied box is refilled from it.
    ''' </summary>
    Private Sub UpDown_Leave(sender As Object, e As EventArgs) Handles udDIFDelay.Leave, udDIGDelay.Leave, udDIHDelay.Leave, udFuelCap.Leave, udFuelTheftTh.Leave, udFuelThresh.Leave, udFuelWarThresh.Leave, udLowThres.Leave, udTempThres.Leave, udBTSUVThresh.Leave
        ' The code relies on Controls(1) being the up-down's edit box, whose text can be empty
        ' while Value still holds the last number.
        Dim ud As NumericUpDown = CType(sender, NumericUpDown)
        If ud.Controls(1).Text = "" Then ud.Controls(1).Text = ud.Value.ToString()
    End Sub

    ''' <summary>
    ''' The under-voltage track bar holds the threshold in tenths (0 to 600 for 0 to 60.0 V).
    ''' </summary>
    Private Sub trUVThres_Scroll(sender As Object, e As EventArgs) Handles trUVThres.Scroll
        ' A bar position of 125 becomes 12.5 in the up-down. Setting Value raises
        ' udBTSUVThresh_ValueChanged, which writes 125 back to the bar; that does not raise Scroll
        ' again, so the two handlers do not loop.
        udBTSUVThresh.Value = trUVThres.Value / 10D
    End Sub

    Private Sub udBTSUVThresh_ValueChanged(sender As Object, e As EventArgs) Handles udBTSUVThresh.ValueChanged
        ' A value of 12.34 gives CInt(123.4) = 123. A value whose tenths exceed the bar's Maximum
        ' leaves the bar where it was instead of making the assignment throw.
        If udBTSUVThresh.Value * 10 <= trUVThres.Maximum Then trUVThres.Value = CInt(udBTSUVThresh.Value * 10)
        MarkChanged()
    End Sub

    ''' <summary>
    ''' Input names: letters, digits, space and '.' only; Enter is swallowed.
    ''' </summary>
    Private Sub Name_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbDIFName.KeyPress, tbDIGName.KeyPress, tbDIHName.KeyPress, tbDIPName.KeyPress, tbDIQName.KeyPress, tbDIRName.KeyPress
        ' Asc gives the character code. Enter (13) is swallowed, while Backspace (8) and Ctrl+C
        ' (3) pass through without flagging a change.
        Dim c As Integer = Asc(e.KeyChar)
        If c = 13 Then
            e.Handled = True
        ElseIf c = 8 Or c = 3 Then
        ElseIf c < 32 Or (c > 32 And c < 46) Or (c > 57 And c < 65) Or (c > 90 And c < 97) Or c > 122 Then
            MsgBox("Please enter alphanumeric characters viz. A-Z, a-z, 0-9 and .", vbInformation)
            ' Replacing the character with code 0 drops the key. A rejected key never reaches
            ' MarkChanged.
            e.KeyChar = ChrW(0)
        Else
            ' The change is flagged on the key press itself, before the text box shows the new
            ' character.
            MarkChanged()
        End If
    End Sub

    ''' <summary>
    ''' Only F, G and H are handled here, so names P, Q and R get no default when left empty.
    ''' </summary>
    Private Sub Name_Leave(sender As Object, e As EventArgs) Handles tbDIFName.Leave, tbDIGName.Leave, tbDIHName.Leave
        ' An emptied name falls back to the input's default name.
        Dim tb As TextBox = CType(sender, TextBox)
        ' Substring(4, 1) takes the fifth character of the control name. For example, "tbDIGName"
        ' gives "G", so the text becomes "Auxiliary Input G".
        If tb.Text.Trim() = "" Then tb.Text = "Auxiliary Input " & tb.Name.Substring(4, 1)
    End Sub

    ''' <summary>
    ''' Sensor table cells: digits only (and one '.' in the y row); Enter moves to the next cell.
    ''' </summary>
    Private Sub TableCell_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tbLOPx1.KeyPress, tbLOPx2.KeyPress, tbLOPx3.KeyPress, tbLOPx4.KeyPress, tbLOPx5.KeyPress, tbLOPx6.KeyPress, tbLOPx7.KeyPress, tbLOPx8.KeyPress, tbLOPx9.KeyPress, tbLOPx10.KeyPress, tbETx1.KeyPress, tbETx2.KeyPress, tbETx3.KeyPress, tbETx4.KeyPress, tbETx5.KeyPress, tbETx6.KeyPress, tbETx7.KeyPress, tbETx8.KeyPress, tbETx9.KeyPress, tbETx10.KeyPress, tbFLSx1.KeyPress, tbFLSx2.KeyPress, tbFLSx3.KeyPress, tbFLSx4.KeyPress, tbFLSx5.KeyPress, tbFLSx6.KeyPress, tbFLSx7.KeyPress, tbFLSx8.KeyPress, tbFLSx9.KeyPress, tbFLSx10.KeyPress, tbShltx1.KeyPress, tbShltx2.KeyPress, tbShltx3.KeyPress, tbShltx4.KeyPress, tbShltx5.KeyPress, tbShltx6.KeyPress, tbShltx7.KeyPress, tbShltx8.KeyPress, tbShltx9.KeyPress, tbShltx10.KeyPress, tbLOPy1.KeyPress, tbLOPy2.KeyPress, tbLOPy3.KeyPress, tbLOPy4.KeyPress, tbLOPy5.KeyPress, tbLOPy6.KeyPress, tbLOPy7.KeyPress, tbLOPy8.KeyPress, tbLOPy9.KeyPress, tbLOPy10.KeyPress, tbETy1.KeyPress, tbETy2.KeyPress, tbETy3.KeyPress, tbETy4.KeyPress, tbETy5.KeyPress, tbETy6.KeyPress, tbETy7.KeyPress, tbETy8.KeyPress, tbETy9.KeyPress, tbETy10.KeyPress, tbFLSy1.KeyPress, tbFLSy2.KeyPress, tbFLSy3.KeyPress, tbFLSy4.KeyPress, tbFLSy5.KeyPress, tbFLSy6.KeyPress, tbFLSy7.KeyPress, tbFLSy8.KeyPress, tbFLSy9.KeyPress, tbFLSy10.KeyPress, tbShlty1.KeyPress, tbShlty2.KeyPress, tbShlty3.KeyPress, tbShlty4.KeyPress, tbShlty5.KeyPress, tbShlty6.KeyPress, tbShlty7.KeyPress, tbShlty8.KeyPress, tbShlty9.KeyPress, tbShlty10.KeyPress
        Dim tb As TextBox = CType(sender, TextBox)
        Dim c As Integer = Asc(e.KeyChar)
        If c = 13 Then
            ' Enter moves focus to the next box in the same row. In the tenth box, or in a box
            ' that belongs to no row, focus stays put.
            Dim row As TextBox() = TableRow(tb)
            Dim idx As Integer = Array.IndexOf(row, tb)
            If idx < row.Length - 1 Then row(idx + 1).Focus()
            e.Handled = True
        ElseIf c = 8 Then
        ElseIf e.KeyChar = "."c And tb.Name.Contains("y") And Not tb.Text.Contains(".") Then
        ElseIf e.KeyChar = "-"c And tb.Name.Contains("y") And tb.SelectionStart = 0 And Not tb.Text.Contains("-") Then
        ElseIf c < 48 Or c > 57 Then
            MessageBox.Show("Please enter numeric value")
            e.KeyChar = ChrW(0)
        End If
    End Sub

    ''' <summary>
    ''' The eight row arrays are searched, and each cell belongs to exactly one of them. Any other
    ''' box comes back as a one-element array, so Enter does nothing there.
    ''' </summary>
    Private Function TableRow(tb As TextBox) As TextBox()
        For Each row As TextBox() In {tbLOPx, tbETx, tbFLSx, tbShltx, tbLOPy, tbETy, tbFLSy, tbShlty}
            If Array.IndexOf(row, tb) >= 0 Then Return row
        Next
        Return {tb}
    End Function

    ''' <summary>
    ''' A cell left empty or out of its range is reset to the range's low end.
    ''' </summary>
    Private Sub TableCell_Leave(sender As Object, e As EventArgs) Handles tbLOPx1.Leave, tbLOPx2.Leave, tbLOPx3.Leave, tbLOPx4.Leave, tbLOPx5.Leave, tbLOPx6.Leave, tbLOPx7.Leave, tbLOPx8.Leave, tbLOPx9.Leave, tbLOPx10.Leave, tbETx1.Leave, tbETx2.Leave, tbETx3.Leave, tbETx4.Leave, tbETx5.Leave, tbETx6.Leave, tbETx7.Leave, tbETx8.Leave, tbETx9.Leave, tbETx10.Leave, tbFLSx1.Leave, tbFLSx2.Leave, tbFLSx3.Leave, tbFLSx4.Leave, tbFLSx5.Leave, tbFLSx6.Leave, tbFLSx7.Leave, tbFLSx8.Leave, tbFLSx9.Leave, tbFLSx10.Leave, tbShltx1.Leave, tbShltx2.Leave, tbShltx3.Leave, tbShltx4.Leave, tbShltx5.Leave, tbShltx6.Leave, tbShltx7.Leave, tbShltx8.Leave, tbShltx9.Leave, tbShltx10.Leave, tbLOPy1.Leave, tbLOPy2.Leave, tbLOPy3.Leave, tbLOPy4.Leave, tbLOPy5.Leave, tbLOPy6.Leave, tbLOPy7.Leave, tbLOPy8.Leave, tbLOPy9.Leave, tbLOPy10.Leave, tbETy1.Leave, tbETy2.Leave, tbETy3.Leave, tbETy4.Leave, tbETy5.Leave, tbETy6.Leave, tbETy7.Leave, tbETy8.Leave, tbETy9.Leave, tbETy10.Leave, tbFLSy1.Leave, tbFLSy2.Leave, tbFLSy3.Leave, tbFLSy4.Leave, tbFLSy5.Leave, tbFLSy6.Leave, tbFLSy7.Leave, tbFLSy8.Leave, tbFLSy9.Leave, tbFLSy10.Leave, tbShlty1.Leave, tbShlty2.Leave, tbShlty3.Leave, tbShlty4.Leave, tbShlty5.Leave, tbShlty6.Leave, tbShlty7.Leave, tbShlty8.Leave, tbShlty9.Leave, tbShlty10.Leave
        Dim tb As TextBox = CType(sender, TextBox)
        Dim low As Double, high As Double, unit As String
        ' The range comes from the name prefix. A name matching none of the prefixes exits without
        ' checking the value or marking a change.
        If tb.Name.StartsWith("tbLOPx") Then
            low = 0 : high = 1000 : unit = "ohm"
        ElseIf tb.Name.StartsWith("tbLOPy") Then
            low = 0 : high = 10 : unit = "bar"
        ElseIf tb.Name.StartsWith("tbETx") Then
            low = 0 : high = 1000 : unit = "ohm"
        ElseIf tb.Name.StartsWith("tbETy") Then
            low = -25 : high = 300 : unit = "°C"
        ElseIf tb.Name.StartsWith("tbFLSx") Then
            low = 0 : high = 1000 : unit = "ohm"
        ElseIf tb.Name.StartsWith("tbFLSy") Then
            low = 0 : high = 100 : unit = "%"
        ElseIf tb.Name.StartsWith("tbShltx") Then
            low = 0 : high = 1000 : unit = "ohm"
        ElseIf tb.Name.StartsWith("tbShlty") Then
            low = -25 : high = 300 : unit = "°C"
        Else
            Exit Sub
        End If
        ' Val reads the leading number and ignores the rest, always with '.' as the decimal point,
        ' so "-" reads as 0 and "2.5x" reads as 2.5. FinaliseConfiguration_103 instead parses y
        ' values with Double.Parse in the current culture.
        Dim value As Double = Val(tb.Text)
        ' For example, an ET y of 350 is above 300, so the message shows "-25 - 300 °C", the box
        ' is reset to -25 and focus goes back to it.
        If tb.Text.Trim() = "" Or value < low Or value > high Then
            MsgBox("Value out of range." + vbNewLine + "Valid range : " & low & " - " & high & " " & unit & ".", MsgBoxStyle.Exclamation)
            tb.Text = low.ToString()
            tb.Focus()
        Else
            MarkChanged()
        End If
    End Sub

    Private Sub btLOPSave_Click(sender As Object, e As EventArgs) Handles btLOPSave.Click
        ' Each Save button passes its own data set, file name, list and rows to the shared save
        ' routine.
        SaveSensorTable(frmMain.dsLOP, "LOP_calib.cfs", cbLOPSensors, tbLOPx, tbLOPy)
    End Sub

    Private Sub cbLOPSensors_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbLOPSensors.SelectedIndexChanged
        ShowSensorTable(frmMain.dsLOP, cbLOPSensors, tbLOPx, tbLOPy)
    End Sub

    Private Sub btETSave_Click(sender As Object, e As EventArgs) Handles btETSave.Click
        SaveSensorTable(frmMain.dsET, "ET_calib.cfs", cbETSensors, tbETx, tbETy)
    End Sub

    Private Sub cbETSensors_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbETSensors.SelectedIndexChanged
        ShowSensorTable(frmMain.dsET, cbETSensors, tbETx, tbETy)
    End Sub

    Private Sub btFSSave_Click(sender As Object, e As EventArgs) Handles btFSSave.Click
        SaveSensorTable(frmMain.dsFS, "FS_calib.cfs", cbFSSensors, tbFLSx, tbFLSy)
    End Sub

    Private Sub cbFSSensors_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbFSSensors.SelectedIndexChanged
        ShowSensorTable(frmMain.dsFS, cbFSSensors, tbFLSx, tbFLSy)
    End Sub

    Private Sub btnShltSave_Click(sender As Object, e As EventArgs) Handles btnShltSave.Click
        ' The shelter table is saved into dsET and ET_calib.cfs, the same store as the
        ' engine-temperature curves. A name saved here therefore replaces an ET calibration of the
        ' same name, but it appears only in this screen's list.
        SaveSensorTable(frmMain.dsET, "ET_calib.cfs", cbShltSensors, tbShltx, tbShlty)
    End Sub

    Private Sub cbShltSensors_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbShltSensors.SelectedIndexChanged
        ShowSensorTable(frmMain.dsET, cbShltSensors, tbShltx, tbShlty)
    End Sub

    ''' <summary>
    ''' Stores the table shown as a named calibration (row 0 x, row 1 y) in the data set and its file
    ''' beside the program, and selects it.
    ''' </summary>
    Friend Sub SaveSensorTable(ds As DataSet, fileName As String, sensors As ComboBox, x As TextBox(), y As TextBox())
        ' Any exception from the dialogs or the file write shows one message. If WriteXml fails,
        ' the new table is already in the data set, but the list is not updated.
        Try
            Dim cal_name As String = InputBox("Please enter name for new calibration.", "Calibration")
            ' InputBox returns an empty string on Cancel, so Cancel and an empty name both leave
            ' without saving.
            If String.IsNullOrEmpty(cal_name) Then Exit Sub
            If ds.Tables.Contains(cal_name) Then
                If MsgBox("File already exists. Would you like to replace this?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                ' On replace, the old table and its list entry are removed first, so the new entry
                ' is added at the end of the list.
                ds.Tables.Remove(cal_name)
                sensors.Items.Remove(cal_name)
            End If
            ' Clone copies only the ten columns, with no rows.
            Dim dt As DataTable = sensor_table_template.Clone()
            dt.TableName = cal_name
            ' Cells are stored as the typed text, so "2.5" is saved exactly as typed.
            dt.Rows.Add(x.Select(Function(t) CObj(t.Text)).ToArray())
            dt.Rows.Add(y.Select(Function(t) CObj(t.Text)).ToArray())
            ds.Tables.Add(dt)
            ' WriteXml writes the whole data set, every calibration in it, over the file in the
            ' program's folder.
            ds.WriteXml(IO.Path.Combine(My.Application.Info.DirectoryPath, fileName))
            sensors.Items.Add(cal_name)
            ' Selecting the new name raises SelectedIndexChanged, which reloads the same values
            ' through ShowSensorTable and flags a change.
            sensors.SelectedItem = cal_name
        Catch ex As Exception
            MsgBox("Cannot access sensor calibation file.", MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Private Sub ShowSensorTable(ds As DataSet, sensors As ComboBox, x As TextBox(), y As TextBox())
        ' The method leaves if nothing is selected or the name is not in the data set. Otherwise
        ' it expects at least two rows and ten columns: row 0 holds x and row 1 holds y.
        If sensors.SelectedItem Is Nothing OrElse Not ds.Tables.Contains(sensors.SelectedItem.ToString()) Then Exit Sub
        Dim table As DataTable = ds.Tables(sensors.SelectedItem.ToString())
        For i As Integer = 0 To 9
            x(i).Text = table.Rows(0)(i).ToString()
            y(i).Text = table.Rows(1)(i).ToString()
        Next
        ' Loading a stored calibration into the boxes counts as an unsaved change.
        MarkChanged()
    End Sub
End Class
