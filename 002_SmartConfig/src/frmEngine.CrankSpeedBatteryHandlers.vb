' Keeps paired up-down boxes and trackbars on the engine form in step for oil pressure, speed
' sensing, under/overspeed shutdown, battery voltage and charging alternator settings, and enables
' or disables dependent inputs from checkboxes and action combo boxes. Each up-down handler copies
' its value to the matching trackbar, scaled by ten where the box holds tenths. Each Scroll
' handler copies the value back, which raises that up-down handler in turn. Any edit made once
' f_frmEngine1_init_complete is True sets frmMain.f_save_changes, so values loaded before that
' point do not count as unsaved edits. The under/overspeed pair and the low/high battery pair push
' the other box whenever the two would cross.
Partial Public Class frmEngine
    Inherits System.Windows.Forms.Form

#Region "Event Handlers"

#Region "Pressure Monitoring"

#Region "Modbus"

#Region "Low Oil Pressure"
    Private Sub udStartAttempts_ValueChanged(sender As Object, e As EventArgs) Handles udStartAttempts.ValueChanged
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub chDisOil_CheckedChanged(sender As Object, e As EventArgs) Handles chDisOil.CheckedChanged
        ' The threshold stays usable while either this box or the sensor start-monitoring box is
        ' ticked; chPresMonStart_CheckedChanged applies the same test, so both handlers agree
        ' whichever one fires last.
        If chDisOil.Checked = True Or chPresMonStartSensor.Checked = True Then
            udDisOilTh.Enabled = True
            trDisOilTh.Enabled = True
        Else
            udDisOilTh.Enabled = False
            trDisOilTh.Enabled = False
        End If
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub udDisOilTh_ValueChanged(sender As Object, e As EventArgs) Handles udDisOilTh.ValueChanged
        ' matching trackbar with updown
        ' tr.value * 0.1 = up.value
        trDisOilTh.Value = udDisOilTh.Value * 10
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub trDisOilTh_Scroll(sender As Object, e As EventArgs) Handles trDisOilTh.Scroll

        ' matching trackbar with updown
        ' tr.value * 0.1 = up.value

        udDisOilTh.Value = (trDisOilTh.Value / 10)

    End Sub

    ''' <summary>
    ''' Bound to both the sensor and the switch checkboxes, so a change on either re-evaluates the
    ''' threshold state, but only the sensor box and chDisOil decide it.
    ''' </summary>
    Private Sub chPresMonStart_CheckedChanged(sender As Object, e As EventArgs) Handles chPresMonStartSensor.CheckedChanged, chPresMonStartSwitch.CheckedChanged
        If chDisOil.Checked = True Or chPresMonStartSensor.Checked = True Then
            udDisOilTh.Enabled = True
            trDisOilTh.Enabled = True
        End If
        ' The two conditions are exact opposites, so exactly one of the two blocks runs.
        If chDisOil.Checked = False And chPresMonStartSensor.Checked = False Then
            udDisOilTh.Enabled = False
            trDisOilTh.Enabled = False
        End If


        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If

    End Sub


#End Region

#End Region

#Region "Switch Input"
    Private Sub chDisOilSwitch_CheckedChanged(sender As Object, e As EventArgs) Handles chDisOilSwitch.CheckedChanged
        ' The pressure transition time can only be edited while the switch-input option is ticked.
        If chDisOilSwitch.Checked = True Then
            udPresTranTime.Enabled = True
        Else
            udPresTranTime.Enabled = False
        End If
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udPresTranTime_ValueChanged(sender As Object, e As EventArgs) Handles udPresTranTime.ValueChanged
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
#End Region

#Region "Analog Input"
    Private Sub udDisFreq_ValueChanged(sender As Object, e As EventArgs) Handles udDisFreq.ValueChanged
        ' This pair shares one scale, so the value is copied unchanged; it must lie within the
        ' trackbar's Minimum..Maximum, since TrackBar rejects values outside that range.
        trDisFreq.Value = udDisFreq.Value
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub trDisFreq_Scroll(sender As Object, e As EventArgs) Handles trDisFreq.Scroll
        ' One-to-one copy back; the up-down's ValueChanged handler then sets the changed flag.
        udDisFreq.Value = trDisFreq.Value
    End Sub

    Private Sub udDisSpeed_ValueChanged(sender As Object, e As EventArgs) Handles udDisSpeed.ValueChanged
        trDisSpeed.Value = udDisSpeed.Value
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trDisSpeed_Scroll(sender As Object, e As EventArgs) Handles trDisSpeed.Scroll
        udDisSpeed.Value = trDisSpeed.Value
    End Sub

    Private Sub udTeeth_ValueChanged(sender As Object, e As EventArgs) Handles udTeeth.ValueChanged
        trTeeth.Value = udTeeth.Value
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trTeeth_Scroll(sender As Object, e As EventArgs) Handles trTeeth.Scroll
        udTeeth.Value = trTeeth.Value
    End Sub


