' Keeps the generator form's alternator, protection and load-unbalance controls consistent with
' each other and with the selected parameter set (frmMain.Parameter_set). The alternator-fitted
' radio pair is the master switch. Choosing Yes enables the alternator group, with
' per-parameter-set exceptions. Choosing No disables the group and resets several selections to
' defaults, and those programmatic selections raise the combo-box handlers further down, which
' recompute their own threshold and delay controls. Each action combo enables its threshold and
' delay controls only when its item is not "None", and each up-down and trackbar pair mirrors the
' other's value. Most handlers set frmMain.f_save_changes only once f_frmGenerator1_init_complete
' is set, so values loaded during initialization don't count as user edits.
Imports ATSLib
Imports SmartCfgEngineLib
Partial Public Class frmGenerator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles both radio buttons, so one click on the pair can run it twice. The Yes and No
    ''' branches each require the other button to be unchecked, so a moment where both or neither
    ''' report Checked changes no control and only sets the save flag at the end.
    ''' </summary>
    Private Sub rbAltFitYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAltFitNo.CheckedChanged, rbAltFitYes.CheckedChanged

        If (f_frmGenerator1_init_complete) Then
            If (rbAltFitYes.Checked And Not rbAltFitNo.Checked) Then
                Me.cbACSys.Enabled = True
                Me.cbLMAutoLoadTfr.Enabled = True
                ' CT calibration is not enabled here for GC1031_R1. The CT location step further
                ' down disables it again for another list of parameter sets, and that later step
                ' wins for those sets.
                If Not frmMain.Parameter_set.Equals("GC1031_R1") Then
                    Me.udCTCalibFac.Enabled = True
                    Me.trCTCalibFac.Enabled = True
                End If
                ' The second and third load-unbalance action combos are enabled for any fitted
                ' alternator, with no parameter-set exception.
                Me.cbLoadUnbalAction1.Enabled = True
                Me.cbLoadUnbalAction11.Enabled = True

                ' Assigning SelectedItem while cbACSys is still enabled raises
                ' cbACSys_SelectedIndexChanged when the index actually changes. Because this item
                ' is not three-phase, that handler sets the Ph-N unit labels and disables
                ' phase-reversal detection before the combo is locked on the next line.
                If frmMain.Parameter_set.Equals("GC611_R2") Then
                    Me.cbACSys.SelectedItem = "1 Ph 2 Wire"
                    Me.cbACSys.Enabled = False

                End If
                ' For these parameter sets the external overload trip is offered only when the
                ' product reports an RTC (RTC not 0) and the displayed product name doesn't
                ' contain GC900. Otherwise it is also unchecked, so a hidden setting can't stay
                ' active. Every other parameter set simply enables it.
                If ((frmMain.Parameter_set = "GC1X_R1") Or (frmMain.Parameter_set = "GC500_R2") Or (frmMain.Parameter_set = "GC701_R1") Or (frmMain.Parameter_set = "GC700_R1") Or (frmMain.Parameter_set = "GC500_R3") Or (frmMain.Parameter_set = "GC1100_R6") Or (frmMain.Parameter_set = "GC1200_R6") Or (frmMain.Parameter_set = "SGC120_R2") Or (frmMain.Parameter_set = "SGC110_R2") Or (frmMain.Parameter_set = "SGC110_R3") Or (frmMain.Parameter_set = "SGC120_R3")) Then

                    If (frmMain.ProductProperties.RTC = 0 Or frmMain.lblProdDisp.Text.Contains("GC900")) Then
                        Me.chExtOLTripEn.Enabled = False
                        Me.chExtOLTripEn.Checked = False
                    Else
                        Me.chExtOLTripEn.Enabled = True
                    End If
                Else
                    Me.chExtOLTripEn.Enabled = True
                End If


                Me.cbPoles.Enabled = True
                Me.udLoadVolt.Enabled = True
                Me.trLoadVolt.Enabled = True
                Me.udLoadFreq.Enabled = True
                Me.trLoadFreq.Enabled = True
                Me.udGenRate.Enabled = True
                Me.trGenRate.Enabled = True
                Me.udFullLoadCurr.Enabled = True
                Me.trFullLoadCurr.Enabled = True

                ' Phase-reversal and phase-sequence controls are enabled only for a three-phase AC
                ' system text while cbACSys is enabled. For GC611_R2, locked to single phase just
                ' above, they keep their previous state.
                If (Me.cbACSys.SelectedItem.ToString.Equals("3 Ph 4 Wire") Or Me.cbACSys.SelectedItem.ToString.Equals("3 Phase") Or Me.cbACSys.SelectedItem.ToString.Equals("Three Phase 4 Wire")) And Me.cbACSys.Enabled Then
                    Me.chAltPhRevDetection.Enabled = True
                    Me.cbDGPhaseSeq.Enabled = True
                    Me.cbDGPhaseRotAct.Enabled = True
                End If

                ' Each protection checkbox is re-enabled and its threshold up-down and trackbar
                ' follow its checked state.
                Me.chUVShut.Enabled = True
                If (Me.chUVShut.Checked) Then
                    Me.udUVShutTh.Enabled = True
                    Me.trUVShutTh.Enabled = True
                Else
                    Me.udUVShutTh.Enabled = False
                    Me.trUVShutTh.Enabled = False
                End If

                Me.chUVWar.Enabled = True
                ' Same rule as the surrounding if/else blocks, written as direct assignments.
                Me.udUVWarTh.Enabled = Me.chUVWar.Checked
                Me.trUVWarTh.Enabled = Me.chUVWar.Checked

                Me.chOVShut.Enabled = True
                If (Me.chOVShut.Checked) Then
                    Me.udOVShutTh.Enabled = True
                    Me.trOVShutTh.Enabled = True
                Else
                    Me.udOVShutTh.Enabled = False
                    Me.trOVShutTh.Enabled = False
                End If

                Me.chOVWar.Enabled = True
                If (Me.chOVWar.Checked) Then
                    Me.udOVWarTh.Enabled = True
                    Me.trOVWarTh.Enabled = True
                Else
                    Me.udOVWarTh.Enabled = False
                    Me.trOVWarTh.Enabled = False
                End If

                Me.chUFShut.Enabled = True
                If (Me.chUFShut.Checked) Then
                    Me.udUFShutTh.Enabled = True
                    Me.trUFShutTh.Enabled = True
                Else
                    Me.udUFShutTh.Enabled = False
                    Me.trUFShutTh.Enabled = False
                End If

                Me.chUFWar.Enabled = True
                If (Me.chUFWar.Checked) Then
                    Me.udUFWarTh.Enabled = True
                    Me.trUFWarTh.Enabled = True
                Else
                    Me.udUFWarTh.Enabled = False
                    Me.trUFWarTh.Enabled = False
                End If

                Me.chOFShut.Enabled = True
                If (Me.chOFShut.Checked) Then
                    Me.udOFShutTh.Enabled = True
                    Me.trOFShutTh.Enabled = True
                Else
                    Me.udOFShutTh.Enabled = False
                    Me.trOFShutTh.Enabled = False
                End If

                Me.chOFWar.Enabled = True
                If (Me.chOFWar.Checked) Then
                    Me.udOFWarTh.Enabled = True
                    Me.trOFWarTh.Enabled = True
                Else
                    Me.udOFWarTh.Enabled = False
                    Me.trOFWarTh.Enabled = False
                End If


                ' From here on, the action combos only enable their dependent controls when the
                ' item is not "None" and never disable them. For a "None" action, the controls
                ' keep whatever state the No branch or the combo's own handler last gave them.
                Me.cbOCAction.Enabled = True
                If (Not (Me.cbOCAction.SelectedItem = "None")) Then
                    Me.udOCTh.Enabled = True
                    Me.trOCTh.Enabled = True
                    Me.udOCDelay.Enabled = True
                    Me.trOCDelay.Enabled = True
                End If

                Me.cbLoadUnbalAction.Enabled = True
                If (Not (Me.cbLoadUnbalAction.SelectedItem = "None")) Then
                    Me.udLoadUnbalTh.Enabled = True
                    Me.trLoadUnbalTh.Enabled = True
                    Me.udLoadUnbalDelay.Enabled = True
                    Me.trLoadUnbalDelay.Enabled = True
                    Me.udLoadUnbalActThresh.Enabled = True
                    Me.trLoadUnbalActThresh.Enabled = True
                End If
                Me.cbOLAction.Enabled = True
                If (Not (Me.cbOLAction.SelectedItem = "None")) Then
                    Me.udLoadMonTh.Enabled = True
                    Me.trLoadMonTh.Enabled = True
                    Me.udOLDelay.Enabled = True
                    Me.trOLDelay.Enabled = True
                End If
                ' cbLoadUnbalAction1 and cbLoadUnbalAction11 were already enabled at the top of
                ' this branch, so only their dependent controls are handled here.
                If (Not (Me.cbLoadUnbalAction1.SelectedItem = "None")) Then
                    Me.udLoadUnbalTh1.Enabled = True
                    Me.udLoadUnbalDelay1.Enabled = True
                    Me.udUnbalLoadActThresh.Enabled = True
                    Me.trLoadUnbalTh1.Enabled = True
                    Me.trLoadUnbalDelay1.Enabled = True
                    Me.trUnbalLoadActThresh.Enabled = True
                End If
                Me.cbOLAction1.Enabled = True
                If (Not (Me.cbOLAction1.SelectedItem = "None")) Then
                    Me.udLoadMonTh1.Enabled = True
                    Me.trLoadMonTh1.Enabled = True
                    Me.udOLDelay1.Enabled = True
                    Me.trOLDelay1.Enabled = True
                End If
                If (Not (Me.cbLoadUnbalAction11.SelectedItem = "None")) Then
                    Me.udLoadUnbalTh11.Enabled = True
                    Me.udLoadUnbalDelay11.Enabled = True
                    Me.udUnbalLoadActThresh11.Enabled = True
                    Me.trLoadUnbalTh11.Enabled = True
                    Me.trLoadUnbalDelay11.Enabled = True
                    Me.trUnbalLoadActThresh11.Enabled = True
                End If
                Me.udCTPri.Enabled = True
                Me.trCTPri.Enabled = True

                Me.udFLRate.Enabled = True
                Me.trFLRate.Enabled = True

                Me.cbCTLocation.Enabled = True
                ' Runs after the GC1031_R1 check above and overrides it, so for these parameter
                ' sets CT calibration stays disabled even with an alternator fitted.
                If ((frmMain.Parameter_set = "GC1200_R6") Or (frmMain.Parameter_set = "GC1100_R6") Or (frmMain.Parameter_set = "GC500_R3") Or (frmMain.Parameter_set = "GC2X_R4") Or (frmMain.Parameter_set = "SGC421_R2") Or (frmMain.Parameter_set = "SGC120_R2") Or (frmMain.Parameter_set = "SGC110_R2") Or (frmMain.Parameter_set = "SGC110_R3") Or (frmMain.Parameter_set = "SGC120_R3") Or (frmMain.Parameter_set = "SGC421_R3")) Then
                    Me.udCTCalibFac.Enabled = False
                    Me.trCTCalibFac.Enabled = False
                End If

                Me.udEarthRatio.Enabled = True
                Me.trEarthRatio.Enabled = True
                Me.cbECMCurrActn.Enabled = True
                If (Not (Me.cbECMCurrActn.SelectedItem = "None")) Then
                    Me.udECMCurrThresh.Enabled = True
                    Me.trECMCurrThresh.Enabled = True
                    Me.udECMCurrDelay.Enabled = True
                    Me.trECMCurrDelay.Enabled = True
                End If
                ' Fan current monitoring is both enabled and ticked every time Yes is chosen,
                ' replacing any earlier unchecked state.
                Me.chFanCurrMonEnable.Enabled = True
                Me.chFanCurrMonEnable.Checked = True
                Me.cbFanEarthCurrentMonitoring.Enabled = True
                Me.chAltWaveDetection.Enabled = True
                ' Overrides the enable at the start of the CT section, so these parameter sets
                ' keep the CT location fixed.
                If ((frmMain.Parameter_set = "GC1204_R1") Or (frmMain.Parameter_set = "GC1203_R2") Or (frmMain.Parameter_set = "GC1203_R3")) Then
                    Me.cbCTLocation.Enabled = False
                End If

                Me.udNominalFreq.Enabled = True
                Me.trNominalFreq.Enabled = True

                Me.udNominalVoltage.Enabled = True
                Me.trNominalVoltage.Enabled = True

            ElseIf (rbAltFitNo.Checked And Not rbAltFitYes.Checked) Then
                ' Done while cbACSys is still enabled. If the index changes,
                ' cbACSys_SelectedIndexChanged runs with the first list item and updates the
                ' voltage unit labels. Disabling the combo afterwards does not re-run that
                ' handler.
                Me.cbACSys.SelectedIndex = 0
                Me.cbPoles.Enabled = False
                Me.cbACSys.Enabled = False
                Me.udLoadVolt.Enabled = False
                Me.trLoadVolt.Enabled = False
                Me.udLoadFreq.Enabled = False
                Me.trLoadFreq.Enabled = False

                Me.udUVShutTh.Enabled = False
                Me.trUVShutTh.Enabled = False

                Me.udUVWarTh.Enabled = False
                Me.trUVWarTh.Enabled = False

                Me.udOVShutTh.Enabled = False
                Me.trOVShutTh.Enabled = False

                Me.udOVWarTh.Enabled = False
                Me.trOVWarTh.Enabled = False

                Me.udUFShutTh.Enabled = False
                Me.trUFShutTh.Enabled = False

                Me.udUFWarTh.Enabled = False
                Me.trUFWarTh.Enabled = False

                Me.udOFShutTh.Enabled = False
                Me.trOFShutTh.Enabled = False

                Me.udOFWarTh.Enabled = False
                Me.trOFWarTh.Enabled = False


                Me.chUVShut.Enabled = False
                Me.chUVWar.Enabled = False

                Me.chOVShut.Enabled = False
                Me.chOVWar.Enabled = False

                Me.chUFShut.Enabled = False
                Me.chUFWar.Enabled = False

                Me.chOFShut.Enabled = False
                Me.chOFWar.Enabled = False

                Me.udCTPri.Enabled = False
                Me.trCTPri.Enabled = False
                Me.udFLRate.Enabled = False
                Me.trFLRate.Enabled = False


                'Current overload
                Me.udOCTh.Enabled = False
                Me.trOCTh.Enabled = False
                Me.udOCDelay.Enabled = False
                Me.trOCDelay.Enabled = False

                ' cbOCAction is disabled here. Because its handler also checks Enabled, later CT
                ' location changes keep the overcurrent controls disabled while no alternator is
                ' fitted.
                Me.cbOCAction.Enabled = False


                Me.cbLoadUnbalAction.Enabled = False
                ' Setting "None" raises cbLoadUnbalAction_SelectedIndexChanged when the selection
                ' changes, and that handler disables the same controls that are disabled
                ' explicitly below. The explicit lines still cover the case where "None" was
                ' already selected and no event fires.
                Me.cbLoadUnbalAction.SelectedItem = "None"
                Me.cbLoadUnbalAction11.Enabled = False
                Me.cbLoadUnbalAction11.SelectedItem = "None"

                Me.udLoadUnbalTh.Enabled = False
                Me.trLoadUnbalTh.Enabled = False
                Me.udLoadUnbalDelay.Enabled = False
                Me.trLoadUnbalDelay.Enabled = False
                Me.udLoadUnbalActThresh.Enabled = False
                Me.trLoadUnbalActThresh.Enabled = False
                Me.udLoadUnbalTh11.Enabled = False
                Me.trLoadUnbalTh11.Enabled = False
                Me.udLoadUnbalDelay11.Enabled = False
                Me.trLoadUnbalDelay11.Enabled = False
                Me.udUnbalLoadActThresh11.Enabled = False
                Me.trUnbalLoadActThresh11.Enabled = False

                Me.udGenRate.Enabled = False
                Me.trGenRate.Enabled = False
                Me.udFullLoadCurr.Enabled = False
                Me.trFullLoadCurr.Enabled = False

                Me.udLoadMonTh.Enabled = False
                Me.trLoadMonTh.Enabled = False
                Me.udOLDelay.Enabled = False
                Me.trOLDelay.Enabled = False

                Me.udLoadMonTh1.Enabled = False
                Me.trLoadMonTh1.Enabled = False
                Me.udOLDelay1.Enabled = False
                Me.trOLDelay1.Enabled = False

                Me.cbOLAction.Enabled = False
                Me.cbOLAction1.Enabled = False

                ' Clearing these checks means that a later switch back to Yes re-enables every
                ' protection checkbox with its threshold controls disabled until the user ticks it
                ' again.
                Me.chUVShut.Checked = False
                Me.chUVWar.Checked = False

                Me.chOVShut.Checked = False
                Me.chOVWar.Checked = False

                Me.chUFShut.Checked = False
                Me.chUFWar.Checked = False

                Me.chOFShut.Checked = False
                Me.chOFWar.Checked = False

                Me.chAltPhRevDetection.Checked = False
                Me.chAltPhRevDetection.Enabled = False

                Me.cbLMAutoLoadTfr.Enabled = False
                Me.cbLMAutoLoadTfr.Checked = False

                Me.udCTCalibFac.Enabled = False
                Me.trCTCalibFac.Enabled = False

                Me.cbLoadUnbalAction1.Enabled = False
                Me.cbLoadUnbalAction1.SelectedItem = "None"

                Me.chExtOLTripEn.Enabled = False
                Me.chExtOLTripEn.Checked = False
                Me.udLoadUnbalTh1.Enabled = False
                Me.udLoadUnbalDelay1.Enabled = False
                Me.trLoadUnbalTh1.Enabled = False
                Me.trLoadUnbalDelay1.Enabled = False
                Me.udUnbalLoadActThresh.Enabled = False
                Me.trUnbalLoadActThresh.Enabled = False

                Me.cbCTLocation.Enabled = False
                Me.udEarthRatio.Enabled = False
                Me.trEarthRatio.Enabled = False

                Me.cbECMCurrActn.Enabled = False
                Me.udECMCurrThresh.Enabled = False
                Me.trECMCurrThresh.Enabled = False

                Me.udECMCurrDelay.Enabled = False
                Me.trECMCurrDelay.Enabled = False

                Me.chFanCurrMonEnable.Checked = False
                Me.chFanCurrMonEnable.Enabled = False

                Me.cbFanEarthCurrentMonitoring.Enabled = False

                Me.cbFanHighAction.Enabled = False
                ' The fan high and low actions are reset to "None" and locked. The Yes branch
                ' re-enables neither them nor their thresholds below.
                Me.cbFanHighAction.SelectedItem = "None"

                Me.cbFanLowAction.Enabled = False
                Me.cbFanLowAction.SelectedItem = "None"

                Me.chAltWaveDetection.Enabled = False

                Me.udFanHighThreshold.Enabled = False
                Me.trFanHighThreshold.Enabled = False

                Me.udFanLowThreshold.Enabled = False
                Me.trFanLowThreshold.Enabled = False


                Me.udNominalFreq.Enabled = False
                Me.trNominalFreq.Enabled = False

                Me.udNominalVoltage.Enabled = False
                Me.trNominalVoltage.Enabled = False
                ' For these SGC parameter sets the CT location is reset to "On Load Cable". If
                ' that changes the index, cbOCAction_SelectedIndexChanged also runs, since it
                ' handles cbCTLocation too, and with cbOCAction already disabled above it leaves
                ' the overcurrent controls disabled.
                If (frmMain.Parameter_set = "SGC421_R2" Or frmMain.Parameter_set = "SGC421_R3" Or frmMain.Parameter_set = "SGC120_R2" Or frmMain.Parameter_set = "SGC110_R2" Or frmMain.Parameter_set = "SGC110_R3" Or frmMain.Parameter_set = "SGC120_R3") Then
                    Me.cbCTLocation.SelectedItem = "On Load Cable"
                End If

            End If
            ' Set after any toggle once initialized, even when neither branch matched.
            frmMain.f_save_changes = True
        End If

    End Sub
    ''' <summary>
    ''' Changing the pole count affects no other control and only marks unsaved changes after
    ''' initialization.
    ''' </summary>
    Private Sub cbPoles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPoles.SelectedIndexChanged
        If (f_frmGenerator1_init_complete) Then

            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub cbACSys_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbACSys.SelectedIndexChanged
        ' Mono clears the selection (and raises this) when SelectedItem is set to a text the list lacks; .NET keeps it.
        If Me.cbACSys.SelectedItem Is Nothing Then Exit Sub
        ' Unlike most handlers here, the label update also runs before initialization is complete,
        ' so the unit labels match the AC system loaded into the form; only the save flag is
        ' gated. A selection counts as three-phase only while cbACSys is enabled, so a disabled
        ' combo always gives Ph-N units.
        If (Me.cbACSys.SelectedItem.ToString.Equals("3 Ph 4 Wire") Or Me.cbACSys.SelectedItem.ToString.Equals("3 Phase") Or Me.cbACSys.SelectedItem.ToString.Equals("Three Phase 4 Wire")) And Me.cbACSys.Enabled Then
            ' These parameter sets show three-phase voltage thresholds phase to phase, and all
            ' others use phase to neutral. For example, "3 Phase" with GC1211_R7 shows "Volt
            ' Ph-Ph", while the same selection with GC500_R3 shows "Volt Ph-N".
            If ((frmMain.Parameter_set = "11") Or (frmMain.Parameter_set = "16") Or (frmMain.Parameter_set = "GC1213_R1") Or (frmMain.Parameter_set = "GC1211_R6") Or (frmMain.Parameter_set = "GC1111_R1") Or (frmMain.Parameter_set = "GC1211_R7") Or (frmMain.Parameter_set = "GC1111_R2") Or (frmMain.Parameter_set = "GC1211_R8")) Then
                Me.lbOVolWarnUnit.Text = "Volt Ph-Ph"
                Me.lbUVolWarnUnit.Text = "Volt Ph-Ph"
                Me.lbOVolShutUnit.Text = "Volt Ph-Ph"
                Me.lbUVolShutUnit.Text = "Volt Ph-Ph"
                Me.lbMinHVolUnit.Text = "Volt Ph-Ph"
            Else
                Me.lbOVolWarnUnit.Text = "Volt Ph-N"
                Me.lbUVolWarnUnit.Text = "Volt Ph-N"
                Me.lbOVolShutUnit.Text = "Volt Ph-N"
                Me.lbUVolShutUnit.Text = "Volt Ph-N"
                Me.lbMinHVolUnit.Text = "Volt Ph-N"
            End If
            Me.chAltPhRevDetection.Enabled = True
            ' cbDGPhaseRotAct is disabled in both branches of this handler, whatever the AC
            ' system.
            Me.cbDGPhaseRotAct.Enabled = False

        Else
            ' Covers a non-three-phase system or a disabled combo. Phase-reversal detection is
            ' unticked as well as disabled, so it can't stay on for a single-phase system.
            Me.lbOVolWarnUnit.Text = "Volt Ph-N"
            Me.lbUVolWarnUnit.Text = "Volt Ph-N"
            Me.lbOVolShutUnit.Text = "Volt Ph-N"
            Me.lbUVolShutUnit.Text = "Volt Ph-N"
            Me.lbMinHVolUnit.Text = "Volt Ph-N"
            Me.chAltPhRevDetection.Checked = False
            Me.chAltPhRevDetection.Enabled = False
            Me.cbDGPhaseRotAct.Enabled = False
        End If
        If (f_frmGenerator1_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Also wired to cbCTLocation, so changing the CT location re-evaluates the overcurrent
    ''' controls from cbOCAction's current state. Threshold and delay are enabled only for an action
    ''' other than "None" on an enabled combo. This runs even during initialization; only the save
    ''' flag waits.
    ''' </summary>
    Private Sub cbOCAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOCAction.SelectedIndexChanged, cbCTLocation.SelectedIndexChanged

        If (Me.cbOCAction.SelectedItem.ToString.Equals("None") Or Not Me.cbOCAction.Enabled) Then
            Me.udOCDelay.Enabled = False
            Me.trOCDelay.Enabled = False
            Me.udOCTh.Enabled = False
            Me.trOCTh.Enabled = False
        Else
            Me.udOCDelay.Enabled = True
            Me.trOCDelay.Enabled = True
            Me.udOCTh.Enabled = True
            Me.trOCTh.Enabled = True
        End If
        If (f_frmGenerator1_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Applies the overcurrent rule to the first overload action and its threshold and delay
    ''' controls.
    ''' </summary>
    Private Sub cbOLAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOLAction.SelectedIndexChanged
        If (Me.cbOLAction.SelectedItem.ToString.Equals("None") Or Not Me.cbOLAction.Enabled) Then
            Me.udLoadMonTh.Enabled = False
            Me.udOLDelay.Enabled = False
            Me.trLoadMonTh.Enabled = False
            Me.trOLDelay.Enabled = False
        Else
            Me.udLoadMonTh.Enabled = True
            Me.udOLDelay.Enabled = True
            Me.trLoadMonTh.Enabled = True
            Me.trOLDelay.Enabled = True
        End If
        If (f_frmGenerator1_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Second overload action, with the same rule applied to the controls ending in 1.
    ''' </summary>
    Private Sub cbOLAction1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOLAction1.SelectedIndexChanged
        If (Me.cbOLAction1.SelectedItem.ToString.Equals("None") Or Not Me.cbOLAction1.Enabled) Then
            Me.udLoadMonTh1.Enabled = False
            Me.udOLDelay1.Enabled = False
            Me.trLoadMonTh1.Enabled = False
            Me.trOLDelay1.Enabled = False
        Else
            Me.udLoadMonTh1.Enabled = True
            Me.udOLDelay1.Enabled = True
            Me.trLoadMonTh1.Enabled = True
            Me.trOLDelay1.Enabled = True
        End If
        If (f_frmGenerator1_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Only the selected text decides here; unlike the overcurrent and overload handlers, the
    ''' combo's Enabled state is not consulted. Also raised when the No branch of the alternator
    ''' handler selects "None".
    ''' </summary>
    Private Sub cbLoadUnbalAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLoadUnbalAction.SelectedIndexChanged
        If (Me.cbLoadUnbalAction.SelectedItem.ToString.Equals("None")) Then
            Me.udLoadUnbalTh.Enabled = False
            Me.udLoadUnbalDelay.Enabled = False
            Me.trLoadUnbalTh.Enabled = False
            Me.trLoadUnbalDelay.Enabled = False
            Me.udLoadUnbalActThresh.Enabled = False
            Me.trLoadUnbalActThresh.Enabled = False
        Else
            Me.udLoadUnbalTh.Enabled = True
            Me.udLoadUnbalDelay.Enabled = True
            Me.trLoadUnbalTh.Enabled = True
            Me.trLoadUnbalDelay.Enabled = True
            Me.udLoadUnbalActThresh.Enabled = True
            Me.trLoadUnbalActThresh.Enabled = True
        End If
        If (f_frmGenerator1_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Same rule for the cbLoadUnbalAction11 set, including its activation threshold pair.
    ''' </summary>
    Private Sub cbLoadUnbalAction11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbLoadUnbalAction11.SelectedIndexChanged

        If (Me.cbLoadUnbalAction11.SelectedItem.ToString.Equals("None")) Then
            Me.udLoadUnbalTh11.Enabled = False
            Me.udLoadUnbalDelay11.Enabled = False
            Me.udUnbalLoadActThresh11.Enabled = False
            Me.trLoadUnbalTh11.Enabled = False
            Me.trLoadUnbalDelay11.Enabled = False
            Me.trUnbalLoadActThresh11.Enabled = False
        Else
            Me.udLoadUnbalTh11.Enabled = True
            Me.udLoadUnbalDelay11.Enabled = True
            Me.udUnbalLoadActThresh11.Enabled = True
            Me.trLoadUnbalTh11.Enabled = True
            Me.trLoadUnbalDelay11.Enabled = True
            Me.trUnbalLoadActThresh11.Enabled = True
        End If
        If (f_frmGenerator1_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Copies the up-down value to the trackbar only after initialization. Convert.ToInt32 rounds a
    ''' Decimal with ties to even, e.g. 12.5 becomes 12 and 13.5 becomes 14. The result must lie
    ''' within the trackbar's Minimum and Maximum, or the assignment throws.
    ''' </summary>
    Private Sub udLoadUnbalTh_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLoadUnbalTh.ValueChanged

        If (f_frmGenerator1_init_complete) Then
            Me.trLoadUnbalTh.Value = Convert.ToInt32(Me.udLoadUnbalTh.Value)
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Scroll fires only when the user moves the trackbar, not when the up-down handler sets Value,
    ''' so the pair can't loop. Setting the up-down here raises its ValueChanged, which writes the
    ''' same value back to the trackbar.
    ''' </summary>
    Private Sub trLoadUnbalTh_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trLoadUnbalTh.Scroll
        If (f_frmGenerator1_init_complete) Then
            Me.udLoadUnbalTh.Value = Me.trLoadUnbalTh.Value
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Same mirroring as udLoadUnbalTh, for the ...11 threshold pair.
    ''' </summary>
    Private Sub udLoadUnbalTh11_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLoadUnbalTh11.ValueChanged
        If (f_frmGenerator1_init_complete) Then
            Me.trLoadUnbalTh11.Value = Convert.ToInt32(Me.udLoadUnbalTh11.Value)
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Reverse direction for the ...11 threshold pair, as in trLoadUnbalTh_Scroll.
    ''' </summary>
    Private Sub trLoadUnbalTh11_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trLoadUnbalTh11.Scroll
        If (f_frmGenerator1_init_complete) Then
            Me.udLoadUnbalTh11.Value = Me.trLoadUnbalTh11.Value
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Same mirroring and rounding as the threshold pair, for the first unbalance delay.
    ''' </summary>
    Private Sub udLoadUnbalDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLoadUnbalDelay.ValueChanged
        If (f_frmGenerator1_init_complete) Then
            Me.trLoadUnbalDelay.Value = Convert.ToInt32(Me.udLoadUnbalDelay.Value)
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trLoadUnbalDelay_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trLoadUnbalDelay.Scroll
        If (f_frmGenerator1_init_complete) Then
            Me.udLoadUnbalDelay.Value = Me.trLoadUnbalDelay.Value
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' Same mirroring for the ...11 delay pair.
    ''' </summary>
    Private Sub udLoadUnbalDelay11_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udLoadUnbalDelay11.ValueChanged
        If (f_frmGenerator1_init_complete) Then
            Me.trLoadUnbalDelay11.Value = Convert.ToInt32(Me.udLoadUnbalDelay11.Value)
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trLoadUnbalDelay11_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trLoadUnbalDelay11.Scroll
        If (f_frmGenerator1_init_complete) Then
            Me.udLoadUnbalDelay11.Value = Me.trLoadUnbalDelay11.Value
            frmMain.f_save_changes = True
        End If
    End Sub
    ''' <summary>
    ''' The trackbar holds the calibration factor in thousandths, e.g. a trackbar value of 1250
    ''' becomes 1.25 in the up-down. There is no initialization check here; the resulting
    ''' ValueChanged sets the save flag.
    ''' </summary>
    Private Sub trCTCalibFac_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trCTCalibFac.Scroll

        Me.udCTCalibFac.Value = Me.trCTCalibFac.Value / (1000.0)

    End Sub
    Private Sub udCTCalibFac_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udCTCalibFac.ValueChanged
        ' Reverse scaling: the Decimal product is converted implicitly to the trackbar's Integer
        ' with ties to even, e.g. 1.2345 gives 1234.5 and then 1234. Unlike the other pairs there
        ' is no initialization check, so values loaded during setup also set the save flag.
        Me.trCTCalibFac.Value = Me.udCTCalibFac.Value * (1000)
        frmMain.f_save_changes = True

    End Sub
    Private Sub udCTCalibFac_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udCTCalibFac.Leave
        ' Controls.Item(1) is the up-down's text entry part. If the user cleared it and left the
        ' control, the text is refilled from the trackbar, e.g. 980 gives "0.98", so the box is
        ' not left blank.
        If (Me.udCTCalibFac.Controls.Item(1).Text = "") Then
            Me.udCTCalibFac.Controls.Item(1).Text = Me.trCTCalibFac.Value / 1000.0
        End If

    End Sub
    ''' <summary>
    ''' Unlike the unbalance pairs, the trackbar is synchronized even before initialization
    ''' completes; only the save flag waits for it.
    ''' </summary>
    Private Sub udEcoCTPrim_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udEcoCTPrim.ValueChanged
        Me.trEcoCTPrim.Value = Convert.ToInt32(Me.udEcoCTPrim.Value)
        If (f_frmGenerator1_init_complete) Then
            frmMain.f_save_changes = True
        End If
    End Sub
    Private Sub trEcoCTPrim_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trEcoCTPrim.Scroll
        ' There is no save flag or initialization check here, because setting the up-down raises
        ' udEcoCTPrim_ValueChanged, which marks the change.
        Me.udEcoCTPrim.Value = Me.trEcoCTPrim.Value
    End Sub


End Class
