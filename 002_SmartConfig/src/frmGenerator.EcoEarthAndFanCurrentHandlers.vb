' Keeps pairs of number boxes and trackbars in step on the generator settings pages, enables or
' disables dependent controls from checkboxes and action combos, and marks the configuration as
' changed. Most handlers set frmMain.f_save_changes only when f_frmGenerator1_init_complete is
' True, so value changes raised while that flag is False leave the changed mark alone. A number
' box's ValueChanged copies its value into the trackbar, and the trackbar's Scroll or ValueChanged
' copies it back; where the box holds tenths, the trackbar holds the value times ten. Leave
' handlers refill a box whose text was cleared, mostly from its trackbar, and one KeyPress handler
' filters typing for many boxes. The fan current controls also keep the low threshold below the
' high one and tie the shared delay to the two fan action combos.
Partial Public Class frmGenerator

    ''BASIC SETTINGS- PROTECTION PAGE
    Private Sub udEcoLoadRating_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Setting a trackbar's Value in code does not raise its Scroll event, so this copy does
        ' not bounce back into the box.
        trEcoOCRating.Value = udEcoOCRating.Value

        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trEcoLoadRating_Scroll(ByVal sender As Object, ByVal e As System.EventArgs)
        udEcoOCRating.Value = trEcoOCRating.Value
    End Sub
    Private Sub cbAltPhRevDetection_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chAltPhRevDetection.CheckedChanged
        ' The phase rotation action combo is enabled only when detection is both checked and
        ' enabled. A box that is checked but disabled falls through both branches and leaves
        ' cbDGPhaseRotAct as it was.
        If chAltPhRevDetection.Checked = True And chAltPhRevDetection.Enabled = True Then
            cbDGPhaseRotAct.Enabled = True
        ElseIf chAltPhRevDetection.Checked = False Then
            cbDGPhaseRotAct.Enabled = False
        End If
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    ''' <summary>
    ''' The handlers from here through cbLMAutoLoadTfr only set the changed flag and leave every
    ''' other control alone.
    ''' </summary>
    Private Sub cbDGPhaseSeq_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDGPhaseSeq.SelectedIndexChanged
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub cbDGPhaseRotAct_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbDGPhaseRotAct.SelectedIndexChanged
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbCTLoc_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCTLoc.SelectedIndexChanged
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbLoadSharing_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbFailSyncAction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbStartDGSeq_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub udLoadSharThres_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbEcoPoles_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEcoPoles.SelectedIndexChanged
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbEcoAcSys_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbEcoAcSys.SelectedIndexChanged
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udEcoGenRating_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEcoGenRating.ValueChanged
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub chAltVoltLostShtEn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbLMAutoLoadTfr_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLMAutoLoadTfr.CheckedChanged
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udExtOLTripThresh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udExtOLTripThresh.ValueChanged
        ' The trackbar is moved in code, which raises no Scroll, so trExtOLTripThresh_Scroll does
        ' not run again here.
        trExtOLTripThresh.Value = udExtOLTripThresh.Value
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub trExtOLTripThresh_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trExtOLTripThresh.Scroll
        ' Setting the box raises udExtOLTripThresh_ValueChanged only if the value differs; that
        ' handler writes the same value back to the trackbar, which has no further effect.
        udExtOLTripThresh.Value = trExtOLTripThresh.Value
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub chExtOLTripEn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chExtOLTripEn.CheckedChanged
        'Load Unbalance settings enable-disable and save changes
        If chExtOLTripEn.Checked = True Then
            ' Box and trackbar follow the checkbox together, so unchecking locks both at their
            ' last value.
            udExtOLTripThresh.Enabled = True
            trExtOLTripThresh.Enabled = True

        Else
            udExtOLTripThresh.Enabled = False
            trExtOLTripThresh.Enabled = False

        End If
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbLoadUnbalAction1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbLoadUnbalAction1.SelectedIndexChanged
        ' Index 0 or a disabled combo turns off all six dependent controls. Any other index,
        ' including -1 when nothing is selected, turns them on.
        If cbLoadUnbalAction1.SelectedIndex = 0 Or cbLoadUnbalAction1.Enabled = False Then
            udLoadUnbalTh1.Enabled = False
            trLoadUnbalTh1.Enabled = False
            udLoadUnbalDelay1.Enabled = False
            trLoadUnbalDelay1.Enabled = False
            udUnbalLoadActThresh.Enabled = False
            trUnbalLoadActThresh.Enabled = False

        Else
            udLoadUnbalTh1.Enabled = True
            trLoadUnbalTh1.Enabled = True
            udLoadUnbalDelay1.Enabled = True
            trLoadUnbalDelay1.Enabled = True
            udUnbalLoadActThresh.Enabled = True
            trUnbalLoadActThresh.Enabled = True

        End If
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If  'Updated on 19/10/2011 for true/false setting.
    End Sub

    Private Sub udLoadUnbalTh1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udLoadUnbalTh1.ValueChanged
        'Load Unbalance settings enable-disable and save changes
        trLoadUnbalTh1.Value = udLoadUnbalTh1.Value
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trLoadUnbalTh1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trLoadUnbalTh1.Scroll
        'Load Unbalance settings enable-disable and save changes
        udLoadUnbalTh1.Value = trLoadUnbalTh1.Value
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udLoadUnbalDelay1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udLoadUnbalDelay1.ValueChanged
        'Load Unbalance settings enable-disable and save changes
        trLoadUnbalDelay1.Value = udLoadUnbalDelay1.Value
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trLoadUnbalDelay1_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trLoadUnbalDelay1.Scroll
        'Load Unbalance settings enable-disable and save changes
        udLoadUnbalDelay1.Value = trLoadUnbalDelay1.Value
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udUnbalLoadActThresh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udUnbalLoadActThresh.ValueChanged
        'Unbalance Load Activation settings enable-disable and save changes
        trUnbalLoadActThresh.Value = udUnbalLoadActThresh.Value
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trUnbalLoadActThresh_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trUnbalLoadActThresh.Scroll
        'Unbalance Load Activation settings enable-disable and save changes
        udUnbalLoadActThresh.Value = trUnbalLoadActThresh.Value
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    '------------------------------------------

    'Is used in order to check if the user has left the text box empty, 
    'if so replace the empty value with a default value.

    Private Sub udGenRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udGenRate.Leave
        ' Controls(1) is the editable text part of the NumericUpDown. When the user leaves it
        ' empty, the text is refilled with trGenRate's value, converted to text implicitly.
        If udGenRate.Controls(1).Text = "" Then
            udGenRate.Controls(1).Text = trGenRate.Value
        End If
    End Sub
    Private Sub udFullLoadCurr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFullLoadCurr.Leave
        If udFullLoadCurr.Controls(1).Text = "" Then
            udFullLoadCurr.Controls(1).Text = trFullLoadCurr.Value
        End If
    End Sub
    Private Sub udFLRate_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFLRate.Leave
        If udFLRate.Controls(1).Text = String.Empty Then
            ' Empty text becomes two above the box's own Minimum: a Minimum of 0 gives "2", not
            ' the trackbar's value.
            udFLRate.Controls(1).Text = udFLRate.Minimum + 2
        End If
    End Sub
    Private Sub udEcoCTPrim_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEcoCTPrim.Leave
        If udEcoCTPrim.Controls(1).Text = "" Then
            ' An emptied CT primary box is reset to "200", and the box's Value is then copied into
            ' trEcoCTPrim so the pair matches.
            udEcoCTPrim.Controls(1).Text = "200"
            trEcoCTPrim.Value = udEcoCTPrim.Value
        End If
    End Sub
    Private Sub udEcoLoadRating_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        If udEcoOCRating.Controls(1).Text = "" Then
            ' An emptied udEcoOCRating gets the fixed text "15", unlike most boxes here, which
            ' take their trackbar's value.
            udEcoOCRating.Controls(1).Text = "15"
        End If
    End Sub
    Private Sub udEcoGenRating_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEcoGenRating.Leave
        If udEcoGenRating.Controls(1).Text = "" Then
            ' An emptied udEcoGenRating gets the fixed text "13".
            udEcoGenRating.Controls(1).Text = "13"
        End If
    End Sub
    Private Sub udLoadUnbalTh1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udLoadUnbalTh1.Leave
        ' Value is first set from the trackbar, then an empty text is refilled from the same
        ' trackbar value, so on leaving, the box shows whatever trLoadUnbalTh1 holds.
        udLoadUnbalTh1.Value = trLoadUnbalTh1.Value
        If udLoadUnbalTh1.Controls(1).Text = "" Then
            udLoadUnbalTh1.Controls(1).Text = trLoadUnbalTh1.Value
        End If
    End Sub
    Private Sub udLoadUnbalTh11_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udLoadUnbalTh11.Leave
        udLoadUnbalTh11.Value = trLoadUnbalTh11.Value
        If udLoadUnbalTh11.Controls(1).Text = "" Then
            udLoadUnbalTh11.Controls(1).Text = trLoadUnbalTh11.Value
        End If
    End Sub
    Private Sub udLoadUnbalDelay1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udLoadUnbalDelay1.Leave
        udLoadUnbalDelay1.Value = trLoadUnbalDelay1.Value
        If udLoadUnbalDelay1.Controls(1).Text = "" Then
            udLoadUnbalDelay1.Controls(1).Text = trLoadUnbalDelay1.Value
        End If
    End Sub
    Private Sub udUnbalLoadActThresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udUnbalLoadActThresh.Leave
        udUnbalLoadActThresh.Value = trUnbalLoadActThresh.Value
        If udUnbalLoadActThresh.Controls(1).Text = "" Then
            udUnbalLoadActThresh.Controls(1).Text = trUnbalLoadActThresh.Value
        End If
    End Sub
    Private Sub udExtOLTripThresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udExtOLTripThresh.Leave

        ' As with the load unbalance boxes, the box takes the trackbar's value before an empty
        ' text is refilled.
        udExtOLTripThresh.Value = trExtOLTripThresh.Value
        If udExtOLTripThresh.Controls(1).Text = "" Then
            udExtOLTripThresh.Controls(1).Text = trExtOLTripThresh.Value
        End If
    End Sub
    Private Sub udEcoOCRating_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEcoOCRating.ValueChanged
        ' Besides moving the trackbar, this handler refills the text from the trackbar if the text
        ' is empty when the value changes, which the other ValueChanged handlers do not do.
        trEcoOCRating.Value = udEcoOCRating.Value
        If udEcoOCRating.Controls(1).Text = "" Then
            udEcoOCRating.Controls(1).Text = trEcoOCRating.Value
        End If
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trEcoOCRating_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trEcoOCRating.Scroll
        ' Dragging sets the box, and the box's ValueChanged then marks the change; this handler
        ' never touches the flag itself.
        udEcoOCRating.Value = trEcoOCRating.Value
    End Sub
    Private Sub cbECMCurrActn_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbECMCurrActn.SelectedIndexChanged
        ' The match is on the item text. "None" disables both threshold and delay controls, and
        ' any other item enables all four.
        If cbECMCurrActn.SelectedItem.ToString.Equals("None") Then
            udECMCurrThresh.Enabled = False
            udECMCurrDelay.Enabled = False
            trECMCurrThresh.Enabled = False
            trECMCurrDelay.Enabled = False
        Else
            udECMCurrThresh.Enabled = True
            udECMCurrDelay.Enabled = True
            trECMCurrThresh.Enabled = True
            trECMCurrDelay.Enabled = True
        End If
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub udECMCurrThresh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udECMCurrThresh.ValueChanged
        If f_frmGenerator1_init_complete = True Then
            ' The box holds tenths and the trackbar whole steps: 2.5 in the box becomes 25 on the
            ' trackbar. The trackbar is moved only once f_frmGenerator1_init_complete is True.
            trECMCurrThresh.Value = udECMCurrThresh.Value * 10
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trECMCurrThresh_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trECMCurrThresh.Scroll
        ' Trackbar 25 becomes 2.5 in the box. The box's ValueChanged then writes 25 back, which
        ' leaves the trackbar unchanged, and sets the changed flag.
        udECMCurrThresh.Value = trECMCurrThresh.Value / 10
    End Sub
    Private Sub udECMCurrDelay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udECMCurrDelay.ValueChanged
        If f_frmGenerator1_init_complete = True Then
            ' Delay has the same units on both controls, so no scaling is applied, unlike the
            ' threshold.
            trECMCurrDelay.Value = udECMCurrDelay.Value
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trECMCurrDelay_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trECMCurrDelay.Scroll
        udECMCurrDelay.Value = trECMCurrDelay.Value
    End Sub
    Private Sub udEarthRatio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEarthRatio.ValueChanged
        If f_frmGenerator1_init_complete = True Then
            trEarthRatio.Value = udEarthRatio.Value
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trEarthRatio_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trEarthRatio.Scroll
        udEarthRatio.Value = trEarthRatio.Value
    End Sub
    Private Sub udEarthRatio_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udEarthRatio.Leave
        ' An emptied udEarthRatio takes the trackbar's value unchanged, since these two controls
        ' share units.
        If udEarthRatio.Controls(1).Text = "" Then
            udEarthRatio.Controls(1).Text = trEarthRatio.Value
        End If
    End Sub
    Private Sub udECMCurrThresh_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udECMCurrThresh.Leave
        If udECMCurrThresh.Controls(1).Text = "" Then
            ' An empty box is refilled with the trackbar value scaled back to tenths: 25 gives
            ' "2.5".
            udECMCurrThresh.Controls(1).Text = trECMCurrThresh.Value / 10
        End If
    End Sub
    Private Sub udECMCurrDelay_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udECMCurrDelay.Leave
        If udECMCurrDelay.Controls(1).Text = "" Then
            udECMCurrDelay.Controls(1).Text = trECMCurrDelay.Value
        End If
    End Sub
    ''' <summary>
    ''' One handler for all the listed number boxes. It lets only the digits 0 to 9 (character codes
    ''' 48 to 57), Enter, Backspace and Ctrl+C through, plus the decimal point (46) in the nominal
    ''' frequency box, which holds tenths. Any other key, including a minus sign, is cancelled by
    ''' replacing it with a null character, so the other boxes accept whole numbers only.
    ''' </summary>
    Private Sub udTimer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles udLoadMonTh1.KeyPress, udLoadFreq.KeyPress, udLoadVolt.KeyPress, udOVWarTh.KeyPress, udOVShutTh.KeyPress, udUVWarTh.KeyPress, udUVShutTh.KeyPress, udOLDelay.KeyPress, udLoadMonTh.KeyPress, udCTPri.KeyPress, udEcoCTPrim.KeyPress, udExtOLTripThresh.KeyPress, udLoadUnbalDelay1.KeyPress, udLoadUnbalTh1.KeyPress, udECMCurrDelay.KeyPress, udEarthRatio.KeyPress, udOCTh.KeyPress, udOCDelay.KeyPress, udLoadUnbalDelay.KeyPress, udLoadUnbalTh.KeyPress, udLoadUnbalTh11.KeyPress, udNominalFreq.KeyPress, udNominalVoltage.KeyPress
        ' Asc of the Enter character is 13 and of Backspace 8, matching Keys.Enter and Keys.Back,
        ' and 3 is the character Ctrl+C produces. The empty branches let these keys through
        ' untouched. Ctrl+V produces 22, which is below 48, so pasting by keyboard is cancelled.
        If Asc(e.KeyChar) = Keys.Enter Then
        ElseIf Asc(e.KeyChar) = Keys.Back Or
       Asc(e.KeyChar) = 3 Then
        ElseIf sender Is udNominalFreq AndAlso Asc(e.KeyChar) = 46 Then
        ElseIf Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.KeyChar = ControlChars.NullChar
        End If
    End Sub

    Private Sub chFanCurrMonEnable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFanCurrMonEnable.CheckedChanged
        'Control for enabling and disabling the majority of the choices available under fan current monitoring section.
        If chFanCurrMonEnable.Checked = True Then
            ' Checking the box re-enables both action combos, and the delay unless both actions
            ' are "None", but not the thresholds. Those follow their action's SelectedIndexChanged.
            udFanCtRatio.Enabled = True
            trFanCtRatio.Enabled = True
            cbFanHighAction.Enabled = True
            cbFanLowAction.Enabled = True
            udFanCurrDelay.Enabled = Not (cbFanHighAction.SelectedItem = "None" AndAlso cbFanLowAction.SelectedItem = "None")
            ' The delay trackbar copies the box's enabled state, so the pair never differs.
            trFanCurrDelay.Enabled = udFanCurrDelay.Enabled
        ElseIf chFanCurrMonEnable.Checked = False Then
            udFanCtRatio.Enabled = False
            trFanCtRatio.Enabled = False
            ' The high action combo is disabled before both combos are reset to "None". Each reset
            ' raises that combo's SelectedIndexChanged if the item actually changes, which
            ' disables its threshold controls and decides the delay again.
            cbFanHighAction.Enabled = False
            cbFanHighAction.SelectedItem = "None"
            cbFanLowAction.SelectedItem = "None"
            cbFanLowAction.Enabled = False
            ' The delay is disabled explicitly after both resets, so it ends off even if an action
            ' handler enabled it along the way, for example when high was reset while low still
            ' held another action.
            udFanCurrDelay.Enabled = False
            trFanCurrDelay.Enabled = False
        End If
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udFanCtRatio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFanCtRatio.ValueChanged
        If f_frmGenerator1_init_complete = True Then
            ' The trackbar's own ValueChanged copies the value back into the box. Setting a
            ' NumericUpDown to the value it already has raises no further event, so the pair
            ' settles after one round.
            trFanCtRatio.Value = udFanCtRatio.Value
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trFanCtRatio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trFanCtRatio.ValueChanged
        ' This handler runs whenever the trackbar is set in code too, including before
        ' initialisation ends. Setting the box then raises udFanCtRatio_ValueChanged, which skips
        ' its work until init is complete.
        udFanCtRatio.Value = trFanCtRatio.Value
    End Sub

    Private Sub udFanCtRatio_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFanCtRatio.Leave
        If udFanCtRatio.Controls(1).Text = "" Then
            udFanCtRatio.Controls(1).Text = trFanCtRatio.Value
        End If
    End Sub

    Private Sub udFanHighThreshold_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFanHighThreshold.ValueChanged
        If f_frmGenerator1_init_complete = True Then
            ' High threshold is stored in tenths on the trackbar: 3.0 in the box becomes 30.
            trFanHighThreshold.Value = udFanHighThreshold.Value * 10
            ' Keeps low strictly below high by 0.1. Setting high to 2.0 while low is 2.0 moves low
            ' to 1.9, and low's own handler then finds 1.9 below 2.0 and changes nothing more.
            If udFanHighThreshold.Value <= udFanLowThreshold.Value Then
                udFanLowThreshold.Value = udFanHighThreshold.Value - 0.1
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trFanHighThreshold_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trFanHighThreshold.ValueChanged
        ' Trackbar 30 gives 3.0 in the box. The box's ValueChanged then writes 30 back without
        ' change and runs the ordering check against the low threshold.
        udFanHighThreshold.Value = trFanHighThreshold.Value / 10
    End Sub

    Private Sub udFanHighThreshold_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFanHighThreshold.Leave
        ' The refill divides by ten back to tenths: trackbar 30 gives the text "3".
        If udFanHighThreshold.Controls(1).Text = "" Then
            udFanHighThreshold.Controls(1).Text = trFanHighThreshold.Value / 10
        End If
    End Sub

    Private Sub udFanLowThreshold_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFanLowThreshold.ValueChanged
        If f_frmGenerator1_init_complete = True Then
            trFanLowThreshold.Value = udFanLowThreshold.Value * 10
            ' Mirror of the high rule: low 3.0 against high 2.5 pushes high to 3.1, and high's
            ' handler then sees 3.1 above 3.0 and stops.
            If udFanLowThreshold.Value >= udFanHighThreshold.Value Then
                udFanHighThreshold.Value = udFanLowThreshold.Value + 0.1
            End If
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trFanLowThreshold_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trFanLowThreshold.ValueChanged
        udFanLowThreshold.Value = trFanLowThreshold.Value / 10
    End Sub

    Private Sub udFanLowThreshold_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFanLowThreshold.Leave
        If udFanLowThreshold.Controls(1).Text = "" Then
            udFanLowThreshold.Controls(1).Text = trFanLowThreshold.Value / 10
        End If
    End Sub

    Private Sub udFanCurrDelay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFanCurrDelay.ValueChanged
        If f_frmGenerator1_init_complete = True Then
            trFanCurrDelay.Value = udFanCurrDelay.Value
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trFanCurrDelay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles trFanCurrDelay.ValueChanged
        udFanCurrDelay.Value = trFanCurrDelay.Value
    End Sub

    Private Sub udFanCurrDelay_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFanCurrDelay.Leave
        If udFanCurrDelay.Controls(1).Text = "" Then
            udFanCurrDelay.Controls(1).Text = trFanCurrDelay.Value
        End If
    End Sub

    Private Sub cbFanHighAction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFanHighAction.SelectedIndexChanged
        ' With high set to "None", its threshold is disabled, and the shared delay stays usable
        ' only if the low action is still active. Any other high action enables its threshold and
        ' the delay.
        If cbFanHighAction.SelectedItem = "None" Then
            udFanHighThreshold.Enabled = False
            trFanHighThreshold.Enabled = False
            If cbFanLowAction.SelectedItem = "None" Then
                udFanCurrDelay.Enabled = False
                trFanCurrDelay.Enabled = False
            Else
                udFanCurrDelay.Enabled = True
                trFanCurrDelay.Enabled = True
            End If
        Else
            udFanHighThreshold.Enabled = True
            trFanHighThreshold.Enabled = True
            udFanCurrDelay.Enabled = True
            trFanCurrDelay.Enabled = True
        End If
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbFanLowAction_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFanLowAction.SelectedIndexChanged
        ' This is the high action's rule with the roles swapped. Whichever combo changes last
        ' leaves the delay enabled exactly when at least one action is not "None".
        If cbFanLowAction.SelectedItem = "None" Then
            udFanLowThreshold.Enabled = False
            trFanLowThreshold.Enabled = False
            If cbFanHighAction.SelectedItem = "None" Then
                udFanCurrDelay.Enabled = False
                trFanCurrDelay.Enabled = False
            Else
                udFanCurrDelay.Enabled = True
                trFanCurrDelay.Enabled = True
            End If
        Else
            udFanLowThreshold.Enabled = True
            trFanLowThreshold.Enabled = True
            udFanCurrDelay.Enabled = True
            trFanCurrDelay.Enabled = True
        End If
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub cbFanEarthCurrentMonitoring_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFanEarthCurrentMonitoring.SelectedIndexChanged
        ' Index 1 gives the taller 330-pixel panel. Any other index shrinks it to 254 and sets the
        ' delay from cbFanHighAction's index alone: index 0 disables the delay and any other index
        ' enables it, without reading cbFanLowAction.
        If cbFanEarthCurrentMonitoring.SelectedIndex = 1 Then
            pFanCurrentMon.Height = 330
        Else
            If cbFanHighAction.SelectedIndex = 0 Then
                udFanCurrDelay.Enabled = False
                trFanCurrDelay.Enabled = False
            Else
                udFanCurrDelay.Enabled = True
                trFanCurrDelay.Enabled = True
            End If
            pFanCurrentMon.Height = 254
        End If
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If

    End Sub

    Private Sub chAltWaveDetection_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chAltWaveDetection.CheckedChanged
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub udNominalVoltage_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udNominalVoltage.ValueChanged
        ' Nominal voltage uses the same whole units in box and trackbar.
        trNominalVoltage.Value = udNominalVoltage.Value
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trNominalVoltage_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trNominalVoltage.Scroll
        udNominalVoltage.Value = trNominalVoltage.Value
    End Sub

    Private Sub udNominalFreq_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udNominalFreq.ValueChanged
        ' Nominal frequency is stored in tenths on the trackbar: 50.0 becomes 500 and 60.1 becomes
        ' 601. The KeyPress filter lets a decimal point into this box only.
        trNominalFreq.Value = udNominalFreq.Value * 10
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trNominalFreq_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trNominalFreq.Scroll
        ' Trackbar 601 gives 60.1 in the box, whose ValueChanged then marks the change.
        udNominalFreq.Value = trNominalFreq.Value / 10
    End Sub

    Private Sub udLoadUnbalActThresh_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udLoadUnbalActThresh.ValueChanged
        'Unbalance Load Activation settings enable-disable and save changes
        trLoadUnbalActThresh.Value = udLoadUnbalActThresh.Value
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trLoadUnbalActThresh_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trLoadUnbalActThresh.Scroll
        'Unbalance Load Activation settings enable-disable and save changes
        udLoadUnbalActThresh.Value = trLoadUnbalActThresh.Value
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub udUnbalLoadActThresh11_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udUnbalLoadActThresh11.ValueChanged
        trUnbalLoadActThresh11.Value = udUnbalLoadActThresh11.Value
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trUnbalLoadActThresh11_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trUnbalLoadActThresh11.Scroll
        udUnbalLoadActThresh11.Value = trUnbalLoadActThresh11.Value
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub udUnbalLoadActThresh11_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles udUnbalLoadActThresh11.Leave
        If udUnbalLoadActThresh11.Controls(1).Text = String.Empty Then
            ' Empty text becomes two above the trackbar's Minimum, not the trackbar's current
            ' value: a Minimum of 5 gives "7".
            udUnbalLoadActThresh11.Controls(1).Text = trUnbalLoadActThresh11.Minimum + 2
        End If
    End Sub

    Private Sub udFullLoadCurr_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udFullLoadCurr.ValueChanged

        'Updated on 25/10/2011 to allow the Track bars to be the same as the NumericUpDown component results in minimizing the event calls.
        trFullLoadCurr.Value = udFullLoadCurr.Value
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

    Private Sub trFullLoadCurr_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles trFullLoadCurr.Scroll

        'Updated on 25/10/2011 to allow the Track bars to be the same as the NumericUpDown component results in minimizing the event calls.
        udFullLoadCurr.Value = trFullLoadCurr.Value
        If f_frmGenerator1_init_complete = True Then
            frmMain.f_save_changes = True
        End If
    End Sub

End Class
