' Reacts to the S4 sensor choice and filters typing in the S4 calibration table. The selection
' handler compares the lower-cased item text against each known sensor label and runs the first
' branch that matches. Each matching branch reloads default table cells, shows the matching panels
' and sets threshold ranges for the active frmMain.Parameter_set. Every run ends by saving the
' changes. The flags flagFuelAsVoltageUsed and flagFuelAsResistiveRemoved let the fuel 0-5V branch
' remove "Fuel Level Sensor" from cbAnalogFLSSource and a later "Not used" or "Digital Input P"
' choice add it back once. The key handler moves focus with Enter, clears with Esc or space, and
' allows only digits and limited separators.
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' SelectedItem must not be Nothing, because every comparison calls ToString on it. Both sides
    ''' are lower-cased, so a match ignores case. An item that matches no branch changes nothing but
    ''' is still saved.
    ''' </summary>
    Private Sub cbS4SensorSelection_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbS4SensorSelection.SelectedIndexChanged

        If cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("Not used".ToLower) Then
            LoadDefaultTableCellValuesForS4Table()
            pS4DigitalInput.Visible = False
            pS4AuxSensor.Visible = False
            Panel3.Visible = False
            gbS4FuelTankMod.Visible = False
            ' On these sets the ranges become 0–9.8 for shutdown and 0–10 for warning; on every
            ' other set both are 0–1000. A NumericUpDown moves its Value to the new Maximum when
            ' the Maximum drops below it.
            If frmMain.Parameter_set.Equals("GC1X_R1") Or frmMain.Parameter_set.Equals("GC701_R1") Or frmMain.Parameter_set = "GC500_R2" Or frmMain.Parameter_set.Equals("GC700_R1") _
                Or frmMain.Parameter_set = "GC500_R3" Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC1200_R6" _
                Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Then
                cbS4DigitalInputSource.SelectedIndex = 0
                udS4ShutdownThreshold.Minimum = 0
                udS4ShutdownThreshold.Maximum = CType(9.8, Decimal)
                udS4WarningThreshold.Minimum = 0
                udS4WarningThreshold.Maximum = 10
            Else
                cbS4DigitalInputSource.SelectedIndex = 0
                udS4ShutdownThreshold.Minimum = 0
                udS4ShutdownThreshold.Maximum = 1000
                udS4WarningThreshold.Minimum = 0
                udS4WarningThreshold.Maximum = 1000
            End If

            ' The entry is added back only if the fuel 0-5V branch removed it, and the flag is
            ' cleared so a second pass cannot add a duplicate.
            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
                flagFuelAsVoltageUsed = False
                If flagFuelAsResistiveRemoved = True Then
                    cbAnalogFLSSource.Items.Add("Fuel Level Sensor")
                    flagFuelAsResistiveRemoved = False
                End If
            End If

        ElseIf cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("Digital Input P".ToLower) Then
            LoadDefaultTableCellValuesForS4Table()
            pS4DigitalInput.Visible = True
            pS4AuxSensor.Visible = False
            Panel3.Visible = False
            gbS4FuelTankMod.Visible = False

            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
                flagFuelAsVoltageUsed = False
                If flagFuelAsResistiveRemoved = True Then
                    cbAnalogFLSSource.Items.Add("Fuel Level Sensor")
                    flagFuelAsResistiveRemoved = False
                End If
            End If

        ElseIf cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("Digital Input I".ToLower) Then
            ' Unlike "Digital Input P", this path does not touch the fuel flags or
            ' cbAnalogFLSSource.
            LoadDefaultTableCellValuesForS4Table()
            pS4DigitalInput.Visible = True
            pS4AuxSensor.Visible = False
            Panel3.Visible = False
            gbS4FuelTankMod.Visible = False
            tbS4DigitalInputName.Text = "Auxiliary Input I"

        ElseIf cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor".ToLower) _
        Or cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("4-20mA Sensor".ToLower) _
        Or cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor (4-20 mA LOP)".ToLower) _
        Or cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("LOP 4-20mA Sensor".ToLower) Then
            ' The four current-loop labels share this path. The wide 0–1000 range is set before
            ' the 9.8 and 10 defaults so those values always fit. Later set-specific code may
            ' narrow the range.
            LoadDefaultTableCellValuesForS4Table()
            udS4ShutdownThreshold.Minimum = 0
            udS4ShutdownThreshold.Maximum = 1000
            udS4ShutdownThreshold.Value = CType(9.8, Decimal)
            udS4WarningThreshold.Minimum = 0
            udS4WarningThreshold.Maximum = 1000
            udS4WarningThreshold.Value = 10
            pS4DigitalInput.Visible = False
            pS4AuxSensor.Visible = True
            Panel3.Visible = False
            gbS4FuelTankMod.Visible = False
            lblS4x.Text = "mA"
            cbS4DigitalInputSource.SelectedIndex = 0
            If frmMain.Parameter_set = "GC1X_R1" Or frmMain.Parameter_set = "GC1031_R1" Or frmMain.Parameter_set = "GC1031_R2" Or frmMain.Parameter_set = "GC701_R1" _
                Or frmMain.Parameter_set = "GC700_R1" Or frmMain.Parameter_set = "GC500_R2" Or frmMain.Parameter_set = "GC1031_R3" Or frmMain.Parameter_set = "GC1031_R4" _
                Or frmMain.Parameter_set = "GC1031_R5" Or frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC500_R3" _
                Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC600_R1" _
                Or frmMain.Parameter_set = "GC1031_R7" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Then
                ' For these sets, speed select 1 on the governor form is reset to its first entry.
                ' The warning minimum rises to 0.2, so the default of 10 still fits under the 10
                ' maximum.
                frmGovernor.cbSetSpeedSel1.SelectedIndex = 0
                udS4ShutdownThreshold.Minimum = 0
                udS4ShutdownThreshold.Maximum = CType(9.8, Decimal)
                udS4WarningThreshold.Minimum = CType(0.2, Decimal)
                udS4WarningThreshold.Maximum = 10
                ' Only index 2 is switched to "Not used". The 0-5V branch does this whatever the
                ' index is.
                If cbAnalogLOPResSource.SelectedIndex = 2 Then cbAnalogLOPResSource.SelectedItem = "Not used"

                ' This subset takes shutdown 2 and warning 3, which fit the 0–9.8 and 0.2–10
                ' ranges, and gets the plain default table. The other listed sets get the custom
                ' default table instead.
                If frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC500_R3" Or frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Then
                    udS4ShutdownThreshold.Value = 2
                    udS4WarningThreshold.Value = 3
                    LoadDefaultTableCellValuesForS4Table()
                Else
                    LoadCustomDefaultTableCellValuesForS4Table()
                End If
            End If

            If frmMain.Parameter_set = "SGC421_R3" Then
                M_Initilization_Controls.SetDropDownProperties(cbS4CircuitFaultAction, myDefinitions.Warning11)
            End If

            ' No branch in this handler hides these two panels again, so once shown they stay
            ' visible when the selection changes.
            If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                pS4ThresholdType.Visible = True
                pS4AuxSensorAlarmName.Visible = True
            End If
        ElseIf cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("0-5V Sensor".ToLower) Or cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("LOP (0-5V) Sensor".ToLower) Then
            LoadDefaultTableCellValuesForS4Table()
            udS4ShutdownThreshold.Minimum = 0
            udS4ShutdownThreshold.Maximum = 1000
            udS4ShutdownThreshold.Value = CType(9.8, Decimal)
            udS4WarningThreshold.Minimum = 0
            udS4WarningThreshold.Maximum = 1000
            udS4WarningThreshold.Value = 10
            pS4DigitalInput.Visible = False
            pS4AuxSensor.Visible = True
            gbS4FuelTankMod.Visible = False
            Panel3.Visible = False
            lblS4x.Text = "volt"
            cbS4DigitalInputSource.SelectedIndex = 0
            If frmMain.Parameter_set = "GC1X_R1" Or frmMain.Parameter_set = "GC1031_R1" Or frmMain.Parameter_set = "GC1031_R2" Or frmMain.Parameter_set = "GC701_R1" _
                Or frmMain.Parameter_set = "GC700_R1" Or frmMain.Parameter_set = "GC500_R2" Or frmMain.Parameter_set = "GC1031_R3" Or frmMain.Parameter_set = "GC1031_R4" _
                Or frmMain.Parameter_set = "GC1031_R5" Or frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC500_R3" _
                Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC600_R1" _
                Or frmMain.Parameter_set = "GC1031_R7" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Then
                frmGovernor.cbSetSpeedSel1.SelectedIndex = 0
                udS4ShutdownThreshold.Minimum = 0
                udS4ShutdownThreshold.Maximum = CType(9.8, Decimal)
                udS4WarningThreshold.Minimum = CType(0.2, Decimal)
                udS4WarningThreshold.Maximum = 10

                cbAnalogLOPResSource.SelectedItem = "Not used"
            End If

            If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                pS4ThresholdType.Visible = True
                pS4AuxSensorAlarmName.Visible = True
                ' Raises the warning floor to 0.2 for these sets as well, while the maximum stays
                ' 1000.
                udS4WarningThreshold.Minimum = CType(0.2, Decimal)
            End If
            If frmMain.Parameter_set = "SGC421_R3" Then
                M_Initilization_Controls.SetDropDownProperties(cbS4CircuitFaultAction, myDefinitions.Warning5)
            End If
        ElseIf cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("Fuel 0-5V Sensor".ToLower) Then
            LoadDefaultTableCellValuesForS4Table()
            pS4DigitalInput.Visible = False
            pS4AuxSensor.Visible = True
            ' Only on the GC2111/GC2113 sets does this branch reshape the panel, limit each cell
            ' to 3 characters and switch the fuel level sensor from resistive to voltage. On other
            ' sets it only shows the panels.
            Panel3.Visible = True

            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
                GroupBox4.Visible = False
                pS4AuxSensor.Height = 340
                gbS4FuelTankMod.Visible = True
                lblS4FuelVoltCap.Visible = False
                udS4FuelVoltCap.Visible = False
                Label83.Visible = False
                lblS4x.Text = "volt"
                lblS4y.Text = "Fuel Level(%)"
                For i As Integer = 0 To 9
                    tbS4x(i).MaxLength = 3
                    tbS4y(i).MaxLength = 3
                Next

                flagFuelAsVoltageUsed = True
                ' Marks the entry as removed so that a later "Not used" or "Digital Input P"
                ' choice puts it back.
                flagFuelAsResistiveRemoved = True

                cbAnalogFLSSource.Items.Remove("Fuel Level Sensor")
            End If

            cbS4DigitalInputSource.SelectedIndex = 0

        ElseIf cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("Coolant Temp Sensor".ToLower) Then
            LoadDefaultTableCellValuesForS4Table()
            Panel3.Visible = False
            pS4DigitalInput.Visible = False
            pS4AuxSensor.Visible = True
            gbS4FuelTankMod.Visible = False
            cbS4DigitalInputSource.SelectedIndex = 0
            ' Threshold ranges, units and x-cell lengths are set before the coolant table defaults
            ' are loaded.
            SetPropertiesForCoolantTempSensor()
        End If
        InputSensorCalibSaveChanges()
    End Sub

    Private Sub SetPropertiesForCoolantTempSensor()
        ' Warning spans -50 to 248 and shutdown spans -48 to 250, so each warning limit sits 2 °C
        ' below the matching shutdown limit.
        udS4ShutdownThreshold.Minimum = -48
        udS4ShutdownThreshold.Maximum = 250
        udS4WarningThreshold.Minimum = -50
        udS4WarningThreshold.Maximum = 248
        lblS4y.Text = "Temperature (°C)"
        lblS4ShutdownThresholdUnit.Text = "°C"
        lblS4WarningThresholdUnit.Text = "°C"
        For i As Integer = 0 To 9
            ' Cells 0 to 9 allow 4 characters here, against 3 in the fuel layout.
            tbS4x(i).MaxLength = 4
        Next
        LoadDefaultTableCellValuesForS4CoolantTemp()
    End Sub

    Private Sub tbS4x_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbS4x1.KeyPress, tbS4x2.KeyPress, tbS4x3.KeyPress, tbS4x4.KeyPress, tbS4x5.KeyPress, tbS4x6.KeyPress, tbS4x7.KeyPress, tbS4x8.KeyPress, tbS4x9.KeyPress, tbS4x10.KeyPress
        ' idx starts at 0, so a sender not found in tbS4x is treated as the first cell.
        Dim idx As UInt16

        If Asc(e.KeyChar) = Keys.Enter Then
            For i = 0 To tbS4x.GetUpperBound(0)
                If sender Is tbS4x(i) Then
                    idx = i
                    Exit For
                End If
            Next
            ' Enter on cells 0–8 moves to the next x cell, and Enter on the tenth moves to the
            ' first y cell, tbS4y1.
            If idx < 9 Then
                tbS4x(idx + 1).Focus()
            Else
                tbS4y1.Focus()
            End If
            ' Marking Enter as handled keeps the character out of the text box.
            e.Handled = True


        ElseIf Not (Asc(e.KeyChar) = Keys.Back Or _
           Asc(e.KeyChar) = 3) Then
            ' Backspace and Ctrl+C (code 3) skip every check. Esc or space empties the whole cell
            ' instead of inserting anything.
            If (Asc(e.KeyChar) = Keys.Escape) Or (Asc(e.KeyChar) = 32) Then
                e.Handled = True
                DirectCast(sender, TextBox).Clear()

            ElseIf Not (Asc(e.KeyChar) = Keys.Back Or _
                 Asc(e.KeyChar) = 127) Then

                ' Any character other than a digit 0–9, '.' or ',' becomes NUL, so nothing is
                ' inserted.
                If (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) _
                And Asc(e.KeyChar) <> 46 And Asc(e.KeyChar) <> 44 Then

                    e.KeyChar = ChrW(0)
                ElseIf (frmMain.Parameter_set = "20" And cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor".ToLower)) Or (frmMain.Parameter_set = "GC2X_R1" And cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor".ToLower)) Or (frmMain.Parameter_set = "GC2X_R2" And cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor".ToLower)) Or (frmMain.Parameter_set = "GC2X_R3" And cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor".ToLower)) Or (((frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC421_R3")) And cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("4-20mA Sensor".ToLower)) Or (((frmMain.Parameter_set = "SGC110_R2") Or (frmMain.Parameter_set = "SGC120_R2") Or (frmMain.Parameter_set = "SGC110_R3") Or (frmMain.Parameter_set = "SGC120_R3")) And cbS4SensorSelection.SelectedItem.ToString.ToLower.Equals("S4 Sensor (4-20 mA LOP)".ToLower())) Then

                    ' For these parameter set and sensor pairs the x values must be whole numbers,
                    ' so either separator is refused with a message.
                    If (e.KeyChar = "."c) Or (e.KeyChar = ","c) Then
                        e.Handled = True
                        MessageBox.Show("Please enter numeric value")
                    End If

                Else
                    'field can't start with the decimal separator
                    If (e.KeyChar = "."c) AndAlso TryCast(sender, TextBox).Text.IndexOf("."c) > -1 Then
                        ' Otherwise a second '.' is refused, checked against the whole current
                        ' text and not the selection. A ',' is not limited here.
                        e.Handled = True
                    ElseIf (e.KeyChar = "."c) AndAlso TryCast(sender, TextBox).Text.Length = 0 Then
                        e.Handled = True
                    End If
                End If
            End If
        End If

    End Sub
End Class