#End Region

#End Region

#Region "Overspeed and Underspeed"
    ''' <summary>
    ''' The underspeed threshold and delay controls, both up-down and trackbar, are usable only
    ''' while underspeed shutdown is ticked.
    ''' </summary>
    Private Sub chUSShut_CheckedChanged(sender As Object, e As EventArgs)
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
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If


    End Sub

    Private Sub udUSShutTh_ValueChanged(sender As Object, e As EventArgs) Handles udUSShutTh.ValueChanged
        ' Keeps underspeed below overspeed with a 10-unit gap: with overspeed at 60, raising
        ' underspeed to 60 moves overspeed to 70. That assignment raises udOSShutTh_ValueChanged,
        ' whose own test (70 <= 60) is false, so the handlers do not bounce. The new overspeed
        ' value must fit within udOSShutTh's Minimum..Maximum.
        If udUSShutTh.Value >= udOSShutTh.Value Then
            udOSShutTh.Value = udUSShutTh.Value + 10
        End If
        trUSShutTh.Value = udUSShutTh.Value
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub trUSShutTh_Scroll(sender As Object, e As EventArgs) Handles trUSShutTh.Scroll

        ' After the copy back, the up-down handler applies the overspeed rule, so dragging this
        ' trackbar can move the overspeed controls too.
        udUSShutTh.Value = trUSShutTh.Value

    End Sub

    Private Sub udUSShutDelay_ValueChanged(sender As Object, e As EventArgs) Handles udUSShutDelay.ValueChanged

        trUSShutDelay.Value = udUSShutDelay.Value
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trUSShutDelay_Scroll(sender As Object, e As EventArgs) Handles trUSShutDelay.Scroll


        udUSShutDelay.Value = trUSShutDelay.Value

    End Sub

    Private Sub udOSShutTh_ValueChanged(sender As Object, e As EventArgs) Handles udOSShutTh.ValueChanged

        ' Mirror of the underspeed rule: lowering overspeed from 60 to 50 while underspeed is 50
        ' moves underspeed to 40. The adjustment is skipped when underspeed already sits at its
        ' Minimum, since it cannot go any lower.
        If udOSShutTh.Value <= udUSShutTh.Value And udUSShutTh.Value <> udUSShutTh.Minimum Then
            udUSShutTh.Value = udOSShutTh.Value - 10
        End If

        trOSShutTh.Value = udOSShutTh.Value
        If f_frmEngine1_init_complete = True Then

            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trOSShutTh_Scroll(sender As Object, e As EventArgs) Handles trOSShutTh.Scroll

        udOSShutTh.Value = trOSShutTh.Value


    End Sub

    Private Sub udOSShutDelay_ValueChanged(sender As Object, e As EventArgs) Handles udOSShutDelay.ValueChanged
        ' For the four listed parameter sets, matched by exact string, the delay is held in
        ' tenths, so the trackbar runs at ten times the up-down value (1.5 becomes 15); for any
        ' other set both controls share one scale.
        If frmMain.Parameter_set = "GC1031_R4" Or _
           frmMain.Parameter_set = "GC1031_R5" Or _
           frmMain.Parameter_set = "GC1031_R6" Or _
           frmMain.Parameter_set = "GC1031_R7" Then
            trOSShutDelay.Value = udOSShutDelay.Value * 10
        Else
            trOSShutDelay.Value = udOSShutDelay.Value
        End If
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trOSShutDelay_Scroll(sender As Object, e As EventArgs) Handles trOSShutDelay.Scroll
        If frmMain.Parameter_set = "GC1031_R4" Or _
         frmMain.Parameter_set = "GC1031_R5" Or _
         frmMain.Parameter_set = "GC1031_R6" Or _
         frmMain.Parameter_set = "GC1031_R7" Then
            ' Reverses the scaling chosen in udOSShutDelay_ValueChanged, turning 15 back into 1.5;
            ' the flag is set here as well as in the ValueChanged handler this assignment
            ' triggers.
            udOSShutDelay.Value = trOSShutDelay.Value / 10
        Else
            udOSShutDelay.Value = trOSShutDelay.Value
        End If
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
#End Region

