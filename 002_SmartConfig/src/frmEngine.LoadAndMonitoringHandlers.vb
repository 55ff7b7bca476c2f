' Runs the engine settings page of the configuration form. It keeps each up-down box and its
' paired trackbar in step, and enables or disables groups of controls from combo box and check box
' choices. It also puts text back into boxes the user leaves empty and filters keystrokes. A box's
' ValueChanged copies the value to its slider, and a slider's Scroll copies the value back to the
' box, which raises the box's ValueChanged again. Most handlers set frmMain.f_save_changes only
' once f_frmEngine1_init_complete is True. The Load handler fills the parallel Engud, Engtr and
' EngMinud arrays that the shared Leave handlers search, so Load must run before any of those
' Leave events.
Partial Public Class frmEngine
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the slider position into the paired delay box so the two show the same number.
    ''' </summary>
    Private Sub trCADelay_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trCADelay.Scroll
        udCADelay.Value = trCADelay.Value

    End Sub

    ''' <summary>
    ''' Assigning TrackBar.Value does not raise Scroll, so this copy and trPHTime_Scroll do not call
    ''' each other in a loop. The slider's Minimum and Maximum must cover every value the box
    ''' allows, because TrackBar.Value throws on a value outside its range.
    ''' </summary>
    Private Sub udPHTime_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udPHTime.ValueChanged
        trPHTime.Value = udPHTime.Value

        ' While f_frmEngine1_init_complete is False, changes made here do not set
        ' frmMain.f_save_changes. Once it is True, every change marks the configuration as
        ' unsaved.
        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True

        End If
    End Sub

    ''' <summary>
    ''' Setting udPHTime.Value raises udPHTime_ValueChanged, and that handler sets the unsaved flag,
    ''' so this handler needs no flag check of its own.
    ''' </summary>
    Private Sub trPHTime_Scroll(sender As System.Object, e As System.EventArgs) Handles trPHTime.Scroll
        udPHTime.Value = trPHTime.Value   'Auto-assign trackbar value to UpDown control
    End Sub

    ''' <summary>
    ''' Same box-to-slider mirroring and gated unsaved flag as the preheat time pair.
    ''' </summary>
    Private Sub udPHTemp_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udPHTemp.ValueChanged
        trPHTemp.Value = udPHTemp.Value

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True

        End If
    End Sub

    Private Sub trPHTemp_Scroll(sender As System.Object, e As System.EventArgs) Handles trPHTemp.Scroll
        udPHTemp.Value = trPHTemp.Value
    End Sub

    ''' <summary>
    ''' Chooses which input pair is editable from the speed source text. Teeth are used for the
    ''' pickup modes and W-point frequency for the W-point modes. Neither pair is used for
    ''' alternator frequency or "Reserved". The sensor and alternator options toggle only the teeth
    ''' pair. If no option matches, the enabled states stay as they were, and the unsaved flag is
    ''' still set afterwards.
    ''' </summary>
    Private Sub cbEngineSpeed_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEngineSpeed.SelectedIndexChanged
        If (cbEngineSpeed.SelectedItem.ToString.Equals("MPU") Or cbEngineSpeed.SelectedItem.ToString.Equals("Magnetic Pickup")) Then

            udTeeth.Enabled = True
            trTeeth.Enabled = True
            udWpointFreq.Enabled = False
            trWpointFreq.Enabled = False

            ' For these three parameter sets, picking a pickup source also rewrites the teeth
            ' pair's label, range and value. Any teeth count typed earlier is replaced by 110 each
            ' time this branch runs.
            If (frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC421_R3") Then
                lbTeeth.Text = "Flywheel Teeth"
                ' The range is set before the value so that 110 lies inside Minimum..Maximum when
                ' it is assigned. NumericUpDown and TrackBar both throw on an out-of-range value.
                udTeeth.Minimum = 1
                udTeeth.Maximum = 300
                trTeeth.Minimum = 1
                trTeeth.Maximum = 300
                udTeeth.Value = 110
                trTeeth.Value = 110
            End If
        ElseIf (cbEngineSpeed.SelectedItem.ToString.Equals("W-Point") Or cbEngineSpeed.SelectedItem.ToString.Equals("W-Point Frequency")) Then
            udTeeth.Enabled = False
            trTeeth.Enabled = False
            udWpointFreq.Enabled = True
            trWpointFreq.Enabled = True

            ' For these sets the teeth pair is reused to hold the W-point frequency at 1500 RPM.
            ' It is re-enabled here, so both the teeth pair and the W-point pair end up enabled.
            ' Its range becomes 0..500 and its value becomes 274.
            If (frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC421_R3") Then
                lbTeeth.Text = "W-Point Frequency@1500 RPM"
                udTeeth.Enabled = True
                trTeeth.Enabled = True
                udTeeth.Minimum = 0
                udTeeth.Maximum = 500
                trTeeth.Minimum = 0
                trTeeth.Maximum = 500
                udTeeth.Value = 274
                trTeeth.Value = 274
            End If
        ElseIf cbEngineSpeed.SelectedItem.ToString.Equals("Alternator frequency") Or cbEngineSpeed.SelectedItem.ToString.Equals("Reserved") Then
            ' Neither a tooth count nor a W-point frequency is used for these two choices, so both
            ' pairs are disabled.
            udTeeth.Enabled = False
            trTeeth.Enabled = False
            udWpointFreq.Enabled = False
            trWpointFreq.Enabled = False
        ElseIf cbEngineSpeed.SelectedItem.ToString.Equals("Primary - Sensor / Secondary - Alternator") Or cbEngineSpeed.SelectedItem.ToString.Equals("Sensor input only") Or cbEngineSpeed.SelectedItem.ToString.Equals("Primary - Alternator / Secondary - Sensor") Then
            ' Only the teeth pair is switched here. The W-point pair keeps whatever enabled state
            ' the previous selection left.
            udTeeth.Enabled = True
            trTeeth.Enabled = True
        ElseIf cbEngineSpeed.SelectedItem.ToString.Equals("Alternator output only") Then
            udTeeth.Enabled = False
            trTeeth.Enabled = False
        End If

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True

        End If

    End Sub

    Private Sub udWpointFreq_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udWpointFreq.ValueChanged
        trWpointFreq.Value = udWpointFreq.Value

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True

        End If
    End Sub

    Private Sub trWpointFreq_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trWpointFreq.Scroll
        udWpointFreq.Value = trWpointFreq.Value
    End Sub

    ''' <summary>
    ''' Checking the preheat temperature option disables the ambient temperature option, and
    ''' chAmbienttemp_CheckedChanged does the reverse. Through the UI the user cannot get both
    ''' options checked at once.
    ''' </summary>
    Private Sub chPHTempEn_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chPHTempEn.CheckedChanged
        If (chPHTempEn.Checked) Then
            udPHTemp.Enabled = True
            trPHTemp.Enabled = True
            chAmbienttemp.Enabled = False
        Else
            udPHTemp.Enabled = False
            trPHTemp.Enabled = False
            chAmbienttemp.Enabled = True
        End If

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True

        End If

    End Sub

    ''' <summary>
    ''' Fills the control arrays that Engud_Leave and EngMinud_Leave search to find the control that
    ''' lost focus. Each up-down box and its slider must sit at the same index in Engud and Engtr.
    ''' </summary>
    Private Sub frmEngine1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' ReDim Engud(17) gives 18 elements, indexes 0 to 17. Adding a box means raising this
        ' bound and the Engtr bound together and keeping the pairs aligned.
        ReDim Engud(17)

        Engud(0) = udDisOilTh
        Engud(1) = udDisFreq
        Engud(2) = udDisSpeed
        Engud(3) = udTeeth
        Engud(4) = udWpointFreq
        Engud(5) = udUSShutTh
        Engud(6) = udUSShutDelay
        Engud(7) = udOSShutTh
        Engud(8) = udOSShutDelay
        Engud(9) = udLowBatTh
        Engud(10) = udLowBatDelay
        Engud(11) = udHighBatTh
        Engud(12) = udHighBatDelay
        Engud(13) = udCADelay
        Engud(14) = udPHTime
        Engud(15) = udPHTemp
        Engud(16) = udCAFailTh
        Engud(17) = udPosHeatTimer

        ' EngMinud holds the single box whose empty text is refilled with its Minimum rather than
        ' a slider value.
        ReDim EngMinud(0)

        EngMinud(0) = udStartAttempts

        ' Engtr(i) is the slider paired with Engud(i). For example, index 3 pairs udTeeth with
        ' trTeeth, and Engud_Leave reads the restore value through that shared index.
        ReDim Engtr(17)

        Engtr(0) = trDisOilTh
        Engtr(1) = trDisFreq
        Engtr(2) = trDisSpeed
        Engtr(3) = trTeeth
        Engtr(4) = trWpointFreq
        Engtr(5) = trUSShutTh
        Engtr(6) = trUSShutDelay
        Engtr(7) = trOSShutTh
        Engtr(8) = trOSShutDelay
        Engtr(9) = trLowBatTh
        Engtr(10) = trLowBatDelay
        Engtr(11) = trHighBatTh
        Engtr(12) = trHighBatDelay
        Engtr(13) = trCADelay
        Engtr(14) = trPHTime
        Engtr(15) = trPHTemp
        Engtr(16) = trCAFailTh
        Engtr(17) = trPosHeatTimer
    End Sub

    ''' <summary>
    ''' Finds the sender in EngMinud. If the box's text was cleared, it is refilled with the box's
    ''' Minimum, which is converted to text.
    ''' </summary>
    Private Sub EngMinud_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udStartAttempts.Leave
        Dim i As Integer
        Dim index As Integer

        ' If the sender were not in the array, index would stay 0. The only handled control,
        ' udStartAttempts, is element 0, so the search always lands on it.
        For i = 0 To EngMinud.GetUpperBound(0)
            If (sender Is EngMinud(i)) Then
                index = i
                Exit For
            End If
        Next

        ' The code treats Controls(1) as the up-down's edit box. An empty edit box means the user
        ' deleted the text before leaving the control.
        If (EngMinud(index).Controls(1).Text = "") Then

            EngMinud(index).Controls(1).Text = EngMinud(index).Minimum
        End If

    End Sub

    ''' <summary>
    ''' Shared Leave handler for the boxes in Engud. Every box in its Handles list is also stored in
    ''' Engud, so the search always finds the matching index. An emptied box gets its paired
    ''' slider's value written back as text.
    ''' </summary>
    Private Sub Engud_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDisSpeed.Leave, udDisFreq.Leave, udWpointFreq.Leave, udTeeth.Leave, udHighBatDelay.Leave, udLowBatDelay.Leave, udCADelay.Leave, udCAFailTh.Leave, udPHTemp.Leave, udPHTime.Leave, udUSShutDelay.Leave, udUSShutTh.Leave, udPosHeatTimer.Leave, udOSShutTh.Leave, udOSShutDelay.Leave
        Dim i As Integer
        Dim index As Integer

        For i = 0 To Engud.GetUpperBound(0)
            If (sender Is Engud(i)) Then
                index = i
                Exit For
            End If
        Next

        ' The slider is used as the source because the ValueChanged handlers keep it equal to the
        ' box's last accepted value.
        If (Engud(index).Controls(1).Text = "") Then
            ' A box with one decimal place (udCAFailTh, and udOSShutDelay where a model sets tenths)
            ' has a slider in tenths. For example, slider 125 becomes text 12.5.
            If Engud(index).DecimalPlaces = 1 Then
                Engud(index).Controls(1).Text = Engtr(index).Value / 10
            Else
                ' A whole-number slider value is written unchanged. For example, a slider at 45
                ' gives the text "45".
                Engud(index).Controls(1).Text = Engtr(index).Value
            End If
        End If

    End Sub

    ''' <summary>
    ''' Counterpart of chPHTempEn_CheckedChanged: checking ambient temperature disables the preheat
    ''' temperature option.
    ''' </summary>
    Private Sub chAmbienttemp_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chAmbienttemp.CheckedChanged
        If (chAmbienttemp.Checked) Then
            chPHTempEn.Enabled = False
        Else
            chPHTempEn.Enabled = True
        End If

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True

        End If
    End Sub

    ''' <summary>
    ''' An under-speed action of "None" disables the under-speed threshold and delay pairs, and any
    ''' other action enables them. chUSShut_CheckedChanged switches the same four controls, so
    ''' whichever of the two events fires last decides their state.
    ''' </summary>
    Private Sub cbUnderSpdAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUnderSpdAction.SelectedIndexChanged
        If cbUnderSpdAction.SelectedItem.ToString.Equals("None") Then
            udUSShutTh.Enabled = False
            trUSShutTh.Enabled = False
            udUSShutDelay.Enabled = False
            trUSShutDelay.Enabled = False
        Else
            udUSShutTh.Enabled = True
            trUSShutTh.Enabled = True
            udUSShutDelay.Enabled = True
            trUSShutDelay.Enabled = True
        End If

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Same rule for over-speed: "None" disables the over-speed threshold and delay pairs.
    ''' </summary>
    Private Sub cbOverSpdAction_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbOverSpdAction.SelectedIndexChanged
        If cbOverSpdAction.SelectedItem.ToString.Equals("None") Then
            udOSShutTh.Enabled = False
            trOSShutTh.Enabled = False
            udOSShutDelay.Enabled = False
            trOSShutDelay.Enabled = False
        Else
            udOSShutTh.Enabled = True
            trOSShutTh.Enabled = True
            udOSShutDelay.Enabled = True
            trOSShutDelay.Enabled = True
        End If

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True


        End If

    End Sub

    ''' <summary>
    ''' Box-to-slider mirroring with the gated unsaved flag.
    ''' </summary>
    Private Sub udPosHeatTimer_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udPosHeatTimer.ValueChanged
        trPosHeatTimer.Value = udPosHeatTimer.Value

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True

        End If
    End Sub

    Private Sub trPosHeatTimer_Scroll(sender As System.Object, e As System.EventArgs) Handles trPosHeatTimer.Scroll
        udPosHeatTimer.Value = trPosHeatTimer.Value
    End Sub

    ''' <summary>
    ''' The charging alternator voltage threshold pair is editable only while this box is checked.
    ''' </summary>
    Private Sub cbChrgAltVolten_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbChrgAltVolten.CheckedChanged
        If cbChrgAltVolten.Checked = True Then
            udChrgAltVoltThresh.Enabled = True
            trChrgAltVoltThresh.Enabled = True
        Else
            udChrgAltVoltThresh.Enabled = False
            trChrgAltVoltThresh.Enabled = False
        End If

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True

        End If
    End Sub

    ''' <summary>
    ''' The slider holds tenths of the box value. For example, a box value of 13.5 puts the slider
    ''' at 135.
    ''' </summary>
    Private Sub udChrgAltVoltThresh_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udChrgAltVoltThresh.ValueChanged
        trChrgAltVoltThresh.Value = udChrgAltVoltThresh.Value * 10

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True

        End If
    End Sub

    ''' <summary>
    ''' Reverse of the box-to-slider conversion: a slider at 135 gives 135 / 10 = 13.5 in the box.
    ''' Setting the box raises its ValueChanged, which sets the unsaved flag.
    ''' </summary>
    Private Sub trChrgAltVoltThresh_Scroll(sender As System.Object, e As System.EventArgs) Handles trChrgAltVoltThresh.Scroll
        udChrgAltVoltThresh.Value = trChrgAltVoltThresh.Value / 10
    End Sub

    ''' <summary>
    ''' An emptied box gets the slider's tenths value back as text. For example, a slider at 140
    ''' gives 14.
    ''' </summary>
    Private Sub udChrgAltVoltThresh_Leave(sender As System.Object, e As System.EventArgs) Handles udChrgAltVoltThresh.Leave
        If (udChrgAltVoltThresh.Controls(1).Text = "") Then

            udChrgAltVoltThresh.Controls(1).Text = trChrgAltVoltThresh.Value / 10
        End If
    End Sub

    ''' <summary>
    ''' Checking this box enables the under-speed threshold and delay pairs, and unchecking it
    ''' disables them. cbUnderSpdAction_SelectedIndexChanged writes the same four controls.
    ''' </summary>
    Private Sub chUSShut_CheckedChanged_1(sender As System.Object, e As System.EventArgs) Handles chUSShut.CheckedChanged
        If chUSShut.Checked = True Then
            udUSShutTh.Enabled = True
            trUSShutTh.Enabled = True
            udUSShutDelay.Enabled = True
            trUSShutDelay.Enabled = True
        Else
            udUSShutTh.Enabled = False
            trUSShutTh.Enabled = False
            udUSShutDelay.Enabled = False
            trUSShutDelay.Enabled = False
        End If

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True

        End If
    End Sub

    ''' <summary>
    ''' Box-to-slider mirroring with the gated unsaved flag.
    ''' </summary>
    Private Sub udOvrSpdLmit2_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udOvrSpdLmit2.ValueChanged
        trOvrSpdLmit2.Value = udOvrSpdLmit2.Value

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True

        End If
    End Sub

    ''' <summary>
    ''' Unlike the other scroll handlers, this one sets the unsaved flag directly, without checking
    ''' f_frmEngine1_init_complete.
    ''' </summary>
    Private Sub tbOvrSpdLmit2_Scroll(sender As System.Object, e As System.EventArgs) Handles trOvrSpdLmit2.Scroll
        udOvrSpdLmit2.Value = trOvrSpdLmit2.Value

        frmMain.f_save_changes = True


    End Sub

    ''' <summary>
    ''' Box-to-slider mirroring with the gated unsaved flag.
    ''' </summary>
    Private Sub udHealthySpdThresh_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udHealthySpdThresh.ValueChanged
        trHealthySpdThresh.Value = udHealthySpdThresh.Value

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True

        End If
    End Sub

    ''' <summary>
    ''' Setting the box raises udHealthySpdThresh_ValueChanged, which handles the unsaved flag.
    ''' </summary>
    Private Sub trHealthySpdThresh_Scroll(sender As System.Object, e As System.EventArgs) Handles trHealthySpdThresh.Scroll
        udHealthySpdThresh.Value = trHealthySpdThresh.Value
    End Sub

    ''' <summary>
    ''' Refills an emptied low battery threshold from its slider, which is in tenths. Any exception
    ''' while writing the text shows a message box instead of escaping the event.
    ''' </summary>
    Private Sub udLowBatTh_Leave(sender As System.Object, e As System.EventArgs) Handles udLowBatTh.Leave
        Try

            If (udLowBatTh.Controls(1).Text = "") Then

                ' Dividing by 10 gives a Double. A slider at 125 gives "12.5", but a slider at 120
                ' gives "12". The next step appends ".0" so that value reads "12.0".
                udLowBatTh.Controls(1).Text = trLowBatTh.Value / 10
                If Not udLowBatTh.Controls(1).Text.Contains(".") Then
                    udLowBatTh.Controls(1).Text = udLowBatTh.Controls(1).Text & ".0"
                End If

            End If
        Catch ex As Exception
            MessageBox.Show("Please select right value")
        End Try
    End Sub

    ''' <summary>
    ''' Same refill as the low battery threshold: slider tenths, ".0" appended to whole numbers, and
    ''' a message box on any exception.
    ''' </summary>
    Private Sub udHighBatTh_Leave(sender As System.Object, e As System.EventArgs) Handles udHighBatTh.Leave
        Try
            If (udHighBatTh.Controls(1).Text = "") Then

                udHighBatTh.Controls(1).Text = trHighBatTh.Value / 10
                If Not udHighBatTh.Controls(1).Text.Contains(".") Then
                    udHighBatTh.Controls(1).Text = udHighBatTh.Controls(1).Text & ".0"

                End If
            End If
        Catch ex As Exception
            MessageBox.Show("Please select right value")
        End Try
    End Sub

    ''' <summary>
    ''' An emptied box is refilled with the fixed text "1.5", not with a slider value.
    ''' </summary>
    Private Sub udPresTranTime_Leave(sender As System.Object, e As System.EventArgs) Handles udPresTranTime.Leave
        If udPresTranTime.Controls(1).Text = "" Then
            udPresTranTime.Controls(1).Text = "1.5"
        End If
    End Sub

    ''' <summary>
    ''' The oil threshold slider is in tenths. A slider at 25 restores the text "2.5".
    ''' </summary>
    Private Sub udDisOilTh_Leave(sender As System.Object, e As System.EventArgs) Handles udDisOilTh.Leave
        If udDisOilTh.Controls(1).Text = "" Then
            udDisOilTh.Controls(1).Text = trDisOilTh.Value / 10
        End If
    End Sub

    ''' <summary>
    ''' Each time the box loses focus, its value is first taken again from the slider. After that,
    ''' an empty text is filled with the slider value.
    ''' </summary>
    Private Sub udOvrSpdLmit2_Leave(sender As System.Object, e As System.EventArgs) Handles udOvrSpdLmit2.Leave
        udOvrSpdLmit2.Value = trOvrSpdLmit2.Value

        If udOvrSpdLmit2.Controls(1).Text = "" Then

            udOvrSpdLmit2.Controls(1).Text = trOvrSpdLmit2.Value
        End If

    End Sub
    ''' <summary>
    ''' Only Enter (13), Backspace (8), Ctrl+C (3) and the digits 0-9 (48-57) pass. Setting KeyChar to Chr(0)
    ''' cancels any other key, so these boxes accept whole numbers only when typed.
    ''' </summary>
    Private Sub udTimer_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles udCADelay.KeyPress, udHighBatDelay.KeyPress, udLowBatDelay.KeyPress, udOSShutTh.KeyPress, udPHTemp.KeyPress, udPHTime.KeyPress, udTeeth.KeyPress, udDisFreq.KeyPress, udDisSpeed.KeyPress, udStartAttempts.KeyPress, udOvrSpdLmit2.KeyPress, udUSShutTh.KeyPress, udUSShutDelay.KeyPress

        'if text typed is not numeric, do not accept
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 8 AndAlso Asc(e.KeyChar) <> 3 AndAlso _
        (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
            e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' For the four GC1031 parameter sets the over-speed delay also accepts the decimal point (46),
    ''' so tenths can be typed. For every other set it accepts only the same keys as
    ''' udTimer_KeyPress.
    ''' </summary>
    Private Sub udOSShutDelay_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles udOSShutDelay.KeyPress
        If frmMain.Parameter_set = "GC1031_R4" Or frmMain.Parameter_set = "GC1031_R5" Or frmMain.Parameter_set = "GC1031_R6" Or frmMain.Parameter_set = "GC1031_R7" Then

            ' And and AndAlso have equal precedence and are evaluated from left to right. The key
            ' is cancelled only when it is not Enter, Backspace, Ctrl+C, a digit or '.'.
            If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 8 AndAlso Asc(e.KeyChar) <> 3 AndAlso _
            (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) And Not (Asc(e.KeyChar) = 46) Then
                e.KeyChar = Chr(0)
            End If
        Else
            If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 8 AndAlso Asc(e.KeyChar) <> 3 AndAlso _
                                (Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57) Then
                e.KeyChar = Chr(0)
            End If
        End If

    End Sub

    ''' <summary>
    ''' This check box controls no other fields. Its only effect is the gated unsaved flag.
    ''' </summary>
    Private Sub chChargAlter_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chChargAlter.CheckedChanged
        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True

        End If

    End Sub

    ''' <summary>
    ''' Checking this box disables every low and high battery control, including the labels, action
    ''' boxes, thresholds and delays. Unchecking it enables them all again. Their values are left as
    ''' they are.
    ''' </summary>
    Private Sub cbBattCharg_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles cbBattCharg.CheckedChanged
        If cbBattCharg.Checked = True Then



            lbLowBatAction.Enabled = False
            cbLowBatAction.Enabled = False
            lbLowBatTh.Enabled = False
            udLowBatTh.Enabled = False
            trLowBatTh.Enabled = False
            lbLowBatDelay.Enabled = False
            udLowBatDelay.Enabled = False
            trLowBatDelay.Enabled = False
            lbHighBatAction.Enabled = False
            cbHighBatAction.Enabled = False
            lbHighBatTh.Enabled = False
            udHighBatTh.Enabled = False
            trHighBatTh.Enabled = False
            lbHighBatDelay.Enabled = False
            udHighBatDelay.Enabled = False
            trHighBatDelay.Enabled = False

        Else

            lbLowBatAction.Enabled = True
            cbLowBatAction.Enabled = True
            lbLowBatTh.Enabled = True
            udLowBatTh.Enabled = True
            trLowBatTh.Enabled = True
            lbLowBatDelay.Enabled = True
            udLowBatDelay.Enabled = True
            trLowBatDelay.Enabled = True
            lbHighBatAction.Enabled = True
            cbHighBatAction.Enabled = True
            lbHighBatTh.Enabled = True
            udHighBatTh.Enabled = True
            trHighBatTh.Enabled = True
            lbHighBatDelay.Enabled = True
            udHighBatDelay.Enabled = True
            trHighBatDelay.Enabled = True

        End If

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True

        End If
    End Sub

    ''' <summary>
    ''' Box-to-slider mirroring with the gated unsaved flag.
    ''' </summary>
    Private Sub udEngMinAlterVolt_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udEngMinAlterVolt.ValueChanged
        trEngMinAlterVolt.Value = udEngMinAlterVolt.Value
        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True

        End If
    End Sub

    ''' <summary>
    ''' Setting the box here also raises udEngMinAlterVolt_ValueChanged, so a scroll sets the flag
    ''' through both handlers.
    ''' </summary>
    Private Sub trEngMinAlterVolt_Scroll(sender As System.Object, e As System.EventArgs) Handles trEngMinAlterVolt.Scroll
        udEngMinAlterVolt.Value = trEngMinAlterVolt.Value

        If (f_frmEngine1_init_complete) Then

            frmMain.f_save_changes = True

        End If
    End Sub

    ''' <summary>
    ''' An emptied box gets Minimum + 2 written as text. For example, a Minimum of 8 restores "10".
    ''' </summary>
    Private Sub udEngMinAlterVolt_Leave(sender As System.Object, e As System.EventArgs) Handles udEngMinAlterVolt.Leave
        If udEngMinAlterVolt.Controls(1).Text = String.Empty Then

            udEngMinAlterVolt.Controls(1).Text = udEngMinAlterVolt.Minimum + 2
        End If
    End Sub

    ''' <summary>
    ''' The whole body runs only after f_frmEngine1_init_complete is set. Engine type selections
    ''' made before that do not change the dependent controls.
    ''' </summary>
    Private Sub cbEngType_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngType.SelectedIndexChanged
        If f_frmEngine1_init_complete Then

            If cbEngType.SelectedItem = "None" Then

                cbEngCommAct.Enabled = False
                ' Assigning SelectedItem raises cbEngCommAct_SelectedIndexChanged. With "None",
                ' that handler also disables the activation box and the delay box.
                cbEngCommAct.SelectedItem = "None"
                cbEngCommActiv.Enabled = False
                cbEngCommActiv.SelectedItem = "Never"
                udEngCommActivDelay.Enabled = False
                udEngCommActivDelay.Value = 1
                cbEngAmberAction.Enabled = False
                cbEngAmberActiv.Enabled = False
                udEngAmberActivDelay.Enabled = False
                cbEngRedAction.Enabled = False
                cbEngRedActiv.Enabled = False
                udEngRedActivDelay.Enabled = False
                cbEngMalfunAction.Enabled = False
                cbEngMalfunActiv.Enabled = False
                udEngMalfunActivDelay.Enabled = False
                cbEngProAction.Enabled = False
                cbEngProActiv.Enabled = False
                udEngProActivDelay.Enabled = False
                udEngSourceAddress.Enabled = False
                ' Choosing "None" resets the source address to 0, the target speed to 500 and the
                ' communication delay to 1.
                udEngSourceAddress.Value = 0
                udEngTargetSpeed.Enabled = False
                udEngTargetSpeed.Value = 500

                ' Each ECU data and command box is unchecked as well as disabled, so nothing stays
                ' selected for an engine type of "None".
                chEngOilPressFrmECU.Enabled = False
                chEngOilPressFrmECU.Checked = False
                chEngCoolTempFrmECU.Enabled = False
                chEngCoolTempFrmECU.Checked = False
                chEngBatVoltFrmECU.Enabled = False
                chEngBatVoltFrmECU.Checked = False
                chEngSpeedFrmECU.Enabled = False
                chEngSpeedFrmECU.Checked = False
                chEngRunHrsFrmECU.Enabled = False
                chEngRunHrsFrmECU.Checked = False
                chEngPreheatCmdToECU.Enabled = False
                chEngPreheatCmdToECU.Checked = False
                chEngStrtCmdToECU.Enabled = False
                chEngStrtCmdToECU.Checked = False
                chEngStopCmdToECU.Enabled = False
                chEngStopCmdToECU.Checked = False

            Else
                cbEngCommAct.Enabled = True
                ' Selecting "Warning" raises cbEngCommAct_SelectedIndexChanged, which enables the
                ' activation and delay fields again.
                cbEngCommAct.SelectedItem = "Warning"
                cbEngCommActiv.Enabled = True
                cbEngCommActiv.SelectedItem = "Always"
                udEngCommActivDelay.Enabled = True
                udEngCommActivDelay.Value = 1
                cbEngAmberAction.Enabled = True
                ' The amber, red, malfunction and protection activation fields are enabled only
                ' when their action is not "None", as their own action handlers do.
                cbEngAmberActiv.Enabled = (cbEngAmberAction.SelectedItem <> "None")
                udEngAmberActivDelay.Enabled = (cbEngAmberAction.SelectedItem <> "None")
                cbEngRedAction.Enabled = True
                cbEngRedActiv.Enabled = (cbEngRedAction.SelectedItem <> "None")
                udEngRedActivDelay.Enabled = (cbEngRedAction.SelectedItem <> "None")
                cbEngMalfunAction.Enabled = True
                cbEngMalfunActiv.Enabled = (cbEngMalfunAction.SelectedItem <> "None")
                udEngMalfunActivDelay.Enabled = (cbEngMalfunAction.SelectedItem <> "None")
                cbEngProAction.Enabled = True
                cbEngProActiv.Enabled = (cbEngProAction.SelectedItem <> "None")
                udEngProActivDelay.Enabled = (cbEngProAction.SelectedItem <> "None")
                udEngSourceAddress.Enabled = True
                ' The source address and target speed are enabled again with whatever values they
                ' last held. They are not reset here.
                udEngTargetSpeed.Enabled = True

                ' The ECU boxes are only enabled. Each keeps the checked state it had, which is
                ' unchecked after a pass through "None".
                chEngOilPressFrmECU.Enabled = True

                chEngCoolTempFrmECU.Enabled = True

                chEngBatVoltFrmECU.Enabled = True

                chEngSpeedFrmECU.Enabled = True

                chEngRunHrsFrmECU.Enabled = True

                chEngPreheatCmdToECU.Enabled = True

                chEngStrtCmdToECU.Enabled = True

                chEngStopCmdToECU.Enabled = True

            End If

            ' This line sits inside the init check, so it runs only after the form is ready.
            frmMain.f_save_changes = True

        End If

    End Sub

    ''' <summary>
    ''' A communication action of "None" disables the activation choice and its delay. Any other
    ''' action enables them.
    ''' </summary>
    Private Sub cbEngCommAct_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngCommAct.SelectedIndexChanged
        If cbEngCommAct.SelectedItem = "None" Then
            cbEngCommActiv.Enabled = False
            udEngCommActivDelay.Enabled = False
        Else
            cbEngCommActiv.Enabled = True
            udEngCommActivDelay.Enabled = True
        End If

        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' The activation choice enables or disables nothing. It only sets the gated unsaved flag.
    ''' </summary>
    Private Sub cbEngCommActiv_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngCommActiv.SelectedIndexChanged
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub udEngCommActivDelay_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udEngCommActivDelay.ValueChanged
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' An emptied delay box is refilled with the box's Minimum, converted to text.
    ''' </summary>
    Private Sub udEngCommActivDelay_Leave(sender As System.Object, e As System.EventArgs) Handles udEngCommActivDelay.Leave
        If udEngCommActivDelay.Controls(1).Text = String.Empty Then

            udEngCommActivDelay.Controls(1).Text = udEngCommActivDelay.Minimum
        End If
    End Sub

    ''' <summary>
    ''' Amber action rule: "None" disables the amber activation choice and delay.
    ''' cbEngType_SelectedIndexChanged applies the same test when the engine type changes.
    ''' </summary>
    Private Sub cbEngAmberAction_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngAmberAction.SelectedIndexChanged
        If cbEngAmberAction.SelectedItem = "None" Then
            cbEngAmberActiv.Enabled = False
            udEngAmberActivDelay.Enabled = False
        Else
            cbEngAmberActiv.Enabled = True
            udEngAmberActivDelay.Enabled = True
        End If

        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbEngAmberActiv_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngAmberActiv.SelectedIndexChanged
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub udEngAmberActivDelay_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udEngAmberActivDelay.ValueChanged
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub

    ''' <summary>
    ''' An emptied amber delay box is refilled with its Minimum.
    ''' </summary>
    Private Sub udEngAmberActivDelay_Leave(sender As System.Object, e As System.EventArgs) Handles udEngAmberActivDelay.Leave
        If udEngAmberActivDelay.Controls(1).Text = String.Empty Then

            udEngAmberActivDelay.Controls(1).Text = udEngAmberActivDelay.Minimum
        End If
    End Sub

    ''' <summary>
    ''' Red action rule: "None" disables the red activation choice and delay.
    ''' </summary>
    Private Sub cbEngRedAction_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngRedAction.SelectedIndexChanged
        If cbEngRedAction.SelectedItem = "None" Then
            cbEngRedActiv.Enabled = False
            udEngRedActivDelay.Enabled = False
        Else
            cbEngRedActiv.Enabled = True
            udEngRedActivDelay.Enabled = True
        End If

        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbEngRedActiv_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngRedActiv.SelectedIndexChanged
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEngRedActivDelay_ValueChanged(sender As System.Object, e As System.EventArgs) Handles udEngRedActivDelay.ValueChanged
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' An emptied red delay box is refilled with its Minimum.
    ''' </summary>
    Private Sub udEngRedActivDelay_Leave(sender As System.Object, e As System.EventArgs) Handles udEngRedActivDelay.Leave
        If udEngRedActivDelay.Controls(1).Text = String.Empty Then

            udEngRedActivDelay.Controls(1).Text = udEngRedActivDelay.Minimum
        End If
    End Sub

    ''' <summary>
    ''' Malfunction action rule: "None" disables the malfunction activation choice and delay.
    ''' </summary>
    Private Sub cbEngMalfunAction_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngMalfunAction.SelectedIndexChanged
        If cbEngMalfunAction.SelectedItem = "None" Then
            cbEngMalfunActiv.Enabled = False
            udEngMalfunActivDelay.Enabled = False
        Else
            cbEngMalfunActiv.Enabled = True
            udEngMalfunActivDelay.Enabled = True
        End If

        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Only sets the gated unsaved flag.
    ''' </summary>
    Private Sub cbEngMalfunActiv_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cbEngMalfunActiv.SelectedIndexChanged
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If

    End Sub
End Class
