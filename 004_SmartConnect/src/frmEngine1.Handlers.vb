' Keeps each engine-setting NumericUpDown in step with its TrackBar, turns groups of inputs on or
' off from check boxes and action combo boxes, and records unsaved edits in the shared
' frmMain.f_save_changes flag. Typing into a box raises ValueChanged, which copies the value to
' its slider. Dragging a slider raises Scroll, which writes the value back into the box and so
' runs that same ValueChanged path. Most handlers set the save flag only once
' f_frmEngine1_init_complete is True, so changes made while it is False leave the form unmarked.
' Load fills the Engud, EngMinud and Engtr arrays, and the Leave handlers search them to refill a
' box whose text was cleared.
Partial Public Class frmEngine1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enables or disables the oil threshold box and slider together. Only Enabled changes, so a
    ''' disabled pair keeps its last value.
    ''' </summary>
    Private Sub chDisOil_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDisOil.CheckedChanged
        If chDisOil.Checked = True Then
            udDisOilTh.Enabled = True
            trDisOilTh.Enabled = True
        Else
            udDisOilTh.Enabled = False
            trDisOilTh.Enabled = False
        End If
        ' Changes raised while f_frmEngine1_init_complete is False, such as values set before that
        ' flag turns True, do not mark the settings as needing a save. The same gate recurs in the
        ' handlers below.
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udDisOilTh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDisOilTh.ValueChanged
        ' The slider counts in tenths: a box value of 2.5 becomes slider position 25. trDisOilTh's
        ' range must therefore be ten times the box's, since a TrackBar throws when given a Value
        ' outside Minimum..Maximum. Convert.ToInt32 rounds a Decimal to the nearest integer, with
        ' halves going to the even one.
        trDisOilTh.Value = Convert.ToInt32((udDisOilTh.Value * 10))
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trDisOilTh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trDisOilTh.Scroll
        ' Reverses the tenths scaling: position 37 gives 37 / 10 = 3.7. Setting the box's Value
        ' raises its ValueChanged, which writes the same position back and sets the save flag, so
        ' no flag is set here. Scroll is raised by user moves, not by code assigning Value, so the
        ' round trip ends there.
        udDisOilTh.Value = (trDisOilTh.Value / 10)
    End Sub

    ''' <summary>
    ''' Only records that a setting changed. This check box enables nothing.
    ''' </summary>
    Private Sub chPresMonStart_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPresMonStart.CheckedChanged
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub chDisOilSwitch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDisOilSwitch.CheckedChanged
        ' udPresTranTime is the only control this box governs, and it has no slider partner.
        If chDisOilSwitch.Checked = True Then
            udPresTranTime.Enabled = True
        Else
            udPresTranTime.Enabled = False
        End If
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udPresTranTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udPresTranTime.ValueChanged
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udDisFreq_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDisFreq.ValueChanged
        ' A whole-unit pair: the box and slider use the same numbers, so 50 in one is 50 in the
        ' other, and their ranges must match.
        trDisFreq.Value() = Convert.ToInt32(udDisFreq.Value)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trDisFreq_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trDisFreq.Scroll
        ' The same round trip as the oil threshold slider, without scaling.
        udDisFreq.Value = trDisFreq.Value
    End Sub

    Private Sub udDisSpeed_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udDisSpeed.ValueChanged
        trDisSpeed.Value() = Convert.ToInt32(udDisSpeed.Value)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trDisSpeed_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trDisSpeed.Scroll
        udDisSpeed.Value = trDisSpeed.Value
    End Sub

    Private Sub udTeeth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udTeeth.ValueChanged
        trTeeth.Value = Convert.ToInt32(udTeeth.Value)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trTeeth_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trTeeth.Scroll
        udTeeth.Value = trTeeth.Value
    End Sub

    ''' <summary>
    ''' Toggles all four under-speed inputs together. cbUnderSpdAction_SelectedIndexChanged and
    ''' chUSShut_CheckedChanged_1 set the same four Enabled properties, so whichever of those events
    ''' runs last decides their state.
    ''' </summary>
    Private Sub chUSShut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If chUSShut.Checked = True Then
            udUSShutTh.Enabled = True
            udUSShutDelay.Enabled = True
            trUSShutTh.Enabled = True
            trUSShutDelay.Enabled = True
        Else
            udUSShutTh.Enabled = False
            udUSShutDelay.Enabled = False
            trUSShutTh.Enabled = False
            trUSShutDelay.Enabled = False
        End If
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udUSShutTh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udUSShutTh.ValueChanged
        ' Keeps the under-speed threshold at or below the over-speed one. With over-speed at 100,
        ' typing 105 here pushes over-speed to 115. That assignment runs udOSShutTh_ValueChanged,
        ' whose own test (115 < 105) is false, so the pair settles without bouncing. Equal values
        ' are allowed because the test is strict.
        If (udUSShutTh.Value > udOSShutTh.Value) Then
            udOSShutTh.Value = udUSShutTh.Value + 10
        End If
        ' The slider is set after the cross-check, from this box's own value, which the check
        ' never alters.
        trUSShutTh.Value = Convert.ToInt32(udUSShutTh.Value)

        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trUSShutTh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trUSShutTh.Scroll
        udUSShutTh.Value = trUSShutTh.Value
    End Sub

    Private Sub udUSShutDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udUSShutDelay.ValueChanged
        trUSShutDelay.Value = Convert.ToInt32(udUSShutDelay.Value)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trUSShutDelay_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trUSShutDelay.Scroll
        udUSShutDelay.Value = trUSShutDelay.Value
    End Sub

    Private Sub udOSShutTh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udOSShutTh.ValueChanged
        'check if overspeed threshold is less than underspeed threshold
        'if it is then set underspeed threshold equal to overspeed threshold minus ten
        If (udOSShutTh.Value < udUSShutTh.Value) Then
            ' Example: with under-speed at 90, lowering over-speed to 85 sets under-speed to 75.
            ' udUSShutTh_ValueChanged then finds 75 > 85 false and only moves its own slider.
            udUSShutTh.Value = udOSShutTh.Value - 10
        End If
        ' trOSShutTh is updated only after any nested under-speed update has finished, so
        ' trUSShutTh moves first.
        trOSShutTh.Value = Convert.ToInt32(udOSShutTh.Value)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trOSShutTh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trOSShutTh.Scroll
        ' Dragging this slider below the under-speed value triggers the adjustment above through
        ' udOSShutTh's ValueChanged.
        udOSShutTh.Value = trOSShutTh.Value
    End Sub

    Private Sub udOSShutDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udOSShutDelay.ValueChanged
        trOSShutDelay.Value = Convert.ToInt32(udOSShutDelay.Value)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trOSShutDelay_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trOSShutDelay.Scroll
        udOSShutDelay.Value = trOSShutDelay.Value
    End Sub

    ''' <summary>
    ''' Any action other than "None" enables the delay and threshold pairs. The text must match
    ''' exactly, including case, because String.Equals compares ordinally.
    ''' </summary>
    Private Sub cbLowBatAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLowBatAction.SelectedIndexChanged
        If cbLowBatAction.SelectedItem.ToString.Equals("None") Then
            udLowBatDelay.Enabled = False
            udLowBatTh.Enabled = False
            trLowBatDelay.Enabled = False
            trLowBatTh.Enabled = False
        Else
            udLowBatDelay.Enabled = True
            udLowBatTh.Enabled = True
            trLowBatDelay.Enabled = True
            trLowBatTh.Enabled = True
        End If
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udLowBatTh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLowBatTh.ValueChanged
        ' Tenths scaling, as for the oil threshold: 12.6 in the box becomes slider position 126.
        trLowBatTh.Value = Convert.ToInt32(udLowBatTh.Value * 10)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trLowBatTh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trLowBatTh.Scroll
        ' Position 118 becomes 11.8 in the box.
        udLowBatTh.Value = (trLowBatTh.Value / 10)
    End Sub

    Private Sub udLowBatDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLowBatDelay.ValueChanged
        trLowBatDelay.Value = Convert.ToInt32(udLowBatDelay.Value)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trLowBatDelay_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trLowBatDelay.Scroll
        udLowBatDelay.Value = trLowBatDelay.Value
    End Sub

    ''' <summary>
    ''' Applies the low-battery rule to the high-battery delay and threshold pairs.
    ''' </summary>
    Private Sub cbHighBatAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHighBatAction.SelectedIndexChanged
        If cbHighBatAction.SelectedItem.ToString.Equals("None") Then
            udHighBatDelay.Enabled = False
            udHighBatTh.Enabled = False
            trHighBatDelay.Enabled = False
            trHighBatTh.Enabled = False
        Else
            udHighBatDelay.Enabled = True
            udHighBatTh.Enabled = True
            trHighBatDelay.Enabled = True
            trHighBatTh.Enabled = True
        End If
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udHighBatTh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udHighBatTh.ValueChanged
        ' Tenths scaling: 14.5 becomes position 145, so this slider's range must be ten times the
        ' box's.
        trHighBatTh.Value = Convert.ToInt32(udHighBatTh.Value * 10)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trHighBatTh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trHighBatTh.Scroll
        ' Position 145 becomes 14.5 in the box.
        udHighBatTh.Value = (trHighBatTh.Value / 10)
    End Sub

    Private Sub udHighBatDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udHighBatDelay.ValueChanged
        trHighBatDelay.Value = Convert.ToInt32(udHighBatDelay.Value)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trHighBatDelay_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trHighBatDelay.Scroll
        udHighBatDelay.Value = trHighBatDelay.Value
    End Sub

    Private Sub cbCAAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbCAAction.SelectedIndexChanged
        ' Applies the same "None" rule to the CA delay and fail-threshold pairs.
        If cbCAAction.SelectedItem.ToString.Equals("None") Then
            udCADelay.Enabled = False
            udCAFailTh.Enabled = False
            trCADelay.Enabled = False
            trCAFailTh.Enabled = False
        Else
            udCADelay.Enabled = True
            udCAFailTh.Enabled = True
            trCADelay.Enabled = True
            trCAFailTh.Enabled = True
        End If
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udCAFailTh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udCAFailTh.ValueChanged
        ' Tenths scaling, as with the battery thresholds.
        trCAFailTh.Value = Convert.ToInt32(udCAFailTh.Value * 10)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trCAFailTh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trCAFailTh.Scroll
        udCAFailTh.Value = (trCAFailTh.Value / 10)
    End Sub

    Private Sub udCADelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udCADelay.ValueChanged
        trCADelay.Value = Convert.ToInt32(udCADelay.Value)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trCADelay_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trCADelay.Scroll
        udCADelay.Value = trCADelay.Value
    End Sub

    Private Sub udPHTime_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udPHTime.ValueChanged
        ' A whole-unit pair, like the delays.
        trPHTime.Value = Convert.ToInt32(udPHTime.Value)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trPHTime_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trPHTime.Scroll
        udPHTime.Value = trPHTime.Value
    End Sub

    Private Sub udPHTemp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udPHTemp.ValueChanged
        trPHTemp.Value = Convert.ToInt32(udPHTemp.Value)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trPHTemp_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trPHTemp.Scroll
        udPHTemp.Value = trPHTemp.Value
    End Sub

    Private Sub cbEngineSpeed_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEngineSpeed.SelectedIndexChanged
        ' Each of the three recognised entries decides which speed-source input stays editable.
        ' "MPU" keeps the teeth count, "W-Point" keeps the frequency, and "Alternator frequency"
        ' keeps neither. Any other text leaves both pairs as they were but still marks a change.
        If (cbEngineSpeed.SelectedItem.ToString.Equals("MPU")) Then
            udTeeth.Enabled = True
            trTeeth.Enabled = True
            udWpointFreq.Enabled = False
            trWpointFreq.Enabled = False
        ElseIf (cbEngineSpeed.SelectedItem.ToString.Equals("W-Point")) Then
            udTeeth.Enabled = False
            trTeeth.Enabled = False
            udWpointFreq.Enabled = True
            trWpointFreq.Enabled = True
        ElseIf (cbEngineSpeed.SelectedItem.ToString.Equals("Alternator frequency")) Then
            udTeeth.Enabled = False
            trTeeth.Enabled = False
            udWpointFreq.Enabled = False
            trWpointFreq.Enabled = False
        End If
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udWpointFreq_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udWpointFreq.ValueChanged
        ' A whole-unit pair, like the teeth count.
        trWpointFreq.Value = Convert.ToInt32(udWpointFreq.Value)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trWpointFreq_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trWpointFreq.Scroll
        udWpointFreq.Value = trWpointFreq.Value
    End Sub

    ''' <summary>
    ''' Only records that a setting changed.
    ''' </summary>
    Private Sub chPHTempEn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPHTempEn.CheckedChanged
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' Engud and Engtr list their controls in the same order, so index i pairs a box with its
    ''' slider, from DisOilTh at 0 to PosHeatTimer at 17. A new pair needs the same index in both
    ''' arrays and an entry in Engud_Leave's Handles list. udChrgAltVoltThresh is in neither array
    ''' and has its own Leave handler.
    ''' </summary>
    Private Sub frmEngine1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Engud = {udDisOilTh, udDisFreq, udDisSpeed, udTeeth, udWpointFreq, udUSShutTh, udUSShutDelay, udOSShutTh, udOSShutDelay, udLowBatTh, udLowBatDelay, udHighBatTh, udHighBatDelay, udCADelay, udPHTime, udPHTemp, udCAFailTh, udPosHeatTimer}
        ' EngMinud holds the boxes whose cleared text falls back to Minimum rather than to the
        ' last value.
        EngMinud = {udStartAttempts}
        Engtr = {trDisOilTh, trDisFreq, trDisSpeed, trTeeth, trWpointFreq, trUSShutTh, trUSShutDelay, trOSShutTh, trOSShutDelay, trLowBatTh, trLowBatDelay, trHighBatTh, trHighBatDelay, trCADelay, trPHTime, trPHTemp, trCAFailTh, trPosHeatTimer}
    End Sub

    Private Sub EngMinud_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udStartAttempts.Leave
        Dim ii As Integer
        ' Finds the array slot of the box losing focus. If the sender is not found, ii keeps its
        ' default of 0.
        For i = 0 To EngMinud.GetUpperBound(0)
            If (sender Is EngMinud(i)) Then
                ii = i
                Exit For
            End If
        Next

        ' Controls(1) is treated as the box's text part. A cleared box is filled with Minimum, so
        ' a start-attempt box with Minimum 1 shows "1". Engud_Leave restores the last value
        ' instead.
        If EngMinud(ii).Controls(1).Text = "" Then
            EngMinud(ii).Controls(1).Text = EngMinud(ii).Minimum
        End If
    End Sub

    Private Sub Engud_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udDisSpeed.Leave, udDisFreq.Leave, udDisOilTh.Leave, udWpointFreq.Leave, udTeeth.Leave, udHighBatDelay.Leave, udHighBatTh.Leave, udLowBatDelay.Leave, udLowBatTh.Leave, udCADelay.Leave, udCAFailTh.Leave, udPHTemp.Leave, udPHTime.Leave, udOSShutDelay.Leave, udOSShutTh.Leave, udUSShutDelay.Leave, udUSShutTh.Leave, udPosHeatTimer.Leave
        Dim ii As Integer
        ' The same lookup over Engud. That array must already be filled by frmEngine1_Load before
        ' any box loses focus.
        For i = 0 To Engud.GetUpperBound(0)
            If (sender Is Engud(i)) Then
                ii = i
                Exit For
            End If
        Next

        ' A blank box is refilled from its own Value, which still holds the last
        ' accepted value.
        If Engud(ii).Controls(1).Text = "" Then
            Engud(ii).Controls(1).Text = Engud(ii).Value
        End If
    End Sub

    Private Sub chPosHeaten_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chPosHeaten.CheckedChanged
        ' The post-heat timer pair is editable only while this box is checked.
        If chPosHeaten.Checked = True Then
            udPosHeatTimer.Enabled = True
            trPosHeatTimer.Enabled = True
        Else
            udPosHeatTimer.Enabled = False
            trPosHeatTimer.Enabled = False
        End If
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbUnderSpdAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbUnderSpdAction.SelectedIndexChanged
        ' Governs the same four controls as chUSShut's handlers, so the last event to run decides
        ' whether they are enabled.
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
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    
    End Sub

    Private Sub cbOverSpdAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOverSpdAction.SelectedIndexChanged
        ' Any over-speed action other than "None" enables the over-speed threshold and delay
        ' pairs.
        If (cbOverSpdAction.SelectedItem.ToString.Equals("None")) Then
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
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udPosHeatTimer_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udPosHeatTimer.ValueChanged
        ' A whole-unit pair, like the delays.
        trPosHeatTimer.Value = Convert.ToInt32(udPosHeatTimer.Value)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trPosHeatTimer_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trPosHeatTimer.Scroll
        udPosHeatTimer.Value = trPosHeatTimer.Value
    End Sub

    Private Sub cbChrgAltVolten_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbChrgAltVolten.CheckedChanged
        ' Enables the charge-alternator voltage box and slider only while this is checked.
        If cbChrgAltVolten.Checked = True Then
            udChrgAltVoltThresh.Enabled = True
            trChrgAltVoltThresh.Enabled = True
        Else
            udChrgAltVoltThresh.Enabled = False
            trChrgAltVoltThresh.Enabled = False
        End If
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udChrgAltVoltThresh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udChrgAltVoltThresh.ValueChanged
        ' Unlike the battery thresholds, this pair has no tenths scaling: 13.6 in the box puts the
        ' slider at 14, and 12.5 puts it at 12 because halves round to even.
        trChrgAltVoltThresh.Value = Convert.ToInt32(udChrgAltVoltThresh.Value)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trChrgAltVoltThresh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trChrgAltVoltThresh.Scroll
        ' The slider can only give whole numbers back to the box, so any fraction typed earlier is
        ' lost once the slider is moved.
        udChrgAltVoltThresh.Value = trChrgAltVoltThresh.Value
    End Sub

    Private Sub udChrgAltVoltThresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udChrgAltVoltThresh.Leave
        ' Restores a cleared box from its own Value, which holds the last accepted value (the
        ' slider holds it rounded to whole volts).
        If udChrgAltVoltThresh.Controls(1).Text = "" Then
            udChrgAltVoltThresh.Controls(1).Text = udChrgAltVoltThresh.Value
        End If
    End Sub

    ''' <summary>
    ''' Marks the change first, then turns the four under-speed inputs on or off through
    ''' enableControls or disableControls.
    ''' </summary>
    Private Sub chUSShut_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chUSShut.CheckedChanged
        If (f_frmEngine1_init_complete) Then
            frmMain.f_save_changes = True
        End If

        If (chUSShut.Checked = True) Then
            Call enableControls()
        Else
            Call disableControls()
        End If
    End Sub

    Private Sub udOvrSpdLmit2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udOvrSpdLmit2.ValueChanged
        ' A whole-unit pair. Here the slider is named with the tb prefix rather than tr.
        tbOvrSpdLmit2.Value() = Convert.ToInt32(udOvrSpdLmit2.Value)
        If f_frmEngine1_init_complete Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub tbOvrSpdLmit2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbOvrSpdLmit2.Scroll
        ' Writing the box raises its ValueChanged, which sets the slider to the same value and
        ' sets the save flag once init is complete.
        udOvrSpdLmit2.Value = tbOvrSpdLmit2.Value
        ' This Scroll handler also sets the save flag directly, without checking
        ' f_frmEngine1_init_complete.
        frmMain.f_save_changes = True
    End Sub

    ''' <summary>
    ''' Sets the same four Enabled properties as the under-speed branch of
    ''' cbUnderSpdAction_SelectedIndexChanged. enableControls below is its exact counterpart.
    ''' </summary>
    Private Sub disableControls()
        udUSShutDelay.Enabled = False
        trUSShutDelay.Enabled = False
        udUSShutTh.Enabled = False
        trUSShutTh.Enabled = False
    End Sub

    Private Sub enableControls()
        udUSShutDelay.Enabled = True
        udUSShutTh.Enabled = True
        trUSShutTh.Enabled = True
        trUSShutDelay.Enabled = True
    End Sub
End Class
