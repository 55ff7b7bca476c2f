' Reacts to a new choice of analog LOP/resistive input source by matching its text
' case-insensitively, showing that source's panel, and adjusting cbLOPCurrSelectn entries,
' frmEngine tabs and layout sizes by frmMain.Parameter_set. The resistive-LOP choices take entries
' out of cbLOPCurrSelectn and record each removal in flagLopAsCurrentRemoved or
' flagLopAsvoltRemoved. RestoreLopCurrentEntries reads those flags to put the entries back when
' the choice moves to Not used, a digital input or Fuel Level. Every path ends in
' InputSensorCalibSaveChanges, so each selection is saved at once.
Partial Public Class InputSensorCalib
    Inherits System.Windows.Forms.Form

    Private Sub cbAIASource_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAnalogLOPResSource.SelectedIndexChanged
        ' Assumes an item is selected: with none, SelectedItem is Nothing and ToString throws.
        ' Both sides pass through ToLower, so case differences between the list entries and these
        ' literals still match.
        If cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Not used".ToLower) Then
            pFuelPanel.Visible = False
            pLOPDigInp.Visible = False
            pLOPAna.Visible = False
            ' Index 0 of the resistive digital-input source list is chosen in every branch except
            ' the digital-input one, which leaves that list as it is.
            cbLOPResistiveDISource.SelectedIndex = 0
            RestoreLopCurrentEntries()
            LoadDefaultTableCellValuesForLOP_FUELTable()
            ' And binds tighter than Or in VB, so the tab is removed for an R2 set when the ECU
            ' oil-pressure box is unchecked, or for an R3 set when the new-LOP box is unchecked;
            ' VB And/Or evaluate every operand.
            If (frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2") And frmEngine.chEngOilPressFrmECU.Checked = False Or (frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3") And frmEngine.chEngNewLOP.Checked = False Then
                frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngOilPressure)
            End If
        ElseIf cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Digital Input F".ToLower) Or cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Digital Input J".ToLower) Then
            pFuelPanel.Visible = False
            pLOPDigInp.Visible = True
            pLOPAna.Visible = False

            RestoreLopCurrentEntries()
            ' Same test as in the Not used branch; here the default table values load only after
            ' the tab has been handled.
            If (frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2") And frmEngine.chEngOilPressFrmECU.Checked = False Or (frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3") And frmEngine.chEngNewLOP.Checked = False Then
                frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngOilPressure)
            End If
            LoadDefaultTableCellValuesForLOP_FUELTable()

        ElseIf cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure".ToLower) Or cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("ANLG_IN LOP".ToLower) Then
            pFuelPanel.Visible = False
            pLOPDigInp.Visible = False
            pLOPAna.Visible = True
            cbLOPResistiveDISource.SelectedIndex = 0
            pLOPShtWar.Visible = True
            Label12.Text = "Pressure (bar)"
            If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "88" Or frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC711_R2" Or frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2111_R4" Or frmMain.Parameter_set = "GC1211_R6" Or frmMain.Parameter_set = "GC1111_R1" Or frmMain.Parameter_set = "GC611_R2" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
                ' The removal is recorded so RestoreLopCurrentEntries can add the entry back once;
                ' Items.Add appends, so a restored entry ends up last in the list rather than in
                ' its old position.
                flagLopAsResistiveUsed = True
                flagLopAsCurrentRemoved = True
                cbLOPCurrSelectn.Items.Remove("Lube Oil Pressure")
            End If
            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
                flagLopAsCurrentRemoved = True
                flagLopAsResistiveUsed = True
                cbLOPCurrSelectn.Items.Remove("LOP 4-20mA Sensor")
            End If
            ' Same set list as the test above, so these four sets lose both the 4-20mA and the
            ' 0-5V entries while the resistive LOP source is chosen.
            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
                flagLopAsvoltRemoved = True
                flagLopAsResistiveUsed = True
                cbLOPCurrSelectn.Items.Remove("LOP 0-5V Sensor")
            End If
            If frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1211_R8" Then
                ' For GC1211_R7 and R8 only the first two current-selection entries stay
                ' selectable here; an index of 2 or more falls back to 0 before the defaults
                ' reload.
                If cbLOPCurrSelectn.SelectedIndex > 1 Then
                    cbLOPCurrSelectn.SelectedIndex = 0
                End If
                LoadDefaultTableCellValuesForLOP_FUELTable()
            End If
            If frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" Then
                pLOPShtWar.Visible = False
                LoadDefaultTableCellValuesForLOP_FUELTable()
                frmEngine.tcEngine.TabPages.Remove(frmEngine.tpEngOilPressure) 'Fslimit 1 remove those from engine page
                ' Remove followed by Add leaves the oil-pressure tab as the last page for the SGC
                ' sets, while GC2X_R4 keeps it removed.
                If frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3" Then
                    frmEngine.tcEngine.TabPages.Add(frmEngine.tpEngOilPressure)
                End If
            End If
            If frmMain.Parameter_set = "GC1211_R8" Then
                ' LOP layout for GC1211_R8: both panels are 33 pixels shorter than in the fuel
                ' layout (371 against 404, 272 against 305) and gbLop sits 27 pixels higher (y 124
                ' against 151), with the pump start/stop panels hidden.
                pLOPResistive.Height = 371
                pLOPAna.Height = 272
                gbLop.Location = New Point(0, 124)
                pLOPFUELpumpstart.Visible = False
                pLOPFUELpumpstop.Visible = False
                frmEngine.chEngNewLOP.Checked = False
            End If
        ElseIf cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Lube Oil Pressure By J1939".ToLower) Then
            pFuelPanel.Visible = False
            pLOPDigInp.Visible = False
            pLOPAna.Visible = False
            cbLOPResistiveDISource.SelectedIndex = 0
            ' These three sets lose both analog LOP entries; this branch does not call
            ' RestoreLopCurrentEntries, so they stay out until another source restores them, and
            ' GC1111_R2 is not in this list.
            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
                pLOPDigInp.Visible = False
                pLOPAna.Visible = False
            End If
            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
                flagLopAsCurrentRemoved = True
                flagLopAsvoltRemoved = True
                flagLopAsResistiveUsed = True
                cbLOPCurrSelectn.Items.Remove("LOP 4-20mA Sensor")
                cbLOPCurrSelectn.Items.Remove("LOP 0-5V Sensor")
            End If
        ElseIf cbAnalogLOPResSource.SelectedItem.ToString.ToLower.Equals("Fuel Level".ToLower) Then
            ' The fuel level branch hides pLOPDigInp and adds back the LOP entries. It shows the
            ' shared analog panel and changes its axis label.
            pLOPAna.Visible = True
            pFuelPanel.Visible = True
            pLOPDigInp.Visible = False
            cbLOPResistiveDISource.SelectedIndex = 0
            Label12.Text = "Fuel Level %"
            RestoreLopCurrentEntries()
            If frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1211_R8" Then
                ' Same two-entry limit as in the LOP branch, applied to the fuel-level sensor
                ' source list.
                If cbAnalogFLSSource.SelectedIndex > 1 Then
                    cbAnalogFLSSource.SelectedIndex = 0
                End If
                LoadDefaultTableCellValuesForLOP_FUELTable()
            End If
            If frmMain.Parameter_set = "GC1211_R8" Then
                ' Fuel layout for GC1211_R8, the taller counterpart of the LOP sizes, with room
                ' for the pump start/stop panels it shows.
                pLOPResistive.Height = 404
                pLOPAna.Height = 305
                gbLop.Location = New Point(0, 151)
                pFuelPanel.Height = 146
                pLOPFUELpumpstart.Visible = True
                pLOPFUELpumpstop.Visible = True
            End If
        End If
        If frmMain.Parameter_set = "GC1X_R1" Or frmMain.Parameter_set = "GC1031_R1" Or frmMain.Parameter_set = "GC1031_R2" Or frmMain.Parameter_set = "GC701_R1" Or frmMain.Parameter_set = "GC500_R2" Or frmMain.Parameter_set = "GC700_R1" Or frmMain.Parameter_set = "GC1031_R3" Or frmMain.Parameter_set = "GC1031_R4" Or frmMain.Parameter_set = "GC1031_R5" Or frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC1200_R6" Or frmMain.Parameter_set = "GC500_R3" Or frmMain.Parameter_set = "GC1100_R6" Or frmMain.Parameter_set = "GC600_R1" Or frmMain.Parameter_set = "GC1031_R7" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3" Then
            ' Unlike the branch tests, this compares the item itself with the exact text Lube Oil
            ' Pressure, case-sensitively, so ANLG_IN LOP does not reach it; an S4 selection at
            ' index 2 is then replaced by Not used.
            If cbAnalogLOPResSource.SelectedItem.Equals("Lube Oil Pressure") And cbS4SensorSelection.SelectedIndex = 2 Then
                cbS4SensorSelection.SelectedItem = "Not used"
            End If
        End If
        ' Runs after every branch, including a selection that matches none of them.
        InputSensorCalibSaveChanges()
    End Sub

    ''' <summary>
    ''' Puts the current-input LOP entries that the resistive LOP source took out of
    ''' cbLOPCurrSelectn back into it, once each, when another source is chosen.
    ''' </summary>
    Private Sub RestoreLopCurrentEntries()
        ' The resistive-use flag is cleared for each listed set whether or not an entry had been
        ' removed.
        If frmMain.Parameter_set = "20" Or frmMain.Parameter_set = "88" Or frmMain.Parameter_set = "GC2X_R1" Or frmMain.Parameter_set = "GC2X_R2" Or frmMain.Parameter_set = "GC711_R2" Or frmMain.Parameter_set = "GC2111_R3" Or frmMain.Parameter_set = "GC2X_R3" Or frmMain.Parameter_set = "GC2111_R4" Or frmMain.Parameter_set = "GC1211_R6" Or frmMain.Parameter_set = "GC611_R2" Or frmMain.Parameter_set = "GC1111_R1" Or frmMain.Parameter_set = "GC2X_R4" Or frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Then
            flagLopAsResistiveUsed = False
            If flagLopAsCurrentRemoved = True Then
                cbLOPCurrSelectn.Items.Add("Lube Oil Pressure")
                flagLopAsCurrentRemoved = False
            End If

        End If
        If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC1111_R2" Or frmMain.Parameter_set = "GC2113_R1" Or frmMain.Parameter_set = "GC2111_R6" Then
            flagLopAsResistiveUsed = False
            ' Each flag is cleared right after its Add, so repeated calls from different branches
            ' add each entry only once.
            If flagLopAsCurrentRemoved = True Then
                cbLOPCurrSelectn.Items.Add("LOP 4-20mA Sensor")
                flagLopAsCurrentRemoved = False
            End If
            If flagLopAsvoltRemoved = True Then
                cbLOPCurrSelectn.Items.Add("LOP 0-5V Sensor")
                flagLopAsvoltRemoved = False
            End If
        End If
    End Sub
End Class
