''' <summary>
''' Edits the mains monitoring settings, pairing each numeric box with a trackbar so that either
''' control can set a value. The voltage trackbars use the same units as their boxes, while the
''' frequency trackbars hold the box value times mainsFrequencyScale. The trip and return handlers
''' keep the thresholds in order by pushing a neighbouring value, and each push raises that
''' neighbour's ValueChanged, so one edit can ripple along the chain. The checkbox and combo
''' handlers enable or lock the controls that depend on them, some according to
''' frmMain.Parameter_set and the selected system. Once f_frmMains_init_complete is True, changes
''' mark frmMain.f_save_changes; Load must fill Mainsud and Mainstr before Mainsud_Leave can run.
''' </summary>
Public Class frmMains

    ''' <summary>
    ''' No handler in this class sets it True. While it is False, no handler sets
    ''' frmMain.f_save_changes, and the eight UV/OV/UF/OF ValueChanged handlers skip their whole
    ''' body, including the trackbar sync and the ordering pushes, so values loaded into the boxes
    ''' are not rewritten.
    ''' </summary>
    Public f_frmMains_init_complete As Boolean = False
    ''' <summary>
    ''' Parallel to Mainstr: index j of each array belongs to the same setting, in the order UV
    ''' trip, UV return, OV return, OV trip, UF trip, UF return, OF return, OF trip. Indices 4 to 7
    ''' are therefore the frequency pairs, whose trackbars hold scaled values.
    ''' </summary>
    Public Mainsud() As NumericUpDown
    Public Mainstr() As TrackBar
    ''' <summary>
    ''' Factor between a frequency box and its trackbar, which holds whole numbers: a box value of
    ''' 47.5 is stored on the trackbar as 475, and a trackbar at 475 gives back 47.5.
    ''' </summary>
    Public mainsFrequencyScale As Integer = 10

    ''' <summary>
    ''' Fills the two arrays that Mainsud_Leave indexes, so this has to run before any box can lose
    ''' focus.
    ''' </summary>
    Private Sub frmMains_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Assigning the updown components to array for set default value
        Mainsud = New System.Windows.Forms.NumericUpDown() {udUVTrip, udUVReturn, udOVReturn, udOVTrip, udUFTrip, udUFReturn, udOFReturn, udOFTrip}

        ' Keep this list in the same order as Mainsud, because Mainsud_Leave reads Mainstr(i) for
        ' the box at Mainsud(i) and treats indices 4 to 7 as frequency.
        Mainstr = New System.Windows.Forms.TrackBar() {trUVTrip, trUVReturn, trOVReturn, trOVTrip, trUFTrip, trUFReturn, trOFReturn, trOFTrip}

    End Sub

    ''' <summary>
    ''' When the user leaves a threshold box with its text cleared, refills the text from the
    ''' matching trackbar so the box is not left blank.
    ''' </summary>
    Private Sub Mainsud_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udUVTrip.Leave, udUVReturn.Leave, udOVReturn.Leave, udOVTrip.Leave, udUFTrip.Leave, udUFReturn.Leave, udOFReturn.Leave, udOFTrip.Leave
        Dim i As Integer
        ' Searches the eight boxes by reference. If the sender were not in the array, i would keep
        ' its default of 0 and the UV trip pair would be used.
        For j As Integer = 0 To Mainsud.GetUpperBound(0)
            'To find the index of the numeric update leaving
            If sender Is Mainsud(j) Then
                i = j
                Exit For
            End If
        Next
        ' Controls(1) is the child the code treats as the box's text entry. Only an empty text
        ' triggers the refill; any other text is left to the control.
        If Mainsud(i).Controls(1).Text = "" Then
            ' These are the frequency pairs, whose trackbars hold tenths, so a UF trip trackbar at
            ' 475 writes 47.5 back into the box. The literal 10 here must match
            ' mainsFrequencyScale.
            If i = 4 Or i = 5 Or i = 6 Or i = 7 Then
                Mainsud(i).Controls(1).Text = Mainstr(i).Value / 10
            Else
                Mainsud(i).Controls(1).Text = Mainstr(i).Value
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keeps low below high: if low rises above high, high is pushed to low + 5, so low 240 with
    ''' high 230 gives high 245. Setting udMainsHigh.Value raises its own handler, which then finds
    ''' high not below low and only syncs its trackbar. The sync runs even before init is complete;
    ''' only the save flag is gated.
    ''' </summary>
    Private Sub udMainsLow_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udMainsLow.ValueChanged
        If udMainsLow.Value > udMainsHigh.Value Then
            trMainsHigh.Value = udMainsLow.Value + 5
            udMainsHigh.Value = udMainsLow.Value + 5
        End If
        trMainsLow.Value = udMainsLow.Value
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' TrackBar.Scroll is raised by user movement, not by code assigning Value, so the syncing in
    ''' the ValueChanged handlers does not loop back here. Writing udMainsLow.Value raises
    ''' udMainsLow_ValueChanged, which marks the change; this handler does not set the flag itself.
    ''' </summary>
    Private Sub trMainsLow_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trMainsLow.Scroll
        If trMainsLow.Value > trMainsHigh.Value Then
            trMainsHigh.Value = trMainsLow.Value + 5
            udMainsHigh.Value = trMainsLow.Value + 5
        End If
        udMainsLow.Value = trMainsLow.Value
    End Sub

    ''' <summary>
    ''' Mirror of the low handler: if high drops below low, low is pulled to high − 5, so high 200
    ''' with low 210 gives low 195.
    ''' </summary>
    Private Sub udMainsHigh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udMainsHigh.ValueChanged
        If udMainsHigh.Value < udMainsLow.Value Then
            trMainsLow.Value = udMainsHigh.Value - 5
            udMainsLow.Value = udMainsHigh.Value - 5
        End If
        trMainsHigh.Value = udMainsHigh.Value
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trMainsHigh_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trMainsHigh.Scroll
        If trMainsHigh.Value < trMainsLow.Value Then
            trMainsLow.Value = trMainsHigh.Value - 5
            udMainsLow.Value = trMainsHigh.Value - 5
        End If
        udMainsHigh.Value = trMainsHigh.Value
    End Sub


    ''' <summary>
    ''' The voltage chain keeps UV trip &lt; UV return &lt; OV return &lt; OV trip with gaps of 2.
    ''' Raising UV trip to or past UV return pushes return to trip + 2, and that assignment
    ''' re-enters udUVReturn_ValueChanged, which can push OV return and then OV trip. For example,
    ''' trip set to 200 with return 195 gives return 202, and an OV return of 201 then becomes 204.
    ''' </summary>
    Private Sub udUVTrip_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udUVTrip.ValueChanged
        If f_frmMains_init_complete Then
            trUVTrip.Value = udUVTrip.Value
            If udUVTrip.Value >= udUVReturn.Value Then
                udUVReturn.Value = udUVTrip.Value + 2
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Writing the box raises udUVTrip_ValueChanged, which applies the ordering rule and marks the
    ''' change.
    ''' </summary>
    Private Sub trUVTrip_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trUVTrip.Scroll
        udUVTrip.Value = trUVTrip.Value
    End Sub

    ''' <summary>
    ''' Return sits between its neighbours: at or below UV trip it pulls trip down to return − 2,
    ''' and at or above OV return it pushes OV return up to return + 2. Each assignment raises the
    ''' neighbour's handler, so a correction can ripple to the end of the chain. The trackbar is
    ''' written after the pushes.
    ''' </summary>
    Private Sub udUVReturn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udUVReturn.ValueChanged
        If f_frmMains_init_complete Then
            If udUVReturn.Value <= udUVTrip.Value Then
                udUVTrip.Value = udUVReturn.Value - 2
            End If
            If udUVReturn.Value >= udOVReturn.Value Then
                udOVReturn.Value = udUVReturn.Value + 2
            End If
            trUVReturn.Value = udUVReturn.Value
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trUVReturn_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trUVReturn.Scroll
        udUVReturn.Value = trUVReturn.Value
    End Sub

    ''' <summary>
    ''' Same middle-link rule one step higher: UV return is pulled below it and OV trip is pushed
    ''' above it, each by 2.
    ''' </summary>
    Private Sub udOVReturn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udOVReturn.ValueChanged
        If f_frmMains_init_complete Then
            If udOVReturn.Value <= udUVReturn.Value Then
                udUVReturn.Value = udOVReturn.Value - 2
            End If
            If udOVReturn.Value >= udOVTrip.Value Then
                udOVTrip.Value = udOVReturn.Value + 2
            End If
            trOVReturn.Value = udOVReturn.Value
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trOVReturn_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trOVReturn.Scroll
        udOVReturn.Value = trOVReturn.Value
    End Sub

    ''' <summary>
    ''' Top of the voltage chain, so only the lower neighbour is adjusted, to OV trip − 2.
    ''' </summary>
    Private Sub udOVTrip_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udOVTrip.ValueChanged
        If f_frmMains_init_complete Then
            If udOVTrip.Value <= udOVReturn.Value Then
                udOVReturn.Value = udOVTrip.Value - 2
            End If
            trOVTrip.Value = udOVTrip.Value
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trOVTrip_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trOVTrip.Scroll
        udOVTrip.Value = trOVTrip.Value
    End Sub


    ''' <summary>
    ''' Same ordering as the voltage chain, UF trip &lt; UF return &lt; OF return &lt; OF trip, but
    ''' with gaps of 1 in box units and the trackbar written as value × mainsFrequencyScale, so 47.5
    ''' becomes 475. A trip at or above return pushes return to trip + 1.
    ''' </summary>
    Private Sub udUFTrip_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udUFTrip.ValueChanged
        If f_frmMains_init_complete Then
            trUFTrip.Value = udUFTrip.Value * mainsFrequencyScale
            If udUFTrip.Value >= udUFReturn.Value Then
                udUFReturn.Value = udUFTrip.Value + 1
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Divides back to box units, so a trackbar at 482 gives 48.2.
    ''' </summary>
    Private Sub trUFTrip_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trUFTrip.Scroll
        udUFTrip.Value = trUFTrip.Value / mainsFrequencyScale
    End Sub

    ''' <summary>
    ''' Middle link: pulls UF trip to return − 1 or pushes OF return to return + 1, and each
    ''' assignment raises that neighbour's handler.
    ''' </summary>
    Private Sub udUFReturn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udUFReturn.ValueChanged
        If f_frmMains_init_complete Then
            If udUFReturn.Value <= udUFTrip.Value Then
                udUFTrip.Value = udUFReturn.Value - 1
            End If
            If udUFReturn.Value >= udOFReturn.Value Then
                udOFReturn.Value = udUFReturn.Value + 1
            End If
            trUFReturn.Value = udUFReturn.Value * mainsFrequencyScale
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trUFReturn_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trUFReturn.Scroll
        udUFReturn.Value = trUFReturn.Value / mainsFrequencyScale
    End Sub


    ''' <summary>
    ''' Pulls UF return to OF return − 1 or pushes OF trip to OF return + 1, continuing the ripple
    ''' in either direction.
    ''' </summary>
    Private Sub udOFReturn_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udOFReturn.ValueChanged
        If f_frmMains_init_complete Then
            If udOFReturn.Value <= udUFReturn.Value Then
                udUFReturn.Value = udOFReturn.Value - 1
            End If
            If udOFReturn.Value >= udOFTrip.Value Then
                udOFTrip.Value = udOFReturn.Value + 1
            End If
            trOFReturn.Value = udOFReturn.Value * mainsFrequencyScale
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trOFReturn_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trOFReturn.Scroll
        udOFReturn.Value = trOFReturn.Value / mainsFrequencyScale
    End Sub

    ''' <summary>
    ''' Top of the frequency chain, so only OF return is adjusted, to OF trip − 1.
    ''' </summary>
    Private Sub udOFTrip_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udOFTrip.ValueChanged
        If f_frmMains_init_complete Then
            If udOFTrip.Value <= udOFReturn.Value Then
                udOFReturn.Value = udOFTrip.Value - 1
            End If
            trOFTrip.Value = udOFTrip.Value * mainsFrequencyScale
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trOFTrip_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trOFTrip.Scroll
        udOFTrip.Value = trOFTrip.Value / mainsFrequencyScale
    End Sub


    ''' <summary>
    ''' This handler is not gated by the init flag, so the enabled state follows the checkbox even
    ''' while loading. When enabling, the phase reversal checkbox is set from the current system by
    ''' the same rule as cbMainsSys_SelectedIndexChanged_1. Changing its Checked raises
    ''' chbPhaseRevDetect_CheckedChanged, which updates the action combo.
    ''' </summary>
    Private Sub chMainsEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chMainsEnable.CheckedChanged
        If chMainsEnable.Checked = True Then
            udMainsHigh.Enabled = True
            trMainsHigh.Enabled = True
            udMainsLow.Enabled = True
            trMainsLow.Enabled = True
            cbMainsSys.Enabled = True


            If cbMainsSys.SelectedItem = "1 Ph 2 Wire" Then
                chbPhaseRevDetect.Enabled = False
                chbPhaseRevDetect.Checked = False
            Else
                chbPhaseRevDetect.Enabled = True
                chbPhaseRevDetect.Checked = True
            End If

        Else
            udMainsHigh.Enabled = False
            trMainsHigh.Enabled = False
            udMainsLow.Enabled = False
            trMainsLow.Enabled = False
            chbPhaseRevDetect.Enabled = False
            chbPhaseRevDetect.Checked = False
            cbMainsSys.Enabled = False

        End If
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbMainsSys_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Enables the UV pairs only when the checkbox is both checked and enabled. The whole body is
    ''' gated by the init flag, so while loading the pairs keep whatever state they were given.
    ''' Changing Enabled alone does not raise CheckedChanged, which is why
    ''' chMainsMonEn_CheckedChanged also sets the pairs directly.
    ''' </summary>
    Private Sub chUVEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chUVEnable.CheckedChanged
        If f_frmMains_init_complete Then
            If (chUVEnable.Checked = True And chUVEnable.Enabled = True) Then
                udUVTrip.Enabled = True
                trUVTrip.Enabled = True
                udUVReturn.Enabled = True
                trUVReturn.Enabled = True
            Else
                udUVTrip.Enabled = False
                trUVTrip.Enabled = False
                udUVReturn.Enabled = False
                trUVReturn.Enabled = False
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the UV handler, applied to the OV pairs.
    ''' </summary>
    Private Sub chOVEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chOVEnable.CheckedChanged
        If f_frmMains_init_complete Then
            If (chOVEnable.Checked = True And chOVEnable.Enabled = True) Then
                udOVTrip.Enabled = True
                trOVTrip.Enabled = True
                udOVReturn.Enabled = True
                trOVReturn.Enabled = True
            Else
                udOVTrip.Enabled = False
                trOVTrip.Enabled = False
                udOVReturn.Enabled = False
                trOVReturn.Enabled = False
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the UV handler, applied to the UF pairs.
    ''' </summary>
    Private Sub chUFEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chUFEnable.CheckedChanged
        If f_frmMains_init_complete Then
            If (chUFEnable.Checked = True And chUFEnable.Enabled = True) Then
                udUFTrip.Enabled = True
                trUFTrip.Enabled = True
                udUFReturn.Enabled = True
                trUFReturn.Enabled = True
            Else
                udUFTrip.Enabled = False
                trUFTrip.Enabled = False
                udUFReturn.Enabled = False
                trUFReturn.Enabled = False
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule as the UV handler, applied to the OF pairs.
    ''' </summary>
    Private Sub chOFEnable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chOFEnable.CheckedChanged
        If f_frmMains_init_complete Then
            If (chOFEnable.Checked = True And chOFEnable.Enabled = True) Then
                udOFTrip.Enabled = True
                trOFTrip.Enabled = True
                udOFReturn.Enabled = True
                trOFReturn.Enabled = True
            Else
                udOFTrip.Enabled = False
                trOFTrip.Enabled = False
                udOFReturn.Enabled = False
                trOFReturn.Enabled = False
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbMainsSys11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If (cbMainsSys11.SelectedItem.ToString.Equals("3 Ph 4 Wire") Or cbMainsSys11.SelectedItem.ToString.Equals("3 Phase")) Then
            lbUVTripUnit.Text = "Volt Ph-Ph"
            lbUVReturnUnit.Text = "Volt Ph-Ph"
            lbOVTripUnit.Text = "Volt Ph-Ph"
            lbOVReturnUnit.Text = "Volt Ph-Ph"
        Else
            lbUVTripUnit.Text = "Volt Ph-N"
            lbUVReturnUnit.Text = "Volt Ph-N"
            lbOVTripUnit.Text = "Volt Ph-N"
            lbOVReturnUnit.Text = "Volt Ph-N"
        End If
    End Sub

    ''' <summary>
    ''' Master switch for monitoring. When checked, it enables the system combo and the four group
    ''' checkboxes and sets the field pairs enabled directly. It then sets the group checkboxes'
    ''' Checked, which after init raises their handlers (when the value changes), so the pairs end
    ''' up matching Checked. Partial healthy detection starts cleared and locked, and is unlocked
    ''' below only for particular parameter sets and systems.
    ''' </summary>
    Private Sub chMainsMonEn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chMainsMonEn.CheckedChanged
        If chMainsMonEn.Checked = True Then
            cbMainsSys11.Enabled = True
            chUVEnable.Enabled = True

            chMainsPartialHealthyDetect.Checked = False
            chMainsPartialHealthyDetect.Enabled = False

            If chUVEnable.Enabled = True Then
                udUVTrip.Enabled = True
                trUVTrip.Enabled = True
                udUVReturn.Enabled = True
                trUVReturn.Enabled = True
            Else
                udUVTrip.Enabled = False
                trUVTrip.Enabled = False
                udUVReturn.Enabled = False
                trUVReturn.Enabled = False
            End If
            chOVEnable.Enabled = True
            If chOVEnable.Enabled = True Then
                udOVReturn.Enabled = True
                trOVReturn.Enabled = True
                udOVTrip.Enabled = True
                trOVTrip.Enabled = True
            Else
                udOVReturn.Enabled = False
                trOVReturn.Enabled = False
                udOVTrip.Enabled = False
                trOVTrip.Enabled = False
            End If
            chUFEnable.Enabled = True
            If chUFEnable.Enabled = True Then
                udUFTrip.Enabled = True
                trUFTrip.Enabled = True
                udUFReturn.Enabled = True
                trUFReturn.Enabled = True
            Else
                udUFTrip.Enabled = False
                trUFTrip.Enabled = False
                udUFReturn.Enabled = False
                trUFReturn.Enabled = False
            End If
            chOFEnable.Enabled = True
            If chOFEnable.Enabled = True Then
                udOFReturn.Enabled = True
                trOFReturn.Enabled = True
                udOFTrip.Enabled = True
                trOFTrip.Enabled = True
            Else
                udOFReturn.Enabled = False
                trOFReturn.Enabled = False
                udOFTrip.Enabled = False
                trOFTrip.Enabled = False
            End If

            ' Every parameter set except "GC1031_R1" starts with all four groups on. "GC1031_R1"
            ' starts with them off and with phase reversal detection cleared.
            If frmMain.Parameter_set <> "GC1031_R1" Then
                chUVEnable.Checked = True
                chOVEnable.Checked = True
                chUFEnable.Checked = True
                chOFEnable.Checked = True
            Else
                chUVEnable.Checked = False
                chOVEnable.Checked = False
                chUFEnable.Checked = False
                chOFEnable.Checked = False
                cbMainsPhRevDetection.Checked = False


            End If

            ' Phase reversal detection is unlocked only for "GC1031_R1" to "GC1031_R7" when the
            ' system is "Three Phase 4 Wire".
            If (frmMain.Parameter_set.Equals("GC1031_R1") Or frmMain.Parameter_set.Equals("GC1031_R2") Or _
            frmMain.Parameter_set.Equals("GC1031_R3") Or frmMain.Parameter_set.Equals("GC1031_R4") Or _
            frmMain.Parameter_set.Equals("GC1031_R5") Or frmMain.Parameter_set.Equals("GC1031_R6") Or frmMain.Parameter_set.Equals("GC1031_R7")) _
            AndAlso cbMainsSys11.SelectedItem = "Three Phase 4 Wire" Then
                cbMainsPhRevDetection.Enabled = True
            End If
            ' Only a three-phase system offers phase reversal detection, as in cbMainsSys11's handler.
            If cbMainsSys11.SelectedItem = "3 Ph 4 Wire" Then
                cbMainsPhRevDetection.Enabled = True
            End If

            ' For these four parameter sets, only a "1 Phase" system unlocks partial healthy
            ' detection here.
            If (frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or _
            frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "GC2111_R6") AndAlso cbMainsSys11.SelectedItem = "1 Phase" Then
                chMainsPartialHealthyDetect.Enabled = True
            End If
        Else
            ' The system combo must be disabled before it is reset to "1 Phase". The reset raises
            ' cbMainsSys11_SelectedIndexChanged_1 when the item changes, and with the combo
            ' disabled that handler takes its non-three-phase branch, clearing phase reversal
            ' detection. For its four listed sets, that branch re-enables partial healthy
            ' detection, which the lines after the reset disable again.
            cbMainsSys11.Enabled = False
            chUVEnable.Enabled = False
            chOVEnable.Enabled = False
            chUFEnable.Enabled = False
            chOFEnable.Enabled = False
            chUVEnable.Checked = False
            chOVEnable.Checked = False
            chUFEnable.Checked = False
            chOFEnable.Checked = False
            cbMainsSys11.SelectedItem = "1 Phase"
            cbMainsPhRevDetection.Enabled = False
            cbMainsPhRevDetection.Checked = False
            chMainsPartialHealthyDetect.Checked = False
            chMainsPartialHealthyDetect.Enabled = False
        End If
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub


    ''' <summary>
    ''' Keeps phase reversal detection and partial healthy detection exclusive. Turning reversal on
    ''' (while enabled) enables the rotation action combo, resets it to its first item and clears
    ''' and locks partial healthy detection. Turning it off disables the combo, resets it to its
    ''' first item and unlocks partial healthy detection. Setting SelectedIndex to 0 needs the combo
    ''' to hold at least one item.
    ''' </summary>
    Private Sub cbMainsPhRevDetection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMainsPhRevDetection.CheckedChanged
        If cbMainsPhRevDetection.Checked = True And cbMainsPhRevDetection.Enabled = True Then
            cbMainsPhaseRotAct.Enabled = True
            cbMainsPhaseRotAct.SelectedIndex = 0
            chMainsPartialHealthyDetect.Checked = False
            chMainsPartialHealthyDetect.Enabled = False
        Else
            cbMainsPhaseRotAct.Enabled = False
            cbMainsPhaseRotAct.SelectedIndex = 0
            chMainsPartialHealthyDetect.Enabled = True
        End If

        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' A three-phase choice ("3 Phase", "Three Phase 4 Wire" or "3 Ph 4 Wire") counts only while
    ''' the combo is enabled. It then unlocks phase reversal detection and partial healthy
    ''' detection, and the action combo stays disabled until reversal is checked.
    ''' </summary>
    Private Sub cbMainsSys11_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMainsSys11.SelectedIndexChanged
        If (((cbMainsSys11.SelectedItem = "3 Phase" Or cbMainsSys11.SelectedItem = "Three Phase 4 Wire") Or cbMainsSys11.SelectedItem = "3 Ph 4 Wire") _
        And cbMainsSys11.Enabled) Then
            cbMainsPhRevDetection.Enabled = True
            cbMainsPhaseRotAct.Enabled = False
            chMainsPartialHealthyDetect.Enabled = True

            ' For these four sets, a three-phase system forces partial healthy detection on and
            ' locks both it and its label. Setting Checked raises
            ' chMainsPartialHealthyDetect_CheckedChanged, whose phase-reversal rule applies only
            ' to its SGC sets, so here it only marks the change.
            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or _
             frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "GC2111_R6" Then
                chMainsPartialHealthyDetect.Checked = True
                lblMainsPartialHealthyDetect.Enabled = False
                chMainsPartialHealthyDetect.Enabled = False
            End If
        Else
            ' Clearing the reversal checkbox first raises cbMainsPhRevDetection_CheckedChanged,
            ' whose off branch unlocks partial healthy detection. The next lines lock it again, so
            ' it ends disabled and unchecked, except for the four sets re-enabled below.
            cbMainsPhRevDetection.Checked = False
            cbMainsPhRevDetection.Enabled = False
            cbMainsPhaseRotAct.Enabled = False
            chMainsPartialHealthyDetect.Enabled = False
            chMainsPartialHealthyDetect.Checked = False

            If frmMain.Parameter_set = "GC2111_R5" Or frmMain.Parameter_set = "GC2113_R1" Or _
             frmMain.Parameter_set = "GC2112_R40" Or frmMain.Parameter_set = "GC2111_R6" Then
                lblMainsPartialHealthyDetect.Enabled = True
                chMainsPartialHealthyDetect.Enabled = True
            End If
        End If


        ' Only these parameter sets switch the voltage unit labels with the system choice; for all
        ' others the labels are left unchanged.
        If frmMain.Parameter_set = "GC1213_R1" Then
            ThreePhaseLabels()
        End If
        If frmMain.Parameter_set = "GC1211_R6" Or frmMain.Parameter_set = "GC1111_R1" Or _
                frmMain.Parameter_set = "GC1211_R7" Or frmMain.Parameter_set = "GC1111_R2" Or _
                frmMain.Parameter_set = "GC1211_R8" Then
            ThreePhaseLabels()
        End If

        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Chooses phase-to-phase units for "3 Ph 4 Wire" or "3 Phase" and phase-to-neutral units for
    ''' any other item, including "Three Phase 4 Wire". It calls ToString on SelectedItem, so an
    ''' item must be selected.
    ''' </summary>
    Private Sub ThreePhaseLabels()
        If (cbMainsSys11.SelectedItem.ToString.Equals("3 Ph 4 Wire") Or cbMainsSys11.SelectedItem.ToString.Equals("3 Phase")) Then
            lbUVTripUnit.Text = "Volt Ph-Ph"
            lbUVReturnUnit.Text = "Volt Ph-Ph"
            lbOVTripUnit.Text = "Volt Ph-Ph"
            lbOVReturnUnit.Text = "Volt Ph-Ph"
        Else
            lbUVTripUnit.Text = "Volt Ph-N"
            lbUVReturnUnit.Text = "Volt Ph-N"
            lbOVTripUnit.Text = "Volt Ph-N"
            lbOVReturnUnit.Text = "Volt Ph-N"
        End If
    End Sub

    ''' <summary>
    ''' Locks phase reversal detection off for "1 Ph 2 Wire" and otherwise enables and checks it.
    ''' This runs regardless of init, so selecting a system while loading also resets the checkbox.
    ''' </summary>
    Private Sub cbMainsSys_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMainsSys.SelectedIndexChanged
        If cbMainsSys.SelectedItem = "1 Ph 2 Wire" Then
            chbPhaseRevDetect.Enabled = False
            chbPhaseRevDetect.Checked = False
        Else
            chbPhaseRevDetect.Enabled = True
            chbPhaseRevDetect.Checked = True
        End If
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Shared by two combos; it only marks unsaved changes after init.
    ''' </summary>
    Private Sub cbMainsPhaseSeq_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMainsPhaseSeq.SelectedIndexChanged, cbPhaseRevDetect.SelectedIndexChanged
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub


    ''' <summary>
    ''' Shared by the two action combos; it only marks unsaved changes after init.
    ''' </summary>
    Private Sub cbMainsPhaseRotAct_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMainsPhaseRotAct.SelectedIndexChanged, cbPhaseRevAction.SelectedIndexChanged
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Attached to the mains limit and voltage boxes only. The frequency boxes are not attached, so
    ''' a decimal point typed there is not filtered.
    ''' </summary>
    Private Sub udTimer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles udMainsHigh.KeyPress, udMainsLow.KeyPress, udUVTrip.KeyPress, udUVReturn.KeyPress, udOVReturn.KeyPress, udOVTrip.KeyPress
        '----------------------------------------------------------
        'sub that checks the validity of the signal key inputs and
        'rejects all keys other than digits, backspace, Ctrl+C and enter.
        'parameter(s):
        '   -sender  : name of the obect that calls this sub
        '   -e.KeyChar()   : key pressed by the user
        '----------------------------------------------------------
        ' Tables   -> ASCII code
        ' 8        -> Backspace
        ' 13       -> Enter

        If Asc(e.KeyChar) <> 13 Then
            ' Backspace and code 3 (Ctrl+C) pass through; any other key outside '0' (48) to '9'
            ' (57) is dropped. Enter (13) is already excluded by the outer test.
            If Not ((Asc(e.KeyChar) = 8) _
                Or (Asc(e.KeyChar) = 3)) _
                AndAlso (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
                ' Replacing the key with Chr(0) makes the box ignore it.
                e.KeyChar = Chr(0)
            End If
        End If

    End Sub


    ''' <summary>
    ''' The action combo follows the checkbox only while the checkbox is enabled. This is not gated
    ''' by init, so it also tracks the loaded state.
    ''' </summary>
    Private Sub chbPhaseRevDetect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chbPhaseRevDetect.CheckedChanged
        If chbPhaseRevDetect.Checked = True And chbPhaseRevDetect.Enabled = True Then
            cbPhaseRevAction.Enabled = True
        Else
            cbPhaseRevAction.Enabled = False
        End If
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub chMainsPartialHealthyDetect_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chMainsPartialHealthyDetect.CheckedChanged
        ' For these parameter sets, partial healthy detection on forces phase reversal detection
        ' off and locks it.
        If (frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or _
                                                frmMain.Parameter_set = "SGC120_R3" Or frmMain.Parameter_set = "SGC421_R3") Then
            ' Turning it on clears phase reversal detection, which raises
            ' cbMainsPhRevDetection_CheckedChanged. That handler's off branch re-enables this
            ' checkbox but leaves its Checked unchanged, so nothing loops. Turning it off unlocks
            ' phase reversal detection but leaves it unchecked. For other parameter sets this
            ' handler only marks the change.
            If chMainsPartialHealthyDetect.Checked = True Then
                cbMainsPhRevDetection.Checked = False
                cbMainsPhRevDetection.Enabled = False
            Else
                cbMainsPhRevDetection.Enabled = True
            End If
        End If
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

End Class