#Region "Battery Voltage"
    Private Sub cbLowBatAction_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbLowBatAction.SelectedIndexChanged
        ' Choosing the item "None" disables the threshold and delay controls, and any other
        ' selection enables them; the match is on the item's text, so the list must hold exactly
        ' that string.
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
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub udLowBatTh_ValueChanged(sender As Object, e As EventArgs) Handles udLowBatTh.ValueChanged
        ' Keeps the low battery threshold below the high one with a 1-unit gap: raising low to
        ' 12.0 while high is 12.0 moves high to 13.0, and udHighBatTh_ValueChanged then finds 13.0
        ' > 12.0 and leaves low alone.
        If udLowBatTh.Value >= udHighBatTh.Value Then
            udHighBatTh.Value = udLowBatTh.Value + 1
        End If

        ' The trackbar works in tenths, so 12.3 becomes 123.
        trLowBatTh.Value = udLowBatTh.Value * 10
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trLowBatTh_Scroll(sender As Object, e As EventArgs) Handles trLowBatTh.Scroll
        ' Dividing by 10 restores tenths; the up-down handler then enforces the gap to the high
        ' threshold, so dragging can move the high controls.
        udLowBatTh.Value = (trLowBatTh.Value / 10)
    End Sub

    Private Sub udLowBatDelay_ValueChanged(sender As Object, e As EventArgs) Handles udLowBatDelay.ValueChanged

        trLowBatDelay.Value = udLowBatDelay.Value
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trLowBatDelay_Scroll(sender As Object, e As EventArgs) Handles trLowBatDelay.Scroll
        udLowBatDelay.Value = trLowBatDelay.Value
    End Sub

    Private Sub cbHighBatAction_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbHighBatAction.SelectedIndexChanged
        ' Applies the same "None" rule as the low-battery action, here to the high-voltage
        ' controls.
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
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udHighBatTh_ValueChanged(sender As Object, e As EventArgs) Handles udHighBatTh.ValueChanged
        If udHighBatTh.Value <= udLowBatTh.Value Then
            ' Mirror of the low-side rule: lowering high to 11.0 while low is 11.5 moves low to
            ' 10.0.
            udLowBatTh.Value = udHighBatTh.Value - 1
        End If


        trHighBatTh.Value = udHighBatTh.Value * 10
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trHighBatTh_Scroll(sender As Object, e As EventArgs) Handles trHighBatTh.Scroll
        ' After dividing by 10, the up-down handler enforces the low/high gap, so dragging this
        ' trackbar can move the low threshold.
        udHighBatTh.Value = (trHighBatTh.Value / 10)
    End Sub

    Private Sub udHighBatDelay_ValueChanged(sender As Object, e As EventArgs) Handles udHighBatDelay.ValueChanged

        trHighBatDelay.Value = udHighBatDelay.Value
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trHighBatDelay_Scroll(sender As Object, e As EventArgs) Handles trHighBatDelay.Scroll
        udHighBatDelay.Value = trHighBatDelay.Value
    End Sub

#End Region

#Region "Charging Alternator"
    Private Sub cbCAAction_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbCAAction.SelectedIndexChanged
        ' "None" disables the alternator failure threshold and delay, and any other action enables
        ' them.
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
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udCAFailTh_ValueChanged(sender As Object, e As EventArgs) Handles udCAFailTh.ValueChanged
        ' The failure threshold trackbar uses tenths, the same ×10 scale as the battery
        ' thresholds, so 8.5 becomes 85.
        trCAFailTh.Value = udCAFailTh.Value * 10
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trCAFailTh_Scroll(sender As Object, e As EventArgs) Handles trCAFailTh.Scroll
        ' 85 / 10 gives 8.5; the up-down's ValueChanged handler then sets the changed flag.
        udCAFailTh.Value = (trCAFailTh.Value / 10)
    End Sub

    Private Sub udCADelay_ValueChanged(sender As Object, e As EventArgs) Handles udCADelay.ValueChanged

        ' The delay pair shares one scale, so the value is copied unchanged.
        trCADelay.Value = udCADelay.Value
        If f_frmEngine1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

#End Region


#End Region

End Class
