' Reacts to a new sensor type in cbLOPCurrSelectn by reloading the S3 table defaults, showing the
' matching panel, and setting threshold ranges, default values and unit labels for that type. The
' frmMain.Parameter_set string picks which variant rules apply in each branch. Two form-level
' flags, flagLopAsCurrentUsed and flagLopAsResistiveRemoved, track whether the "Lube Oil Pressure"
' entries have been taken out of cbAnalogLOPResSource, so a later selection puts them back only
' once. The handler also changes controls on frmEngine, frmModule and frmGovernor, and ends by
' calling InputSensorCalibSaveChanges.
Partial Public Class InputSensorCalib
    Inherits Form

    ''' <summary>
    ''' Each branch test lowercases both the selected text and the literal, so matching ignores
    ''' case. SelectedItem must not be Nothing when this runs, because every test calls ToString on
    ''' it. Text that matches no branch goes straight to the governor check and the save at the end.
    ''' </summary>
    Private Sub cbLOPCurrSelectn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbLOPCurrSelectn.SelectedIndexChanged
        ' "Not used" hides both the digital-input panel and the analog panel, so no sensor
        ' settings stay visible.
        If cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Not used".ToLower) Then
            LoadDefaultTableCellValuesForS3Table()
            pCurrSensDIO.Visible = False
            pLOPCurrAna.Visible = False
            ' Puts the digital-input source back on its first entry, so an unused input keeps no
            ' source.
            cbDIOSource.SelectedIndex = 0
            ' Widening both ranges to 0–1000 keeps any value set by another branch (at most 10
            ' here), because a NumericUpDown clamps its Value only when the new bounds exclude it.
            udLOPCurShtThresh.Minimum = 0
            udLOPCurShtThresh.Maximum = 1000
            udLOPCurWarnThresh.Minimum = 0
            udLOPCurWarnThresh.Maximum = 1000


            ' For these parameter sets the input no longer acts as a current sensor, so the
            ' current flag is cleared and the resistive entry may be restored.
            If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "88" Or frmMain.Parameter_set = "GC2X_R1" _
                      Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC711_R2" Or _
                      frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or _
                      frmMain.Parameter_set = "GC1211_R6" Or frmMain.Parameter_set = "GC1111_R1" Or frmMain.Parameter_set = "GC2111_R5" Or _
                      frmMain.Parameter_set = "GC611_R2" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC2X_R4" _
                      Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "SGC421_R2" Or _
                      frmMain.Parameter_set = "SGC421_R3" Or frmMain.Parameter_set = "GC2111_R6" Then

                flagLopAsCurrentUsed = False
                ' The item is re-added only if an earlier branch removed it. The three excluded
                ' sets are handled in the next block, which also restores the J1939 entry.
                ' Example: with GC2111_R5 this block clears flagLopAsCurrentUsed but skips the
                ' Add, and the block below re-adds both entries.
                If flagLopAsResistiveRemoved And Not (frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6") Then
                    cbAnalogLOPResSource.Items.Add("Lube Oil Pressure")
                    flagLopAsResistiveRemoved = False
                End If

            End If

            ' These three sets can also lose "Lube Oil Pressure By J1939" in the voltage and
            ' current branches. The J1939 entry is restored only when frmModule.chCANJ1939 is
            ' checked. Items.Add appends, so restored entries go to the end of the list.
            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
                flagLopAsCurrentUsed = False
                If flagLopAsResistiveRemoved Then
                    cbAnalogLOPResSource.Items.Add("Lube Oil Pressure")
                    If frmModule.chCANJ1939.Checked Then
                        cbAnalogLOPResSource.Items.Add("Lube Oil Pressure By J1939")
                    End If
                    ' Clearing the flag here stops a second "Not used" selection from adding a
                    ' duplicate entry.
                    flagLopAsResistiveRemoved = False
                End If
            End If
        ElseIf cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Digital Input O".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Digital Input I".ToLower) Then
            LoadDefaultTableCellValuesForS3Table()
            pCurrSensDIO.Visible = True
            pLOPCurrAna.Visible = False

            ' This is the same set list as the "Not used" branch, with the same split: the three
            ' J1939-aware sets are excluded from the plain re-add and handled just below.
            If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "88" Or _
                  frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or _
                  frmMain.Parameter_set = "GC711_R2" Or frmMain.Parameter_set = "GC611_R2" Or _
                  frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or _
                  frmMain.Parameter_set = "GC1211_R6" Or frmMain.Parameter_set = "GC1111_R1" Or _
                  frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2X_R3" Or _
                   frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC2X_R4" Or _
                  frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2112_R40" Or _
                         frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Or frmMain.Parameter_set = "GC2111_R6" Then

                flagLopAsCurrentUsed = False

                If flagLopAsResistiveRemoved And Not (frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6") Then
                    cbAnalogLOPResSource.Items.Add("Lube Oil Pressure")
                    flagLopAsResistiveRemoved = False
                End If

            End If
            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then

                flagLopAsCurrentUsed = False

                If flagLopAsResistiveRemoved Then
                    cbAnalogLOPResSource.Items.Add("Lube Oil Pressure")
                    If frmModule.chCANJ1939.Checked Then
                        cbAnalogLOPResSource.Items.Add("Lube Oil Pressure By J1939")
                    End If
                    flagLopAsResistiveRemoved = False
                End If

            End If
        ElseIf cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("S3 Sensor".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("4-20mA Sensor".ToLower) Then
            LoadDefaultTableCellValuesForS3Table()
            udLOPCurShtThresh.Minimum = 0
            udLOPCurShtThresh.Maximum = 1000
            ' Maximum is set before Value. A NumericUpDown throws when Value is assigned outside
            ' its current range, so reversing the order could fail if an earlier branch had left a
            ' smaller maximum.
            udLOPCurShtThresh.Value = 9.8
            udLOPCurWarnThresh.Minimum = 0
            udLOPCurWarnThresh.Maximum = 1000
            udLOPCurWarnThresh.Value = 10
            lblLOPCurShtThreshUnit.Text = ""
            lblLOPCurWarnThreshUnit.Text = ""
            lblS3xUnits.Text = "mA"
            lblS3yUnits.Text = "Value"
            pCurrSensDIO.Visible = False
            pLOPCurrAna.Visible = True
            cbDIOSource.SelectedIndex = 0
            ' This list also includes GC1211_R7 and GC1211_R8. For these sets the S3
            ' threshold-type and alarm-name panels and the fault-action list are shown, and the
            ' circuit-alarm checkbox is hidden in its place.
            If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "88" Or _
                  frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or _
                  frmMain.Parameter_set = "GC711_R2" Or frmMain.Parameter_set = "GC611_R2" Or _
                  frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or _
                  frmMain.Parameter_set = "GC1211_R6" Or frmMain.Parameter_set = "GC1111_R1" Or _
                  frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2X_R3" Or _
                  frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC2X_R4" Or _
                  frmMain.Parameter_set = "GC1211_R8" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2112_R40" Or _
                  frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Or frmMain.Parameter_set = "GC2111_R6" Then
                pS3ThresholdType.Visible = True
                pS3AuxSensorAlarmName.Visible = True
                cbS3CircuitFaultAction.Visible = True
                chLOPCurCktAlarm.Visible = False
            End If
            ' SGC421_R3 gets its fault-action choices from SetDropDownProperties with Warning11.
            If frmMain.Parameter_set = "SGC421_R3" Then
                SetDropDownProperties(cbS3CircuitFaultAction, Warning11)
            End If

            ' Unlike the other branches, this restore does not exclude the three J1939-aware sets
            ' and never re-adds the J1939 entry. For GC2111_R5 only "Lube Oil Pressure" comes
            ' back.
            If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "88" Or frmMain.Parameter_set = "GC2X_R1" Or _
                  frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC711_R2" Or _
                  frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or _
                  frmMain.Parameter_set = "GC1211_R6" Or frmMain.Parameter_set = "GC1111_R1" Or frmMain.Parameter_set = "GC2111_R5" Or _
                  frmMain.Parameter_set = "GC611_R2" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC2X_R4" _
                  Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "SGC421_R2" Or _
                  frmMain.Parameter_set = "SGC421_R3" Or frmMain.Parameter_set = "GC2111_R6" Then
                flagLopAsCurrentUsed = False
                If flagLopAsResistiveRemoved Then
                    cbAnalogLOPResSource.Items.Add("Lube Oil Pressure")
                    flagLopAsResistiveRemoved = False
                End If
            End If

        ElseIf cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("0-5V Sensor".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP (0-5V) Sensor".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 0-5V Sensor".ToLower) Then
            LoadDefaultTableCellValuesForS3Table()
            udLOPCurShtThresh.Minimum = 0
            udLOPCurShtThresh.Maximum = 1000
            udLOPCurShtThresh.Value = 9.8
            udLOPCurWarnThresh.Minimum = 0
            udLOPCurWarnThresh.Maximum = 1000
            udLOPCurWarnThresh.Value = 10
            lblLOPCurShtThreshUnit.Text = ""
            lblLOPCurWarnThreshUnit.Text = ""
            lblS3xUnits.Text = "volt"
            lblS3yUnits.Text = "Value"

            ' For these sets the table's y axis is in bar, and the ranges shrink to 0–9.8 and
            ' 0–10. The values were just set to 9.8 and 10, so they sit exactly at the new
            ' maximums and are not clamped.
            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
                lblS3yUnits.Text = "bar"
                ' The x and y textbox arrays are indexed 0 to 9, giving ten calibration points. An
                ' x cell holds up to 4 characters and a y cell up to 3.
                For i As Integer = 0 To 9 Step 1
                    tbLOPCurrx(i).MaxLength = 4
                    tbLOPCurry(i).MaxLength = 3
                Next
                udLOPCurShtThresh.Minimum = 0
                udLOPCurShtThresh.Maximum = 9.8
                udLOPCurWarnThresh.Minimum = 0
                udLOPCurWarnThresh.Maximum = 10
                chLOPCurCktAlarm.Visible = False
                cbS3CircuitFaultAction.Visible = True
                ' The fault-action list is rebuilt from Warning1 before "None" is selected, so the
                ' selection is made against the new items.
                SetDropDownProperties(cbS3CircuitFaultAction, Warning1)
                cbS3CircuitFaultAction.SelectedItem = "None"
                ' Here the voltage input takes over the LOP role, so the resistive entries are
                ' removed and the flag records it for a later restore. Removing an item that is
                ' not in the list does nothing.
                flagLopAsvoltUsed = True
                flagLopAsResistiveRemoved = True
                If frmModule.chCANJ1939.Checked Then
                    cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure")
                    cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure By J1939")
                Else
                    cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure")
                End If
            End If
            ' These sets use the same cell widths, but the circuit-alarm checkbox is unchecked and
            ' left enabled. The 4-20mA branch instead checks it and disables it.
            If frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC1211_R8" Then
                lblS3yUnits.Text = "bar"
                For i As Integer = 0 To 9 Step 1
                    tbLOPCurrx(i).MaxLength = 4
                    tbLOPCurry(i).MaxLength = 3
                Next
                chLOPCurCktAlarm.Checked = False
                chLOPCurCktAlarm.Enabled = True
                ' For GC1211_R8, choosing this sensor clears frmEngine.chEngNewLOP.
                If frmMain.Parameter_set = "GC1211_R8" Then
                    frmEngine.chEngNewLOP.Checked = False
                End If
                ' Only GC1111_R2 removes the resistive entries in this block. It removes the J1939
                ' entry as well when frmModule.chCANJ1939 is checked.
                If frmMain.Parameter_set = "GC1111_R2" Then
                    flagLopAsvoltUsed = True
                    flagLopAsResistiveRemoved = True
                    If frmModule.chCANJ1939.Checked Then
                        cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure")
                        cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure By J1939")
                    Else
                        cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure")
                    End If
                ElseIf frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1211_R8" Then
                    ' For GC1211_R7 and R8 the resistive source is moved to index 3 if it showed
                    ' "Fuel Level", and otherwise to index 0. SelectedItem must be set here, since
                    ' Equals is called on it.
                    If cbAnalogLOPResSource.SelectedItem.Equals("Fuel Level") Then
                        cbAnalogLOPResSource.SelectedIndex = 3
                    Else
                        cbAnalogLOPResSource.SelectedIndex = 0
                    End If
                End If
            End If

            ' The panel choice comes after the set-specific block, so those blocks cannot override
            ' which panel is shown.
            pCurrSensDIO.Visible = False
            pLOPCurrAna.Visible = True
            cbDIOSource.SelectedIndex = 0
            If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then

                pS3ThresholdType.Visible = True
                pS3AuxSensorAlarmName.Visible = True
                cbS3CircuitFaultAction.Visible = True
                chLOPCurCktAlarm.Visible = False
            ElseIf frmMain.Parameter_set = "88" Or frmMain.Parameter_set = "GC711_R2" Or frmMain.Parameter_set = "GC611_R2" Then

                ' For 88, GC711_R2 and GC611_R2 the thresholds switch to bar units. The ranges
                ' become 0–9.8 and 0.2–10, and the values of 9.8 and 10 set above still fit.
                cbS3CircuitFaultAction.Visible = True
                chLOPCurCktAlarm.Visible = False
                udLOPCurShtThresh.Minimum = 0
                udLOPCurShtThresh.Maximum = 9.8
                udLOPCurWarnThresh.Minimum = 0.2
                udLOPCurWarnThresh.Maximum = 10
                lblLOPCurShtThreshUnit.Visible = True
                lblLOPCurWarnThreshUnit.Visible = True

                lblLOPCurShtThreshUnit.Text = "bar"
                lblLOPCurWarnThreshUnit.Text = "bar"
                lblS3xUnits.Text = "Volt"
                lblS3yUnits.Text = "bar"
            End If

            ' SGC421_R3 uses Warning5 for the voltage sensor, where the S3 and LOP 4-20mA branches
            ' use Warning11.
            If frmMain.Parameter_set = "SGC421_R3" Then
                SetDropDownProperties(cbS3CircuitFaultAction, Warning5)
            End If

            ' This restore list leaves out GC1211_R6, GC1111_R1, GC1111_R2, GC2111_R5, GC2111_R6
            ' and GC2113_R1. Example: GC2111_R5 set flagLopAsResistiveRemoved at 154 and nothing
            ' clears it here, so its entries stay removed.
            If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "88" Or frmMain.Parameter_set = "GC2X_R1" Or _
                  frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC711_R2" Or _
                  frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or _
                  frmMain.Parameter_set = "GC611_R2" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" _
                  Or frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                flagLopAsCurrentUsed = False
                If flagLopAsResistiveRemoved Then
                    cbAnalogLOPResSource.Items.Add("Lube Oil Pressure")
                    flagLopAsResistiveRemoved = False
                End If
            End If
        ElseIf cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower) Or cbLOPCurrSelectn.SelectedItem.ToString.ToLower.Equals("LOP 4-20mA Sensor".ToLower) Then
            LoadDefaultTableCellValuesForS3Table()
            udLOPCurShtThresh.Minimum = 0
            udLOPCurShtThresh.Maximum = 10
            udLOPCurShtThresh.Value = 2
            udLOPCurWarnThresh.Minimum = 0
            udLOPCurWarnThresh.Maximum = 10
            udLOPCurWarnThresh.Value = 3
            pCurrSensDIO.Visible = False
            pLOPCurrAna.Visible = True
            lblLOPCurShtThreshUnit.Text = "bar"
            lblLOPCurWarnThreshUnit.Text = "bar"
            lblS3xUnits.Text = "mA"
            lblS3yUnits.Text = "bar"
            cbDIOSource.SelectedIndex = 0

            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
                For i As Integer = 0 To 9 Step 1
                    ' Current x cells allow 5 characters, one more than the 4 allowed for voltage
                    ' x cells.
                    tbLOPCurrx(i).MaxLength = 5
                    tbLOPCurry(i).MaxLength = 3
                Next
            End If

            If frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC1211_R8" Then
                For i As Integer = 0 To 9 Step 1
                    tbLOPCurrx(i).MaxLength = 5
                    tbLOPCurry(i).MaxLength = 3
                Next
                ' For these sets the circuit-alarm checkbox is forced on and locked, so the user
                ' cannot turn it off for a current sensor.
                chLOPCurCktAlarm.Checked = True
                chLOPCurCktAlarm.Enabled = False
                If frmMain.Parameter_set = "GC1211_R8" Then
                    frmEngine.chEngNewLOP.Checked = False
                End If
            End If

            ' The ranges narrow to 0–9.8 and 0.2–10. The defaults of 2 and 3 set above stay inside
            ' them.
            If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then

                pS3ThresholdType.Visible = False
                pS3AuxSensorAlarmName.Visible = False
                cbS3CircuitFaultAction.Visible = True
                chLOPCurCktAlarm.Visible = False
                udLOPCurShtThresh.Minimum = 0
                udLOPCurShtThresh.Maximum = 9.8
                udLOPCurWarnThresh.Minimum = 0.2
                udLOPCurWarnThresh.Maximum = 10

                ' SGC421_R3 again gets Warning11 choices for the fault action.
                If frmMain.Parameter_set = "SGC421_R3" Then
                    SetDropDownProperties(cbS3CircuitFaultAction, Warning11)

                End If

            ElseIf frmMain.Parameter_set = "88" Or frmMain.Parameter_set = "GC711_R2" Or _
                frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC1211_R6" Or frmMain.Parameter_set = "GC2111_R4" Or _
                frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC611_R2" Or frmMain.Parameter_set = "GC1111_R1" Or frmMain.Parameter_set = "GC1111_R2" Or _
                frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1211_R8" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "GC2111_R6" Then
                ' The threshold-type and alarm-name panels are hidden for these sets. The
                ' fault-action list is shown at first, and the inner test may swap it for the
                ' checkbox.
                pS3ThresholdType.Visible = False
                pS3AuxSensorAlarmName.Visible = False
                cbS3CircuitFaultAction.Visible = True
                ' For these sets the checkbox replaces the fault-action list. GC2111_R5,
                ' GC2113_R1, GC2112_R40 and GC2111_R6 instead get a Warning9 list defaulting to
                ' "Warning". The remaining sets (88, GC711_R2, GC611_R2) keep the list with the
                ' checkbox hidden.
                If frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or frmMain.Parameter_set = "GC1211_R6" Or frmMain.Parameter_set = "GC1111_R1" Or frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC1211_R8" Then
                    cbS3CircuitFaultAction.Visible = False
                    chLOPCurCktAlarm.Visible = True
                ElseIf frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "GC2111_R6" Then
                    chLOPCurCktAlarm.Visible = False
                    cbS3CircuitFaultAction.Visible = True
                    SetDropDownProperties(cbS3CircuitFaultAction, Warning9)
                    cbS3CircuitFaultAction.SelectedItem = "Warning"
                Else
                    chLOPCurCktAlarm.Visible = False
                End If
                ' These ranges are set after the branch above, so every set in this group gets
                ' them whatever alarm control it shows.
                udLOPCurShtThresh.Minimum = 0
                udLOPCurShtThresh.Maximum = 9.8
                udLOPCurWarnThresh.Minimum = 0.2
                udLOPCurWarnThresh.Maximum = 10
                lblLOPCurShtThreshUnit.Visible = True
                lblLOPCurWarnThreshUnit.Visible = True
                lblS3xUnits.Text = "mA"
                lblS3yUnits.Text = "bar"
            End If
            If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "88" Or frmMain.Parameter_set = "GC2X_R1" Or _
                  frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC711_R2" Or frmMain.Parameter_set = "GC611_R2" Or frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or _
                  frmMain.Parameter_set = "GC1211_R6" Or frmMain.Parameter_set = "GC1111_R1" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC1111_R2" _
                  Or frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                ' The current input now takes the LOP role, so "Lube Oil Pressure" is removed from
                ' the resistive sources. The flags let a later selection restore it. The J1939
                ' entry is left alone for these sets.
                flagLopAsCurrentUsed = True
                flagLopAsResistiveRemoved = True
                cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure")
            End If
            ' For the three J1939-aware sets, the J1939 entry is removed along with the plain
            ' entry when frmModule.chCANJ1939 is checked. This matches the restore in the "Not
            ' used" and digital-input branches.
            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
                flagLopAsCurrentUsed = True
                flagLopAsResistiveRemoved = True
                If frmModule.chCANJ1939.Checked Then
                    cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure")
                    cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure By J1939")
                Else
                    cbAnalogLOPResSource.Items.Remove("Lube Oil Pressure")
                End If
            End If

            ' GC1211_R7 and R8 reposition the resistive source as in the 0-5V branch, without
            ' removing any entry.
            If frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1211_R8" Then
                If cbAnalogLOPResSource.SelectedItem.Equals("Fuel Level") Then
                    cbAnalogLOPResSource.SelectedIndex = 3
                Else
                    cbAnalogLOPResSource.SelectedIndex = 0
                End If
            End If
        End If

        ' This runs after every branch. When neither cbAnalogFLSSource nor cbLOPCurrSelectn is on
        ' index 0, GC1211_R7 and R8 keep governor mode 2 if it is already chosen and reset any
        ' other mode to 0. Example: index 1 becomes 0, and index 2 stays 2.
        If Not cbAnalogFLSSource.SelectedIndex = 0 And Not cbLOPCurrSelectn.SelectedIndex = 0 Then
            If frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1211_R8" Then
                If frmGovernor.cbGovMode.SelectedIndex = 2 Then
                    frmGovernor.cbGovMode.SelectedIndex = 2
                Else
                    frmGovernor.cbGovMode.SelectedIndex = 0
                End If
            End If
        End If

        ' Every selection change, including unmatched text, ends by saving the form's current
        ' values.
        InputSensorCalibSaveChanges()
    End Sub

End Class
