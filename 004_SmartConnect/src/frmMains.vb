''' <summary>
''' Holds the mains-supply settings page: an overall mains low/high band, and under-/over-voltage
''' and under-/over-frequency trip and return thresholds. Each threshold has a NumericUpDown and a
''' TrackBar kept in step. Scrolling a TrackBar writes its up-down, and the up-down's ValueChanged
''' handler pushes neighbouring thresholds apart and syncs the TrackBar back. Any handler that runs
''' while f_frmMains_init_complete is True sets frmMain.f_save_changes to mark unsaved edits.
''' Several handlers do nothing at all until that flag is True, so values loaded before it is set
''' are neither re-ordered nor flagged.
''' </summary>
Public Class frmMains
    ''' <summary>
    ''' Stays False while the form is being filled, so programmatic value changes do not mark
    ''' frmMain as dirty. Once True, many handlers below also start enforcing ordering and enabling
    ''' controls.
    ''' </summary>
    Public f_frmMains_init_complete As Boolean = False
    ''' <summary>
    ''' Enables or disables the low/high band controls every time, even before init completes. Only
    ''' the dirty flag is gated.
    ''' </summary>
    Private Sub chMainsEnable_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chMainsEnable.CheckedChanged
        If chMainsEnable.Checked Then
            udMainsHigh.Enabled = True
            trMainsHigh.Enabled = True
            udMainsLow.Enabled = True
            trMainsLow.Enabled = True
        Else
            udMainsHigh.Enabled = False
            trMainsHigh.Enabled = False
            udMainsLow.Enabled = False
            trMainsLow.Enabled = False
        End If
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Keeps low &lt;= high by moving high to 5 above low. For example, low raised to 250 with high
    ''' at 240 gives high 255. Setting udMainsHigh raises its own ValueChanged, which then copies
    ''' 255 to trMainsHigh. The +5 value must fit both controls' Minimum/Maximum, or the assignment
    ''' throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub udMainsLow_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udMainsLow.ValueChanged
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
    ''' Does not set the dirty flag itself. Writing udMainsLow.Value raises udMainsLow_ValueChanged,
    ''' which does it if the value actually changed.
    ''' </summary>
    Private Sub trMainsLow_Scroll(sender As System.Object, e As System.EventArgs) Handles trMainsLow.Scroll
        If trMainsLow.Value > trMainsHigh.Value Then
            trMainsHigh.Value = trMainsLow.Value + 5
            udMainsHigh.Value = trMainsLow.Value + 5
        End If
        udMainsLow.Value = trMainsLow.Value
    End Sub

    ''' <summary>
    ''' Mirror of the low handler. If high drops below low, low is moved to 5 below high, and that
    ''' change re-enters udMainsLow_ValueChanged.
    ''' </summary>
    Private Sub udMainsHigh_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udMainsHigh.ValueChanged
        If udMainsHigh.Value < udMainsLow.Value Then
            trMainsLow.Value = udMainsHigh.Value - 5
            udMainsLow.Value = udMainsHigh.Value - 5
        End If
        trMainsHigh.Value = udMainsHigh.Value
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trMainsHigh_Scroll(sender As System.Object, e As System.EventArgs) Handles trMainsHigh.Scroll
        If trMainsHigh.Value < trMainsLow.Value Then
            trMainsLow.Value = trMainsHigh.Value - 5
            udMainsLow.Value = trMainsHigh.Value - 5
        End If
        udMainsHigh.Value = trMainsHigh.Value
    End Sub

    ''' <summary>
    ''' Only marks the page dirty and has no effect on any control.
    ''' </summary>
    Private Sub cbMainsSys_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' The enable state of the trip/return controls is updated only after init completes. During
    ''' loading they keep whatever Enabled state they already had.
    ''' </summary>
    Private Sub chUVEnable_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chUVEnable.CheckedChanged
        If f_frmMains_init_complete Then
            If chUVEnable.Checked Then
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

    Private Sub chOVEnable_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chOVEnable.CheckedChanged
        If f_frmMains_init_complete Then
            If chOVEnable.Checked Then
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

    Private Sub chUFEnable_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chUFEnable.CheckedChanged
        If f_frmMains_init_complete Then
            If chUFEnable.Checked Then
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

    Private Sub chOFEnable_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chOFEnable.CheckedChanged
        If f_frmMains_init_complete Then
            If chOFEnable.Checked Then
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

    ''' <summary>
    ''' The voltage thresholds form the chain UVTrip &lt; UVReturn &lt; OVReturn &lt; OVTrip, with a
    ''' step of 2. This handler syncs its TrackBar first and only then pushes UVReturn up. For
    ''' example, trip 200 against return 200 makes return 202, which re-enters
    ''' udUVReturn_ValueChanged and may push OVReturn in turn.
    ''' </summary>
    Private Sub udUVTrip_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udUVTrip.ValueChanged
        If f_frmMains_init_complete Then
            trUVTrip.Value = udUVTrip.Value
            If udUVTrip.Value >= udUVReturn.Value Then
                udUVReturn.Value = udUVTrip.Value + 2
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Only forwards to the up-down. The sync and ordering logic lives in its ValueChanged handler.
    ''' </summary>
    Private Sub trUVTrip_Scroll(sender As System.Object, e As System.EventArgs) Handles trUVTrip.Scroll
        udUVTrip.Value = trUVTrip.Value
    End Sub

    ''' <summary>
    ''' Pushes both neighbours away: UVTrip down by 2 and OVReturn up by 2. Each assignment raises
    ''' that control's ValueChanged, so the correction can cascade. For example, return 240 with
    ''' OVReturn 240 and OVTrip 241 gives OVReturn 242, then OVTrip 244.
    ''' </summary>
    Private Sub udUVReturn_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udUVReturn.ValueChanged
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

    ''' <summary>
    ''' Bound to ValueChanged, not Scroll, so it also runs when udUVReturn_ValueChanged sets
    ''' trUVReturn.Value. Writing back the same number does not raise NumericUpDown.ValueChanged
    ''' again, so the pair does not loop.
    ''' </summary>
    Private Sub trUVReturn_Scroll(sender As System.Object, e As System.EventArgs) Handles trUVReturn.ValueChanged
        udUVReturn.Value = trUVReturn.Value
    End Sub

    ''' <summary>
    ''' Middle link of the voltage chain. It lowers UVReturn and raises OVTrip, each by 2, to keep
    ''' the strict ordering on both sides.
    ''' </summary>
    Private Sub udOVReturn_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udOVReturn.ValueChanged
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

    Private Sub trOVReturn_Scroll(sender As System.Object, e As System.EventArgs) Handles trOVReturn.Scroll
        udOVReturn.Value = trOVReturn.Value
    End Sub

    ''' <summary>
    ''' Top of the voltage chain, so only the lower neighbour, OVReturn, is pushed down by 2.
    ''' </summary>
    Private Sub udOVTrip_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udOVTrip.ValueChanged
        If f_frmMains_init_complete Then
            If udOVTrip.Value <= udOVReturn.Value Then
                udOVReturn.Value = udOVTrip.Value - 2
            End If
            trOVTrip.Value = udOVTrip.Value
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trOVTrip_Scroll(sender As System.Object, e As System.EventArgs) Handles trOVTrip.Scroll
        udOVTrip.Value = trOVTrip.Value
    End Sub

    ''' <summary>
    ''' The frequency chain UFTrip &lt; UFReturn &lt; OFReturn &lt; OFTrip works like the voltage
    ''' one but with a step of 1. For example, trip 48 with return 48 makes return 49.
    ''' </summary>
    Private Sub udUFTrip_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udUFTrip.ValueChanged
        If f_frmMains_init_complete Then
            trUFTrip.Value = udUFTrip.Value
            If udUFTrip.Value >= udUFReturn.Value Then
                udUFReturn.Value = udUFTrip.Value + 1
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trUFTrip_Scroll(sender As System.Object, e As System.EventArgs) Handles trUFTrip.Scroll
        udUFTrip.Value = trUFTrip.Value
    End Sub

    ''' <summary>
    ''' Pushes UFTrip down and OFReturn up by 1. Each change re-enters the neighbour's handler,
    ''' which may propagate further along the chain.
    ''' </summary>
    Private Sub udUFReturn_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udUFReturn.ValueChanged
        If f_frmMains_init_complete Then
            If udUFReturn.Value <= udUFTrip.Value Then
                udUFTrip.Value = udUFReturn.Value - 1
            End If
            If udUFReturn.Value >= udOFReturn.Value Then
                udOFReturn.Value = udUFReturn.Value + 1
            End If
            trUFReturn.Value = udUFReturn.Value
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trUFReturn_Scroll(sender As System.Object, e As System.EventArgs) Handles trUFReturn.Scroll
        udUFReturn.Value = trUFReturn.Value
    End Sub

    ''' <summary>
    ''' Middle link of the frequency chain, pushing UFReturn down and OFTrip up by 1 as needed.
    ''' </summary>
    Private Sub udOFReturn_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udOFReturn.ValueChanged
        If f_frmMains_init_complete Then
            If udOFReturn.Value <= udUFReturn.Value Then
                udUFReturn.Value = udOFReturn.Value - 1
            End If
            If udOFReturn.Value >= udOFTrip.Value Then
                udOFTrip.Value = udOFReturn.Value + 1
            End If
            trOFReturn.Value = udOFReturn.Value
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trOFReturn_Scroll(sender As System.Object, e As System.EventArgs) Handles trOFReturn.Scroll
        udOFReturn.Value = trOFReturn.Value
    End Sub

    ''' <summary>
    ''' Top of the frequency chain, so only OFReturn is pushed down by 1.
    ''' </summary>
    Private Sub udOFTrip_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udOFTrip.ValueChanged
        If f_frmMains_init_complete Then
            If udOFTrip.Value <= udOFReturn.Value Then
                udOFReturn.Value = udOFTrip.Value - 1
            End If
            trOFTrip.Value = udOFTrip.Value
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Three-phase selections label the voltage thresholds as phase-to-phase. Any other selection
    ''' labels them phase-to-neutral. The match is on the exact item text.
    ''' </summary>
    Private Sub cbMainsSys11_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        If cbMainsSys11.SelectedItem.ToString.Equals("3 Ph 4 Wire") Or cbMainsSys11.SelectedItem.ToString.Equals("3 Phase") Then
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

    Private Sub trOFTrip_Scroll(sender As System.Object, e As System.EventArgs) Handles trOFTrip.Scroll
        udOFTrip.Value = trOFTrip.Value

    End Sub

    ''' <summary>
    ''' Enabling monitoring also checks all four protection boxes. Each Checked change raises that
    ''' box's handler, which enables its threshold controls once init is complete. Phase-reversal
    ''' detection is enabled only when frmMain.Parameter_set is 12. Disabling clears it regardless.
    ''' </summary>
    Private Sub chMainsMonEn_CheckedChanged(sender As Object, e As EventArgs) Handles chMainsMonEn.CheckedChanged
        If chMainsMonEn.Checked Then
            cbMainsSys11.Enabled = True
            chUVEnable.Enabled = True
            chOVEnable.Enabled = True
            chUFEnable.Enabled = True
            chOFEnable.Enabled = True
            chUVEnable.Checked = True
            chOVEnable.Checked = True
            chUFEnable.Checked = True
            chOFEnable.Checked = True
            If frmMain.Parameter_set = 12 Then
                cbMainsPhRevDetection.Enabled = True
            End If
        Else
            cbMainsSys11.Enabled = False
            chUVEnable.Enabled = False
            chOVEnable.Enabled = False
            chUFEnable.Enabled = False
            chOFEnable.Enabled = False
            chUVEnable.Checked = False
            chOVEnable.Checked = False
            chUFEnable.Checked = False
            chOFEnable.Checked = False
            cbMainsPhRevDetection.Enabled = False
            cbMainsPhRevDetection.Checked = False
        End If
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Parallel to Mainstr. Entry i of each array belongs to the same threshold, and the order set
    ''' in frmMains_Load must match in both.
    ''' </summary>
    Public Mainsud() As Windows.Forms.NumericUpDown
    Public Mainstr() As Windows.Forms.TrackBar

    ''' <summary>
    ''' Fills the arrays that Mainsud_Leave indexes, so Leave must not fire before Load has run.
    ''' </summary>
    Private Sub frmMains_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Mainsud = {udUVTrip, udUVReturn, udOVReturn, udOVTrip, udUFTrip, udUFReturn, udOFReturn, udOFTrip}
        Mainstr = {trUVTrip, trUVReturn, trOVReturn, trOVTrip, trUFTrip, trUFReturn, trOFReturn, trOFTrip}
    End Sub

    ''' <summary>
    ''' One handler for all eight threshold up-downs. It finds the sender's slot in Mainsud and, if
    ''' the entry text at child control index 1 was left blank, refills it from the matching
    ''' TrackBar's value. Every handled control is in Mainsud, so the search always finds a slot.
    ''' num's default of 0 is never relied on.
    ''' </summary>
    Private Sub Mainsud_Leave(sender As Object, e As EventArgs) Handles udUVTrip.Leave, udUVReturn.Leave, udOVReturn.Leave, udOVTrip.Leave, udUFTrip.Leave, udUFReturn.Leave, udOFReturn.Leave, udOFTrip.Leave
        Dim num As Integer
        For i As Integer = 0 To Mainsud.GetUpperBound(0)
            If sender Is Mainsud(i) Then
                num = i
                Exit For
            End If
        Next
        If Mainsud(num).Controls.Item(1).Text = "" Then
            Mainsud(num).Controls.Item(1).Text = Mainstr(num).Value
        End If
    End Sub

    ''' <summary>
    ''' The rotation-action selector is usable only while phase-reversal detection is on.
    ''' </summary>
    Private Sub cbMainsPhRevDetection_CheckedChanged(sender As Object, e As EventArgs) Handles cbMainsPhRevDetection.CheckedChanged
        If cbMainsPhRevDetection.Checked Then
            cbMainsPhaseRotAct.Enabled = True
        Else
            cbMainsPhaseRotAct.Enabled = False
        End If
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Three-phase systems turn phase-reversal detection on and make it editable. Other systems
    ''' clear and lock it. Checking it raises cbMainsPhRevDetection_CheckedChanged, which enables
    ''' cbMainsPhaseRotAct. Because this runs on every selection, it also overrides the
    ''' Parameter_set gate applied in chMainsMonEn_CheckedChanged.
    ''' </summary>
    Private Sub cbMainsSys11_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cbMainsSys11.SelectedIndexChanged
        If cbMainsSys11.SelectedItem = "3 Phase" Or cbMainsSys11.SelectedItem = "3 Ph 4 Wire" Then
            cbMainsPhRevDetection.Checked = True
            cbMainsPhRevDetection.Enabled = True
        Else
            cbMainsPhRevDetection.Checked = False
            cbMainsPhRevDetection.Enabled = False
        End If
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbMainsSys_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cbMainsSys.SelectedIndexChanged
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Selection changes here only affect the dirty flag.
    ''' </summary>
    Private Sub cbMainsPhaseSeq_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbMainsPhaseSeq.SelectedIndexChanged
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbMainsPhaseRotAct_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbMainsPhaseRotAct.SelectedIndexChanged
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Same enable pairing as cbMainsPhRevDetection_CheckedChanged, but for the separate
    ''' cbPhaseRevDetect/cbPhaseRotAct controls.
    ''' </summary>
    Private Sub cbPhaseRevDetect_CheckedChanged(sender As Object, e As EventArgs) Handles cbPhaseRevDetect.CheckedChanged
        If (cbPhaseRevDetect.Checked = True) Then
            cbPhaseRotAct.Enabled = True
        Else
            cbPhaseRotAct.Enabled = False
        End If
        If f_frmMains_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub
End Class
